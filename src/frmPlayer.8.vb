' Restores one player window from the shared PlayerData table, row WindowID, and Setting array,
' and routes queued text commands to playback, fade, playlist and mixer actions. Load derives
' WindowID from this form's position in Player, so the form must be in that array before it loads.
' Each time the form is shown, BecomeVisible restores sliders, fonts, checkboxes, size and media
' under the FormLoading flag, which Resize and UpdateVUMeter check. Fades and fast seeking are
' advanced step by step by repeated calls to ControlFade and ForwardAndRewind, using
' FadeStartTimer, ForwardReverse and PlayerData columns 37 to 39.
Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tempo, pitch and rate are stored unscaled and multiplied by SliderFactor for the sliders,
    ''' while volume (column 8) is used as stored.
    ''' </summary>
    Private Sub SetUp()
        'SetUp the form to show the correct save PlayerData configuration
        tbVolume.Value = PlayerData(WindowID, 8)
        tbTempo.Value = PlayerData(WindowID, 9) * SliderFactor
        tbPitch.Value = PlayerData(WindowID, 10) * SliderFactor
        tbRate.Value = PlayerData(WindowID, 11) * SliderFactor
        ctmsb1ShowFileExtension.Checked = PlayerData(WindowID, 15)
        ctmsb1ShowDriveLetter.Checked = PlayerData(WindowID, 16)
        ' All folder-level items are cleared first so exactly one ends up checked: stored values 0
        ' to 3 pick the matching item, and any other value, for example 5 or -1, picks All.
        ctmsb1FolderLevels0.Checked = False
        ctmsb1FolderLevels1.Checked = False
        ctmsb1FolderLevels2.Checked = False
        ctmsb1FolderLevels3.Checked = False
        ctmsb1FolderLevelsAll.Checked = False
        If PlayerData(WindowID, 17) = 0 Then
            ctmsb1FolderLevels0.Checked = True
        ElseIf PlayerData(WindowID, 17) = 1 Then
            ctmsb1FolderLevels1.Checked = True
        ElseIf PlayerData(WindowID, 17) = 2 Then
            ctmsb1FolderLevels2.Checked = True
        ElseIf PlayerData(WindowID, 17) = 3 Then
            ctmsb1FolderLevels3.Checked = True
        Else
            ctmsb1FolderLevelsAll.Checked = True
        End If
        sb1.Font = New System.Drawing.Font("Arial", PlayerData(WindowID, 18), CType(PlayerData(WindowID, 19), FontStyle), GraphicsUnit.Point)
        ' Height follows the stored point size plus 12, so size 10 gives a height of 22; the other
        ' three font blocks below use the same rule.
        sb1.Height = PlayerData(WindowID, 18) + 12
        ' Bold is checked only when the stored style equals Bold alone; a combined style such as
        ' bold italic leaves it unchecked.
        If PlayerData(WindowID, 19) = Int(FontStyle.Bold) Then
            ctmsb1FontBold.Checked = True
        Else
            ctmsb1FontBold.Checked = False
        End If
        sb2.Font = New System.Drawing.Font("Arial", PlayerData(WindowID, 21), CType(PlayerData(WindowID, 20), FontStyle), GraphicsUnit.Point)
        sb2.Height = PlayerData(WindowID, 21) + 12
        If PlayerData(WindowID, 20) = Int(FontStyle.Bold) Then
            ctmsb2FontBold.Checked = True
        Else
            ctmsb2FontBold.Checked = False
        End If
        tb1.Font = New System.Drawing.Font("Arial", PlayerData(WindowID, 25), CType(PlayerData(WindowID, 24), FontStyle), GraphicsUnit.Point)
        tb1.Height = PlayerData(WindowID, 25) + 12
        If PlayerData(WindowID, 24) = Int(FontStyle.Bold) Then
            ctmtb1FontBold.Checked = True
        Else
            ctmtb1FontBold.Checked = False
        End If
        sb5.Font = New System.Drawing.Font("Arial", PlayerData(WindowID, 27), CType(PlayerData(WindowID, 26), FontStyle), GraphicsUnit.Point)
        sb5.Height = PlayerData(WindowID, 27) + 12
        If PlayerData(WindowID, 26) = Int(FontStyle.Bold) Then
            ctmsb5FontBold.Checked = True
        Else
            ctmsb5FontBold.Checked = False
        End If
        'chkShowToolBar
        chkShowToolBar.Checked = Not (Val(PlayerData(WindowID, 50)) = 0)
        ' A stored value counts as on when Val gives anything but zero.
        chkShowTopStatusBar.Checked = Not (Val(PlayerData(WindowID, 51)) = 0)
        chkShowMiddleStatusBar.Checked = Not (Val(PlayerData(WindowID, 52)) = 0)
        chkShowBottomStatusBar.Checked = Not (Val(PlayerData(WindowID, 53)) = 0)
        chkShowVUMeter.Checked = Not (Val(PlayerData(WindowID, 56)) = 0)
        chkShowVUOnly.Checked = Not (Val(PlayerData(WindowID, 59)) = 0)
        ' The VU-only option only means something with the meter shown, so it is disabled
        ' otherwise.
        chkShowVUOnly.Enabled = chkShowVUMeter.Checked
        chkShowVolume.Checked = Not (Val(PlayerData(WindowID, 69)) = 0)
        chkShowTempo.Checked = Not (Val(PlayerData(WindowID, 70)) = 0)
        chkShowPitch.Checked = Not (Val(PlayerData(WindowID, 71)) = 0)
        chkShowRate.Checked = Not (Val(PlayerData(WindowID, 72)) = 0)
        chkAutoPlaylistAssign.Checked = Not (Val(PlayerData(WindowID, 54)) = 0)
        chkAutoMixerAssign.Checked = Not (Val(PlayerData(WindowID, 55)) = 0)
        chkActiveAssignments.Checked = Not (Val(PlayerData(WindowID, 60)) = 0)
        chkRemoveNotDependent.Checked = Not (Val(PlayerData(WindowID, 62)) = 0)
        chkRemoveDependent.Checked = Not (Val(PlayerData(WindowID, 63)) = 0)
        chkRemoveFadeOut.Checked = Not (Val(PlayerData(WindowID, 68)) = 0)
        chkSampleFade.Checked = Not (Val(PlayerData(WindowID, 64)) = 0)
        ctmsb5ShowMS.Checked = Not (Val(PlayerData(WindowID, 65)) = 0)
        ctmsb5ShowHourAlways.Checked = False
        ctmsb5ShowHour60.Checked = False
        ctmsb5ShowHourNever.Checked = False
        ' Stored 0 selects Never, 1 selects the 60 option, and any other value selects Always.
        If PlayerData(WindowID, 66) = 0 Then
            ctmsb5ShowHourNever.Checked = True
        ElseIf PlayerData(WindowID, 66) = 1 Then
            ctmsb5ShowHour60.Checked = True
        Else
            ctmsb5ShowHourAlways.Checked = True
        End If
    End Sub

    Private Sub ActiveText()
        Dim NewText As String
        ' The window whose ID is held in Setting(29), which BecomeVisible sets, gets a bracketed
        ' caption, so WindowID 0 shows "< 1, Player >". Captions number windows from 1.
        If Setting(29) = WindowID Then
            NewText = "< " & CStr(WindowID + 1) & ", Player >"
        Else
            NewText = CStr(WindowID + 1) & ", Player"
        End If
        ' Text is assigned only when the caption actually changes.
        If NewText <> Text Then
            Text = NewText
        End If
    End Sub

    Private Sub BecomeVisible()
        'make window visible after making window active
        FormLoading = True
        Window.CheckPlayerSettings(WindowID)
        UpdateSliders()
        SetUp()
        Me.WindowState = PlayerData(WindowID, 29)
        Me.Width = PlayerData(WindowID, 32)
        Me.Height = PlayerData(WindowID, 33)
        ' Column 31 is the X coordinate and column 30 the Y coordinate.
        Me.Location = New System.Drawing.Point(PlayerData(WindowID, 31), PlayerData(WindowID, 30))
        UpdateToolBar()
        PositionAndSizeObjects()
        If Not PlayerData(WindowID, 14) = "" Then LoadMedia(PlayerData(WindowID, 14))
        SetOutputDevice(False)
        AllocatePlaylist()
        AllocateMixer()
        tmrDisplay.Enabled = True
        ' Setting(29) is the value ActiveText compares against, so this window becomes the one
        ' with the bracketed caption.
        Setting(35) = WindowID
        Setting(29) = WindowID
        FormLoading = False
        SetMediaFactors()
    End Sub

    Private Sub frmPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoading = True
        ' Array.IndexOf returns this form's slot in Player, and that index selects its row in
        ' PlayerData, PlayerQueue and the other per-window data.
        WindowID = Array.IndexOf(Player, Me)
        Media1.InitSoundSystem(1, 0, 0, 0, 0, 0)
    End Sub

#Region "COMMANDS"
#Region "CONTROL"

    Private Sub ControlFade()
        ' Column 37 holds the fade state: 0 none, 1 fade in, 2 fade out. Column 38 holds the
        ' starting volume and column 39 the duration in seconds.
        If PlayerData(WindowID, 37) > 0 Then
            Dim Ratio
            ' Ticks are 100 ns units, so dividing by 10,000,000 gives seconds since the fade
            ' began.
            Dim Time = (Now.Ticks - FadeStartTimer) / 10000000
            ' A duration of zero or less makes the ratio 1 at once, so the fade finishes on the
            ' first call.
            If PlayerData(WindowID, 39) <= 0 Then
                Ratio = 1
            Else
                Ratio = Time / PlayerData(WindowID, 39)
            End If
            If Ratio > 1 Then Ratio = 1
            If Ratio < 0 Then Ratio = 0
            If PlayerData(WindowID, 37) = 2 Then
                ' Fade-out example: start volume 80, duration 4 s, 1 s elapsed gives ratio 0.25
                ' and volume 80 - 20 = 60.
                tbVolume.Value = PlayerData(WindowID, 38) - (PlayerData(WindowID, 38) * Ratio)
                If tbVolume.Value = 0 Or Time >= PlayerData(WindowID, 39) Then
                    EndFade()
                    ' A finished fade-out also ends the media through MediaEnded(True).
                    MediaEnded(True)
                End If
            Else
                ' Fade-in always rises from 0 to 100, whatever the volume was before it started.
                tbVolume.Value = 100 * Ratio
                If tbVolume.Value = 100 Or Time >= PlayerData(WindowID, 39) Then EndFade()
            End If
        End If
    End Sub

    Private Sub EndFade()
        PlayerData(WindowID, 37) = 0
    End Sub

    Private Sub StartFadeOut(ByVal FadeDuration)
        If Media1.GetPlayerStatus(0) = SoundPlaying Then
            ' The duration is stored before the busy check, so a second request during a running
            ' fade changes its length but does not restart it.
            PlayerData(WindowID, 39) = Val(FadeDuration)
            If Int(PlayerData(WindowID, 37)) > 0 Then Exit Sub
            PlayerData(WindowID, 37) = 2
            PlayerData(WindowID, 38) = tbVolume.Value
            FadeStartTimer = Now.Ticks
        End If
    End Sub

    ''' <summary>
    ''' Unlike StartFadeOut, this does not require the media to be playing.
    ''' </summary>
    Private Sub StartFadeIn(ByVal FadeDuration)
        PlayerData(WindowID, 39) = Val(FadeDuration)
        If Int(PlayerData(WindowID, 37)) > 0 Then Exit Sub
        PlayerData(WindowID, 37) = 1
        FadeStartTimer = Now.Ticks
    End Sub

    Private Sub CommandControl()
        ' Only one queued command is handled per call; the rest wait for later calls.
        If PlayerQueue(WindowID).Count > 0 Then CommandProcess(PlayerQueue(WindowID).Dequeue)
    End Sub

    Private Sub CommandProcess(ByVal CommandString As String)
        ' Commands take the form "NAME|argument"; the first field picks the action and the second,
        ' where used, is its argument.
        Dim CommandTemp() As String = CommandString.Split("|"c)
        If CommandTemp.GetLength(0) < 1 Then Exit Sub
        If CommandTemp(0) = "KEYPRESS" Then
            HandleKeyPress(CommandTemp(1))
        ElseIf CommandTemp(0) = "RETURNKEY" Then
            KeyControl.ReserveKey(CommandTemp(1))
            PlayerData(WindowID, LastIDKey) = CommandTemp(1)
            UpdateToolBar()
        ElseIf CommandTemp(0) = "FADEOUT" Then
            StartFadeOut(Val(CommandTemp(1)))
        ElseIf CommandTemp(0) = "FADEIN" Then
            StartFadeIn(Val(CommandTemp(1)))
        ElseIf CommandTemp(0) = "PLAY" Then
            PlayMedia()
        ElseIf CommandTemp(0) = "PAUSE" Then
            PauseMedia()
        ElseIf CommandTemp(0) = "PAUSEIFPLAYING" Then
            If Media1.GetPlayerStatus(0) = SoundPlaying Then PauseMedia()
        ElseIf CommandTemp(0) = "LOADMEDIA" Then
            LoadMedia(CommandTemp(1))
        ElseIf CommandTemp(0) = "PLAYLISTNOTEMPTY" Then
            LoadNextIfEmpty()
        ElseIf CommandTemp(0) = "NEWPLAYLISTOPENED" Then
            AllocatePlaylist()
        ElseIf CommandTemp(0) = "PLAYLISTCLOSED" Then
            ' The reset applies only when the closed playlist's ID matches the one linked in
            ' column 34; -1 marks no link, the value CopyMoveToPlaylist rejects.
            If PlayerData(WindowID, 34) = Val(CommandTemp(1)) Then
                PlayerData(WindowID, 34) = -1
                UpdateToolBar()
                AllocatePlaylist()
            End If
        ElseIf CommandTemp(0) = "NEWMIXEROPENED" Then
            AllocateMixer()
        ElseIf CommandTemp(0) = "MIXERCLOSED" Then
            If PlayerData(WindowID, 35) = Val(CommandTemp(1)) Then
                PlayerData(WindowID, 35) = -1
                UpdateToolBar()
                AllocateMixer()
            End If
        ElseIf CommandTemp(0) = "UPDATETOOLBAR" Then
            UpdateToolBar()
        ElseIf CommandTemp(0) = "PLAYERCLOSED" Then
            If PlayerData(WindowID, 36) = Val(CommandTemp(1)) Then
                PlayerData(WindowID, 36) = -1
                UpdateToolBar()
            End If
        Else
            ' Unknown commands are logged with the 1-based player number and otherwise ignored.
            DebugControl.LogError("Player " & WindowID + 1 & ": Command " & CommandTemp(0) & " is not recognised", 1134)
        End If
    End Sub

#End Region
#End Region

    Private Sub frmPlayer_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Drops on the form body are handled exactly like drops on sb1.
        sb1_DragDrop(sender, e)
    End Sub

    Private Sub frmPlayer_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        sb1_DragEnter(sender, e)
    End Sub

    Private Sub frmPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub frmPlayer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PlayerData(WindowID, 28) = Int(Me.Visible)
        ' BecomeVisible runs again every time the form is shown, reloading layout and media from
        ' PlayerData.
        If Me.Visible Then BecomeVisible()
    End Sub

    Private Sub frmPlayer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' When the access check fails, the form returns to the last accepted size held in
        ' ResizeWidth and ResizeHeight. While loading, the check is skipped so BecomeVisible can
        ' apply the saved size.
        If Not FormLoading AndAlso Not User.CheckAccess(13, "resize, minimize or maximize a Player Window") Then
            Me.WindowState = FormWindowState.Normal
            Me.Width = ResizeWidth
            Me.Height = ResizeHeight
            Exit Sub
        End If
        ResizeWidth = Me.Width
        ResizeHeight = Me.Height
        PositionAndSizeObjects()
    End Sub

#Region "SEND"

    Private Sub CopyMoveToPlaylist(ByVal MoveFromPlayer As Boolean)
        If Len(PlayerData(WindowID, 14)) < 1 Then
            Info.QueueMessage("There is no media loaded in this Player to copy/move to a Playlist", 164)
            Exit Sub
        End If
        If PlayerData(WindowID, 34) < 0 Then
            Info.QueueMessage("Can't copy/move this media to a Playlist as there is no Playlist associated with this Player", 265)
            Exit Sub
        End If
        If MoveFromPlayer AndAlso Media1.GetPlayerStatus(0) = SoundPlaying Then
            Info.QueueMessage("Can't move the media back into a Playlist while it is playing", 284)
            Exit Sub
        End If
        ' The loaded path is sent with a trailing "*" to the playlist ID held in column 34.
        Command.Send("playlist", "ADDTOPLAYLIST|0", PlayerData(WindowID, 14) & "*", PlayerData(WindowID, 34))
        ' A move then loads the next item, which the playing check above allows only when nothing
        ' is playing.
        If MoveFromPlayer Then LoadNext()
    End Sub
#End Region

    Private Sub ForwardAndRewind()
        If PlayerData(WindowID, 6) = 0 Then Exit Sub
        If tbbFF.Pushed Or tbbRewind.Pushed Then
            ' ForwardReverse flips on each call, so seeks happen only on every second call.
            If ForwardReverse Then
                ForwardReverse = False
            Else
                ForwardReverse = True
            End If
            If ForwardReverse And tbbFF.Pushed Then
                ' Each step moves 200 position units, so position 1000 seeks to 1200. Reaching the
                ' duration clamps the target and releases the button.
                Dim FFgoto As Integer = Media1.GetCurrentPos(0) + 200
                If FFgoto >= Media1.GetSoundDuration(0) Then
                    FFgoto = Media1.GetSoundDuration(0)
                    tbbFF.Pushed = False
                End If
                SeekMedia(Convert.ToUInt32(FFgoto))
            End If
            If ForwardReverse And tbbRewind.Pushed Then
                Dim Rewindgoto As Integer = Media1.GetCurrentPos(0) - 200
                ' Rewinding stops at 0 and releases the button the same way.
                If Rewindgoto <= 0 Then
                    Rewindgoto = 0
                    tbbRewind.Pushed = False
                End If
                SeekMedia(Convert.ToUInt32(Rewindgoto))
            End If
        End If
    End Sub

    Private Sub UpdateVUMeter()
        If FormLoading Then Exit Sub
        If Val(PlayerData(WindowID, 56)) = 0 Then
            picNoVU.Visible = False
            picVisualVU.Visible = False
            Exit Sub
        End If
        ' picNoVU is kept as wide as picVisualVU.
        picNoVU.Width = picVisualVU.Width
        If Media1.GetPlayerStatus(0) = SoundPlaying Then
            picVisualVU.Visible = True
            picNoVU.Visible = False
        ElseIf Not PlayerData(WindowID, 59) = 0 Then
            picVisualVU.Visible = False
            picNoVU.Visible = False
        Else
            picVisualVU.Visible = False
            picNoVU.Visible = True
        End If
        If picVisualVU.Visible Then
            ' The meter is recreated and recoloured on every call while visible.
            Media1.DisplayVUMeter.Create(0, picVisualVU.Handle())
            Media1.DisplayVUMeter.ColorBackground(0) = SystemColors.Control
            Media1.DisplayVUMeter.ColorBands(0) = SystemColors.HotTrack
            Media1.DisplayVUMeter.ColorPeaks(0) = SystemColors.Highlight
            ' The LED style applies when column 4 is non-negative and Setting(94 + column 4) is
            ' non-zero, so column 4 = 2 reads Setting(96). Otherwise the analog style is used.
            If PlayerData(WindowID, 4) >= 0 AndAlso Setting(94 + PlayerData(WindowID, 4)) <> 0 Then
                Media1.DisplayVUMeter.BandType(0) = AudioDjStudio.enumVuBandsMode.MONO_LED
            Else
                Media1.DisplayVUMeter.BandType(0) = AudioDjStudio.enumVuBandsMode.MONO_ANALOG
            End If
            Media1.DisplayVUMeter.SetHwnd(0, picVisualVU.Handle)
            Media1.DisplayVUMeter.Show(0, True)
        Else
            Media1.DisplayVUMeter.Show(0, False)
        End If
    End Sub

End Class
