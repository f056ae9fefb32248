' Routes the main window's menu, toolbar, status bar context menu and mouse-down events to shared
' helpers that focus child windows, check user access, edit numbered settings and show help. In
' the Window menu, numbered item N maps to zero-based index N-1. The Active submenus pass True as
' the flag argument and the Focus submenus pass False. Next and Previous items share one helper
' per window type, whose second argument picks the direction. Toolbar options use three parallel
' blocks of the Setting array: button visibility at 110–117 and 126–127, key assignments 20
' higher, and text modes 40 higher. Each change is followed by UpdateToolbar, Setup or both to
' apply it, while the MouseDown handlers store a help topic in HelpTopicID for the context help
' item to read later.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '+---------------------------+
    '| Menus Event Code          |
    '+---------------------------+

    Private Sub mnuWindowFocusFilter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter2.Click
        ' Unlike the other Focus filter items, this one focuses and raises Filter(1) directly
        ' before calling Window.FocusOnFilter with index 1. Filter(1) is indexed with no check, so
        ' that slot has to hold a form when this item is used.
        Filter(1).Focus()
        Filter(1).BringToFront()
        ' The direct Focus and BringToFront calls run before FocusOnFilter, so any focus change
        ' made by FocusOnFilter comes last.
        Window.FocusOnFilter(1, False)
    End Sub
    Private Sub mnuWindowFocusFilter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter3.Click
        ' Menu item 3 maps to index 2, and each numbered item in these submenus passes its number
        ' minus one. Renumbering menu items means changing these literals too.
        Window.FocusOnFilter(2, False)
    End Sub
    Private Sub mnuWindowFocusFilter4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter4.Click
        Window.FocusOnFilter(3, False)
    End Sub
    Private Sub mnuWindowFocusFilter5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter5.Click
        Window.FocusOnFilter(4, False)
    End Sub
    Private Sub mnuWindowFocusFilter6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter6.Click
        ' The Focus filter items pass False as the second argument, the same flag the Focus Next
        ' and Previous items pass first.
        Window.FocusOnFilter(5, False)
    End Sub
    Private Sub mnuWindowFocusFilter7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter7.Click
        Window.FocusOnFilter(6, False)
    End Sub
    Private Sub mnuWindowFocusFilter8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter8.Click
        Window.FocusOnFilter(7, False)
    End Sub
    Private Sub mnuWindowFocusFilter9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter9.Click
        Window.FocusOnFilter(8, False)
    End Sub
    Private Sub mnuWindowFocusFilter10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter10.Click
        Window.FocusOnFilter(9, False)
    End Sub
    ''' <summary>
    ''' Next and Previous share FocusOnNextFilter. The second argument is False for next and True
    ''' for previous, and the first is False as in the other Focus items.
    ''' </summary>
    Private Sub mnuWindowFocusFilterNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilterNext.Click
        Window.FocusOnNextFilter(False, False)
    End Sub
    Private Sub mnuWindowFocusFilterPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilterPrevious.Click
        ' Only the second argument differs from the Next handler above.
        Window.FocusOnNextFilter(False, True)
    End Sub

    ''' <summary>
    ''' The Active submenu calls the same kind of focus helper as the Focus submenu but passes True
    ''' instead of False. Player 1 is index 0.
    ''' </summary>
    Private Sub mnuWindowActivePlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer1.Click
        Window.FocusOnPlayer(0, True)
    End Sub
    Private Sub mnuWindowActivePlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer2.Click
        Window.FocusOnPlayer(1, True)
    End Sub
    Private Sub mnuWindowActivePlayer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer3.Click
        Window.FocusOnPlayer(2, True)
    End Sub
    Private Sub mnuWindowActivePlayer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer4.Click
        Window.FocusOnPlayer(3, True)
    End Sub
    Private Sub mnuWindowActivePlayer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer5.Click
        Window.FocusOnPlayer(4, True)
    End Sub
    Private Sub mnuWindowActivePlayer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer6.Click
        Window.FocusOnPlayer(5, True)
    End Sub
    Private Sub mnuWindowActivePlayer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer7.Click
        Window.FocusOnPlayer(6, True)
    End Sub
    Private Sub mnuWindowActivePlayer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer8.Click
        Window.FocusOnPlayer(7, True)
    End Sub
    Private Sub mnuWindowActivePlayer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer9.Click
        Window.FocusOnPlayer(8, True)
    End Sub
    Private Sub mnuWindowActivePlayer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer10.Click
        ' Player 10 is the last fixed index, 9. Players beyond that are only reachable through
        ' Next and Previous.
        Window.FocusOnPlayer(9, True)
    End Sub
    Private Sub mnuWindowActivePlayerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayerNext.Click
        ' Active Next and Previous pass True first, unlike the Focus filter Next and Previous
        ' items, which pass False. The second argument again chooses previous when True.
        Window.FocusOnNextPlayer(True, False)
    End Sub
    Private Sub mnuWindowActivePlayerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayerPrevious.Click
        Window.FocusOnNextPlayer(True, True)
    End Sub

    ''' <summary>
    ''' Sample players follow the player pattern: item N goes to index N-1 with True.
    ''' </summary>
    Private Sub mnuWindowActiveSamplePlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer1.Click
        Window.FocusOnSamplePlayer(0, True)
    End Sub
    ''' <summary>
    ''' The handler's name differs from its siblings, but the Handles clause binds it to
    ''' mnuWindowActiveSamplePlayer2, and that clause is what decides which item it serves.
    ''' </summary>
    Private Sub mnuActiveSamplePlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer2.Click
        Window.FocusOnSamplePlayer(1, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer3.Click
        Window.FocusOnSamplePlayer(2, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer4.Click
        Window.FocusOnSamplePlayer(3, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer5.Click
        Window.FocusOnSamplePlayer(4, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer6.Click
        Window.FocusOnSamplePlayer(5, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer7.Click
        Window.FocusOnSamplePlayer(6, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer8.Click
        Window.FocusOnSamplePlayer(7, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer9.Click
        Window.FocusOnSamplePlayer(8, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer10.Click
        Window.FocusOnSamplePlayer(9, True)
    End Sub
    Private Sub mnuWindowActiveSamplePlayerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayerNext.Click
        ' Cycles sample players through FocusOnNextSamplePlayer, using the same argument order as
        ' the other Next handlers.
        Window.FocusOnNextSamplePlayer(True, False)
    End Sub
    Private Sub mnuWindowActiveSamplePlayerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayerPrevious.Click
        Window.FocusOnNextSamplePlayer(True, True)
    End Sub

    ''' <summary>
    ''' Playlists use FocusOnPlaylist with item N at index N-1 and the Active flag True.
    ''' </summary>
    Private Sub mnuWindowActivePlaylist1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist1.Click
        Window.FocusOnPlaylist(0, True)
    End Sub
    Private Sub mnuWindowActivePlaylist2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist2.Click
        Window.FocusOnPlaylist(1, True)
    End Sub
    Private Sub mnuWindowActivePlaylist3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist3.Click
        Window.FocusOnPlaylist(2, True)
    End Sub
    Private Sub mnuWindowActivePlaylist4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist4.Click
        Window.FocusOnPlaylist(3, True)
    End Sub
    Private Sub mnuWindowActivePlaylist5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist5.Click
        Window.FocusOnPlaylist(4, True)
    End Sub
    Private Sub mnuWindowActivePlaylist6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist6.Click
        Window.FocusOnPlaylist(5, True)
    End Sub
    Private Sub mnuWindowActivePlaylist7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist7.Click
        Window.FocusOnPlaylist(6, True)
    End Sub
    Private Sub mnuWindowActivePlaylist8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist8.Click
        Window.FocusOnPlaylist(7, True)
    End Sub
    Private Sub mnuWindowActivePlaylist9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist9.Click
        Window.FocusOnPlaylist(8, True)
    End Sub
    Private Sub mnuWindowActivePlaylist10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist10.Click
        Window.FocusOnPlaylist(9, True)
    End Sub
    Private Sub mnuWindowActivePlaylistNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylistNext.Click
        ' False as the second argument means forward, True means backward, the same as every other
        ' Next and Previous pair here.
        Window.FocusOnNextPlaylist(True, False)
    End Sub
    Private Sub mnuWindowActivePlaylistPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylistPrevious.Click
        Window.FocusOnNextPlaylist(True, True)
    End Sub

    ''' <summary>
    ''' Queries follow the same mapping, through FocusOnQuery.
    ''' </summary>
    Private Sub mnuWindowActiveQuery1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery1.Click
        Window.FocusOnQuery(0, True)
    End Sub
    Private Sub mnuWindowActiveQuery2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery2.Click
        Window.FocusOnQuery(1, True)
    End Sub
    Private Sub mnuWindowActiveQuery3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery3.Click
        Window.FocusOnQuery(2, True)
    End Sub
    Private Sub mnuWindowActiveQuery4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery4.Click
        Window.FocusOnQuery(3, True)
    End Sub
    Private Sub mnuWindowActiveQuery5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery5.Click
        Window.FocusOnQuery(4, True)
    End Sub
    Private Sub mnuWindowActiveQuery6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery6.Click
        Window.FocusOnQuery(5, True)
    End Sub
    Private Sub mnuWindowActiveQuery7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery7.Click
        Window.FocusOnQuery(6, True)
    End Sub
    Private Sub mnuWindowActiveQuery8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery8.Click
        Window.FocusOnQuery(7, True)
    End Sub
    Private Sub mnuWindowActiveQuery9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery9.Click
        Window.FocusOnQuery(8, True)
    End Sub
    Private Sub mnuWindowActiveQuery10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery10.Click
        Window.FocusOnQuery(9, True)
    End Sub
    Private Sub mnuWindowActiveQueryNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQueryNext.Click
        Window.FocusOnNextQuery(True, False)
    End Sub
    Private Sub mnuWindowActiveQueryPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQueryPrevious.Click
        Window.FocusOnNextQuery(True, True)
    End Sub

    ''' <summary>
    ''' Mixers follow the same mapping, through FocusOnMixer.
    ''' </summary>
    Private Sub mnuWindowActiveMixer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer1.Click
        Window.FocusOnMixer(0, True)
    End Sub
    Private Sub mnuWindowActiveMixer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer2.Click
        Window.FocusOnMixer(1, True)
    End Sub
    Private Sub mnuWindowActiveMixer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer3.Click
        Window.FocusOnMixer(2, True)
    End Sub
    Private Sub mnuWindowActiveMixer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer4.Click
        Window.FocusOnMixer(3, True)
    End Sub
    Private Sub mnuWindowActiveMixer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer5.Click
        Window.FocusOnMixer(4, True)
    End Sub
    Private Sub mnuWindowActiveMixer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer6.Click
        Window.FocusOnMixer(5, True)
    End Sub
    Private Sub mnuWindowActiveMixer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer7.Click
        Window.FocusOnMixer(6, True)
    End Sub
    Private Sub mnuWindowActiveMixer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer8.Click
        Window.FocusOnMixer(7, True)
    End Sub
    Private Sub mnuWindowActiveMixer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer9.Click
        Window.FocusOnMixer(8, True)
    End Sub
    Private Sub mnuWindowActiveMixer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer10.Click
        Window.FocusOnMixer(9, True)
    End Sub
    Private Sub mnuWindowActiveMixerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixerNext.Click
        Window.FocusOnNextMixer(True, False)
    End Sub
    Private Sub mnuWindowActiveMixerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixerPrevious.Click
        Window.FocusOnNextMixer(True, True)
    End Sub

    ''' <summary>
    ''' The Active filter items reach FocusOnFilter with True, whereas the Focus filter items above
    ''' reach it with False for the same indices.
    ''' </summary>
    Private Sub mnuWindowActiveFilter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter1.Click
        Window.FocusOnFilter(0, True)
    End Sub
    Private Sub mnuWindowActiveFilter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter2.Click
        Window.FocusOnFilter(1, True)
    End Sub
    Private Sub mnuWindowActiveFilter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter3.Click
        Window.FocusOnFilter(2, True)
    End Sub
    Private Sub mnuWindowActiveFilter4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter4.Click
        Window.FocusOnFilter(3, True)
    End Sub
    Private Sub mnuWindowActiveFilter5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter5.Click
        Window.FocusOnFilter(4, True)
    End Sub
    Private Sub mnuWindowActiveFilter6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter6.Click
        Window.FocusOnFilter(5, True)
    End Sub
    Private Sub mnuWindowActiveFilter7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter7.Click
        Window.FocusOnFilter(6, True)
    End Sub
    Private Sub mnuWindowActiveFilter8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter8.Click
        Window.FocusOnFilter(7, True)
    End Sub
    Private Sub mnuWindowActiveFilter9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter9.Click
        Window.FocusOnFilter(8, True)
    End Sub
    Private Sub mnuWindowActiveFilter10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter10.Click
        Window.FocusOnFilter(9, True)
    End Sub
    Private Sub mnuWindowActiveFilterNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilterNext.Click
        ' Active filter cycling passes True first, while the Focus filter Next item passes False
        ' with the same direction argument.
        Window.FocusOnNextFilter(True, False)
    End Sub
    Private Sub mnuWindowActiveFilterPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilterPrevious.Click
        Window.FocusOnNextFilter(True, True)
    End Sub

    ''' <summary>
    ''' New Query Mixer and New Query Filter open the next free mixer or filter through the same
    ''' helpers that toolbar positions 8 and 9 call. No access check is made here.
    ''' </summary>
    Private Sub mnuWindowNewQueryMixer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewQueryMixer.Click
        Call OpenNextAvailableMixer()
    End Sub
    Private Sub mnuWindowNewQueryFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewQueryFilter.Click
        Call OpenNextAvailableFilter()
    End Sub
    ''' <summary>
    ''' Each time the Active submenu opens, all six group items are hidden first and then shown only
    ''' for groups whose count is above zero. An empty group therefore never appears, and a group
    ''' that gained a window since the last opening reappears. For example, with 2 players and 0
    ''' mixers, Player is shown and Mixer stays hidden.
    ''' </summary>
    Private Sub mnuWindowActive_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActive.Popup
        mnuWindowActivePlayer.Visible = False
        mnuWindowActiveSamplePlayer.Visible = False
        mnuWindowActivePlaylist.Visible = False
        mnuWindowActiveQuery.Visible = False
        mnuWindowActiveMixer.Visible = False
        mnuWindowActiveFilter.Visible = False
        ' The counts are read fresh on every popup, so the visibility never lags behind windows
        ' opened or closed in between.
        If Window.CountPlayers() > 0 Then mnuWindowActivePlayer.Visible = True
        If Window.CountSamplePlayers() > 0 Then mnuWindowActiveSamplePlayer.Visible = True
        If Window.CountPlaylists() > 0 Then mnuWindowActivePlaylist.Visible = True
        If Window.CountQueries() > 0 Then mnuWindowActiveQuery.Visible = True
        If Window.CountMixers() > 0 Then mnuWindowActiveMixer.Visible = True
        If Window.CountFilters() > 0 Then mnuWindowActiveFilter.Visible = True
    End Sub
    ''' <summary>
    ''' Runs the same hide-then-show rebuild for the Focus submenu with the same six counts. When a
    ''' window group is added, both popups need the matching line.
    ''' </summary>
    Private Sub mnuWindowFocus_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocus.Popup
        mnuWindowFocusPlayer.Visible = False
        mnuWindowFocusSamplePlayer.Visible = False
        mnuWindowFocusPlaylist.Visible = False
        mnuWindowFocusQuery.Visible = False
        mnuWindowFocusMixer.Visible = False
        mnuWindowFocusFilter.Visible = False
        If Window.CountPlayers() > 0 Then mnuWindowFocusPlayer.Visible = True
        If Window.CountSamplePlayers() > 0 Then mnuWindowFocusSamplePlayer.Visible = True
        If Window.CountPlaylists() > 0 Then mnuWindowFocusPlaylist.Visible = True
        If Window.CountQueries() > 0 Then mnuWindowFocusQuery.Visible = True
        If Window.CountMixers() > 0 Then mnuWindowFocusMixer.Visible = True
        If Window.CountFilters() > 0 Then mnuWindowFocusFilter.Visible = True
    End Sub

    Private Sub mnuSettingsUserControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettingsUserControl.Click
        ' Access ID 19 is checked first. On refusal the handler exits before any progress text is
        ' shown, so no Proc.Hide call is left unpaired.
        If User.CheckAccess(19, "view the User Control window") = False Then Exit Sub
        Proc.Show("Opening User Control Window")
        ' DoEvents processes pending window messages so the progress text is drawn before
        ' UserControl.Show runs on the same thread.
        Application.DoEvents()
        UserControl.Show()
        ' Hide receives the same text that was given to Show, which pairs the two calls.
        Proc.Hide("Opening User Control Window")
    End Sub
    Private Sub mnuSettingsPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettingsPreferences.Click
        ' Uses the same check, progress, DoEvents, show and hide sequence as User Control, with
        ' access ID 43.
        If User.CheckAccess(43, "open the Preferences Window") = False Then Exit Sub
        Proc.Show("Opening Preferences Window")
        Application.DoEvents()
        Preferences.Show()
        Proc.Hide("Opening Preferences Window")
    End Sub

    '+------------------------------+
    '| Toolbar Event Code           |
    '+------------------------------+

    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        ' Only IDs 128 (key assignments) and 129 (button show/hide) have prompts. Any other ID
        ' returns False without consulting User.CheckAccess, so a caller passing a different ID is
        ' always refused.
        If AccessID = 128 Then
            CheckTBAccess = User.CheckAccess(AccessID, "change the Main tool bar keyboard assignments")
        ElseIf AccessID = 129 Then
            CheckTBAccess = User.CheckAccess(AccessID, "show/hide the tool bar button on the Main tool bar")
        Else
            CheckTBAccess = False
        End If
    End Function
    Private Sub ctmtb1KeyDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyDefaults.Click
        ' Resetting all keys needs the key-assignment access, 128.
        If CheckTBAccess(128) = False Then Exit Sub
        Dim n As Integer
        ' Settings 130–149 hold the toolbar key assignments, and the buttons in this file use
        ' 130–137 and 146–147 of that block.
        For n = 130 To 149
            ' The old key is released before the setting is overwritten, because once the
            ' assignment runs the old value is lost. A value of 0 or below counts as no key, so
            ' nothing is released for it. For example, if Setting(132) is 5 and Def(132) is 7, key
            ' 5 is unreserved, the setting becomes 7 and key 7 is reserved.
            If Setting(n) > 0 Then KeyControl.UnreserveKey(Setting(n))
            Setting(n) = Def(n)
            ' Reserving Def(n) keeps KeyControl's reserved keys matching the values just written.
            KeyControl.ReserveKey(Def(n))
        Next n
        ' UpdateToolbar runs once after the whole loop rather than per setting.
        UpdateToolbar()
        Info.QueueMessage("Main toolbar keyboard assignments reset to defaults", 246)
    End Sub
    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        ' Text-mode changes check access ID 130 directly instead of going through CheckTBAccess,
        ' which only handles 128 and 129.
        If User.CheckAccess(130, "change the tool bar button text modes on the Main tool bar") = False Then Exit Sub
        Dim n As Integer
        ' Settings 150–169 form the text-mode block, each 40 above its button's visibility
        ' setting. ClickButtonOnToolBar steps 150–157, 166 and 167 one at a time.
        For n = 150 To 169
            Setting(n) = Def(n)
        Next n
        UpdateToolbar()
        Info.QueueMessage("Main toolbar buttons set to default text mode", 105)
    End Sub
    Private Sub ctmtb1KeyOnAir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyOnAir.Click
        If CheckTBAccess(128) = False Then Exit Sub
        ' On Air's key is setting 130, which is 20 above its visibility setting 110 and 20 below
        ' its text mode 150. The string is the label passed along to CallKeySelect.
        CallKeySelect(130, "on air")
    End Sub
    Private Sub ctmtb1KeyTalkOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyTalkOver.Click
        If CheckTBAccess(128) = False Then Exit Sub
        ' Talkover uses 131, the next slot in the key block, matching visibility 111.
        CallKeySelect(131, "talkover")
    End Sub
    Private Sub ctmtb1KeyPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyPlayer.Click
        If CheckTBAccess(128) = False Then Exit Sub
        ' From here through Filter, the keys run 132–137 in the same order as the toolbar
        ' positions 4–9.
        CallKeySelect(132, "new player")
    End Sub
    Private Sub ctmtb1KeySamplePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeySamplePlayer.Click
        If CheckTBAccess(128) = False Then Exit Sub
        CallKeySelect(133, "new sample player")
    End Sub
    Private Sub ctmtb1KeyPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyPlaylist.Click
        If CheckTBAccess(128) = False Then Exit Sub
        CallKeySelect(134, "new playlist")
    End Sub
    Private Sub ctmtb1KeyQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyQuery.Click
        If CheckTBAccess(128) = False Then Exit Sub
        CallKeySelect(135, "new query")
    End Sub
    Private Sub ctmtb1KeyMixer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyMixer.Click
        If CheckTBAccess(128) = False Then Exit Sub
        CallKeySelect(136, "new mixer")
    End Sub
    Private Sub ctmtb1KeyFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyFilter.Click
        If CheckTBAccess(128) = False Then Exit Sub
        CallKeySelect(137, "new filter")
    End Sub
    Private Sub ctmtb1LinkAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1LinkAllPlayers.Click
        If CheckTBAccess(128) = False Then Exit Sub
        ' Link all Players uses 146, matching visibility 126 and text mode 166, so the link
        ' buttons sit 16 slots after the run that ends at Filter.
        CallKeySelect(146, "link all Players")
    End Sub
    Private Sub ctmtb1ReLinkAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ReLinkAllPlayers.Click
        If CheckTBAccess(128) = False Then Exit Sub
        ' Re-link uses 147, paired with 127 and 167.
        CallKeySelect(147, "re-link Players")
    End Sub
    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If User.CheckAccess(130, "change the tool bar button text modes on the Main tool bar") = False Then Exit Sub
        ' Setting(105) is the edit-text-mode switch read by ClickButtonOnToolBar. Toggling it
        ' changes what every toolbar click does until it is toggled back.
        Setting(105) = Processor.ChangeBooleanValue(Setting(105))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsOnAir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsOnAir.Click
        If CheckTBAccess(129) = False Then Exit Sub
        ' Each Buttons item flips one visibility setting through Processor.ChangeBooleanValue and
        ' then redraws. On Air uses 110, and the run continues to 117 for Filter.
        Setting(110) = Processor.ChangeBooleanValue(Setting(110))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsTalkOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsTalkOver.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(111) = Processor.ChangeBooleanValue(Setting(111))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPlayer.Click
        If CheckTBAccess(129) = False Then Exit Sub
        ' The Player button's visibility is 112, two above On Air, following the same order as the
        ' key block.
        Setting(112) = Processor.ChangeBooleanValue(Setting(112))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsSamplePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsSamplePlayer.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(113) = Processor.ChangeBooleanValue(Setting(113))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPlaylist.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(114) = Processor.ChangeBooleanValue(Setting(114))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsQuery.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(115) = Processor.ChangeBooleanValue(Setting(115))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsMixer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsMixer.Click
        If CheckTBAccess(129) = False Then Exit Sub
        ' The Mixer button uses 116, matching key 136 and text mode 156.
        Setting(116) = Processor.ChangeBooleanValue(Setting(116))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsFilter.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(117) = Processor.ChangeBooleanValue(Setting(117))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsLinkAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsLinkAllPlayers.Click
        If CheckTBAccess(129) = False Then Exit Sub
        ' The link buttons jump to 126 and 127, breaking the consecutive run so that they line up
        ' with keys 146–147 and text modes 166–167.
        Setting(126) = Processor.ChangeBooleanValue(Setting(126))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsReLinkPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsReLinkPlayers.Click
        If CheckTBAccess(129) = False Then Exit Sub
        Setting(127) = Processor.ChangeBooleanValue(Setting(127))
        UpdateToolbar()
    End Sub
    ''' <summary>
    ''' PI is the button's zero-based position in tb1.Buttons. Positions not listed, such as 1, 3
    ''' and 10, match no branch, so they do nothing except trigger UpdateToolbar in edit mode.
    ''' </summary>
    Private Sub ClickButtonOnToolBar(ByVal PI As Integer)
        ' Any nonzero Setting(105) means edit mode. A click then advances that button's text-mode
        ' setting through IncrementSetting instead of performing the action, and the toolbar is
        ' redrawn.
        If Setting(105) <> 0 Then 'edit button text mode via toolbar
            If PI = 0 Then
                ' Positions map to text-mode settings as follows: 0 to 150, 2 to 151, 4–9 to
                ' 152–157, and 11–12 to 166–167. For example, clicking position 6, the playlist
                ' button, advances setting 154.
                IncrementSetting(150)
            ElseIf PI = 2 Then
                IncrementSetting(151)
            ElseIf PI = 4 Then
                IncrementSetting(152)
            ElseIf PI = 5 Then
                IncrementSetting(153)
            ElseIf PI = 6 Then
                IncrementSetting(154)
            ElseIf PI = 7 Then
                IncrementSetting(155)
            ElseIf PI = 8 Then
                IncrementSetting(156)
            ElseIf PI = 9 Then
                IncrementSetting(157)
            ElseIf PI = 11 Then
                ' Position 11 skips to 166, the text mode of the link-all button, matching the gap
                ' in the other blocks.
                IncrementSetting(166)
            ElseIf PI = 12 Then
                IncrementSetting(167)
            End If
            ' The redraw runs for every edit-mode click, including positions that changed nothing.
            UpdateToolbar()
        Else
            ' Normal mode performs the button's action. On Air, Talkover and the two link buttons
            ' make their own access checks here, while the open-next buttons make no check in this
            ' method.
            If PI = 0 Then
                If User.CheckAccess(117, "enable or disable the On Air status") = False Then Exit Sub
                ' The button's Pushed state is converted with Val and stored in Setting(104), then
                ' Setup applies it. The access check comes first, so a refused user leaves
                ' Setting(104) unchanged.
                Setting(104) = Val(tbbOnAir.Pushed)
                Setup()
            ElseIf PI = 2 Then
                If User.CheckAccess(118, "enable or disable the Talkover status") = False Then Exit Sub
                ' Talkover follows the same pattern, storing its pushed state in Setting(107)
                ' under access ID 118.
                Setting(107) = Val(tbbTalkOver.Pushed)
                Setup()
            ElseIf PI = 4 Then
                ' Positions 4–9 open the next available window of each type, in the same order as
                ' the key and visibility blocks: player, sample player, playlist, query, mixer,
                ' filter.
                OpenNextAvailablePlayer()
            ElseIf PI = 5 Then
                OpenNextAvailableSamplePlayer()
            ElseIf PI = 6 Then
                OpenNextAvailablePlaylist()
            ElseIf PI = 7 Then
                OpenNextAvailableQuery()
            ElseIf PI = 8 Then
                OpenNextAvailableMixer()
            ElseIf PI = 9 Then
                OpenNextAvailableFilter()
            ElseIf PI = 11 Then
                If User.CheckAccess(119, "link all Players") = False Then Exit Sub
                ' Link all passes False and re-link passes True as the first argument to
                ' MediaControl.LinkPlayers. Both pass -1 as the second.
                MediaControl.LinkPlayers(False, -1)
            ElseIf PI = 12 Then
                If User.CheckAccess(120, "re-link Players") = False Then Exit Sub
                MediaControl.LinkPlayers(True, -1)
            End If
        End If
    End Sub
    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        Dim PI As Integer
        ' IndexOf returns the clicked button's position, which ClickButtonOnToolBar maps to
        ' actions. Inserting or reordering buttons in tb1 shifts every position, so the mapping
        ' there has to follow.
        PI = tb1.Buttons.IndexOf(e.Button)
        Call ClickButtonOnToolBar(PI)
    End Sub
    Private Sub ctmtb1Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Hide.Click
        ' Hiding writes 0 to Setting(6). Both UpdateToolbar and Setup then run so the toolbar and
        ' the window layout reflect the change.
        If User.CheckAccess(131, "show/hide the Main tool bar") = False Then Exit Sub
        Setting(6) = 0
        UpdateToolbar()
        Setup()
    End Sub
    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If User.CheckAccess(15, "change the size of the fonts on the Main window") = False Then Exit Sub
        ' The font size lives in Setting(25) and moves by FontMove. The bound is tested before the
        ' step, so an increase happens whenever the size is still below FontMax.
        If Setting(25) >= FontMax Then Exit Sub
        Setting(25) += FontMove
        Setup()
    End Sub
    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If User.CheckAccess(15, "change the size of the fonts on the Main window") = False Then Exit Sub
        ' Mirrors the increase: the step is taken whenever the size is still above FontMin.
        If Setting(25) <= FontMin Then Exit Sub
        Setting(25) -= FontMove
        Setup()
    End Sub
    Private Sub ctmtb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If User.CheckAccess(15, "change the style of the fonts on the Main window") = False Then Exit Sub
        ' Any value other than 1 becomes 1, so an unexpected value in Setting(26) turns bold on.
        If Setting(26) = Int(1) Then
            Setting(26) = Int(0)
        Else
            Setting(26) = Int(1)
        End If
        ' Font changes go through Setup rather than UpdateToolbar, since they affect the whole
        ' Main window.
        Setup()
    End Sub
    Private Sub ctmtb1Wrappable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        If User.CheckAccess(132, "change the Main tool bar wrappable status") = False Then Exit Sub
        ' Wrappable toggles Setting(203) and needs only UpdateToolbar.
        Setting(203) = Processor.ChangeBooleanValue(Setting(203))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If User.CheckAccess(15, "change the size of the fonts on the Main window") = False Then Exit Sub
        ' Restores Setting(25) from Def(25) whatever its current value, without the FontMin and
        ' FontMax tests.
        Setting(25) = Def(25)
        Setup()
    End Sub

    '+-------------------------------+
    '| StatusBar Event Code          |
    '+-------------------------------+

    Private Sub ShowError(ByVal Message As String, ByVal ErrHelpTopicID As Integer)
        ' The message and topic are written to the shared fields ErrorMessage and ErrorHelpTopicID
        ' before the new frmError is shown, so they already hold this error's values when it
        ' opens.
        Dim msg As New frmError
        ErrorMessage = Message
        ErrorHelpTopicID = ErrHelpTopicID
        ' The error is logged before any form changes, so the log entry exists even if showing the
        ' error form fails.
        DebugControl.LogError(Message, ErrHelpTopicID)
        msg.Show()
        msg.BringToFront()
        ' The main form is hidden after the error form is shown and raised, leaving frmError as
        ' the visible window.
        Me.Hide()
    End Sub
    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        ' Each context menu's Help item opens a fixed topic number: 941 for this status bar panel.
        UserHelp.ShowHelp(941)
    End Sub
    Private Sub ctmsb3Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3Help.Click
        ' A different status bar panel's context menu opens topic 911.
        UserHelp.ShowHelp(911)
    End Sub
    Private Sub ctmsb4Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4Help.Click
        UserHelp.ShowHelp(921)
    End Sub
    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        ' The toolbar context menu's Help item opens topic 931.
        UserHelp.ShowHelp(931)
    End Sub
    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        ' The help-only item uses HelpTopicID, the value last set by one of the MouseDown handlers
        ' below, so it shows help for the most recently pressed control.
        UserHelp.ShowHelp(HelpTopicID)
    End Sub
    Private Sub mnuWindowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowHelp.Click
        ' The Window menu's Help item always opens topic 212, independent of HelpTopicID.
        UserHelp.ShowHelp(212)
    End Sub

    '+--------------------------------+
    '| Help Selection Event           |
    '+--------------------------------+

    Private Sub chkEULAAgree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkEULAAgree.MouseDown
        ' All four EULA controls set topic 222, so help requested from any of them opens the same
        ' topic.
        HelpTopicID = 222
    End Sub
    Private Sub cmdContinue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdContinue.MouseDown
        HelpTopicID = 222
    End Sub
    Private Sub cmdReject_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdReject.MouseDown
        HelpTopicID = 222
    End Sub
    Private Sub rtbEULA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbEULA.MouseDown
        HelpTopicID = 222
    End Sub

    ''' <summary>
    ''' The remaining start-up controls each set their own topic: 216 for the warning label, 219 for
    ''' the logo, 218 for the load label, and 224 for the load progress bar.
    ''' </summary>
    Private Sub lblWarning_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblWarning.MouseDown
        HelpTopicID = 216
    End Sub
    Private Sub picLogo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseDown
        HelpTopicID = 219
    End Sub
    Private Sub lblAppLoad_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAppLoad.MouseDown
        HelpTopicID = 218
    End Sub
    Private Sub prgAppLoad_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles prgAppLoad.MouseDown
        ' Because these are MouseDown handlers, the topic changes as soon as a mouse button is
        ' pressed on the control. Right-clicking a control to reach a context menu therefore sets
        ' its topic first.
        HelpTopicID = 224
    End Sub
End Class
