' Player window code that keeps each window's settings row in PlayerData(WindowID, n) in step with
' the Settings tab checkboxes, keyboard shortcuts, help menus and the playback timeline. Each
' checkbox handler writes its slot first and then calls the refresh routine that reads that slot,
' so that order must be kept. Mouse and focus handlers record a help topic in HelpTopicID, which
' the generic help menu item shows later. Keystrokes are matched against the per-window key slots
' and turned into toolbar button clicks, and the timeline label both draws the play position and
' maps clicks back to a seek position.
Option Strict Off
Option Explicit On
Partial Public Class frmPlayer
	Inherits System.Windows.Forms.Form
	
#Region "Control Click Events where Logic is Used"
    Private Sub chkShowVUOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowVUOnly.CheckedChanged

        ' Handlers return early while FormLoading is set, so filling the checkboxes from stored
        ' settings during load neither writes the values back nor triggers a relayout.
        If FormLoading = True Then Exit Sub
		
		' Slot 59 is only stored here; PositionAndSizeObjects reads it when it lays the window out
		' again.
		PlayerData(WindowID, 59) = Val(chkShowVUOnly.Checked)
		PositionAndSizeObjects()
		
	End Sub
	
    Private Sub chkShowVUMeter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowVUMeter.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 56) = Val(chkShowVUMeter.Checked)
		PositionAndSizeObjects()
		' SetUp runs after the relayout, so it sees the new slot 56 and the new control sizes.
		SetUp()
		
	End Sub
	
    Private Sub chkAutoPlaylistAssign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPlaylistAssign.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 54) = Val(chkAutoPlaylistAssign.Checked)
		' AllocatePlaylist acts only when slot 54 is nonzero and no playlist is assigned, so
		' unticking the box just stores 0 and leaves any current playlist in place.
		AllocatePlaylist()
		
	End Sub
	
    Private Sub chkShowToolBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowToolBar.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		' The value is written before the access check, so a denied user still briefly has the new
		' value in slot 50 until it is overwritten below.
		PlayerData(WindowID, 50) = Val(chkShowToolBar.Checked)
		
		' The check runs whether the box is being ticked or unticked. On denial the slot is forced
		' to -1 and neither the toolbar nor the layout is refreshed, but the checkbox itself is
		' not reset here.
		If Not User.CheckAccess(73, "hide the Toolbar in a Player Window") Then
			PlayerData(WindowID, 50) = -1
			Exit Sub
		End If
		
		UpdateToolBar()
		PositionAndSizeObjects()
		
	End Sub
	
    Private Sub chkShowTopStatusBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowTopStatusBar.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 51) = Val(chkShowTopStatusBar.Checked)
		
		' All three status bar handlers share access right 74 and follow the same store, check,
		' refresh, relayout order as the toolbar handler.
		If Not User.CheckAccess(74, "hide a Status Bar in a Player Window") Then
			PlayerData(WindowID, 51) = -1
			Exit Sub
		End If
		
		UpdateStatusBars()
		PositionAndSizeObjects()
		
	End Sub
	
    Private Sub chkShowMiddleStatusBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowMiddleStatusBar.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 52) = Val(chkShowMiddleStatusBar.Checked)
		
		If Not User.CheckAccess(74, "hide a Status Bar in a Player Window") Then
			PlayerData(WindowID, 52) = -1
			Exit Sub
		End If
		
		UpdateStatusBars()
		PositionAndSizeObjects()
		
	End Sub
	
    Private Sub chkShowBottomStatusBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowBottomStatusBar.CheckedChanged

        If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 53) = Val(chkShowBottomStatusBar.Checked)
		
		If Not User.CheckAccess(74, "hide a Status Bar in a Player Window") Then
			PlayerData(WindowID, 53) = -1
			Exit Sub
		End If
		
		UpdateStatusBars()
		PositionAndSizeObjects()
		
	End Sub
	
    Private Sub chkRemoveNotDependent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoveNotDependent.CheckedChanged
		
		If FormLoading = True Then Exit Sub
		
		' Slots 62, 63 and 68 are only stored; nothing in this file acts on them immediately.
		PlayerData(WindowID, 62) = Val(chkRemoveNotDependent.Checked)
		
	End Sub
	
    Private Sub chkRemoveDependent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoveDependent.CheckedChanged
		
		If FormLoading = True Then Exit Sub
		
		PlayerData(WindowID, 63) = Val(chkRemoveDependent.Checked)
		
	End Sub
	
    Private Sub chkRemoveFadeOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoveFadeOut.CheckedChanged

        If FormLoading = True Then Exit Sub

        PlayerData(WindowID, 68) = Val(chkRemoveFadeOut.Checked)

    End Sub

    Private Sub tab1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tab1.DragDrop

        ' A drop on the tab control is handed to the sb1 handlers, so dropping onto the tabs
        ' behaves exactly like dropping onto that status bar.
        sb1_DragDrop(sender, e)

    End Sub

    Private Sub tab1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tab1.DragEnter

        sb1_DragEnter(sender, e)

    End Sub

    Private Sub tab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab1.SelectedIndexChanged

        ' Index 1 is the Settings tab.
        If tab1.SelectedIndex = 1 Then

            'settings tab permission to view
            If Not User.CheckAccess(82, "view the Settings tab in a Player Window") Then

                ' Resetting the index raises SelectedIndexChanged again, but index 0 skips the
                ' check, so there is no loop.
                tab1.SelectedIndex = 0
                Exit Sub

            End If

        End If

    End Sub
#End Region
	
#Region "Moving Help.helpmodule=modUserhelp"
	
    Private Sub gbDisplay1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDisplay1.MouseDown
        ' Each MouseDown handler below only records a topic in HelpTopicID; ctmHelpOnlyHelp_Click
        ' shows whichever topic was recorded last.
        HelpTopicID = 426
    End Sub

    Private Sub gbDisplay2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbDisplay2.Enter
        ' This one uses Enter rather than MouseDown, so the topic is also set when focus moves
        ' into the group by keyboard.
        HelpTopicID = 426
    End Sub

    Private Sub chkShowVolume_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowVolume.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowTempo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowTempo.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowPitch_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowPitch.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowRate_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowRate.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub ctmToolTempoHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolTempoHelp.Click
        UserHelp.ShowHelp(441)
    End Sub

    Private Sub ctmToolPitchHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolPitchHelp.Click
        UserHelp.ShowHelp(451)
    End Sub

    Private Sub ctmToolRateHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolRateHelp.Click
        UserHelp.ShowHelp(461)
    End Sub

    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        ' Shows the topic set by the last control pressed, or whatever HelpTopicID held before any
        ' of those handlers ran.
        UserHelp.ShowHelp(HelpTopicID)
    End Sub

    Private Sub gbAutoAssign_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbAutoAssign.MouseDown
        HelpTopicID = 428
    End Sub

    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(411)
    End Sub

    Private Sub ctmPlayerHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmPlayerHelp.Click
        UserHelp.ShowHelp(401)
    End Sub

    Private Sub ctmVolumeHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmVolumeHelp.Click
        UserHelp.ShowHelp(421)
    End Sub

    Private Sub ctmTempoHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmTempoHelp.Click
        UserHelp.ShowHelp(441)
    End Sub

    Private Sub ctmPitchHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmPitchHelp.Click
        UserHelp.ShowHelp(451)
    End Sub

    Private Sub ctmRateHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRateHelp.Click
        UserHelp.ShowHelp(461)
    End Sub

    Private Sub ctmsb5Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb5Help.Click
        UserHelp.ShowHelp(471)
    End Sub

    Private Sub ctmsb2Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2Help.Click
        UserHelp.ShowHelp(481)
    End Sub

    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(491)
    End Sub
	
	Private Sub gbVU_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		HelpTopicID = 431
	End Sub
	
    Private Sub picVisualVU_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVisualVU.MouseDown
        HelpTopicID = 431
    End Sub

    Private Sub picNoVU_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNoVU.MouseDown
        HelpTopicID = 431
    End Sub

    Private Sub chkShowToolBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowToolBar.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowTopStatusBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowTopStatusBar.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowMiddleStatusBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowMiddleStatusBar.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowBottomStatusBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowBottomStatusBar.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowVUMeter_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowVUMeter.MouseDown
        HelpTopicID = 426
    End Sub

    Private Sub chkShowVUOnly_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowVUOnly.MouseDown
        HelpTopicID = 426
    End Sub
	
    Private Sub chkAutoPlaylistAssign_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkAutoPlaylistAssign.MouseDown
        HelpTopicID = 428
    End Sub
	
    Private Sub chkAutoMixerAssign_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkAutoMixerAssign.MouseDown
        HelpTopicID = 428
    End Sub

    Private Sub gbKeyboard_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbKeyboard.MouseDown
        HelpTopicID = 423
    End Sub

    Private Sub chkActiveAssignments_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown
        HelpTopicID = 423
    End Sub
	
    Private Sub gbBehaviour_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbBehaviour.MouseDown
        HelpTopicID = 247
    End Sub
	
    Private Sub chkRemoveNotDependent_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkRemoveNotDependent.MouseDown
        HelpTopicID = 247
    End Sub

    Private Sub chkRemoveDependent_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkRemoveDependent.MouseDown
        HelpTopicID = 247
    End Sub
	
    Private Sub chkSampleFade_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkSampleFade.MouseDown
        HelpTopicID = 247
    End Sub

    Private Sub chkRemoveFadeOut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkRemoveFadeOut.MouseDown
        HelpTopicID = 247
    End Sub
#End Region
	
#Region "Controls and Objects"
	Private Sub AllocatePlaylist()
		
		'auto-allocate playlist
		If PlayerData(WindowID, 34) < 0 And PlayerData(WindowID, 54) <> 0 Then
			
			Dim NextPlaylist As Integer
			' A negative result means no open playlist was found, and the window is then left
			' unassigned.
			NextPlaylist = Window.GetNextOpenPlaylist( - 1, False, - 1, False)
			If NextPlaylist >= 0 Then
				PlayerData(WindowID, 34) = NextPlaylist
				UpdateToolBar()
				' The toolbar is refreshed first so it shows the new playlist, then
				' LoadNextIfEmpty can load from it.
				LoadNextIfEmpty()
			End If
			
		End If
		
	End Sub
	
	Private Sub AllocateMixer()
		
		'auto-allocate mixer
		If PlayerData(WindowID, 35) < 0 And PlayerData(WindowID, 55) <> 0 Then
			
			Dim NextMixer As Integer
			' Same pattern as AllocatePlaylist, using slot 35 for the mixer and slot 55 for the
			' auto flag, but nothing is loaded afterwards.
			NextMixer = Window.GetNextOpenMixer( - 1, False, - 1, False)
			If NextMixer >= 0 Then
				PlayerData(WindowID, 35) = NextMixer
				UpdateToolBar()
			End If
			
		End If
		
	End Sub
	
	Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)
		
		'handle keyboard steering - keystrokes

        If AppKeyCode <= 0 Then Exit Sub
		
		' TimesReserved counts how many assignments across the program use this key; a count of 2
		' or more means it is shared.
		Dim TimesReserved As Integer
		Dim CounterID As Integer
		
		TimesReserved = KeyControl.HowManyTimesIsKeyReserved(AppKeyCode)
		
		' Slots 80 to 95 hold one key code each for 16 steering actions. Codes of 0 or below are
		' rejected above, so a cleared slot never matches.
		For CounterID = 80 To 95
			If AppKeyCode = PlayerData(WindowID, CounterID) Then
				' A shared key fires only when slot 60 is 0, or when slot 60 is set and
				' Setting(29) names this window, so one window can own a shared key.
				If TimesReserved < 2 Or PlayerData(WindowID, 60) = 0 Or (PlayerData(WindowID, 60) <> 0 And Setting(29) = WindowID) Then
					
					' The loop variable is reused as the toolbar button index; this is only valid
					' because the sub exits right after the click.
					CounterID = CounterID - 80
					
					' The offset is shifted to a button index: offsets 0 to 2 stay the same, 3 to
					' 5 add 1, 6 to 11 add 2, 12 adds 3, and 13 to 15 stay the same. For example,
					' slot 88 gives offset 8 and button 10 (rewind), and slot 91 gives offset 11
					' and button 13 (repeat).
					If CounterID >= 3 And CounterID <= 5 Then
						CounterID = CounterID + 1
					ElseIf CounterID >= 6 And CounterID <= 11 Then 
						CounterID = CounterID + 2
					ElseIf CounterID = 12 Then 
						CounterID = CounterID + 3
					End If
					
					' Rewind, fast forward and repeat toggle their Pushed state before the click
					' is sent. A denied access check exits without toggling or clicking.
					If CounterID = 10 Then
						If Not User.CheckAccess(75, "rewind in a Player Window") Then Exit Sub
						tbbRewind.Pushed = CBool(Processor.ChangeBooleanValue(tbbRewind.Pushed))
					End If
					
					If CounterID = 11 Then
						If Not User.CheckAccess(80, "fast forward in a Player Window") Then Exit Sub
						tbbFF.Pushed = CBool(Processor.ChangeBooleanValue(tbbFF.Pushed))
					End If
					
					If CounterID = 13 Then
						If Not User.CheckAccess(103, "enable repeat in a Player Window") Then Exit Sub
						tbbRepeat.Pushed = CBool(Processor.ChangeBooleanValue(tbbRepeat.Pushed))
					End If
					
					ClickButtonOnToolbar(CounterID)
					Exit Sub
					
				End If
			End If
		Next 
		
	End Sub
	
	Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
		
		'call keyboard select
		
		KeyControl.UnreserveKey(PlayerData(WindowID, SettingID))
		' The current key is released before the dialog opens, so the selector does not report it
		' as already in use by this setting.
		KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "player", WindowID, PlayerData(WindowID, SettingID))
		
		' The slot is cleared to 0 and LastIDKey records which setting is waiting, so the chosen
		' key can be written back to the right slot later.
		PlayerData(WindowID, SettingID) = 0
		UpdateToolBar()
		LastIDKey = SettingID
		
	End Sub
	
	Private Sub ChangePlayerLink(ByVal PlayerID As Integer)
		
		'change player link
		
		If Not User.CheckAccess(85, "change the allocated Link Player of a Player Window") Then Exit Sub
		
		' Unlinking with Setting(202) nonzero first clears slot 36 and calls LinkPlayers(True,
		' -1). With Setting(202) at 0 the slot is set to -1 below without that call.
		If PlayerID = - 1 And PlayerData(WindowID, 36) >= 0 Then
			If Setting(202) <> 0 Then
				PlayerData(WindowID, 36) = - 1
				MediaControl.LinkPlayers(True, - 1)
			End If
		End If
		
		PlayerData(WindowID, 36) = PlayerID
		UpdateToolBar()
		
	End Sub
	
	''' <summary>
	''' Steps a setting through its range and wraps around. With a minimum of 0 and a maximum of 3,
	''' a value of 3 becomes 4, which is above 3, so it wraps to 0. The function returns no value.
	''' </summary>
	Private Function IncrementSetting(ByVal SettingID As Integer)
		
		PlayerData(WindowID, SettingID) = PlayerData(WindowID, SettingID) + 1
		If PlayerData(WindowID, SettingID) > PlayerDataMax(SettingID) Then
			PlayerData(WindowID, SettingID) = PlayerDataMin(SettingID)
		End If
		
	End Function
	
	Private Sub UpdateTimeLine()
		
		'display playtime colour
		
		Dim PlaylineX As Integer
		
		'check display position
		If PlayerData(WindowID, 6) = 0 Then
			' A zero slot 6 gives a dark background and hides the position marker below.
			lblTimeLineBack.BackColor = System.Drawing.SystemColors.ControlDarkDark
		ElseIf (Media1.GetSoundDuration(0) - PlayerData(WindowID, 13)) - Media1.GetCurrentPos(0) <= 15000 Then 
			If FlashMe Then
				lblTimeLineBack.BackColor = System.Drawing.SystemColors.HotTrack
			Else
				lblTimeLineBack.BackColor = System.Drawing.SystemColors.Info
			End If
		Else
			lblTimeLineBack.BackColor = System.Drawing.SystemColors.HotTrack
		End If
		
		'check line display
		If PlayerData(WindowID, 6) <> 0 Then
			
			' The marker is placed in proportion to progress. With Left 10, Width 200, position
			' 30000 and duration 120000, the result is 10 + 0.25 × 200 = 60. The Double result is
			' rounded to Integer under Option Strict Off.
			PlaylineX = lblTimeLineBack.Left + (Media1.GetCurrentPos(0) / Media1.GetSoundDuration(0) * lblTimeLineBack.Width)
			lblTimeLinePosition.Left = PlaylineX
			lblTimeLinePosition.Visible = True
			
		Else
			lblTimeLinePosition.Visible = False
		End If
		
	End Sub
	
    Private Sub lblTimeLineBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTimeLineBack.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim Output As Integer
            ' This is the inverse of the marker formula, using the click's X inside the label.
            ' Clicking at X 50 on a label 200 wide with a duration of 120000 seeks to 30000.
            Output = (e.X / lblTimeLineBack.Width * Media1.GetSoundDuration(0))
            SeekMedia(System.Convert.ToUInt32(Output))
        End If

    End Sub
#End Region
	
End Class
