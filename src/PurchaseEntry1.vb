' Records a purchase invoice by importing its line items from an Excel workbook. Add reserves the
' next purchase number in purinvno and unlocks the entry fields, and Upload picks the workbook
' path. Pay then writes a purchase header and reads Sheet1 row by row from row 2. For each row it
' inserts a product row, a purchaseproduct row and a ledger entry, and at the end it writes the
' summed totals onto the header. Pay's inserts and the header update share one transaction, so a
' failure on any row rolls back the header and the rows already written.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Public Class PurchaseEntry1
    ''' <summary>
    ''' purinvno is set by Add and read by Pay, so Pay must follow Add; the button toggling in
    ''' EnableButton keeps that order.
    ''' </summary>
    Dim i, j, k, counter, purinvno, mypurproductid, myprodid As Integer
    Dim context, str As String
    Dim gstper As Integer
    ''' <summary>
    ''' Running totals over the imported rows, reset at the start of each Pay.
    ''' </summary>
    Dim baseamt, gstamt, qtytot, pricetot, saletot, purtot, gsttot, tottotal As Single

    Private Sub cmdclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    Private Sub ClearData()
        txtinvno.Clear()
        txtinvdate.Clear()
        ' Resets the picker to today; the invoice date box is filled only when the picker is
        ' closed.
        dtpdate.Text = Now.Date
        txtbrowse.Clear()
        txtvendname.Clear()
    End Sub
    ''' <summary>
    ''' Add is enabled exactly when Pay and Cancel are not, so the form is either idle or mid-entry.
    ''' </summary>
    Private Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdpay.Enabled = Not enable
        cmdcancel.Enabled = Not enable
    End Sub
    Public Sub EnableText(ByVal enable As Boolean)
        txtinvdate.Enabled = enable
        dtpdate.Enabled = enable
        txtvendname.Enabled = enable
        cmdupload.Enabled = enable
    End Sub
    Private Sub PurchaseEntry1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnableText(False)
        EnableButton(True)
        ClearData()
    End Sub

    Private Sub dtpdate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpdate.CloseUp
        txtinvdate.Text = dtpdate.Text
    End Sub

    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        EnableText(True)
        EnableButton(False)
        ClearData()

        context = "add"
        ' The reserved number becomes the purchase header id and is also written into each
        ' purchaseproduct row.
        purinvno = FindNextNo("purchase")
        txtinvno.Text = purinvno

    End Sub

    Private Sub cmdupload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdupload.Click
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        OpenFileDialog1.Filter = "Excel (*.xlsx;*.xls;)|*.xlsx;*.xls"
        OpenFileDialog1.FileName = ""
        ' If the dialog is cancelled the file name stays empty, and Pay then fails at
        ' Workbooks.Open and rolls back.
        OpenFileDialog1.ShowDialog()
        str = OpenFileDialog1.FileName
        txtbrowse.Text = str
    End Sub

    Private Sub txtvendname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvendname.Validated
        txtvendname.Text = StrConv(txtvendname.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Call ClearData()
        Call EnableText(False)
        Call EnableButton(True)
    End Sub

    Private Sub cmdpay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpay.Click
        Dim xlapp As New Excel.ApplicationClass
        Dim xlbook As Excel.Workbook = Nothing
        Try

            qtytot = 0
            pricetot = 0
            saletot = 0
            purtot = 0
            gsttot = 0
            tottotal = 0
            counter = 0
            trans = con.BeginTransaction(IsolationLevel.ReadCommitted)
            ' The header goes in first with zero totals because the totals are only known after
            ' the whole sheet is read; the update after the loop fills them in.
            com1 = New OleDbCommand("insert into purchase values (" & purinvno & ",?,?,?,0,0,0,0,0,0) ", con, trans)
            com1.Parameters.AddWithValue("@invno", txtinvno.Text)
            com1.Parameters.AddWithValue("@invdate", txtinvdate.Text)
            com1.Parameters.AddWithValue("@vendname", txtvendname.Text)
            com1.ExecuteNonQuery()

            Dim arrcell(17) As String
            Dim xlsheet As Excel.Worksheet

            xlbook = xlapp.Workbooks.Open(txtbrowse.Text)
            xlsheet = xlbook.Worksheets("Sheet1")
            k = 2
            ' Stops Excel from showing prompts, such as a save prompt when the workbook is closed.
            xlapp.DisplayAlerts = False

            ' Rows are read from row 2 until the first row whose column A is empty, so a blank row
            ' ends the import.
            While xlsheet.Range("A" & k).Value() IsNot Nothing
                j = 65
                ' This reads columns A to P, so arrcell(i - 1) holds column i and empty cells
                ' become "". A cell holding 0 keeps its 0.
                For i = 1 To 16
                    If xlsheet.Range(Chr(j) & k).Value() IsNot Nothing Then
                        arrcell(i - 1) = CStr(xlsheet.Range(Chr(j) & k).Value())
                    Else
                        arrcell(i - 1) = ""
                    End If
                    j = j + 1
                Next
                k = k + 1
                arrcell(0) = StrConv(arrcell(0), VbStrConv.ProperCase)
                arrcell(2) = StrConv(arrcell(2), VbStrConv.ProperCase)
                arrcell(3) = StrConv(arrcell(3), VbStrConv.ProperCase)
                arrcell(4) = StrConv(arrcell(4), VbStrConv.ProperCase)
                arrcell(6) = StrConv(arrcell(6), VbStrConv.ProperCase)
                arrcell(7) = StrConv(arrcell(7), VbStrConv.ProperCase)
                arrcell(9) = StrConv(arrcell(9), VbStrConv.ProperCase)

                ' CDbl throws on an empty or non-numeric cell, so a blank in column K, L or M
                ' aborts and rolls back the import, while Val turns blanks in N to P into 0.
                qtytot = qtytot + CDbl(arrcell(10))
                pricetot = pricetot + CDbl(arrcell(11))
                saletot = saletot + CDbl(arrcell(12))
                purtot = purtot + Val(arrcell(13))
                gsttot = gsttot + Val(arrcell(14))
                tottotal = tottotal + Val(arrcell(15))
                ' The column M sale amount picks the GST rate and is treated as tax-inclusive:
                ' 1180 is above 1120, giving 18%, base 1180 / 1.18 = 1000 and GST 180; 560 gives
                ' 12%, base 500 and GST 60.
                If arrcell(12) > 1120 Then
                    gstper = 18
                    baseamt = CDbl(arrcell(12)) / 1.18
                    gstamt = baseamt * 18 / 100
                Else
                    gstper = 12
                    baseamt = CDbl(arrcell(12)) / 1.12
                    gstamt = baseamt * 12 / 100
                End If

                myprodid = FindNextNoTrans("product")
                ' Conversion.Str writes the computed numbers with a period decimal separator
                ' whatever the culture, so they stay valid inside the SQL text.
                com1 = New OleDbCommand("insert into product values (" & myprodid & ",?,?,?,?,?,?,?,?,?,?," & Conversion.Str(baseamt) & "," & gstper & "," & Conversion.Str(gstamt) & ",?) ", con, trans)
                ' OleDb binds the ? placeholders by position, not by name, so the order of these
                ' calls must follow the product table's column order; the names are only labels.
                com1.Parameters.AddWithValue("@p1", arrcell(1))
                com1.Parameters.AddWithValue("@p4", arrcell(4))
                com1.Parameters.AddWithValue("@p6", arrcell(6))
                com1.Parameters.AddWithValue("@p9", arrcell(9))
                com1.Parameters.AddWithValue("@p0", arrcell(0))
                com1.Parameters.AddWithValue("@p2", arrcell(2))
                com1.Parameters.AddWithValue("@p3", arrcell(3))
                com1.Parameters.AddWithValue("@p5", arrcell(5))
                com1.Parameters.AddWithValue("@p7", arrcell(7))
                com1.Parameters.AddWithValue("@p8", arrcell(8))
                com1.Parameters.AddWithValue("@p12", CDbl(arrcell(12)))
                com1.ExecuteNonQuery()

                mypurproductid = FindNextNoTrans("purchaseproduct")
                com1 = New OleDbCommand("insert into purchaseproduct values (" & mypurproductid & "," & purinvno & ",?,?,?,?,?," & Conversion.Str(Val(arrcell(13))) & "," & Conversion.Str(Val(arrcell(14))) & "," & Conversion.Str(Val(arrcell(15))) & ",?,?) ", con, trans)
                ' Positional binding again: this order must match the purchaseproduct columns
                ' around the literal values.
                com1.Parameters.AddWithValue("@p1", arrcell(1))
                com1.Parameters.AddWithValue("@p9", arrcell(9))
                com1.Parameters.AddWithValue("@p10", CDbl(arrcell(10)))
                com1.Parameters.AddWithValue("@p11", CDbl(arrcell(11)))
                com1.Parameters.AddWithValue("@p12", CDbl(arrcell(12)))
                com1.Parameters.AddWithValue("@p2", arrcell(2))
                com1.Parameters.AddWithValue("@p0", arrcell(0))
                com1.ExecuteNonQuery()

                ' Each row also posts a ledger entry tagged with the purchase number.
                Call CreateLedgerEntryTrans(arrcell(1), arrcell(9), arrcell(10), "Purchase", CStr(purinvno), "Plus")

                counter = counter + 1
            End While
            ' Excel is closed and released before the commit, so a failure in the update or commit
            ' leaves xlbook and xlapp as Nothing; the Catch block checks for that.
            xlbook.Close()
            xlapp.Quit()
            xlsheet = Nothing
            xlbook = Nothing
            xlapp = Nothing

            ' Writes the accumulated totals onto the header inserted at the start.
            com1 = New OleDbCommand("update purchase set qtytotal=" & Conversion.Str(qtytot) & ",pricetotal=" & Conversion.Str(pricetot) & ",saleamttotal=" & Conversion.Str(saletot) & ",puramttotal=" & Conversion.Str(purtot) & ",gstamttotal=" & Conversion.Str(gsttot) & ",tottotal=" & Conversion.Str(tottotal) & " where id=" & purinvno, con, trans)
            com1.ExecuteNonQuery()

            trans.Commit()

            Call ClearData()
            MsgBox(counter & " Items Saved", , "Save")
            Call EnableText(False)
            Call EnableButton(True)
        Catch ex As Exception
            ' Discards every write made under this transaction so far, so no partial invoice
            ' remains.
            trans.Rollback()
            If xlbook IsNot Nothing Then xlbook.Close()
            If xlapp IsNot Nothing Then xlapp.Quit()
            MsgBox(ex.Message & ex.Source & ex.StackTrace)
        End Try
    End Sub

End Class
