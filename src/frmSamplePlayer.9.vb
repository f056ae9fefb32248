' Runs one sample player window. It handles incoming text commands and context-menu clicks by
' writing per-window settings into SamplePlayerData, which is indexed by WindowID and a slot
' number. CommandProcess takes bar-separated commands such as "KEYPRESS|65" and sends each one to
' a reload, redraw or key-assignment routine. Most menu handlers follow the same order: check a
' permission with User.CheckAccess and stop if it is refused, write one or more slots, then
' refresh with UpdateToolBar and, where layout is affected, SetUp. Each newly assigned keycode is
' reserved with KeyControl, and the bank-removal handlers broadcast BANKREMOVED so that every
' sample player window reloads.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form
#Region "Dynamically Managed Components"
    '
    ' Dynamic Sample Player Window code
    '

    ' handles commands aimed at sampleplayer processor
    Private Sub CommandProcess(ByVal CommandString As String)
        '   break command string into components and check if valid
        Dim SplitCommand() As String
        ' The first field is the command name and the second, where used, is its argument. For
        ' example, "RETURNKEY|65" gives SplitCommand(0) = "RETURNKEY" and SplitCommand(1) = "65".
        SplitCommand = CommandString.Split("|")
        If SplitCommand.GetLength(0) < 1 Then Exit Sub
        '
        Select Case SplitCommand(0)
            '    ==================================================================================================
            '   KEYPRESS
            '       assign the specified keycode
            Case "KEYPRESS"
                ' Val turns the argument text into a number, so "KEYPRESS|65" passes 65 to
                ' HandleKeyPress. Non-numeric text becomes 0.
                HandleKeyPress(Val(SplitCommand(1)))
                '
                '    ==================================================================================================
                '   BANKADDED
                '       a sample bank has been added
            Case "BANKADDED"
                '   update bank listing
                UpdateSampleBankList()
                ' Only the bank list and status bar are refreshed. The bank currently shown is not
                ' reloaded, because adding a bank does not change it.
                UpdateStatusBar()
                '
                '    ==================================================================================================
                '   BANKREMOVED
                '       a sample bank has been removed
            Case "BANKREMOVED"
                '   reload current bank if any
                LoadSampleBank()
                '   update bank listing
                UpdateSampleBankList()
                '
                '    ==================================================================================================
                '   BANKRENAMED
                '       a sample bank has been renamed
            Case "BANKRENAMED"
                '   update bank listing
                UpdateSampleBankList()
                ' A rename changes the names shown in the list and on the toolbar but not the
                ' bank's contents, so no LoadSampleBank call is needed.
                UpdateToolBar()
                '
                '    ==================================================================================================
                '   BANKSIZECHANGED
                '       a bank has been resized
            Case "BANKSIZECHANGED"
                '   if it's this one..
                If Val(SplitCommand(1)) = SamplePlayerData(WindowID, 6) Then
                    '   ..reload it to update button width/height
                    LoadSampleBank()
                End If
                '
                '    ==================================================================================================
                '   RETURNKEY
                '       'learn' mode, the specified keypress will be assigned to a control
            Case "RETURNKEY"
                '   sample bank?
                If LastIDKey >= 0 And LastIDKey <= 35 Then
                    '   assign key
                    SamplePlayerData(WindowID, LastIDKey + 15) = Val(SplitCommand(1))
                    '   notify keycontrol that this specific key is being used
                    KeyControl.ReserveKey(CInt(SplitCommand(1)))
                    '   update 'ID' column
                    UpdateSampleIDs()
                    ' Both ID displays and the bank drawing are refreshed so that the new key
                    ' shows at once. UpdateSampleIDs runs before DrawSampleBank so the drawing
                    ' uses the updated IDs.
                    UpdateColumnIDs()
                    DrawSampleBank()
                ElseIf LastIDKey >= 100 And LastIDKey <= 119 Then
                    '   toolbar properties
                    SamplePlayerData(WindowID, LastIDKey) = Val(SplitCommand(1))
                    ' The second branch writes LastIDKey straight in as the slot number. This is
                    ' the 100 to 119 range that ctmtb1KeyDefaults later resets, while the first
                    ' branch maps 0 to 35 onto slots 15 to 50. For example, LastIDKey 3 with
                    ' "RETURNKEY|65" stores 65 in slot 18. A LastIDKey outside both ranges assigns
                    ' nothing.
                    KeyControl.ReserveKey(CInt(SplitCommand(1)))
                    UpdateToolBar()
                End If
            ' Like BANKSIZECHANGED, this reloads only when the bank number in the argument matches
            ' slot 6, the bank this window shows. Windows showing other banks are left as they
            ' are.
            Case "SAMPLECLEARED"
                '   if sample was cleared, reload the bank
                If Val(SplitCommand(1)) = SamplePlayerData(WindowID, 6) Then
                    LoadSampleBank()
                End If
            ' A load into a bank this window is not showing is ignored. Another window showing
            ' that bank reloads when it receives the same command.
            Case "SAMPLELOADED"
                '   if sample was loaded, reload the bank
                If Val(SplitCommand(1)) = SamplePlayerData(WindowID, 6) Then
                    LoadSampleBank()
                End If
                '
                '    ==================================================================================================
                '   STOPALL
                '       stop all currently playing samples
            Case "STOPALL"
                ' Stops the media of this window only. It is triggered when the STOPALL command
                ' reaches this window's processor.
                StopAllMedia()
            Case "ADDTOSAMPLEPLAYER"
                ' The whole split array is passed on, so AddToSamplePlayer receives the command
                ' name as well as its arguments. The -1 is passed through unchanged.
                AddToSamplePlayer(SplitCommand, -1)
            Case Else
                ' The + binds tighter than &, so WindowID + 1 is added before the text is joined,
                ' and WindowID 0 is reported as "Sample Player 1".
                DebugControl.LogError("Sample Player " & WindowID + 1 & ": Command " & SplitCommand(0) & " is not recognised", 1134)
        End Select
    End Sub
#End Region

#Region "object declarations"

    ' window specific

#End Region

    '    ==================================================================================================
    '
    '   FORM SPECIFIC SUBS
    '
    '    ==================================================================================================

    Private Sub frmSamplePlayer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '   if we are not supposed to resize..
        If FormLoading = False AndAlso User.CheckAccess(47, "resize, minimize or maximize a Sample Player Window") = False Then
            '   ..return to last saved known-good state
            WindowState = FormWindowState.Normal
            ' Restores the last size this handler accepted. The user cannot keep a resize they
            ' lack permission for, and the window is first forced back to Normal so a minimize or
            ' maximize is undone too.
            Width = ResizeWidth
            Height = ResizeHeight
        Else
            ' Each allowed size, including those set while the form loads, becomes the new
            ' known-good size for the restore branch above.
            ResizeWidth = Width
            ResizeHeight = Height
            ' During loading the size is only recorded. Object layout is skipped, presumably
            ' because the form's contents are not ready yet.
            If FormLoading = True Then Exit Sub
            '       ..otherwise, set up the objects on the form
            PositionAndSizeObjects()
        End If
    End Sub

    ''' <summary>
    ''' Slot 0 mirrors visibility. With Option Strict Off, Int(True) gives -1 and Int(False) gives
    ''' 0, so a visible window stores -1, not 1.
    ''' </summary>
    Private Sub frmSamplePlayer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        '   set status
        SamplePlayerData(WindowID, 0) = Int(Me.Visible)
        ' BecomeVisible runs only when the window is shown, never when it is hidden.
        If Me.Visible = True Then BecomeVisible()
    End Sub

    Private Sub ctmtb1Hide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1Hide.Click
        ' Clearing slot 86 hides the toolbar. The change takes effect through UpdateToolBar, not
        ' through the menu itself.
        If User.CheckAccess(150, "hide the Tool Bar in a Sample Player Window") = False Then Exit Sub
        '   hide the tool bar
        SamplePlayerData(WindowID, 86) = 0
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1Wrappable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        ' Slot 47 holds the wrappable flag. Processor.ChangeBooleanValue returns its flipped
        ' value, and UpdateToolBar then applies it.
        If User.CheckAccess(154, "enable/disable a Sample Player tool bar wrappable mode") = False Then Exit Sub
        '   flip wrappable status
        SamplePlayerData(WindowID, 47) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 47)))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Groups the two toolbar permission prompts so the many handlers below share one message text
    ''' per access ID. Any other ID reaches End Function with no Return and so yields the Boolean
    ''' default, False.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        Select Case AccessID
            Case 151    'change keyboard assignments
                Return User.CheckAccess(AccessID, "change the keyboard assignments on the Sample Player tool bar")
            Case 152    'show/hide tool bar buttons
                Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Sample Player tool bar")
        End Select
    End Function

    ''' <summary>
    ''' Resets the toolbar key slots 100 to 119 to their defaults in SamplePlayerDataDef.
    ''' </summary>
    Private Sub ctmtb1KeyDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyDefaults.Click
        If CheckTBAccess(151) = False Then Exit Sub
        '   reset all keys back to default
        Dim Counter As Integer
        ' For each slot, the old key is unreserved before it is overwritten, and the default key
        ' is reserved afterwards. Reversing this order would release the new key instead of the
        ' old one. A value of 0 or less means no key is assigned and is neither unreserved nor
        ' reserved.
        For Counter = 100 To 119
            '   unreserve key
            If SamplePlayerData(WindowID, Counter) > 0 Then KeyControl.UnreserveKey(CInt(SamplePlayerData(WindowID, Counter)))
            SamplePlayerData(WindowID, Counter) = SamplePlayerDataDef(Counter)
            '   reserve new key
            If SamplePlayerDataDef(Counter) > 0 Then KeyControl.ReserveKey(CInt(SamplePlayerDataDef(Counter)))
        Next
        '
        UpdateToolBar()
        ' WindowID + 1 is evaluated before concatenation, so window 0 is reported as number 1.
        Info.QueueMessage("Playlist " & WindowID + 1 & " keyboard assignments reset to defaults", 244)
    End Sub

    ''' <summary>
    ''' Copies the default text modes for toolbar slots 120 to 139 in a single pass. Key assignments
    ''' in 100 to 119 are left as they are.
    ''' </summary>
    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        If User.CheckAccess(153, "change the tool bar button text mode on a Sample Player tool bar") = False Then Exit Sub
        '   set all buttons to default text mode
        Dim Counter As Integer
        ' The range 120 to 139 runs parallel to the key slots 100 to 119, giving one text-mode
        ' slot per toolbar entry.
        For Counter = 120 To 139
            SamplePlayerData(WindowID, Counter) = SamplePlayerDataDef(Counter)
        Next
        UpdateToolBar()
        Info.QueueMessage("All Sample Player " & WindowID + 1 & " tool bar buttons set to default text mode", 1117)
    End Sub

    ''' <summary>
    ''' Slot 85 holds the edit-text-mode flag, toggled through Processor.ChangeBooleanValue.
    ''' </summary>
    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If User.CheckAccess(153, "change the tool bar button text mode on a Sample Player tool bar") = False Then Exit Sub
        '   flip edit mode status
        SamplePlayerData(WindowID, 85) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 85)))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' The toolbar key handlers pass IDs 100 to 108, which fall inside the 100 to 119 range.
    ''' RETURNKEY writes that range directly into SamplePlayerData and ctmtb1KeyDefaults resets it.
    ''' </summary>
    Private Sub ctmtb1KeyActiveSampleBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyActiveSampleBank.Click
        If CheckTBAccess(151) = False Then Exit Sub
        ' The text is the description of the action whose key is being chosen.
        CallKeySelect(100, "active Sample Bank")
    End Sub

    Private Sub ctmtb1KeyAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyAdd.Click
        If CheckTBAccess(151) = False Then Exit Sub
        ' Uses ID 101, the slot after the active-bank key at 100.
        CallKeySelect(101, "add Sample Bank")
    End Sub

    Private Sub ctmtb1KeyRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyRename.Click
        If CheckTBAccess(151) = False Then Exit Sub
        ' Each handler in this group differs only in its ID and description. All of them pass
        ' permission 151 through CheckTBAccess.
        CallKeySelect(102, "rename Sample Bank")
    End Sub

    Private Sub ctmtb1KeyRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyRemove.Click
        If CheckTBAccess(151) = False Then Exit Sub
        CallKeySelect(103, "remove Sample Bank")
    End Sub

    Private Sub ctmtb1KeyWidth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyWidth.Click
        If CheckTBAccess(151) = False Then Exit Sub
        ' IDs 104 and 105 cover bank width and height, matching the ButtonsWidth and ButtonsHeight
        ' toggles in slots 54 and 55.
        CallKeySelect(104, "change Sample Bank width")
    End Sub

    Private Sub ctmtb1KeyHeight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyHeight.Click
        If CheckTBAccess(151) = False Then Exit Sub
        CallKeySelect(105, "change Sample Bank height")
    End Sub

    Private Sub ctmtb1KeyPlayMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyPlayMode.Click
        If CheckTBAccess(151) = False Then Exit Sub
        CallKeySelect(106, "play mode")
    End Sub

    Private Sub ctmtb1KeyStopAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyStopAll.Click
        If CheckTBAccess(151) = False Then Exit Sub
        ' ID 107 is the toolbar key for stopping all samples. It is a different path from the
        ' STOPALL command handled in CommandProcess.
        CallKeySelect(107, "stop all samples")
    End Sub

    Private Sub ctmtb1KeyOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyOutput.Click
        If CheckTBAccess(151) = False Then Exit Sub
        CallKeySelect(108, "output")
    End Sub

    ''' <summary>
    ''' Slots 50 to 58 hold the show/hide flags for the toolbar buttons, one per handler in this
    ''' group. Each handler flips its flag, refreshes the toolbar, then calls SetUp.
    ''' </summary>
    Private Sub ctmtb1ButtonsBankSelector_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsBankSelector.Click
        If CheckTBAccess(152) = False Then Exit Sub
        SamplePlayerData(WindowID, 50) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 50)))
        UpdateToolBar()
        ' SetUp follows UpdateToolBar, as in the font handlers, so the window is rebuilt after the
        ' toolbar's button set has changed.
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsAdd.Click
        If CheckTBAccess(152) = False Then Exit Sub
        ' Slot 51 is the visibility flag for the toolbar's add button.
        SamplePlayerData(WindowID, 51) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 51)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsRename.Click
        If CheckTBAccess(152) = False Then Exit Sub
        SamplePlayerData(WindowID, 52) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 52)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsRemove.Click
        If CheckTBAccess(152) = False Then Exit Sub
        SamplePlayerData(WindowID, 53) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 53)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsWidth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsWidth.Click
        If CheckTBAccess(152) = False Then Exit Sub
        ' Slot 54 is the visibility flag for the width button. It sits beside slot 55 for height.
        SamplePlayerData(WindowID, 54) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 54)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsHeight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsHeight.Click
        If CheckTBAccess(152) = False Then Exit Sub
        SamplePlayerData(WindowID, 55) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 55)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsMode.Click
        If CheckTBAccess(152) = False Then Exit Sub
        SamplePlayerData(WindowID, 56) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 56)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsStop.Click
        If CheckTBAccess(152) = False Then Exit Sub
        ' Slot 57 controls the stop button's visibility and does not affect playback itself.
        SamplePlayerData(WindowID, 57) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 57)))
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmtb1ButtonsOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsOutput.Click
        If CheckTBAccess(152) = False Then Exit Sub
        ' Slot 58 is the last flag in the 50 to 58 range, for the output button.
        SamplePlayerData(WindowID, 58) = Processor.ChangeBooleanValue((SamplePlayerData(WindowID, 58)))
        UpdateToolBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' The ten output handlers store a 0-based device index in slot 93, while the menu labels in
    ''' ctmOutput_Popup count from 1. ctmOutput1 stores 0, and ctmOutput10 stores 9.
    ''' </summary>
    Private Sub ctmOutput1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput1.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 0
        ' SetOutputDevice is called after slot 93 is written, so it picks up the new index.
        ' UpdateToolBar then shows the choice.
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput2.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 1
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput3.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 2
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput4.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 3
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput5.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 4
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput6.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 5
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput7.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 6
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput8.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 7
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput9.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 8
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput10.Click
        If User.CheckAccess(52, "change the output device of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 93) = 9
        SetOutputDevice()
        UpdateToolBar()
    End Sub

    Private Sub ctmOutput_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmOutput.Popup
        '   show devices and the output number for each one
        ctmOutput1.Text = Setting(51) & " [1]"
        ctmOutput2.Text = Setting(52) & " [2]"
        ctmOutput3.Text = Setting(53) & " [3]"
        ctmOutput4.Text = Setting(54) & " [4]"
        ctmOutput5.Text = Setting(55) & " [5]"
        ctmOutput6.Text = Setting(56) & " [6]"
        ctmOutput7.Text = Setting(57) & " [7]"
        ctmOutput8.Text = Setting(58) & " [8]"
        ctmOutput9.Text = Setting(59) & " [9]"
        ctmOutput10.Text = Setting(60) & " [10]"
        ' Setting(61) to Setting(70) decide which entries are shown. With Option Strict Off, Int
        ' of the setting converts to Boolean, so any nonzero value shows the entry and 0 hides it.
        ctmOutput1.Visible = Int(Setting(61))
        ctmOutput2.Visible = Int(Setting(62))
        ctmOutput3.Visible = Int(Setting(63))
        ctmOutput4.Visible = Int(Setting(64))
        ctmOutput5.Visible = Int(Setting(65))
        ctmOutput6.Visible = Int(Setting(66))
        ctmOutput7.Visible = Int(Setting(67))
        ctmOutput8.Visible = Int(Setting(68))
        ctmOutput9.Visible = Int(Setting(69))
        ctmOutput10.Visible = Int(Setting(70))
    End Sub

    ''' <summary>
    ''' Slot 89 holds the play mode: 0 for Instant, 1 for Queue, 2 for Random and 3 for Select,
    ''' following the four handlers below.
    ''' </summary>
    Private Sub ctmPlayModeInstant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPlayModeInstant.Click
        If User.CheckAccess(63, "change the Play Mode of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 89) = 0
        UpdateToolBar()
    End Sub

    Private Sub ctmPlayModeQueue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPlayModeQueue.Click
        If User.CheckAccess(63, "change the Play Mode of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 89) = 1
        UpdateToolBar()
    End Sub

    Private Sub ctmPlayModeRandom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPlayModeRandom.Click
        If User.CheckAccess(63, "change the Play Mode of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 89) = 2
        UpdateToolBar()
    End Sub

    Private Sub ctmPlayModeSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPlayModeSelect.Click
        If User.CheckAccess(63, "change the Play Mode of a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 89) = 3
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1RemoveAllEmptySampleBanks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1RemoveAllEmptySampleBanks.Click
        '   are there any banks?
        If Setting(71) < 0 Or SamplePlayerData(WindowID, 6) < 0 Then
            Info.QueueMessage("There are no Sample Banks to remove", 1080)
            Exit Sub
        End If
        '   confirm
        Dim Result As MsgBoxResult
        Dim Count As Integer
        ' Nothing is removed unless the user answers Yes. Every other answer takes the final Else
        ' and reports that no banks were removed.
        Result = MsgBox("Really remove all empty Sample Banks?", vbExclamation Or vbYesNo, "Remove empty Sample Banks?")
        Dim Removed As Integer
        If Result = MsgBoxResult.Yes Then
            ' Banks are checked from the highest index down. If RemoveBank moves later banks down
            ' to close the gap, the banks not yet checked keep their indexes.
            For Count = Setting(71) - 1 To 0 Step -1
                '   check if any buttons are assigned in the bank
                Dim Row, Column As Integer
                Dim BankFull As Boolean = False
                ' SampleFile is scanned by bank, row and column. A bank counts as full as soon as
                ' one entry is longer than one character, so entries of length 0 or 1 count as
                ' empty.
                For Row = 0 To SampleFile.GetUpperBound(1)
                    For Column = 0 To SampleFile.GetUpperBound(2)
                        '   is button below not clear?
                        If Len(SampleFile(Count, Row, Column)) > 1 Then
                            '   yes, bank is not clear so exit loop
                            BankFull = True
                            ' Exit For leaves only the inner Column loop. The BankFull test below
                            ' then leaves the Row loop.
                            Exit For
                        End If
                    Next
                    '   break out if bank is not clear
                    If BankFull = True Then Exit For
                Next
                '   if bank is empty, delete it
                If BankFull = False Then
                    ' Example: with Setting(71) = 3 where banks 0 and 2 are empty, bank 2 is
                    ' removed, bank 1 is kept and bank 0 is removed. That gives Removed = 2 and
                    ' the plural message.
                    RemoveBank(Count)
                    Removed += 1
                End If
            Next
            '   make sure at least one bank remains
            If Setting(71) < 1 Then
                ' If every bank was removed, SetDefaultBank restores one, so the window is never
                ' left with zero banks.
                SetDefaultBank()
            End If
            If Removed > 0 Then
                If Removed = 1 Then
                    Info.QueueMessage("One empty Sample Bank has been removed", 1081)
                Else
                    Info.QueueMessage(Removed & " empty Sample Banks have been removed", 1086)
                End If
                '   update display
                LoadSampleBank()
                UpdateSampleBankList()
                ' Other sample player windows receive BANKREMOVED, which CommandProcess handles by
                ' reloading their bank and list. This window has already done the same just above.
                Command.SendToAll("sampleplayer", "BANKREMOVED", "", WindowID)
            Else
                Info.QueueMessage("No Sample Banks were removed because none are empty", 1082)
            End If
        Else
            Info.QueueMessage("No Sample Banks removed", 1083)
        End If
    End Sub

    Private Sub ctmtb1RemoveAllSampleBanks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1RemoveAllSampleBanks.Click
        ' Unlike the empty-bank handler, this one needs Setting(71) to be at least 1. No
        ' User.CheckAccess gate is applied before the confirmation.
        If Setting(71) < 1 Then
            Info.QueueMessage("There are no Sample Banks to remove", 1080)
            Exit Sub
        End If
        '   confirm
        Dim Result As MsgBoxResult
        Dim Counter As Integer
        ' Processor.Plural receives the count so the prompt matches it, for example "Really remove
        ' 3 sample banks?".
        Result = MsgBox("Really remove " & Setting(71) & " sample " & Processor.Plural("bank", CInt(Setting(71))) & "?", vbExclamation Or vbYesNo, "Remove all Sample Banks?")
        If Result = MsgBoxResult.Yes Then
            '   blank all naming fields
            For Counter = 0 To SampleBankName.GetUpperBound(0)
                ' Every name slot is blanked, including those beyond the current bank count, so no
                ' old names are left behind.
                SampleBankName(Counter) = ""
            Next
            '   reset counters
            Setting(71) = 1
            SampleBankName(0) = "Sample Bank 1"
            SampleBankHeight(0) = SampleBankHeightDefault
            SampleBankWidth(0) = SampleBankWidthDefault
            ' Slot 6 must point at bank 0 before LoadSampleBank runs, because the old index may no
            ' longer exist.
            SamplePlayerData(WindowID, 6) = 0
            '   update display
            LoadSampleBank()
            UpdateSampleBankList()
            ' Other windows reload through their BANKREMOVED handler, which also points them at
            ' whatever bank now exists.
            Command.SendToAll("sampleplayer", "BANKREMOVED", "", WindowID)
            Info.QueueMessage("All Sample Banks removed", 1084)
        Else
            Info.QueueMessage("Sample Banks not removed", 1085)
        End If
    End Sub

    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        ' Slot 9 holds the font size, changed in steps of FontMove. The limit is checked before
        ' adding, so a size just under FontMax can end up above it when the step does not fit
        ' evenly. If the size is already at FontMax or above, nothing happens.
        If SamplePlayerData(WindowID, 9) < FontMax Then
            SamplePlayerData(WindowID, 9) += FontMove
            SetUp()
            UpdateToolBar()
        Else
            '   can't make font any bigger
        End If
    End Sub

    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        ' The mirror of the increase handler: it subtracts FontMove only while the size is above
        ' FontMin.
        If SamplePlayerData(WindowID, 9) > FontMin Then
            SamplePlayerData(WindowID, 9) -= FontMove
            SetUp()
            UpdateToolBar()
        Else
            '   can't make font any smaller
        End If
    End Sub

    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        ' Restores the default size from SamplePlayerDataDef slot 9, then rebuilds with SetUp and
        ' refreshes the toolbar, in the same order as the step handlers.
        SamplePlayerData(WindowID, 9) = SamplePlayerDataDef(9)
        SetUp()
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1FontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        ' Bold uses the same permission and message as font size, access ID 44.
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        ' Slot 10 is treated as a bold flag: 1 becomes 0, and any other value, not just 0, becomes
        ' 1.
        If SamplePlayerData(WindowID, 10) = Int(1) Then
            SamplePlayerData(WindowID, 10) = Int(0)
        Else
            SamplePlayerData(WindowID, 10) = Int(1)
        End If
        '   set button to new size
        SetUp()
        '   update toolbar to reflect change
        UpdateToolBar()
    End Sub

End Class
