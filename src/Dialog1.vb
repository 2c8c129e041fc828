''' <summary>
''' Register: hands the licence key to the licence control, which answers through its
''' Registration event.
''' </summary>
Public Class Dialog1

    Private Sub cmdregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdregister.Click
        AxActiveLock1.Register(txtkey.Text)
    End Sub

    Private Sub AxActiveLock1_Registration(ByVal sender As Object, ByVal e As Axactivelock1884.__ActiveLock_RegistrationEvent) Handles AxActiveLock1.Registration
        If (e.wasSuccessful = True) Then
            MsgBox("Thank you for registering. Please restart now.", MsgBoxStyle.Information, "Thank You!")
            Application.Exit()
        Else
            MsgBox("The licence key was refused. The program is not registered.", MsgBoxStyle.Exclamation, "Registration Refused")
        End If
    End Sub

    ''' <summary>The window hidden when this dialog opened comes back: MDIMain, else the trial screen.</summary>
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        If ObjMain Is Nothing OrElse ObjMain.IsDisposed Then Dialog.Show() Else ObjMain.Show()
        Me.Close()
    End Sub
End Class
