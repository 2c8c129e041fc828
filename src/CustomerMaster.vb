' Manages customer records in a SQLite customer table through one form: a grid lists every
' customer, and a set of text boxes holds one record for adding, editing or deleting. The form
' switches between a browse mode, where the fields are locked and add, edit, delete and export are
' on, and an entry mode, where only save and cancel are on. Save, cancel and delete each clear the
' fields and refresh the grid from the query held in a field. The connection scon, the command
' scom1, the reader sdr1 and the adapter sda are declared outside this class and reused by the
' queries here. Other code can preload a customer by mobile through GCustMob, and the whole table
' can be exported to a new Excel workbook on the desktop.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.IO
Imports Microsoft.Office.Interop
Public Class CustomerMaster
    ''' <summary>
    ''' The SELECT that ShowGrid runs; its column aliases fix the grid column order (0 name through
    ''' 6 locality) that dgcustomer_Click reads back by index.
    ''' </summary>
    Dim query As String
    ''' <summary>
    ''' Holds "Add" or "Edit" as set by the add and edit buttons; cmdsave_Click inserts only when it
    ''' is "Add" and otherwise updates by id.
    ''' </summary>
    Dim context As String
    Dim customerExists As Boolean
    Dim myid As Integer
    Dim pos As Integer
    ''' <summary>
    ''' During export, no is the next numeric suffix tried for the file name and k is the next
    ''' worksheet row to write.
    ''' </summary>
    Dim no, k As Integer
    Dim str As String
    Dim filename As String
    Dim deskpath As String
    Dim info As FileInfo
    ''' <summary>
    ''' Autocomplete sources for city, state and pincode, filled from the customer table each time
    ''' ClearText runs.
    ''' </summary>
    Dim dc1 As New AutoCompleteStringCollection
    Dim dc2 As New AutoCompleteStringCollection
    Dim dc3 As New AutoCompleteStringCollection
    ''' <summary>
    ''' True gives browse mode, with add, edit, delete and export on and save and cancel off; False
    ''' gives the reverse, so entry mode can only be left through save or cancel.
    ''' </summary>
    Private Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdedit.Enabled = enable
        cmdcancel.Enabled = Not enable
        cmdexcel.Enabled = enable
    End Sub
    ''' <summary>
    ''' txtid is left out, so the id can't be typed; it is only ever set from a database lookup.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        txtcustomername.Enabled = enable
        txtcustomermobile.Enabled = enable
        txtaddress.Enabled = enable
        txtcity.Enabled = enable
        txtstate.Enabled = enable
        txtlocality.Enabled = enable
        txtpincode.Enabled = enable
    End Sub
    ''' <summary>
    ''' Besides emptying the fields, it adds the current distinct city, state and pincode values to
    ''' the autocomplete lists, so values saved since the last clear are offered too.
    ''' </summary>
    Public Sub ClearText()
        txtid.Clear()
        txtcustomername.Clear()
        txtcustomermobile.Clear()
        txtaddress.Clear()
        txtcity.Clear()
        txtstate.Clear()
        txtlocality.Clear()
        txtpincode.Clear()
        FillCity(dc1)
        txtcity.AutoCompleteCustomSource = dc1
        FillState(dc2)
        txtstate.AutoCompleteCustomSource = dc2
        FillPincode(dc3)
        txtpincode.AutoCompleteCustomSource = dc3
    End Sub
    ''' <summary>
    ''' Appends one entry per distinct city, in sorted order; the collection is added to, not
    ''' emptied first.
    ''' </summary>
    Public Sub FillCity(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        Dim da As New SQLiteDataAdapter("select distinct(citynew) from customer order by citynew", scon)
        da.Fill(ds)
        Dim dtrow As DataRow
        For Each dtrow In ds.Tables(0).Rows
            dc.Add(dtrow(0).ToString)
        Next
    End Sub
    Public Sub FillState(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        Dim da As New SQLiteDataAdapter("select distinct(statenew) from customer order by statenew", scon)
        da.Fill(ds)
        Dim dtrow As DataRow
        For Each dtrow In ds.Tables(0).Rows
            dc.Add(dtrow(0).ToString)
        Next
    End Sub
    Private Sub FillPincode(ByVal dc As AutoCompleteStringCollection)
        Dim ds As New DataSet
        Dim da As New SQLiteDataAdapter("select distinct(pincodenew) from customer order by pincodenew", scon)
        da.Fill(ds)
        Dim dtrow As DataRow
        For Each dtrow In ds.Tables(0).Rows
            dc.Add(dtrow(0).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Fills a new table from whatever query holds; on an error the message is shown and the grid
    ''' keeps its previous contents.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            sda = New SQLiteDataAdapter(query, scon)
            sda.Fill(dt)
            ' For example, three rows give "3 Records".
            lblcount.Text = dt.Rows.Count & " Records"
            ' With no rows the grid is disabled, so clicks on an empty grid don't reach
            ' dgcustomer_Click.
            dgcustomer.Enabled = dt.Rows.Count > 0
            dgcustomer.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, , "Show Grid Error")
        End Try
    End Sub
    Private Sub CustomerMaster_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' GCustMob is set outside this form. It is cleared after loading so that later
            ' activations do not overwrite the fields again. If several rows share the mobile, the
            ' fields end up holding the last row read. Mono raises Activated once, before Load, for an
            ' MDI child, so the fields are filled only once Load has filled the grid, and Load calls
            ' this itself.
            If GCustMob <> "" And dgcustomer.DataSource IsNot Nothing Then
                scom1 = New SQLiteCommand("select * from customer where cust_mobilenew=@mobile ", scon)
                scom1.Parameters.AddWithValue("@mobile", GCustMob)
                sdr1 = scom1.ExecuteReader
                Do While sdr1.Read
                    txtid.Text = sdr1("id").ToString
                    txtcustomername.Text = sdr1("cust_namenew").ToString
                    txtcustomermobile.Text = sdr1("cust_mobilenew").ToString
                    txtaddress.Text = sdr1("custaddressnew").ToString
                    txtcity.Text = sdr1("citynew").ToString
                    txtstate.Text = sdr1("statenew").ToString
                    txtpincode.Text = sdr1("pincodenew").ToString
                    txtlocality.Text = sdr1("locality").ToString
                Loop
                sdr1.Close()
                GCustMob = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The grid is filled first so that the DataSource check in CustomerMaster_Activated passes
    ''' when it is called at the end.
    ''' </summary>
    Private Sub CustomerMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            query = "select cust_namenew as CustomerName,cust_mobilenew as Mobile,custaddressnew as Address,citynew as City,statenew as State,pincodenew as Pincode,Locality as Locality from customer order by id"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
            CustomerMaster_Activated(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace + ex.ToString, , "Error in Load")
        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enters entry mode with empty fields; setting context to "Add" makes the next save insert.
    ''' </summary>
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        Try
            EnableText(True)
            EnableButton(False)
            ClearText()
            context = "Add"
            txtcustomername.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A duplicate means a row with the same name and the same mobile. Either one alone may repeat.
    ''' When a match is found, customerExists is set and a message is shown. If the query fails,
    ''' customerExists keeps its previous value.
    ''' </summary>
    Public Sub checkAlready()
        Try
            scom1 = New SQLiteCommand("select * from customer where cust_namenew=@name and cust_mobilenew=@mobile ", scon)
            scom1.Parameters.AddWithValue("@name", txtcustomername.Text)
            scom1.Parameters.AddWithValue("@mobile", txtcustomermobile.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read Then
                customerExists = True
                MsgBox("Record Already Exist.", , "Exist")
            End If
            sdr1.Close()
        Catch ex As Exception
            MsgBox(ex.Message, , "Check Already Error")
        End Try
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' Proper-casing happens before the duplicate check and the write, so "john smith" and
            ' "John Smith" compare and store the same. Mobile and pincode are left as typed.
            txtcustomername.Text = StrConv(txtcustomername.Text, vbProperCase)
            txtaddress.Text = StrConv(txtaddress.Text, vbProperCase)
            txtcity.Text = StrConv(txtcity.Text, vbProperCase)
            txtstate.Text = StrConv(txtstate.Text, vbProperCase)
            txtlocality.Text = StrConv(txtlocality.Text, vbProperCase)
            ' With an empty name nothing is written, but the steps after this block still clear
            ' the form and return to browse mode, so other typed fields are discarded.
            If txtcustomername.Text <> "" Then
                If context = "Add" Then
                    ' customerExists must be reset here because checkAlready only ever sets it to
                    ' True and never back to False.
                    customerExists = False
                    checkAlready()
                    If customerExists = False Then
                        myid = FindNextNo("customer")
                        ' The insert names no columns, so the values must follow the table's
                        ' column order: name, mobile, address, city, state, pincode, locality, a
                        ' fixed 'No', then the id. Only myid, an Integer, is joined into the text;
                        ' the rest are parameters.
                        scom1 = New SQLiteCommand("insert into customer values (@name,@mobile,@address,@city,@state,@pincode,@locality,'No'," & myid & ") ", scon)
                        scom1.Parameters.AddWithValue("@name", txtcustomername.Text)
                        scom1.Parameters.AddWithValue("@mobile", txtcustomermobile.Text)
                        scom1.Parameters.AddWithValue("@address", txtaddress.Text)
                        scom1.Parameters.AddWithValue("@city", txtcity.Text)
                        scom1.Parameters.AddWithValue("@state", txtstate.Text)
                        scom1.Parameters.AddWithValue("@pincode", txtpincode.Text)
                        scom1.Parameters.AddWithValue("@locality", txtlocality.Text)
                        scom1.ExecuteNonQuery()
                    End If
                Else
                    ' Any context other than "Add" updates the row whose id is in txtid. The name
                    ' and mobile pair is not checked for duplicates on edit.
                    scom1 = New SQLiteCommand("update customer set cust_namenew=@name,cust_mobilenew=@mobile,custaddressnew=@address,citynew=@city,statenew=@state,pincodenew=@pincode,locality=@locality where id=@id", scon)
                    scom1.Parameters.AddWithValue("@name", txtcustomername.Text)
                    scom1.Parameters.AddWithValue("@mobile", txtcustomermobile.Text)
                    scom1.Parameters.AddWithValue("@address", txtaddress.Text)
                    scom1.Parameters.AddWithValue("@city", txtcity.Text)
                    scom1.Parameters.AddWithValue("@state", txtstate.Text)
                    scom1.Parameters.AddWithValue("@pincode", txtpincode.Text)
                    scom1.Parameters.AddWithValue("@locality", txtlocality.Text)
                    scom1.Parameters.AddWithValue("@id", txtid.Text)
                    scom1.ExecuteNonQuery()
                End If
            End If
            ' Runs alike after an insert, a skipped duplicate or an update, always ending in
            ' browse mode with a fresh grid.
            ClearText()
            EnableText(False)
            EnableButton(True)
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub
    ''' <summary>
    ''' Adds the address to the area table as an area_name when no row has that name yet. The text
    ''' is proper-cased first, so the lookup and the stored value use the same casing.
    ''' </summary>
    Private Sub CheckArea()
        If txtaddress.Text <> "" Then
            txtaddress.Text = StrConv(txtaddress.Text, vbProperCase)
            scom1 = New SQLiteCommand("select * from area where area_name=@area ", scon)
            scom1.Parameters.AddWithValue("@area", txtaddress.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read = False Then
                myid = FindNextNo("area")
                scom1 = New SQLiteCommand("insert into area values (@area," & myid & ") ", scon)
                scom1.Parameters.AddWithValue("@area", txtaddress.Text)
                scom1.ExecuteNonQuery()
            End If
            sdr1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Adds the pincode to the pincode table when no row has it yet, using the text as typed.
    ''' </summary>
    Private Sub CheckPincode()
        If txtpincode.Text <> "" Then
            scom1 = New SQLiteCommand("select * from pincode where pincode_name=@pincode ", scon)
            scom1.Parameters.AddWithValue("@pincode", txtpincode.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read = False Then
                myid = FindNextNo("pincode")
                scom1 = New SQLiteCommand("insert into pincode values (@pincode," & myid & ") ", scon)
                scom1.Parameters.AddWithValue("@pincode", txtpincode.Text)
                scom1.ExecuteNonQuery()
            End If
            sdr1.Close()
        End If
    End Sub
    ''' <summary>
    ''' Applies the same casing as cmdsave_Click once focus leaves the box, so the user sees the
    ''' saved form before saving.
    ''' </summary>
    Private Sub txtcustomername_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcustomername.Validated
        txtcustomername.Text = StrConv(txtcustomername.Text, vbProperCase)
    End Sub
    ''' <summary>
    ''' Deletes the row whose id is in txtid without asking. ShowGrid sits after the Try block, so
    ''' the grid is refreshed even when the delete fails.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            scom1 = New SQLiteCommand("delete from customer where id=@id", scon)
            scom1.Parameters.AddWithValue("@id", txtid.Text)
            scom1.ExecuteNonQuery()
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message, , "Delete Error")
        End Try
        ShowGrid()
    End Sub
    Private Sub dgcustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgcustomer.Click
        Try
            ' The id of an earlier row is cleared first, so a failed lookup leaves none to act on.
            txtid.Clear()
            ' Column indexes 0 to 6 follow the alias order in query.
            pos = dgcustomer.CurrentRowIndex
            txtcustomername.Text = dgcustomer.Item(pos, 0).ToString
            txtcustomermobile.Text = dgcustomer.Item(pos, 1).ToString
            txtaddress.Text = dgcustomer.Item(pos, 2).ToString
            txtcity.Text = dgcustomer.Item(pos, 3).ToString
            txtstate.Text = dgcustomer.Item(pos, 4).ToString
            txtpincode.Text = dgcustomer.Item(pos, 5).ToString
            txtlocality.Text = dgcustomer.Item(pos, 6).ToString
            ' The grid has no id column, so the id is looked up by name and mobile; when several
            ' rows share both, the first row returned supplies the id.
            scom1 = New SQLiteCommand("select * from customer where cust_namenew=@name and cust_mobilenew=@mobile ", scon)
            scom1.Parameters.AddWithValue("@name", txtcustomername.Text)
            scom1.Parameters.AddWithValue("@mobile", txtcustomermobile.Text)
            sdr1 = scom1.ExecuteReader
            If sdr1.Read = True Then
                txtid.Text = sdr1("id")
            End If
            sdr1.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves entry mode without writing anything and restores the full customer list in the grid.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ClearText()
        EnableButton(True)
        EnableText(False)
        query = "select cust_namenew as CustomerName,cust_mobilenew as Mobile,custaddressnew as Address,citynew as City,statenew as State,pincodenew as Pincode,Locality as Locality from customer order by id"
        ShowGrid()
    End Sub
    ''' <summary>
    ''' Unlike add, the fields keep their values, so a row should have been picked in the grid for
    ''' txtid to name the record that save will update.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        context = "Edit"
        EnableText(True)
        EnableButton(False)
        txtcustomername.Focus()

    End Sub
    Private Sub cmdexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexcel.Click
        Dim xlap As New Excel.Application
        Try
            no = 1
            ' The base name is "Customers_" followed by day, month and year, with no zero padding.
            ' If that file exists, the loop tries "_1", then "_2", and so on: when the base name
            ' and "_1" both exist, it stops at "_2" with no left at 3.
            filename = "Customers_" & Now.Day & "-" & Now.Month.ToString & "-" & Now.Year
            str = filename
            deskpath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            While info.Exists = True
                filename = str & "_" & no
                no = no + 1
                info = New System.IO.FileInfo(deskpath & "\" & filename & ".xls")
            End While
            filename = deskpath & "\" & filename & ".xls"
            ' Reflection.Missing.Value lets Excel use its default for the optional template
            ' argument.
            Dim wbkSource As Excel.Workbook = xlap.Workbooks.Add(Reflection.Missing.Value)
            Dim wksCurrent As Excel.Worksheet = wbkSource.Sheets("sheet1")
            wksCurrent.Columns.ColumnWidth = 20
            wksCurrent.Range("A1").Value = "Customer Name"
            wksCurrent.Range("B1").Value = "Mobile"
            wksCurrent.Range("C1").Value = "Address"
            wksCurrent.Range("D1").Value = "City"
            wksCurrent.Range("E1").Value = "State"
            wksCurrent.Range("F1").Value = "Pincode"
            wksCurrent.Range("G1").Value = "Locality"
            wksCurrent.Range("H1").Value = "Id"
            Dim xlr As Excel.Range
            ' Row 1 holds the headers, so data starts at row 2 in id order.
            k = 2
            scom1 = New SQLiteCommand("select * from customer order by id ", scon)
            sdr1 = scom1.ExecuteReader
            While sdr1.Read
                wksCurrent.Range("A" & k).Value = sdr1("cust_namenew")
                wksCurrent.Range("B" & k).Value = sdr1("cust_mobilenew")
                wksCurrent.Range("C" & k).Value = sdr1("custaddressnew")
                wksCurrent.Range("D" & k).Value = sdr1("citynew")
                wksCurrent.Range("E" & k).Value = sdr1("statenew")
                wksCurrent.Range("F" & k).Value = sdr1("pincodenew")
                wksCurrent.Range("G" & k).Value = sdr1("locality")
                wksCurrent.Range("H" & k).Value = sdr1("id")
                k = k + 1
            End While
            sdr1.Close()

            xlr = wksCurrent.Range("A1", "H1")
            xlr.Font.Bold = True
            xlr.Font.Size = 12
            ' After the loop k is one past the last data row: three customers fill rows 2 to 4 and
            ' leave k at 5, so this range takes in one empty row below the data.
            xlr = wksCurrent.Range("A1", "H" & k)
            xlr.VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
            xlr.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            ' The hidden instance saves, closes and quits, and then the saved file is opened in a
            ' new, visible instance so the user sees the export.
            wksCurrent.SaveAs(filename)
            wbkSource.Close()
            xlap.Quit()
            xlap = New Excel.Application
            xlap.Visible = True
            wbkSource = xlap.Workbooks.Open(filename)
            wksCurrent = wbkSource.Worksheets("Sheet1")
            wksCurrent.Activate()
        Catch ex As Exception
            ' The reader is closed if one was opened, and the Excel instance is quit, so a failed
            ' export leaves no hidden Excel process behind.
            If sdr1 IsNot Nothing Then sdr1.Close()
            xlap.Quit()
            MsgBox(ex.Message, , "Export Error")
        End Try
    End Sub
    Private Sub txtaddress_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaddress.Validated
        txtaddress.Text = StrConv(txtaddress.Text, vbProperCase)
    End Sub
    Private Sub txtcity_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcity.Validated
        txtcity.Text = StrConv(txtcity.Text, vbProperCase)
    End Sub
    Private Sub txtstate_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtstate.Validated
        txtstate.Text = StrConv(txtstate.Text, vbProperCase)
    End Sub
    Private Sub txtlocality_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlocality.Validated
        txtlocality.Text = StrConv(txtlocality.Text, vbProperCase)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens COM10 at 9600 baud, 8 data bits, no parity and one stop bit with RTS handshaking.
        ' It keeps appending whatever text has arrived, turns CRLF into LF and splits the whole
        ' buffer into lines.
        Dim Port As New IO.Ports.SerialPort
        Dim result As Integer
        Dim str2, d() As String
        Dim str As String = ""

        ReDim d(1000)
        Port = New IO.Ports.SerialPort()
        With Port
            .PortName = "COM10"
            .BaudRate = 9600
            .Parity = IO.Ports.Parity.None
            .DataBits = CInt(8)
            .StopBits = IO.Ports.StopBits.One
            .Handshake = IO.Ports.Handshake.RequestToSend
            .DtrEnable = True
            .RtsEnable = True
            .NewLine = vbCrLf
        End With
        Port.Open()
        str = ""
        Do While True
            Try
                str = str & Port.ReadExisting
                str = str.Replace(vbCrLf, vbLf)
                str2 = str
                d = str2.Split({vbLf}, StringSplitOptions.None)
                result = d.Length
                ' Until at least 21 lines have arrived, reading d(20) raises an out-of-range
                ' exception, which the empty Catch swallows, so the loop keeps reading.
                If (d(1) = d(10)) = d(20) Then
                    Exit Do
                End If
            Catch ex As Exception
            End Try
        Loop
        ' The port is closed only after the loop is left through Exit Do.
        Port.Close()
    End Sub
End Class
