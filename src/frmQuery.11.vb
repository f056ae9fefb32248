' Routes the query window's toolbar buttons, keyboard shortcuts and context menus onto shared
' handlers, and keeps this window's row of QueryData up to date. Toolbar clicks and assigned keys
' both end in ClickButtonOnToolBar. Depending on slot 96 of the row, it either cycles a setting
' through IncrementSetting or runs a search, filter or add-mode handler. Window settings are read
' and written through QueryData(WindowID, n), so changes made here are seen by UpdateToolBar,
' SetUp and the copy command, which clones the whole row into a free query window. Mouse-down
' handlers record a HelpTopicID that the general help command shows later.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PI is the toolbar button index. Indexes 2 and 7 match no branch in either mode, and neither
    ''' do indexes above 8 or -1.
    ''' </summary>
    Private Sub ClickButtonOnToolBar(ByVal PI As Integer, ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)

        ' When slot 96 of this window's row is nonzero, each button advances one of slots 50 to 56
        ' instead of running its action. For example, PI 8 increments slot 56 and wraps it through
        ' IncrementSetting.
        If QueryData(WindowID, 96) <> 0 Then
            ' button pressed is an option dotted button
            If PI = 0 Then
                ' show last or next
                IncrementSetting(50)
            ElseIf PI = 1 Then
                ' show range
                IncrementSetting(51)
            ElseIf PI = 3 Then
                ' previously played
                IncrementSetting(52)
            ElseIf PI = 4 Then
                ' file durations
                IncrementSetting(53)
            ElseIf PI = 5 Then
                ' show filesonly/foldersonly
                IncrementSetting(54)
            ElseIf PI = 6 Then
                ' browse mode
                IncrementSetting(55)
            ElseIf PI = 8 Then
                ' adjust playlength
                IncrementSetting(56)
            End If
            ' These two calls run for every PI in this mode, including indexes that matched no
            ' branch, so the toolbar is redrawn and the layout is recalculated after a cycled
            ' setting changes.
            UpdateToolBar()
            PositionAndSizeObjects()
        Else
            ' perform the browse task minus the int changed value
            If PI = 0 Then
                ' search now
                mnuSearchTextSearchNow_Click(sender, e)
            ElseIf PI = 1 Then
                ' cancel search
                ctmSearchTextCancel_Click(sender, e)
            ElseIf PI = 3 Then
                ' search text toggle
                ShowSearchText()

            ElseIf PI = 4 Then
                ' search mode
                If Not User.CheckAccess(109, "change the search mode in a Query Window") Then Exit Sub
                ' A value of 0 in slot 1 calls the manual-mode handler, and any other value calls
                ' the active-mode handler.
                If QueryData(WindowID, 1) = 0 Then
                    ctmSearchTextSearchModeManual_Click(sender, e)
                Else
                    ctmSearchTextSearchModeActive_Click(sender, e)
                End If

            ElseIf PI = 5 Then


                ' Extract Browse Mode
                If Not User.CheckAccess(110, "change the 'search in' mode in a Query Window") Then Exit Sub
                ' Slot 8 values 0, 1 and 2 each pick one search-in handler. Any other value does
                ' nothing, even after the access check has passed.
                If QueryData(WindowID, 8) = 0 Then
                    ctmSearchTextSearchInFolderNameOnly_Click(sender, e)
                ElseIf QueryData(WindowID, 8) = 1 Then
                    ctmSearchTextSearchInFileAndFolderName_Click(sender, e)
                ElseIf QueryData(WindowID, 8) = 2 Then
                    ctmSearchTextSearchInFileNameOnly_Click(sender, e)

                End If

            ElseIf PI = 6 Then
                ' filter
                RequestFilterChange(Window.GetNextOpenFilter(CInt(QueryData(WindowID, 3)), True, -1, False))

            ElseIf PI = 8 Then


                ' extract change add mode clause and security check
                ' must happen before changing to new add mode
                If Not User.CheckAccess(111, "change the add mode in a Query Window") Then Exit Sub
                ' Slot 98 values 0 to 4 map to the Top, Before, After, Random and Bottom handlers
                ' in that order. Values outside 0 to 4 do nothing.
                If QueryData(WindowID, 98) = 0 Then
                    ctmListAddModeTop_Click(sender, e)
                ElseIf QueryData(WindowID, 98) = 1 Then
                    ctmListAddModeBefore_Click(sender, e)
                ElseIf QueryData(WindowID, 98) = 2 Then
                    ctmListAddModeAfter_Click(sender, e)
                ElseIf QueryData(WindowID, 98) = 3 Then
                    ctmListAddModeRandom_Click(sender, e)
                ElseIf QueryData(WindowID, 98) = 4 Then
                    ctmListAddModeBottom_Click(sender, e)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts the clicked button into its position in tb1.Buttons so that mouse clicks and
    ''' HandleKeyPress share the same index-based dispatch.
    ''' </summary>
    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick

        Dim PI As Integer
        ' IndexOf returns -1 for a button that is not in the collection, and -1 matches no branch
        ' in ClickButtonOnToolBar.
        PI = tb1.Buttons.IndexOf(e.Button)
        ClickButtonOnToolBar(PI, sender, e)

    End Sub

    ''' <summary>
    ''' The tool menu items forward to the search-text menu handlers, so both menus run one code
    ''' path and make the same state changes.
    ''' </summary>
    Private Sub ctmToolSearchModeActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolSearchModeActive.Click
        ctmSearchTextSearchModeActive_Click(sender, e)

    End Sub

    Private Sub ctmToolSearchModeManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolSearchModeManual.Click
        ctmSearchTextSearchModeManual_Click(sender, e)

    End Sub

    Private Sub ctmToolSearchinFileNameOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolSearchinFileNameOnly.Click
        ctmSearchTextSearchInFileNameOnly_Click(sender, e)

    End Sub

    Private Sub ctmToolSearchInFolderNameOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolSearchInFolderNameOnly.Click
        ctmSearchTextSearchInFolderNameOnly_Click(sender, e)

    End Sub

    Private Sub ctmSearchInFileAndFolderName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSearchInFileAndFolderName.Click
        ctmSearchTextSearchInFileAndFolderName_Click(sender, e)

    End Sub

    ''' <summary>
    ''' The access check comes first. If it is denied, slot 3 is left unchanged and nothing is
    ''' refreshed.
    ''' </summary>
    Private Sub RequestFilterChange(ByVal FilterID As Integer)

        If Not User.CheckAccess(28, "change the Filter selection in a Query window") Then Exit Sub
        ' The ID is stored before UpdateToolBar and SetUp run, so both of them run with the new
        ' filter already in place in this window's row.
        QueryData(WindowID, 3) = FilterID
        UpdateToolBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' The None item sends -1. Each numbered item sends its number minus one, so Filter1 sends 0
    ''' and Filter10 sends 9.
    ''' </summary>
    Private Sub ctmToolFilterNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilterNone.Click
        RequestFilterChange(-1)

    End Sub

    Private Sub ctmToolFilter1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter1.Click
        RequestFilterChange(0)

    End Sub

    Private Sub ctmToolFilter2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter2.Click
        RequestFilterChange(1)

    End Sub

    Private Sub ctmToolFilter3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter3.Click
        RequestFilterChange(2)

    End Sub

    Private Sub ctmToolFilter4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter4.Click
        RequestFilterChange(3)

    End Sub

    Private Sub ctmToolFilter5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter5.Click
        RequestFilterChange(4)

    End Sub

    Private Sub ctmToolFilter6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter6.Click
        RequestFilterChange(5)

    End Sub

    Private Sub ctmToolFilter7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter7.Click
        RequestFilterChange(6)

    End Sub

    Private Sub ctmToolFilter8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter8.Click
        RequestFilterChange(7)

    End Sub

    Private Sub ctmToolFilter9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter9.Click
        RequestFilterChange(8)

    End Sub

    Private Sub ctmToolFilter10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter10.Click
        RequestFilterChange(9)

    End Sub

    ''' <summary>
    ''' Each numbered item is shown only when Window.IsFilterOpen reports its index as open, for
    ''' example Filter3 for index 2. The None item is not touched here, so it keeps whatever
    ''' visibility it already has.
    ''' </summary>
    Private Sub ctmToolFilter_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolFilter.Popup

        ctmToolFilter1.Visible = Window.IsFilterOpen(0)
        ctmToolFilter2.Visible = Window.IsFilterOpen(1)
        ctmToolFilter3.Visible = Window.IsFilterOpen(2)
        ctmToolFilter4.Visible = Window.IsFilterOpen(3)
        ctmToolFilter5.Visible = Window.IsFilterOpen(4)
        ctmToolFilter6.Visible = Window.IsFilterOpen(5)
        ctmToolFilter7.Visible = Window.IsFilterOpen(6)
        ctmToolFilter8.Visible = Window.IsFilterOpen(7)
        ctmToolFilter9.Visible = Window.IsFilterOpen(8)
        ctmToolFilter10.Visible = Window.IsFilterOpen(9)


    End Sub

    ''' <summary>
    ''' The add-mode tool items forward to the list add-mode handlers, so the toolbar menu and the
    ''' list menu share one path.
    ''' </summary>
    Private Sub ctmToolAddBottom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolAddBottom.Click
        ctmListAddModeBottom_Click(sender, e)

    End Sub

    Private Sub ctmToolAddTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolAddTop.Click
        ctmListAddModeTop_Click(sender, e)

    End Sub

    Private Sub ctmToolAddBefore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolAddBefore.Click
        ctmListAddModeBefore_Click(sender, e)

    End Sub

    Private Sub ctmToolAddRandom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolAddRandom.Click
        ctmListAddModeRandom_Click(sender, e)

    End Sub

    Private Sub ctmToolAddAfter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmToolAddAfter.Click
        ctmListAddModeAfter_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Maps an application key code to a toolbar button index and clicks it, using the key codes
    ''' stored in this window's slots 70 to 79.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)
        Dim DataIndexPtr As Integer
        Dim PI As Integer
        Dim e As System.Windows.Forms.ToolBarButtonClickEventArgs
        Dim sender As Object
        Dim MultipleFlag As Integer
        ' Zero and negative codes are ignored. This also stops slots cleared to 0 by CallKeySelect
        ' from ever matching.
        If AppKeyCode <= 0 Then Exit Sub
        ' The count of how many times the key is reserved is taken once and used for every slot
        ' that matches.
        MultipleFlag = KeyControl.HowManyTimesIsKeyReserved(AppKeyCode)
        ' The slots are scanned in order, and the first slot that matches and passes the condition
        ' wins, because of the Exit Sub below.
        For DataIndexPtr = 70 To 79
            If AppKeyCode = QueryData(WindowID, DataIndexPtr) Then
                ' check if key is assigned once or not on active form
                If (MultipleFlag < 2) Or (QueryData(WindowID, 93) = 0) Or ((Not (QueryData(WindowID, 93) = 0)) And (Setting(32) = WindowID)) Then
                    ' Slot offsets 0 and 1 stay the same, 2 to 5 become 3 to 6, and 6 to 9 become
                    ' 8 to 11. For example, slot 74 gives 4 and then 5, the search-in button,
                    ' while slots 78 and 79 give 10 and 11, which ClickButtonOnToolBar ignores.
                    PI = DataIndexPtr - 70
                    If PI >= 2 And PI <= 5 Then
                        ' skip over mnemonics with 3 meanings key has 2 meanings for now
                        PI = PI + 1
                    ElseIf PI >= 6 Then
                        PI = PI + 2
                    End If
                    ' The sender and e variables are never assigned in this method, so every
                    ' handler reached through a key press receives Nothing for both.
                    ClickButtonOnToolBar(PI, sender, e)
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Releases the key currently held in the given slot, opens the KeyControl assignment dialog
    ''' with that key, and then clears the slot.
    ''' </summary>
    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
        KeyControl.UnreserveKey(QueryData(WindowID, SettingID))
        KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "query", WindowID, QueryData(WindowID, SettingID))
        ' The slot is set to 0 after the dialog call returns, which leaves it matching no key in
        ' HandleKeyPress.
        QueryData(WindowID, SettingID) = 0
        UpdateToolBar()
        ' Records which slot was being assigned, in LastIDKey.
        LastIDKey = SettingID

    End Sub
    Private Sub cmbPlayedInSession_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPlayedInSession.SelectedIndexChanged

        ' FormLoading suppresses the write-back and re-highlighting while the combo is being
        ' filled or set during load.
        If FormLoading Then Exit Sub
        ' The selected index is stored as it is, so the combo's item order defines the values kept
        ' in slot 88.
        QueryData(WindowID, 88) = cmbPlayedInSession.SelectedIndex
        HighLightAndSelectAllRows()
    End Sub

    Private Sub cmbPreviouslyPlayed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPreviouslyPlayed.SelectedIndexChanged

        If FormLoading Then Exit Sub
        QueryData(WindowID, 89) = cmbPreviouslyPlayed.SelectedIndex
        HighLightAndSelectAllRows()

    End Sub

    Private Sub chkPopulateOtherDBFields_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPopulateOtherDBFields.CheckedChanged

        ' Unlike the neighbouring handlers, this one has no FormLoading guard, so it also writes
        ' slot 90 when the checkbox is set during load.
        QueryData(WindowID, 90) = Val(chkPopulateOtherDBFields.Checked)
    End Sub

    Private Sub chkShowToolBar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowToolBar.CheckedChanged

        If FormLoading Then Exit Sub
        ' UpdateToolBar runs before PositionAndSizeObjects, so the layout is computed with the
        ' toolbar's new visibility.
        QueryData(WindowID, 94) = Val(chkShowToolBar.Checked)
        UpdateToolBar()
        PositionAndSizeObjects()
    End Sub

    Private Sub chkShowStatusBar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowStatusBar.CheckedChanged

        If FormLoading Then Exit Sub
        ' The status bar change goes through UpdateDisplay, not UpdateToolBar, before the layout
        ' is recalculated.
        QueryData(WindowID, 95) = Val(chkShowStatusBar.Checked)
        UpdateDisplay()
        PositionAndSizeObjects()
    End Sub

    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged

        ' Slot 93 is the flag that HandleKeyPress tests before it lets a key shared by several
        ' windows act here. Like slot 90, it is written without a FormLoading guard.
        QueryData(WindowID, 93) = Val(chkActiveAssignments.Checked)
    End Sub
    ''' <summary>
    ''' Adds one to the setting and wraps it to the minimum once it passes the maximum. For example,
    ''' with a minimum of 0 and a maximum of 2, the value goes 0, 1, 2, 0.
    ''' </summary>
    Private Function IncrementSetting(ByVal SettingID As Integer)

        QueryData(WindowID, SettingID) = QueryData(WindowID, SettingID) + 1
        If QueryData(WindowID, SettingID) > QueryDataMax(SettingID) Then QueryData(WindowID, SettingID) = QueryDataMin(SettingID)

    End Function
    Private Sub ctmQueryActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmQueryActive.Click

        ' Setting(32) is shared by all query windows, so marking this window clears the mark from
        ' whichever window held it before, as far as the HandleKeyPress check is concerned.
        Setting(32) = WindowID

    End Sub

    ''' <summary>
    ''' Opens a new query window that starts with exactly this window's settings.
    ''' </summary>
    Private Sub ctmQueryCreateCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmQueryCreateCopy.Click
        Dim DataPtr As Integer, QueryPtr As Integer
        ' create a copy and show it
        ' find next open query object starting with lowest bound
        If Not User.CheckAccess(183, "create a copy of a Query Window") Then Exit Sub
        ' Window.MaxQueriesReached and Edition.MaxQueriesReached are both checked, and either one
        ' can stop the copy before any data is written.
        If Window.MaxQueriesReached(True) Then Exit Sub
        If Edition.MaxQueriesReached(True) Then Exit Sub
        Try
            ' Uses the lowest query index that Window.IsQueryOpen reports as not open. If every
            ' index is open, the loop ends and nothing happens.
            For QueryPtr = 0 To Query.GetUpperBound(0)
                If Not Window.IsQueryOpen(QueryPtr) Then

                    ' Every column of the row is copied, including the filter in slot 3 and the
                    ' key codes in slots 70 to 79, so the new window starts with the same
                    ' assignments.
                    For DataPtr = 0 To QueryData.GetUpperBound(1)
                        QueryData(QueryPtr, DataPtr) = QueryData(WindowID, DataPtr)
                    Next

                    Query(QueryPtr).Show()
                    Query(QueryPtr).WindowState = FormWindowState.Normal
                    ' Reservations are rebuilt after the new window is shown, because it now holds
                    ' the same key codes as this one.
                    KeyControl.ReReserveKeys()

                    Exit Sub
                End If
            Next
        Catch e2 As Exception
            ' not enough windows in the catalog matrix to have another
            DebugControl.LogError("Not enough memory to open another Query Window", 157)
            ' On any exception, the error is logged with code 157 and the window at the index
            ' reached so far is hidden.
            Query(QueryPtr).Hide()
        End Try

    End Sub

    Private Sub ctmQueryDefaultSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmQueryDefaultSize.Click
        ' Resets only the size, using default slots 22 and 23. The position is left unchanged.
        Me.Width = QueryDataDef(22)
        Me.Height = QueryDataDef(23)

    End Sub

    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        ' Shows whichever topic the most recent mouse-down or enter handler stored in HelpTopicID.
        ' The other help items below always show fixed topics.
        UserHelp.ShowHelp(HelpTopicID)
    End Sub

    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(711)
    End Sub

    Private Sub ctmListHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListHelp.Click
        UserHelp.ShowHelp(721)
    End Sub

    Private Sub ctmSearchTextHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextHelp.Click
        UserHelp.ShowHelp(706)
    End Sub

    Private Sub ctmLocationsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsHelp.Click
        UserHelp.ShowHelp(703)
    End Sub

    Private Sub ctmsb2Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb2Help.Click
        UserHelp.ShowHelp(705)
    End Sub

    Private Sub ctmToolSearchModeHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolSearchModeHelp.Click
        UserHelp.ShowHelp(707)
    End Sub

    Private Sub ctmToolSearchInHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolSearchInHelp.Click
        UserHelp.ShowHelp(716)
    End Sub

    Private Sub ctmToolFilterHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolFilterHelp.Click
        UserHelp.ShowHelp(709)
    End Sub

    Private Sub ctmToolAddHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmToolAddHelp.Click
        UserHelp.ShowHelp(708)
    End Sub

    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(710)
    End Sub

    Private Sub ctmRecentHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRecentHelp.Click
        UserHelp.ShowHelp(702)
    End Sub


    ''' <summary>
    ''' The mouse-down handlers from here down set HelpTopicID for the area that was clicked.
    ''' Related controls, such as the file-type checkboxes and labels, share one topic.
    ''' </summary>
    Private Sub prg1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles prg1.MouseDown
        HelpTopicID = 704
    End Sub

    Private Sub gbFileTypes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbFileTypes.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub chkMP3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMP3.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub chkWAV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkWAV.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub chkOGG_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOGG.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub chkWMA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkWMA.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub chkMOD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMOD.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub lblMP3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMP3.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub lblWAV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblWAV.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub lblOGG_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblOGG.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub lblWMA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblWMA.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub lblMOD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMOD.MouseDown
        HelpTopicID = 712
    End Sub

    Private Sub tpMedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpMedia.Click
        HelpTopicID = 713
    End Sub

    Private Sub tpRecentSearchText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpRecentSearchText.Click
        HelpTopicID = 715
    End Sub

    ''' <summary>
    ''' This handler uses Enter rather than MouseDown, so moving focus into the group by keyboard
    ''' also sets the topic.
    ''' </summary>
    Private Sub gbKeyboard_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbKeyboard.Enter
        HelpTopicID = 714
    End Sub

    Private Sub chkActiveAssignments_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown
        HelpTopicID = 714
    End Sub

    Private Sub tabSettings_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabSettings.MouseDown
        HelpTopicID = 717
    End Sub

    Private Sub gbDisplay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDisplay.MouseDown
        HelpTopicID = 718
    End Sub

    Private Sub chkShowToolBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowToolBar.MouseDown
        HelpTopicID = 718
    End Sub

    Private Sub chkShowStatusBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowStatusBar.MouseDown
        HelpTopicID = 718
    End Sub

    Private Sub gbDatabase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDatabase.MouseDown
        HelpTopicID = 719
    End Sub

    Private Sub chkPopulateOtherDBFields_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkPopulateOtherDBFields.MouseDown
        HelpTopicID = 719
    End Sub

    Private Sub gbErrorCorrection_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbErrorCorrection.MouseDown
        HelpTopicID = 720
    End Sub

    Private Sub cmbPreviouslyPlayed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPreviouslyPlayed.MouseDown
        HelpTopicID = 720
    End Sub

    Private Sub cmbPlayedInSession_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPlayedInSession.MouseDown
        HelpTopicID = 720
    End Sub
    ''' <summary>
    ''' Always shows topic 701 and ignores HelpTopicID.
    ''' </summary>
    Private Sub ctmQueryHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmQueryHelp.Click
        UserHelp.ShowHelp(701)
    End Sub

End Class
