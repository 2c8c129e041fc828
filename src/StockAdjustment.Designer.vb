<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockAdjustment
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockAdjustment))
        Me.dgvstockmanage = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdpcancel = New System.Windows.Forms.Button()
        Me.txtpqty = New System.Windows.Forms.TextBox()
        Me.cmdpadd = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbdebit = New System.Windows.Forms.RadioButton()
        Me.rbcredit = New System.Windows.Forms.RadioButton()
        Me.lblitem = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdp3export = New System.Windows.Forms.Button()
        Me.cmdp3close = New System.Windows.Forms.Button()
        Me.lblp3item = New System.Windows.Forms.Label()
        Me.dgvladger = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdexcel = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.lblcount = New System.Windows.Forms.Label()
        CType(Me.dgvstockmanage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvladger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvstockmanage
        '
        Me.dgvstockmanage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvstockmanage.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvstockmanage.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvstockmanage.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column6})
        Me.dgvstockmanage.Location = New System.Drawing.Point(19, 23)
        Me.dgvstockmanage.Name = "dgvstockmanage"
        Me.dgvstockmanage.RowHeadersWidth = 21
        Me.dgvstockmanage.Size = New System.Drawing.Size(790, 568)
        Me.dgvstockmanage.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Item Code"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "Item Name"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "Current Stock"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 150
        '
        'Column6
        '
        Me.Column6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Column6.HeaderText = "Ledger"
        Me.Column6.Name = "Column6"
        Me.Column6.Text = "LEDGER"
        Me.Column6.UseColumnTextForButtonValue = True
        Me.Column6.Width = 200
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PapayaWhip
        Me.Panel1.Controls.Add(Me.cmdpcancel)
        Me.Panel1.Controls.Add(Me.txtpqty)
        Me.Panel1.Controls.Add(Me.cmdpadd)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblitem)
        Me.Panel1.Location = New System.Drawing.Point(1163, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 140)
        Me.Panel1.TabIndex = 124
        '
        'cmdpcancel
        '
        Me.cmdpcancel.BackColor = System.Drawing.Color.MidnightBlue
        Me.cmdpcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpcancel.ForeColor = System.Drawing.Color.White
        Me.cmdpcancel.Location = New System.Drawing.Point(174, 95)
        Me.cmdpcancel.Name = "cmdpcancel"
        Me.cmdpcancel.Size = New System.Drawing.Size(103, 39)
        Me.cmdpcancel.TabIndex = 11
        Me.cmdpcancel.Text = "Cancel"
        Me.cmdpcancel.UseVisualStyleBackColor = False
        '
        'txtpqty
        '
        Me.txtpqty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpqty.Location = New System.Drawing.Point(128, 32)
        Me.txtpqty.Name = "txtpqty"
        Me.txtpqty.Size = New System.Drawing.Size(137, 22)
        Me.txtpqty.TabIndex = 9
        '
        'cmdpadd
        '
        Me.cmdpadd.BackColor = System.Drawing.Color.MidnightBlue
        Me.cmdpadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpadd.ForeColor = System.Drawing.Color.White
        Me.cmdpadd.Location = New System.Drawing.Point(41, 96)
        Me.cmdpadd.Name = "cmdpadd"
        Me.cmdpadd.Size = New System.Drawing.Size(103, 39)
        Me.cmdpadd.TabIndex = 10
        Me.cmdpadd.Text = "Save"
        Me.cmdpadd.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(71, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Quantity"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbdebit)
        Me.Panel2.Controls.Add(Me.rbcredit)
        Me.Panel2.Location = New System.Drawing.Point(15, 61)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(283, 31)
        Me.Panel2.TabIndex = 1
        '
        'rbdebit
        '
        Me.rbdebit.AutoSize = True
        Me.rbdebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbdebit.ForeColor = System.Drawing.Color.DarkRed
        Me.rbdebit.Location = New System.Drawing.Point(168, 5)
        Me.rbdebit.Name = "rbdebit"
        Me.rbdebit.Size = New System.Drawing.Size(58, 20)
        Me.rbdebit.TabIndex = 1
        Me.rbdebit.Text = "Debit"
        Me.rbdebit.UseVisualStyleBackColor = True
        '
        'rbcredit
        '
        Me.rbcredit.AutoSize = True
        Me.rbcredit.Checked = True
        Me.rbcredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbcredit.ForeColor = System.Drawing.Color.DarkRed
        Me.rbcredit.Location = New System.Drawing.Point(14, 5)
        Me.rbcredit.Name = "rbcredit"
        Me.rbcredit.Size = New System.Drawing.Size(61, 20)
        Me.rbcredit.TabIndex = 0
        Me.rbcredit.TabStop = True
        Me.rbcredit.Text = "Credit"
        Me.rbcredit.UseVisualStyleBackColor = True
        '
        'lblitem
        '
        Me.lblitem.AutoSize = True
        Me.lblitem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblitem.ForeColor = System.Drawing.Color.DarkRed
        Me.lblitem.Location = New System.Drawing.Point(150, 8)
        Me.lblitem.Name = "lblitem"
        Me.lblitem.Size = New System.Drawing.Size(16, 16)
        Me.lblitem.TabIndex = 0
        Me.lblitem.Text = "1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel3.Controls.Add(Me.cmdp3export)
        Me.Panel3.Controls.Add(Me.cmdp3close)
        Me.Panel3.Controls.Add(Me.lblp3item)
        Me.Panel3.Controls.Add(Me.dgvladger)
        Me.Panel3.Location = New System.Drawing.Point(19, 67)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(888, 592)
        Me.Panel3.TabIndex = 125
        '
        'cmdp3export
        '
        Me.cmdp3export.BackColor = System.Drawing.Color.DarkViolet
        Me.cmdp3export.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp3export.ForeColor = System.Drawing.Color.White
        Me.cmdp3export.Location = New System.Drawing.Point(304, 507)
        Me.cmdp3export.Name = "cmdp3export"
        Me.cmdp3export.Size = New System.Drawing.Size(100, 75)
        Me.cmdp3export.TabIndex = 125
        Me.cmdp3export.Text = "Export"
        Me.cmdp3export.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdp3export.UseVisualStyleBackColor = False
        '
        'cmdp3close
        '
        Me.cmdp3close.BackColor = System.Drawing.Color.Brown
        Me.cmdp3close.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp3close.ForeColor = System.Drawing.Color.White
        Me.cmdp3close.Location = New System.Drawing.Point(630, 507)
        Me.cmdp3close.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdp3close.Name = "cmdp3close"
        Me.cmdp3close.Size = New System.Drawing.Size(100, 75)
        Me.cmdp3close.TabIndex = 124
        Me.cmdp3close.Text = "Close"
        Me.cmdp3close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdp3close.UseVisualStyleBackColor = False
        '
        'lblp3item
        '
        Me.lblp3item.AutoSize = True
        Me.lblp3item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblp3item.ForeColor = System.Drawing.Color.DarkRed
        Me.lblp3item.Location = New System.Drawing.Point(481, 9)
        Me.lblp3item.Name = "lblp3item"
        Me.lblp3item.Size = New System.Drawing.Size(16, 16)
        Me.lblp3item.TabIndex = 1
        Me.lblp3item.Text = "1"
        '
        'dgvladger
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvladger.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvladger.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvladger.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column8, Me.Column9, Me.Column14, Me.Column10, Me.Column11, Me.Column15})
        Me.dgvladger.Location = New System.Drawing.Point(14, 28)
        Me.dgvladger.Name = "dgvladger"
        Me.dgvladger.RowHeadersWidth = 20
        Me.dgvladger.Size = New System.Drawing.Size(858, 472)
        Me.dgvladger.TabIndex = 0
        '
        'Column7
        '
        Me.Column7.HeaderText = "Date"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 150
        '
        'Column8
        '
        Me.Column8.HeaderText = "Type"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 110
        '
        'Column9
        '
        Me.Column9.HeaderText = "Doc No"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 110
        '
        'Column14
        '
        Me.Column14.HeaderText = "Opening Balance"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 110
        '
        'Column10
        '
        Me.Column10.HeaderText = "Qty(+)"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 110
        '
        'Column11
        '
        Me.Column11.HeaderText = "Qty(-)"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 110
        '
        'Column15
        '
        Me.Column15.HeaderText = "Closing Balance"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 110
        '
        'cmdexcel
        '
        Me.cmdexcel.BackColor = System.Drawing.Color.DarkViolet
        Me.cmdexcel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexcel.ForeColor = System.Drawing.Color.White
        Me.cmdexcel.Location = New System.Drawing.Point(168, 597)
        Me.cmdexcel.Name = "cmdexcel"
        Me.cmdexcel.Size = New System.Drawing.Size(100, 75)
        Me.cmdexcel.TabIndex = 123
        Me.cmdexcel.Text = "Export"
        Me.cmdexcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdexcel.UseVisualStyleBackColor = False
        '
        'cmdclose
        '
        Me.cmdclose.BackColor = System.Drawing.Color.Brown
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(503, 598)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(100, 75)
        Me.cmdclose.TabIndex = 22
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblcount.Location = New System.Drawing.Point(561, 4)
        Me.lblcount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 126
        Me.lblcount.Text = "<>"
        '
        'StockAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdexcel)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.dgvstockmanage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StockAdjustment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Ladger"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgvstockmanage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvladger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvstockmanage As System.Windows.Forms.DataGridView
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmdexcel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblitem As System.Windows.Forms.Label
    Friend WithEvents txtpqty As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rbdebit As System.Windows.Forms.RadioButton
    Friend WithEvents rbcredit As System.Windows.Forms.RadioButton
    Friend WithEvents cmdpcancel As System.Windows.Forms.Button
    Friend WithEvents cmdpadd As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dgvladger As System.Windows.Forms.DataGridView
    Friend WithEvents cmdp3export As System.Windows.Forms.Button
    Friend WithEvents cmdp3close As System.Windows.Forms.Button
    Friend WithEvents lblp3item As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblcount As System.Windows.Forms.Label
End Class
