''' <summary>UnRegister: asks the licence control to remove this copy's registration.</summary>
Public Class Dialog2

    Private Sub cmdunregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdunregister.Click
        If AxActiveLock1.UnRegister() Then
            MsgBox("The registration is removed. Please restart now.", MsgBoxStyle.Information, "UnRegister")
            Application.Exit()
        Else
            MsgBox("This copy is not registered.", MsgBoxStyle.Information, "Not Registered")
        End If
    End Sub

    ''' <summary>The window hidden when this dialog opened comes back: MDIMain, else the trial screen.</summary>
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        If ObjMain Is Nothing OrElse ObjMain.IsDisposed Then Dialog.Show() Else ObjMain.Show()
        Me.Close()
    End Sub
End Class
