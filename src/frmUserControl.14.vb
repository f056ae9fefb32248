Option Strict Off
Option Explicit On

Imports System.ComponentModel
Partial Public Class frmUserControl
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles wires this method to the box's CheckedChanged event. WinForms raises that event both
	''' for clicks and for any code that assigns Checked, so every change of state, from either
	''' source, is written to slot 54 at once rather than when the form closes.
	''' </summary>
	Private Sub chkSamplePlayerChangeColumnIDKeys_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerChangeColumnIDKeys.CheckedChanged

		' The number passed to SetUserData is this checkbox's fixed slot in the user data. Every
		' box must keep its own slot, because two boxes sharing one number would overwrite each
		' other's flag. Slot 0 is used elsewhere in this form for the configuration name, so no
		' box uses it.
		SetUserData((54), CInt(Val(chkSamplePlayerChangeColumnIDKeys.Checked)))

	End Sub

	''' <summary>
	''' The doubled parentheses around the slot number only make it an expression and do not change
	''' the value passed. Slot 55 sits between 54 and 56, which the neighbouring boxes of this group
	''' use.
	''' </summary>
	Private Sub chkSamplePlayerPlaySamples_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerPlaySamples.CheckedChanged

		SetUserData((55), CInt(Val(chkSamplePlayerPlaySamples.Checked)))

	End Sub

	''' <summary>
	''' The flag is rewritten on every toggle, so checking and then unchecking the box leaves the
	''' slot holding the unchecked value, not a record of how often it changed.
	''' </summary>
	Private Sub chkSamplePlayerAddSamples_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerAddSamples.CheckedChanged

		SetUserData((56), CInt(Val(chkSamplePlayerAddSamples.Checked)))

	End Sub
	Private Sub chkSamplePlayersCreateCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersCreateCopy.CheckedChanged

		' The slot numbers within one group are not contiguous, so a new box needs a number that
		' no handler in any group already uses.
		SetUserData((107), CInt(Val(chkSamplePlayersCreateCopy.Checked)))

	End Sub

	''' <summary>
	''' Slots 195 and 196 continue this group far away from 54 to 56 and 107. The group's numbers
	''' cannot be found by scanning one range, so search all handlers for a number before giving it
	''' to a new box.
	''' </summary>
	Private Sub chkSamplePlayersProgressText_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersProgressText.CheckedChanged

		SetUserData((195), CInt(Val(chkSamplePlayersProgressText.Checked)))

	End Sub

	''' <summary>
	''' Slot 196 is the highest number written by any handler in this file.
	''' </summary>
	Private Sub chkSamplePlayersVUMeters_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersVUMeters.CheckedChanged

		SetUserData((196), CInt(Val(chkSamplePlayersVUMeters.Checked)))

	End Sub

	Private Sub chkMainWebsite_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainWebsite.CheckedChanged

		' This group converts the flag with Int rather than Val. The slot number is still the only
		' link between this box and its stored flag.
		SetUserData((134), CInt(Int(chkMainWebsite.Checked)))

	End Sub

	''' <summary>
	''' Under VB's Boolean conversion rule, True becomes -1. So CInt(Int(...)) stores -1 for a
	''' checked box and 0 for an unchecked one, not 1 and 0.
	''' </summary>
	Private Sub chkMainUpdates_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainUpdates.CheckedChanged

		SetUserData((135), CInt(Int(chkMainUpdates.Checked)))

	End Sub

	''' <summary>
	''' Slots 15 to 18 for Style, Tray, Close and Resize are consecutive and follow the order of the
	''' boxes in this block. The queries group repeats the same four-box pattern at slots 20 to 23.
	''' </summary>
	Private Sub chkMainStyle_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainStyle.CheckedChanged

		SetUserData((15), CInt(Int(chkMainStyle.Checked)))

	End Sub
	Private Sub chkMainTray_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainTray.CheckedChanged

		SetUserData((16), CInt(Int(chkMainTray.Checked)))

	End Sub
	Private Sub chkMainClose_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainClose.CheckedChanged

		SetUserData((17), CInt(Int(chkMainClose.Checked)))

	End Sub
	Private Sub chkMainResize_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainResize.CheckedChanged

		SetUserData((18), CInt(Int(chkMainResize.Checked)))

	End Sub


	''' <summary>
	''' Slots 117 to 126 run without a gap from OnAir through Border. The toolbar boxes that follow
	''' start at 128, so no handler in this file writes slot 127.
	''' </summary>
	Private Sub chkMainOnAir_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainOnAir.CheckedChanged

		SetUserData((117), CInt(Int(chkMainOnAir.Checked)))

	End Sub

	Private Sub chkMainTalkOver_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainTalkOver.CheckedChanged

		SetUserData((118), CInt(Int(chkMainTalkOver.Checked)))

	End Sub

	Private Sub chkMainLinkAllPlayers_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainLinkAllPlayers.CheckedChanged

		SetUserData((119), CInt(Int(chkMainLinkAllPlayers.Checked)))

	End Sub
	Private Sub chkMainReLinkPlayers_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles chkMainReLinkPlayers.CheckedChanged

		SetUserData((120), CInt(Int(chkMainReLinkPlayers.Checked)))

	End Sub

	''' <summary>
	''' Lock takes slot 121 in the middle of the 117 to 126 run. Moving any box in this run to
	''' another number would leave its old slot still read wherever the flag is used.
	''' </summary>
	Private Sub chkMainLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainLock.CheckedChanged

		SetUserData((121), CInt(Int(chkMainLock.Checked)))

	End Sub

	Private Sub chkMainShowHideStatusBars_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainShowHideStatusBars.CheckedChanged

		SetUserData((122), CInt(Int(chkMainShowHideStatusBars.Checked)))

	End Sub

	Private Sub chkMainDateTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainDateTime.CheckedChanged

		SetUserData((123), CInt(Int(chkMainDateTime.Checked)))

	End Sub

	Private Sub chkMainInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainInfo.CheckedChanged

		SetUserData((124), CInt(Int(chkMainInfo.Checked)))

	End Sub
	Private Sub chkMainDequeue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainDequeue.CheckedChanged

		SetUserData((125), CInt(Int(chkMainDequeue.Checked)))

	End Sub

	Private Sub chkMainBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainBorder.CheckedChanged

		SetUserData((126), CInt(Int(chkMainBorder.Checked)))

	End Sub

	''' <summary>
	''' Each window's toolbar boxes use five consecutive slots: 128 to 132 here, 140 to 144 for
	''' playlists, 145 to 149 for queries and 155 to 159 for mixers. The main block has a Mode box
	''' where the other blocks have Text.
	''' </summary>
	Private Sub chkMainTBKey_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainTBKey.CheckedChanged

		SetUserData((128), CInt(Int(chkMainTBKey.Checked)))

	End Sub

	Private Sub chkMainTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainTBButtons.CheckedChanged

		SetUserData((129), CInt(Int(chkMainTBButtons.Checked)))

	End Sub
	Private Sub chkMainTBMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainTBMode.CheckedChanged

		SetUserData((130), CInt(Int(chkMainTBMode.Checked)))

	End Sub

	Private Sub chkMainTBHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainTBHide.CheckedChanged

		SetUserData((131), CInt(Int(chkMainTBHide.Checked)))

	End Sub

	Private Sub chkMainTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMainTBWrap.CheckedChanged

		SetUserData((132), CInt(Int(chkMainTBWrap.Checked)))

	End Sub
	''' <summary>
	''' The queries, mixers and playlists blocks put Hide first in their toolbar run, while the main
	''' block puts it fourth. A box's slot therefore cannot be worked out from its position in
	''' another group.
	''' </summary>
	Private Sub chkQueriesTbHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesTbHide.CheckedChanged

		SetUserData((145), CInt(Int(chkQueriesTbHide.Checked)))

	End Sub
	Private Sub chkQueriesTBKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesTBKeys.CheckedChanged

		SetUserData((146), CInt(Int(chkQueriesTBKeys.Checked)))

	End Sub


	Private Sub chkQueriesTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesTBButtons.CheckedChanged

		SetUserData((147), CInt(Int(chkQueriesTBButtons.Checked)))

	End Sub
	Private Sub chkQueriesTBText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesTBText.CheckedChanged

		SetUserData((148), CInt(Int(chkQueriesTBText.Checked)))

	End Sub

	Private Sub chkQueriesTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesTBWrap.CheckedChanged

		SetUserData((149), CInt(Int(chkQueriesTBWrap.Checked)))

	End Sub
	''' <summary>
	''' Slots 108 to 114 cover these seven query boxes in order. Slot 107 just below belongs to the
	''' sample player group and 115 just above to the mixers group, so neither neighbour is free.
	''' </summary>
	Private Sub chkQueriesSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSettings.CheckedChanged

		SetUserData((108), CInt(Int(chkQueriesSettings.Checked)))

	End Sub
	Private Sub chkQueriesSearchMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSearchMode.CheckedChanged

		SetUserData((109), CInt(Int(chkQueriesSearchMode.Checked)))

	End Sub
	Private Sub chkQueriesSearchInMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSearchInMode.CheckedChanged

		SetUserData((110), CInt(Int(chkQueriesSearchInMode.Checked)))

	End Sub


	Private Sub chkQueriesAddMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesAddMode.CheckedChanged

		SetUserData((111), CInt(Int(chkQueriesAddMode.Checked)))

	End Sub
	Private Sub chkQueriesListTimeStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesListTimeStyle.CheckedChanged

		SetUserData((112), CInt(Int(chkQueriesListTimeStyle.Checked)))

	End Sub
	Private Sub chkQueriesRefreshFields_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesRefreshFields.CheckedChanged

		SetUserData((113), CInt(Int(chkQueriesRefreshFields.Checked)))

	End Sub


	Private Sub chkQueriesSearchFromMemory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSearchFromMemory.CheckedChanged

		SetUserData((114), CInt(Int(chkQueriesSearchFromMemory.Checked)))

	End Sub
	Private Sub chkQueriesStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesStyle.CheckedChanged

		SetUserData((20), CInt(Int(chkQueriesStyle.Checked)))

	End Sub

	''' <summary>
	''' Open at 21 lies between Style at 20 and Close at 22, matching the main group's 15 to 18
	''' layout shifted by five.
	''' </summary>
	Private Sub chkQueriesOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesOpen.CheckedChanged

		SetUserData((21), CInt(Int(chkQueriesOpen.Checked)))

	End Sub

	Private Sub chkQueriesClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesClose.CheckedChanged

		SetUserData((22), CInt(Int(chkQueriesClose.Checked)))

	End Sub

	Private Sub chkQueriesResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesResize.CheckedChanged

		SetUserData((23), CInt(Int(chkQueriesResize.Checked)))

	End Sub
	''' <summary>
	''' ClearList and AddToPlaylist, further down, take slots 24 and 25. That is why ViewMedia and
	''' ViewRecent start at 26 after Resize at 23.
	''' </summary>
	Private Sub chkQueriesViewMedia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesViewMedia.CheckedChanged

		SetUserData((26), CInt(Int(chkQueriesViewMedia.Checked)))

	End Sub

	Private Sub chkQueriesViewRecent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesViewRecent.CheckedChanged

		SetUserData((27), CInt(Int(chkQueriesViewRecent.Checked)))

	End Sub
	''' <summary>
	''' The Select and Copy boxes form a run of their own: 182 and 183 here, 184 for playlists and
	''' 185 for mixers. The copy flags of three groups therefore sit side by side.
	''' </summary>
	Private Sub chkQueriesSelect_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSelect.CheckedChanged

		SetUserData((182), CInt(Int(chkQueriesSelect.Checked)))

	End Sub
	Private Sub chkQueriesCopy_CheckedChanged( _
ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesCopy.CheckedChanged

		SetUserData((183), CInt(Int(chkQueriesCopy.Checked)))

	End Sub


	Private Sub chkQueriesChangeFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesChangeFilter.CheckedChanged

		SetUserData((28), CInt(Int(chkQueriesChangeFilter.Checked)))

	End Sub
	Private Sub chkQueriesEditText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesEditText.CheckedChanged

		SetUserData((29), CInt(Int(chkQueriesEditText.Checked)))

	End Sub
	Private Sub chkQueriesRunSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesRunSearch.CheckedChanged

		SetUserData((30), CInt(Int(chkQueriesRunSearch.Checked)))

	End Sub

	''' <summary>
	''' Slots 8 and 14 sit far below this group's other numbers. Slot 0 holds the configuration
	''' name, and no handler in this file writes slots 1 to 7 or 9 to 13.
	''' </summary>
	Private Sub chkQueriesSortOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesSortOrder.CheckedChanged

		SetUserData((8), CInt(Int(chkQueriesSortOrder.Checked)))

	End Sub
	Private Sub chkQueriesFileStructure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesFileStructure.CheckedChanged

		SetUserData((14), CInt(Int(chkQueriesFileStructure.Checked)))

	End Sub

	Private Sub chkQueriesClearList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesClearList.CheckedChanged

		SetUserData((24), CInt(Int(chkQueriesClearList.Checked)))

	End Sub
	Private Sub chkQueriesAddToPlaylist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkQueriesAddToPlaylist.CheckedChanged

		SetUserData((25), CInt(Int(chkQueriesAddToPlaylist.Checked)))

	End Sub

	''' <summary>
	''' Slot 185 is the last of the 182 to 185 run shared with the queries and playlists copy boxes.
	''' </summary>
	Private Sub chkMixersCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersCopy.CheckedChanged

		SetUserData((185), CInt(Int(chkMixersCopy.Checked)))

	End Sub

	Private Sub chkMixersTBHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersTBHide.CheckedChanged

		SetUserData((155), CInt(Int(chkMixersTBHide.Checked)))

	End Sub

	Private Sub chkMixersTBKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersTBKeys.CheckedChanged

		SetUserData((156), CInt(Int(chkMixersTBKeys.Checked)))

	End Sub
	Private Sub chkMixersTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersTBButtons.CheckedChanged

		SetUserData((157), CInt(Int(chkMixersTBButtons.Checked)))

	End Sub
	Private Sub chkMixersTBText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersTBText.CheckedChanged

		SetUserData((158), CInt(Int(chkMixersTBText.Checked)))

	End Sub
	Private Sub chkMixersTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersTBWrap.CheckedChanged

		SetUserData((159), CInt(Int(chkMixersTBWrap.Checked)))

	End Sub
	''' <summary>
	''' Mixer slots 32 to 42 run unbroken from Style to Mix. Settings, AutoMix, Legend and Prefade
	''' are placed at 100, 115, 116 and 194.
	''' </summary>
	Private Sub chkMixersStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersStyle.CheckedChanged

		SetUserData((32), CInt(Int(chkMixersStyle.Checked)))

	End Sub

	Private Sub chkMixersOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersOpen.CheckedChanged

		SetUserData((33), CInt(Int(chkMixersOpen.Checked)))

	End Sub

	Private Sub chkMixersClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersClose.CheckedChanged

		SetUserData((34), CInt(Int(chkMixersClose.Checked)))

	End Sub

	Private Sub chkMixersResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersResize.CheckedChanged

		SetUserData((35), CInt(Int(chkMixersResize.Checked)))

	End Sub
	''' <summary>
	''' Manual at 36 follows Resize at 35. In every group with them, the four window boxes come
	''' before the group-specific ones.
	''' </summary>
	Private Sub chkMixersManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersManual.CheckedChanged

		SetUserData((36), CInt(Int(chkMixersManual.Checked)))

	End Sub

	Private Sub chkMixersLoadCommon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersLoadCommon.CheckedChanged

		SetUserData((37), CInt(Int(chkMixersLoadCommon.Checked)))

	End Sub
	Private Sub chkMixersLoadPreset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersLoadPreset.CheckedChanged

		SetUserData((38), CInt(Int(chkMixersLoadPreset.Checked)))

	End Sub

	Private Sub chkMixersSavePreset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersSavePreset.CheckedChanged

		SetUserData((39), CInt(Int(chkMixersSavePreset.Checked)))

	End Sub
	Private Sub chkMixersRename_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersRename.CheckedChanged

		SetUserData((40), CInt(Int(chkMixersRename.Checked)))

	End Sub
	Private Sub chkMixersPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersPreview.CheckedChanged

		SetUserData((41), CInt(Int(chkMixersPreview.Checked)))

	End Sub

	Private Sub chkMixersMix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersMix.CheckedChanged

		SetUserData((42), CInt(Int(chkMixersMix.Checked)))

	End Sub
	Private Sub chkMixersSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersSettings.CheckedChanged

		SetUserData((100), CInt(Int(chkMixersSettings.Checked)))

	End Sub
	Private Sub chkMixersAutoMix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersAutoMix.CheckedChanged

		SetUserData((115), CInt(Int(chkMixersAutoMix.Checked)))

	End Sub

	''' <summary>
	''' Legend at 116 is directly followed by the main group's OnAir at 117, so this run has no free
	''' slot after it.
	''' </summary>
	Private Sub chkMixersLegend_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersLegend.CheckedChanged

		SetUserData((116), CInt(Int(chkMixersLegend.Checked)))

	End Sub

	Private Sub chkMixersPrefade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMixersPrefade.CheckedChanged

		SetUserData((194), CInt(Int(chkMixersPrefade.Checked)))

	End Sub


	''' <summary>
	''' The handler always cancels, so closing from the window's close box never destroys this
	''' instance. The form only becomes hidden until it is shown again.
	''' </summary>
	Private Sub frmSettingsUserControl_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

		' Cancelling the close keeps the form instance alive, so the next Show reuses it and its
		' controls instead of building a new one.
		e.Cancel = True
		' Saving is skipped while slot 0 holds the AdminUser configuration, so closing never
		' writes that configuration from here.
		If UserData(0) <> AdminUser Then
			' This call passes False, as the save in VisibleChanged does. Only the
			' configuration-create path below passes True.
			User.Save(False)
		End If
		' Hiding raises VisibleChanged with Visible False, and that handler can save again
		' depending on cmbUser. So one close can lead to two User.Save(False) calls.
		Me.Hide()

	End Sub

	''' <summary>
	''' Hide, called from the Closing handler, raises this event with Visible False, and a later
	''' Show raises it with Visible True. The two If blocks handle those cases separately.
	''' </summary>
	Private Sub frmSettingsUserControl_VisibleChanged( _
	ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
		' SetUp runs on every show, not just the first, so the boxes reflect the current user data
		' each time the form reappears.
		If Me.Visible = True Then
			SetUp()
		End If

		' SelectedIndex is -1 with nothing selected and 0 for the first entry, and both are
		' excluded from the save. And evaluates both sides, which is harmless here because neither
		' has side effects.
		If Me.Visible = False And cmbUser.SelectedIndex > 0 Then
			' This save checks only cmbUser. It does not apply the AdminUser test on UserData(0)
			' that the Closing handler uses.
			User.Save(False)
		End If

	End Sub

	''' <summary>
	''' Slot 19 sits between the main group's 18 and the queries group's 20, and this handler's
	''' partner box uses 43, just after the mixers run ends at 42.
	''' </summary>
	Private Sub chkSettingsUserControl_CheckedChanged( _
	ByVal sender As Object, ByVal e As EventArgs) Handles chkSettingsUserControl.CheckedChanged

		SetUserData((19), CInt(Int(chkSettingsUserControl.Checked)))

	End Sub

	Private Sub chkSettingsPreferences_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettingsPreferences.CheckedChanged

		SetUserData((43), CInt(Int(chkSettingsPreferences.Checked)))

	End Sub

	''' <summary>
	''' IndexOf returns -1 for a button not in the collection, and any index above 3 matches no
	''' Case. Such clicks do nothing.
	''' </summary>
	Private Sub tb1_ButtonClick( _
		ByVal sender As System.Object, _
		ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick

		' Actions are chosen by button position, not by button identity. Inserting, removing or
		' reordering buttons in tb1, separators included, shifts which action each click runs.
		Select Case tb1.Buttons.IndexOf(e.Button)

			Case 0 : CreateNewUser()
			Case 1 : ResetUserPassword()
			Case 2 : RenameUser()
			Case 3 : DeleteUser()

		End Select

	End Sub

	Private Sub chkPlaylistsCopy_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsCopy.CheckedChanged

		SetUserData((184), CInt(Int(chkPlaylistsCopy.Checked)))

	End Sub

	Private Sub chkPlaylistsTBHide_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsTBHide.CheckedChanged

		SetUserData((140), CInt(Int(chkPlaylistsTBHide.Checked)))

	End Sub

	Private Sub chkPlaylistsTBKeys_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsTBKeys.CheckedChanged

		SetUserData((141), CInt(Int(chkPlaylistsTBKeys.Checked)))

	End Sub

	Private Sub chkPlaylistsTBButtons_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsTBButtons.CheckedChanged

		SetUserData((142), CInt(Int(chkPlaylistsTBButtons.Checked)))

	End Sub

	Private Sub chkPlaylistsTBText_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsTBText.CheckedChanged

		SetUserData((143), CInt(Int(chkPlaylistsTBText.Checked)))

	End Sub

	Private Sub chkPlaylistsTBWrap_CheckedChanged( _
		ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsTBWrap.CheckedChanged

		SetUserData((144), CInt(Int(chkPlaylistsTBWrap.Checked)))

	End Sub

	''' <summary>
	''' From here, the playlist handlers convert with Val, while the copy and toolbar boxes just
	''' above use Int. Both paths end in CInt before SetUserData receives the value.
	''' </summary>
	Private Sub chkPlaylistsAdvance_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsAdvance.CheckedChanged

		SetUserData((101), CInt(Val(chkPlaylistsAdvance.Checked)))

	End Sub
	''' <summary>
	''' Slots 101, 102, 104 and 105 belong to this group. No handler in this file writes 103, and
	''' 100 belongs to the mixers group.
	''' </summary>
	Private Sub chkPlaylistsSettings_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsSettings.CheckedChanged

		SetUserData((102), CInt(Val(chkPlaylistsSettings.Checked)))

	End Sub
	Private Sub chkPlaylistsDuration_CheckedChanged( _
ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsDuration.CheckedChanged

		SetUserData((104), CInt(Val(chkPlaylistsDuration.Checked)))

	End Sub
	Private Sub chkPlaylistsReset_CheckedChanged( _
ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsReset.CheckedChanged

		SetUserData((105), CInt(Val(chkPlaylistsReset.Checked)))

	End Sub

	''' <summary>
	''' Playlist slots 57 to 62 directly follow the sample player group's 54 to 56. The later
	''' playlist boxes jump to 88 and beyond.
	''' </summary>
	Private Sub chkPlaylistsStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsStyle.CheckedChanged

		SetUserData((57), CInt(Val(chkPlaylistsStyle.Checked)))

	End Sub

	''' <summary>
	''' New at 58 is this group's counterpart of Open in the queries and mixers groups, and it keeps
	''' the same second position after Style.
	''' </summary>
	Private Sub chkPlaylistsNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsNew.CheckedChanged

		SetUserData((58), CInt(Val(chkPlaylistsNew.Checked)))

	End Sub

	Private Sub chkPlaylistsClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsClose.CheckedChanged

		SetUserData((59), CInt(Val(chkPlaylistsClose.Checked)))

	End Sub

	Private Sub chkPlaylistsResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsResize.CheckedChanged

		SetUserData((60), CInt(Val(chkPlaylistsResize.Checked)))

	End Sub

	Private Sub chkPlaylistsLoad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsLoad.CheckedChanged

		SetUserData((61), CInt(Val(chkPlaylistsLoad.Checked)))

	End Sub
	Private Sub chkPlaylistsSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsSave.CheckedChanged

		SetUserData((62), CInt(Val(chkPlaylistsSave.Checked)))

	End Sub


	Private Sub chkPlaylistsMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsMove.CheckedChanged

		SetUserData((88), CInt(Val(chkPlaylistsMove.Checked)))

	End Sub
	Private Sub chkPlaylistsRemove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsRemove.CheckedChanged

		SetUserData((89), CInt(Val(chkPlaylistsRemove.Checked)))

	End Sub

	''' <summary>
	''' Slots 88 to 93 cover Move through Locate in order. Slot 94 is skipped, and RenameFiles
	''' resumes at 95.
	''' </summary>
	Private Sub chkPlaylistsClear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsClear.CheckedChanged

		SetUserData((90), CInt(Val(chkPlaylistsClear.Checked)))

	End Sub


	Private Sub chkPlaylistsShuffle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsShuffle.CheckedChanged

		SetUserData((91), CInt(Val(chkPlaylistsShuffle.Checked)))

	End Sub

	Private Sub chkPlaylistsSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsSelect.CheckedChanged

		SetUserData((92), CInt(Val(chkPlaylistsSelect.Checked)))

	End Sub

	Private Sub chkPlaylistsLocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsLocate.CheckedChanged

		SetUserData((93), CInt(Val(chkPlaylistsLocate.Checked)))

	End Sub
	''' <summary>
	''' No handler in this file writes slot 94, which lies between Locate at 93 and RenameFiles at
	''' 95.
	''' </summary>
	Private Sub chkPlaylistsRenameFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsRenameFiles.CheckedChanged

		SetUserData((95), CInt(Val(chkPlaylistsRenameFiles.Checked)))

	End Sub

	Private Sub chkPlaylistsMediaStructure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsMediaStructure.CheckedChanged

		SetUserData((96), CInt(Val(chkPlaylistsMediaStructure.Checked)))

	End Sub
	Private Sub chkPlaylistsPlaylistTime_CheckedChanged( _
ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsPlaylistTime.CheckedChanged

		SetUserData((97), CInt(Val(chkPlaylistsPlaylistTime.Checked)))

	End Sub

	Private Sub chkPlaylistsRefreshFields_CheckedChanged( _
ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsRefreshFields.CheckedChanged

		SetUserData((98), CInt(Val(chkPlaylistsRefreshFields.Checked)))

	End Sub

	''' <summary>
	''' RenamePlaylist at 99 closes the 95 to 99 run. The next number, 100, belongs to the mixers
	''' Settings box.
	''' </summary>
	Private Sub chkPlaylistsRenamePlaylist_CheckedChanged( _
	ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlaylistsRenamePlaylist.CheckedChanged

		SetUserData((99), CInt(Val(chkPlaylistsRenamePlaylist.Checked)))

	End Sub
	''' <summary>
	''' Saves the current user data as a new named configuration, then rebuilds the configuration
	''' list so the new name can be picked. The prompt's default text is offered as the name.
	''' </summary>
	Private Sub ctmUserConfigCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmUserConfigCreate.Click

		Dim sData As String
		Dim sNewConfig As String
		' InputBox returns an empty string when the user presses Cancel, so Cancel and a cleared
		' box both take the not-created path below. Pressing Enter without editing keeps the
		' default text as the name.
		sNewConfig = InputBox("Type in a name for the new user configuration to create then press Enter.", "Create user configuration", "[New config]")
		' Only an empty name is rejected. A name that matches an existing configuration is not
		' checked here.
		If Len(sNewConfig) = 0 Then
			Info.QueueMessage("New user configuration not created", 1112)
			' Exit Sub skips the slot swap, the save and the list rebuild, so a cancelled or empty
			' prompt leaves UserData and cmbConfig unchanged.
			Exit Sub
		End If
		' Slot 0 of UserData holds the configuration name that User.Save writes under. It is
		' swapped to the new name only for the duration of the save and then restored, so the
		' current configuration keeps its own name.
		sData = UserData(0)
		UserData(0) = sNewConfig
		' If Save raises, the restore line is not reached and slot 0 keeps the new name.
		User.Save(True)
		UserData(0) = sData
		' The message is queued after the restore, so it reports sNewConfig while UserData(0)
		' already holds the previous name again.
		Info.QueueMessage("New user configuration created successfully as '" & sNewConfig & "'", 1113)
		' The list is rebuilt after the save so that the new name appears in cmbConfig.
		LoadUserConfigs()

	End Sub

	''' <summary>
	''' Rebuilds cmbConfig from scratch with three fixed entries followed by the stored
	''' configuration names. It is called after a configuration is created so the list includes it.
	''' </summary>
	Private Sub LoadUserConfigs()
		Dim lLoop As Integer
		Dim aList As ArrayList

		' LoadingUserConfigs stays True for the whole clear and refill, so code that reads it can
		' tell these item changes apart from a user's pick. If an Add raises, the flag is left
		' True.
		LoadingUserConfigs = True
		' Clearing first means repeated calls do not duplicate entries. Clear can also raise
		' SelectedIndexChanged when an item was selected, which is one of the changes the flag
		' marks.
		cmbConfig.Items.Clear()
		' The three fixed entries always take indices 0, 1 and 2, so the first configuration from
		' the list lands at index 3. For example, a list of 2 names gives 5 items, with the names
		' at indices 3 and 4.
		cmbConfig.Items.Add("[ Unknown ]")
		cmbConfig.Items.Add("[ Custom ]")
		cmbConfig.Items.Add("[ Administrator ]")
		' GetUserList is called only after the fixed entries are in place, so every returned name
		' follows them in the list.
		aList = User.GetUserList(True)

		' Count is converted to Boolean, so any nonzero count enters the loop. With zero, only the
		' three fixed entries remain.
		If aList.Count Then
			' Names are added in the order GetUserList returns them, so cmbConfig shows that
			' order, starting at index 3.
			For lLoop = 0 To aList.Count - 1
				cmbConfig.Items.Add(aList(lLoop))
			Next
		End If
		' The flag is cleared only after the last Add, so every item change made during the
		' rebuild happens while it reads True.
		LoadingUserConfigs = False

	End Sub

End Class
