Imports System.Data.OleDb

''' <summary>
''' The shop database's settings row as MDIMain reads it: receipt paper width in inches, discount
''' percent and margins. The style column stays as Select Style sets it.
''' </summary>
Public Class PrintComSetting

    Private Sub PrintComSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        com1 = New OleDbCommand("select * from settings", con)
        dr1 = com1.ExecuteReader()
        If dr1.Read Then
            cmbreceiptsize.Text = dr1("receiptsize").ToString
            txtdiscountper.Text = dr1("discountper").ToString
            txtlmargin.Text = dr1("lmargin").ToString
            txtrmargin.Text = dr1("rmargin").ToString
        End If
        dr1.Close()
    End Sub

    ''' <summary>
    ''' Writes the settings row (adding it when there is none) and sets the shared values as
    ''' MDIMain's Load does, zero giving the default, so the next invoice uses them.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            com1 = New OleDbCommand("update settings set receiptsize=?,discountper=?,lmargin=?,rmargin=?", con)
            com1.Parameters.AddWithValue("@receiptsize", CInt(Val(cmbreceiptsize.Text)))
            com1.Parameters.AddWithValue("@discountper", Val(txtdiscountper.Text))
            com1.Parameters.AddWithValue("@lmargin", Val(txtlmargin.Text))
            com1.Parameters.AddWithValue("@rmargin", Val(txtrmargin.Text))
            If com1.ExecuteNonQuery() = 0 Then
                com1.CommandText = "insert into settings (receiptsize,discountper,lmargin,rmargin,lstyleid) values (?,?,?,?," & MyLStyleId & ")"
                com1.ExecuteNonQuery()
            End If
            PrintPaperSize = If(Val(cmbreceiptsize.Text) = 0, 3, CInt(Val(cmbreceiptsize.Text)))
            DiscPer = If(Val(txtdiscountper.Text) = 0, 40, Val(txtdiscountper.Text))
            LMargin = If(Val(txtlmargin.Text) = 0, 5, Val(txtlmargin.Text))
            RMargin = If(Val(txtrmargin.Text) = 0, 5, Val(txtrmargin.Text))
            MsgBox("Setting Saved", MsgBoxStyle.OkOnly, "Printer and Other Setting")
        Catch ex As Exception
            MsgBox(ex.Message, , "Save Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
