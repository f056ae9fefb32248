' Handles the context-menu and control events of a query window: keeping its list of search
' locations, with optional removal of duplicate paths, the file-type checkboxes, the tabs, the
' recent search texts, per-area font size and bold settings, and tool bar buttons and keys. All
' settings live in this window's row of QueryData, addressed by column number, with defaults in
' QueryDataDef under the same column numbers. Most handlers follow one order: check the user's
' access, write the new value into QueryData, then call SetUp, PositionAndSizeObjects or
' UpdateToolBar. Any change to the set of locations or file types clears FullSearchDone, and
' location changes are written back through SaveLocationsInString.
Imports liveDJpro.modModule1


Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form


    Private Sub ctmLocationsFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsFontBold.Click
        ' The access check comes first, so a denied user leaves the setting unchanged and SetUp is
        ' not called.
        If User.CheckAccess(20, "change a Query Window's font style") = False Then Exit Sub

        ' Column 12 is treated as a 0/1 flag: only an exact 1 becomes 0, and any other stored
        ' value, including 0, becomes 1.
        If QueryData(WindowID, 12) = Int(1) Then
            QueryData(WindowID, 12) = Int(0)
        Else
            QueryData(WindowID, 12) = Int(1)
        End If

        ' SetUp runs after the flag is written so it picks up the new value.
        SetUp()
    End Sub

    Private Sub lvwLocations_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles lvwLocations.Leave
        ' Saving on Leave keeps the stored locations string in step with edits made directly in
        ' the list view.
        SaveLocationsInString()
    End Sub

    ''' <summary>
    ''' Removes paths from the locations list according to the mode in QueryData(WindowID, 10). 0 is
    ''' off, 1 is exact match, 2 drops the shorter path found in a longer one, 3 drops the longer
    ''' path that contains a shorter one, and 4 applies all three. The comparison ignores case and
    ''' matches the text only at the start of the other path.
    ''' </summary>
    Private Sub RemoveDuplicateLocations()
        ' Mode 0 returns at once, so nothing below runs: the status bar is not updated, nothing is
        ' saved and FullSearchDone keeps its value.
        If QueryData(WindowID, 10) = 0 Then Exit Sub

        Dim Dir1, Dir2 As String
        Dim Duplicate As Boolean
        Dim PreviousCount As Integer
        Dim i, j As Integer

        ' The count before removal is kept so FullSearchDone is cleared only when at least one
        ' path was actually removed.
        PreviousCount = lvwLocations.Items.Count

        If lvwLocations.Items.Count > 0 Then
            ' Both loops run from the end toward index 0, because removing an item moves every
            ' item after it down one place.
            For i = lvwLocations.Items.Count - 1 To 0 Step -1
                ' With fewer than two items left there is no pair to compare, so the scan ends
                ' early.
                If lvwLocations.Items.Count < 2 Then Exit For
                ' For loop bounds are fixed when the loop starts, so after removals i can point
                ' past the end; it is pulled back to the last valid index.
                If i > lvwLocations.Items.Count - 1 Then i = lvwLocations.Items.Count - 1

                ' Dir1 is read once per outer pass and lower-cased, so every comparison with Dir2
                ' ignores case.
                Dir1 = LCase(lvwLocations.Items(i).Text)

                For j = lvwLocations.Items.Count - 1 To 0 Step -1
                    Dir2 = LCase(lvwLocations.Items(j).Text)

                    If i <> j Then
                        Duplicate = False

                        ' The three checks can each set Duplicate; mode 4 passes all three tests,
                        ' so a pair matching any one rule is removed.
                        If QueryData(WindowID, 10) = 1 Or QueryData(WindowID, 10) = 4 Then
                            If Dir1 = Dir2 Then
                                Duplicate = True
                            End If
                        End If

                        If QueryData(WindowID, 10) = 2 Or QueryData(WindowID, 10) = 4 Then
                            ' Mode 2 example: Dir1 "c:\music\rock" is longer than Dir2 "c:\music"
                            ' and starts with it (InStr returns 1), so item j, the shorter
                            ' "c:\music", is removed.
                            If Len(Dir1) > Len(Dir2) Then
                                If InStr(Dir1, Dir2) = 1 Then
                                    Duplicate = True
                                End If
                            End If
                        End If

                        If QueryData(WindowID, 10) = 3 Or QueryData(WindowID, 10) = 4 Then
                            ' Mode 3 example: Dir1 "c:\music" is shorter than Dir2
                            ' "c:\music\rock", which starts with it, so item j, the longer path,
                            ' is removed. Because this is a text prefix test, "c:\mu" would also
                            ' match "c:\music".
                            If Len(Dir1) < Len(Dir2) Then
                                If InStr(Dir2, Dir1) = 1 Then
                                    Duplicate = True
                                End If
                            End If
                        End If

                        ' Only item j is removed, never item i; the index guard is needed because
                        ' the inner loop's bound was fixed before earlier removals shrank the
                        ' list.
                        If Duplicate = True And j <= lvwLocations.Items.Count - 1 Then
                            lvwLocations.Items(j).Remove()
                        End If
                    End If
                Next
            Next
        End If

        UpdateLocationsStatusBar()

        ' Any change in the number of locations means earlier full-search results no longer match
        ' the list.
        If PreviousCount <> lvwLocations.Items.Count Then FullSearchDone = False

        SaveLocationsInString()
    End Sub

    Private Sub AddAvailableDrives()
        Dim ItemCount, i As Integer
        Dim Drives As ArrayList

        ' The count is taken before the drives are added, so the final comparison reflects both
        ' the additions and any duplicate removal.
        ItemCount = lvwLocations.Items.Count

        Drives = FileDir.GetAvailableDrives()

        ' An empty drive list adds nothing and skips the save and the status bar update.
        If Drives.Count > 0 Then
            For i = 0 To Drives.Count - 1
                lvwLocations.Items.Add(Drives.Item(i))
            Next
            ' Drives are appended at the end of the list, and duplicate removal under the current
            ' mode then runs over the whole list, old entries included.
            RemoveDuplicateLocations()
            ' Still needed when duplicate removal is off, because RemoveDuplicateLocations then exits
            ' without saving or updating the status bar.
            UpdateLocationsStatusBar()
            SaveLocationsInString()

            ' Example: 3 locations plus 2 drives that mode 1 finds already listed leaves 3 items,
            ' so FullSearchDone is not cleared.
            If ItemCount <> lvwLocations.Items.Count Then FullSearchDone = False
        End If
    End Sub

    Private Sub ctmLocationsAddAvailableDrives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsAddAvailableDrives.Click
        AddAvailableDrives()
    End Sub

    Private Sub ctmLocationsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsAdd.Click
        ' The dialog's return value is not checked; only an empty SelectedPath prevents an item
        ' from being added.
        fbd1.ShowDialog()
        If fbd1.SelectedPath <> "" Then
            ' The chosen path goes through Processor.ValidatePath before it is added, so the list
            ' holds that call's result rather than the raw dialog text.
            lvwLocations.Items.Add(Processor.ValidatePath(fbd1.SelectedPath))
            FullSearchDone = False
        End If
        ' Duplicate removal runs even when nothing was added, so the list is checked again under
        ' the current mode.
        RemoveDuplicateLocations()
        ' This save covers mode 0, in which RemoveDuplicateLocations returns without saving.
        SaveLocationsInString()
    End Sub

    Private Sub ctmLocationsClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsClear.Click
        lvwLocations.Items.Clear()
        UpdateLocationsStatusBar()
        ' FullSearchDone is cleared even when the list was already empty.
        FullSearchDone = False
        SaveLocationsInString()
    End Sub

    Private Sub ctmLocationsRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsRemoveSelected.Click
        ListViewControl.RemoveSelectedItems(lvwLocations)
        UpdateLocationsStatusBar()
        FullSearchDone = False
        SaveLocationsInString()
    End Sub

    Private Sub ctmLocationsDuplicateOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsDuplicateOff.Click
        ' Switching duplicate removal off changes only the setting; paths already removed are not
        ' restored.
        QueryData(WindowID, 10) = 0
        SetUp()
    End Sub

    Private Sub ctmLocationsDuplicateExact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsDuplicateExact.Click
        QueryData(WindowID, 10) = 1
        ' The mode is written and applied through SetUp before removal runs, so the current list
        ' is filtered at once under the new rule.
        SetUp()
        RemoveDuplicateLocations()
    End Sub

    Private Sub ctmLocationsDuplicateLower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsDuplicateLower.Click
        QueryData(WindowID, 10) = 2
        SetUp()
        RemoveDuplicateLocations()
    End Sub

    Private Sub ctmLocationsDuplicateUpper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsDuplicateUpper.Click
        QueryData(WindowID, 10) = 3
        SetUp()
        RemoveDuplicateLocations()
    End Sub

    Private Sub ctmLocationsDuplicateAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsDuplicateAll.Click
        QueryData(WindowID, 10) = 4
        SetUp()
        RemoveDuplicateLocations()
    End Sub

    Private Sub lvwLocations_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwLocations.KeyDown
        ' The Delete key does the same work as the Remove Selected menu item.
        If e.KeyCode = Keys.Delete Then
            ListViewControl.RemoveSelectedItems(lvwLocations)
            UpdateLocationsStatusBar()
            FullSearchDone = False
            SaveLocationsInString()
        End If
    End Sub

    Private Sub chkMP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMP3.CheckedChanged
        ' The checkbox state is stored as a number in column 25 through Val; columns 26 to 29 do
        ' the same for the other file types.
        QueryData(WindowID, 25) = Val(chkMP3.Checked)
        UpdateLocationsStatusBar()
        ' A change of file types clears FullSearchDone, because earlier full-search results were
        ' gathered under the old types.
        FullSearchDone = False
    End Sub

    Private Sub chkWAV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWAV.CheckedChanged
        QueryData(WindowID, 26) = Val(chkWAV.Checked)
        UpdateLocationsStatusBar()
        FullSearchDone = False
    End Sub

    Private Sub chkOGG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOGG.CheckedChanged
        QueryData(WindowID, 27) = Val(chkOGG.Checked)
        UpdateLocationsStatusBar()
        FullSearchDone = False
    End Sub

    Private Sub chkWMA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWMA.CheckedChanged
        QueryData(WindowID, 28) = Val(chkWMA.Checked)
        UpdateLocationsStatusBar()
        FullSearchDone = False
    End Sub

    Private Sub chkMOD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMOD.CheckedChanged
        QueryData(WindowID, 29) = Val(chkMOD.Checked)
        UpdateLocationsStatusBar()
        FullSearchDone = False
    End Sub

    Private Sub lblWAV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWAV.Click
        Me.Focus()
    End Sub

    Private Sub lblOGG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOGG.Click
        Me.Focus()
    End Sub

    Private Sub lblWMA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWMA.Click
        Me.Focus()
    End Sub

    Private Sub lblMOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMOD.Click
        Me.Focus()
    End Sub

    Private Sub chkMP3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMP3.GotFocus
        ' Focus is passed straight back to the form, so the checkbox never keeps input focus; the
        ' labels, group box, tab control, recent list, status bars and progress bar use the same
        ' pattern.
        Me.Focus()
    End Sub

    Private Sub chkWAV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWAV.GotFocus
        Me.Focus()
    End Sub

    Private Sub chkOGG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOGG.GotFocus
        Me.Focus()
    End Sub

    Private Sub chkWMA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWMA.GotFocus
        Me.Focus()
    End Sub

    Private Sub chkMOD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMOD.GotFocus
        Me.Focus()
    End Sub

    Private Sub lblMP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMP3.Click
        Me.Focus()
    End Sub

    Private Sub gbFileTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbFileTypes.Click
        Me.Focus()
    End Sub

    Private Sub gbFileTypes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbFileTypes.GotFocus
        Me.Focus()
    End Sub

    Private Sub tc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tc1.Click
        Me.Focus()
    End Sub

    Private Sub tc1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tc1.SelectedIndexChanged
        ' While FormLoading is True the handler does nothing, so setting the tab during loading
        ' neither records it nor runs the access checks.
        If FormLoading = True Then Exit Sub

        ' The index is stored before the access checks. When access is denied, setting
        ' SelectedIndex to 0 raises this event again, and that second call stores 0.
        QueryData(WindowID, 9) = tc1.SelectedIndex

        ' Tab 0 needs no access check; tabs 1, 2 and 3 each need their own access right, and a
        ' denied user is sent back to tab 0.
        If tc1.SelectedIndex = 1 Then
            If User.CheckAccess(108, "view the Settings tab in a Query Window") = False Then
                tc1.SelectedIndex = 0
            End If
        End If

        If tc1.SelectedIndex = 2 Then
            If User.CheckAccess(26, "view the Media tab in a Query Window") = False Then
                tc1.SelectedIndex = 0
            End If
        End If

        If tc1.SelectedIndex = 3 Then
            If User.CheckAccess(27, "view the Recent Search Text tab in a Query Window") = False Then
                tc1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        ' The bound is tested before the step, so a value that is below FontMax by less than
        ' FontMove ends above FontMax after the increase; the same holds for FontMin in the
        ' decrease handlers.
        If QueryData(WindowID, 17) >= FontMax Then Exit Sub
        QueryData(WindowID, 17) += FontMove
        SetUp()
        ' Layout is redone after SetUp because the status bar's font size changed.
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 17) <= FontMin Then Exit Sub
        QueryData(WindowID, 17) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        ' QueryDataDef uses the same column numbers as QueryData, so column 17 resets to its own
        ' default.
        QueryData(WindowID, 17) = QueryDataDef(17)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click
        If User.CheckAccess(20, "change a Query Window's font style") = False Then Exit Sub

        If QueryData(WindowID, 18) = Int(1) Then
            QueryData(WindowID, 18) = Int(0)
        Else
            QueryData(WindowID, 18) = Int(1)
        End If

        SetUp()
    End Sub

    Private Sub lvwRecent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwRecent.GotFocus
        Me.Focus()
    End Sub

    Private Sub ctmRecentFontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentFontSizeIncrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 32) >= FontMax Then Exit Sub
        QueryData(WindowID, 32) += FontMove
        SetUp()
    End Sub

    Private Sub ctmRecentFontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentFontSizeDefault.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        QueryData(WindowID, 32) = QueryDataDef(32)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmRecentFontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentFontSizeDecrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 32) <= FontMin Then Exit Sub
        QueryData(WindowID, 32) -= FontMove
        SetUp()
    End Sub

    Private Sub ctmRecentFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentFontBold.Click
        If User.CheckAccess(20, "change a Query Window's font style") = False Then Exit Sub

        If QueryData(WindowID, 33) = Int(1) Then
            QueryData(WindowID, 33) = Int(0)
        Else
            QueryData(WindowID, 33) = Int(1)
        End If

        SetUp()
    End Sub

    ''' <summary>
    ''' Removes every recent text that is contained, ignoring case, anywhere in another text of
    ''' equal or greater length. Example: with "rock" and "Classic Rock", i is "Classic Rock" and j
    ''' is "rock", InStr finds a match, so "rock" is removed. Of two identical texts, one is kept.
    ''' </summary>
    Private Sub RemoveDuplicateRecentText()
        Dim i, j As Integer

        If lvwRecent.Items.Count > 0 Then
            For i = 0 To lvwRecent.Items.Count - 1
                For j = 0 To lvwRecent.Items.Count - 1
                    ' The loop bounds were fixed before any removal, so both indexes are checked
                    ' against the current count before the list is read.
                    If i <= lvwRecent.Items.Count - 1 And j <= lvwRecent.Items.Count - 1 Then
                        If i <> j And Len(lvwRecent.Items(i).Text) >= Len(lvwRecent.Items(j).Text) Then
                            If InStr(LCase(lvwRecent.Items(i).Text), LCase(lvwRecent.Items(j).Text)) > 0 Then
                                lvwRecent.Items(j).Remove()
                                ' After item j is removed, every later item moves down one place:
                                ' i is lowered when the removed item came before it, so i still
                                ' names the same text, and j is lowered so the item that moved
                                ' into slot j is tested next.
                                If j < i Then i -= 1
                                j -= 1
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub ctmRecentSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentSearch.Click
        If lvwRecent.SelectedItems.Count > 0 Then
            ' Only the first selected item's text is used; the view switches to tab 0, where the
            ' search box is.
            txtSearch.Text = lvwRecent.Items(ListViewControl.FirstSelectedItem(lvwRecent)).Text
            tc1.SelectedIndex = 0

            ' While a search is running, RestartSearch is set instead of calling Search, so a
            ' second search is not started alongside the first.
            If Searching = True Then
                RestartSearch = True
            Else
                Search()
            End If
        End If
    End Sub

    Private Sub lvwRecent_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwRecent.DoubleClick
        ' Double-click reuses the menu handler, whose selection check makes a double-click on
        ' empty space do nothing.
        ctmRecentSearch_Click(sender, e)
    End Sub

    Private Sub ctmRecentClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentClear.Click
        lvwRecent.Items.Clear()
    End Sub

    Private Sub sb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sb2.Click
        Me.Focus()
    End Sub

    Private Sub ctmsb2FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeIncrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 30) >= FontMax Then Exit Sub
        QueryData(WindowID, 30) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb2FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeDecrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 30) <= FontMin Then Exit Sub
        QueryData(WindowID, 30) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb2FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontSizeDefault.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        QueryData(WindowID, 30) = QueryDataDef(30)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb2FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2FontBold.Click
        If User.CheckAccess(20, "change a Query Window's font style") = False Then Exit Sub

        If QueryData(WindowID, 31) = Int(1) Then
            QueryData(WindowID, 31) = Int(0)
        Else
            QueryData(WindowID, 31) = Int(1)
        End If

        SetUp()
    End Sub

    Private Sub sb2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles sb2.GotFocus
        Me.Focus()
    End Sub

    Private Sub prg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prg1.Click
        Me.Focus()
    End Sub

    Private Sub sb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sb1.Click
        Me.Focus()
    End Sub

    Private Sub ctmtb1Wrappable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        If User.CheckAccess(149, "enable/disable a Query Window tool bar wrappable mode") = False Then Exit Sub

        ' Column 80 is passed through Processor.ChangeBooleanValue and the result is written back;
        ' UpdateToolBar then applies it.
        QueryData(WindowID, 80) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 80)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1HideMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1HideMe.Click
        If User.CheckAccess(145, "hide the Tool Bar in a Query Window") = False Then Exit Sub

        ' Column 94 is set to 0, and layout is redone after the tool bar update because the tool
        ' bar's space changes.
        QueryData(WindowID, 94) = 0

        UpdateToolBar()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1ButtonsStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsStart.Click
        If CheckTBAccess(147) = False Then Exit Sub

        ' Columns 60 to 66 each hold one button's visibility, and all seven handlers are guarded
        ' by access right 147.
        QueryData(WindowID, 60) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 60)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsCancel.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 61) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 61)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsShowSearchText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsShowSearchText.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 62) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 62)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsSearchMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsSearchMode.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 63) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 63)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsSearchIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsSearchIn.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 64) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 64)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsFilter.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 65) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 65)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsAddMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsAddMode.Click
        If CheckTBAccess(147) = False Then Exit Sub

        QueryData(WindowID, 66) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 66)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1KeysStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysStart.Click
        If CheckTBAccess(146) = False Then Exit Sub

        ' Columns 70 to 76 hold the key for each tool bar action; CallKeySelect gets the column
        ' and the action's label text.
        CallKeySelect(70, "start search")
    End Sub

    Private Sub ctmtb1KeysCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysCancel.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(71, "cancel search")
    End Sub

    Private Sub ctmtb1KeysSearchText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysSearchText.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(72, "show search text")
    End Sub

    Private Sub ctmtb1KeysSearchMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysSearchMode.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(73, "search mode")
    End Sub

    Private Sub ctmtb1KeysSearchIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysSearchIn.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(74, "search in mode")
    End Sub

    Private Sub ctmtb1KeysFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysFilter.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(75, "filter")
    End Sub

    Private Sub ctmtb1KeysAddMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysAddMode.Click
        If CheckTBAccess(146) = False Then Exit Sub

        CallKeySelect(76, "add mode")
    End Sub

    ''' <summary>
    ''' Only IDs 146 and 147 are handled; any other ID reaches End Function, and a Visual Basic
    ''' Function that sets no value returns the Boolean default, False, which callers treat as
    ''' denied.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        If AccessID = 146 Then
            Return User.CheckAccess(AccessID, "change the keyboard assignments on the Query Window tool bar")
        ElseIf AccessID = 147 Then
            Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Query Window tool bar")
        End If
    End Function

    Private Sub ctmtb1KeysDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1KeysDefaults.Click
        If CheckTBAccess(146) = False Then Exit Sub

        Dim i As Integer

        ' Columns 70 to 79 are reset, ten entries, which is more than the seven with their own key
        ' handlers. Each current key above zero is unreserved before the default is stored and
        ' reserved, so a key that is both the current key and the default ends up reserved once
        ' more.
        For i = 70 To 79
            If QueryData(WindowID, i) > 0 Then
                KeyControl.UnreserveKey(CInt(QueryData(WindowID, i)))
            End If

            QueryData(WindowID, i) = QueryDataDef(i)

            If QueryDataDef(i) > 0 Then
                KeyControl.ReserveKey(CInt(QueryDataDef(i)))
            End If
        Next

        UpdateToolBar()
        ' WindowID is zero-based, so one is added to show the window's number.
        Info.QueueMessage("Query " + CStr(WindowID + 1) + " keyboard assignments reset to defaults", 259)
    End Sub

    Private Sub ctmsb1SetAllButtonTextModesToDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1SetAllButtonTextModesToDefault.Click
        If User.CheckAccess(148, "change the tool bar button text mode on a Query Window tool bar") = False Then Exit Sub

        ' Columns 50 to 59 hold the button text modes, and each one is reset to its default before
        ' a single UpdateToolBar call.
        For a As Integer = 50 To 59
            QueryData(WindowID, a) = QueryDataDef(a)
        Next

        UpdateToolBar()

        Info.QueueMessage("All Query " + CStr(WindowID + 1) + " tool bar buttons set to default text mode", 1118)
    End Sub

    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If User.CheckAccess(148, "change the tool bar button text mode on a Query Window tool bar") = False Then Exit Sub

        ' Column 96 is passed through Processor.ChangeBooleanValue and the result is stored, as
        ' with the other tool bar switches.
        QueryData(WindowID, 96) = Processor.ChangeBooleanValue(CInt(QueryData(WindowID, 96)))

        UpdateToolBar()
    End Sub

    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        ' Column 86 holds the tool bar font size and uses the same FontMax, FontMin and FontMove
        ' rules as the other font areas.
        If QueryData(WindowID, 86) >= FontMax Then Exit Sub

        QueryData(WindowID, 86) += FontMove

        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        If QueryData(WindowID, 86) <= FontMin Then Exit Sub

        QueryData(WindowID, 86) -= FontMove

        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If User.CheckAccess(20, "change a Query Window's font size") = False Then Exit Sub

        QueryData(WindowID, 86) = QueryDataDef(86)

        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmtb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If User.CheckAccess(20, "change a Query Window's font style") = False Then Exit Sub

        ' Column 87 is the tool bar's bold flag, toggled the same way as column 12: only an exact
        ' 1 becomes 0.
        If QueryData(WindowID, 87) = Int(1) Then
            QueryData(WindowID, 87) = Int(0)
        Else
            QueryData(WindowID, 87) = Int(1)
        End If

        SetUp()
    End Sub

End Class
