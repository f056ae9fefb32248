''' <summary>
''' Tests that click items on the main form's Window and Tools menus and then check the windows,
''' counts, settings and bars those clicks should change. Most tests first call Window.CloseAll so
''' new windows fill from the first slot of each kind. Checks that depend on time are split into
''' separate Ui calls with Wait pauses between them. Tests that change shared settings or the
''' edition restore them in a Finally block, so a failed assertion does not carry over into later
''' tests.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' Returns one form array per window kind. The tests read only elements 0 and 1, expecting one
    ''' click of a kind's New item to show the first and leave the second hidden.
    ''' </summary>
    Private Shared Function Kinds() As Form()()
        Return {Player, SamplePlayer, Playlist, Query, Mixer, Filter}
    End Function

    <Fact> Public Sub TheWindowMenuOpensMinimisesRestoresAndClosesEveryKind()
        Start()
        Ui(Sub()
               Window.CloseAll()
               Main.mnuWindowNewPlayer.PerformClick()
               Main.mnuWindowNewSamplePlayer.PerformClick()
               Main.mnuWindowNewPlaylist.PerformClick()
               Main.mnuWindowNewQuery.PerformClick()
               Main.mnuWindowNewQueryMixer.PerformClick()
               Main.mnuWindowNewQueryFilter.PerformClick()
               For Each Kind In Kinds()
                   Assert.True(Kind(0).Visible, Kind(0).Name)
                   Assert.False(Kind(1).Visible, Kind(1).Name)
               Next
           End Sub)
        Wait(0.5)
        ' Minimise all runs in its own Ui call, and the state checks follow only after another
        ' half-second pause.
        Ui(Sub() Main.mnuWindowMinimiseAll.PerformClick())
        Wait(0.5)
        Ui(Sub()
               For Each Kind In Kinds()
                   Assert.Equal(FormWindowState.Minimized, Kind(0).WindowState)
               Next
               Main.mnuWindowRestoreAll.PerformClick()
           End Sub)
        Wait(0.5)
        Ui(Sub()
               For Each Kind In Kinds()
                   Assert.Equal(FormWindowState.Normal, Kind(0).WindowState)
               Next
               ' After Close all, element 0 of every kind must be hidden again.
               Main.mnuWindowCloseAll.PerformClick()
               For Each Kind In Kinds()
                   Assert.False(Kind(0).Visible, Kind(0).Name)
               Next
           End Sub)
    End Sub

    <Fact> Public Sub CloseAllLeavesNoCommandWaitingForTheClosedWindows()
        Start()
        Ui(Sub()
               Window.CloseAll()
               ' Two Players and two Playlists are opened, so Close all has more than one window
               ' of each of these kinds to close.
               For i As Integer = 1 To 2
                   Main.mnuWindowNewPlayer.PerformClick()
                   Main.mnuWindowNewPlaylist.PerformClick()
               Next
               ' A closing Player tells the others, which may close next; the quit waits for every queue.
               Main.mnuWindowCloseAll.PerformClick()
               ' This is checked in the same Ui call as the click, so the queues must already be
               ' empty when PerformClick returns.
               Assert.Equal(0, Command.TotalCommandsWaiting())
           End Sub)
    End Sub

    <Fact> Public Sub NewWindowsStopAtTheEditionsLimit()
        Start()
        Ui(Sub()
               Window.CloseAll()
               Try
                   ' The Opal edition allows two Players and no Filter.
                   EditionCode = 6
                   For i As Integer = 1 To 3
                       Main.mnuWindowNewPlayer.PerformClick()
                   Next
                   Main.mnuWindowNewQueryFilter.PerformClick()
                   Assert.Equal(2, Window.CountPlayers())
                   Assert.Equal(0, Window.CountFilters())
                   ' The Trial allows every window there is, and no more.
                   EditionCode = 0
                   ' Filter.Length + 1 clicks is one more than there are filter windows, so the
                   ' last click must add nothing and the count stays at Filter.Length.
                   For i As Integer = 1 To Filter.Length + 1
                       Main.mnuWindowNewQueryFilter.PerformClick()
                   Next
                   Assert.Equal(Filter.Length, Window.CountFilters())
                   Assert.True(Window.MaxFiltersReached(False))
                   Assert.True(Edition.MaxFiltersReached(False))
               Finally
                   ' Resetting to 0 here keeps a limited edition from outliving a failed
                   ' assertion.
                   EditionCode = 0
                   Window.CloseAll()
               End Try
           End Sub)
    End Sub

    <Fact> Public Sub NextAndPreviousFocusWalkTheOpenWindowsBothWays()
        Start()
        Ui(Sub()
               Window.CloseAll()
               For i As Integer = 1 To 3
                   Main.mnuWindowNewPlaylist.PerformClick()
                   Main.mnuWindowNewQueryFilter.PerformClick()
               Next
               ' Windows 0, 1 and 2 are open: previous from 0 wraps round to 2, next goes back to 0.
               Main.mnuWindowFocusPlaylist1.PerformClick()
               ' Setting(37) holds the focused Playlist index; with windows 0 to 2 open, Previous
               ' from 0 gives 2.
               Main.mnuWindowFocusPlaylistPrevious.PerformClick()
               Assert.Equal(2, CInt(Setting(37)))
               Main.mnuWindowFocusPlaylistNext.PerformClick()
               Assert.Equal(0, CInt(Setting(37)))
               Main.mnuWindowFocusFilter1.PerformClick()
               ' Filters track focus in Setting(40) and wrap the same way: Previous from 0 with
               ' three open gives 2.
               Main.mnuWindowFocusFilterPrevious.PerformClick()
               Assert.Equal(2, CInt(Setting(40)))
               ' Active moves the active window as well as the focus.
               Main.mnuWindowActivePlaylist1.PerformClick()
               Main.mnuWindowActivePlaylistPrevious.PerformClick()
               ' Setting(31) moves to 2 along with Setting(37), so Active changes both indices.
               Assert.Equal(2, CInt(Setting(31)))
               Assert.Equal(2, CInt(Setting(37)))
               Window.CloseAll()
           End Sub)
    End Sub

    <Fact> Public Sub ToolBarStatusBarsAndBorderFollowTheirMenus()
        Start()
        ' The five settings are read inside Ui and written back in Finally, followed by SetUp and
        ' UpdateToolbar, so the form shows the restored values again.
        Dim Kept As Object() = Ui(Function() New Object() {Setting(6), Setting(7), Setting(8), Setting(9), Setting(16)})
        Try
            Ui(Sub()
                   ' With these three set to -1, the first toolbar click hides tb1 and the second
                   ' shows it again, as asserted below.
                   Setting(6) = -1 : Setting(8) = -1 : Setting(9) = -1
                   Main.mnuWindowToolBarsNewWindows.PerformClick()
                   Assert.False(Main.tb1.Visible)
                   Main.mnuWindowToolBarsNewWindows.PerformClick()
                   Assert.True(Main.tb1.Visible)
                   Main.mnuWindowStatusBarsApplication.PerformClick()
                   Assert.False(Main.sb1.Visible)
                   Main.mnuWindowShowBorder.PerformClick()
                   Assert.Equal(FormBorderStyle.None, Main.FormBorderStyle)
                   Main.mnuWindowStatusBarsProcessAlways.PerformClick()
                   Main.mnuWindowStatusBarsInfoNever.PerformClick()
               End Sub)
            ' sb4 and sb3 are checked only after this pause, unlike tb1 and sb1, which are checked
            ' straight after their clicks.
            Wait(1.5)
            Ui(Sub()
                   Assert.True(Main.sb4.Visible)
                   Assert.False(Main.sb3.Visible)
                   Main.mnuWindowStatusBarsProcessNever.PerformClick()
                   Main.mnuWindowStatusBarsInfoAlways.PerformClick()
               End Sub)
            Wait(1.5)
            Ui(Sub()
                   Assert.False(Main.sb4.Visible)
                   Assert.True(Main.sb3.Visible)
               End Sub)
        Finally
            Ui(Sub()
                   Setting(6) = Kept(0) : Setting(7) = Kept(1) : Setting(8) = Kept(2) : Setting(9) = Kept(3) : Setting(16) = Kept(4)
                   CallPrivate(Main, "SetUp")
                   CallPrivate(Main, "UpdateToolbar")
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub ToolsSequenceMakerOpens()
        Start()
        Ui(Sub()
               Main.mnuToolsSequenceMaker.PerformClick()
               ' First throws when no frmSequenceMaker is open, so the test fails if the click
               ' opened none.
               Dim Maker As Form = Application.OpenForms.OfType(Of frmSequenceMaker)().First()
               Assert.True(Maker.Visible)
               Maker.Close()
           End Sub)
    End Sub

End Class
