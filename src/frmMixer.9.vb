' Runs one mixer window's timed crossfade and handles its tool bar, keyboard shortcuts, font and
' help menus, and window copying. Nearly all state lives in this window's row of MixerData,
' indexed by WindowID, and the MixerDataDef, MixerDataMin and MixerDataMax tables give defaults
' and bounds for the same columns. Keyboard shortcuts and tool bar clicks both go through
' ClickButtonOnToolBar, so a key acts exactly like pressing the matching button. Most handlers
' check User.CheckAccess first and then refresh the display with UpdateToolBar, or with SetUp
' followed by PositionAndSizeObjects.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Advances a running mix by one step and acts on every call while column 80 or 81 is non-zero.
    ''' Elapsed seconds (column 82) come from Now.Ticks, counted in 100 ns units, so MixStartTimer
    ''' must be set before the mix starts. Columns 89, 90 and 105 are set to -1 once their command
    ''' has been sent, so FADEOUT, FADEIN and PLAY each go out at most once per mix.
    ''' </summary>
    Private Sub ProgressMix()
        If Not MixerData(WindowID, 81) = 0 Or Not MixerData(WindowID, 80) = 0 Then
            ' Dividing by 10,000,000 turns ticks into seconds; 25,000,000 ticks gives 2.5.
            MixerData(WindowID, 82) = (Now.Ticks - MixStartTimer) / 10000000
            DrawMixPosition()
            MixerData(WindowID, 85) = MixerData(WindowID, 83) - MixerData(WindowID, 82)
            ' Int(False) is zero, so the fade-out is sent only when column 81 is clear and the
            ' fade-out point in column 83 has been reached.
            If MixerData(WindowID, 81) = Int(False) And MixerData(WindowID, 85) <= 0 And Not MixerData(WindowID, 89) = -1 Then
                MixerData(WindowID, 89) = -1
                Command.Send("player", "FADEOUT", nudFadeOutTime.Value, MixerData(WindowID, 106))
            End If
            ' Abs makes the value positive both before and after the fade-out point. For example,
            ' a 5 second fade-out with column 85 at -2 gives 40; anything past 5 seconds is held
            ' at 100.
            Dim PercentageRemaining As Integer = Math.Abs(MixerData(WindowID, 85)) / nudFadeOutTime.Value * 100
            If PercentageRemaining > 100 Then PercentageRemaining = 100
            MixerData(WindowID, 86) = PercentageRemaining
            MixerData(WindowID, 87) = MixerData(WindowID, 84) - MixerData(WindowID, 82)
            ' Column 95 is the fade-in countdown shifted by the start-media offset. With column 84
            ' at 10 and an offset of 2, FADEIN is sent at 10 s and PLAY at 12 s.
            MixerData(WindowID, 95) = MixerData(WindowID, 87) + nudStartMedia.Value
            If MixerData(WindowID, 81) = 0 And MixerData(WindowID, 108) = 0 Then
                If MixerData(WindowID, 87) <= 0 And Not MixerData(WindowID, 90) = -1 And MixerData(WindowID, 107) >= 0 Then
                    MixerData(WindowID, 90) = -1
                    Command.Send("player", "FADEIN", nudFadeInTime.Value, MixerData(WindowID, 107))
                End If
                ' PLAY also needs the fade-in latch in column 90, so a negative offset cannot
                ' start playback before FADEIN; both then go out on the same call.
                If MixerData(WindowID, 95) <= 0 And MixerData(WindowID, 90) = -1 And MixerData(WindowID, 107) >= 0 Then
                    ' Player column 3 equal to 1 skips PLAY, and column 105 stops it being sent
                    ' again.
                    If Not PlayerData(MixerData(WindowID, 107), 3) = 1 And MixerData(WindowID, 105) = 0 Then
                        Command.Send("player", "PLAY", "", MixerData(WindowID, 107))
                        MixerData(WindowID, 105) = -1
                    End If
                End If
            End If
            ' Unlike column 86, this percentage has no upper limit.
            MixerData(WindowID, 88) = Math.Abs(MixerData(WindowID, 87)) / nudFadeInTime.Value * 100
            ' Once elapsed time reaches the total in column 6, both run flags are cleared, which
            ' ends all further calls. The progress display is then hidden and the mix controls are
            ' unlocked.
            If MixerData(WindowID, 82) >= MixerData(WindowID, 6) Then
                MixerData(WindowID, 80) = 0
                MixerData(WindowID, 81) = 0
                lblMixPosition.Visible = False
                sb2.Visible = False
                PositionAndSizeObjects()
                LockUnlockMixControls(True)
            End If
        End If
    End Sub
    Private Sub ctmtb1Wrappable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        If Not User.CheckAccess(159, "enable/disable a Mixer tool bar wrappable mode") Then Exit Sub
        ' Column 104 holds the wrappable mode and is toggled through Processor.ChangeBooleanValue.
        MixerData(WindowID, 104) = Processor.ChangeBooleanValue(MixerData(WindowID, 104))
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Maps the two tool bar permission IDs to their messages. Any other ID reaches End Function
    ''' and returns False, so the caller exits.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        If AccessID = 156 Then Return User.CheckAccess(AccessID, "change the keyboard assignments on the Mixer tool bar")
        If AccessID = 157 Then Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Mixer tool bar")
    End Function
    Private Sub ctmtb1SetAllToDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllToDefaults.Click
        If Not CheckTBAccess(156) Then Exit Sub
        ' Columns 120 to 129 hold the key codes. The old key is unreserved before it is
        ' overwritten so that its reservation is released, and only positive codes are reserved or
        ' released.
        For Setting As Integer = 120 To 129
            If MixerData(WindowID, Setting) > 0 Then KeyControl.UnreserveKey(MixerData(WindowID, Setting))
            MixerData(WindowID, Setting) = MixerDataDef(Setting)
            If MixerDataDef(Setting) > 0 Then KeyControl.ReserveKey(MixerDataDef(Setting))
        Next
        UpdateToolBar()
        ' WindowID is zero-based, so the message shows it plus one.
        Info.QueueMessage("Mixer " & WindowID + 1 & " keyboard assignments reset to defaults", 260)
    End Sub
    Private Sub ctmtb1KeyAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyAuto.Click
        If Not CheckTBAccess(156) Then Exit Sub
        CallKeySelect(120, "auto mix")
    End Sub
    Private Sub ctmtb1KeyMix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyMix.Click
        If Not CheckTBAccess(156) Then Exit Sub
        CallKeySelect(121, "mix")
    End Sub
    Private Sub ctmtb1KeyPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyPreview.Click
        If Not CheckTBAccess(156) Then Exit Sub
        CallKeySelect(122, "preview mix")
    End Sub
    Private Sub ctmtb1KeyPrefade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyPrefade.Click
        If Not CheckTBAccess(156) Then Exit Sub
        CallKeySelect(123, "prefade")
    End Sub
    ''' <summary>
    ''' Font size is column 99. The bound is tested before the FontMove step, so the size stops at
    ''' the first step that reaches or passes FontMin or FontMax.
    ''' </summary>
    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If Not User.CheckAccess(32, " change the size of fonts on a Mixer Window") Then Exit Sub
        If MixerData(WindowID, 99) >= FontMax Then Exit Sub
        MixerData(WindowID, 99) = MixerData(WindowID, 99) + FontMove
        ' SetUp applies the new font, and PositionAndSizeObjects then lays the controls out again
        ' for the new size.
        SetUp()
        PositionAndSizeObjects()
    End Sub
    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If Not User.CheckAccess(32, " change the size of fonts on a Mixer Window") Then Exit Sub
        If MixerData(WindowID, 99) <= FontMin Then Exit Sub
        MixerData(WindowID, 99) = MixerData(WindowID, 99) - FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub
    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If Not User.CheckAccess(32, " change the size of fonts on a Mixer Window") Then Exit Sub
        MixerData(WindowID, 99) = MixerDataDef(99)
        SetUp()
        PositionAndSizeObjects()
    End Sub
    Private Sub ctmtb1FontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If Not User.CheckAccess(32, " change the style of fonts on a Mixer Window") Then Exit Sub
        ' Column 100 is bold. A value of 1 becomes 0, and any other value becomes 1.
        If MixerData(WindowID, 100) = Int(1) Then
            MixerData(WindowID, 100) = Int(0)
        Else
            MixerData(WindowID, 100) = Int(1)
        End If
        SetUp()
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' PI is the button's index in tb1.Buttons. Index 1 has no branch, and indexes 0, 2, 3 and 4
    ''' are Auto, Mix, Preview and Prefade.
    ''' </summary>
    Private Sub ClickButtonOnToolBar(ByVal PI As Integer, ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        ' When column 101 (text edit mode) is set, a click cycles that button's text mode in
        ' columns 130 to 133 instead of running its action.
        If MixerData(WindowID, 101) <> 0 Then
            If PI = 0 Then
                ' The Auto Pushed flag goes through ChangeBoolean here, as on the denied path
                ' below, so editing its text mode does not keep the pushed change.
                tbbAuto.Pushed = Processor.ChangeBoolean(tbbAuto.Pushed)
                IncrementSetting(130)
            ElseIf PI = 2 Then
                IncrementSetting(131)
            ElseIf PI = 3 Then
                IncrementSetting(132)
            ElseIf PI = 4 Then
                IncrementSetting(133)
            End If
            UpdateToolBar()
        Else
            If PI = 0 Then
                ' When access is refused, the Pushed flag the click already changed is passed back
                ' through ChangeBoolean before exiting.
                If Not User.CheckAccess(115, "enable/disable Auto Mix in a Mixer Window") Then tbbAuto.Pushed = Processor.ChangeBoolean(tbbAuto.Pushed) : Exit Sub
                ' Column 98 stores the Auto Mix state as a number, and SetUp then applies it.
                MixerData(WindowID, 98) = Val(tbbAuto.Pushed)
                SetUp()
            ElseIf PI = 2 Then
                ' The image context-menu handlers run the action, so a button and its menu item
                ' behave the same.
                ctmImageMixNow_Click(sender, e)
            ElseIf PI = 3 Then
                ctmImagePreview_Click(sender, e)
            ElseIf PI = 4 Then
                ctmImagePrefade_Click(sender, e)
            End If
        End If
    End Sub
    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        Dim PI As Integer
        PI = tb1.Buttons.IndexOf(e.Button)
        ClickButtonOnToolBar(PI, sender, e)
    End Sub
    Private Sub ctmtb1ButtonsAuto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsAuto.Click
        If Not CheckTBAccess(157) Then Exit Sub
        ' Columns 110 to 113 control whether the Auto, Mix, Preview and Prefade buttons are shown.
        MixerData(WindowID, 110) = Processor.ChangeBooleanValue(MixerData(WindowID, 110))
        UpdateToolBar()
    End Sub
    Private Sub ctmtb1ButtonsMix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsMix.Click
        If Not CheckTBAccess(157) Then Exit Sub
        MixerData(WindowID, 111) = Processor.ChangeBooleanValue(MixerData(WindowID, 111))
        UpdateToolBar()
    End Sub
    Private Sub ctmtb1ButtonsPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPreview.Click
        If Not CheckTBAccess(157) Then Exit Sub
        MixerData(WindowID, 112) = Processor.ChangeBooleanValue(MixerData(WindowID, 112))
        UpdateToolBar()
    End Sub
    Private Sub ctmtb1ButtonsPrefade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsPrefade.Click
        If Not CheckTBAccess(157) Then Exit Sub
        MixerData(WindowID, 113) = Processor.ChangeBooleanValue(MixerData(WindowID, 113))
        UpdateToolBar()
    End Sub
    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If Not User.CheckAccess(157, "change the tool bar button text mode on a Mixer tool bar") Then Exit Sub
        MixerData(WindowID, 101) = Processor.ChangeBooleanValue(MixerData(WindowID, 101))
        UpdateToolBar()
    End Sub
    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        If Not User.CheckAccess(157, "change the tool bar button text mode on a Mixer tool bar") Then Exit Sub
        ' Resets all ten text-mode columns, 130 to 139, even though ClickButtonOnToolBar only
        ' cycles 130 to 133.
        For Setting As Integer = 130 To 139
            MixerData(WindowID, Setting) = MixerDataDef(Setting)
        Next
        UpdateToolBar()
        Info.QueueMessage("All Mixer " & WindowID + 1 & " tool bar buttons set to default text mode", 1119)
    End Sub
    Private Sub ctmtb1HideMe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1HideMe.Click
        If Not User.CheckAccess(155, "hide the Tool Bar in a Mixer Window") Then Exit Sub
        MixerData(WindowID, 102) = 0
        UpdateToolBar()
    End Sub
    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        ' HelpTopicID is the last value set by one of the MouseDown handlers below, so the topic
        ' shown depends on which control was pressed last.
        UserHelp.ShowHelp(HelpTopicID)
    End Sub
    Private Sub ctmsb1Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(424)
    End Sub
    Private Sub ctmNudsHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmNudsHelp.Click
        UserHelp.ShowHelp(425)
    End Sub
    Private Sub ctmImageHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageHelp.Click
        UserHelp.ShowHelp(427)
    End Sub
    Private Sub ctmLabelsHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmLabelsHelp.Click
        UserHelp.ShowHelp(429)
    End Sub
    Private Sub ctmtb1Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(430)
    End Sub
    Private Sub tabSettings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabSettings.MouseDown
        HelpTopicID = 432
    End Sub
    Private Sub gbKeyboard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbKeyboard.MouseDown
        HelpTopicID = 433
    End Sub
    Private Sub chkActiveAssignments_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown
        HelpTopicID = 433
    End Sub
    Private Sub gbDisplay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDisplay.MouseDown
        HelpTopicID = 286
    End Sub
    Private Sub chkShowToolbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowToolbar.MouseDown
        HelpTopicID = 286
    End Sub
    ''' <summary>
    ''' Checks each key column from 120 to 129 in turn and acts on the first one that matches. Codes
    ''' of zero or less return at once, so a cleared assignment never fires.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)
        If AppKeyCode <= 0 Then Exit Sub
        Dim NoArgs As System.EventArgs
        Dim NoSender As Object
        Dim KeyConflicts As Integer
        KeyConflicts = KeyControl.HowManyTimesIsKeyReserved(AppKeyCode)
        Dim Z As Integer = 120
        Do
            ' A key reserved more than once acts here only if column 103 (active assignments) is
            ' off or this window is the active mixer in Setting(33). A key reserved once always
            ' acts.
            If AppKeyCode = MixerData(WindowID, Z) And (KeyConflicts < 2 Or MixerData(WindowID, 103) = 0 Or (Not MixerData(WindowID, 103) = 0 And Setting(33) = WindowID)) Then
                ' Converts the column to a button index that skips index 1: 120 maps to 0, 121 to
                ' 2, 122 to 3 and 123 to 4. Columns 124 to 129 map to 5 to 10, which
                ' ClickButtonOnToolBar has no branch for.
                Z = Z - 120
                If Z >= 1 Then Z = Z + 1
                If Z = 0 Then
                    ' A key press does not change the button, so Pushed is changed here before the
                    ' shared click logic stores it. In text edit mode ClickButtonOnToolBar changes
                    ' it again.
                    If Not User.CheckAccess(115, "enable/disable Auto Mix in a Mixer Window") Then Exit Sub
                    tbbAuto.Pushed = Processor.ChangeBooleanValue(tbbAuto.Pushed)
                End If
                ' NoSender and NoArgs are never assigned, so the handlers receive Nothing for
                ' both.
                ClickButtonOnToolBar(Z, NoSender, NoArgs)
                Exit Sub
            End If
            Z = Z + 1
        Loop Until Z > 129
    End Sub
    ''' <summary>
    ''' Releases the current key and opens the key chooser with the old code. The column is set to
    ''' 0, which disables the shortcut until a new key is stored, and LastIDKey records which column
    ''' is being set.
    ''' </summary>
    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
        KeyControl.UnreserveKey(MixerData(WindowID, SettingID))
        KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "mixer", WindowID, MixerData(WindowID, SettingID))
        MixerData(WindowID, SettingID) = 0
        UpdateToolBar()
        LastIDKey = SettingID
    End Sub
    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged
        ' Column 103 is the active-assignments flag read by HandleKeyPress when keys conflict.
        MixerData(WindowID, 103) = Val(chkActiveAssignments.Checked)
    End Sub
    Private Sub chkShowToolbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowToolbar.CheckedChanged
        ' Column 102 is also cleared by ctmtb1HideMe_Click.
        MixerData(WindowID, 102) = Val(chkShowToolbar.Checked)
        UpdateToolBar()
    End Sub
    ''' <summary>
    ''' Steps a setting by one and wraps it past its maximum back to its minimum. With a minimum of
    ''' 0 and a maximum of 2, the value 2 becomes 0. Nothing is returned.
    ''' </summary>
    Private Function IncrementSetting(ByVal SettingID As Integer)
        MixerData(WindowID, SettingID) = MixerData(WindowID, SettingID) + 1
        If MixerData(WindowID, SettingID) > MixerDataMax(SettingID) Then
            MixerData(WindowID, SettingID) = MixerDataMin(SettingID)
        End If
    End Function
    Private Sub ctmMixerHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmMixerHelp.Click
        UserHelp.ShowHelp(801)
    End Sub
    Private Sub ctmMixerActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmMixerActive.Click
        ' Setting(33) picks which mixer handles keys that are reserved more than once.
        Setting(33) = WindowID
    End Sub
    Private Sub ctmMixerCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmMixerCopy.Click
        If Not User.CheckAccess(185, "create a copy of a Mixer") Then Exit Sub
        If Window.MaxMixersReached(True) Then Exit Sub
        If Edition.MaxMixersReached(True) Then Exit Sub
        ' CX is declared outside the Try so the Catch can hide the window that failed.
        Dim CX As Integer
        Try
            ' Uses the first mixer slot that is not open and copies every column of this window's
            ' row into it, including key assignments. The keys are then reserved again through
            ' ReReserveKeys.
            For CX = 0 To Mixer.GetUpperBound(0)
                If Not Window.IsMixerOpen(CX) Then
                    Dim CY As Integer
                    For CY = 0 To MixerData.GetUpperBound(1)
                        MixerData(CX, CY) = MixerData(WindowID, CY)
                    Next
                    Mixer(CX).Show()
                    Mixer(CX).WindowState = FormWindowState.Normal
                    ' Tells every player that a new mixer window has opened.
                    Command.SendToAll("player", "NEWMIXEROPENED", "", -1)
                    KeyControl.ReReserveKeys()
                    Exit Sub
                End If
            Next
        Catch Ex As Exception
            DebugControl.LogError("Not enough memory to open another Mixer Window", 158)
            Mixer(CX).Hide()
        End Try
    End Sub
    Private Sub ctmMixerDefaultSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmMixerDefaultSize.Click
        If Not User.CheckAccess(35, "resize, minimize or maximize a Mixer Window") Then Exit Sub
        ' Only the size is reset, to the default width and height in columns 4 and 5.
        Me.Width = MixerDataDef(4)
        Me.Height = MixerDataDef(5)
    End Sub
    Private Sub tab1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab1.SelectedIndexChanged
        ' Index 1 is the Settings tab. Switching back to index 0 raises this event again, and that
        ' call passes without a check.
        If tab1.SelectedIndex = 1 Then
            If Not User.CheckAccess(100, "view the Settings tab in a Mixer Window") Then
                tab1.SelectedIndex = 0
                Exit Sub
            End If
        End If
    End Sub
End Class
