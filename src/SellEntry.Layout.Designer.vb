Partial Class SellEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SellEntry))
        Me.PanelItems = New System.Windows.Forms.Panel
        Me.dgvSellItems = New System.Windows.Forms.DataGridView
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Delete = New System.Windows.Forms.DataGridViewImageColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblsubtotal = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbltax = New System.Windows.Forms.Label
        Me.lbltotal = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtcustname = New System.Windows.Forms.TextBox
        Me.txtcustmobile = New System.Windows.Forms.TextBox
        Me.cmbarea = New System.Windows.Forms.ComboBox
        Me.cmbpincode = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdaddpin = New System.Windows.Forms.Button
        Me.cmdaddres = New System.Windows.Forms.Button
        Me.lstcategory = New System.Windows.Forms.ListBox
        Me.txtitemname = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtitemcode = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdpcancel = New System.Windows.Forms.Button
        Me.cmdpadd = New System.Windows.Forms.Button
        Me.txtpqty = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PanelCategory = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdp2cancel = New System.Windows.Forms.Button
        Me.cmdp2save = New System.Windows.Forms.Button
        Me.txtp2discount = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbp2change = New System.Windows.Forms.RadioButton
        Me.rbp2amt = New System.Windows.Forms.RadioButton
        Me.rbp2per = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbldiscount = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdp3cancel = New System.Windows.Forms.Button
        Me.cmdp3save = New System.Windows.Forms.Button
        Me.txtp3discount = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbp3amt = New System.Windows.Forms.RadioButton
        Me.rbp3per = New System.Windows.Forms.RadioButton
        Me.txtautoweight = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelmanual = New System.Windows.Forms.Panel
        Me.lblpmanprice = New System.Windows.Forms.Label
        Me.cmdpmanclear = New System.Windows.Forms.Button
        Me.cmdpmanclose = New System.Windows.Forms.Button
        Me.cmdpmanok = New System.Windows.Forms.Button
        Me.txtpmanprice = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtpmangram = New System.Windows.Forms.TextBox
        Me.txtpmankg = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btndot = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnkg10 = New System.Windows.Forms.Button
        Me.btnkg9 = New System.Windows.Forms.Button
        Me.btnkg8 = New System.Windows.Forms.Button
        Me.btnkg7 = New System.Windows.Forms.Button
        Me.btnkg6 = New System.Windows.Forms.Button
        Me.btnkg5 = New System.Windows.Forms.Button
        Me.btnkg4dot5 = New System.Windows.Forms.Button
        Me.btnkg4 = New System.Windows.Forms.Button
        Me.btnkg3dot5 = New System.Windows.Forms.Button
        Me.btnkg3 = New System.Windows.Forms.Button
        Me.btnkg2dot5 = New System.Windows.Forms.Button
        Me.btnkg2 = New System.Windows.Forms.Button
        Me.btnkg1dot5 = New System.Windows.Forms.Button
        Me.btnkg1 = New System.Windows.Forms.Button
        Me.btngm950 = New System.Windows.Forms.Button
        Me.btngm850 = New System.Windows.Forms.Button
        Me.btngm800 = New System.Windows.Forms.Button
        Me.btngm750 = New System.Windows.Forms.Button
        Me.btngm700 = New System.Windows.Forms.Button
        Me.btngm650 = New System.Windows.Forms.Button
        Me.btngm600 = New System.Windows.Forms.Button
        Me.btngm550 = New System.Windows.Forms.Button
        Me.btngm500 = New System.Windows.Forms.Button
        Me.btngm450 = New System.Windows.Forms.Button
        Me.btngm400 = New System.Windows.Forms.Button
        Me.btngm350 = New System.Windows.Forms.Button
        Me.btngm300 = New System.Windows.Forms.Button
        Me.btngm250 = New System.Windows.Forms.Button
        Me.btngm200 = New System.Windows.Forms.Button
        Me.btngm150 = New System.Windows.Forms.Button
        Me.btngm100 = New System.Windows.Forms.Button
        Me.btngm50 = New System.Windows.Forms.Button
        Me.cmbordertype = New System.Windows.Forms.ComboBox
        Me.lbladdress = New System.Windows.Forms.Label
        Me.cmddcharge = New System.Windows.Forms.Button
        Me.Paneld = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmdpaneldcancel = New System.Windows.Forms.Button
        Me.cmdpaneldok = New System.Windows.Forms.Button
        Me.txtpaneldcharge = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbldeliverycharge = New System.Windows.Forms.Label
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.cmdclose = New System.Windows.Forms.Button
        Me.cmdclear = New System.Windows.Forms.Button
        Me.cmddiscount = New System.Windows.Forms.Button
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.cmdpay = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.panelpay = New System.Windows.Forms.Panel
        Me.lblbalance = New System.Windows.Forms.Label
        Me.cmdpanelpaycancel = New System.Windows.Forms.Button
        Me.cmbpanelpayok = New System.Windows.Forms.Button
        Me.lblledger = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbcredit = New System.Windows.Forms.RadioButton
        Me.rbcash = New System.Windows.Forms.RadioButton
        Me.cmdlastbill = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmdp4cancel = New System.Windows.Forms.Button
        Me.cmdp4save = New System.Windows.Forms.Button
        Me.txtinfo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.cmdp5cancel = New System.Windows.Forms.Button
        Me.cmdp5save = New System.Windows.Forms.Button
        Me.txtprice = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        CType(Me.dgvSellItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panelmanual.SuspendLayout()
        Me.Paneld.SuspendLayout()
        Me.panelpay.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        'PanelItems
        Me.PanelItems.AutoScroll = True
        Me.PanelItems.Location = New System.Drawing.Point(468, 42)
        Me.PanelItems.Name = "PanelItems"
        Me.PanelItems.Size = New System.Drawing.Size(710, 600)
        Me.PanelItems.TabIndex = 2
        'dgvSellItems
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSellItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSellItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSellItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.itemname, Me.Price, Me.Quantity, Me.Amount, Me.Delete, Me.Column6, Me.Column11, Me.Column1, Me.Column3, Me.Column4, Me.Column7, Me.Column5, Me.Column2, Me.Column8, Me.Column9, Me.Column10, Me.Column12})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSellItems.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSellItems.EnableHeadersVisualStyles = False
        Me.dgvSellItems.Location = New System.Drawing.Point(6, 82)
        Me.dgvSellItems.Name = "dgvSellItems"
        Me.dgvSellItems.RowHeadersWidth = 4
        Me.dgvSellItems.RowTemplate.Height = 30
        Me.dgvSellItems.Size = New System.Drawing.Size(456, 347)
        Me.dgvSellItems.TabIndex = 4
        'itemname
        Me.itemname.HeaderText = "Itemname"
        Me.itemname.Name = "itemname"
        Me.itemname.ReadOnly = True
        Me.itemname.Width = 180
        'Price
        Me.Price.HeaderText = "Rate"
        Me.Price.Name = "Price"
        Me.Price.ReadOnly = True
        Me.Price.Width = 65
        'Quantity
        Me.Quantity.HeaderText = "Quantity"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Width = 55
        'Amount
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 65
        'Delete
        Me.Delete.HeaderText = "Delete"
        Me.Delete.Image = My.Resources.Resources.delete1
        Me.Delete.Name = "Delete"
        Me.Delete.Width = 30
        'Column6
        Me.Column6.HeaderText = "Edit"
        Me.Column6.Image = My.Resources.Resources.edit11
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.Width = 30
        'Column11
        Me.Column11.HeaderText = "Add"
        Me.Column11.Image = My.Resources.Resources.add
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.Width = 30
        'Column1
        Me.Column1.HeaderText = "ItemCode"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        'Column3
        Me.Column3.HeaderText = "ItemLongName"
        Me.Column3.Name = "Column3"
        Me.Column3.Visible = False
        'Column4
        Me.Column4.HeaderText = "CatId"
        Me.Column4.Name = "Column4"
        Me.Column4.Visible = False
        'Column7
        Me.Column7.HeaderText = "Base"
        Me.Column7.Name = "Column7"
        Me.Column7.Visible = False
        'Column5
        Me.Column5.HeaderText = "BaseUnitId"
        Me.Column5.Name = "Column5"
        Me.Column5.Visible = False
        'Column2
        Me.Column2.HeaderText = "TaxRate"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        'Column8
        Me.Column8.HeaderText = "MainRate"
        Me.Column8.Name = "Column8"
        Me.Column8.Visible = False
        'Column9
        Me.Column9.HeaderText = "Discount"
        Me.Column9.Name = "Column9"
        Me.Column9.Visible = False
        'Column10
        Me.Column10.HeaderText = "TaxAmt"
        Me.Column10.Name = "Column10"
        Me.Column10.Visible = False
        'Column12
        Me.Column12.HeaderText = "extrainfo"
        Me.Column12.Name = "Column12"
        Me.Column12.Visible = False
        'lblsubtotal
        Me.lblsubtotal.AutoSize = True
        Me.lblsubtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsubtotal.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblsubtotal.Location = New System.Drawing.Point(313, 438)
        Me.lblsubtotal.Name = "lblsubtotal"
        Me.lblsubtotal.Size = New System.Drawing.Size(19, 20)
        Me.lblsubtotal.TabIndex = 5
        Me.lblsubtotal.Text = "0"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 438)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Sub Total"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 468)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Tax"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 564)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Total"
        'lbltax
        Me.lbltax.AutoSize = True
        Me.lbltax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltax.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbltax.Location = New System.Drawing.Point(313, 468)
        Me.lbltax.Name = "lbltax"
        Me.lbltax.Size = New System.Drawing.Size(19, 20)
        Me.lbltax.TabIndex = 9
        Me.lbltax.Text = "0"
        'lbltotal
        Me.lbltotal.AutoSize = True
        Me.lbltotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbltotal.Location = New System.Drawing.Point(313, 564)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(21, 24)
        Me.lbltotal.TabIndex = 10
        Me.lbltotal.Text = "0"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 547)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(409, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "___________________________________________________________________"
        'txtcustname
        Me.txtcustname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtcustname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcustname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcustname.Location = New System.Drawing.Point(6, 24)
        Me.txtcustname.Name = "txtcustname"
        Me.txtcustname.Size = New System.Drawing.Size(183, 21)
        Me.txtcustname.TabIndex = 21
        'txtcustmobile
        Me.txtcustmobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtcustmobile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcustmobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcustmobile.Location = New System.Drawing.Point(231, 24)
        Me.txtcustmobile.Name = "txtcustmobile"
        Me.txtcustmobile.Size = New System.Drawing.Size(159, 21)
        Me.txtcustmobile.TabIndex = 22
        'cmbarea
        Me.cmbarea.FormattingEnabled = True
        Me.cmbarea.Location = New System.Drawing.Point(138, 683)
        Me.cmbarea.Name = "cmbarea"
        Me.cmbarea.Size = New System.Drawing.Size(154, 21)
        Me.cmbarea.TabIndex = 23
        Me.cmbarea.Visible = False
        'cmbpincode
        Me.cmbpincode.FormattingEnabled = True
        Me.cmbpincode.Location = New System.Drawing.Point(324, 683)
        Me.cmbpincode.Name = "cmbpincode"
        Me.cmbpincode.Size = New System.Drawing.Size(138, 21)
        Me.cmbpincode.TabIndex = 24
        Me.cmbpincode.Visible = False
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Customer Name"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(228, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 16)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Customer Mobile"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(135, 667)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 15)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Area"
        Me.Label7.Visible = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(321, 667)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 15)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Pincode"
        Me.Label8.Visible = False
        'cmdaddpin
        Me.cmdaddpin.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddpin.Location = New System.Drawing.Point(464, 674)
        Me.cmdaddpin.Name = "cmdaddpin"
        Me.cmdaddpin.Size = New System.Drawing.Size(27, 30)
        Me.cmdaddpin.TabIndex = 31
        Me.cmdaddpin.Text = "+"
        Me.cmdaddpin.UseVisualStyleBackColor = True
        Me.cmdaddpin.Visible = False
        'cmdaddres
        Me.cmdaddres.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddres.Location = New System.Drawing.Point(203, 46)
        Me.cmdaddres.Name = "cmdaddres"
        Me.cmdaddres.Size = New System.Drawing.Size(27, 30)
        Me.cmdaddres.TabIndex = 32
        Me.cmdaddres.Text = "+"
        Me.cmdaddres.UseVisualStyleBackColor = True
        Me.cmdaddres.Visible = False
        'lstcategory
        Me.lstcategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstcategory.FormattingEnabled = True
        Me.lstcategory.ItemHeight = 20
        Me.lstcategory.Location = New System.Drawing.Point(390, 710)
        Me.lstcategory.Name = "lstcategory"
        Me.lstcategory.Size = New System.Drawing.Size(135, 64)
        Me.lstcategory.TabIndex = 33
        Me.lstcategory.Visible = False
        'txtitemname
        Me.txtitemname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemname.Location = New System.Drawing.Point(577, 12)
        Me.txtitemname.Name = "txtitemname"
        Me.txtitemname.Size = New System.Drawing.Size(185, 21)
        Me.txtitemname.TabIndex = 34
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(491, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 16)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Item Name"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(797, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 16)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Item Code"
        'txtitemcode
        Me.txtitemcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtitemcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitemcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitemcode.Location = New System.Drawing.Point(873, 12)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(185, 21)
        Me.txtitemcode.TabIndex = 36
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel1.Controls.Add(Me.cmdpcancel)
        Me.Panel1.Controls.Add(Me.cmdpadd)
        Me.Panel1.Controls.Add(Me.txtpqty)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(789, 667)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 65)
        Me.Panel1.TabIndex = 38
        'cmdpcancel
        Me.cmdpcancel.BackColor = System.Drawing.Color.Purple
        Me.cmdpcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpcancel.ForeColor = System.Drawing.Color.White
        Me.cmdpcancel.Location = New System.Drawing.Point(127, 31)
        Me.cmdpcancel.Name = "cmdpcancel"
        Me.cmdpcancel.Size = New System.Drawing.Size(68, 32)
        Me.cmdpcancel.TabIndex = 9
        Me.cmdpcancel.Text = "Cancel"
        Me.cmdpcancel.UseVisualStyleBackColor = False
        'cmdpadd
        Me.cmdpadd.BackColor = System.Drawing.Color.Purple
        Me.cmdpadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpadd.ForeColor = System.Drawing.Color.White
        Me.cmdpadd.Location = New System.Drawing.Point(27, 32)
        Me.cmdpadd.Name = "cmdpadd"
        Me.cmdpadd.Size = New System.Drawing.Size(68, 32)
        Me.cmdpadd.TabIndex = 8
        Me.cmdpadd.Text = "Save"
        Me.cmdpadd.UseVisualStyleBackColor = False
        'txtpqty
        Me.txtpqty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpqty.Location = New System.Drawing.Point(70, 7)
        Me.txtpqty.Name = "txtpqty"
        Me.txtpqty.Size = New System.Drawing.Size(137, 22)
        Me.txtpqty.TabIndex = 7
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(13, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Quantity"
        'PanelCategory
        Me.PanelCategory.AutoScroll = True
        Me.PanelCategory.Location = New System.Drawing.Point(1182, 42)
        Me.PanelCategory.Name = "PanelCategory"
        Me.PanelCategory.Size = New System.Drawing.Size(160, 596)
        Me.PanelCategory.TabIndex = 41
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.cmdp2cancel)
        Me.Panel2.Controls.Add(Me.cmdp2save)
        Me.Panel2.Controls.Add(Me.txtp2discount)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(358, 204)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 194)
        Me.Panel2.TabIndex = 42
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(46, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 18)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Item Level Discount"
        'cmdp2cancel
        Me.cmdp2cancel.BackColor = System.Drawing.Color.Firebrick
        Me.cmdp2cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp2cancel.ForeColor = System.Drawing.Color.White
        Me.cmdp2cancel.Location = New System.Drawing.Point(137, 158)
        Me.cmdp2cancel.Name = "cmdp2cancel"
        Me.cmdp2cancel.Size = New System.Drawing.Size(71, 34)
        Me.cmdp2cancel.TabIndex = 11
        Me.cmdp2cancel.Text = "Cancel"
        Me.cmdp2cancel.UseVisualStyleBackColor = False
        'cmdp2save
        Me.cmdp2save.BackColor = System.Drawing.Color.Firebrick
        Me.cmdp2save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp2save.ForeColor = System.Drawing.Color.White
        Me.cmdp2save.Location = New System.Drawing.Point(26, 158)
        Me.cmdp2save.Name = "cmdp2save"
        Me.cmdp2save.Size = New System.Drawing.Size(71, 34)
        Me.cmdp2save.TabIndex = 10
        Me.cmdp2save.Text = "Ok"
        Me.cmdp2save.UseVisualStyleBackColor = False
        'txtp2discount
        Me.txtp2discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp2discount.Location = New System.Drawing.Point(16, 136)
        Me.txtp2discount.Name = "txtp2discount"
        Me.txtp2discount.Size = New System.Drawing.Size(200, 22)
        Me.txtp2discount.TabIndex = 1
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.rbp2change)
        Me.GroupBox1.Controls.Add(Me.rbp2amt)
        Me.GroupBox1.Controls.Add(Me.rbp2per)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(16, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Discount Type"
        'rbp2change
        Me.rbp2change.AutoSize = True
        Me.rbp2change.Location = New System.Drawing.Point(10, 76)
        Me.rbp2change.Name = "rbp2change"
        Me.rbp2change.Size = New System.Drawing.Size(107, 20)
        Me.rbp2change.TabIndex = 2
        Me.rbp2change.TabStop = True
        Me.rbp2change.Text = "Change Price"
        Me.rbp2change.UseVisualStyleBackColor = True
        'rbp2amt
        Me.rbp2amt.AutoSize = True
        Me.rbp2amt.Location = New System.Drawing.Point(10, 48)
        Me.rbp2amt.Name = "rbp2amt"
        Me.rbp2amt.Size = New System.Drawing.Size(96, 20)
        Me.rbp2amt.TabIndex = 1
        Me.rbp2amt.TabStop = True
        Me.rbp2amt.Text = "Flat Amount"
        Me.rbp2amt.UseVisualStyleBackColor = True
        'rbp2per
        Me.rbp2per.AutoSize = True
        Me.rbp2per.Location = New System.Drawing.Point(10, 20)
        Me.rbp2per.Name = "rbp2per"
        Me.rbp2per.Size = New System.Drawing.Size(141, 20)
        Me.rbp2per.TabIndex = 0
        Me.rbp2per.TabStop = True
        Me.rbp2per.Text = "Flat Percentage(%)"
        Me.rbp2per.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 498)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 20)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Discount"
        Me.Label13.Visible = False
        'lbldiscount
        Me.lbldiscount.AutoSize = True
        Me.lbldiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldiscount.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbldiscount.Location = New System.Drawing.Point(313, 498)
        Me.lbldiscount.Name = "lbldiscount"
        Me.lbldiscount.Size = New System.Drawing.Size(19, 20)
        Me.lbldiscount.TabIndex = 44
        Me.lbldiscount.Text = "0"
        Me.lbldiscount.Visible = False
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel3.Controls.Add(Me.cmdp3cancel)
        Me.Panel3.Controls.Add(Me.cmdp3save)
        Me.Panel3.Controls.Add(Me.txtp3discount)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.ForeColor = System.Drawing.Color.Blue
        Me.Panel3.Location = New System.Drawing.Point(358, 399)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(230, 109)
        Me.Panel3.TabIndex = 45
        'cmdp3cancel
        Me.cmdp3cancel.BackColor = System.Drawing.Color.Crimson
        Me.cmdp3cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp3cancel.ForeColor = System.Drawing.Color.White
        Me.cmdp3cancel.Location = New System.Drawing.Point(135, 75)
        Me.cmdp3cancel.Name = "cmdp3cancel"
        Me.cmdp3cancel.Size = New System.Drawing.Size(72, 31)
        Me.cmdp3cancel.TabIndex = 14
        Me.cmdp3cancel.Text = "Cancel"
        Me.cmdp3cancel.UseVisualStyleBackColor = False
        'cmdp3save
        Me.cmdp3save.BackColor = System.Drawing.Color.Crimson
        Me.cmdp3save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp3save.ForeColor = System.Drawing.Color.White
        Me.cmdp3save.Location = New System.Drawing.Point(24, 75)
        Me.cmdp3save.Name = "cmdp3save"
        Me.cmdp3save.Size = New System.Drawing.Size(72, 31)
        Me.cmdp3save.TabIndex = 13
        Me.cmdp3save.Text = "Ok"
        Me.cmdp3save.UseVisualStyleBackColor = False
        'txtp3discount
        Me.txtp3discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtp3discount.Location = New System.Drawing.Point(15, 53)
        Me.txtp3discount.Name = "txtp3discount"
        Me.txtp3discount.Size = New System.Drawing.Size(200, 22)
        Me.txtp3discount.TabIndex = 12
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.rbp3amt)
        Me.GroupBox2.Controls.Add(Me.rbp3per)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(5, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(219, 49)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Discount Type"
        'rbp3amt
        Me.rbp3amt.AutoSize = True
        Me.rbp3amt.Location = New System.Drawing.Point(121, 23)
        Me.rbp3amt.Name = "rbp3amt"
        Me.rbp3amt.Size = New System.Drawing.Size(71, 20)
        Me.rbp3amt.TabIndex = 1
        Me.rbp3amt.TabStop = True
        Me.rbp3amt.Text = "Amount"
        Me.rbp3amt.UseVisualStyleBackColor = True
        'rbp3per
        Me.rbp3per.AutoSize = True
        Me.rbp3per.Location = New System.Drawing.Point(10, 20)
        Me.rbp3per.Name = "rbp3per"
        Me.rbp3per.Size = New System.Drawing.Size(116, 20)
        Me.rbp3per.TabIndex = 0
        Me.rbp3per.TabStop = True
        Me.rbp3per.Text = "Percentage(%)"
        Me.rbp3per.UseVisualStyleBackColor = True
        'txtautoweight
        Me.txtautoweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtautoweight.ForeColor = System.Drawing.Color.Maroon
        Me.txtautoweight.Location = New System.Drawing.Point(1180, 6)
        Me.txtautoweight.Name = "txtautoweight"
        Me.txtautoweight.Size = New System.Drawing.Size(168, 31)
        Me.txtautoweight.TabIndex = 47
        Me.txtautoweight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        'panelmanual
        Me.panelmanual.BackColor = System.Drawing.Color.SkyBlue
        Me.panelmanual.Controls.Add(Me.lblpmanprice)
        Me.panelmanual.Controls.Add(Me.cmdpmanclear)
        Me.panelmanual.Controls.Add(Me.cmdpmanclose)
        Me.panelmanual.Controls.Add(Me.cmdpmanok)
        Me.panelmanual.Controls.Add(Me.txtpmanprice)
        Me.panelmanual.Controls.Add(Me.Label18)
        Me.panelmanual.Controls.Add(Me.txtpmangram)
        Me.panelmanual.Controls.Add(Me.txtpmankg)
        Me.panelmanual.Controls.Add(Me.Label16)
        Me.panelmanual.Controls.Add(Me.Label17)
        Me.panelmanual.Controls.Add(Me.btndot)
        Me.panelmanual.Controls.Add(Me.btn0)
        Me.panelmanual.Controls.Add(Me.btn9)
        Me.panelmanual.Controls.Add(Me.btn8)
        Me.panelmanual.Controls.Add(Me.btn7)
        Me.panelmanual.Controls.Add(Me.btn6)
        Me.panelmanual.Controls.Add(Me.btn5)
        Me.panelmanual.Controls.Add(Me.btn4)
        Me.panelmanual.Controls.Add(Me.btn3)
        Me.panelmanual.Controls.Add(Me.btn2)
        Me.panelmanual.Controls.Add(Me.btn1)
        Me.panelmanual.Controls.Add(Me.Label15)
        Me.panelmanual.Controls.Add(Me.Label14)
        Me.panelmanual.Controls.Add(Me.btnkg10)
        Me.panelmanual.Controls.Add(Me.btnkg9)
        Me.panelmanual.Controls.Add(Me.btnkg8)
        Me.panelmanual.Controls.Add(Me.btnkg7)
        Me.panelmanual.Controls.Add(Me.btnkg6)
        Me.panelmanual.Controls.Add(Me.btnkg5)
        Me.panelmanual.Controls.Add(Me.btnkg4dot5)
        Me.panelmanual.Controls.Add(Me.btnkg4)
        Me.panelmanual.Controls.Add(Me.btnkg3dot5)
        Me.panelmanual.Controls.Add(Me.btnkg3)
        Me.panelmanual.Controls.Add(Me.btnkg2dot5)
        Me.panelmanual.Controls.Add(Me.btnkg2)
        Me.panelmanual.Controls.Add(Me.btnkg1dot5)
        Me.panelmanual.Controls.Add(Me.btnkg1)
        Me.panelmanual.Controls.Add(Me.btngm950)
        Me.panelmanual.Controls.Add(Me.btngm850)
        Me.panelmanual.Controls.Add(Me.btngm800)
        Me.panelmanual.Controls.Add(Me.btngm750)
        Me.panelmanual.Controls.Add(Me.btngm700)
        Me.panelmanual.Controls.Add(Me.btngm650)
        Me.panelmanual.Controls.Add(Me.btngm600)
        Me.panelmanual.Controls.Add(Me.btngm550)
        Me.panelmanual.Controls.Add(Me.btngm500)
        Me.panelmanual.Controls.Add(Me.btngm450)
        Me.panelmanual.Controls.Add(Me.btngm400)
        Me.panelmanual.Controls.Add(Me.btngm350)
        Me.panelmanual.Controls.Add(Me.btngm300)
        Me.panelmanual.Controls.Add(Me.btngm250)
        Me.panelmanual.Controls.Add(Me.btngm200)
        Me.panelmanual.Controls.Add(Me.btngm150)
        Me.panelmanual.Controls.Add(Me.btngm100)
        Me.panelmanual.Controls.Add(Me.btngm50)
        Me.panelmanual.Location = New System.Drawing.Point(251, 120)
        Me.panelmanual.Name = "panelmanual"
        Me.panelmanual.Size = New System.Drawing.Size(444, 278)
        Me.panelmanual.TabIndex = 48
        'lblpmanprice
        Me.lblpmanprice.AutoSize = True
        Me.lblpmanprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpmanprice.ForeColor = System.Drawing.Color.Green
        Me.lblpmanprice.Location = New System.Drawing.Point(157, 5)
        Me.lblpmanprice.Name = "lblpmanprice"
        Me.lblpmanprice.Size = New System.Drawing.Size(13, 18)
        Me.lblpmanprice.TabIndex = 67
        Me.lblpmanprice.Text = " "
        'cmdpmanclear
        Me.cmdpmanclear.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdpmanclear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpmanclear.ForeColor = System.Drawing.Color.White
        Me.cmdpmanclear.Location = New System.Drawing.Point(198, 77)
        Me.cmdpmanclear.Name = "cmdpmanclear"
        Me.cmdpmanclear.Size = New System.Drawing.Size(56, 28)
        Me.cmdpmanclear.TabIndex = 66
        Me.cmdpmanclear.Text = "Clear"
        Me.cmdpmanclear.UseVisualStyleBackColor = False
        'cmdpmanclose
        Me.cmdpmanclose.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdpmanclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpmanclose.ForeColor = System.Drawing.Color.White
        Me.cmdpmanclose.Location = New System.Drawing.Point(119, 77)
        Me.cmdpmanclose.Name = "cmdpmanclose"
        Me.cmdpmanclose.Size = New System.Drawing.Size(56, 28)
        Me.cmdpmanclose.TabIndex = 65
        Me.cmdpmanclose.Text = "Close"
        Me.cmdpmanclose.UseVisualStyleBackColor = False
        'cmdpmanok
        Me.cmdpmanok.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdpmanok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpmanok.ForeColor = System.Drawing.Color.White
        Me.cmdpmanok.Location = New System.Drawing.Point(52, 76)
        Me.cmdpmanok.Name = "cmdpmanok"
        Me.cmdpmanok.Size = New System.Drawing.Size(44, 28)
        Me.cmdpmanok.TabIndex = 64
        Me.cmdpmanok.Text = "Ok"
        Me.cmdpmanok.UseVisualStyleBackColor = False
        'txtpmanprice
        Me.txtpmanprice.Location = New System.Drawing.Point(192, 32)
        Me.txtpmanprice.Name = "txtpmanprice"
        Me.txtpmanprice.Size = New System.Drawing.Size(100, 20)
        Me.txtpmanprice.TabIndex = 63
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(151, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 16)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Price"
        'txtpmangram
        Me.txtpmangram.Location = New System.Drawing.Point(52, 46)
        Me.txtpmangram.Name = "txtpmangram"
        Me.txtpmangram.Size = New System.Drawing.Size(100, 20)
        Me.txtpmangram.TabIndex = 61
        'txtpmankg
        Me.txtpmankg.Location = New System.Drawing.Point(52, 12)
        Me.txtpmankg.Name = "txtpmankg"
        Me.txtpmankg.Size = New System.Drawing.Size(100, 20)
        Me.txtpmankg.TabIndex = 60
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(8, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "KG"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(8, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 16)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Gram"
        'btndot
        Me.btndot.BackColor = System.Drawing.Color.Purple
        Me.btndot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndot.ForeColor = System.Drawing.Color.White
        Me.btndot.Location = New System.Drawing.Point(389, 107)
        Me.btndot.Name = "btndot"
        Me.btndot.Size = New System.Drawing.Size(41, 28)
        Me.btndot.TabIndex = 57
        Me.btndot.Text = "."
        Me.btndot.UseVisualStyleBackColor = False
        'btn0
        Me.btn0.BackColor = System.Drawing.Color.Purple
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.White
        Me.btn0.Location = New System.Drawing.Point(297, 107)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(87, 28)
        Me.btn0.TabIndex = 56
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = False
        'btn9
        Me.btn9.BackColor = System.Drawing.Color.Purple
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(389, 25)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(41, 28)
        Me.btn9.TabIndex = 55
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = False
        'btn8
        Me.btn8.BackColor = System.Drawing.Color.Purple
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(343, 25)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(41, 28)
        Me.btn8.TabIndex = 54
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = False
        'btn7
        Me.btn7.BackColor = System.Drawing.Color.Purple
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.White
        Me.btn7.Location = New System.Drawing.Point(297, 25)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(41, 28)
        Me.btn7.TabIndex = 53
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = False
        'btn6
        Me.btn6.BackColor = System.Drawing.Color.Purple
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.White
        Me.btn6.Location = New System.Drawing.Point(389, 52)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(41, 28)
        Me.btn6.TabIndex = 52
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = False
        'btn5
        Me.btn5.BackColor = System.Drawing.Color.Purple
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.White
        Me.btn5.Location = New System.Drawing.Point(343, 52)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(41, 28)
        Me.btn5.TabIndex = 51
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = False
        'btn4
        Me.btn4.BackColor = System.Drawing.Color.Purple
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.White
        Me.btn4.Location = New System.Drawing.Point(297, 52)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(41, 28)
        Me.btn4.TabIndex = 50
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = False
        'btn3
        Me.btn3.BackColor = System.Drawing.Color.Purple
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.White
        Me.btn3.Location = New System.Drawing.Point(389, 79)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(41, 28)
        Me.btn3.TabIndex = 49
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = False
        'btn2
        Me.btn2.BackColor = System.Drawing.Color.Purple
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.White
        Me.btn2.Location = New System.Drawing.Point(343, 79)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(41, 28)
        Me.btn2.TabIndex = 48
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = False
        'btn1
        Me.btn1.BackColor = System.Drawing.Color.Purple
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.White
        Me.btn1.Location = New System.Drawing.Point(297, 79)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(41, 28)
        Me.btn1.TabIndex = 47
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkRed
        Me.Label15.Location = New System.Drawing.Point(8, 199)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 16)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "KG"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(8, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 16)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Gram"
        'btnkg10
        Me.btnkg10.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg10.ForeColor = System.Drawing.Color.White
        Me.btnkg10.Location = New System.Drawing.Point(206, 245)
        Me.btnkg10.Name = "btnkg10"
        Me.btnkg10.Size = New System.Drawing.Size(41, 28)
        Me.btnkg10.TabIndex = 41
        Me.btnkg10.Text = "10"
        Me.btnkg10.UseVisualStyleBackColor = False
        'btnkg9
        Me.btnkg9.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg9.ForeColor = System.Drawing.Color.White
        Me.btnkg9.Location = New System.Drawing.Point(160, 245)
        Me.btnkg9.Name = "btnkg9"
        Me.btnkg9.Size = New System.Drawing.Size(41, 28)
        Me.btnkg9.TabIndex = 40
        Me.btnkg9.Text = "9"
        Me.btnkg9.UseVisualStyleBackColor = False
        'btnkg8
        Me.btnkg8.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg8.ForeColor = System.Drawing.Color.White
        Me.btnkg8.Location = New System.Drawing.Point(114, 245)
        Me.btnkg8.Name = "btnkg8"
        Me.btnkg8.Size = New System.Drawing.Size(41, 28)
        Me.btnkg8.TabIndex = 39
        Me.btnkg8.Text = "8"
        Me.btnkg8.UseVisualStyleBackColor = False
        'btnkg7
        Me.btnkg7.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg7.ForeColor = System.Drawing.Color.White
        Me.btnkg7.Location = New System.Drawing.Point(68, 245)
        Me.btnkg7.Name = "btnkg7"
        Me.btnkg7.Size = New System.Drawing.Size(41, 28)
        Me.btnkg7.TabIndex = 38
        Me.btnkg7.Text = "7"
        Me.btnkg7.UseVisualStyleBackColor = False
        'btnkg6
        Me.btnkg6.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg6.ForeColor = System.Drawing.Color.White
        Me.btnkg6.Location = New System.Drawing.Point(22, 245)
        Me.btnkg6.Name = "btnkg6"
        Me.btnkg6.Size = New System.Drawing.Size(41, 28)
        Me.btnkg6.TabIndex = 37
        Me.btnkg6.Text = "6"
        Me.btnkg6.UseVisualStyleBackColor = False
        'btnkg5
        Me.btnkg5.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg5.ForeColor = System.Drawing.Color.White
        Me.btnkg5.Location = New System.Drawing.Point(389, 216)
        Me.btnkg5.Name = "btnkg5"
        Me.btnkg5.Size = New System.Drawing.Size(41, 28)
        Me.btnkg5.TabIndex = 35
        Me.btnkg5.Text = "5"
        Me.btnkg5.UseVisualStyleBackColor = False
        'btnkg4dot5
        Me.btnkg4dot5.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg4dot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg4dot5.ForeColor = System.Drawing.Color.White
        Me.btnkg4dot5.Location = New System.Drawing.Point(343, 216)
        Me.btnkg4dot5.Name = "btnkg4dot5"
        Me.btnkg4dot5.Size = New System.Drawing.Size(41, 28)
        Me.btnkg4dot5.TabIndex = 34
        Me.btnkg4dot5.Text = "4.5"
        Me.btnkg4dot5.UseVisualStyleBackColor = False
        'btnkg4
        Me.btnkg4.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg4.ForeColor = System.Drawing.Color.White
        Me.btnkg4.Location = New System.Drawing.Point(297, 216)
        Me.btnkg4.Name = "btnkg4"
        Me.btnkg4.Size = New System.Drawing.Size(41, 28)
        Me.btnkg4.TabIndex = 33
        Me.btnkg4.Text = "4"
        Me.btnkg4.UseVisualStyleBackColor = False
        'btnkg3dot5
        Me.btnkg3dot5.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg3dot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg3dot5.ForeColor = System.Drawing.Color.White
        Me.btnkg3dot5.Location = New System.Drawing.Point(252, 216)
        Me.btnkg3dot5.Name = "btnkg3dot5"
        Me.btnkg3dot5.Size = New System.Drawing.Size(41, 28)
        Me.btnkg3dot5.TabIndex = 32
        Me.btnkg3dot5.Text = "3.5"
        Me.btnkg3dot5.UseVisualStyleBackColor = False
        'btnkg3
        Me.btnkg3.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg3.ForeColor = System.Drawing.Color.White
        Me.btnkg3.Location = New System.Drawing.Point(206, 216)
        Me.btnkg3.Name = "btnkg3"
        Me.btnkg3.Size = New System.Drawing.Size(41, 28)
        Me.btnkg3.TabIndex = 31
        Me.btnkg3.Text = "3"
        Me.btnkg3.UseVisualStyleBackColor = False
        'btnkg2dot5
        Me.btnkg2dot5.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg2dot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg2dot5.ForeColor = System.Drawing.Color.White
        Me.btnkg2dot5.Location = New System.Drawing.Point(160, 216)
        Me.btnkg2dot5.Name = "btnkg2dot5"
        Me.btnkg2dot5.Size = New System.Drawing.Size(41, 28)
        Me.btnkg2dot5.TabIndex = 30
        Me.btnkg2dot5.Text = "2.5"
        Me.btnkg2dot5.UseVisualStyleBackColor = False
        'btnkg2
        Me.btnkg2.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg2.ForeColor = System.Drawing.Color.White
        Me.btnkg2.Location = New System.Drawing.Point(114, 216)
        Me.btnkg2.Name = "btnkg2"
        Me.btnkg2.Size = New System.Drawing.Size(41, 28)
        Me.btnkg2.TabIndex = 29
        Me.btnkg2.Text = "2"
        Me.btnkg2.UseVisualStyleBackColor = False
        'btnkg1dot5
        Me.btnkg1dot5.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg1dot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg1dot5.ForeColor = System.Drawing.Color.White
        Me.btnkg1dot5.Location = New System.Drawing.Point(68, 216)
        Me.btnkg1dot5.Name = "btnkg1dot5"
        Me.btnkg1dot5.Size = New System.Drawing.Size(41, 28)
        Me.btnkg1dot5.TabIndex = 28
        Me.btnkg1dot5.Text = "1.5"
        Me.btnkg1dot5.UseVisualStyleBackColor = False
        'btnkg1
        Me.btnkg1.BackColor = System.Drawing.Color.MediumVioletRed
        Me.btnkg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnkg1.ForeColor = System.Drawing.Color.White
        Me.btnkg1.Location = New System.Drawing.Point(22, 216)
        Me.btnkg1.Name = "btnkg1"
        Me.btnkg1.Size = New System.Drawing.Size(41, 28)
        Me.btnkg1.TabIndex = 27
        Me.btnkg1.Text = "1"
        Me.btnkg1.UseVisualStyleBackColor = False
        'btngm950
        Me.btngm950.BackColor = System.Drawing.Color.Green
        Me.btngm950.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm950.ForeColor = System.Drawing.Color.White
        Me.btngm950.Location = New System.Drawing.Point(389, 165)
        Me.btngm950.Name = "btngm950"
        Me.btngm950.Size = New System.Drawing.Size(41, 28)
        Me.btngm950.TabIndex = 26
        Me.btngm950.Text = "900"
        Me.btngm950.UseVisualStyleBackColor = False
        'btngm850
        Me.btngm850.BackColor = System.Drawing.Color.Green
        Me.btngm850.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm850.ForeColor = System.Drawing.Color.White
        Me.btngm850.Location = New System.Drawing.Point(343, 165)
        Me.btngm850.Name = "btngm850"
        Me.btngm850.Size = New System.Drawing.Size(41, 28)
        Me.btngm850.TabIndex = 25
        Me.btngm850.Text = "850"
        Me.btngm850.UseVisualStyleBackColor = False
        'btngm800
        Me.btngm800.BackColor = System.Drawing.Color.Green
        Me.btngm800.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm800.ForeColor = System.Drawing.Color.White
        Me.btngm800.Location = New System.Drawing.Point(297, 165)
        Me.btngm800.Name = "btngm800"
        Me.btngm800.Size = New System.Drawing.Size(41, 28)
        Me.btngm800.TabIndex = 24
        Me.btngm800.Text = "800"
        Me.btngm800.UseVisualStyleBackColor = False
        'btngm750
        Me.btngm750.BackColor = System.Drawing.Color.Green
        Me.btngm750.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm750.ForeColor = System.Drawing.Color.White
        Me.btngm750.Location = New System.Drawing.Point(251, 165)
        Me.btngm750.Name = "btngm750"
        Me.btngm750.Size = New System.Drawing.Size(41, 28)
        Me.btngm750.TabIndex = 23
        Me.btngm750.Text = "750"
        Me.btngm750.UseVisualStyleBackColor = False
        'btngm700
        Me.btngm700.BackColor = System.Drawing.Color.Green
        Me.btngm700.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm700.ForeColor = System.Drawing.Color.White
        Me.btngm700.Location = New System.Drawing.Point(205, 165)
        Me.btngm700.Name = "btngm700"
        Me.btngm700.Size = New System.Drawing.Size(41, 28)
        Me.btngm700.TabIndex = 22
        Me.btngm700.Text = "700"
        Me.btngm700.UseVisualStyleBackColor = False
        'btngm650
        Me.btngm650.BackColor = System.Drawing.Color.Green
        Me.btngm650.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm650.ForeColor = System.Drawing.Color.White
        Me.btngm650.Location = New System.Drawing.Point(159, 165)
        Me.btngm650.Name = "btngm650"
        Me.btngm650.Size = New System.Drawing.Size(41, 28)
        Me.btngm650.TabIndex = 21
        Me.btngm650.Text = "650"
        Me.btngm650.UseVisualStyleBackColor = False
        'btngm600
        Me.btngm600.BackColor = System.Drawing.Color.Green
        Me.btngm600.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm600.ForeColor = System.Drawing.Color.White
        Me.btngm600.Location = New System.Drawing.Point(113, 165)
        Me.btngm600.Name = "btngm600"
        Me.btngm600.Size = New System.Drawing.Size(41, 28)
        Me.btngm600.TabIndex = 20
        Me.btngm600.Text = "600"
        Me.btngm600.UseVisualStyleBackColor = False
        'btngm550
        Me.btngm550.BackColor = System.Drawing.Color.Green
        Me.btngm550.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm550.ForeColor = System.Drawing.Color.White
        Me.btngm550.Location = New System.Drawing.Point(67, 165)
        Me.btngm550.Name = "btngm550"
        Me.btngm550.Size = New System.Drawing.Size(41, 28)
        Me.btngm550.TabIndex = 19
        Me.btngm550.Text = "550"
        Me.btngm550.UseVisualStyleBackColor = False
        'btngm500
        Me.btngm500.BackColor = System.Drawing.Color.Green
        Me.btngm500.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm500.ForeColor = System.Drawing.Color.White
        Me.btngm500.Location = New System.Drawing.Point(21, 165)
        Me.btngm500.Name = "btngm500"
        Me.btngm500.Size = New System.Drawing.Size(41, 28)
        Me.btngm500.TabIndex = 18
        Me.btngm500.Text = "500"
        Me.btngm500.UseVisualStyleBackColor = False
        'btngm450
        Me.btngm450.BackColor = System.Drawing.Color.Green
        Me.btngm450.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm450.ForeColor = System.Drawing.Color.White
        Me.btngm450.Location = New System.Drawing.Point(389, 136)
        Me.btngm450.Name = "btngm450"
        Me.btngm450.Size = New System.Drawing.Size(41, 28)
        Me.btngm450.TabIndex = 17
        Me.btngm450.Text = "450"
        Me.btngm450.UseVisualStyleBackColor = False
        'btngm400
        Me.btngm400.BackColor = System.Drawing.Color.Green
        Me.btngm400.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm400.ForeColor = System.Drawing.Color.White
        Me.btngm400.Location = New System.Drawing.Point(343, 136)
        Me.btngm400.Name = "btngm400"
        Me.btngm400.Size = New System.Drawing.Size(41, 28)
        Me.btngm400.TabIndex = 16
        Me.btngm400.Text = "400"
        Me.btngm400.UseVisualStyleBackColor = False
        'btngm350
        Me.btngm350.BackColor = System.Drawing.Color.Green
        Me.btngm350.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm350.ForeColor = System.Drawing.Color.White
        Me.btngm350.Location = New System.Drawing.Point(297, 136)
        Me.btngm350.Name = "btngm350"
        Me.btngm350.Size = New System.Drawing.Size(41, 28)
        Me.btngm350.TabIndex = 15
        Me.btngm350.Text = "350"
        Me.btngm350.UseVisualStyleBackColor = False
        'btngm300
        Me.btngm300.BackColor = System.Drawing.Color.Green
        Me.btngm300.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm300.ForeColor = System.Drawing.Color.White
        Me.btngm300.Location = New System.Drawing.Point(251, 136)
        Me.btngm300.Name = "btngm300"
        Me.btngm300.Size = New System.Drawing.Size(41, 28)
        Me.btngm300.TabIndex = 14
        Me.btngm300.Text = "300"
        Me.btngm300.UseVisualStyleBackColor = False
        'btngm250
        Me.btngm250.BackColor = System.Drawing.Color.Green
        Me.btngm250.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm250.ForeColor = System.Drawing.Color.White
        Me.btngm250.Location = New System.Drawing.Point(205, 136)
        Me.btngm250.Name = "btngm250"
        Me.btngm250.Size = New System.Drawing.Size(41, 28)
        Me.btngm250.TabIndex = 13
        Me.btngm250.Text = "250"
        Me.btngm250.UseVisualStyleBackColor = False
        'btngm200
        Me.btngm200.BackColor = System.Drawing.Color.Green
        Me.btngm200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm200.ForeColor = System.Drawing.Color.White
        Me.btngm200.Location = New System.Drawing.Point(159, 136)
        Me.btngm200.Name = "btngm200"
        Me.btngm200.Size = New System.Drawing.Size(41, 28)
        Me.btngm200.TabIndex = 12
        Me.btngm200.Text = "200"
        Me.btngm200.UseVisualStyleBackColor = False
        'btngm150
        Me.btngm150.BackColor = System.Drawing.Color.Green
        Me.btngm150.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm150.ForeColor = System.Drawing.Color.White
        Me.btngm150.Location = New System.Drawing.Point(113, 136)
        Me.btngm150.Name = "btngm150"
        Me.btngm150.Size = New System.Drawing.Size(41, 28)
        Me.btngm150.TabIndex = 11
        Me.btngm150.Text = "150"
        Me.btngm150.UseVisualStyleBackColor = False
        'btngm100
        Me.btngm100.BackColor = System.Drawing.Color.Green
        Me.btngm100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm100.ForeColor = System.Drawing.Color.White
        Me.btngm100.Location = New System.Drawing.Point(67, 136)
        Me.btngm100.Name = "btngm100"
        Me.btngm100.Size = New System.Drawing.Size(41, 28)
        Me.btngm100.TabIndex = 10
        Me.btngm100.Text = "100"
        Me.btngm100.UseVisualStyleBackColor = False
        'btngm50
        Me.btngm50.BackColor = System.Drawing.Color.Green
        Me.btngm50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btngm50.ForeColor = System.Drawing.Color.White
        Me.btngm50.Location = New System.Drawing.Point(21, 136)
        Me.btngm50.Name = "btngm50"
        Me.btngm50.Size = New System.Drawing.Size(41, 28)
        Me.btngm50.TabIndex = 9
        Me.btngm50.Text = "50"
        Me.btngm50.UseVisualStyleBackColor = False
        'cmbordertype
        Me.cmbordertype.FormattingEnabled = True
        Me.cmbordertype.Items.AddRange(New Object() {"Order Initiated", "Order Confirmed", "Billed", "Billed - Dispatched", "Billed - Received", "Billed - Return", "Cancelled"})
        Me.cmbordertype.Location = New System.Drawing.Point(231, 52)
        Me.cmbordertype.Name = "cmbordertype"
        Me.cmbordertype.Size = New System.Drawing.Size(158, 21)
        Me.cmbordertype.TabIndex = 49
        'lbladdress
        Me.lbladdress.AutoSize = True
        Me.lbladdress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladdress.ForeColor = System.Drawing.Color.DarkRed
        Me.lbladdress.Location = New System.Drawing.Point(10, 51)
        Me.lbladdress.Name = "lbladdress"
        Me.lbladdress.Size = New System.Drawing.Size(0, 20)
        Me.lbladdress.TabIndex = 50
        'cmddcharge
        Me.cmddcharge.BackColor = System.Drawing.Color.Green
        Me.cmddcharge.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddcharge.ForeColor = System.Drawing.Color.White
        Me.cmddcharge.Location = New System.Drawing.Point(235, 588)
        Me.cmddcharge.Margin = New System.Windows.Forms.Padding(4)
        Me.cmddcharge.Name = "cmddcharge"
        Me.cmddcharge.Size = New System.Drawing.Size(79, 55)
        Me.cmddcharge.TabIndex = 51
        Me.cmddcharge.Text = "Delivery &Charges"
        Me.cmddcharge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmddcharge.UseVisualStyleBackColor = False
        'Paneld
        Me.Paneld.BackColor = System.Drawing.Color.SkyBlue
        Me.Paneld.Controls.Add(Me.Label19)
        Me.Paneld.Controls.Add(Me.cmdpaneldcancel)
        Me.Paneld.Controls.Add(Me.cmdpaneldok)
        Me.Paneld.Controls.Add(Me.txtpaneldcharge)
        Me.Paneld.ForeColor = System.Drawing.Color.Blue
        Me.Paneld.Location = New System.Drawing.Point(358, 85)
        Me.Paneld.Name = "Paneld"
        Me.Paneld.Size = New System.Drawing.Size(230, 69)
        Me.Paneld.TabIndex = 46
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(9, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Delivery Charge"
        'cmdpaneldcancel
        Me.cmdpaneldcancel.BackColor = System.Drawing.Color.DarkOrange
        Me.cmdpaneldcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpaneldcancel.ForeColor = System.Drawing.Color.White
        Me.cmdpaneldcancel.Location = New System.Drawing.Point(138, 32)
        Me.cmdpaneldcancel.Name = "cmdpaneldcancel"
        Me.cmdpaneldcancel.Size = New System.Drawing.Size(70, 34)
        Me.cmdpaneldcancel.TabIndex = 14
        Me.cmdpaneldcancel.Text = "Cancel"
        Me.cmdpaneldcancel.UseVisualStyleBackColor = False
        'cmdpaneldok
        Me.cmdpaneldok.BackColor = System.Drawing.Color.DarkOrange
        Me.cmdpaneldok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpaneldok.ForeColor = System.Drawing.Color.White
        Me.cmdpaneldok.Location = New System.Drawing.Point(27, 32)
        Me.cmdpaneldok.Name = "cmdpaneldok"
        Me.cmdpaneldok.Size = New System.Drawing.Size(70, 34)
        Me.cmdpaneldok.TabIndex = 13
        Me.cmdpaneldok.Text = "Ok"
        Me.cmdpaneldok.UseVisualStyleBackColor = False
        'txtpaneldcharge
        Me.txtpaneldcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpaneldcharge.Location = New System.Drawing.Point(133, 7)
        Me.txtpaneldcharge.Name = "txtpaneldcharge"
        Me.txtpaneldcharge.Size = New System.Drawing.Size(92, 22)
        Me.txtpaneldcharge.TabIndex = 12
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(24, 527)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 20)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Delivery Charge"
        Me.Label20.Visible = False
        'lbldeliverycharge
        Me.lbldeliverycharge.AutoSize = True
        Me.lbldeliverycharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldeliverycharge.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbldeliverycharge.Location = New System.Drawing.Point(313, 527)
        Me.lbldeliverycharge.Name = "lbldeliverycharge"
        Me.lbldeliverycharge.Size = New System.Drawing.Size(19, 20)
        Me.lbldeliverycharge.TabIndex = 53
        Me.lbldeliverycharge.Text = "0"
        Me.lbldeliverycharge.Visible = False
        'DataGridViewImageColumn1
        Me.DataGridViewImageColumn1.HeaderText = "Delete"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.delete1
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 30
        'DataGridViewImageColumn2
        Me.DataGridViewImageColumn2.HeaderText = "Edit"
        Me.DataGridViewImageColumn2.Image = My.Resources.Resources.edit11
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.Width = 30
        'cmdclose
        Me.cmdclose.BackColor = System.Drawing.Color.Firebrick
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.White
        Me.cmdclose.Location = New System.Drawing.Point(314, 588)
        Me.cmdclose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(79, 55)
        Me.cmdclose.TabIndex = 22
        Me.cmdclose.Text = "Close"
        Me.cmdclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclose.UseVisualStyleBackColor = False
        'cmdclear
        Me.cmdclear.BackColor = System.Drawing.Color.DodgerBlue
        Me.cmdclear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclear.ForeColor = System.Drawing.Color.Navy
        Me.cmdclear.Location = New System.Drawing.Point(394, 4)
        Me.cmdclear.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(71, 75)
        Me.cmdclear.TabIndex = 29
        Me.cmdclear.Text = "Clear"
        Me.cmdclear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdclear.UseVisualStyleBackColor = False
        'cmddiscount
        Me.cmddiscount.BackColor = System.Drawing.Color.Green
        Me.cmddiscount.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddiscount.ForeColor = System.Drawing.Color.White
        Me.cmddiscount.Location = New System.Drawing.Point(156, 588)
        Me.cmddiscount.Margin = New System.Windows.Forms.Padding(4)
        Me.cmddiscount.Name = "cmddiscount"
        Me.cmddiscount.Size = New System.Drawing.Size(79, 55)
        Me.cmddiscount.TabIndex = 20
        Me.cmddiscount.Text = "&Discount"
        Me.cmddiscount.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmddiscount.UseVisualStyleBackColor = False
        'cmdcancel
        Me.cmdcancel.BackColor = System.Drawing.Color.Green
        Me.cmdcancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.White
        Me.cmdcancel.Location = New System.Drawing.Point(77, 588)
        Me.cmdcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(79, 55)
        Me.cmdcancel.TabIndex = 19
        Me.cmdcancel.Text = "Cancel"
        Me.cmdcancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdcancel.UseVisualStyleBackColor = False
        'cmdpay
        Me.cmdpay.BackColor = System.Drawing.Color.Green
        Me.cmdpay.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpay.ForeColor = System.Drawing.Color.White
        Me.cmdpay.Location = New System.Drawing.Point(-2, 588)
        Me.cmdpay.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdpay.Name = "cmdpay"
        Me.cmdpay.Size = New System.Drawing.Size(79, 55)
        Me.cmdpay.TabIndex = 18
        Me.cmdpay.Text = "&Save"
        Me.cmdpay.UseVisualStyleBackColor = False
        'Button1
        Me.Button1.Location = New System.Drawing.Point(1065, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        'panelpay
        Me.panelpay.BackColor = System.Drawing.Color.PaleGreen
        Me.panelpay.Controls.Add(Me.lblbalance)
        Me.panelpay.Controls.Add(Me.cmdpanelpaycancel)
        Me.panelpay.Controls.Add(Me.cmbpanelpayok)
        Me.panelpay.Controls.Add(Me.lblledger)
        Me.panelpay.Controls.Add(Me.GroupBox3)
        Me.panelpay.Location = New System.Drawing.Point(553, 651)
        Me.panelpay.Name = "panelpay"
        Me.panelpay.Size = New System.Drawing.Size(230, 98)
        Me.panelpay.TabIndex = 55
        'lblbalance
        Me.lblbalance.AutoSize = True
        Me.lblbalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbalance.ForeColor = System.Drawing.Color.DarkRed
        Me.lblbalance.Location = New System.Drawing.Point(3, 35)
        Me.lblbalance.Name = "lblbalance"
        Me.lblbalance.Size = New System.Drawing.Size(0, 16)
        Me.lblbalance.TabIndex = 16
        'cmdpanelpaycancel
        Me.cmdpanelpaycancel.BackColor = System.Drawing.Color.MidnightBlue
        Me.cmdpanelpaycancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpanelpaycancel.ForeColor = System.Drawing.Color.White
        Me.cmdpanelpaycancel.Location = New System.Drawing.Point(142, 68)
        Me.cmdpanelpaycancel.Name = "cmdpanelpaycancel"
        Me.cmdpanelpaycancel.Size = New System.Drawing.Size(68, 29)
        Me.cmdpanelpaycancel.TabIndex = 2
        Me.cmdpanelpaycancel.Text = "Cancel"
        Me.cmdpanelpaycancel.UseVisualStyleBackColor = False
        'cmbpanelpayok
        Me.cmbpanelpayok.BackColor = System.Drawing.Color.MidnightBlue
        Me.cmbpanelpayok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbpanelpayok.ForeColor = System.Drawing.Color.White
        Me.cmbpanelpayok.Location = New System.Drawing.Point(27, 68)
        Me.cmbpanelpayok.Name = "cmbpanelpayok"
        Me.cmbpanelpayok.Size = New System.Drawing.Size(68, 29)
        Me.cmbpanelpayok.TabIndex = 1
        Me.cmbpanelpayok.Text = "Ok"
        Me.cmbpanelpayok.UseVisualStyleBackColor = False
        'lblledger
        Me.lblledger.AutoSize = True
        Me.lblledger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblledger.ForeColor = System.Drawing.Color.DarkRed
        Me.lblledger.Location = New System.Drawing.Point(12, 37)
        Me.lblledger.Name = "lblledger"
        Me.lblledger.Size = New System.Drawing.Size(0, 15)
        Me.lblledger.TabIndex = 1
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.rbcredit)
        Me.GroupBox3.Controls.Add(Me.rbcash)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Indigo
        Me.GroupBox3.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 32)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        'rbcredit
        Me.rbcredit.AutoSize = True
        Me.rbcredit.Location = New System.Drawing.Point(118, 9)
        Me.rbcredit.Name = "rbcredit"
        Me.rbcredit.Size = New System.Drawing.Size(67, 20)
        Me.rbcredit.TabIndex = 1
        Me.rbcredit.Text = "Credit"
        Me.rbcredit.UseVisualStyleBackColor = True
        'rbcash
        Me.rbcash.AutoSize = True
        Me.rbcash.Checked = True
        Me.rbcash.Location = New System.Drawing.Point(21, 9)
        Me.rbcash.Name = "rbcash"
        Me.rbcash.Size = New System.Drawing.Size(61, 20)
        Me.rbcash.TabIndex = 0
        Me.rbcash.TabStop = True
        Me.rbcash.Text = "Cash"
        Me.rbcash.UseVisualStyleBackColor = True
        'cmdlastbill
        Me.cmdlastbill.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdlastbill.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdlastbill.ForeColor = System.Drawing.Color.White
        Me.cmdlastbill.Location = New System.Drawing.Point(392, 588)
        Me.cmdlastbill.Name = "cmdlastbill"
        Me.cmdlastbill.Size = New System.Drawing.Size(78, 55)
        Me.cmdlastbill.TabIndex = 56
        Me.cmdlastbill.Text = "Last Bill"
        Me.cmdlastbill.UseVisualStyleBackColor = False
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel4.Controls.Add(Me.cmdp4cancel)
        Me.Panel4.Controls.Add(Me.cmdp4save)
        Me.Panel4.Controls.Add(Me.txtinfo)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Location = New System.Drawing.Point(1013, 661)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(334, 65)
        Me.Panel4.TabIndex = 57
        'cmdp4cancel
        Me.cmdp4cancel.BackColor = System.Drawing.Color.Purple
        Me.cmdp4cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp4cancel.ForeColor = System.Drawing.Color.White
        Me.cmdp4cancel.Location = New System.Drawing.Point(183, 30)
        Me.cmdp4cancel.Name = "cmdp4cancel"
        Me.cmdp4cancel.Size = New System.Drawing.Size(68, 32)
        Me.cmdp4cancel.TabIndex = 9
        Me.cmdp4cancel.Text = "Cancel"
        Me.cmdp4cancel.UseVisualStyleBackColor = False
        'cmdp4save
        Me.cmdp4save.BackColor = System.Drawing.Color.Purple
        Me.cmdp4save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp4save.ForeColor = System.Drawing.Color.White
        Me.cmdp4save.Location = New System.Drawing.Point(83, 31)
        Me.cmdp4save.Name = "cmdp4save"
        Me.cmdp4save.Size = New System.Drawing.Size(68, 32)
        Me.cmdp4save.TabIndex = 8
        Me.cmdp4save.Text = "Save"
        Me.cmdp4save.UseVisualStyleBackColor = False
        'txtinfo
        Me.txtinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinfo.Location = New System.Drawing.Point(70, 7)
        Me.txtinfo.Name = "txtinfo"
        Me.txtinfo.Size = New System.Drawing.Size(261, 22)
        Me.txtinfo.TabIndex = 7
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(13, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 16)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Add. Info"
        'Button2
        Me.Button2.Location = New System.Drawing.Point(44, 652)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 58
        Me.Button2.Text = " "
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.Khaki
        Me.Panel5.Controls.Add(Me.cmdp5cancel)
        Me.Panel5.Controls.Add(Me.cmdp5save)
        Me.Panel5.Controls.Add(Me.txtprice)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Location = New System.Drawing.Point(100, 685)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(218, 65)
        Me.Panel5.TabIndex = 59
        'cmdp5cancel
        Me.cmdp5cancel.BackColor = System.Drawing.Color.Green
        Me.cmdp5cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp5cancel.ForeColor = System.Drawing.Color.White
        Me.cmdp5cancel.Location = New System.Drawing.Point(127, 31)
        Me.cmdp5cancel.Name = "cmdp5cancel"
        Me.cmdp5cancel.Size = New System.Drawing.Size(68, 32)
        Me.cmdp5cancel.TabIndex = 9
        Me.cmdp5cancel.Text = "Cancel"
        Me.cmdp5cancel.UseVisualStyleBackColor = False
        'cmdp5save
        Me.cmdp5save.BackColor = System.Drawing.Color.Green
        Me.cmdp5save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdp5save.ForeColor = System.Drawing.Color.White
        Me.cmdp5save.Location = New System.Drawing.Point(27, 32)
        Me.cmdp5save.Name = "cmdp5save"
        Me.cmdp5save.Size = New System.Drawing.Size(68, 32)
        Me.cmdp5save.TabIndex = 8
        Me.cmdp5save.Text = "Save"
        Me.cmdp5save.UseVisualStyleBackColor = False
        'txtprice
        Me.txtprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtprice.Location = New System.Drawing.Point(70, 7)
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Size = New System.Drawing.Size(137, 22)
        Me.txtprice.TabIndex = 7
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(13, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 16)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Price"
        'SellEntry
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(1364, 749)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.cmdlastbill)
        Me.Controls.Add(Me.panelpay)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.panelmanual)
        Me.Controls.Add(Me.lbldeliverycharge)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Paneld)
        Me.Controls.Add(Me.cmddcharge)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbladdress)
        Me.Controls.Add(Me.cmbordertype)
        Me.Controls.Add(Me.txtautoweight)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lbldiscount)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelCategory)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtitemname)
        Me.Controls.Add(Me.lstcategory)
        Me.Controls.Add(Me.cmdaddres)
        Me.Controls.Add(Me.cmdaddpin)
        Me.Controls.Add(Me.cmdclear)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbpincode)
        Me.Controls.Add(Me.cmbarea)
        Me.Controls.Add(Me.txtcustmobile)
        Me.Controls.Add(Me.txtcustname)
        Me.Controls.Add(Me.cmddiscount)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdpay)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbltotal)
        Me.Controls.Add(Me.lbltax)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblsubtotal)
        Me.Controls.Add(Me.dgvSellItems)
        Me.Controls.Add(Me.PanelItems)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SellEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sell Entry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgvSellItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.panelmanual.ResumeLayout(False)
        Me.panelmanual.PerformLayout()
        Me.Paneld.ResumeLayout(False)
        Me.Paneld.PerformLayout()
        Me.panelpay.ResumeLayout(False)
        Me.panelpay.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
