<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseDisplay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseDisplay))
        Me.dgpurchase = New System.Windows.Forms.DataGrid
        Me.dgpurchaseproduct = New System.Windows.Forms.DataGrid
        Me.lblcount = New System.Windows.Forms.Label
        Me.lblcount1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtvendname = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtitemcode = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtitemname = New System.Windows.Forms.TextBox
        Me.cmdsearch = New System.Windows.Forms.Button
        Me.cmdclear = New System.Windows.Forms.Button
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblqtytotal = New System.Windows.Forms.Label
        CType(Me.dgpurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgpurchaseproduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgpurchase
        '
        Me.dgpurchase.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchase.DataMember = ""
        Me.dgpurchase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchase.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchase.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgpurchase.Location = New System.Drawing.Point(9, 33)
        Me.dgpurchase.Margin = New System.Windows.Forms.Padding(4)
        Me.dgpurchase.Name = "dgpurchase"
        Me.dgpurchase.PreferredColumnWidth = 120
        Me.dgpurchase.ReadOnly = True
        Me.dgpurchase.RowHeaderWidth = 20
        Me.dgpurchase.Size = New System.Drawing.Size(1242, 219)
        Me.dgpurchase.TabIndex = 62
        '
        'dgpurchaseproduct
        '
        Me.dgpurchaseproduct.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchaseproduct.DataMember = ""
        Me.dgpurchaseproduct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchaseproduct.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgpurchaseproduct.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgpurchaseproduct.Location = New System.Drawing.Point(9, 277)
        Me.dgpurchaseproduct.Margin = New System.Windows.Forms.Padding(4)
        Me.dgpurchaseproduct.Name = "dgpurchaseproduct"
        Me.dgpurchaseproduct.PreferredColumnWidth = 105
        Me.dgpurchaseproduct.ReadOnly = True
        Me.dgpurchaseproduct.RowHeaderWidth = 20
        Me.dgpurchaseproduct.Size = New System.Drawing.Size(1341, 258)
        Me.dgpurchaseproduct.TabIndex = 63
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount.Location = New System.Drawing.Point(908, 13)
        Me.lblcount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 114
        Me.lblcount.Text = "<>"
        '
        'lblcount1
        '
        Me.lblcount1.AutoSize = True
        Me.lblcount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount1.Location = New System.Drawing.Point(1022, 256)
        Me.lblcount1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount1.Name = "lblcount1"
        Me.lblcount1.Size = New System.Drawing.Size(24, 16)
        Me.lblcount1.TabIndex = 115
        Me.lblcount1.Text = "<>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(235, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Vendor Name"
        Me.Label2.Visible = False
        '
        'txtvendname
        '
        Me.txtvendname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtvendname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtvendname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvendname.Location = New System.Drawing.Point(333, 10)
        Me.txtvendname.Name = "txtvendname"
        Me.txtvendname.Size = New System.Drawing.Size(183, 22)
        Me.txtvendname.TabIndex = 0
        Me.txtvendname.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(594, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 16)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "Item code"
        Me.Label10.Visible = False
        '
        'txtitemcode
        '
        Me.txtitemcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemcode.Location = New System.Drawing.Point(670, 4)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(185, 22)
        Me.txtitemcode.TabIndex = 2
        Me.txtitemcode.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(9, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 16)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Item Name"
        Me.Label9.Visible = False
        '
        'txtitemname
        '
        Me.txtitemname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemname.Location = New System.Drawing.Point(92, 10)
        Me.txtitemname.Name = "txtitemname"
        Me.txtitemname.Size = New System.Drawing.Size(118, 22)
        Me.txtitemname.TabIndex = 1
        Me.txtitemname.Visible = False
        '
        'cmdsearch
        '
        Me.cmdsearch.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdsearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsearch.ForeColor = System.Drawing.Color.White
        Me.cmdsearch.Location = New System.Drawing.Point(1283, 92)
        Me.cmdsearch.Name = "cmdsearch"
        Me.cmdsearch.Size = New System.Drawing.Size(100, 75)
        Me.cmdsearch.TabIndex = 3
        Me.cmdsearch.Text = "Search"
        Me.cmdsearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdsearch.UseVisualStyleBackColor = False
        Me.cmdsearch.Visible = False
        '
        'cmdclear
        '
        Me.cmdclear.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdclear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclear.ForeColor = System.Drawing.Color.White
        Me.cmdclear.Location = New System.Drawing.Point(1265, 190)
        Me.cmdclear.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(100, 75)
        Me.cmdclear.TabIndex = 4
        Me.cmdclear.Text = "Clear"
        Me.cmdclear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclear.UseVisualStyleBackColor = False
        Me.cmdclear.Visible = False
        '
        'cmdexcel
        '
        Me.cmdexcel.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdexcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexcel.ForeColor = System.Drawing.Color.White
        Me.cmdexcel.Location = New System.Drawing.Point(423, 538)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(100, 75)
        Me.cmdexcel.TabIndex = 122
        Me.cmdexcel.Text = "Export"
        Me.cmdexcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdexcel.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Brown
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(810, 538)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 75)
        Me.cmdclose.TabIndex = 123
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(397, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Total Qty"
        '
        'lblqtytotal
        '
        Me.lblqtytotal.AutoSize = True
        Me.lblqtytotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqtytotal.ForeColor = System.Drawing.Color.Blue
        Me.lblqtytotal.Location = New System.Drawing.Point(504, 255)
        Me.lblqtytotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblqtytotal.Name = "lblqtytotal"
        Me.lblqtytotal.Size = New System.Drawing.Size(24, 16)
        Me.lblqtytotal.TabIndex = 151
        Me.lblqtytotal.Text = "<>"
        '
        'PurchaseDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblqtytotal)
        Me.Controls.Add(Me.cmdsearch)
        Me.Controls.Add(Me.cmdclear)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtitemname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtvendname)
        Me.Controls.Add(Me.lblcount1)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.dgpurchaseproduct)
        Me.Controls.Add(Me.dgpurchase)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PurchaseDisplay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgpurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgpurchaseproduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgpurchase As System.Windows.Forms.DataGrid
    Friend WithEvents dgpurchaseproduct As System.Windows.Forms.DataGrid
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents lblcount1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtvendname As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtitemname As System.Windows.Forms.TextBox
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmdsearch As System.Windows.Forms.Button
    Friend WithEvents cmdclear As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblqtytotal As System.Windows.Forms.Label
End Class
