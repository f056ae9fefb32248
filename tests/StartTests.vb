Public Class StartTests

    <Fact> Public Sub FirstStartShowsTheEULAThenTheMainWindowAndKeepsItsSettings()
        Start()
        Assert.True(EULAShownAtStart)
        ' Continue opens two Players, a Mixer, a Playlist and a Query, and the Log on window.
        Assert.Equal({"frmLogOn", "frmMixer", "frmPlayer", "frmPlayer", "frmPlaylist", "frmQuery"}, ShownAtFirstStart.Where(Function(N) N <> "frmMain").OrderBy(Function(N) N))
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

    <Fact> Public Sub StartHidesTheLoadingScreenAndGivesTheWelcomeTrialAndUpdateMessages()
        Start()
        Ui(Sub()
               Assert.Equal("liveDJpro loading ...", Main.lblAppLoad.Text)
               Assert.False(Main.lblAppLoad.Visible Or Main.prgAppLoad.Visible)
           End Sub)
        ' Other tests empty the queue, so what the start said is read as it stood then.
        Dim Said = Function(Message As String) StartMessages.Contains(Message)
        Assert.True(Said("Good morning, welcome to liveDJpro") Or Said("Good afternoon, welcome to liveDJpro") Or Said("Good evening, welcome to liveDJpro"))
        ' The shipped configuration has counted no load yet, so this start is the first of LoadLimit.
        Assert.True(Said("In this Trial Edition, each session is limited to 120 minutes and you have " & (LoadLimit - 1) & " loads remaining"))
        ' This build was released more than 60 days ago.
        Assert.True(Said("An update is available for liveDJpro. Please press Control+F4 to check for updates now"))
    End Sub

End Class
