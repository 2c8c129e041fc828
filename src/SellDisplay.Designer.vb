<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellDisplay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SellDisplay))
        Me.cmdsearch = New System.Windows.Forms.Button()
        Me.cmdclear = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtitemcode = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtinvno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtcustname = New System.Windows.Forms.TextBox()
        Me.lblcount1 = New System.Windows.Forms.Label()
        Me.lblcount = New System.Windows.Forms.Label()
        Me.dgsellproduct = New System.Windows.Forms.DataGrid()
        Me.dgsell = New System.Windows.Forms.DataGrid()
        Me.cmdexcel = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.cmddelete = New System.Windows.Forms.Button()
        Me.cmdedit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtmobileno = New System.Windows.Forms.TextBox()
        Me.lblqtytotal = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dgsellproduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgsell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdsearch
        '
        Me.cmdsearch.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdsearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsearch.ForeColor = System.Drawing.Color.White
        Me.cmdsearch.Location = New System.Drawing.Point(649, 8)
        Me.cmdsearch.Name = "cmdsearch"
        Me.cmdsearch.Size = New System.Drawing.Size(100, 75)
        Me.cmdsearch.TabIndex = 125
        Me.cmdsearch.Text = "Search"
        Me.cmdsearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdsearch.UseVisualStyleBackColor = False
        '
        'cmdclear
        '
        Me.cmdclear.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdclear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclear.ForeColor = System.Drawing.Color.White
        Me.cmdclear.Location = New System.Drawing.Point(777, 8)
        Me.cmdclear.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(100, 75)
        Me.cmdclear.TabIndex = 126
        Me.cmdclear.Text = "Clear"
        Me.cmdclear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclear.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(340, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 16)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "Item code"
        '
        'txtitemcode
        '
        Me.txtitemcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemcode.Location = New System.Drawing.Point(416, 37)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(185, 22)
        Me.txtitemcode.TabIndex = 124
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(333, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "Invoice No"
        '
        'txtinvno
        '
        Me.txtinvno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtinvno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtinvno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinvno.Location = New System.Drawing.Point(416, 10)
        Me.txtinvno.Name = "txtinvno"
        Me.txtinvno.Size = New System.Drawing.Size(185, 22)
        Me.txtinvno.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(0, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 16)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Customer Name"
        Me.Label2.Visible = False
        '
        'txtcustname
        '
        Me.txtcustname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcustname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcustname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcustname.Location = New System.Drawing.Point(3, 147)
        Me.txtcustname.Name = "txtcustname"
        Me.txtcustname.Size = New System.Drawing.Size(183, 22)
        Me.txtcustname.TabIndex = 122
        Me.txtcustname.Visible = False
        '
        'lblcount1
        '
        Me.lblcount1.AutoSize = True
        Me.lblcount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount1.Location = New System.Drawing.Point(1033, 311)
        Me.lblcount1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount1.Name = "lblcount1"
        Me.lblcount1.Size = New System.Drawing.Size(24, 16)
        Me.lblcount1.TabIndex = 130
        Me.lblcount1.Text = "<>"
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount.Location = New System.Drawing.Point(912, 72)
        Me.lblcount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 129
        Me.lblcount.Text = "<>"
        '
        'dgsellproduct
        '
        Me.dgsellproduct.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsellproduct.DataMember = ""
        Me.dgsellproduct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsellproduct.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsellproduct.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgsellproduct.Location = New System.Drawing.Point(10, 331)
        Me.dgsellproduct.Margin = New System.Windows.Forms.Padding(4)
        Me.dgsellproduct.Name = "dgsellproduct"
        Me.dgsellproduct.PreferredColumnWidth = 121
        Me.dgsellproduct.ReadOnly = True
        Me.dgsellproduct.RowHeaderWidth = 20
        Me.dgsellproduct.Size = New System.Drawing.Size(1261, 197)
        Me.dgsellproduct.TabIndex = 128
        '
        'dgsell
        '
        Me.dgsell.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsell.DataMember = ""
        Me.dgsell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsell.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgsell.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgsell.Location = New System.Drawing.Point(181, 92)
        Me.dgsell.Margin = New System.Windows.Forms.Padding(4)
        Me.dgsell.Name = "dgsell"
        Me.dgsell.PreferredColumnWidth = 100
        Me.dgsell.ReadOnly = True
        Me.dgsell.RowHeaderWidth = 20
        Me.dgsell.Size = New System.Drawing.Size(913, 215)
        Me.dgsell.TabIndex = 127
        '
        'cmdexcel
        '
        Me.cmdexcel.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdexcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexcel.ForeColor = System.Drawing.Color.White
        Me.cmdexcel.Location = New System.Drawing.Point(705, 536)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(100, 75)
        Me.cmdexcel.TabIndex = 134
        Me.cmdexcel.Text = "Export"
        Me.cmdexcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdexcel.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Brown
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(1094, 536)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 75)
        Me.cmdclose.TabIndex = 135
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'cmddelete
        '
        Me.cmddelete.BackColor = System.Drawing.Color.DarkGreen
        Me.cmddelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.White
        Me.cmddelete.Location = New System.Drawing.Point(407, 536)
        Me.cmddelete.Margin = New System.Windows.Forms.Padding(4)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(100, 75)
        Me.cmddelete.TabIndex = 136
        Me.cmddelete.Text = "Delete"
        Me.cmddelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmddelete.UseVisualStyleBackColor = False
        '
        'cmdedit
        '
        Me.cmdedit.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdedit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdedit.ForeColor = System.Drawing.Color.White
        Me.cmdedit.Location = New System.Drawing.Point(109, 536)
        Me.cmdedit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(100, 74)
        Me.cmdedit.TabIndex = 137
        Me.cmdedit.Text = "Edit"
        Me.cmdedit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdedit.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(340, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Mobile No"
        '
        'txtmobileno
        '
        Me.txtmobileno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtmobileno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtmobileno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobileno.Location = New System.Drawing.Point(416, 64)
        Me.txtmobileno.Name = "txtmobileno"
        Me.txtmobileno.Size = New System.Drawing.Size(185, 21)
        Me.txtmobileno.TabIndex = 147
        '
        'lblqtytotal
        '
        Me.lblqtytotal.AutoSize = True
        Me.lblqtytotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqtytotal.ForeColor = System.Drawing.Color.DarkRed
        Me.lblqtytotal.Location = New System.Drawing.Point(595, 311)
        Me.lblqtytotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblqtytotal.Name = "lblqtytotal"
        Me.lblqtytotal.Size = New System.Drawing.Size(24, 16)
        Me.lblqtytotal.TabIndex = 149
        Me.lblqtytotal.Text = "<>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(488, 311)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Total Qty"
        '
        'SellDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(1284, 749)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblqtytotal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtmobileno)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdsearch)
        Me.Controls.Add(Me.cmdclear)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtinvno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtcustname)
        Me.Controls.Add(Me.lblcount1)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.dgsellproduct)
        Me.Controls.Add(Me.dgsell)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SellDisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sell Display"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgsellproduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgsell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdsearch As System.Windows.Forms.Button
    Friend WithEvents cmdclear As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtinvno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcustname As System.Windows.Forms.TextBox
    Friend WithEvents lblcount1 As System.Windows.Forms.Label
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents dgsellproduct As System.Windows.Forms.DataGrid
    Friend WithEvents dgsell As System.Windows.Forms.DataGrid
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtmobileno As System.Windows.Forms.TextBox
    Friend WithEvents lblqtytotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
