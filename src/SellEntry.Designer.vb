<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SellEntry
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents PanelItems As System.Windows.Forms.Panel
    Friend WithEvents dgvSellItems As System.Windows.Forms.DataGridView
    Friend WithEvents lblsubtotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbltax As System.Windows.Forms.Label
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdpay As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmddiscount As System.Windows.Forms.Button
    Friend WithEvents txtcustname As System.Windows.Forms.TextBox
    Friend WithEvents txtcustmobile As System.Windows.Forms.TextBox
    Friend WithEvents cmbarea As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpincode As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdclear As System.Windows.Forms.Button
    Friend WithEvents cmdaddpin As System.Windows.Forms.Button
    Friend WithEvents cmdaddres As System.Windows.Forms.Button
    Friend WithEvents lstcategory As System.Windows.Forms.ListBox
    Friend WithEvents txtitemname As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtitemcode As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdpcancel As System.Windows.Forms.Button
    Friend WithEvents cmdpadd As System.Windows.Forms.Button
    Friend WithEvents txtpqty As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PanelCategory As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdp2cancel As System.Windows.Forms.Button
    Friend WithEvents cmdp2save As System.Windows.Forms.Button
    Friend WithEvents txtp2discount As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbp2change As System.Windows.Forms.RadioButton
    Friend WithEvents rbp2amt As System.Windows.Forms.RadioButton
    Friend WithEvents rbp2per As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbldiscount As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdp3cancel As System.Windows.Forms.Button
    Friend WithEvents cmdp3save As System.Windows.Forms.Button
    Friend WithEvents txtp3discount As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbp3amt As System.Windows.Forms.RadioButton
    Friend WithEvents rbp3per As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents txtautoweight As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents panelmanual As System.Windows.Forms.Panel
    Friend WithEvents btngm50 As System.Windows.Forms.Button
    Friend WithEvents btngm450 As System.Windows.Forms.Button
    Friend WithEvents btngm400 As System.Windows.Forms.Button
    Friend WithEvents btngm350 As System.Windows.Forms.Button
    Friend WithEvents btngm300 As System.Windows.Forms.Button
    Friend WithEvents btngm250 As System.Windows.Forms.Button
    Friend WithEvents btngm200 As System.Windows.Forms.Button
    Friend WithEvents btngm150 As System.Windows.Forms.Button
    Friend WithEvents btngm100 As System.Windows.Forms.Button
    Friend WithEvents btngm950 As System.Windows.Forms.Button
    Friend WithEvents btngm850 As System.Windows.Forms.Button
    Friend WithEvents btngm800 As System.Windows.Forms.Button
    Friend WithEvents btngm750 As System.Windows.Forms.Button
    Friend WithEvents btngm700 As System.Windows.Forms.Button
    Friend WithEvents btngm650 As System.Windows.Forms.Button
    Friend WithEvents btngm600 As System.Windows.Forms.Button
    Friend WithEvents btngm550 As System.Windows.Forms.Button
    Friend WithEvents btngm500 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnkg10 As System.Windows.Forms.Button
    Friend WithEvents btnkg9 As System.Windows.Forms.Button
    Friend WithEvents btnkg8 As System.Windows.Forms.Button
    Friend WithEvents btnkg7 As System.Windows.Forms.Button
    Friend WithEvents btnkg6 As System.Windows.Forms.Button
    Friend WithEvents btnkg5 As System.Windows.Forms.Button
    Friend WithEvents btnkg4dot5 As System.Windows.Forms.Button
    Friend WithEvents btnkg4 As System.Windows.Forms.Button
    Friend WithEvents btnkg3dot5 As System.Windows.Forms.Button
    Friend WithEvents btnkg3 As System.Windows.Forms.Button
    Friend WithEvents btnkg2dot5 As System.Windows.Forms.Button
    Friend WithEvents btnkg2 As System.Windows.Forms.Button
    Friend WithEvents btnkg1dot5 As System.Windows.Forms.Button
    Friend WithEvents btnkg1 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btndot As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents txtpmangram As System.Windows.Forms.TextBox
    Friend WithEvents txtpmankg As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtpmanprice As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmdpmanclear As System.Windows.Forms.Button
    Friend WithEvents cmdpmanclose As System.Windows.Forms.Button
    Friend WithEvents cmdpmanok As System.Windows.Forms.Button
    Friend WithEvents lblpmanprice As System.Windows.Forms.Label
    Friend WithEvents cmbordertype As System.Windows.Forms.ComboBox
    Friend WithEvents lbladdress As System.Windows.Forms.Label
    Friend WithEvents cmddcharge As System.Windows.Forms.Button
    Friend WithEvents Paneld As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmdpaneldcancel As System.Windows.Forms.Button
    Friend WithEvents cmdpaneldok As System.Windows.Forms.Button
    Friend WithEvents txtpaneldcharge As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbldeliverycharge As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents panelpay As System.Windows.Forms.Panel
    Friend WithEvents cmbpanelpayok As System.Windows.Forms.Button
    Friend WithEvents lblledger As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbcredit As System.Windows.Forms.RadioButton
    Friend WithEvents rbcash As System.Windows.Forms.RadioButton
    Friend WithEvents lblbalance As System.Windows.Forms.Label
    Friend WithEvents cmdpanelpaycancel As System.Windows.Forms.Button
    Friend WithEvents cmdlastbill As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdp4cancel As System.Windows.Forms.Button
    Friend WithEvents cmdp4save As System.Windows.Forms.Button
    Friend WithEvents txtinfo As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents itemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Delete As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cmdp5cancel As System.Windows.Forms.Button
    Friend WithEvents cmdp5save As System.Windows.Forms.Button
    Friend WithEvents txtprice As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label

    Private mycatid As Integer
    Private myrowindex As Integer
    Private myid As Integer
    Private mycustid As Integer
    Private mysaleproductid As Integer
    Private imagedir As String
    Private picstr As String
    Private tp As Integer
    Private lft As Integer
    Private i As Integer
    Private j As Integer
    Private k As Integer
    Private subtot As Double
    Private totamt As Double
    Private taxtot As Double
    Private disctot As Double
    Private dcharge As Double
    Private invname As String
    Private datestr As String
    Private custbal As Single
    Private itmsrtname As String
    Private qty As Single
    Private uprice As Single
    Private tprice As Single
    Private taxrate As Single
    Private mainprice As Single
    Private base As Single
    Private discamt As Single
    Private taxamt As Single
    Private catname As String
    Private itmlngname As String
    Private baseunitname As String
    Private weighttype As String
    Private extratext As String
    Private catid As Integer
    Private itmcode As Integer
    Private unitid As Integer
    Private itmexist As Boolean
    Private editprice As String
    Private dc1 As New System.Windows.Forms.AutoCompleteStringCollection()
    Private dc2 As New System.Windows.Forms.AutoCompleteStringCollection()
    Private dc3 As New System.Windows.Forms.AutoCompleteStringCollection()
    Private dc4 As New System.Windows.Forms.AutoCompleteStringCollection()
    Private itm_name As String
    Private itm_rate As Single
    Private itm_qty As Single
    Private itm_amount As Single
End Class
