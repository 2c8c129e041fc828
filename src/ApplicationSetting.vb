Imports System.Data.SQLite

''' <summary>
''' The store lines of the POS database's appsetting row, which the invoices and reports print.
''' Each box is named txt and its column.
''' </summary>
Public Class ApplicationSetting

    Private ReadOnly Fields() As String = {"store_name", "street1", "street2", "suburb", "city", "state", "currency", "termscondition", "bottomtagline", "thanksline"}

    Private Sub ApplicationSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        scom1 = New SQLiteCommand("select * from appsetting", scon)
        sdr1 = scom1.ExecuteReader
        If sdr1.Read Then
            For Each f In Fields
                Controls("txt" & f).Text = sdr1(f).ToString
            Next
        End If
        sdr1.Close()
    End Sub

    ''' <summary>Writes the boxes to the appsetting row, adding the row when there is none.</summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            scom1 = New SQLiteCommand("update appsetting set " & String.Join(",", Fields.Select(Function(f) f & "=@" & f)), scon)
            For Each f In Fields
                scom1.Parameters.AddWithValue("@" & f, Controls("txt" & f).Text)
            Next
            If scom1.ExecuteNonQuery() = 0 Then
                scom1.CommandText = "insert into appsetting (" & String.Join(",", Fields) & ") values (@" & String.Join(",@", Fields) & ")"
                scom1.ExecuteNonQuery()
            End If
            MsgBox("Setting Saved", MsgBoxStyle.OkOnly, "Application Setting")
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
