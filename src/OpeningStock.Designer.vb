<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpeningStock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpeningStock))
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtqty = New System.Windows.Forms.TextBox
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        Me.cmddelete = New System.Windows.Forms.Button
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.cmdadd = New System.Windows.Forms.Button
        Me.cmdedit = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.dgopenstock = New System.Windows.Forms.DataGrid
        Me.lblcount = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtitemcode = New System.Windows.Forms.TextBox
        Me.cmdimport = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.dgopenstock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(90, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Quantity"
        '
        'txtqty
        '
        Me.txtqty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqty.Location = New System.Drawing.Point(153, 39)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(185, 22)
        Me.txtqty.TabIndex = 2
        '
        'cmdexcel
        '
        Me.cmdexcel.BackColor = System.Drawing.Color.Blue
        Me.cmdexcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexcel.ForeColor = System.Drawing.Color.White
        Me.cmdexcel.Location = New System.Drawing.Point(370, 463)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(100, 75)
        Me.cmdexcel.TabIndex = 59
        Me.cmdexcel.Text = "Export"
        Me.cmdexcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdexcel.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Brown
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(693, 463)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 75)
        Me.cmdclose.TabIndex = 60
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'cmddelete
        '
        Me.cmddelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.Blue
        Me.cmddelete.Image = My.Resources.Resources.delete
        Me.cmddelete.Location = New System.Drawing.Point(959, 58)
        Me.cmddelete.Margin = New System.Windows.Forms.Padding(4)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(65, 75)
        Me.cmddelete.TabIndex = 58
        Me.cmddelete.Text = "Delete"
        Me.cmddelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmddelete.Visible = False
        '
        'cmdcancel
        '
        Me.cmdcancel.BackColor = System.Drawing.Color.Blue
        Me.cmdcancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.White
        Me.cmdcancel.Location = New System.Drawing.Point(251, 463)
        Me.cmdcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(100, 75)
        Me.cmdcancel.TabIndex = 57
        Me.cmdcancel.Text = "Cancel"
        Me.cmdcancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdcancel.UseVisualStyleBackColor = False
        '
        'cmdadd
        '
        Me.cmdadd.BackColor = System.Drawing.Color.Blue
        Me.cmdadd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd.ForeColor = System.Drawing.Color.White
        Me.cmdadd.Location = New System.Drawing.Point(13, 463)
        Me.cmdadd.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdadd.Name = "cmdadd"
        Me.cmdadd.Size = New System.Drawing.Size(100, 75)
        Me.cmdadd.TabIndex = 54
        Me.cmdadd.Text = "Add"
        Me.cmdadd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdadd.UseVisualStyleBackColor = False
        '
        'cmdedit
        '
        Me.cmdedit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdedit.ForeColor = System.Drawing.Color.Blue
        Me.cmdedit.Image = My.Resources.Resources.edit1
        Me.cmdedit.Location = New System.Drawing.Point(829, 58)
        Me.cmdedit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(65, 75)
        Me.cmdedit.TabIndex = 56
        Me.cmdedit.Text = "Edit"
        Me.cmdedit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdedit.Visible = False
        '
        'cmdsave
        '
        Me.cmdsave.BackColor = System.Drawing.Color.Blue
        Me.cmdsave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.White
        Me.cmdsave.Location = New System.Drawing.Point(132, 463)
        Me.cmdsave.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(100, 75)
        Me.cmdsave.TabIndex = 55
        Me.cmdsave.Text = "Save"
        Me.cmdsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdsave.UseVisualStyleBackColor = False
        '
        'dgopenstock
        '
        Me.dgopenstock.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgopenstock.DataMember = ""
        Me.dgopenstock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgopenstock.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgopenstock.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgopenstock.Location = New System.Drawing.Point(10, 68)
        Me.dgopenstock.Margin = New System.Windows.Forms.Padding(4)
        Me.dgopenstock.Name = "dgopenstock"
        Me.dgopenstock.PreferredColumnWidth = 230
        Me.dgopenstock.ReadOnly = True
        Me.dgopenstock.RowHeaderWidth = 20
        Me.dgopenstock.Size = New System.Drawing.Size(783, 389)
        Me.dgopenstock.TabIndex = 61
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount.Location = New System.Drawing.Point(628, 48)
        Me.lblcount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 113
        Me.lblcount.Text = "<>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(77, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 16)
        Me.Label10.TabIndex = 115
        Me.Label10.Text = "Item Code"
        '
        'txtitemcode
        '
        Me.txtitemcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemcode.Location = New System.Drawing.Point(153, 12)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(185, 21)
        Me.txtitemcode.TabIndex = 114
        '
        'cmdimport
        '
        Me.cmdimport.BackColor = System.Drawing.Color.Blue
        Me.cmdimport.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdimport.ForeColor = System.Drawing.Color.White
        Me.cmdimport.Location = New System.Drawing.Point(489, 463)
        Me.cmdimport.Name = "cmdimport"
        Me.cmdimport.Size = New System.Drawing.Size(100, 75)
        Me.cmdimport.TabIndex = 116
        Me.cmdimport.Text = "Import"
        Me.cmdimport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdimport.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpeningStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.cmdimport)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.dgopenstock)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdadd)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtqty)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OpeningStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opening Entry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgopenstock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdadd As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents dgopenstock As System.Windows.Forms.DataGrid
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents cmdimport As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
