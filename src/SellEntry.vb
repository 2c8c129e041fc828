' Fills lookup lists and autocomplete sources for the sale form from the SQLite connection scon,
' then builds the category panel and item list. Load hides the optional panels, clears the sale
' grid and total, and fills customer name, mobile, item name and item code suggestions. It then
' takes the first category name and applies the grid style. Activated repeats the same refresh
' each time the form gains focus. The shared command and reader fields scom1 and sdr1 are reused
' by each step in turn, and every reader is closed before the next command is built. Option
' Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class SellEntry
    Inherits System.Windows.Forms.Form

    Private Sub FillArea()
        ' The combo is emptied first, so a repeat call does not duplicate entries; ordering by id
        ' lists areas in id order, not by name.
        cmbarea.Items.Clear()
        scom1 = New SQLite.SQLiteCommand("select area_name from area order by id", scon)
        sdr1 = scom1.ExecuteReader
        Do While sdr1.Read = True
            cmbarea.Items.Add(sdr1("area_name"))
        Loop
        ' The reader is closed before any later method reuses scom1 and sdr1, so no open reader is
        ' left behind the shared field.
        sdr1.Close()
    End Sub
    Private Sub FillPincode()
        cmbpincode.Items.Clear()
        scom1 = New SQLite.SQLiteCommand("select pincode_name from pincode order by id", scon)
        sdr1 = scom1.ExecuteReader
        Do While sdr1.Read = True
            cmbpincode.Items.Add(sdr1("pincode_name"))
        Loop
        sdr1.Close()
    End Sub

    ''' <summary>
    ''' dc is cleared before the rows are added, so a repeat call does not add the same names again.
    ''' The other Fill methods below do the same.
    ''' </summary>
    Public Sub FillCustName(ByVal dc As AutoCompleteStringCollection)
        dc.Clear()
        Dim ds As New DataSet
        ' The adapter opens scon itself if it is closed and leaves it in the state it found it, so
        ' this works whether or not the connection is already open.
        Dim da As New SQLite.SQLiteDataAdapter("select cust_namenew from customer order by cust_namenew", scon)
        da.Fill(ds)

        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            ' A null column becomes an empty string through ToString, so a customer with no name
            ' adds a blank suggestion.
            dc.Add(dr(0).ToString)
        Next
    End Sub
    Public Sub FillItemName(ByVal dc As AutoCompleteStringCollection)
        dc.Clear()
        Dim ds As New DataSet
        Dim da As New SQLite.SQLiteDataAdapter("select prdshortname from product order by prdshortname", scon)
        da.Fill(ds)

        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString)
        Next
    End Sub
    Public Sub FillItemCode(ByVal dc As AutoCompleteStringCollection)
        dc.Clear()
        Dim ds As New DataSet
        Dim da As New SQLite.SQLiteDataAdapter("select prdid from product order by prdid", scon)
        da.Fill(ds)

        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString)
        Next
    End Sub

    Public Sub FillCustMobile(ByVal dc As AutoCompleteStringCollection)
        dc.Clear()
        Dim ds As New DataSet
        Dim da As New SQLite.SQLiteDataAdapter("select cust_mobilenew from customer order by cust_mobilenew", scon)
        da.Fill(ds)

        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            dc.Add(dr(0).ToString)
        Next
    End Sub

    Private Sub SellEntry_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Strips the \bin\debug part so imagedir points at the project folder. For example,
            ' C:\App\bin\debug becomes C:\App, while a path without that text is kept as it is.
            imagedir = Replace(Application.StartupPath, "\bin\debug", "")

            FillCustName(dc1)
            txtcustname.AutoCompleteCustomSource = dc1
            FillCustMobile(dc2)
            txtcustmobile.AutoCompleteCustomSource = dc2

            ' The order type the user picked is kept; only an unset one takes the default.
            If cmbordertype.SelectedIndex = -1 Then cmbordertype.SelectedIndex = 1
            FillItemName(dc3)
            txtitemname.AutoCompleteCustomSource = dc3
            FillItemCode(dc4)
            txtitemcode.AutoCompleteCustomSource = dc4

            CreateCategoryPanel()

            ' Only the first row is read, so MSCatName gets the category with the lowest id. If
            ' the table is empty, MSCatName keeps its earlier value.
            scom1 = New SQLite.SQLiteCommand("select category_name from category order by id", scon)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read = True Then
                MSCatName = sdr1("category_name")
            End If
            sdr1.Close()

            ' FillItems runs only after MSCatName has been set above.
            FillItems()


        Catch ex As Exception


        End Try

    End Sub

    Private Sub SellEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus on only when the active control's type is exactly TextBox, because Is
        ' GetType does not match subclasses.
        If e.KeyCode = Keys.Enter And Me.ActiveControl.GetType() Is GetType(TextBox) Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        End If
        ' Alt+S, Alt+D and Alt+C call the pay, discount and delivery-charge handlers directly,
        ' passing the key event as their event argument.
        If e.Alt And e.KeyCode = Keys.S Then
            cmdpay_Click(sender, e)
        ElseIf e.Alt And e.KeyCode = Keys.D Then
            cmddiscount_Click(sender, e)
        ElseIf e.Alt And e.KeyCode = Keys.C Then
            cmddcharge_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' The panels and labels are hidden first, so they stay hidden even if a later step throws. The
    ''' Catch then skips every remaining step and shows the error.
    ''' </summary>
    Private Sub SellEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Panel1.Hide()
            Panel2.Hide()
            Panel3.Hide()
            Panel4.Hide()
            Panel5.Hide()
            Label13.Hide()
            panelmanual.Hide()
            Paneld.Hide()
            panelpay.Hide()
            lbldiscount.Hide()
            Label20.Hide()
            lbldeliverycharge.Hide()

            imagedir = Replace(Application.StartupPath, "\bin\debug", "")
            dgvSellItems.Rows.Clear()
            ' The total is recalculated right after the grid is emptied, so it starts from an
            ' empty sale.
            CalculateTotal()
            FillCustName(dc1)
            txtcustname.AutoCompleteCustomSource = dc1
            FillCustMobile(dc2)
            txtcustmobile.AutoCompleteCustomSource = dc2

            ' Load always resets the order type to the second entry, unlike Activated, which keeps
            ' a choice the user has already made.
            cmbordertype.SelectedIndex = 1
            FillItemName(dc3)
            txtitemname.AutoCompleteCustomSource = dc3
            FillItemCode(dc4)
            txtitemcode.AutoCompleteCustomSource = dc4

            CreateCategoryPanel()

            scom1 = New SQLite.SQLiteCommand("select category_name from category order by id", scon)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read = True Then
                MSCatName = sdr1("category_name")
            End If
            sdr1.Close()

            FillItems()
            SellLeftStyle()
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Error in Load")

        End Try


    End Sub

    Public Sub SellLeftStyle()
        ' Only style ids 1 and 2 are handled, and each one ticks its own menu item and unticks the
        ' other. Any other id leaves the grid colours and menu checks unchanged.
        If MyLStyleId = 1 Then
            ObjMain.mnustylel1.Checked = True
            ObjMain.mnustylel2.Checked = False
            With dgvSellItems.ColumnHeadersDefaultCellStyle
                .BackColor = Color.Aqua
                .ForeColor = Color.Crimson
                .Font = New Font("Arial", 10, FontStyle.Bold)
            End With
            With dgvSellItems
                .DefaultCellStyle.BackColor = Color.LightCyan
                .DefaultCellStyle.ForeColor = Color.Red
            End With
        ElseIf MyLStyleId = 2 Then
            ObjMain.mnustylel1.Checked = False
            ObjMain.mnustylel2.Checked = True
            With dgvSellItems.ColumnHeadersDefaultCellStyle
                .BackColor = Color.LightSkyBlue
                .ForeColor = Color.DarkBlue
                .Font = New Font("Microsoft Sans Serif", 10, FontStyle.Bold)

            End With
            With dgvSellItems
                .DefaultCellStyle.BackColor = Color.AliceBlue
                .DefaultCellStyle.ForeColor = Color.DarkBlue
            End With
        End If
    End Sub

    Public Function FindUnit(ByVal UnitId As Integer) As String
        ' An empty string is returned when no baseunit row has the given id.
        Dim ReceivedUnit As String = ""
        ' The id is an Integer, so concatenating it can only add digits and an optional minus sign
        ' to the query.
        scom5 = New SQLite.SQLiteCommand("select base_unit from baseunit where id=" & UnitId, scon)
        sdr5 = scom5.ExecuteReader
        If sdr5.Read = True Then
            ReceivedUnit = sdr5("base_unit")
        End If
        sdr5.Close()

        Return ReceivedUnit
    End Function
End Class
