''' <summary>The main window's start: the settings row it reads.</summary>
Public Class StartTests
    Inherits Fixture

    <Fact>
    Public Sub MainWindowLoadsTheStoredSettings()
        ' Each value differs from the default that the next test expects (1, 3, 40, 5, 5), so
        ' every assertion shows the stored value was read rather than the default kept.
        Shop("update settings set lstyleid=2, receiptsize=4, discountper=25, lmargin=7, rmargin=8")
        ObjMain.Show()
        Assert.Equal(2, MyLStyleId)
        Assert.Equal(4, PrintPaperSize)
        Assert.Equal(25.0, DiscPer)
        Assert.Equal(7.0, LMargin)
        Assert.Equal(8.0, RMargin)
        Assert.True(ObjMain.mnuregister.Visible)
        Assert.False(ObjMain.mnuunregister.Visible)
    End Sub

    <Fact>
    Public Sub ZerosInTheSettingsRowGiveTheDefaults()
        ' A zero in each column counts as unset, so the assertions below expect the defaults, not
        ' zero.
        Shop("update settings set lstyleid=0, receiptsize=0, discountper=0, lmargin=0, rmargin=0")
        ObjMain.Show()
        Assert.Equal(1, MyLStyleId)
        Assert.Equal(3, PrintPaperSize)
        Assert.Equal(40.0, DiscPer)
        Assert.Equal(5.0, LMargin)
        Assert.Equal(5.0, RMargin)
    End Sub

    <Fact>
    Public Sub ASettingThatCannotBeReadIsShownAndTheDefaultsAndMenusStillApply()
        Shop("update settings set receiptsize=null")
        ' Clearing the size first means the later check for 3 shows the default was applied after
        ' the failed read, not left over from an earlier test.
        PrintPaperSize = 0
        ' This answers the error box in advance so Show can finish, and the test then expects only
        ' its "Settings Error" title to have been recorded.
        Answer(DialogResult.OK)
        ObjMain.Show()
        Assert.Equal({"Settings Error"}, Answered)
        Assert.Equal(3, PrintPaperSize)
        Assert.True(ObjMain.mnuregister.Visible)
        Assert.False(ObjMain.mnuunregister.Visible)
    End Sub
End Class
