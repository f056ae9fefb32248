''' <summary>
''' Drives the Control menu against real Player windows through the inherited PlayerUse helpers,
''' running each piece of UI work through Ui and using Wait for timed effects. One case turns On Air
''' off, plays a dropped file, and then checks two things: the history line it writes and the Talk
''' over lowering of the Player's level, which steps down and back up over a second each way. The
''' other case opens at least three Players and links them into a ring. It then breaks the ring from
''' the last Player's toolbar and mends it with Re-link. Each case puts On Air, Talk and the links
''' back in its Finally block, so later cases start from the usual state.
''' </summary>
Public Class ControlTests
    Inherits PlayerUse

    <Fact> Public Sub OnAirAndTalkFromTheControlMenuReachThePlayersAndTheHistory()
        Start()
        Dim F As String = Wav("onair-" & Now.Ticks, 2)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, F)
        Try
            Ui(Sub()
                   Assert.True(Main.mnuControlOnAir.Checked)
                   Main.mnuControlOnAir.PerformClick()
                   ' Setting 104 follows the On Air menu item, and a click that turns it off
                   ' leaves 0 there and unpushes the toolbar button as well.
                   Assert.Equal(0, CInt(Setting(104)))
                   Assert.False(Main.mnuControlOnAir.Checked)
                   Assert.False(Main.tbbOnAir.Pushed)
                   ' Two clicks of Play/Pause start and then pause the file, so a play reaches the
                   ' history while On Air is off.
                   Click(P.tb1, P.tbbPlayPause)
                   Click(P.tb1, P.tbbPlayPause)
                   Main.mnuControlTalk.PerformClick()
                   Assert.True(Main.mnuControlTalk.Checked)
                   Assert.True(Main.tbbTalkOver.Pushed)
               End Sub)
            ' Setting 178 names the history file, which takes one bar-separated line per play; the
            ' newest line for this file must record the Player source, the Air output and OffAir.
            Assert.EndsWith("|Player|Air|OffAir|" & F, File.ReadAllLines(Setting(178)).Last(Function(L) L.EndsWith(F)))
            ' Talk lowers every Player by half, a step each tick.
            Wait(1)
            Ui(Sub()
                   Assert.Equal("50%", P.sbpSuppress.Text)
                   Main.mnuControlTalk.PerformClick()
               End Sub)
            Wait(1)
            Ui(Sub() Assert.Equal("0%", P.sbpSuppress.Text))
        Finally
            Ui(Sub()
                   ' Each setting is clicked back only where it differs, so the cleanup works
                   ' wherever the body stopped.
                   If Setting(104) = 0 Then Main.mnuControlOnAir.PerformClick()
                   If Setting(107) <> 0 Then Main.mnuControlTalk.PerformClick()
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub LinkAllPlayersMakesARingAndReLinkMendsABrokenOne()
        Start()
        Dim OpenNow As Func(Of Integer()) = Function() Enumerable.Range(0, Player.Length).Where(Function(I) Window.IsPlayerOpen(I)).ToArray()
        Dim Before As Integer() = Ui(OpenNow)
        Dim IDs As Integer() = Ui(Function()
                                      OpenPlayer()
                                      ' Tops the count up to three: with one Player open the loop
                                      ' runs for 1 and 2 and opens two more, and with three or
                                      ' more it does not run.
                                      For N As Integer = Window.CountPlayers() To 2
                                          Main.mnuWindowNewPlayer.PerformClick()
                                      Next
                                      Return OpenNow()
                                  End Function)
        Try
            Ui(Sub() Main.mnuControlLinkAllPlayers.PerformClick())
            Wait(1.5)
            Ui(Sub()
                   For N As Integer = 0 To IDs.Length - 1
                       ' Each Player should link to the next open ID, with the last wrapping to
                       ' the first; with IDs 0, 1, 2 the targets are 1, 2, 0.
                       Dim [Next] As Integer = IDs((N + 1) Mod IDs.Length)
                       Assert.Equal([Next], CInt(PlayerData(IDs(N), 36)))
                       ' The toolbar button numbers the target from one, so a link to ID 2 reads
                       ' Player 3.
                       Assert.Equal("Player " & ([Next] + 1), CType(Player(IDs(N)), frmPlayer).tbbPlayer.Text)
                   Next
                   Assert.Equal("Okay (" & IDs.Length & ")", Main.sbpPlayerLink.Text)
                   ' The last Player's Link to button moves its link on to the first's next one,
                   ' which leaves the first Player outside the ring.
                   Dim Last As frmPlayer = Player(IDs(IDs.Length - 1))
                   Click(Last.tb1, Last.tbbPlayer)
                   Assert.Equal(IDs(1), CInt(PlayerData(IDs(IDs.Length - 1), 36)))
               End Sub)
            Wait(1.5)
            Ui(Sub()
                   ' The broken Player is also numbered from one, as on the buttons.
                   Assert.Equal("Okay (" & (IDs.Length - 1) & "), Broken (" & (IDs(0) + 1) & ")", Main.sbpPlayerLink.Text)
                   Main.mnuControlReLinkPlayers.PerformClick()
               End Sub)
            Wait(1.5)
            Ui(Sub() Assert.Equal("Okay (" & IDs.Length & ")", Main.sbpPlayerLink.Text))
        Finally
            Ui(Sub()
                   For Each I In IDs.Except(Before)
                       Player(I).Close()
                   Next
                   ' Clearing every open Player's link and refreshing all toolbars leaves no ring
                   ' behind for other cases.
                   For I As Integer = 0 To Player.GetUpperBound(0)
                       If Window.IsPlayerOpen(I) Then PlayerData(I, 36) = -1
                   Next
                   Command.SendToAll("player", "UPDATETOOLBAR", "", -1)
               End Sub)
        End Try
    End Sub

End Class
