Public Class StartTests

    <Fact> Public Sub FirstStartShowsTheEULAThenTheMainWindowAndKeepsItsSettings()
        Start()
        Assert.True(EULAShownAtStart)
        Ui(Sub()
               Assert.False(Main.rtbEULA.Visible)
               Assert.True(Main.tb1.Visible)
               Assert.Equal(AdminUser, CurrentUser)
           End Sub)
        ' The next start reads back what was saved and goes straight to the main window.
        Ui(Sub()
               Config.Save()
               Config.SetDefaults()
               Config.Load()
               Assert.True(Config.VerifyConfigFiles())
               Assert.Equal(-1, CInt(Setting(15)))
               Assert.Equal(AdminPassword, Setting(10))
           End Sub)
    End Sub

End Class
