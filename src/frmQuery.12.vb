Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows this Query's QueryData row on its controls: the fonts (size and style pairs 13/14
    ''' search text, 15/16 media list, 11/12 locations, 32/33 recent text, 17/18 and 30/31 the
    ''' status bars, 86/87 tool bar), the menu ticks, the file types, the settings tab, the search
    ''' text and the open tab. Menu items whose position is their value are ticked in a loop.
    ''' </summary>
    Private Sub SetUp()
        Dim X As Integer

        txtSearch.Font = New Font("Arial", QueryData(WindowID, 13), CType(QueryData(WindowID, 14), FontStyle), GraphicsUnit.Point)
        ctmSearchTextFontBold.Checked = (QueryData(WindowID, 14) = Int(FontStyle.Bold))
        lvwList.Font = New Font("Arial", QueryData(WindowID, 15), CType(QueryData(WindowID, 16), FontStyle), GraphicsUnit.Point)
        ctmListFontBold.Checked = (QueryData(WindowID, 16) = Int(FontStyle.Bold))
        lvwLocations.Font = New Font("Arial", QueryData(WindowID, 11), CType(QueryData(WindowID, 12), FontStyle), GraphicsUnit.Point)
        ctmLocationsFontBold.Checked = (QueryData(WindowID, 12) = Int(FontStyle.Bold))
        lvwRecent.Font = New Font("Arial", QueryData(WindowID, 32), CType(QueryData(WindowID, 33), FontStyle), GraphicsUnit.Point)
        ctmRecentFontBold.Checked = (QueryData(WindowID, 33) = Int(FontStyle.Bold))
        ' A status bar is 12 pixels taller than its font size, as in the other windows.
        sb1.Font = New Font("Arial", QueryData(WindowID, 17), CType(QueryData(WindowID, 18), FontStyle), GraphicsUnit.Point)
        sb1.Height = QueryData(WindowID, 17) + 12
        ctmsb1FontBold.Checked = (QueryData(WindowID, 18) = Int(FontStyle.Bold))
        sb2.Font = New Font("Arial", QueryData(WindowID, 30), CType(QueryData(WindowID, 31), FontStyle), GraphicsUnit.Point)
        sb2.Height = QueryData(WindowID, 30) + 12
        ctmsb2FontBold.Checked = (QueryData(WindowID, 31) = Int(FontStyle.Bold))
        tb1.Font = New Font("Arial", QueryData(WindowID, 86), CType(QueryData(WindowID, 87), FontStyle), GraphicsUnit.Point)
        ctmtb1FontBold.Checked = (QueryData(WindowID, 87) = Int(FontStyle.Bold))

        ' Search mode 0 is active and 1 manual; search in 0 is the file name, 1 the folder name
        ' and 2 both.
        ctmSearchTextSearchModeActive.Checked = (QueryData(WindowID, 1) = 0)
        ctmSearchTextSearchModeManual.Checked = Not ctmSearchTextSearchModeActive.Checked
        ctmToolSearchModeActive.Checked = ctmSearchTextSearchModeActive.Checked
        ctmToolSearchModeManual.Checked = ctmSearchTextSearchModeManual.Checked
        For X = 0 To 2
            ctmSearchTextSearchIn.MenuItems(X).Checked = (QueryData(WindowID, 8) = X)
            ctmToolSearchIn.MenuItems(X).Checked = (QueryData(WindowID, 8) = X)
        Next X
        ctmSearchTextSearchFromMemory.Checked = Not (Val(QueryData(WindowID, 4)) = 0)

        ' Item 0 is "None" (filter -1), so item X stands for filter X - 1.
        For X = 0 To 10
            ctmToolFilter.MenuItems(X).Checked = (QueryData(WindowID, 3) = X - 1)
            ctmSearchTextFilter.MenuItems(X).Checked = (QueryData(WindowID, 3) = X - 1)
        Next X

        ' Add modes 0 to 4: bottom, top, before, after, random.
        For X = 0 To 4
            ctmListAddMode.MenuItems(X).Checked = (QueryData(WindowID, 98) = X)
            ctmToolAdd.MenuItems(X).Checked = (QueryData(WindowID, 98) = X)
            ctmLocationsDuplicate.MenuItems(X).Checked = (QueryData(WindowID, 10) = X)
        Next X
        For X = 0 To 2
            ctmListSamplePlayerAddMode.MenuItems(X).Checked = (QueryData(WindowID, 97) = X)
            ctmListShowHour.MenuItems(X).Checked = (QueryData(WindowID, 92) = X)
            ctmListSort.MenuItems(X).Checked = (QueryData(WindowID, 24) = X)
        Next X
        ctmListShowMS.Checked = Not (Val(QueryData(WindowID, 91)) = 0)
        ' The sort mode is also the list's SortOrder: 0 none, 1 ascending, 2 descending.
        lvwList.Sorting = CInt(QueryData(WindowID, 24))

        ' Folder levels 0 to 3 tick their own item; -1 (every level) ticks "All".
        For X = 0 To 3
            ctmListFolderLevels.MenuItems(X).Checked = (QueryData(WindowID, 5) = X)
        Next X
        ctmListFolderLevelsAll.Checked = (QueryData(WindowID, 5) < 0)
        ctmListFileExtension.Checked = Not (Val(QueryData(WindowID, 6)) = 0)
        ctmListShowDriveLetter.Checked = Not (Val(QueryData(WindowID, 7)) = 0)

        chkMP3.Checked = Not (Val(QueryData(WindowID, 25)) = 0)
        chkWAV.Checked = Not (Val(QueryData(WindowID, 26)) = 0)
        chkOGG.Checked = Not (Val(QueryData(WindowID, 27)) = 0)
        chkWMA.Checked = Not (Val(QueryData(WindowID, 28)) = 0)
        chkMOD.Checked = Not (Val(QueryData(WindowID, 29)) = 0)

        chkPopulateOtherDBFields.Checked = Not (Val(QueryData(WindowID, 90)) = 0)
        chkActiveAssignments.Checked = Not (Val(QueryData(WindowID, 93)) = 0)
        chkShowToolBar.Checked = Not (Val(QueryData(WindowID, 94)) = 0)
        chkShowStatusBar.Checked = Not (Val(QueryData(WindowID, 95)) = 0)
        cmbPlayedInSession.SelectedIndex = CInt(QueryData(WindowID, 88))
        cmbPreviouslyPlayed.SelectedIndex = CInt(QueryData(WindowID, 89))

        ' SearchTextMem is what a refused edit of the search text goes back to.
        SearchTextMem = QueryData(WindowID, 2)
        txtSearch.Text = SearchTextMem
        tc1.SelectedIndex = CInt(QueryData(WindowID, 9))
    End Sub

    ''' <summary>
    ''' Refreshes the Query tab's status bar and progress bar: selected and listed rows, the
    ''' selected rows' duration, the search progress and the media files found by the last full
    ''' search. Slot 95 shows or hides the status bar.
    ''' </summary>
    Private Sub UpdateDisplay()
        Dim SelectedDuration As Integer = 0
        Dim Item As ListViewItem

        sb1.Visible = Not (Val(QueryData(WindowID, 95)) = 0)

        If lvwList.Items.Count = 0 Then
            sbpItems.Text = "No media"
        Else
            sbpItems.Text = lvwList.SelectedItems.Count & " / " & lvwList.Items.Count
        End If

        ' Durations are read back from the list's time column in the style it is shown in.
        For Each Item In lvwList.SelectedItems
            SelectedDuration += Processor.TimeToMS(Item.SubItems(3).Text, QueryData(WindowID, 91))
        Next
        sbpDuration.Text = Processor.MSToTime(SelectedDuration, QueryData(WindowID, 92), QueryData(WindowID, 91))

        ' While searching, the bar counts the paths examined against the total of the last full
        ' search, so the first search has no measure until it ends.
        If Searching Then
            If TotalMedia > 0 Then prg1.Value = Math.Min(MediaCount, TotalMedia) * prg1.Maximum \ TotalMedia
        ElseIf FullSearchDone Then
            prg1.Value = prg1.Maximum
        End If
        sbpProgress.Text = prg1.Value * 100 \ prg1.Maximum & "%"

        If TotalMedia = 0 Then
            sbpAvailable.Text = "No media files"
        Else
            sbpAvailable.Text = TotalMedia & " media " & Processor.Plural("file", TotalMedia)
        End If
    End Sub

    ''' <summary>
    ''' Selects only the first result and moves to the list, as the Down key in the search text
    ''' asks. The caller makes sure the list has rows.
    ''' </summary>
    Private Sub SelectFirstItemInList()
        ListViewControl.SelectNone(lvwList)
        lvwList.Focus()
        lvwList.Items(0).Selected = True
        ResultsSelected = True
        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Renames a file in the search memory and in the results, so a search from memory and the
    ''' list both use the new name. The path match ignores case.
    ''' </summary>
    Private Sub RenameFileInMemory(ByVal FileName As String, ByVal NewName As String)
        Dim X As Integer
        FileName = LCase(FileName)
        For X = 0 To lvwSearchMemory.Items.Count - 1
            If LCase(lvwSearchMemory.Items(X).Text) = FileName Then lvwSearchMemory.Items(X).Text = NewName
        Next X
        For X = 0 To lvwList.Items.Count - 1
            If LCase(lvwList.Items(X).SubItems(1).Text) = FileName Then lvwList.Items(X).SubItems(1).Text = NewName
        Next X
    End Sub

    Private Sub UpdateGlobalVariables()
        ' Hidden windows keep the geometry saved while they were visible.
        If Not Visible Then Exit Sub

        QueryData(WindowID, 19) = Int(WindowState)
        ' Size and position are saved only in the normal state, so the restore bounds survive
        ' minimize and maximize.
        If WindowState = FormWindowState.Normal Then
            QueryData(WindowID, 20) = Top
            QueryData(WindowID, 21) = Left
            QueryData(WindowID, 22) = Width
            QueryData(WindowID, 23) = Height
        End If
    End Sub

    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        ' Commands and the window's geometry are handled before the visibility test.
        CommandControl()
        UpdateGlobalVariables()
        If Not Visible Then Exit Sub
        ActiveText()
        UpdateDisplay()
    End Sub

    Private Sub tmrSecond_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
        ' The result columns are fitted to their contents once a second, as in a Playlist.
        ListViewControl.AutoSize(lvwList)
    End Sub

    Private Sub CommandControl()
        ' Only one queued command is handled per tick.
        If QueryQueue(WindowID).Count > 0 Then CommandProcess(CStr(QueryQueue(WindowID).Dequeue))
    End Sub

    Private Sub CommandProcess(ByVal CommandString As String)
        Dim CommandPart() As String = CommandString.Split("|"c)
        If CommandPart.GetLength(0) < 1 Then Exit Sub

        If CommandPart(0) = "KEYPRESS" Then
            HandleKeyPress(CInt(CommandPart(1)))
        ElseIf CommandPart(0) = "RETURNKEY" Then
            ' LastIDKey was set by CallKeySelect, so the key lands in the slot being chosen.
            KeyControl.ReserveKey(CInt(CommandPart(1)))
            QueryData(WindowID, LastIDKey) = CommandPart(1)
            UpdateToolBar()
        ElseIf CommandPart(0) = "FILERENAMED" Then
            ' Both the old and the new name are needed, so shorter messages are ignored.
            If CommandPart.Length >= 3 Then
                RenameFileInMemory(CommandPart(1), CommandPart(2))
                RefreshMediaList()
            End If
        ElseIf CommandPart(0) = "FILTERCLOSED" Then
            ' A closed Filter can't be matched any more, so this Query goes back to no filter.
            If QueryData(WindowID, 3) = Val(CommandPart(1)) Then
                QueryData(WindowID, 3) = -1
                UpdateToolBar()
                SetUp()
            End If
        ElseIf CommandPart(0) = "PLAYLISTDRAGDROPCOMPLETE" Then
            ' A drag out of a Query is a copy: the results stay, as when they are sent to a Playlist.
        Else
            DebugControl.LogError("Query " & WindowID + 1 & ": Command " & CommandPart(0) & " is not recognised", 1134)
        End If
    End Sub

    Private Sub frmQuery_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing is always cancelled; the window is hidden and keeps its QueryData row, so it can
        ' be shown again as it was. If access is refused, the window stays open.
        e.Cancel = True
        If Not User.CheckAccess(22, "close a Query Window") Then Exit Sub

        UpdateGlobalVariables()
        SaveLocationsInString()
        ' A search left running would go on filling the hidden list.
        If Searching Then CancelSearch = True

        Me.Hide()
        ' Setting(32) holds the active Query; -1 means none, and SetActiveWindows picks another.
        If Setting(32) = WindowID Then
            Setting(32) = -1
            Window.SetActiveWindows()
        End If

        tmrDisplay.Enabled = False
        tmrSecond.Enabled = False
        KeyControl.ReReserveKeys()
    End Sub

End Class
