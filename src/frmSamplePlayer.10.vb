' Handles the toolbar and context-menu actions of one sample player window, reading and writing
' that window's row of SamplePlayerData selected by WindowID. tb1_ButtonClick turns a clicked
' button into its position and passes it to ClickButtonOnToolbar. That routine either steps a
' setting (when slot 85 is nonzero) or manages the sample banks, whose count is held in
' Setting(71). The menu handlers keep the Sample ID keys (slots 15 and up) and Column ID keys
' (slots 35 and up) in step with KeyControl's reservations: a key is unreserved before its slot is
' cleared and reserved when it is stored. After changing state, each action redraws through
' DrawSampleBank, UpdateToolBar or the list and ID refresh routines, and bank changes are
' broadcast with Command.SendToAll.
Imports System.Diagnostics.Debug
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports VB = Microsoft.VisualBasic

Partial Public Class frmSamplePlayer

    Inherits System.Windows.Forms.Form

    '*********************************************************
    'Purpose: Initiates an action when a toolbar button is clicked.
    '
    'ToolBar: Sample Player, however many buttons are displayed
    '*********************************************************
    Private Sub ClickButtonOnToolbar(ByVal PI As Integer)

        ' Take appropriate action depending on the index of
        ' the button that was clicked.

        If modModule1.SamplePlayerData(WindowID, 85) <> 0 Then

            ' In this mode, positions 0, 2, 3, 4, 6, 7, 9, 10 and 12 map in order onto settings
            ' 120 to 128, and positions 1, 5, 8 and 11 do nothing. No access check is made on this
            ' branch.
            If PI = 0 Then
                IncrementSetting(120)
            ElseIf PI = 2 Then
                IncrementSetting(121)
            ElseIf PI = 3 Then
                IncrementSetting(122)
            ElseIf PI = 4 Then
                IncrementSetting(123)
            ElseIf PI = 6 Then
                IncrementSetting(124)
            ElseIf PI = 7 Then
                IncrementSetting(125)
            ElseIf PI = 9 Then
                IncrementSetting(126)
            ElseIf PI = 10 Then
                IncrementSetting(127)
            ElseIf PI = 12 Then
                IncrementSetting(128)
            End If

            ' The toolbar is refreshed after every click in this mode, including clicks on
            ' unmapped positions.
            UpdateToolBar()

        Else

            ' Normal toolbar actions

            If PI = 0 Then
                ' Change Sample Bank
                If User.CheckAccess(62, "change the currently displayed Sample Bank") = False Then Exit Sub

                ' Slot 6 holds the index of the bank currently shown. It advances by one and wraps
                ' to 0 past the last bank. For example, with Setting(71) = 3, index 2 becomes 3,
                ' which is greater than 2, so it resets to 0. If there are no banks, any result
                ' above -1 resets to 0.
                Dim SB As Integer
                SB = SamplePlayerData(WindowID, 6)
                SB += 1
                If SB > Setting(71) - 1 Then SB = 0
                SamplePlayerData(WindowID, 6) = SB

                ' The bank is loaded before the bank list is refreshed, so the list is built from
                ' the newly selected bank.
                LoadSampleBank()
                UpdateSampleBankList()
            ElseIf PI = 2 Then
                ' Add Sample Bank
                If User.CheckAccess(48, "add a Sample Bank") = False Then Exit Sub

                ' Adding stops at MaxSetting(71). The count is left unchanged and the user is told
                ' the limit.
                If Setting(71) >= MaxSetting(71) Then
                    Info.QueueMessage("The maximum amount of " & MaxSetting(71) & " Sample Banks has been reached", 1087)
                    Exit Sub
                End If

                ' The count is raised first, so the new bank's index is the new count minus 1. For
                ' example, going from 4 to 5 banks clears index 4, names it "Sample Bank 5" and
                ' makes it this window's current bank.
                Setting(71) = Setting(71) + 1
                ClearBank(CInt(Setting(71) - 1))
                SampleBankName(CInt(Setting(71) - 1)) = "Sample Bank " & CStr(Setting(71))
                SamplePlayerData(WindowID, 6) = Setting(71) - 1

                LoadSampleBank()
                UpdateSampleBankList()

                Info.QueueMessage("New Sample Bank added", 1088)

                ' Tell other iDJ user's about the change
                Command.SendToAll("sampleplayer", "BANKADDED", "", WindowID)
            ElseIf PI = 3 Then
                ' Rename Sample Bank
                If User.CheckAccess(50, "rename a Sample Bank") = False Then Exit Sub

                ' A negative value in slot 4 is treated the same as having no banks. Rename,
                ' remove and resize all use this guard.
                If Setting(71) < 1 Or SamplePlayerData(WindowID, 4) < 0 Then
                    Info.QueueMessage("There are no Sample Banks to rename", 1090)
                    Exit Sub
                End If

                Dim ProposedName As String
                ' The box is prefilled with the current bank's name.
                ProposedName = InputBox("Edit Sample Bank name then press Enter.", _
                    "Rename Sample Bank", SampleBankName(SamplePlayerData(WindowID, 6)))

                ' Input that is blank or only whitespace, which includes cancelling the box,
                ' leaves the name unchanged. Otherwise the name is stored as typed, without
                ' trimming.
                If Len(Trim(ProposedName)) < 1 Then
                    Info.QueueMessage("Sample Bank not renamed", 1091)
                Else
                    SampleBankName(SamplePlayerData(WindowID, 6)) = ProposedName
                    UpdateToolBar()
                    UpdateSampleBankList()

                    ' Tell other iDJ user's about the change
                    Command.SendToAll("sampleplayer", "BANKRENAMED", "", WindowID)

                    Info.QueueMessage("Sample Bank renamed to '" & ProposedName & "'", 1092)
                End If

            ElseIf PI = 4 Then
                ' Remove Sample Bank
                If User.CheckAccess(49, "remove a Sample Bank") = False Then Exit Sub

                If Setting(71) < 1 Or SamplePlayerData(WindowID, 4) < 0 Then
                    ' No banks to remove...
                    Info.QueueMessage("There are no Sample Banks to remove", 1080)
                    Exit Sub
                End If

                ' A bank cannot be removed while any of its samples are still playing. This check
                ' runs before the confirmation prompt.
                If SampleControl.CheckForPlayingSamples(SamplePlayerData(WindowID, 6)) = True Then
                    Info.QueueMessage("You can't remove the Sample Bank until all Sample's have finished playing", 205)
                    Exit Sub
                End If

                ' Confirm user's decision
                Dim ans As MsgBoxResult
                ' The Exclamation and YesNo style flags are added together into a single style
                ' value.
                ans = MsgBox("Really remove the current Sample Bank?", CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo), "Remove Sample Bank?")
                If ans = MsgBoxResult.Yes Then
                    ' Remove the current bank
                    Dim ThisBankName As String
                    ThisBankName = SampleBankName(SamplePlayerData(WindowID, 6))

                    ' RemoveBank runs before LoadSampleBank, so the window reloads whatever bank
                    ' slot 6 refers to once the removal is done.
                    RemoveBank(SamplePlayerData(WindowID, 6))

                    ' Tell other iDJ user's about the change
                    Command.SendToAll("sampleplayer", "BANKREMOVED", "", WindowID)

                    LoadSampleBank()
                    UpdateSampleBankList()
                    Info.QueueMessage("Sample Bank removed", 1093)
                Else
                    Info.QueueMessage("Sample Bank not removed", 1094)
                End If
            ElseIf PI = 6 Then
                ' Change width
                If User.CheckAccess(51, "change the size of a Sample Bank") = False Then Exit Sub

                If Setting(71) < 1 Or SamplePlayerData(WindowID, 4) < 0 Then
                    Info.QueueMessage("There are no Sample Banks to amend", 1095)
                    Exit Sub
                End If

                ' The width of the current bank cycles from 1 up to one more than the upper bound
                ' of SampleFile's second dimension, then back to 1. For example, with an upper
                ' bound of 7, a width of 8 wraps to 1. The bank index is sent along with the
                ' broadcast.
                SampleBankWidth(SamplePlayerData(WindowID, 6)) = SampleBankWidth(SamplePlayerData(WindowID, 6)) + 1
                If SampleBankWidth(SamplePlayerData(WindowID, 6)) > SampleFile.GetUpperBound(1) + 1 Then SampleBankWidth(SamplePlayerData(WindowID, 6)) = 1
                DrawSampleBank()
                UpdateToolBar()

                ' Tell other iDJ user's about the change
                Command.SendToAll("sampleplayer", "BANKSIZECHANGED", SamplePlayerData(WindowID, 6), WindowID)
            ElseIf PI = 7 Then

                ' Change height
                If User.CheckAccess(51, "change the size of a Sample Bank") = False Then Exit Sub

                If Setting(71) < 1 Or SamplePlayerData(WindowID, 4) < 0 Then
                    Info.QueueMessage("There are no Sample Banks to amend", 1095)
                    Exit Sub
                End If

                ' The height cycles the same way, limited by the upper bound of SampleFile's third
                ' dimension.
                SampleBankHeight(SamplePlayerData(WindowID, 6)) = SampleBankHeight(SamplePlayerData(WindowID, 6)) + 1
                If SampleBankHeight(SamplePlayerData(WindowID, 6)) > SampleFile.GetUpperBound(2) + 1 Then SampleBankHeight(SamplePlayerData(WindowID, 6)) = 1
                DrawSampleBank()
                UpdateToolBar()

                ' Tell other iDJ user's about the change
                Command.SendToAll("sampleplayer", "BANKSIZECHANGED", SamplePlayerData(WindowID, 6), WindowID)
            ElseIf PI = 9 Then
                ' Change play mode for this Player
                If User.CheckAccess(63, "change the Play Mode of a Sample Player") = False Then Exit Sub

                ' The play mode in slot 89 steps upward and wraps from SamplePlayerDataMax(89)
                ' back to SamplePlayerDataMin(89).
                SamplePlayerData(WindowID, 89) = SamplePlayerData(WindowID, 89) + 1
                If SamplePlayerData(WindowID, 89) > SamplePlayerDataMax(89) Then SamplePlayerData(WindowID, 89) = SamplePlayerDataMin(89)

                UpdateToolBar()
            ElseIf PI = 10 Then
                ' Stop Samples
                If User.CheckAccess(61, "stop Samples") = False Then Exit Sub

                ' Stopping is subject to its own access check but needs no bank to exist.
                StopAllMedia()
            ElseIf PI = 12 Then
                If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub

                ' The next output device is chosen starting from the one stored in slot 93.
                ' SetOutputDevice then applies the stored value.
                SamplePlayerData(WindowID, 93) = MediaControl.GetNextOutputDevice(SamplePlayerData(WindowID, 93), -1)
                SetOutputDevice()

                ' The toolbar height is recorded before the refresh. DrawSampleBank is called only
                ' if the refresh made the toolbar taller; if the height shrinks or stays the same,
                ' the redraw is skipped.
                Dim Ht As Integer
                Ht = tb1.Height
                UpdateToolBar()
                If tb1.Height > Ht Then
                    DrawSampleBank()
                End If
            End If
        End If
    End Sub

    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick

        Dim PI As Integer
        ' The index is the button's position in the Buttons collection. Every button counts,
        ' including the positions ClickButtonOnToolbar does not handle.
        PI = tb1.Buttons.IndexOf(e.Button)

        ClickButtonOnToolbar(PI)

    End Sub

    '*********************************************************
    'Purpose: Sample ID shiz
    '
    'ToolBar: Sample Player
    '*********************************************************
    Private Sub ctmSampleIDsKeyboardAssignmentChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignmentChange.Click
        If User.CheckAccess(53, "change Sample ID keyboard assignments") = False Then Exit Sub

        Dim Index As Integer

        ' GetContextIndex finds which SampleID control the context menu was opened on. Its index
        ' selects key slot Index + 15.
        Index = Processor.GetContextIndex(sender, SampleID)

        ' The old key is released before KeyControl.Show is called, and the slot is set to 0
        ' afterwards. Both the position and the current key are passed to Show.
        KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 15)))

        KeyControl.Show(SampleID(Index).Left, SampleID(Index).Top, "Set Keyboard assignment for Sample ID " & CStr(Index + 1), _
        "sampleplayer", WindowID, CInt(SamplePlayerData(WindowID, Index + 15)))

        SamplePlayerData(WindowID, Index + 15) = 0

        UpdateSampleIDs()
        DrawSampleBank()

        ' LastIDKey holds the index directly for Sample IDs. The column handler stores its index
        ' plus 20 in the same variable.
        LastIDKey = Index
    End Sub

    Private Sub ctmSampleIDsKeyboardAssignmentAutoAssignAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignmentAutoAssignAll.Click
        If User.CheckAccess(53, "change Sample ID keyboard assignments") = False Then Exit Sub

        Dim NextKey As Integer, i As Integer, NoOfKeysAdded As Integer

        NoOfKeysAdded = 0

        ' The loop covers every possible row up to BankHeightUBound, but only rows within the
        ' current bank's height, with a stored key below 1, are given a key.
        For i = 0 To BankHeightUBound ' Index
            If Val(SamplePlayerData(WindowID, i + 15)) < 1 And i <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1 Then
                ' Each key is reserved before the next is requested, so no two rows get the same
                ' key. A result of 0 or less means no key was available, and that row is skipped
                ' while the loop goes on.
                NextKey = KeyControl.GetNextAvailableKey(0)
                If NextKey > 0 Then
                    KeyControl.ReserveKey(NextKey)
                    SamplePlayerData(WindowID, i + 15) = NextKey
                    NoOfKeysAdded = NoOfKeysAdded + 1
                End If
            End If
        Next

        UpdateSampleIDs()
        DrawSampleBank()

        ' The message reports the count. For example, three rows assigned gives "3 keyboard"
        ' followed by the pluralised word from Processor.Plural.
        If NoOfKeysAdded = 0 Then
            Info.QueueMessage("No Sample ID keyboard assignments were added", 1002)
        Else
            Info.QueueMessage(NoOfKeysAdded & " keyboard " & _
                Processor.Plural("assignment", NoOfKeysAdded) & " added to Sample ID's", 1105)
        End If

    End Sub

    Private Sub ctmSampleIDsKeyboardAssignmentRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignmentRemove.Click
        If User.CheckAccess(53, "change Sample ID keyboard assignments") = False Then Exit Sub

        Dim Index As Integer
        Index = Processor.GetContextIndex(sender, SampleID)

        ' Val reads the stored key as a number, and any value below 1 counts as no assignment.
        If Val(SamplePlayerData(WindowID, Index + 15)) < 1 Then
            Info.QueueMessage("No keyboard assignment to remove from Sample ID " & CStr(Index + 1), 1096)
        Else
            KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 15)))
            SamplePlayerData(WindowID, Index + 15) = 0
            UpdateSampleIDs()
            DrawSampleBank()
        End If
    End Sub

    Private Sub ctmSampleIDsKeyboardAssignmentRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignmentRemoveAll.Click
        If User.CheckAccess(53, "change Sample ID keyboard assignments") = False Then Exit Sub

        Dim ans As MsgBoxResult, Index As Integer
        ans = MsgBox("Remove all keyboard assignments?", CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo), "Remove all")
        If ans = MsgBoxResult.Yes Then
            For Index = 0 To BankHeightUBound
                ' Only rows within the current bank's height are cleared. Rows beyond it keep
                ' their keys and reservations.
                If Val(SamplePlayerData(WindowID, Index + 15)) > 0 And Index <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1 Then
                    KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 15)))
                    SamplePlayerData(WindowID, Index + 15) = 0
                End If
            Next
            UpdateSampleIDs()
            DrawSampleBank()
        End If
    End Sub

    Private Sub ctmSampleIDsFontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsFontSizeIncrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' Slot 11 is the Sample ID font size. It moves in steps of FontMove and is not increased
        ' once it reaches FontMax.
        If SamplePlayerData(WindowID, 11) >= FontMax Then Exit Sub

        SamplePlayerData(WindowID, 11) = SamplePlayerData(WindowID, 11) + FontMove
        ' Each font change redraws the bank, then runs SetUp, then repositions the controls, in
        ' that order.
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmSampleIDsFontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsFontSizeDecrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' The size is not decreased once it is at or below FontMin.
        If SamplePlayerData(WindowID, 11) <= FontMin Then Exit Sub

        SamplePlayerData(WindowID, 11) = SamplePlayerData(WindowID, 11) - FontMove
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmSampleIDsFontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsFontSizeDefault.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' The size is reset to the default held in SamplePlayerDataDef(11).
        SamplePlayerData(WindowID, 11) = SamplePlayerDataDef(11)
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmSampleIDsFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsFontBold.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' Slot 12 toggles bold: 1 becomes 0, and any other value becomes 1.
        If SamplePlayerData(WindowID, 12) = Int(1) Then SamplePlayerData(WindowID, 12) = Int(0) Else SamplePlayerData(WindowID, 12) = Int(1)
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmSampleIDsKeyboardAssignmentAutoAssign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignmentAutoAssign.Click
        If User.CheckAccess(53, "change Sample ID keyboard assignments") = False Then Exit Sub

        Dim NewIDKey As Integer, Index As Integer
        Index = Processor.GetContextIndex(sender, SampleID)
        ' Only an unassigned ID gets a key. If no key is available the handler exits without a
        ' message and without redrawing.
        If Val(SamplePlayerData(WindowID, Index + 15)) < 1 Then
            NewIDKey = KeyControl.GetNextAvailableKey(0)
            If NewIDKey < 1 Then Exit Sub
            SamplePlayerData(WindowID, Index + 15) = NewIDKey
            KeyControl.ReserveKey(NewIDKey)
            UpdateSampleIDs()
            DrawSampleBank()
        Else : Info.QueueMessage("Sample ID " & CStr(Index + 1) & " already has a keyboard assignment", 1097)
        End If
    End Sub

    ''' <summary>
    ''' Before the menu is shown, its items are relabelled with the 1-based number of the ID it was
    ''' opened on.
    ''' </summary>
    Private Sub ctmSampleIDsKeyboardAssignment_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleIDsKeyboardAssignment.Popup
        Dim Index As Integer
        Index = Processor.GetContextIndex(sender, SampleID)
        ctmSampleIDsKeyboardAssignmentChange.Text = "Change ID " & CStr(Index + 1)
        ctmSampleIDsKeyboardAssignmentAutoAssign.Text = "Auto-assign ID " & CStr(Index + 1)
        ctmSampleIDsKeyboardAssignmentRemove.Text = "Remove ID " & CStr(Index + 1)
    End Sub

    '*********************************************************
    'Purpose: Column ID shiz
    '
    'ToolBar: Sample Player
    '*********************************************************
    Private Sub ctmColumnSelectorsFontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsFontSizeIncrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' Slots 13 and 14 hold the Column ID font size and bold flag, handled the same way as
        ' slots 11 and 12.
        If SamplePlayerData(WindowID, 13) >= FontMax Then Exit Sub
        SamplePlayerData(WindowID, 13) = SamplePlayerData(WindowID, 13) + FontMove
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmColumnSelectorsFontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsFontSizeDecrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        If SamplePlayerData(WindowID, 13) <= FontMin Then Exit Sub
        SamplePlayerData(WindowID, 13) = SamplePlayerData(WindowID, 13) - FontMove
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmColumnSelectorsFontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsFontSizeDefault.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        SamplePlayerData(WindowID, 13) = SamplePlayerDataDef(13)
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmColumnSelectorsFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsFontBold.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' Slot 14 toggles the same way: 1 becomes 0, and any other value becomes 1.
        If SamplePlayerData(WindowID, 14) = Int(1) Then SamplePlayerData(WindowID, 14) = Int(0) Else SamplePlayerData(WindowID, 14) = Int(1)
        DrawSampleBank()
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmColumnSelectorsKeyboardAssignmentsChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignmentsChange.Click
        If User.CheckAccess(53, "change Column ID keyboard assignments") = False Then Exit Sub

        Dim Index As Integer

        ' The column index selects key slot Index + 35.
        Index = Processor.GetContextIndex(sender, Col)

        ' As with Sample IDs, the old key is released before the picker is shown and the slot is
        ' cleared after.
        KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 35)))

        KeyControl.Show(Col(Index).Left, Col(Index).Top, "Set Keyboard assignment for Column ID " & CStr(Index + 1), _
        "sampleplayer", WindowID, CInt(SamplePlayerData(WindowID, Index + 35)))

        SamplePlayerData(WindowID, Index + 35) = 0

        ' Only the column IDs are refreshed here. The Sample ID version of this handler also calls
        ' DrawSampleBank.
        UpdateColumnIDs()
        ' The index is stored plus 20, unlike the Sample ID handler, which stores it unchanged.
        LastIDKey = Index + 20

    End Sub

    Private Sub ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll.Click
        If User.CheckAccess(53, "change Column ID keyboard assignments") = False Then Exit Sub

        Dim NextKey As Integer, i As Integer, NoOfKeysAdded As Integer

        NoOfKeysAdded = 0

        ' Columns are assigned up to the current bank's width. The request passes 1 where the
        ' Sample ID version passes 0.
        For i = 0 To BankWidthUBound
            If Val(SamplePlayerData(WindowID, i + 35)) < 1 And i <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 Then
                NextKey = KeyControl.GetNextAvailableKey(1)
                If NextKey > 0 Then
                    KeyControl.ReserveKey(NextKey)
                    SamplePlayerData(WindowID, i + 35) = NextKey
                    NoOfKeysAdded = NoOfKeysAdded + 1
                End If
            End If
        Next

        UpdateColumnIDs()
        DrawSampleBank()

        If NoOfKeysAdded = 0 Then
            Info.QueueMessage("No Column ID keyboard assignments were added", 999)
        Else
            Info.QueueMessage(NoOfKeysAdded & " keyboard " & _
                Processor.Plural("assignment", NoOfKeysAdded) & " added to Column ID's", 1000)
        End If

    End Sub

    Private Sub ctmColumnSelectorsKeyboardAssignmentsRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignmentsRemove.Click
        If User.CheckAccess(53, "change Column ID keyboard assignments") = False Then Exit Sub

        Dim Index As Integer
        Index = Processor.GetContextIndex(sender, Col)

        If Val(SamplePlayerData(WindowID, Index + 35)) < 1 Then
            Info.QueueMessage("No keyboard assignment to remove from Column ID " & CStr(Index + 1), 1001)
        Else
            KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 35)))
            SamplePlayerData(WindowID, Index + 35) = 0
            UpdateColumnIDs()
            DrawSampleBank()
        End If
    End Sub

    Private Sub ctmColumnSelectorsKeyboardAssignmentsRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignmentsRemoveAll.Click
        If User.CheckAccess(53, "change Column ID keyboard assignments") = False Then Exit Sub

        Dim ans As MsgBoxResult, Index As Integer
        ans = MsgBox("Remove all keyboard assignments from Column ID's?", CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo), "Remove all")
        If ans = MsgBoxResult.Yes Then
            For Index = 0 To BankWidthUBound
                ' Only columns within the current bank's width are cleared.
                If Val(SamplePlayerData(WindowID, Index + 35)) > 0 And Index <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 Then
                    KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Index + 35)))
                    SamplePlayerData(WindowID, Index + 35) = 0
                End If
            Next
            UpdateColumnIDs()
            DrawSampleBank()
        End If
    End Sub

    Private Sub ctmColumnSelectorsKeyboardAssignments_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignments.Popup
        Dim Index As Integer
        ' The labels show the 1-based Column ID number.
        Index = Processor.GetContextIndex(sender, Col)
        ctmColumnSelectorsKeyboardAssignmentsChange.Text = "Change ID " & CStr(Index + 1)
        ctmColumnSelectorsKeyboardAssignmentsAutoAssign.Text = "Auto-assign ID " & CStr(Index + 1)
        ctmColumnSelectorsKeyboardAssignmentsRemove.Text = "Remove ID " & CStr(Index + 1)
    End Sub

End Class
