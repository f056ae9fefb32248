' Handles the player window's menu items and check boxes, each storing one setting in the shared
' PlayerData table at row WindowID and then calling the refresh routines that depend on it. Most
' click handlers first call User.CheckAccess with a secure object and a reason text, and leave
' untouched when it returns False. Numbered menu items map to zero-based indexes: item N stores
' N-1, and the None items store -1. The Popup handlers recompute which numbered items are shown
' each time a menu opens, from Window's open-state checks or from settings, so a click can only
' pick an index that was listed.
Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region " Code Added by the MDI Form Designer "

    ''' <summary>
    ''' Presets the rate to 32; the value is written into PlayerData before the refresh calls, so
    ''' UpdateSliders, UpdateToolBar and SetMediaFactors all run after the new rate is stored, in
    ''' that order.
    ''' </summary>
    Private Sub ctmToolRate32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolRate32.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerRateSet, "change a Player's rate or rate factor") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.Rate) = 32
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub
    ''' <summary>
    ''' Grows the label font by FontMove. The limit is tested before the step, so a size at or above
    ''' FontMax is left alone, while a size just below it still takes a full FontMove step.
    ''' </summary>
    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.lblFontSize) >= FontMax Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.lblFontSize) += FontMove
        ' SetUp runs before PositionAndSizeObjects, so the controls are rearranged only after the
        ' new font value has been applied.
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Shrinks the label font by FontMove. This mirrors the increase handler, with FontMin checked
    ''' before the step is taken.
    ''' </summary>
    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.lblFontSize) <= FontMin Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.lblFontSize) -= FontMove
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Toggles the label font style between 1 and 0. A stored 1 becomes 0 and any other value
    ''' becomes 1. The check uses the PlayerFontSize secure object, so one permission covers both
    ''' the size and the style.
    ''' </summary>
    Private Sub ctmtb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font style") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.lblFontStyle) = Int(1) Then
            PlayerData(WindowID, enumPlayerDataItems.lblFontStyle) = Int(0)
        Else
            PlayerData(WindowID, enumPlayerDataItems.lblFontStyle) = Int(1)
        End If
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Restores the label font size from PlayerDataDef, the per-item default table. No
    ''' FontMin/FontMax test is made here, so the default is used as it stands.
    ''' </summary>
    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.lblFontSize) = PlayerDataDef(enumPlayerDataItems.lblFontSize)
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub

#End Region

#Region " Code Added by the MDI Form Designer for specific control groups"

    ''' <summary>
    ''' Clears the playlist choice by storing -1. Unlike the numbered items, it does not call
    ''' LoadNextIfEmpty, so nothing is loaded when the link is removed.
    ''' </summary>
    Private Sub ctmToolPlaylistNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylistNone.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = -1
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Menu item 1 selects playlist index 0. LoadNextIfEmpty runs after the index is stored and
    ''' before the tool bar is refreshed, so the tool bar is redrawn after any load has happened.
    ''' </summary>
    Private Sub ctmToolPlaylist1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist1.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 0
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Same pattern as the first playlist item, with menu item 2 storing playlist index 1.
    ''' </summary>
    Private Sub ctmToolPlaylist2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist2.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 1
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist3.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 2
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist4.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 3
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist5.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 4
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist6.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 5
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist7.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 6
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist8.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 7
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist9.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 8
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    Private Sub ctmToolPlaylist10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist10.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeSource, "change the media source of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.PlaylistID) = 9
        LoadNextIfEmpty()
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Runs each time the playlist menu opens. Item k is shown only when Window.IsPlaylistOpen(k-1)
    ''' is True; for example, if only playlists 0 and 3 are open, items 1 and 4 are shown. The None
    ''' item is not touched here, so it stays available.
    ''' </summary>
    Private Sub ctmToolPlaylist_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolPlaylist.Popup
        ctmToolPlaylist1.Visible = Window.IsPlaylistOpen(0)
        ctmToolPlaylist2.Visible = Window.IsPlaylistOpen(1)
        ctmToolPlaylist3.Visible = Window.IsPlaylistOpen(2)
        ctmToolPlaylist4.Visible = Window.IsPlaylistOpen(3)
        ctmToolPlaylist5.Visible = Window.IsPlaylistOpen(4)
        ctmToolPlaylist6.Visible = Window.IsPlaylistOpen(5)
        ctmToolPlaylist7.Visible = Window.IsPlaylistOpen(6)
        ctmToolPlaylist8.Visible = Window.IsPlaylistOpen(7)
        ctmToolPlaylist9.Visible = Window.IsPlaylistOpen(8)
        ctmToolPlaylist10.Visible = Window.IsPlaylistOpen(9)
    End Sub

    ''' <summary>
    ''' Clears the mixer allocation by storing -1. Mixer handlers only store the index and refresh
    ''' the tool bar; they call no load or allocation routine.
    ''' </summary>
    Private Sub ctmToolMixerNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixerNone.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = -1
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Menu item 1 selects mixer index 0; the other numbered mixer items follow the same N-1
    ''' mapping.
    ''' </summary>
    Private Sub ctmToolMixer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer1.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 0
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer2.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 1
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer3.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 2
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer4.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 3
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer5.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 4
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer6.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 5
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer7.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 6
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer8.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 7
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer9.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 8
        UpdateToolBar()
    End Sub
    Private Sub ctmToolMixer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolMixer10.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeMixer, "change the allocated mixer of a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.MixerID) = 9
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Runs each time the mixer menu opens. Item k is shown only when Window.IsMixerOpen(k-1) is
    ''' True, and the None item is left as it is.
    ''' </summary>
    Private Sub ctmToolMixer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolMixer.Popup
        ctmToolMixer1.Visible = Window.IsMixerOpen(0)
        ctmToolMixer2.Visible = Window.IsMixerOpen(1)
        ctmToolMixer3.Visible = Window.IsMixerOpen(2)
        ctmToolMixer4.Visible = Window.IsMixerOpen(3)
        ctmToolMixer5.Visible = Window.IsMixerOpen(4)
        ctmToolMixer6.Visible = Window.IsMixerOpen(5)
        ctmToolMixer7.Visible = Window.IsMixerOpen(6)
        ctmToolMixer8.Visible = Window.IsMixerOpen(7)
        ctmToolMixer9.Visible = Window.IsMixerOpen(8)
        ctmToolMixer10.Visible = Window.IsMixerOpen(9)
    End Sub

    ''' <summary>
    ''' Link changes are passed to ChangePlayerLink rather than written to PlayerData here. -1 means
    ''' no link, and item N passes N-1.
    ''' </summary>
    Private Sub ctmToolPlayerNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayerNone.Click
        ChangePlayerLink(-1)
    End Sub
    ''' <summary>
    ''' Menu item 1 links to player index 0.
    ''' </summary>
    Private Sub ctmToolPlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer1.Click
        ChangePlayerLink(0)
    End Sub
    Private Sub ctmToolPlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer2.Click
        ChangePlayerLink(1)
    End Sub
    Private Sub ctmToolPlayer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer3.Click
        ChangePlayerLink(2)
    End Sub
    Private Sub ctmToolPlayer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer4.Click
        ChangePlayerLink(3)
    End Sub
    Private Sub ctmToolPlayer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer5.Click
        ChangePlayerLink(4)
    End Sub
    Private Sub ctmToolPlayer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer6.Click
        ChangePlayerLink(5)
    End Sub
    Private Sub ctmToolPlayer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer7.Click
        ChangePlayerLink(6)
    End Sub
    Private Sub ctmToolPlayer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer8.Click
        ChangePlayerLink(7)
    End Sub
    Private Sub ctmToolPlayer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer9.Click
        ChangePlayerLink(8)
    End Sub
    Private Sub ctmToolPlayer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPlayer10.Click
        ChangePlayerLink(9)
    End Sub
    ''' <summary>
    ''' Every numbered item is hidden first, so an item whose player has closed since the last popup
    ''' does not stay visible from before.
    ''' </summary>
    Private Sub ctmToolPlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolPlayer.Popup
        'option at index 0 is always there, so that -1/No Link is always available as a choice, 
        'so the rest of the available options go from 1 to 10 in the menu
        ctmToolPlayer1.Visible = False
        ctmToolPlayer2.Visible = False
        ctmToolPlayer3.Visible = False
        ctmToolPlayer4.Visible = False
        ctmToolPlayer5.Visible = False
        ctmToolPlayer6.Visible = False
        ctmToolPlayer7.Visible = False
        ctmToolPlayer8.Visible = False
        ctmToolPlayer9.Visible = False
        ctmToolPlayer10.Visible = False
        ' The item matching this window's own WindowID is skipped and stays hidden, so a player is
        ' never offered itself. For example, with WindowID 3, ctmToolPlayer4 stays hidden even
        ' though player 3 is open.
        If WindowID <> 0 Then ctmToolPlayer1.Visible = Window.IsPlayerOpen(0)
        If WindowID <> 1 Then ctmToolPlayer2.Visible = Window.IsPlayerOpen(1)
        If WindowID <> 2 Then ctmToolPlayer3.Visible = Window.IsPlayerOpen(2)
        If WindowID <> 3 Then ctmToolPlayer4.Visible = Window.IsPlayerOpen(3)
        If WindowID <> 4 Then ctmToolPlayer5.Visible = Window.IsPlayerOpen(4)
        If WindowID <> 5 Then ctmToolPlayer6.Visible = Window.IsPlayerOpen(5)
        If WindowID <> 6 Then ctmToolPlayer7.Visible = Window.IsPlayerOpen(6)
        If WindowID <> 7 Then ctmToolPlayer8.Visible = Window.IsPlayerOpen(7)
        If WindowID <> 8 Then ctmToolPlayer9.Visible = Window.IsPlayerOpen(8)
        If WindowID <> 9 Then ctmToolPlayer10.Visible = Window.IsPlayerOpen(9)
    End Sub

    ''' <summary>
    ''' Builds each output item's caption from its name setting plus a one-based number in brackets.
    ''' For example, a stored name for output 1 is shown followed by " [1]", while the item itself
    ''' stores OutputID 0 when clicked.
    ''' </summary>
    Private Sub ctmToolOutput_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolOutput.Popup
        ctmToolOutput1.Text = Setting(enumSettings.Output1Name) & " [1]"
        ctmToolOutput2.Text = Setting(enumSettings.Output2Name) & " [2]"
        ctmToolOutput3.Text = Setting(enumSettings.Output3Name) & " [3]"
        ctmToolOutput4.Text = Setting(enumSettings.Output4Name) & " [4]"
        ctmToolOutput5.Text = Setting(enumSettings.Output5Name) & " [5]"
        ctmToolOutput6.Text = Setting(enumSettings.Output6Name) & " [6]"
        ctmToolOutput7.Text = Setting(enumSettings.Output7Name) & " [7]"
        ctmToolOutput8.Text = Setting(enumSettings.Output8Name) & " [8]"
        ctmToolOutput9.Text = Setting(enumSettings.Output9Name) & " [9]"
        ctmToolOutput10.Text = Setting(enumSettings.Output10Name) & " [10]"
        ' Int of the stored show setting is converted to the Boolean Visible property. Zero hides
        ' the item and any non-zero whole number shows it.
        ctmToolOutput1.Visible = Int(Setting(enumSettings.Output1Show))
        ctmToolOutput2.Visible = Int(Setting(enumSettings.Output2Show))
        ctmToolOutput3.Visible = Int(Setting(enumSettings.Output3Show))
        ctmToolOutput4.Visible = Int(Setting(enumSettings.Output4Show))
        ctmToolOutput5.Visible = Int(Setting(enumSettings.Output5Show))
        ctmToolOutput6.Visible = Int(Setting(enumSettings.Output6Show))
        ctmToolOutput7.Visible = Int(Setting(enumSettings.Output7Show))
        ctmToolOutput8.Visible = Int(Setting(enumSettings.Output8Show))
        ctmToolOutput9.Visible = Int(Setting(enumSettings.Output9Show))
        ctmToolOutput10.Visible = Int(Setting(enumSettings.Output10Show))
    End Sub

    ''' <summary>
    ''' Stores output index 0 and then calls SetOutputDevice(True). The call is given no device
    ''' number, so OutputID is written before it is made; the tool bar is refreshed last.
    ''' </summary>
    Private Sub ctmToolOutput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput1.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 0
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Same pattern as the first output item, with menu item 2 storing output index 1.
    ''' </summary>
    Private Sub ctmToolOutput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput2.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 1
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput3.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 2
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput4.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 3
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput5.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 4
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput6.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 5
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput7.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 6
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput8.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 7
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput9.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 8
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub
    Private Sub ctmToolOutput10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolOutput10.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerChangeOutput, "change the output device in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.OutputID) = 9
        SetOutputDevice(True)
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Presets the tempo to 50 and then refreshes sliders, tool bar and media factors, in the same
    ''' order as the rate presets.
    ''' </summary>
    Private Sub ctmToolTempo50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolTempo50.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerTempoSet, "change a Player's tempo or tempo factor") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.Tempo) = 50
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub
    ''' <summary>
    ''' Presets the pitch to 50 behind the pitch permission, using the same write-then-refresh
    ''' order.
    ''' </summary>
    Private Sub ctmToolPitch50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPitch50.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerPitchSet, "change a Player's pitch or pitch factor") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.Pitch) = 50
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub
    ''' <summary>
    ''' Presets the rate to 50 behind the rate permission, using the same order as the 32 preset.
    ''' </summary>
    Private Sub ctmToolRate50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolRate50.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerRateSet, "change a Player's rate or rate factor") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.Rate) = 50
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    ''' <summary>
    ''' Flips the stored rewind-button flag through Processor.ChangeBooleanValue and only redraws
    ''' the tool bar. No access check is made in this handler.
    ''' </summary>
    Private Sub ctmtb1ButtonsPlayRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPlayRewind.Click
        PlayerData(WindowID, enumPlayerDataItems.RewindButton) = Processor.ChangeBooleanValue(PlayerData(WindowID, enumPlayerDataItems.RewindButton))
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Flips the fast-forward button flag the same way as the rewind button.
    ''' </summary>
    Private Sub ctmtb1ButtonsPlayFastForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPlayFastForward.Click
        PlayerData(WindowID, enumPlayerDataItems.FastFwdButton) = Processor.ChangeBooleanValue(PlayerData(WindowID, enumPlayerDataItems.FastFwdButton))
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Pairs each tool-bar secure object with its own reason text for User.CheckAccess. Any other
    ''' AccessID reaches End Function without a Return, so the function yields the Boolean default
    ''' of False and the caller treats it as access denied.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        Select Case AccessID
            Case enumSecureObjects.PlayerKeyMapping : Return User.CheckAccess(AccessID, "change the keyboard assignments on the Player tool bar")
            Case enumSecureObjects.PlayerToolbarButtons : Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Player tool bar")
        End Select
    End Function
    ''' <summary>
    ''' Resets the keyboard assignments held in PlayerData slots 80 to 99, twenty slots in all, to
    ''' their defaults. The slots are used here as item numbers rather than named enumeration
    ''' members.
    ''' </summary>
    Private Sub ctmtb1SetAllToDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllToDefaults.Click
        If CheckTBAccess(enumSecureObjects.PlayerKeyMapping) = False Then Exit Sub
        For a As Integer = 80 To 99
            ' The key currently held by the slot is unreserved before the default is written, and
            ' the default is reserved after. This keeps KeyControl's reservations matching the
            ' table. Values of 0 or below mean no key and are neither released nor reserved.
            If PlayerData(WindowID, a) > 0 Then KeyControl.UnreserveKey(PlayerData(WindowID, a))
            PlayerData(WindowID, a) = PlayerDataDef(a)
            If PlayerDataDef(a) > 0 Then KeyControl.ReserveKey(PlayerDataDef(a))
        Next
        UpdateToolBar()
        ' WindowID is zero-based, so 1 is added for the message. For example, WindowID 0 reports
        ' as "Player 1".
        Info.QueueMessage("Player " & CStr(WindowID + 1) & " keyboard assignments reset to defaults", modEnumerations.enumMsgAudience.Events)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Toggles whether tool-bar buttons show their titles, through the same ChangeBooleanValue flip
    ''' as the button flags, but this one is protected by the tool-bar text permission.
    ''' </summary>
    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerToolbarText, "change the tool bar button text mode on a Player tool bar") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.btnTittleShow) = Processor.ChangeBooleanValue(PlayerData(WindowID, enumPlayerDataItems.btnTittleShow))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' The second status bar forwards drops to the first status bar's handler, passing its own
    ''' sender and event args, so both bars handle drops the same way.
    ''' </summary>
    Private Sub sb2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles sb2.DragDrop
        sb1_DragDrop(sender, e)
    End Sub
    ''' <summary>
    ''' The drag-enter event is forwarded in the same way, so sb2 accepts the same drag effects as
    ''' sb1.
    ''' </summary>
    Private Sub sb2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles sb2.DragEnter
        sb1_DragEnter(sender, e)
    End Sub
    ''' <summary>
    ''' Hides the status bars by storing 0 in StatusBarDisplay. UpdateStatusBars runs before SetUp,
    ''' so SetUp works with the bars already updated.
    ''' </summary>
    Private Sub ctmsb2HideMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2HideMe.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerShowStatusBar, "hide a Status Bar in a Player Window") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.StatusBarDisplay) = 0
        UpdateStatusBars()
        SetUp()
    End Sub
    ''' <summary>
    ''' Status-bar counterpart of the label font increase. It works on sb2FontSize but shares
    ''' FontMax and FontMove, and the limit is tested before the step.
    ''' </summary>
    Private Sub ctmsb2FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeIncrease.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.sb2FontSize) >= FontMax Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.sb2FontSize) += FontMove
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Restores sb2FontSize from PlayerDataDef without a range check, like the label default.
    ''' </summary>
    Private Sub ctmsb2FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeDefault.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.sb2FontSize) = PlayerDataDef(enumPlayerDataItems.sb2FontSize)
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Status-bar counterpart of the label font decrease, with FontMin tested before subtracting
    ''' FontMove.
    ''' </summary>
    Private Sub ctmsb2FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeDecrease.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font size") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.sb2FontSize) <= FontMin Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.sb2FontSize) -= FontMove
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Toggles sb2FontStyle between 1 and 0. Any value other than 1 becomes 1, and the check uses
    ''' the same PlayerFontSize object as the label style.
    ''' </summary>
    Private Sub ctmsb2FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontBold.Click
        If User.CheckAccess(modEnumerations.enumSecureObjects.PlayerFontSize, "change a Player's font style") = False Then Exit Sub
        If PlayerData(WindowID, enumPlayerDataItems.sb2FontStyle) = Int(1) Then
            PlayerData(WindowID, enumPlayerDataItems.sb2FontStyle) = Int(0)
        Else
            PlayerData(WindowID, enumPlayerDataItems.sb2FontStyle) = Int(1)
        End If
        SetUp()
        PositionAndSizeObjects()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Skipped while FormLoading is True, so setting the check box during form load neither writes
    ''' PlayerData nor triggers a relayout. Afterwards, the checked state is stored as a number
    ''' through Val and the layout is recomputed.
    ''' </summary>
    Private Sub chkShowVolume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowVolume.CheckedChanged
        If FormLoading = True Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.chkShowVolume) = Val(chkShowVolume.Checked)
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Same guard and store-then-relayout order as the volume check box, for the tempo control.
    ''' </summary>
    Private Sub chkShowTempo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowTempo.CheckedChanged
        If FormLoading = True Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.chkShowTempo) = Val(chkShowTempo.Checked)
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Same guard and order as the volume check box, for the pitch control.
    ''' </summary>
    Private Sub chkShowPitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowPitch.CheckedChanged
        If FormLoading = True Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.chkShowPitch) = Val(chkShowPitch.Checked)
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Same guard and order as the volume check box, for the rate control.
    ''' </summary>
    Private Sub chkShowRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowRate.CheckedChanged
        If FormLoading = True Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.chkShowRate) = Val(chkShowRate.Checked)
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Stores the sample-fade flag only. There is no FormLoading guard here and no layout call, so
    ''' it also writes while the form loads.
    ''' </summary>
    Private Sub chkSampleFade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSampleFade.CheckedChanged
        PlayerData(WindowID, enumPlayerDataItems.chkSampleFade) = Val(chkSampleFade.Checked)
    End Sub
    ''' <summary>
    ''' Stores the assignments flag only. Like sample fade, it has no FormLoading guard and calls no
    ''' refresh routine.
    ''' </summary>
    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged
        PlayerData(WindowID, enumPlayerDataItems.chkShowAssignments) = Val(chkActiveAssignments.Checked)
    End Sub
    ''' <summary>
    ''' Guarded by FormLoading like the show check boxes. The flag is stored before AllocateMixer is
    ''' called, so the allocation runs after the new setting is in place.
    ''' </summary>
    Private Sub chkAutoMixerAssign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoMixerAssign.CheckedChanged
        If FormLoading = True Then Exit Sub
        PlayerData(WindowID, enumPlayerDataItems.chkAutoMixerAssign) = Val(chkAutoMixerAssign.Checked)
        AllocateMixer()
    End Sub

#End Region

End Class
