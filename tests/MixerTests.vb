''' <summary>
''' Tests Mixer 1 crossfading between Players 1 and 2: mixing now, automix, preview, prefade,
''' refusing a second mix while one runs, and saving and loading fade presets. WithMixer opens and
''' links the windows, keeps the Mixer's fields and the Players' link fields, runs the test, then
''' restores them. LoadInto, SetFades, Fades, Playing, Status and FadeName wrap the calls each test
''' repeats. A mix keeps running after the click that starts it, so tests wait with WaitForIdle,
''' which polls the Mixer's mixing field. Status text is read only after a short pause.
''' </summary>
Public Class MixerTests

    ''' <summary>
    ''' Runs a test on Mixer 1 (opened from the Window menu if it isn't open) with Players 1 and 2
    ''' linked to it, Player 1 handing over to Player 2, none fed by a Playlist, and the Info
    ''' messages emptied; the Mixer's settings and the Players' links are put back afterwards.
    ''' </summary>
    Private Shared Sub WithMixer(ByVal Test As Action(Of frmMixer))
        Start()
        ' Mixer 1 and Players 1 and 2 are opened from the Window menu only when missing, so
        ' windows left by an earlier test are reused.
        Dim M As frmMixer = Ui(Function()
                                   If Not Window.IsMixerOpen(0) Then Main.mnuWindowNewQueryMixer.PerformClick()
                                   For I = 0 To 1
                                       If Not Window.IsPlayerOpen(I) Then Main.mnuWindowNewPlayer.PerformClick()
                                   Next
                                   Return DirectCast(Mixer(0), frmMixer)
                               End Function)
        ' One slot for each field of Mixer 0, sized from the second dimension of MixerData, so
        ' every field can be written back.
        Dim Saved(MixerData.GetUpperBound(1)) As Object
        ' Two Players by the three link fields 34 to 36.
        Dim Links(1, 2) As Object
        Ui(Sub()
               For I = 0 To Saved.Length - 1
                   Saved(I) = MixerData(0, I)
               Next
               For I = 0 To 1
                   For J = 0 To 2
                       Links(I, J) = PlayerData(I, 34 + J)
                   Next
                   ' Field 34 set to -1 takes the Player off any Playlist, as Unlink does. Field
                   ' 35 is set to 0, and field 36 to the other Player: 1 for Player index 0, 0 for
                   ' index 1.
                   PlayerData(I, 34) = -1
                   PlayerData(I, 35) = 0
                   PlayerData(I, 36) = 1 - I
               Next
               ' Old messages are cleared so a message check can't be met by output from an
               ' earlier test.
               InfoMessages.Clear() : InfoMessagesHelpTopicID.Clear() : CurrentInfoMessage = ""
           End Sub)
        Try
            Test(M)
        Finally
            Ui(Sub()
                   ' Closing both Players' media ends anything playing, and WaitForIdle lets a
                   ' running mix stop before the fields it uses are overwritten.
                   For I = 0 To 1
                       DirectCast(Player(I), frmPlayer).CloseMedia()
                   Next
               End Sub)
            WaitForIdle(M)
            Ui(Sub()
                   For I = 0 To Saved.Length - 1
                       MixerData(0, I) = Saved(I)
                   Next
                   ' The fade boxes are set from saved fields 7 to 11 in the order SetFades uses,
                   ' so the window matches the restored fields.
                   M.nudFadeOutStart.Value = Saved(7) : M.nudFadeOutTime.Value = Saved(8) : M.nudFadeInStart.Value = Saved(9)
                   M.nudFadeInTime.Value = Saved(10) : M.nudStartMedia.Value = Saved(11)
                   For I = 0 To 1
                       For J = 0 To 2
                           PlayerData(I, 34 + J) = Links(I, J)
                       Next
                   Next
               End Sub)
        End Try
    End Sub

    ''' <summary>Loads a file into a Player and plays it, as a Playlist and the Play button do.</summary>
    Private Shared Sub LoadInto(ByVal PlayerID As Integer, ByVal FileName As String, ByVal Play As Boolean)
        Ui(Sub()
               ' PLAY is sent only when the Player should be sounding, and PlaylistTests.Settle
               ' runs before the caller checks anything.
               Command.Send("player", "LOADMEDIA", FileName, PlayerID)
               If Play Then Command.Send("player", "PLAY", "", PlayerID)
           End Sub)
        PlaylistTests.Settle()
    End Sub

    Private Shared Sub SetFades(ByVal M As frmMixer, ByVal OutStart As Decimal, ByVal OutTime As Decimal, ByVal InStart As Decimal, ByVal InTime As Decimal, ByVal StartMedia As Decimal)
        Ui(Sub()
               ' The values go in as out start, out time, in start, in time, start media, the same
               ' order Fades returns, so a test can compare the two arrays directly.
               M.nudFadeOutStart.Value = OutStart : M.nudFadeOutTime.Value = OutTime : M.nudFadeInStart.Value = InStart
               M.nudFadeInTime.Value = InTime : M.nudStartMedia.Value = StartMedia
           End Sub)
    End Sub

    Private Shared Function Fades(ByVal M As frmMixer) As Decimal()
        Return Ui(Function() {M.nudFadeOutStart.Value, M.nudFadeOutTime.Value, M.nudFadeInStart.Value, M.nudFadeInTime.Value, M.nudStartMedia.Value})
    End Function

    Private Shared Function Playing(ByVal PlayerID As Integer) As Boolean
        ' Field 3 of the Player's data holds its play state, which is compared with SoundPlaying.
        Return Ui(Function() PlayerData(PlayerID, 3) = SoundPlaying)
    End Function

    Private Shared Function Status(ByVal M As frmMixer) As String
        ' The 0.2 s pause lets the status bar catch up with a click just made; FadeName waits the
        ' same way.
        Wait(0.2)
        Return Ui(Function() M.sbpStatus.Text)
    End Function

    Private Shared Function FadeName(ByVal M As frmMixer) As String
        Wait(0.2)
        Return Ui(Function() M.sbpFadeName.Text)
    End Function

    ''' <summary>Clicks a menu item that asks for a name, and types the answer and presses OK.</summary>
    Private Shared Sub ClickAndAnswer(ByVal Item As MenuItem, ByVal Title As String, ByVal Answer As String)
        ' The click is queued instead of run directly because it opens a name box, and the loop
        ' below must find that box by its title.
        Main.BeginInvoke(New Action(Sub() Item.PerformClick()))
        Dim Box As Form = Nothing, Until As Date = Now.AddSeconds(20)
        Do While Box Is Nothing
            ' The check runs every 0.2 s and fails the test with the title if no visible form with
            ' that title has opened within 20 s.
            Assert.True(Now < Until, Title & " didn't open")
            Wait(0.2)
            Box = Ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Text = Title And F.Visible))
        Loop
        Ui(Sub()
               ' The box must hold exactly one text box, or Single throws, and a button captioned
               ' OK.
               Box.Controls.OfType(Of TextBox).Single().Text = Answer
               Box.Controls.OfType(Of Button).First(Function(B) B.Text = "OK").PerformClick()
           End Sub)
        Wait(0.3)
    End Sub

    Private Shared Sub WaitForIdle(ByVal M As frmMixer)
        Dim Until As Date = Now.AddSeconds(10)
        ' Polls every 0.2 s until the mixing field is 0 or 10 s pass. It gives up without failing,
        ' so callers assert the status afterwards.
        Do While Ui(Function() MixerData(0, MixerMixing) <> 0) And Now < Until
            Wait(0.2)
        Loop
        Wait(0.3)
    End Sub

    <Fact> Public Sub MixNowFadesTheOutPlayerIntoItsNextPlayer()
        WithMixer(Sub(M)
                      LoadInto(0, PlaylistTests.Media("alpha"), True)
                      LoadInto(1, PlaylistTests.Media("bravo"), False)
                      ' Out fade 1 s, in fade 1.5 s, and no delays.
                      SetFades(M, 0, 1, 0, 1.5D, 0)
                      Ui(Sub() M.ctmImageMixNow.PerformClick())
                      Wait(0.5)
                      Assert.Equal("Mixing", Status(M))
                      ' Each Player fades over the Mixer's time for it.
                      Assert.Equal({1.0, 1.5}, Ui(Function() {CDbl(PlayerData(0, 39)), CDbl(PlayerData(1, 39))}))
                      Assert.Equal({"1", "2"}, Ui(Function() {M.sbpOutPlayer.Text, M.sbpInPlayer.Text}))
                      ' The fade boxes are disabled while a mix runs and enabled again once the
                      ' Mixer is idle.
                      Assert.False(Ui(Function() M.nudFadeOutTime.Enabled))
                      Assert.True(Playing(1))
                      WaitForIdle(M)
                      Assert.Equal("Idle", Status(M))
                      Assert.False(Playing(0))
                      Assert.True(Playing(1))
                      ' After the fade in, Player 2's volume ends at full, 100.
                      Assert.Equal(100, Ui(Function() DirectCast(Player(1), frmPlayer).tbVolume.Value))
                      Assert.True(Ui(Function() M.nudFadeOutTime.Enabled))
                  End Sub)
    End Sub

    <Fact> Public Sub AutomixStartsTheMixBeforeTheEndOnlyWhenSwitchedOn()
        WithMixer(Sub(M)
                      ' The mix is set to start its fade out 1 s before the end of the 3 s track.
                      SetFades(M, -1, 1, 0, 1, 0)
                      ' Clicking Auto toggles it, so it is clicked only when automix is already
                      ' on, which leaves it off.
                      If Ui(Function() MixerData(0, MixerAutomix) <> 0) Then Ui(Sub() M.ctmImageAuto.PerformClick())
                      Assert.False(Ui(Function() M.tbbAuto.Pushed))
                      ' Player 2 is loaded before Player 1 starts, so the in Player is ready when
                      ' the mix point comes.
                      LoadInto(1, PlaylistTests.Media("bravo"), False)
                      LoadInto(0, PlaylistTests.Media("alpha"), True)
                      ' 2.5 s passes the point where the fade out would begin, so with automix off
                      ' nothing has mixed and Player 2 is silent.
                      Wait(2.5)
                      Assert.Equal("Idle", Status(M))
                      Assert.False(Playing(1))

                      ' Player 1 is emptied before the same file is loaded again with automix on.
                      Ui(Sub() DirectCast(Player(0), frmPlayer).CloseMedia())
                      Wait(0.5)
                      Ui(Sub() M.ctmImageAuto.PerformClick())
                      Assert.True(Ui(Function() M.tbbAuto.Pushed))
                      LoadInto(0, PlaylistTests.Media("alpha"), True)
                      Assert.Equal("Idle", Status(M))
                      Wait(1.5)
                      ' About 1.9 s after play began, the status has left Idle because the automix
                      ' has started.
                      Assert.NotEqual("Idle", Status(M))
                      WaitForIdle(M)
                      Assert.True(Playing(1), "in player")
                  End Sub)
    End Sub

    <Fact> Public Sub PreviewTouchesNoPlayerAndPrefadeOnlyFadesTheOutPlayer()
        WithMixer(Sub(M)
                      LoadInto(0, PlaylistTests.Media("alpha"), True)
                      LoadInto(1, PlaylistTests.Media("bravo"), False)
                      SetFades(M, 0, 1, 0, 1, 0)
                      ' Preview runs through the mix without touching the Players: Player 1 still
                      ' plays and Player 2 stays silent.
                      Ui(Sub() M.ctmImagePreview.PerformClick())
                      Wait(0.5)
                      Assert.Equal("Previewing", Status(M))
                      WaitForIdle(M)
                      Assert.True(Playing(0))
                      Assert.False(Playing(1))

                      ' Prefade fades out Player 1 alone. Player 2 is never started, so both end
                      ' silent.
                      Ui(Sub() M.ctmImagePrefade.PerformClick())
                      Wait(0.5)
                      Assert.Equal("Mixing", Status(M))
                      WaitForIdle(M)
                      Assert.False(Playing(0))
                      Assert.False(Playing(1))
                  End Sub)
    End Sub

    <Fact> Public Sub AMixOrPreviewIsRefusedWhileOneRuns()
        WithMixer(Sub(M)
                      LoadInto(0, PlaylistTests.Media("alpha"), True)
                      ' 2 s fades keep the mix running long enough for the refused clicks at the 1
                      ' s mark.
                      SetFades(M, 0, 2, 0, 2, 0)
                      Ui(Sub() M.ctmImageMixNow.PerformClick())
                      Wait(1)
                      ' Field 82 is read as the mix's progress, and it must still be growing after
                      ' the refused clicks.
                      Dim Elapsed As Double = Ui(Function() MixerData(0, 82))
                      Ui(Sub()
                             M.ctmImageMixNow.PerformClick()
                             M.ctmImagePreview.PerformClick()
                             M.ctmImagePrefade.PerformClick()
                         End Sub)
                      Assert.True(PlaylistTests.Said("Mix is already in progress"))
                      Assert.True(PlaylistTests.Said("Can't preview mix while mix is already in progress"))
                      Assert.True(PlaylistTests.Said("Prefade is already in progress"))
                      ' The running mix goes on from where it was.
                      Wait(0.3)
                      Assert.True(Ui(Function() MixerData(0, 82)) > Elapsed)
                      WaitForIdle(M)

                      ' A preview blocks a mix the same way, so Mix now leaves the status at
                      ' Previewing.
                      Ui(Sub() M.ctmImagePreview.PerformClick())
                      Assert.Equal("Previewing", Status(M))
                      Ui(Sub() M.ctmImageMixNow.PerformClick())
                      Assert.Equal("Previewing", Status(M))
                      WaitForIdle(M)
                      ' Without a playing Player there is nothing to mix.
                      Ui(Sub() DirectCast(Player(0), frmPlayer).CloseMedia())
                      Ui(Sub() M.ctmImageMixNow.PerformClick())
                      Assert.True(PlaylistTests.Said("No Player to fade out"))
                      Assert.Equal("Idle", Status(M))
                  End Sub)
    End Sub

    <Fact> Public Sub EachUserPresetSlotSavesAndLoadsItsOwnFades()
        WithMixer(Sub(M)
                      Dim Saves = Ui(Function() {M.ctmImagePreset1Save, M.ctmImagePreset2Save, M.ctmImagePreset3Save, M.ctmImagePreset4Save, M.ctmImagePreset5Save, M.ctmImagePreset6Save, M.ctmImagePreset7Save, M.ctmImagePreset8Save, M.ctmImagePreset9Save, M.ctmImagePreset10Save})
                      Dim Loads = Ui(Function() {M.ctmImagePreset1Load, M.ctmImagePreset2Load, M.ctmImagePreset3Load, M.ctmImagePreset4Load, M.ctmImagePreset5Load, M.ctmImagePreset6Load, M.ctmImagePreset7Load, M.ctmImagePreset8Load, M.ctmImagePreset9Load, M.ctmImagePreset10Load})
                      ' Gives each slot its own fades. For N = 4: -4 / 2 = -2, 4 / 5 = 0.8, 4 / 10
                      ' - 1 = -0.6, 10 - 4 / 2 = 8, and 0.8 again.
                      Dim Values = Function(N As Integer) New Decimal() {-N / 2D, N / 5D, N / 10D - 1, 10 - N / 2D, N / 5D}
                      For N = 1 To 10
                          Dim V = Values(N)
                          SetFades(M, V(0), V(1), V(2), V(3), V(4))
                          ' Each slot is saved right after its own values are set, but only the
                          ' last save's message is checked.
                          Ui(Sub() Saves(N - 1).PerformClick())
                      Next
                      Assert.True(PlaylistTests.Said("Mixer preset Preset 10 saved"))
                      For N = 1 To 10
                          ' Loading each slot in turn must give back its own values and the
                          ' default name Preset N.
                          Ui(Sub() Loads(N - 1).PerformClick())
                          Assert.Equal(Values(N), Fades(M))
                          Assert.Equal("Preset " & N, FadeName(M))
                      Next
                      ' Next wraps from the last preset to the first, Previous the other way.
                      Ui(Sub() M.ctmImagePresetLoadNext.PerformClick())
                      Assert.Equal(Values(1), Fades(M))
                      Ui(Sub() M.ctmImagePresetLoadPrevious.PerformClick())
                      Assert.Equal(Values(10), Fades(M))
                      ' A renamed preset is saved and loaded under its new name; a blank name keeps the old one.
                      Try
                          ' The second rename answers a single space, which is refused, so the
                          ' name stays Warm up.
                          ClickAndAnswer(M.ctmImagePreset3Rename, "Rename preset 3", "Warm up")
                          ClickAndAnswer(M.ctmImagePreset3Rename, "Rename preset 3", " ")
                          Assert.True(PlaylistTests.Said("Preset 'Preset 3' renamed to 'Warm up'"))
                          Assert.True(PlaylistTests.Said("Preset not renamed"))
                          Assert.Equal("Warm up", Ui(Function() M.ctmImagePreset3.Text))
                          Ui(Sub() M.ctmImagePreset3Load.PerformClick())
                          Assert.Equal(Values(3), Fades(M))
                          Assert.Equal("Warm up", FadeName(M))
                      Finally
                          ' The menu text goes back to Preset 3 so later runs start with the
                          ' default name.
                          Ui(Sub() M.ctmImagePreset3.Text = "Preset 3")
                      End Try
                      ' A common preset sets its own fades and name.
                      Ui(Sub() M.ctmImageLoadCommon2.PerformClick())
                      Assert.Equal(New Decimal() {0, 0, -0.6D, 3, 0}, Fades(M))
                      Assert.Equal("Slow in, delay instant out", FadeName(M))
                  End Sub)
    End Sub

End Class
