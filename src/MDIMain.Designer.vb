<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnumaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnucategory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuproduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnucustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuvendor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnubaseunit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuarea = New System.Windows.Forms.ToolStripMenuItem
        Me.mnupincode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuappsetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustyler = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustyle1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustyle2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustyle3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustylel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustylel1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustylel2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuprintcom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnudatabasesetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnudeletedata = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusell = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusellentry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnueditprice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuitemseq = New System.Windows.Forms.ToolStripMenuItem
        Me.mnupurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnupurchaseentry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuopeningstock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustockadjust = New System.Windows.Forms.ToolStripMenuItem
        Me.mnudeleteitems = New System.Windows.Forms.ToolStripMenuItem
        Me.mnureports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusellreport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnupurchasedisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuladgerreport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnucustbal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalessummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalesbydate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnutodaycatsale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnutodayprodsale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalebycat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalebyprod = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalebycust = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusalesbrand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuregister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnureceipt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuunregister = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnustockladger = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(632, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnumaster, Me.mnusetting, Me.mnusell, Me.mnupurchase, Me.mnureports, Me.mnuregister, Me.mnureceipt, Me.mnuunregister, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnumaster
        '
        Me.mnumaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucategory, Me.mnuproduct, Me.mnucustomer, Me.mnuvendor, Me.mnubaseunit, Me.mnuarea, Me.mnupincode})
        Me.mnumaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnumaster.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnumaster.Name = "mnumaster"
        Me.mnumaster.Size = New System.Drawing.Size(61, 20)
        Me.mnumaster.Text = "Master"
        '
        'mnucategory
        '
        Me.mnucategory.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnucategory.Name = "mnucategory"
        Me.mnucategory.Size = New System.Drawing.Size(178, 22)
        Me.mnucategory.Text = "Category Master"
        Me.mnucategory.Visible = False
        '
        'mnuproduct
        '
        Me.mnuproduct.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuproduct.Name = "mnuproduct"
        Me.mnuproduct.Size = New System.Drawing.Size(178, 22)
        Me.mnuproduct.Text = "Item Master"
        '
        'mnucustomer
        '
        Me.mnucustomer.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnucustomer.Name = "mnucustomer"
        Me.mnucustomer.Size = New System.Drawing.Size(178, 22)
        Me.mnucustomer.Text = "Customer Master"
        Me.mnucustomer.Visible = False
        '
        'mnuvendor
        '
        Me.mnuvendor.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuvendor.Name = "mnuvendor"
        Me.mnuvendor.Size = New System.Drawing.Size(178, 22)
        Me.mnuvendor.Text = "Vendor Master"
        Me.mnuvendor.Visible = False
        '
        'mnubaseunit
        '
        Me.mnubaseunit.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnubaseunit.Name = "mnubaseunit"
        Me.mnubaseunit.Size = New System.Drawing.Size(178, 22)
        Me.mnubaseunit.Text = "Base Unit Master"
        Me.mnubaseunit.Visible = False
        '
        'mnuarea
        '
        Me.mnuarea.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuarea.Name = "mnuarea"
        Me.mnuarea.Size = New System.Drawing.Size(178, 22)
        Me.mnuarea.Text = "Area Master"
        Me.mnuarea.Visible = False
        '
        'mnupincode
        '
        Me.mnupincode.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnupincode.Name = "mnupincode"
        Me.mnupincode.Size = New System.Drawing.Size(178, 22)
        Me.mnupincode.Text = "Pincode Master"
        Me.mnupincode.Visible = False
        '
        'mnusetting
        '
        Me.mnusetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuappsetting, Me.mnustyler, Me.mnustylel, Me.mnuprintcom, Me.mnudatabasesetting, Me.mnudeletedata})
        Me.mnusetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnusetting.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusetting.Name = "mnusetting"
        Me.mnusetting.Size = New System.Drawing.Size(61, 20)
        Me.mnusetting.Text = "Setting"
        '
        'mnuappsetting
        '
        Me.mnuappsetting.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuappsetting.Name = "mnuappsetting"
        Me.mnuappsetting.Size = New System.Drawing.Size(227, 22)
        Me.mnuappsetting.Text = "Application Setting"
        '
        'mnustyler
        '
        Me.mnustyler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnustyle1, Me.mnustyle2, Me.mnustyle3})
        Me.mnustyler.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustyler.Name = "mnustyler"
        Me.mnustyler.Size = New System.Drawing.Size(227, 22)
        Me.mnustyler.Text = "Select Style (Right)"
        Me.mnustyler.Visible = False
        '
        'mnustyle1
        '
        Me.mnustyle1.CheckOnClick = True
        Me.mnustyle1.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustyle1.Name = "mnustyle1"
        Me.mnustyle1.Size = New System.Drawing.Size(116, 22)
        Me.mnustyle1.Text = "Style 1"
        '
        'mnustyle2
        '
        Me.mnustyle2.CheckOnClick = True
        Me.mnustyle2.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustyle2.Name = "mnustyle2"
        Me.mnustyle2.Size = New System.Drawing.Size(116, 22)
        Me.mnustyle2.Text = "Style 2"
        '
        'mnustyle3
        '
        Me.mnustyle3.CheckOnClick = True
        Me.mnustyle3.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustyle3.Name = "mnustyle3"
        Me.mnustyle3.Size = New System.Drawing.Size(116, 22)
        Me.mnustyle3.Text = "Style 3"
        '
        'mnustylel
        '
        Me.mnustylel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnustylel1, Me.mnustylel2})
        Me.mnustylel.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustylel.Name = "mnustylel"
        Me.mnustylel.Size = New System.Drawing.Size(227, 22)
        Me.mnustylel.Text = "Select Style"
        '
        'mnustylel1
        '
        Me.mnustylel1.CheckOnClick = True
        Me.mnustylel1.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustylel1.Name = "mnustylel1"
        Me.mnustylel1.Size = New System.Drawing.Size(116, 22)
        Me.mnustylel1.Text = "Style 1"
        '
        'mnustylel2
        '
        Me.mnustylel2.CheckOnClick = True
        Me.mnustylel2.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustylel2.Name = "mnustylel2"
        Me.mnustylel2.Size = New System.Drawing.Size(116, 22)
        Me.mnustylel2.Text = "Style 2"
        '
        'mnuprintcom
        '
        Me.mnuprintcom.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuprintcom.Name = "mnuprintcom"
        Me.mnuprintcom.Size = New System.Drawing.Size(227, 22)
        Me.mnuprintcom.Text = "Printer and Other Setting"
        '
        'mnudatabasesetting
        '
        Me.mnudatabasesetting.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnudatabasesetting.Name = "mnudatabasesetting"
        Me.mnudatabasesetting.Size = New System.Drawing.Size(227, 22)
        Me.mnudatabasesetting.Text = "BackUp / Restore / Fresh"
        '
        'mnudeletedata
        '
        Me.mnudeletedata.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnudeletedata.Name = "mnudeletedata"
        Me.mnudeletedata.Size = New System.Drawing.Size(227, 22)
        Me.mnudeletedata.Text = "Delete Data"
        '
        'mnusell
        '
        Me.mnusell.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusellentry, Me.mnueditprice, Me.mnuitemseq})
        Me.mnusell.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnusell.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusell.Name = "mnusell"
        Me.mnusell.Size = New System.Drawing.Size(43, 20)
        Me.mnusell.Text = "Sell"
        '
        'mnusellentry
        '
        Me.mnusellentry.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusellentry.Name = "mnusellentry"
        Me.mnusellentry.Size = New System.Drawing.Size(168, 22)
        Me.mnusellentry.Text = "Entry"
        '
        'mnueditprice
        '
        Me.mnueditprice.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnueditprice.Name = "mnueditprice"
        Me.mnueditprice.Size = New System.Drawing.Size(168, 22)
        Me.mnueditprice.Text = "Edit Items Price"
        Me.mnueditprice.Visible = False
        '
        'mnuitemseq
        '
        Me.mnuitemseq.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuitemseq.Name = "mnuitemseq"
        Me.mnuitemseq.Size = New System.Drawing.Size(168, 22)
        Me.mnuitemseq.Text = "Item Sequence"
        Me.mnuitemseq.Visible = False
        '
        'mnupurchase
        '
        Me.mnupurchase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnupurchaseentry, Me.mnuopeningstock, Me.mnustockadjust, Me.mnudeleteitems, Me.mnustockladger})
        Me.mnupurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnupurchase.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnupurchase.Name = "mnupurchase"
        Me.mnupurchase.Size = New System.Drawing.Size(77, 20)
        Me.mnupurchase.Text = "Purchase"
        '
        'mnupurchaseentry
        '
        Me.mnupurchaseentry.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnupurchaseentry.Name = "mnupurchaseentry"
        Me.mnupurchaseentry.Size = New System.Drawing.Size(160, 22)
        Me.mnupurchaseentry.Text = "Entry"
        '
        'mnuopeningstock
        '
        Me.mnuopeningstock.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuopeningstock.Name = "mnuopeningstock"
        Me.mnuopeningstock.Size = New System.Drawing.Size(160, 22)
        Me.mnuopeningstock.Text = "Opening Entry"
        '
        'mnustockadjust
        '
        Me.mnustockadjust.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustockadjust.Name = "mnustockadjust"
        Me.mnustockadjust.Size = New System.Drawing.Size(160, 22)
        Me.mnustockadjust.Text = "Current Stock"
        '
        'mnudeleteitems
        '
        Me.mnudeleteitems.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnudeleteitems.Name = "mnudeleteitems"
        Me.mnudeleteitems.Size = New System.Drawing.Size(160, 22)
        Me.mnudeleteitems.Text = "Delete Items"
        '
        'mnureports
        '
        Me.mnureports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusellreport, Me.mnupurchasedisplay, Me.mnuladgerreport, Me.mnucustbal, Me.mnusalessummary, Me.mnusalesbydate, Me.mnutodaycatsale, Me.mnutodayprodsale, Me.mnusalebycat, Me.mnusalebyprod, Me.mnusalebycust, Me.mnusalesbrand})
        Me.mnureports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnureports.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnureports.Name = "mnureports"
        Me.mnureports.Size = New System.Drawing.Size(68, 20)
        Me.mnureports.Text = "Reports"
        '
        'mnusellreport
        '
        Me.mnusellreport.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusellreport.Name = "mnusellreport"
        Me.mnusellreport.Size = New System.Drawing.Size(276, 22)
        Me.mnusellreport.Text = "Sell Report"
        '
        'mnupurchasedisplay
        '
        Me.mnupurchasedisplay.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnupurchasedisplay.Name = "mnupurchasedisplay"
        Me.mnupurchasedisplay.Size = New System.Drawing.Size(276, 22)
        Me.mnupurchasedisplay.Text = "Purchase Report"
        '
        'mnuladgerreport
        '
        Me.mnuladgerreport.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuladgerreport.Name = "mnuladgerreport"
        Me.mnuladgerreport.Size = New System.Drawing.Size(276, 22)
        Me.mnuladgerreport.Text = "Item Ledger Report"
        Me.mnuladgerreport.Visible = False
        '
        'mnucustbal
        '
        Me.mnucustbal.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnucustbal.Name = "mnucustbal"
        Me.mnucustbal.Size = New System.Drawing.Size(276, 22)
        Me.mnucustbal.Text = "Customer Balance Ledger Report"
        Me.mnucustbal.Visible = False
        '
        'mnusalessummary
        '
        Me.mnusalessummary.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalessummary.Name = "mnusalessummary"
        Me.mnusalessummary.Size = New System.Drawing.Size(276, 22)
        Me.mnusalessummary.Text = "Sales Summary"
        '
        'mnusalesbydate
        '
        Me.mnusalesbydate.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalesbydate.Name = "mnusalesbydate"
        Me.mnusalesbydate.Size = New System.Drawing.Size(276, 22)
        Me.mnusalesbydate.Text = "Sales Totals By Date"
        '
        'mnutodaycatsale
        '
        Me.mnutodaycatsale.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnutodaycatsale.Name = "mnutodaycatsale"
        Me.mnutodaycatsale.Size = New System.Drawing.Size(276, 22)
        Me.mnutodaycatsale.Text = "Today Sales By Category"
        Me.mnutodaycatsale.Visible = False
        '
        'mnutodayprodsale
        '
        Me.mnutodayprodsale.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnutodayprodsale.Name = "mnutodayprodsale"
        Me.mnutodayprodsale.Size = New System.Drawing.Size(276, 22)
        Me.mnutodayprodsale.Text = "Today Sales By Product"
        '
        'mnusalebycat
        '
        Me.mnusalebycat.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalebycat.Name = "mnusalebycat"
        Me.mnusalebycat.Size = New System.Drawing.Size(276, 22)
        Me.mnusalebycat.Text = "Sales By Categories"
        '
        'mnusalebyprod
        '
        Me.mnusalebyprod.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalebyprod.Name = "mnusalebyprod"
        Me.mnusalebyprod.Size = New System.Drawing.Size(276, 22)
        Me.mnusalebyprod.Text = "Sales By Products"
        '
        'mnusalebycust
        '
        Me.mnusalebycust.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalebycust.Name = "mnusalebycust"
        Me.mnusalebycust.Size = New System.Drawing.Size(276, 22)
        Me.mnusalebycust.Text = "Sales By Customers"
        Me.mnusalebycust.Visible = False
        '
        'mnusalesbrand
        '
        Me.mnusalesbrand.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnusalesbrand.Name = "mnusalesbrand"
        Me.mnusalesbrand.Size = New System.Drawing.Size(276, 22)
        Me.mnusalesbrand.Text = "Sales By Brand"
        '
        'mnuregister
        '
        Me.mnuregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuregister.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuregister.Name = "mnuregister"
        Me.mnuregister.Size = New System.Drawing.Size(71, 20)
        Me.mnuregister.Text = "Register"
        '
        'mnureceipt
        '
        Me.mnureceipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnureceipt.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnureceipt.Name = "mnureceipt"
        Me.mnureceipt.Size = New System.Drawing.Size(67, 20)
        Me.mnureceipt.Text = "Receipt"
        Me.mnureceipt.Visible = False
        '
        'mnuunregister
        '
        Me.mnuunregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuunregister.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnuunregister.Name = "mnuunregister"
        Me.mnuunregister.Size = New System.Drawing.Size(88, 20)
        Me.mnuunregister.Text = "UnRegister"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'mnustockladger
        '
        Me.mnustockladger.ForeColor = System.Drawing.Color.DarkBlue
        Me.mnustockladger.Name = "mnustockladger"
        Me.mnustockladger.Size = New System.Drawing.Size(160, 22)
        Me.mnustockladger.Text = "Stock Ladger"
        '
        'MDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PapayaWhip
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MDIMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shoe Shop POS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnumaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuarea As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupincode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuappsetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuvendor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusellentry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuproduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnubaseunit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupurchaseentry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnureports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuopeningstock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustockadjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupurchasedisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuladgerreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalessummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalesbydate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalebycat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalebyprod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnutodaycatsale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnutodayprodsale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustyler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustyle1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustyle2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustyle3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuprintcom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustylel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustylel1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustylel2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudatabasesetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnueditprice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudeletedata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalebycust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnureceipt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuitemseq As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucustbal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusellreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuregister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuunregister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusalesbrand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnudeleteitems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnustockladger As System.Windows.Forms.ToolStripMenuItem

End Class
