' Copies the state of the preferences form's output, monitor, mono, channel and database controls
' into numbered slots of the shared Setting array, and many of these changes are followed by a
' call to SetUp. Output and monitor checkboxes are checked against two rules: at least one output
' stays enabled, and at least one enabled output is not a monitor. A change that breaks a rule is
' undone and reported through Info.QueueMessage. A MouseDown on an output checkbox records which
' output was pressed, so the context menu can rename it or reset its name in slots 51 to 60, with
' Def supplying the defaults. Many MouseDown handlers only set HelpTopicID, which the generic help
' menu item later passes to UserHelp.ShowHelp.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System

Partial Public Class frmPreferences
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the new state of monitor box 6 to Setting(77) first and validates afterwards. The
    ''' order matters because ValidateMonitorBoxes reads the checkboxes and, on rejection,
    ''' overwrites this same slot with Int(False). Monitor boxes 6 to 10 map in order to slots 77 to
    ''' 81.
    ''' </summary>
    Private Sub chkMonitor6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitor6.CheckedChanged
        Setting(77) = Int(chkMonitor6.Checked)
        ValidateMonitorBoxes(77)
    End Sub

    ''' <summary>
    ''' Same store-then-validate pattern as monitor 6, using slot 78 for monitor 7.
    ''' </summary>
    Private Sub chkMonitor7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitor7.CheckedChanged
        Setting(78) = Int(chkMonitor7.Checked)
        ValidateMonitorBoxes(78)
    End Sub

    ''' <summary>
    ''' Monitor 8 uses slot 79 and is validated the same way.
    ''' </summary>
    Private Sub chkMonitor8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitor8.CheckedChanged
        Setting(79) = Int(chkMonitor8.Checked)
        ValidateMonitorBoxes(79)
    End Sub

    ''' <summary>
    ''' Monitor 9 uses slot 80 and is validated the same way.
    ''' </summary>
    Private Sub chkMonitor9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitor9.CheckedChanged
        Setting(80) = Int(chkMonitor9.Checked)
        ValidateMonitorBoxes(80)
    End Sub

    ''' <summary>
    ''' Monitor 10 uses slot 81, the last of the monitor slots handled in this file.
    ''' </summary>
    Private Sub chkMonitor10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonitor10.CheckedChanged
        Setting(81) = Int(chkMonitor10.Checked)
        ValidateMonitorBoxes(81)
    End Sub

    ''' <summary>
    ''' Enforces the rule that at least one output is enabled. The non-short-circuit And tests all
    ''' ten boxes, and only the case where every box is clear triggers the correction.
    ''' </summary>
    Private Sub ValidateOutPutBoxes()
        If chkOutput1.Checked = False And chkOutput2.Checked = False And chkOutput3.Checked = False And chkOutput4.Checked = False And chkOutput5.Checked = False And chkOutput6.Checked = False And chkOutput7.Checked = False And chkOutput8.Checked = False And chkOutput9.Checked = False And chkOutput10.Checked = False Then
            ' Setting Checked here raises chkOutput1_CheckedChanged, which stores Setting(61),
            ' runs this check again and calls SetUp. The second check passes because one box is
            ' now set, and control then returns to the handler that made the original change.
            chkOutput1.Checked = True
            ' Queues message 1064 so the user learns why output 1 was turned back on.
            Info.QueueMessage("At least one output must be enabled and assigned to a valid device", 1064)
        End If
    End Sub

    ''' <summary>
    ''' Counts the checked output boxes, giving a result from 0 to 10. It increments the function's
    ''' implicit return variable, which starts at 0 on each call, so nothing carries over between
    ''' calls.
    ''' </summary>
    Private Function CountEnabledOutputs() As Integer
        If chkOutput1.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput2.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput3.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput4.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput5.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput6.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput7.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput8.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput9.Checked Then
            CountEnabledOutputs += 1
        End If

        If chkOutput10.Checked Then
            CountEnabledOutputs += 1
        End If
    End Function

    ''' <summary>
    ''' Counts outputs that are both enabled and marked as monitors. A monitor box on a disabled
    ''' output is skipped, so this count can never exceed CountEnabledOutputs.
    ''' </summary>
    Private Function CountEnabledMonitors() As Integer
        If chkOutput1.Checked And chkMonitor1.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput2.Checked And chkMonitor2.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput3.Checked And chkMonitor3.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput4.Checked And chkMonitor4.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput5.Checked And chkMonitor5.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput6.Checked And chkMonitor6.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput7.Checked And chkMonitor7.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput8.Checked And chkMonitor8.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput9.Checked And chkMonitor9.Checked Then
            CountEnabledMonitors += 1
        End If

        If chkOutput10.Checked And chkMonitor10.Checked Then
            CountEnabledMonitors += 1
        End If
    End Function

    ''' <summary>
    ''' Undoes a monitor change that would leave every enabled output designated as a monitor.
    ''' SettingIndex is the slot the calling handler has just written.
    ''' </summary>
    Private Function ValidateMonitorBoxes(ByVal SettingIndex As Integer) As Boolean
        ' Worked example: outputs 1 and 2 are enabled and monitor 1 is checked, so the counts are
        ' 2 and 1 and the change passes. Checking monitor 2 as well makes them 2 and 2, so that
        ' change is rejected. If no output were enabled, the counts would be 0 and 0 and any
        ' monitor change would be rejected too.
        If CountEnabledOutputs() = CountEnabledMonitors() Then
            Info.QueueMessage("At least one enabled output must not be designated as a monitor output", 1066)
            ' Clears only the caller's slot, so the stored flag for the rejected box is turned
            ' off. SetUp runs only after that reset is in place.
            Setting(SettingIndex) = Int(False)
            SetUp()
            ' False means the change was undone and True means it was accepted.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Output checkboxes 1 to 10 store their state in Setting 61 to 70, apply the
    ''' at-least-one-output rule and then call SetUp. Because ValidateOutPutBoxes may check
    ''' chkOutput1, this handler can run again inside itself before its own SetUp call. Changing an
    ''' output does not re-run the monitor rule.
    ''' </summary>
    Private Sub chkOutput1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput1.CheckedChanged
        Setting(61) = Int(chkOutput1.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Same pattern as output 1, using slot 62.
    ''' </summary>
    Private Sub chkOutput2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput2.CheckedChanged
        Setting(62) = Int(chkOutput2.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 3 uses slot 63.
    ''' </summary>
    Private Sub chkOutput3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput3.CheckedChanged
        Setting(63) = Int(chkOutput3.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 4 uses slot 64.
    ''' </summary>
    Private Sub chkOutput4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput4.CheckedChanged
        Setting(64) = Int(chkOutput4.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 5 uses slot 65.
    ''' </summary>
    Private Sub chkOutput5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput5.CheckedChanged
        Setting(65) = Int(chkOutput5.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 6 uses slot 66.
    ''' </summary>
    Private Sub chkOutput6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput6.CheckedChanged
        Setting(66) = Int(chkOutput6.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 7 uses slot 67.
    ''' </summary>
    Private Sub chkOutput7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput7.CheckedChanged
        Setting(67) = Int(chkOutput7.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 8 uses slot 68.
    ''' </summary>
    Private Sub chkOutput8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput8.CheckedChanged
        Setting(68) = Int(chkOutput8.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 9 uses slot 69.
    ''' </summary>
    Private Sub chkOutput9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput9.CheckedChanged
        Setting(69) = Int(chkOutput9.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Output 10 uses slot 70, the last output slot.
    ''' </summary>
    Private Sub chkOutput10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput10.CheckedChanged
        Setting(70) = Int(chkOutput10.Checked)
        ValidateOutPutBoxes()
        SetUp()
    End Sub

    ''' <summary>
    ''' Records the pressed output checkbox and its zero-based index before any context menu opens,
    ''' so rename and reset know which output to act on. Outputs 1 to 10 map to IDs 0 to 9, and 51
    ''' plus the ID selects that output's name slot. For example, chkOutput3 gives ID 2 and
    ''' Setting(53).
    ''' </summary>
    Private Sub chkOutput1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput1.MouseDown
        chkOutputClick = chkOutput1
        OutputClickID = 0
    End Sub

    ''' <summary>
    ''' Output 2 records ID 1, which selects name slot 52.
    ''' </summary>
    Private Sub chkOutput2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput2.MouseDown
        chkOutputClick = chkOutput2
        OutputClickID = 1
    End Sub

    Private Sub chkOutput3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput3.MouseDown
        chkOutputClick = chkOutput3
        OutputClickID = 2
    End Sub

    Private Sub chkOutput4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput4.MouseDown
        chkOutputClick = chkOutput4
        OutputClickID = 3
    End Sub

    Private Sub chkOutput5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput5.MouseDown
        chkOutputClick = chkOutput5
        OutputClickID = 4
    End Sub

    Private Sub chkOutput6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput6.MouseDown
        chkOutputClick = chkOutput6
        OutputClickID = 5
    End Sub

    Private Sub chkOutput7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput7.MouseDown
        chkOutputClick = chkOutput7
        OutputClickID = 6
    End Sub

    Private Sub chkOutput8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput8.MouseDown
        chkOutputClick = chkOutput8
        OutputClickID = 7
    End Sub

    Private Sub chkOutput9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput9.MouseDown
        chkOutputClick = chkOutput9
        OutputClickID = 8
    End Sub

    ''' <summary>
    ''' Output 10 records ID 9, which selects name slot 60, the top of the 51 to 60 range.
    ''' </summary>
    Private Sub chkOutput10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkOutput10.MouseDown
        chkOutputClick = chkOutput10
        OutputClickID = 9
    End Sub

    ''' <summary>
    ''' Renames whichever output was last recorded by an output MouseDown handler.
    ''' </summary>
    Private Sub ctmOutputChecksRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmOutputChecksRename.Click
        Dim sTemp As String

        ' Exits when no output checkbox has been recorded yet or the index is negative. Or
        ' evaluates both sides, which causes no harm here because the second side only reads an
        ' integer.
        If chkOutputClick Is Nothing Or OutputClickID < 0 Then Exit Sub

        ' The prompt is pre-filled with the checkbox's current caption. InputBox returns an empty
        ' string when the user cancels or clears the text.
        sTemp = InputBox("Edit the name of this output then press Enter.", "Edit output name", chkOutputClick.Text)
        ' An empty answer, from Cancel or a cleared box, leaves the stored name untouched and only
        ' queues message 1067.
        If Len(sTemp) < 1 Then
            Info.QueueMessage("Output not renamed", 1067)
        Else
            ' Stores the new name in slot 51 to 60 for this output, then calls SetUp.
            Setting(51 + OutputClickID) = sTemp
            SetUp()
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding the form keeps the instance and its controls alive, so the
    ''' same form, with its current values, can be shown again.
    ''' </summary>
    Private Sub frmPreferences_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Output device combos 1 to 10 store their SelectedIndex directly in Setting 41 to 50, with no
    ''' validation and no SetUp call. When nothing is selected, SelectedIndex is -1 and that value
    ''' is stored as is.
    ''' </summary>
    Private Sub cmbOutput1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput1.SelectedIndexChanged
        Setting(41) = cmbOutput1.SelectedIndex
    End Sub

    Private Sub cmbOutput2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput2.SelectedIndexChanged
        Setting(42) = cmbOutput2.SelectedIndex
    End Sub

    Private Sub cmbOutput3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput3.SelectedIndexChanged
        Setting(43) = cmbOutput3.SelectedIndex
    End Sub

    Private Sub cmbOutput4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput4.SelectedIndexChanged
        Setting(44) = cmbOutput4.SelectedIndex
    End Sub

    Private Sub cmbOutput5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput5.SelectedIndexChanged
        Setting(45) = cmbOutput5.SelectedIndex
    End Sub

    Private Sub cmbOutput6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput6.SelectedIndexChanged
        Setting(46) = cmbOutput6.SelectedIndex
    End Sub

    Private Sub cmbOutput7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput7.SelectedIndexChanged
        Setting(47) = cmbOutput7.SelectedIndex
    End Sub

    Private Sub cmbOutput8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput8.SelectedIndexChanged
        Setting(48) = cmbOutput8.SelectedIndex
    End Sub

    Private Sub cmbOutput9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput9.SelectedIndexChanged
        Setting(49) = cmbOutput9.SelectedIndex
    End Sub

    Private Sub cmbOutput10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutput10.SelectedIndexChanged
        ' Combo 10 writes slot 50, the end of the device range.
        Setting(50) = cmbOutput10.SelectedIndex
    End Sub

    ''' <summary>
    ''' Puts back the default name, taken from Def, for the output recorded by the most recent
    ''' output MouseDown, using the same 51 plus OutputClickID mapping as rename, and then calls
    ''' SetUp.
    ''' </summary>
    Private Sub ctmOutputChecksReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmOutputChecksReset.Click
        Setting(51 + OutputClickID) = Def(51 + OutputClickID)
        SetUp()
    End Sub

    Private Sub ctmOutputChecksResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmOutputChecksResetAll.Click
        Dim X As Integer

        ' The inclusive bounds 51 to 60 cover the ten output name slots, so every output name goes
        ' back to its Def value before a single SetUp call.
        For X = 51 To 51 + 9
            Setting(X) = Def(X)
        Next X

        SetUp()
    End Sub

    ''' <summary>
    ''' Channel combos 1 to 9 store their SelectedIndex in Setting 83 to 91, with no validation and
    ''' no SetUp call.
    ''' </summary>
    Private Sub cmbOutputChannel1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel1.SelectedIndexChanged
        Setting(83) = cmbOutputChannel1.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel2.SelectedIndexChanged
        Setting(84) = cmbOutputChannel2.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel3.SelectedIndexChanged
        Setting(85) = cmbOutputChannel3.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel4.SelectedIndexChanged
        Setting(86) = cmbOutputChannel4.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel5.SelectedIndexChanged
        Setting(87) = cmbOutputChannel5.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel6.SelectedIndexChanged
        Setting(88) = cmbOutputChannel6.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel7.SelectedIndexChanged
        Setting(89) = cmbOutputChannel7.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel8.SelectedIndexChanged
        Setting(90) = cmbOutputChannel8.SelectedIndex
    End Sub

    Private Sub cmbOutputChannel9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel9.SelectedIndexChanged
        Setting(91) = cmbOutputChannel9.SelectedIndex
    End Sub

    ''' <summary>
    ''' Channel 10 writes to Setting(82), which is one below channel 1's slot, rather than the next
    ''' slot after 91.
    ''' </summary>
    Private Sub cmbOutputChannel10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOutputChannel10.SelectedIndexChanged
        Setting(82) = cmbOutputChannel10.SelectedIndex
    End Sub

    ''' <summary>
    ''' The MouseDown handlers that follow only set HelpTopicID. ctmHelpOnlyHelp_Click later passes
    ''' that value to UserHelp.ShowHelp, so the help shown matches the last control the user
    ''' pressed. The database tab control uses topic 112.
    ''' </summary>
    Private Sub tcDatabase_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tcDatabase.MouseDown
        HelpTopicID = 112
    End Sub

    ''' <summary>
    ''' The maintenance group box and each of its option checkboxes share topic 117.
    ''' </summary>
    Private Sub gbMaintenance_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbMaintenance.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBAutoSave_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBAutoSave.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBMaintain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBMaintain.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBOffAir_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBOffAir.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBModified_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBModified.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBLocate_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBLocate.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBExtendSearch_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBExtendSearch.MouseDown
        HelpTopicID = 117
    End Sub

    Private Sub chkDBRemoveMissing_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkDBRemoveMissing.MouseDown
        HelpTopicID = 117
    End Sub

    ''' <summary>
    ''' The statistics group box and all of its labels share topic 125.
    ''' </summary>
    Private Sub gbDBStats_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDBStats.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats1.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats2.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats3.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats4.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats5.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBStats6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBStats6.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblRecords_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRecords.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblUnsavedChanges_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblUnsavedChanges.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblLastSaved_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblLastSaved.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblDBSize_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDBSize.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblCurrentRecord_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCurrentRecord.MouseDown
        HelpTopicID = 125
    End Sub

    Private Sub lblCurrentFile_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCurrentFile.MouseDown
        HelpTopicID = 125
    End Sub

    ''' <summary>
    ''' The history group box, its enable checkbox and its file labels share topic 127.
    ''' </summary>
    Private Sub gbHistory_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbHistory.MouseDown
        HelpTopicID = 127
    End Sub

    Private Sub chkHistoryEnabled_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkHistoryEnabled.MouseDown
        HelpTopicID = 127
    End Sub

    Private Sub lblHistoryFile_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHistoryFile.MouseDown
        HelpTopicID = 127
    End Sub

    Private Sub lblHistoryFileInfo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHistoryFileInfo.MouseDown
        HelpTopicID = 127
    End Sub

    ''' <summary>
    ''' The general tab control uses topic 129.
    ''' </summary>
    Private Sub tcGeneral_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tcGeneral.MouseDown
        HelpTopicID = 129
    End Sub

    ''' <summary>
    ''' The unlock password group box uses topic 113, the same fixed topic its context menu item
    ''' shows.
    ''' </summary>
    Private Sub gbUnlockPassword_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbUnlockPassword.MouseDown
        HelpTopicID = 113
    End Sub

    ''' <summary>
    ''' Always shows topic 113, whatever HelpTopicID currently holds.
    ''' </summary>
    Private Sub ctmUnlockPasswordHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmUnlockPasswordHelp.Click
        UserHelp.ShowHelp(113)
    End Sub

    ''' <summary>
    ''' Always shows topic 127, matching the history controls.
    ''' </summary>
    Private Sub ctmHistoryFileHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHistoryFileHelp.Click
        UserHelp.ShowHelp(127)
    End Sub

    ''' <summary>
    ''' All ten mono checkboxes share topic 135.
    ''' </summary>
    Private Sub chkMono1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono1.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono2.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono3.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono4.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono5.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono6.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono7.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono8.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono9.MouseDown
        HelpTopicID = 135
    End Sub

    Private Sub chkMono10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMono10.MouseDown
        HelpTopicID = 135
    End Sub

    ''' <summary>
    ''' Shows the topic stored by the most recent MouseDown. If no MouseDown has fired yet, it
    ''' passes whatever value HelpTopicID already holds.
    ''' </summary>
    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp(HelpTopicID)
    End Sub

    ''' <summary>
    ''' A press on the form background or on the outer tab control sets topic 207.
    ''' </summary>
    Private Sub frmPreferences_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        HelpTopicID = 207
    End Sub

    Private Sub tc1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tc1.MouseDown
        HelpTopicID = 207
    End Sub

    ''' <summary>
    ''' This page uses Click rather than MouseDown, so topic 241 is set only on a completed click on
    ''' the page itself.
    ''' </summary>
    Private Sub tpMedia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpMedia.Click
        HelpTopicID = 241
    End Sub

    ''' <summary>
    ''' The output group box uses topic 242.
    ''' </summary>
    Private Sub gbOutput_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbOutput.MouseDown
        HelpTopicID = 242
    End Sub

    ''' <summary>
    ''' Always shows topic 110 for the output checkbox context menu, ignoring HelpTopicID.
    ''' </summary>
    Private Sub ctmOutputChecksHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmOutputChecksHelp.Click
        UserHelp.ShowHelp(110)
    End Sub

    ''' <summary>
    ''' All ten output device combos share topic 120.
    ''' </summary>
    Private Sub cmbOutput1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput1.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput2.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput3.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput4.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput5.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput6.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput7.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput8.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput9.MouseDown
        HelpTopicID = 120
    End Sub

    Private Sub cmbOutput10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutput10.MouseDown
        HelpTopicID = 120
    End Sub

    ''' <summary>
    ''' All ten channel combos share topic 130.
    ''' </summary>
    Private Sub cmbOutputChannel1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel1.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel2.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel3.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel4.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel5.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel6.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel7.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel8.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel9.MouseDown
        HelpTopicID = 130
    End Sub

    Private Sub cmbOutputChannel10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbOutputChannel10.MouseDown
        HelpTopicID = 130
    End Sub

    ''' <summary>
    ''' All ten monitor checkboxes share topic 140.
    ''' </summary>
    Private Sub chkMonitor1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor1.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor2.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor3.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor4.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor5.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor6.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor7.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor8.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor9.MouseDown
        HelpTopicID = 140
    End Sub

    Private Sub chkMonitor10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMonitor10.MouseDown
        HelpTopicID = 140
    End Sub

    ''' <summary>
    ''' Mono checkboxes 1 to 10 store their state in Setting 94 to 103. They are not validated and
    ''' do not call SetUp.
    ''' </summary>
    Private Sub chkMono1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono1.CheckedChanged
        Setting(94) = Int(chkMono1.Checked)
    End Sub

    Private Sub chkMono2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono2.CheckedChanged
        Setting(95) = Int(chkMono2.Checked)
    End Sub

    Private Sub chkMono3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono3.CheckedChanged
        Setting(96) = Int(chkMono3.Checked)
    End Sub

    Private Sub chkMono4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono4.CheckedChanged
        Setting(97) = Int(chkMono4.Checked)
    End Sub

    Private Sub chkMono5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono5.CheckedChanged
        Setting(98) = Int(chkMono5.Checked)
    End Sub

    Private Sub chkMono6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono6.CheckedChanged
        Setting(99) = Int(chkMono6.Checked)
    End Sub

    Private Sub chkMono7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono7.CheckedChanged
        Setting(100) = Int(chkMono7.Checked)
    End Sub

    Private Sub chkMono8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono8.CheckedChanged
        Setting(101) = Int(chkMono8.Checked)
    End Sub

    Private Sub chkMono9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono9.CheckedChanged
        Setting(102) = Int(chkMono9.Checked)
    End Sub

    Private Sub chkMono10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMono10.CheckedChanged
        ' Mono 10 writes slot 103, the end of the mono range.
        Setting(103) = Int(chkMono10.Checked)
    End Sub

    Private Sub chkDBExtendSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBExtendSearch.CheckedChanged
        ' Setting 109 holds the extended search option that MaintainDB reads. It is converted
        ' with Val, while the per-output flags use Int.
        Setting(109) = Val(chkDBExtendSearch.Checked)
        ' Calls SetUp after the option is stored, as the other database checkboxes do.
        SetUp()
    End Sub

    ''' <summary>
    ''' The statistics timer runs only while the outer tab control tc1 is at index 1 and the inner
    ''' database tab control is also at index 1. Any other combination turns it off. This handler
    ''' reacts only to changes of the inner tab.
    ''' </summary>
    Private Sub tcDatabase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcDatabase.SelectedIndexChanged
        If tc1.SelectedIndex = 1 Then
            If tcDatabase.SelectedIndex = 1 Then
                tmrDBStats.Enabled = True
            Else
                tmrDBStats.Enabled = False
            End If
        Else
            tmrDBStats.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Database checkboxes map to slots 170 to 175 in this order: auto-save, maintain, off-air,
    ''' modified, locate, remove-missing. Each one converts its state with Val and then calls SetUp.
    ''' </summary>
    Private Sub chkDBAutoSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBAutoSave.CheckedChanged
        Setting(170) = Val(chkDBAutoSave.Checked)
        SetUp()
    End Sub

    ''' <summary>
    ''' Maintain option, slot 171.
    ''' </summary>
    Private Sub chkDBMaintain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBMaintain.CheckedChanged
        Setting(171) = Val(chkDBMaintain.Checked)
        SetUp()
    End Sub

    ''' <summary>
    ''' Off-air option, slot 172.
    ''' </summary>
    Private Sub chkDBOffAir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBOffAir.CheckedChanged
        Setting(172) = Val(chkDBOffAir.Checked)
        SetUp()
    End Sub

    ''' <summary>
    ''' Modified option, slot 173.
    ''' </summary>
    Private Sub chkDBModified_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBModified.CheckedChanged
        Setting(173) = Val(chkDBModified.Checked)
        SetUp()
    End Sub

    ''' <summary>
    ''' Locate option, slot 174.
    ''' </summary>
    Private Sub chkDBLocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBLocate.CheckedChanged
        Setting(174) = Val(chkDBLocate.Checked)
        SetUp()
    End Sub

    ''' <summary>
    ''' Remove-missing option, slot 175, the last of the database slots.
    ''' </summary>
    Private Sub chkDBRemoveMissing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDBRemoveMissing.CheckedChanged
        Setting(175) = Val(chkDBRemoveMissing.Checked)
        SetUp()
    End Sub

End Class
