' Deletes products listed in an Excel sheet from the database. The upload button puts the chosen
' file's path in txtbrowse, and the delete button reads that path back. Each row of Sheet1 drives
' three parameterised deletes on the shared connection. All rows go through one transaction, so
' the sheet is deleted as a whole or not at all.
Imports System.Data.OleDb
Public Class DeleteItems

    Dim str As String
    ''' <summary>
    ''' k is the sheet row, j the column's character code, and counter the number of rows processed.
    ''' </summary>
    Dim i, j, k, counter As Integer
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()

    End Sub

    Private Sub cmdupload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdupload.Click
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        OpenFileDialog1.Filter = "Excel (*.xlsx;*.xls;)|*.xlsx;*.xls"
        ' Clearing FileName first means a cancelled dialog leaves no earlier path behind.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        str = OpenFileDialog1.FileName
        txtbrowse.Text = str
    End Sub

    Private Sub DeleteItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtbrowse.Clear()
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            ' Every delete for every row joins this transaction.
            trans = con.BeginTransaction(IsolationLevel.ReadCommitted)
            Dim xlapp As New Microsoft.Office.Interop.Excel.ApplicationClass
            Dim rng(17) As String
            Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
            Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet
            counter = 0
            xlbook = xlapp.Workbooks.Open(txtbrowse.Text)
            xlsheet = xlbook.Worksheets("Sheet1")
            ' Reading starts at row 2 and stops at the first row whose column A is empty.
            k = 2
            xlapp.DisplayAlerts = False
            Do While xlsheet.Range("A" & k).Value <> Nothing
                ' 65 is the code for "A", so i = 1..16 reads columns A to P into rng(0)..rng(15);
                ' for example, i = 2 reads column B into rng(1).
                j = 65
                For i = 1 To 16
                    If xlsheet.Range(Chr(j) & k).Value <> Nothing Then
                        rng(i - 1) = xlsheet.Range(Chr(j) & k).Value
                    Else
                        rng(i - 1) = ""
                    End If

                    j += 1
                Next
                k += 1
                ' Only rng(1), column B, is used, as the product id for all three tables.
                com1 = New OleDbCommand("delete from product where prdid=? ", con, trans)
                com1.Parameters.AddWithValue("@prdid", rng(1))
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from ladger where ladgerprdid=? ", con, trans)
                com1.Parameters.AddWithValue("@ladgerprdid", rng(1))
                com1.ExecuteNonQuery()
                com1 = New OleDbCommand("delete from openstock where prdid=? ", con, trans)
                com1.Parameters.AddWithValue("@prdid", rng(1))
                com1.ExecuteNonQuery()
                ' counter counts sheet rows, not database rows removed.
                counter += 1
            Loop
            xlbook.Close()
            xlapp.Quit()
            xlsheet = Nothing
            xlbook = Nothing
            xlapp = Nothing
            trans.Commit()
            MsgBox(counter & " Items Deleted", , "Delete Items")
            txtbrowse.Clear()
        Catch ex As Exception
            ' Undoes every delete from this click.
            trans.Rollback()
            MsgBox(ex.Message & ex.Source & ex.StackTrace)
        End Try
    End Sub
End Class
