' Handles one playlist window's context menus, toolbar, settings tab and focus events, and scans
' its list view for duplicate and missing entries. Each setting lives in the shared PlaylistData
' table, in the row for WindowID and a fixed column. Most handlers first call User.CheckAccess
' with a permission ID and a description, and exit when it returns False. They then write a
' column, with defaults from PlaylistDataDef and bounds from PlaylistDataMin/Max or
' FontMin/FontMax, and redraw from the table through UpdateStatusBar, UpdateToolBar, SetUp and
' PositionAndSizeObjects. Settings-tab handlers skip writing while FormLoading is set, so filling
' the controls does not write their values back.
Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

#Region "Override Code"
    ''' <summary>
    ''' Column 12 holds the playlist's file path and seeds the dialog's file name. It is overwritten
    ''' only when the user confirms, so cancelling leaves the old path in place.
    ''' </summary>
    Private Sub ctmListSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSaveAs.Click
        If User.CheckAccess(62, "save a Playlist") = False Then Exit Sub
        ' Four filter pairs in the order PLS, M3U, CSV, tab-delimited text; FilterIndex is not set
        ' here, so the dialog keeps whatever index it last had.
        sfd1.Filter = "PLS playlist (*.pls)|*.pls|M3U playlist (*.m3u)|*.m3u|CSV file (comma delimited) (*.csv)|*.csv|Text file (tab delimited) (*.txt)|*.txt"
        sfd1.Title = "Save Playlist"
        sfd1.FileName = PlaylistData(WindowID, 12)
        Dim Result As System.Windows.Forms.DialogResult = sfd1.ShowDialog
        If Result = Windows.Forms.DialogResult.OK Then
            PlaylistData(WindowID, 12) = sfd1.FileName
            ' The new path is stored in column 12 before the save handler runs, so that handler
            ' sees the chosen name if it reads the path from that column.
            Me.ctmListSave_Click(sender, e)
        End If
    End Sub

    Private Sub ctmsb1ShowMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ShowMS.Click
        If User.CheckAccess(104, "change the time style on the Playlist status bar") = False Then Exit Sub
        ' Column 69 is a flag flipped by Processor.ChangeBooleanValue; the status bar is refreshed
        ' before SetUp reapplies the window's appearance.
        PlaylistData(WindowID, 69) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 69))
        UpdateStatusBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' Column 68 is a three-way mode; the handlers named Never, 60 and Always write 0, 1 and 2
    ''' respectively.
    ''' </summary>
    Private Sub ctmsb1ShowHourNever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ShowHourNever.Click
        If User.CheckAccess(104, "change the time style on the Playlist status bar") = False Then Exit Sub
        PlaylistData(WindowID, 68) = 0
        UpdateStatusBar()
        SetUp()
    End Sub

    Private Sub ctmsb1ShowHour60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ShowHour60.Click
        If User.CheckAccess(104, "change the time style on the Playlist status bar") = False Then Exit Sub
        PlaylistData(WindowID, 68) = 1
        UpdateStatusBar()
        SetUp()
    End Sub

    Private Sub ctmsb1ShowHourAlways_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ShowHourAlways.Click
        If User.CheckAccess(104, "change the time style on the Playlist status bar") = False Then Exit Sub
        PlaylistData(WindowID, 68) = 2
        UpdateStatusBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' Column 6 is the font size for the sb1 status bar. The limit is tested before the step of
    ''' FontMove, so once the size reaches FontMax further clicks do nothing.
    ''' </summary>
    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 6) >= FontMax Then Exit Sub
        PlaylistData(WindowID, 6) += FontMove
        ' SetUp applies the new size, then PositionAndSizeObjects lays the window out again
        ' because a size change can alter control heights; the bold toggle below only calls SetUp.
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 6) <= FontMin Then Exit Sub
        PlaylistData(WindowID, 6) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' Column 7 is the sb1 bold flag; only the exact value 1 turns it off, and any other value
        ' turns it on.
        If PlaylistData(WindowID, 7) = Int(1) Then
            PlaylistData(WindowID, 7) = Int(0)
        Else
            PlaylistData(WindowID, 7) = Int(1)
        End If
        SetUp()
    End Sub

    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' Restores only the size in column 6 and leaves the bold flag in column 7 as it is.
        PlaylistData(WindowID, 6) = PlaylistDataDef(6)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb3ResetPlaylistName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3ResetPlaylistName.Click
        If User.CheckAccess(105, "reset a Playlist's name") = False Then Exit Sub
        ' An empty name in column 67 is what the reset stores; UpdateStatusBar then shows the name
        ' from that column.
        PlaylistData(WindowID, 67) = String.Empty
        UpdateStatusBar()
    End Sub

    Private Sub ctmsb3RenamePlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3RenamePlaylist.Click
        If User.CheckAccess(99, "rename a Playlist") = False Then Exit Sub
        ' InputBox returns an empty string both when the user cancels and when the box is cleared,
        ' so both cases fall into the "not renamed" branch.
        Dim t As String = InputBox("Edit Playlist name then press Enter.", "Edit Playlist name", PlaylistData(WindowID, 67))
        If Len(t) < 1 Then
            Info.QueueMessage("Playlist not renamed", 1026)
        Else
            PlaylistData(WindowID, 67) = t
            ' Concatenation binds more loosely than addition, so WindowID + 1 is computed first;
            ' WindowID 0 is shown as "Playlist 1".
            Info.QueueMessage("Playlist " & WindowID + 1 & " renamed to " & t, 1027)
            UpdateStatusBar()
        End If
    End Sub

    ''' <summary>
    ''' The sb3 status bar keeps its font size in column 10 and its bold flag in column 11, just as
    ''' sb1 uses columns 6 and 7 and the tool bar uses columns 8 and 9.
    ''' </summary>
    Private Sub ctmsb3FontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeIncrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 10) >= FontMax Then Exit Sub
        PlaylistData(WindowID, 10) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb3FontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeDecrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 10) <= FontMin Then Exit Sub
        PlaylistData(WindowID, 10) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb3FontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb3FontBold.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 11) = Int(1) Then
            PlaylistData(WindowID, 11) = Int(0)
        Else
            PlaylistData(WindowID, 11) = Int(1)
        End If
        SetUp()
    End Sub

    Private Sub ctmsb3FontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeDefault.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        PlaylistData(WindowID, 10) = PlaylistDataDef(10)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged
        If FormLoading Then Exit Sub
        ' Column 72 takes the checkbox state converted with Val; no redraw follows, so the new
        ' value takes effect wherever column 72 is next read.
        PlaylistData(WindowID, 72) = Val(chkActiveAssignments.Checked)

    End Sub

    ''' <summary>
    ''' Unlike its neighbours this handler has no FormLoading guard, so it also writes column 64 and
    ''' rebuilds the tool bar when the checkbox is set during loading.
    ''' </summary>
    Private Sub chkShowToolBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowToolBar.CheckedChanged
        PlaylistData(WindowID, 64) = Val(chkShowToolBar.Checked)
        UpdateToolBar()

    End Sub

    Private Sub chkPeriodcallyCheckForMissingMedia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodcallyCheckForMissingMedia.CheckedChanged
        If FormLoading Then Exit Sub
        PlaylistData(WindowID, 59) = Int(chkPeriodcallyCheckForMissingMedia.Checked)

    End Sub

    Private Sub cmbRemoveMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRemoveMode.SelectedIndexChanged
        If FormLoading Then Exit Sub
        ' Column 57 is read by CheckDuplicates: index 0 colours duplicate rows and any other index
        ' removes them; SetPlaylistColours repaints the rows to match.
        PlaylistData(WindowID, 57) = Int(cmbRemoveMode.SelectedIndex)
        SetPlaylistColours()

    End Sub

    Private Sub cmbMissingMediaMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMissingMediaMode.SelectedIndexChanged
        If FormLoading Then Exit Sub
        ' Column 58 is read by CheckMissingMedia: index 0 colours rows whose file is absent and
        ' any other index removes them.
        PlaylistData(WindowID, 58) = Int(cmbMissingMediaMode.SelectedIndex)
        SetUp()
        SetPlaylistColours()

    End Sub

    Private Sub chkConfirmClearList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConfirmClearList.CheckedChanged
        If FormLoading Then Exit Sub
        PlaylistData(WindowID, 51) = Int(chkConfirmClearList.Checked)

    End Sub

    Private Sub tc1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tc1.SelectedIndexChanged
        If FormLoading Then Exit Sub
        ' Tab index 1 is the Settings tab. Setting SelectedIndex back to 0 raises this event
        ' again, and the nested call passes straight through to PositionAndSizeObjects before the
        ' outer call does the same.
        If tc1.SelectedIndex = 1 AndAlso User.CheckAccess(102, "view the Settings tab of a Playlist") = False Then tc1.SelectedIndex = 0
        PositionAndSizeObjects()
    End Sub

    Private Sub tc1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tc1.GotFocus
        ' Focus is pulled back to the form itself whenever the tab control, the list view or a
        ' status bar gains focus or is clicked.
        Me.Focus()
    End Sub

    Private Sub sb4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
    End Sub

    Private Sub sb2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
    End Sub

    Private Sub lvwList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwList.GotFocus
        Me.Focus()
    End Sub

    Private Sub sb3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb3.GotFocus
        Me.Focus()
    End Sub

    Private Sub sb1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb1.GotFocus
        Me.Focus()
    End Sub

    Private Sub sb4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
    End Sub

    Private Sub sb2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
    End Sub

    Private Sub sb3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb3.Click
        Me.Focus()
    End Sub

    Private Sub sb1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb1.Click
        Me.Focus()
    End Sub

    Private Sub frmPlaylist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub

    Private Sub ctmtb1Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Hide.Click
        If User.CheckAccess(73, "hide the Tool Bar in a Playlist Window") = False Then Exit Sub
        ' Writes the same column 64 that chkShowToolBar controls, so hiding from the menu and
        ' unticking the checkbox store the same value.
        PlaylistData(WindowID, 64) = 0
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1Wrappable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        If User.CheckAccess(144, "enable/disable a Playlist tool bar wrappable mode") = False Then Exit Sub
        ' Column 13 is the wrappable flag, read back when UpdateToolBar rebuilds the bar.
        PlaylistData(WindowID, 13) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 13))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If User.CheckAccess(143, "change the tool bar button text mode on a Playlist tool bar") = False Then Exit Sub
        ' Column 52 is the text-edit mode read by ClickButtonOnToolBar: while it is nonzero,
        ' clicking a button cycles that button's text setting instead of running its command.
        PlaylistData(WindowID, 52) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 52))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        If User.CheckAccess(143, "change the tool bar button text mode on a Playlist tool bar") = False Then Exit Sub

        Dim i As Integer
        ' Columns 100 to 109 hold the per-button text modes, and all ten are restored even though
        ' ClickButtonOnToolBar only changes 100 to 105.
        For i = 100 To 109
            PlaylistData(WindowID, i) = PlaylistDataDef(i)
        Next
        UpdateToolBar()
        Info.QueueMessage("All Playlist " & WindowID + 1 & " tool bar buttons set to default text mode", 1116)
    End Sub

    ''' <summary>
    ''' Only IDs 141 and 142 are mapped; any other ID reaches End Function with no Return, so the
    ''' function yields the Boolean default False and access is refused.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        If AccessID = 141 Then Return User.CheckAccess(AccessID, "change the keyboard assignments on the Playlist tool bar")
        If AccessID = 142 Then Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Playlist tool bar")
    End Function

    Private Sub ctmtb1KeyDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyDefaults.Click
        If CheckTBAccess(141) = False Then Exit Sub
        Dim i As Integer
        ' Columns 90 to 99 hold key codes for the tool bar commands, and 0 means no key, so
        ' nothing is released or reserved for such a slot. The old key is released before the
        ' default is stored and reserved, which keeps KeyControl's reservations in line with the
        ' table. For example, a slot holding key 5 whose default is 0 releases key 5 and ends at
        ' 0.
        For i = 90 To 99
            If PlaylistData(WindowID, i) > 0 Then KeyControl.UnreserveKey(PlaylistData(WindowID, i))
            PlaylistData(WindowID, i) = PlaylistDataDef(i) 'return i to the default key assignment for control i
            If PlaylistDataDef(i) > 0 Then KeyControl.ReserveKey(PlaylistDataDef(i))
        Next
        UpdateToolBar()
        Info.QueueMessage("Playlist " & WindowID + 1 & " keyboard assignments reset to defaults", 206)
    End Sub

    Private Sub ctmtb1KeyRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyRemove.Click
        ' Each key handler passes its command's key column, from 90 for Remove up to 95 for
        ' Advance Style, to CallKeySelect; when access is refused nothing happens and no message
        ' is shown here.
        If CheckTBAccess(141) Then CallKeySelect(90, "remove item")
    End Sub

    Private Sub ctmtb1KeyTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyTop.Click
        If CheckTBAccess(141) Then CallKeySelect(91, "move item(s) to top")
    End Sub

    Private Sub ctmtb1KeyBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyBottom.Click
        If CheckTBAccess(141) Then CallKeySelect(92, "move item(s) to bottom")
    End Sub

    Private Sub ctmtb1KeyUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyUp.Click
        If CheckTBAccess(141) Then CallKeySelect(93, "move item(s) up")
    End Sub

    Private Sub ctmtb1KeyDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyDown.Click
        If CheckTBAccess(141) Then CallKeySelect(94, "move item(s) down")
    End Sub

    Private Sub ctmtb1KeyAdvanceStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeyAdvanceStyle.Click
        If CheckTBAccess(141) Then CallKeySelect(95, "Playlist advance style")
    End Sub

    Private Sub ctmtb1ButtonsRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsRemove.Click
        If CheckTBAccess(142) = False Then Exit Sub
        ' Columns 53 and 60 to 63 are the show flags for the Remove, Top, Bottom, Up and Down
        ' buttons. The bar is rebuilt first so that the layout pass and SetUp work from the new
        ' button set.
        PlaylistData(WindowID, 53) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 53))
        UpdateToolBar()
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsTop.Click
        If CheckTBAccess(142) = False Then Exit Sub
        PlaylistData(WindowID, 60) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 60))
        UpdateToolBar()
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsBottom.Click
        If CheckTBAccess(142) = False Then Exit Sub
        PlaylistData(WindowID, 61) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 61))
        UpdateToolBar()
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsUp.Click
        If CheckTBAccess(142) = False Then Exit Sub
        PlaylistData(WindowID, 62) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 62))
        UpdateToolBar()
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsDown.Click
        If CheckTBAccess(142) = False Then Exit Sub
        PlaylistData(WindowID, 63) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 63))
        UpdateToolBar()
        PositionAndSizeObjects()
        SetUp()
    End Sub

    ''' <summary>
    ''' Maps zero-based tool bar indices 1, 3, 4, 5, 6 and 8 to Remove, Top, Bottom, Up, Down and
    ''' Advance Style; any other index does nothing. In text-edit mode the same buttons step text
    ''' settings 100 to 105, one column per button.
    ''' </summary>
    Private Sub ClickButtonOnToolBar(ByVal ButtonToClick As Integer)
        ' Neither ea nor sender is ever assigned, so the list handlers called below receive
        ' Nothing for both arguments and must not rely on them.
        Dim ea As System.Windows.Forms.ToolBarButtonClickEventArgs
        Dim sender As System.Object
        If PlaylistData(WindowID, 52) <> 0 Then
            If ButtonToClick = 1 Then
                'Remove
                IncrementSetting(100)
            ElseIf ButtonToClick = 3 Then
                'Top
                IncrementSetting(101)
            ElseIf ButtonToClick = 4 Then
                'Bottom
                IncrementSetting(102)
            ElseIf ButtonToClick = 5 Then
                'Up
                IncrementSetting(103)
            ElseIf ButtonToClick = 6 Then
                'Down
                IncrementSetting(104)
            ElseIf ButtonToClick = 8 Then
                'Advance Style
                IncrementSetting(105)
            End If
            ' A button's text mode can change its width, so the window is laid out again after the
            ' rebuild.
            UpdateToolBar()
            PositionAndSizeObjects()

        Else
            If ButtonToClick = 1 Then 'Remove
                ctmListRemove_Click(sender, ea)
            ElseIf ButtonToClick = 3 Then 'Top
                ctmListMoveTop_Click(sender, ea)
            ElseIf ButtonToClick = 4 Then 'Bottom
                ctmListMoveBottom_Click(sender, ea)
            ElseIf ButtonToClick = 5 Then 'Up
                ctmListMoveUp_Click(sender, ea)
            ElseIf ButtonToClick = 6 Then 'Down
                ctmListMoveDown_Click(sender, ea)
            ElseIf ButtonToClick = 8 Then 'Advance Style
                ' The advance-style button checks access itself, as ChangePlaylistAdvanceStyle
                ' does, because it writes column 73 directly rather than calling that method.
                If User.CheckAccess(101, "change the Playlist Advance Style for a Playlist") = False Then Exit Sub
                PlaylistData(WindowID, 73) += 1
                ' Cycles through the allowed range with wraparound. If PlaylistDataMax(73) is 7
                ' and PlaylistDataMin(73) is 0, a style of 7 steps to 8 and then wraps to 0.
                If PlaylistData(WindowID, 73) > PlaylistDataMax(73) Then PlaylistData(WindowID, 73) = PlaylistDataMin(73)
                UpdateToolBar()
            End If
        End If
    End Sub

    Private Sub tb1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        ' IndexOf counts every entry in the Buttons collection, so this index is the same
        ' numbering ClickButtonOnToolBar expects.
        Dim ButtonToClick As Integer = Me.tb1.Buttons.IndexOf(e.Button)
        ClickButtonOnToolBar(ButtonToClick)
    End Sub

    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' Column 8 is the tool bar font size, bounded and stepped like the status-bar sizes;
        ' column 9 below is its bold flag.
        If PlaylistData(WindowID, 8) >= FontMax Then Exit Sub
        PlaylistData(WindowID, 8) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 8) <= FontMin Then Exit Sub
        PlaylistData(WindowID, 8) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        If PlaylistData(WindowID, 9) = Int(1) Then
            PlaylistData(WindowID, 9) = Int(0)
        Else
            PlaylistData(WindowID, 9) = Int(1)
        End If
        SetUp()
    End Sub

    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        PlaylistData(WindowID, 8) = PlaylistDataDef(8)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Sets column 73 to an exact style number, where the cycling button in ClickButtonOnToolBar
    ''' only steps it; the eight menu handlers below pass 0 to 7.
    ''' </summary>
    Private Sub ChangePlaylistAdvanceStyle(ByVal StyleID As Integer)
        If User.CheckAccess(101, "change the Playlist Advance Style for a Playlist") = False Then Exit Sub
        PlaylistData(WindowID, 73) = StyleID
        UpdateToolBar()
    End Sub

    Private Sub ctmAdvanceStyleTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleTop.Click
        ChangePlaylistAdvanceStyle(0)
    End Sub

    Private Sub ctmAdvanceStyleTopRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleTopRemove.Click
        ChangePlaylistAdvanceStyle(1)
    End Sub

    Private Sub ctmAdvanceStyleBottom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleBottom.Click
        ChangePlaylistAdvanceStyle(2)
    End Sub

    Private Sub ctmAdvanceStyleBottomRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleBottomRemove.Click
        ChangePlaylistAdvanceStyle(3)
    End Sub

    Private Sub ctmAdvanceStyleSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleSelected.Click
        ChangePlaylistAdvanceStyle(4)
    End Sub

    Private Sub ctmAdvanceStyleSelectedRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleSelectedRemove.Click
        ChangePlaylistAdvanceStyle(5)
    End Sub

    Private Sub ctmAdvanceStyleRandom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleRandom.Click
        ChangePlaylistAdvanceStyle(6)
    End Sub

    Private Sub ctmAdvanceStyleRandomRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAdvanceStyleRandomRemove.Click
        ChangePlaylistAdvanceStyle(7)
    End Sub

#End Region

    ''' <summary>
    ''' Compares the path text in sub-item 1 of every ordered pair of rows, ignoring case, which
    ''' costs n squared comparisons. Lists with fewer than two rows are skipped. Only removals are
    ''' counted and reported; colouring alone produces no message.
    ''' </summary>
    Private Sub CheckDuplicates()
        Dim c As Integer
        If lvwList.Items.Count > 1 Then
            c = 0
            ' For evaluates its upper bound once, so after a removal the indices can pass the new
            ' end; the check on b and e skips those out-of-range pairs.
            For b As Integer = 0 To lvwList.Items.Count - 1
                Dim e As Integer
                For e = 0 To lvwList.Items.Count - 1
                    If b <= lvwList.Items.Count - 1 And e <= lvwList.Items.Count - 1 Then
                        If b <> e And LCase(lvwList.Items.Item(b).SubItems(1).Text) = LCase(lvwList.Items.Item(e).SubItems(1).Text) Then
                            If PlaylistData(WindowID, 57) = 0 Then
                                ' In colour mode only row b is coloured, but each member of a pair
                                ' is coloured in turn when the outer loop reaches it.
                                ListViewControl.RowForeColour(lvwList, b, DuplicateColour)
                            Else
                                ' The row with the higher index of the pair is removed and the
                                ' earlier one kept. For example, with rows A, a and B, the pair
                                ' (0, 1) removes index 1, leaving A and B with c equal to 1.
                                If e > b Then
                                    lvwList.Items(e).Remove()
                                Else
                                    lvwList.Items(b).Remove()
                                End If
                                c += 1
                            End If
                        End If
                    End If
                Next
            Next
            If c > 0 Then
                Info.QueueMessage(c & " duplicate" & Processor.Plural(" item", c) & " removed from Playlist " & WindowID + 1, 1029)
                UpdateStatusBar()
            End If
        End If
    End Sub

    Private Sub CheckMissingMedia()
        If lvwList.Items.Count > 0 Then
            Dim c As Integer = 0
            Dim Rem1 As Integer = 0
            ' Walks from the last row to the first so that removing a row never shifts a row that
            ' has not been visited yet.
            For b As Integer = lvwList.Items.Count - 1 To 0 Step -1
                ' A row counts as missing when File.Exists is False for the path in sub-item 1.
                If System.IO.File.Exists(lvwList.Items.Item(b).SubItems(1).Text) = False Then
                    c += 1
                    If PlaylistData(WindowID, 58) = 0 Then
                        ListViewControl.RowForeColour(lvwList, b, MissingMediaColour)
                    Else
                        lvwList.Items(b).Remove()
                        Rem1 += 1
                    End If
                End If
            Next
            ' Only removals produce a message; in colour mode the rows are recoloured silently.
            If Rem1 > 0 Then
                Info.QueueMessage(Rem1 & " missing" & Processor.Plural(" item", Rem1) & " removed from Playlist " & WindowID + 1, 1059)
                UpdateStatusBar()
            End If
        End If
    End Sub

    Private Sub FindMissingMedia(ByVal OnlySearchInLocationsList As Boolean)
        ' Searches for each missing file with FileDir.FindFile, passing the search setting in
        ' QueryData column 85, and swaps the found path into the row. The progress window opened
        ' here is closed at the end under the same title.
        Proc.Show("Locating missing media")
        Dim Count As Integer = 0, x As Integer
        Dim FindMissing As Integer = 0
        Dim c As String, r As String
        For b As Integer = 0 To lvwList.Items.Count - 1
            ' The loop bound is fixed at its start and rows can disappear while DoEvents lets
            ' other handlers run, so the loop stops once b passes the current last row.
            If b > lvwList.Items.Count - 1 Then Exit For 'Deleted as missing item
            ' DoEvents lets the window repaint and the progress display update during long
            ' searches, at the cost of letting other events run mid-loop.
            Application.DoEvents()
            Proc.Progress("Locating missing media", lvwList.Items.Count - 1, b)
            If System.IO.File.Exists(lvwList.Items.Item(b).SubItems(1).Text) = False Then
                FindMissing = FindMissing + 1
                c = lvwList.Items.Item(b).SubItems(1).Text
                r = FileDir.FindFile(QueryData(WindowID, 85), c, OnlySearchInLocationsList)
                If Len(r) > 0 Then
                    x = ListViewControl.ReplaceInRow(lvwList, c, r, 1)
                    ' When ReplaceInRow returns 0, b is stepped back so the For loop visits the
                    ' same index again, and the missing count is undone so that row is not counted
                    ' twice.
                    If x = 0 Then
                        b = b - 1
                        FindMissing = FindMissing - 1
                    Else
                        SetPlaylistColours()
                        Count += 1
                    End If
                End If
            End If
        Next
        If FindMissing > 0 Then
            ' Count is the number of files found and FindMissing the number of files that were
            ' missing. For example, three missing files with two found gives "2 out of 3 files
            ' located".
            Info.QueueMessage(Count & " out of " & FindMissing & Processor.Plural(" file", FindMissing) & " located and updated in Playlist " & WindowID + 1, 1061)
        Else
            Info.QueueMessage("No missing media in Playlist " & WindowID + 1, 1062)
        End If
        Proc.Hide("Locating missing media")
    End Sub
End Class
