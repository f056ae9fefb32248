' Drives part of a playlist window: choosing and sending the next file to a player, reading a
' file's length, routing hotkeys to toolbar buttons, cycling and reassigning per-window settings,
' and context-menu actions such as cloning the playlist or dragging selected files out. Per-window
' state lives in the shared PlaylistData array, indexed by WindowID and a setting column. Column
' 73 holds the play order mode and columns 90 to 99 hold the hotkeys. Mouse-down handlers store a
' help topic in HelpTopicID, and the generic help menu item later opens it, so the topic shown
' depends on which control was pressed last.
Option Strict Off
Option Explicit On

Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a row from the play order mode in PlaylistData column 73, sends that row's path to the
    ''' player, and removes the row afterwards for odd modes. Modes come in pairs: 0/1 take the
    ''' first row, 2/3 the last, 4/5 the first selected row, and 6/7 a random row. For example, with
    ''' 5 rows and Rnd giving 0.73, Int(3.65) picks index 3. An empty list does nothing. A mode
    ''' outside 0 to 7 leaves ListPos at its default of 0 and removes nothing.
    ''' </summary>
    Private Sub NextMediaFile(ByVal PlayerID As Integer)
        'Description This function will Play the next file in the list
        Dim ListPos As Integer
        Dim RemoveItem As Boolean

        'Make sure there is some files on the list,
        'If not leave this function
        If lvwList.Items.Count > 0 Then

            'Check OrderMode and increment List Pos accordingly

            If PlaylistData(WindowID, 73) = 0 Or PlaylistData(WindowID, 73) = 1 Then
                'FIFO and FILO Mode
                ListPos = 0


            ElseIf PlaylistData(WindowID, 73) = 2 Or PlaylistData(WindowID, 73) = 3 Then
                'Repeat Mode
                ListPos = lvwList.Items.Count - 1

            ElseIf PlaylistData(WindowID, 73) = 4 Or PlaylistData(WindowID, 73) = 5 Then
                'Interactive Mode
                ListPos = ListViewControl.FirstSelectedItem(lvwList)

                'Select the first item in the list incase users has pressed play without selecting
                'an item from the list to play
                If ListPos < 0 Then
                    ' A negative index, as when nothing is selected, falls back to the first row.
                    ListPos = 0
                End If

            ElseIf PlaylistData(WindowID, 73) = 6 Or PlaylistData(WindowID, 73) = 7 Then
                'Random Mode
                ListPos = Int(Rnd() * (lvwList.Items.Count))

            End If

            'Load the media that ever has been selected
            Command.Send("player", "LOADMEDIA", lvwList.Items(ListPos).SubItems(1).Text, Int(PlayerID))


            'Removal Mode
            If PlaylistData(WindowID, 73) = 1 Or PlaylistData(WindowID, 73) = 3 Or PlaylistData(WindowID, 73) = 5 Or PlaylistData(WindowID, 73) = 7 Then
                ' Odd mode values mean the row is consumed once it has been sent.
                RemoveItem = True
            Else
                RemoveItem = False
            End If

            If RemoveItem = True Then
                ' Removal comes after LOADMEDIA, so the path is read while the row still exists;
                ' ListPos is the same index that was used for the send.
                lvwList.Items(ListPos).Remove()
                'Update the status bar to match the list
                UpdateStatusBar()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads FileName into slot 0 of Media1 only to read its length. It returns 0 when LoadSound
    ''' gives a negative result, because Exit Function leaves the Integer result at its default. It
    ''' returns -1 when the reported duration is below 1, and otherwise returns the duration.
    ''' </summary>
    Private Function GetMediaDuration(ByVal FileName As String) As Integer
        'Description This function will determine the duration of a file still Loaded
        'If the file was failed to load into memory then return 0
        Dim dummyLoadFile As Integer
        Dim ReturnValue As Integer

        dummyLoadFile = Media1.LoadSound(0, FileName, True)
        If dummyLoadFile >= 0 Then
            ReturnValue = Media1.GetSoundDuration(0)
        Else
            Exit Function
        End If
        'Make sure the duration is greater than or equal to 1
        If ReturnValue >= 1 Then
            GetMediaDuration = ReturnValue
        Else
            GetMediaDuration = -1
        End If

    End Function

    Private Sub chkActiveAssignments_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown
        ' Records the help topic that ctmHelpOnlyHelp_Click will open; the other mouse-down
        ' handlers below do the same for their own controls.
        HelpTopicID = 617

    End Sub

    Private Sub gbKeyboard_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbKeyboard.MouseDown
        HelpTopicID = 617

    End Sub

    Private Sub ctmPlaylistHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmPlaylistHelp.Click
        UserHelp.ShowHelp((601))
    End Sub

    Private Sub ctmtb1Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp((611))
    End Sub

    Private Sub ctmListHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmListHelp.Click
        UserHelp.ShowHelp((621))
    End Sub

    Private Sub ctmsb3Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmsb3Help.Click
        UserHelp.ShowHelp((616))
    End Sub

    Private Sub ctmsb1Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp((613))
    End Sub

    Private Sub gbError_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbError.MouseDown
        HelpTopicID = 618

    End Sub

    ''' <summary>
    ''' Opens whatever topic the most recent mouse-down handler stored.
    ''' </summary>
    Private Sub ctmHelpOnlyHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp((HelpTopicID))
    End Sub

    Private Sub cmbRemoveMode_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmbRemoveMode.MouseDown
        HelpTopicID = 618

    End Sub

    Private Sub cmbMissingMediaMode_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmbMissingMediaMode.MouseDown
        HelpTopicID = 618

    End Sub

    Private Sub chkPeriodcallyCheckForMissingMedia_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkPeriodcallyCheckForMissingMedia.MouseDown
        HelpTopicID = 618

    End Sub

    Private Sub gbUser_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbUser.MouseDown
        HelpTopicID = 631

    End Sub

    Private Sub chkConfirmClearList_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkConfirmClearList.MouseDown
        HelpTopicID = 631

    End Sub

    Private Sub gbDisplay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbDisplay.MouseDown
        HelpTopicID = 626

    End Sub

    Private Sub chkShowToolBar_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkShowToolBar.MouseDown
        HelpTopicID = 626

    End Sub

    Private Sub tabSettings_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles tabSettings.MouseDown
        HelpTopicID = 258

    End Sub

    ''' <summary>
    ''' Scans the ten hotkey columns 90 to 99 and clicks the matching toolbar button for every
    ''' column equal to AppKeyCode. A match counts only if the key is reserved fewer than two times,
    ''' if column 72 is 0, or if this window is the active one recorded in Setting(31). Codes of
    ''' zero or below are ignored.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)

        Dim J As Integer
        Dim HowManyTimes As Integer

        If AppKeyCode <= 0 Then Exit Sub


        HowManyTimes = KeyControl.HowManyTimesIsKeyReserved(CInt(AppKeyCode))

        'Check if key is used
        For J = 90 To 99
            If AppKeyCode = PlaylistData(WindowID, J) AndAlso (HowManyTimes < 2 Or PlaylistData(WindowID, 72) = 0 Or (PlaylistData(WindowID, 72) <> 0 And Setting(31) = WindowID)) Then

                Dim CaseTemp_Renamed As Integer = J
                CaseTemp_Renamed -= 90

                ' Column offsets map to buttons as follows: offset 0 gives button 1, offsets 1 to
                ' 4 use J-88 (column 92 gives button 4), and offsets 5 to 9 use J-87 (column 97
                ' gives button 10), so buttons 2 and 7 are skipped.
                If CaseTemp_Renamed = 0 Then
                    'Play
                    ClickButtonOnToolBar((1))
                ElseIf (CaseTemp_Renamed >= 1 And CaseTemp_Renamed <= 4) Then
                    'Stop, Pause, Reverse, Fast Forward
                    ClickButtonOnToolBar((J - 88))
                ElseIf CaseTemp_Renamed >= 5 Then
                    ClickButtonOnToolBar((J - 87))
                End If
            End If
        Next J

    End Sub

    ''' <summary>
    ''' Frees the key currently stored in column SettingID and opens KeyControl's picker with that
    ''' old key. It then zeroes the column, refreshes the toolbar and records SettingID in
    ''' LastIDKey. The old value is read for both calls before it is cleared.
    ''' </summary>
    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
        'Unreserve key perminantly and reassign it
        KeyControl.UnreserveKey(CInt(PlaylistData(WindowID, SettingID)))

        KeyControl.Show((0), (0), ("Set Keyboard assignment for " & TextDescription), ("playlist"), CInt((WindowID)), CInt((PlaylistData(WindowID, SettingID))))

        PlaylistData(WindowID, SettingID) = 0
        UpdateToolBar()
        LastIDKey = SettingID

    End Sub

    ''' <summary>
    ''' Steps a setting forward by one and wraps it to its minimum once it passes PlaylistDataMax;
    ''' for example, with a minimum of 0 and a maximum of 3, the value 3 becomes 0. It returns no
    ''' value.
    ''' </summary>
    Private Function IncrementSetting(ByVal SettingID As Integer)

        PlaylistData(WindowID, SettingID) = PlaylistData(WindowID, SettingID) + 1
        If PlaylistData(WindowID, SettingID) > PlaylistDataMax(SettingID) Then
            PlaylistData(WindowID, SettingID) = PlaylistDataMin(SettingID)
        End If

    End Function

    ''' <summary>
    ''' Clones this window's settings into the first playlist slot that is not open and shows that
    ''' slot. Access rights and both playlist limits are checked first, and each check exits quietly
    ''' when it blocks. After the new window is shown, players are told that a playlist opened and
    ''' all keys are reserved again so the keyboard conflict level is recomputed. If no slot is
    ''' free, nothing happens.
    ''' </summary>
    Private Sub ctmPlaylistCreateCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmPlaylistCreateCopy.Click
        Dim i As Integer
        Dim J As Integer

        If Not User.CheckAccess(184, "create a copy of a Playlist") Then Exit Sub
        If Window.MaxPlaylistsReached(True) Then
            Exit Sub
        End If

        If Edition.MaxPlaylistsReached(True) Then
            Exit Sub
        End If
        'Find the next Playlist that isn't OPEN
        Try
            For i = 0 To Playlist.GetUpperBound(0)
                If Window.IsPlaylistOpen(i) = False Then
                    For J = 0 To PlaylistData.GetUpperBound(1)
                        PlaylistData(i, J) = PlaylistData(WindowID, J)
                    Next J
                    Playlist(i).Show()
                    Playlist(i).WindowState = FormWindowState.Normal
                    'Tell all Player forms and the remote to update
                    Command.SendToAll("player", "NEWPLAYLISTOPENED", "", -1)
                    'A Playlist has just opened, so reserve all keys again, to reset keyboard ConflictLevel
                    KeyControl.ReReserveKeys()
                    Exit Sub
                End If
            Next i
        Catch ErrorHandle As Exception
            ' On any exception, the error is logged and the slot the loop had reached is hidden
            ' again.
            DebugControl.LogError("Not enough memory to open another Playlist", 156)
            'Remove the New Window
            Playlist(i).Hide()
            Exit Sub
        End Try

    End Sub

    Private Sub ctmPlaylistActive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmPlaylistActive.Click
        'Make current playlist active (for Keyboard)
        Setting(31) = WindowID
    End Sub

    Private Sub ctmPlaylistResizeToDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmPlaylistResizeToDefault.Click
        If Not User.CheckAccess(60, "resize, minimize or maximize a Playlist Window") Then Exit Sub
        ' Restores the default width and height from PlaylistDataDef entries 3 and 4, after an
        ' access check.
        Me.Width = CInt(PlaylistDataDef(3))
        Me.Height = CInt(PlaylistDataDef(4))

    End Sub

    Private Sub ctmListCopyAsFiles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmListCopyAsFiles.Click
        ' The array is sized to the selection count; the loop fills it in list order by walking
        ' every row and keeping only the selected ones.
        Dim Files(lvwList.SelectedItems.Count - 1) As String
        Dim DataObj As DataObject
        Dim mCount As Integer = 0

        If lvwList.SelectedItems.Count > 0 Then
            For i As Integer = 0 To lvwList.Items.Count - 1
                If lvwList.Items.Item(i).Selected = True Then
                    Files(mCount) = lvwList.Items.Item(i).SubItems.Item(1).Text
                    mCount += 1
                End If
            Next
            ' The FileDrop data carries the paths from column 1, and DoDragDrop starts a copy drag
            ' from the list rather than writing to the clipboard.
            DataObj = New DataObject(DataFormats.FileDrop, Files)
            lvwList.DoDragDrop(DataObj, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub ctmListCopyAsText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmListCopyAsText.Click
    End Sub


End Class
