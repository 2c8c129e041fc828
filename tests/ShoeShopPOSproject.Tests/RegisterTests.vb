''' <summary>Register and UnRegister, through their own buttons; the licence control refuses.</summary>
Public Class RegisterTests
    Inherits Fixture

    <Fact>
    Public Sub AKeyIsRefusedAndCloseBringsTheMainWindowBack()
        ' The menu click opens the registration dialog and hides the main window; Close must show
        ' the main window again and dispose the dialog.
        ObjMain.Show()
        ObjMain.mnuregister.PerformClick()
        Assert.False(ObjMain.Visible)
        ' A key in the usual shape that the licence control still refuses, so RegisteredUser stays
        ' False.
        Dia1.txtkey.Text = "ABCD-1234-EFGH-5678"
        Answer(DialogResult.OK)
        Dia1.cmdregister.PerformClick()
        Assert.Equal({"Registration Refused"}, Answered)
        Assert.False(Dia1.AxActiveLock1.RegisteredUser)
        Dia1.cmdclose.PerformClick()
        Assert.True(ObjMain.Visible)
        Assert.True(Dia1.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnRegisterSaysTheProgramIsNotRegistered()
        ObjMain.Show()
        ' Dialog2 is built and shown directly, with the main window hidden, so Close can be seen
        ' to bring it back.
        Dia2 = New Dialog2
        Dia2.Show()
        ObjMain.Hide()
        Answer(DialogResult.OK)
        Dia2.cmdunregister.PerformClick()
        Assert.Equal({"Not Registered"}, Answered)
        Dia2.cmdclose.PerformClick()
        Assert.True(ObjMain.Visible)
    End Sub
End Class
