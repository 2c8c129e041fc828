<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseEntry1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseEntry1))
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtinvdate = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtinvno = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtvendname = New System.Windows.Forms.TextBox()
        Me.cmdupload = New System.Windows.Forms.Button()
        Me.txtbrowse = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdadd = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.cmdpay = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'dtpdate
        '
        Me.dtpdate.CustomFormat = ""
        Me.dtpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpdate.Location = New System.Drawing.Point(288, 39)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(17, 22)
        Me.dtpdate.TabIndex = 142
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(75, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 16)
        Me.Label2.TabIndex = 141
        Me.Label2.Text = "Invoice Date"
        '
        'txtinvdate
        '
        Me.txtinvdate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtinvdate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtinvdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinvdate.Location = New System.Drawing.Point(172, 39)
        Me.txtinvdate.Name = "txtinvdate"
        Me.txtinvdate.Size = New System.Drawing.Size(119, 21)
        Me.txtinvdate.TabIndex = 139
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(26, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 16)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Purchase Invoice No"
        '
        'txtinvno
        '
        Me.txtinvno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtinvno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtinvno.Enabled = False
        Me.txtinvno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinvno.Location = New System.Drawing.Point(172, 12)
        Me.txtinvno.Name = "txtinvno"
        Me.txtinvno.Size = New System.Drawing.Size(137, 21)
        Me.txtinvno.TabIndex = 138
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(66, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "Vendor Name"
        '
        'txtvendname
        '
        Me.txtvendname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtvendname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtvendname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvendname.Location = New System.Drawing.Point(172, 66)
        Me.txtvendname.Name = "txtvendname"
        Me.txtvendname.Size = New System.Drawing.Size(183, 21)
        Me.txtvendname.TabIndex = 143
        '
        'cmdupload
        '
        Me.cmdupload.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdupload.Location = New System.Drawing.Point(711, 83)
        Me.cmdupload.Name = "cmdupload"
        Me.cmdupload.Size = New System.Drawing.Size(44, 37)
        Me.cmdupload.TabIndex = 146
        Me.cmdupload.Text = "..."
        Me.cmdupload.UseVisualStyleBackColor = True
        '
        'txtbrowse
        '
        Me.txtbrowse.Enabled = False
        Me.txtbrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbrowse.Location = New System.Drawing.Point(172, 93)
        Me.txtbrowse.Name = "txtbrowse"
        Me.txtbrowse.Size = New System.Drawing.Size(534, 21)
        Me.txtbrowse.TabIndex = 145
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(68, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "Purchase File"
        '
        'cmdadd
        '
        Me.cmdadd.BackColor = System.Drawing.Color.Green
        Me.cmdadd.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd.ForeColor = System.Drawing.Color.White
        Me.cmdadd.Location = New System.Drawing.Point(32, 182)
        Me.cmdadd.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdadd.Name = "cmdadd"
        Me.cmdadd.Size = New System.Drawing.Size(79, 55)
        Me.cmdadd.TabIndex = 152
        Me.cmdadd.Text = "Add"
        Me.cmdadd.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Firebrick
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(756, 181)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(79, 55)
        Me.cmdclose.TabIndex = 151
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'cmdcancel
        '
        Me.cmdcancel.BackColor = System.Drawing.Color.Green
        Me.cmdcancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.White
        Me.cmdcancel.Location = New System.Drawing.Point(226, 182)
        Me.cmdcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(79, 55)
        Me.cmdcancel.TabIndex = 149
        Me.cmdcancel.Text = "Cancel"
        Me.cmdcancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdcancel.UseVisualStyleBackColor = False
        '
        'cmdpay
        '
        Me.cmdpay.BackColor = System.Drawing.Color.Green
        Me.cmdpay.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpay.ForeColor = System.Drawing.Color.White
        Me.cmdpay.Location = New System.Drawing.Point(129, 182)
        Me.cmdpay.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdpay.Name = "cmdpay"
        Me.cmdpay.Size = New System.Drawing.Size(79, 55)
        Me.cmdpay.TabIndex = 148
        Me.cmdpay.Text = "&Save"
        Me.cmdpay.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PurchaseEntry1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MistyRose
        Me.ClientSize = New System.Drawing.Size(1289, 587)
        Me.Controls.Add(Me.cmdadd)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdpay)
        Me.Controls.Add(Me.cmdupload)
        Me.Controls.Add(Me.txtbrowse)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtvendname)
        Me.Controls.Add(Me.dtpdate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtinvdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtinvno)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PurchaseEntry1"
        Me.Text = "Purchase Entry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtinvdate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtinvno As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtvendname As System.Windows.Forms.TextBox
    Friend WithEvents cmdupload As System.Windows.Forms.Button
    Friend WithEvents txtbrowse As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdadd As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdpay As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
