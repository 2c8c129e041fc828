''' <summary>
''' Decides whether the trial may launch, using the ActiveLock control's state. On load it disables
''' the demo button if the last recorded run date is later than now, if the use counter exceeds 50,
''' or if used days exceed 15, and it shows usage in two labels. The user can then open the main
''' window, open the registration dialog, or quit.
''' </summary>
Public Class Dialog

    Private Sub Dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AxActiveLock1.LastRunDate > Now Then
            MsgBox("Fruit and Vegetable POS Demo has detected that you've changed the clock backwards!")
            cmddemo.Enabled = False
        End If

        ' The test is strictly greater, so a counter of 50 still allows the demo and 51 blocks it.
        If AxActiveLock1.Counter > 50 Then
            cmddemo.Enabled = False
        End If

        lblusedtimes.Text = "Use " & AxActiveLock1.Counter & " of 50."

        If AxActiveLock1.UsedDays > 15 Then
            cmddemo.Enabled = False
        End If

        lbluseddays.Text = "Used Days " & AxActiveLock1.UsedDays & " of 15."
    End Sub

    Private Sub cmddemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddemo.Click
        ObjMain = New MDIMain
        ObjMain.Show()
        ' The dialog is hidden rather than closed, so the application keeps running while the main
        ' window is open.
        Me.Hide()
    End Sub

    Private Sub cmdregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdregister.Click
        Dia1 = New ShoeShopPOSproject.Dialog1
        Dia1.Show()
        Me.Hide()
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Application.Exit()
    End Sub


    Private Sub AxActiveLock1_Registration(ByVal sender As Object, ByVal e As Axactivelock1884.__ActiveLock_RegistrationEvent) Handles AxActiveLock1.Registration
        If (e.wasSuccessful = True) Then
            MsgBox("Thank you for registering. Please restart now.", MsgBoxStyle.Information, "Thank You!")
            ' The application exits only when registration succeeds, and the user must restart it.
            Application.Exit()
        End If
    End Sub
End Class
