<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeleteData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeleteData))
        Me.cmddelopen = New System.Windows.Forms.Button()
        Me.cmddelsale = New System.Windows.Forms.Button()
        Me.cmddelpur = New System.Windows.Forms.Button()
        Me.cmddelitem = New System.Windows.Forms.Button()
        Me.cmddelvend = New System.Windows.Forms.Button()
        Me.cmddelcust = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.cmddelcategory = New System.Windows.Forms.Button()
        Me.cmddeliteminv = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmddelopen
        '
        Me.cmddelopen.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelopen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelopen.ForeColor = System.Drawing.Color.White
        Me.cmddelopen.Image = CType(resources.GetObject("cmddelopen.Image"), System.Drawing.Image)
        Me.cmddelopen.Location = New System.Drawing.Point(183, 178)
        Me.cmddelopen.Name = "cmddelopen"
        Me.cmddelopen.Size = New System.Drawing.Size(236, 54)
        Me.cmddelopen.TabIndex = 5
        Me.cmddelopen.Text = "Delete Open Stock"
        Me.cmddelopen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelopen.UseVisualStyleBackColor = False
        '
        'cmddelsale
        '
        Me.cmddelsale.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelsale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelsale.ForeColor = System.Drawing.Color.White
        Me.cmddelsale.Image = CType(resources.GetObject("cmddelsale.Image"), System.Drawing.Image)
        Me.cmddelsale.Location = New System.Drawing.Point(183, 117)
        Me.cmddelsale.Name = "cmddelsale"
        Me.cmddelsale.Size = New System.Drawing.Size(236, 54)
        Me.cmddelsale.TabIndex = 4
        Me.cmddelsale.Text = "Delete Sales"
        Me.cmddelsale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmddelsale.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelsale.UseVisualStyleBackColor = False
        '
        'cmddelpur
        '
        Me.cmddelpur.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelpur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelpur.ForeColor = System.Drawing.Color.White
        Me.cmddelpur.Image = CType(resources.GetObject("cmddelpur.Image"), System.Drawing.Image)
        Me.cmddelpur.Location = New System.Drawing.Point(183, 238)
        Me.cmddelpur.Name = "cmddelpur"
        Me.cmddelpur.Size = New System.Drawing.Size(236, 54)
        Me.cmddelpur.TabIndex = 3
        Me.cmddelpur.Text = "Delete Purchases"
        Me.cmddelpur.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelpur.UseVisualStyleBackColor = False
        '
        'cmddelitem
        '
        Me.cmddelitem.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelitem.ForeColor = System.Drawing.Color.White
        Me.cmddelitem.Image = CType(resources.GetObject("cmddelitem.Image"), System.Drawing.Image)
        Me.cmddelitem.Location = New System.Drawing.Point(183, 57)
        Me.cmddelitem.Name = "cmddelitem"
        Me.cmddelitem.Size = New System.Drawing.Size(236, 54)
        Me.cmddelitem.TabIndex = 2
        Me.cmddelitem.Text = "Delete Items"
        Me.cmddelitem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelitem.UseVisualStyleBackColor = False
        '
        'cmddelvend
        '
        Me.cmddelvend.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelvend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelvend.ForeColor = System.Drawing.Color.White
        Me.cmddelvend.Image = My.Resources.Resources.cancel2
        Me.cmddelvend.Location = New System.Drawing.Point(582, 143)
        Me.cmddelvend.Name = "cmddelvend"
        Me.cmddelvend.Size = New System.Drawing.Size(236, 54)
        Me.cmddelvend.TabIndex = 1
        Me.cmddelvend.Text = "Delete Vendors"
        Me.cmddelvend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelvend.UseVisualStyleBackColor = False
        Me.cmddelvend.Visible = False
        '
        'cmddelcust
        '
        Me.cmddelcust.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelcust.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelcust.ForeColor = System.Drawing.Color.White
        Me.cmddelcust.Image = My.Resources.Resources.cancel2
        Me.cmddelcust.Location = New System.Drawing.Point(582, 82)
        Me.cmddelcust.Name = "cmddelcust"
        Me.cmddelcust.Size = New System.Drawing.Size(236, 54)
        Me.cmddelcust.TabIndex = 0
        Me.cmddelcust.Text = "Delete Customers"
        Me.cmddelcust.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelcust.UseVisualStyleBackColor = False
        Me.cmddelcust.Visible = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Brown
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(254, 587)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 75)
        Me.cmdclose.TabIndex = 20
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'cmddelcategory
        '
        Me.cmddelcategory.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddelcategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelcategory.ForeColor = System.Drawing.Color.White
        Me.cmddelcategory.Image = CType(resources.GetObject("cmddelcategory.Image"), System.Drawing.Image)
        Me.cmddelcategory.Location = New System.Drawing.Point(582, 274)
        Me.cmddelcategory.Name = "cmddelcategory"
        Me.cmddelcategory.Size = New System.Drawing.Size(236, 54)
        Me.cmddelcategory.TabIndex = 6
        Me.cmddelcategory.Text = "Delete Category"
        Me.cmddelcategory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddelcategory.UseVisualStyleBackColor = False
        Me.cmddelcategory.Visible = False
        '
        'cmddeliteminv
        '
        Me.cmddeliteminv.BackColor = System.Drawing.Color.DarkOrchid
        Me.cmddeliteminv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddeliteminv.ForeColor = System.Drawing.Color.White
        Me.cmddeliteminv.Image = CType(resources.GetObject("cmddeliteminv.Image"), System.Drawing.Image)
        Me.cmddeliteminv.Location = New System.Drawing.Point(582, 348)
        Me.cmddeliteminv.Name = "cmddeliteminv"
        Me.cmddeliteminv.Size = New System.Drawing.Size(236, 54)
        Me.cmddeliteminv.TabIndex = 21
        Me.cmddeliteminv.Text = "Delete Item Inventory"
        Me.cmddeliteminv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmddeliteminv.UseVisualStyleBackColor = False
        Me.cmddeliteminv.Visible = False
        '
        'DeleteData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.cmddeliteminv)
        Me.Controls.Add(Me.cmddelcategory)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmddelopen)
        Me.Controls.Add(Me.cmddelsale)
        Me.Controls.Add(Me.cmddelpur)
        Me.Controls.Add(Me.cmddelitem)
        Me.Controls.Add(Me.cmddelvend)
        Me.Controls.Add(Me.cmddelcust)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DeleteData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Data"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmddelcust As System.Windows.Forms.Button
    Friend WithEvents cmddelvend As System.Windows.Forms.Button
    Friend WithEvents cmddelitem As System.Windows.Forms.Button
    Friend WithEvents cmddelpur As System.Windows.Forms.Button
    Friend WithEvents cmddelsale As System.Windows.Forms.Button
    Friend WithEvents cmddelopen As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmddelcategory As System.Windows.Forms.Button
    Friend WithEvents cmddeliteminv As System.Windows.Forms.Button
End Class
