<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesSummary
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvsales = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvitems = New System.Windows.Forms.DataGridView
        Me.ItemColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblcount = New System.Windows.Forms.Label
        Me.cmdexcel = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        CType(Me.dgvsales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvitems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvsales
        '
        Me.dgvsales.AllowUserToAddRows = False
        Me.dgvsales.AllowUserToDeleteRows = False
        Me.dgvsales.ReadOnly = True
        Me.dgvsales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvsales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dgvsales.Location = New System.Drawing.Point(14, 20)
        Me.dgvsales.Name = "dgvsales"
        Me.dgvsales.RowHeadersWidth = 20
        Me.dgvsales.Size = New System.Drawing.Size(1000, 250)
        '
        'Column1
        '
        Me.Column1.HeaderText = "Bill ID"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "Date"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 120
        '
        'Column3
        '
        Me.Column3.HeaderText = "Customer"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "Mobile"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "Order Type"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 120
        '
        'Column6
        '
        Me.Column6.HeaderText = "Sub Total"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 120
        '
        'Column7
        '
        Me.Column7.HeaderText = "Tax"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 120
        '
        'Column8
        '
        Me.Column8.HeaderText = "Discount"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 120
        '
        'Column9
        '
        Me.Column9.HeaderText = "Delivery"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 120
        '
        'Column10
        '
        Me.Column10.HeaderText = "Grand Total"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 120
        '
        'dgvitems
        '
        Me.dgvitems.AllowUserToAddRows = False
        Me.dgvitems.AllowUserToDeleteRows = False
        Me.dgvitems.ReadOnly = True
        Me.dgvitems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvitems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemColumn1, Me.ItemColumn2, Me.ItemColumn3, Me.ItemColumn4, Me.ItemColumn5, Me.ItemColumn6})
        Me.dgvitems.Location = New System.Drawing.Point(14, 280)
        Me.dgvitems.Name = "dgvitems"
        Me.dgvitems.RowHeadersWidth = 20
        Me.dgvitems.Size = New System.Drawing.Size(1000, 150)
        '
        'ItemColumn1
        '
        Me.ItemColumn1.HeaderText = "Item Code"
        Me.ItemColumn1.Name = "ItemColumn1"
        Me.ItemColumn1.Width = 120
        '
        'ItemColumn2
        '
        Me.ItemColumn2.HeaderText = "Item"
        Me.ItemColumn2.Name = "ItemColumn2"
        Me.ItemColumn2.Width = 120
        '
        'ItemColumn3
        '
        Me.ItemColumn3.HeaderText = "Quantity"
        Me.ItemColumn3.Name = "ItemColumn3"
        Me.ItemColumn3.Width = 120
        '
        'ItemColumn4
        '
        Me.ItemColumn4.HeaderText = "Price"
        Me.ItemColumn4.Name = "ItemColumn4"
        Me.ItemColumn4.Width = 120
        '
        'ItemColumn5
        '
        Me.ItemColumn5.HeaderText = "Tax"
        Me.ItemColumn5.Name = "ItemColumn5"
        Me.ItemColumn5.Width = 120
        '
        'ItemColumn6
        '
        Me.ItemColumn6.HeaderText = "Amount"
        Me.ItemColumn6.Name = "ItemColumn6"
        Me.ItemColumn6.Width = 120
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblcount.Location = New System.Drawing.Point(14, 440)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Text = "0 Records"
        '
        'cmdexcel
        '
        Me.cmdexcel.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdexcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexcel.ForeColor = System.Drawing.Color.White
        Me.cmdexcel.Location = New System.Drawing.Point(240, 470)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(100, 50)
        Me.cmdexcel.Text = "Export"
        Me.cmdexcel.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(360, 470)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 50)
        Me.cmdclose.Text = "Close"
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'SalesSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 540)
        Me.Controls.Add(Me.dgvsales)
        Me.Controls.Add(Me.dgvitems)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdclose)
        Me.Name = "SalesSummary"
        Me.Text = "Sales Summary"
        CType(Me.dgvsales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvitems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents dgvsales As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvitems As System.Windows.Forms.DataGridView
    Friend WithEvents ItemColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
End Class
