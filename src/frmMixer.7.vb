' Drives one mixer window from its menu, its start-media control and a display timer, keeping its
' settings in the row of the shared MixerData table picked by WindowID. On each timer tick the
' window refreshes shared globals and takes at most one command from its own queue in MixerQueue,
' then does its mixing and display work only while it is visible. Menu handlers first pass a
' User.CheckAccess gate, then toggle automix, start a mix in preview, prefade or normal mode once
' the mixing and previewing flags are clear, or rename, load and save presets. Presets move
' between MixerData slots and the five fade and start controls, and the chosen preset's menu text
' is stored as the current preset name.
Imports System.Drawing.Drawing2D
Imports AudioDjStudio
Imports System.Data.SqlClient

Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Guards edits to the start-media control. StartMediaMem holds the last accepted value, so a
    ''' denied change can be rolled back to it.
    ''' </summary>
    Private Sub nudStartMedia_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudStartMedia.ValueChanged
        ' While the form is loading, values are set by code rather than the user, so the access
        ' check is skipped and the value is accepted as it comes.
        If Not FormLoading Then
            ' The preset handlers below also assign nudStartMedia.Value, so loading a preset
            ' raises this event too and must pass this separate MixerChange check as well.
            If Not User.CheckAccess(modEnumerations.FunctionType.MixerChange, "change the Mixer values") Then
                ' Writing the old value back raises ValueChanged again. On that second pass the
                ' check fails once more and assigns the same value, which does not change the
                ' control, so no further event fires and the recursion stops after one level.
                nudStartMedia.Value = StartMediaMem
                Exit Sub
            End If
        End If
        ' The fader image is redrawn before the memo is updated, and only on the accepted path, so
        ' a rejected value is never drawn.
        DrawFaderImage()
        ' The memo is updated only after the change is accepted, so the next rollback returns to
        ' this value and not to a rejected one.
        StartMediaMem = nudStartMedia.Value
    End Sub

    ''' <summary>
    ''' Called once per display tick, so each tick handles at most one queued command. With five
    ''' commands queued, the last one runs five ticks after the first.
    ''' </summary>
    Private Sub CommandControl()
        If MixerQueue(WindowID).Count > 0 Then
            ' Dequeue runs only after the Count test, so an empty queue is never dequeued.
            CommandProcess(MixerQueue(WindowID).Dequeue)
        End If
    End Sub

    ''' <summary>
    ''' A command is a pipe-separated string with the verb first and its argument second. For
    ''' example "KEYPRESS|65" splits into "KEYPRESS" and "65".
    ''' </summary>
    Private Sub CommandProcess(ByVal CommandString As String)
        Dim MSG() As String
        ' String.Split always returns at least one element, so MSG(0) exists even for an empty
        ' command string.
        MSG = CommandString.Split("|")
        If MSG.GetLength(0) < 1 Then Exit Sub
        ' Verbs are matched exactly and case-sensitively, so "keypress" falls through to the error
        ' branch.
        Select Case MSG(0)

            ' The argument is converted with CInt. For "KEYPRESS|65", HandleKeyPress receives the
            ' integer 65.
            Case "KEYPRESS"
                HandleKeyPress(CInt(MSG(1)))

            ' For "RETURNKEY|12", key 12 is reserved with KeyControl and the text "12" is stored
            ' in this window's LastIDKey slot. The toolbar is then refreshed so it reflects the
            ' stored key.
            Case "RETURNKEY"
                KeyControl.ReserveKey(CInt(MSG(1)))
                MixerData(WindowID, LastIDKey) = MSG(1)
                UpdateToolBar()

            ' The log shows a 1-based mixer number, so WindowID 0 is reported as "Mixer 1".
            Case Else
                DebugControl.LogError("Mixer " & (WindowID + 1) & ": Command " & MSG(0) & " is not recognised", DebugType.Exception)
        End Select
    End Sub

    ''' <summary>
    ''' This is the window's heartbeat. The shared-state refresh and command handling come first so
    ''' the later steps in the same tick see current data.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        UpdateGlobalVariables()
        ' Commands are drained before the visibility test, so a hidden mixer still empties its
        ' queue one command per tick.
        CommandControl()
        ' While the window is hidden, mix progress, status bars, player watching and the active
        ' text are all skipped, so none of them advance until it is shown again.
        If Me.Visible = False Then Exit Sub
        ProgressMix()
        UpdateStatusBars()
        WatchPlayers()
        ActiveText()
    End Sub

    ''' <summary>
    ''' Toggles automix for this window. The value -1 is the integer form of VB True.
    ''' </summary>
    Private Sub ctmImageAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImageAuto.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerEnableDisableAuto, "enable/disable Auto Mix in a Mixer Window") Then Exit Sub

        ' Only an exact 0 counts as off. Any other stored value, such as 1 or -1, is treated as on
        ' and is switched to 0.
        If MixerData(WindowID, modMixerData.MixerAutomix) = 0 Then
            MixerData(WindowID, modMixerData.MixerAutomix) = -1 'turn automix On
        Else
            MixerData(WindowID, modMixerData.MixerAutomix) = 0 'turn automix Off
        End If
        ' SetUp runs after the flag changes, so anything it builds from MixerData sees the new
        ' automix state.
        SetUp()
    End Sub

    ''' <summary>
    ''' Preview is refused while a mix or another preview is running. A nonzero flag in either slot
    ''' counts as active.
    ''' </summary>
    Private Sub ctmImagePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreview.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerPreview, "preview a mix in a Mixer") Then Exit Sub

        ' The mixing flag is tested first, so when both flags are set the user sees the mixing
        ' message.
        If MixerData(WindowID, modMixerData.MixerMixing) <> 0 Then
            Info.QueueMessage("Can't preview mix while mix is already in progress", modMixerData.MessageType.MixerPreviewWhileMixing)
            Exit Sub
        End If
        If MixerData(WindowID, modMixerData.MixerPreviewing) <> 0 Then
            Info.QueueMessage("Mix is already being previewed", modMixerData.MessageType.MixerAlreadyPreviewing)
            Exit Sub
        End If
        ' The two arguments select the mode. Preview passes True then False, prefade passes False
        ' then True, and a plain mix passes False twice.
        StartMix(True, False)
    End Sub

    ''' <summary>
    ''' Uses the same two-flag gate as preview and mix-now, so preview, prefade and mix can never be
    ''' started on top of one another from these menu items.
    ''' </summary>
    Private Sub ctmImagePrefade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImagePrefade.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerPrefade, "prefade in a Mixer") Then Exit Sub

        ' An active mix blocks a prefade, and the message reports it as a prefade already in
        ' progress.
        If MixerData(WindowID, modMixerData.MixerMixing) <> 0 Then
            Info.QueueMessage("Prefade is already in progress", modMixerData.MessageType.MixerPrefadeAlreadyMixing)
            Exit Sub
        End If
        If MixerData(WindowID, modMixerData.MixerPreviewing) <> 0 Then
            Info.QueueMessage("Can't prefade when mix is already being previewed", modMixerData.MessageType.MixerPrefadeAlreadyPlaying)
            Exit Sub
        End If


        ' StartMix is reached only when both the mixing and previewing flags are zero.
        StartMix(False, True)
    End Sub

    ''' <summary>
    ''' Starts a normal mix, but only after the access check and only when neither a mix nor a
    ''' preview is active.
    ''' </summary>
    Private Sub ctmImageMixNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImageMixNow.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerMixNow, "start a mix in a Mixer") Then Exit Sub

        If MixerData(WindowID, modMixerData.MixerMixing) <> 0 Then
            Info.QueueMessage("Mix is already in progress", modMixerData.MessageType.MixerAlreadyMixing)
            Exit Sub
        End If
        If MixerData(WindowID, modMixerData.MixerPreviewing) <> 0 Then
            Info.QueueMessage("Can't mix when mix is already being previewed", modMixerData.MessageType.MixerMixWhilePreviewing)
            Exit Sub
        End If
        ' With both arguments False, this is the plain mix mode that preview and prefade differ
        ' from.
        StartMix(False, False)
    End Sub

    ''' <summary>
    ''' Returns the name the caller should store. On every failure path it returns CurrentName, so
    ''' callers can always write the result back without checking it.
    ''' </summary>
    Private Function RenamePreset(ByVal CurrentName As String, ByVal PresetNumber As Integer) As String
        ' A denied user gets the current name back, so the caller's write-back leaves the slot
        ' unchanged.
        If User.CheckAccess(modEnumerations.FunctionType.MixerRenameUserPreset, "rename a Mixer user preset") = False Then
            RenamePreset = CurrentName
            Exit Function
        End If

        Dim NewName As String
        ' InputBox returns an empty string when the user presses Cancel, so cancelling is handled
        ' like entering a blank name.
        NewName = InputBox("Edit the preset name then press Enter.", "Rename preset " & PresetNumber, CurrentName)
        ' A name made only of spaces is rejected. An accepted name is stored untrimmed, so " Jazz
        ' " keeps its spaces.
        If Len(NewName.Trim) = 0 Then
            RenamePreset = CurrentName
            Info.QueueMessage("Preset not renamed", modMixerData.MessageType.MixerNotRenamed)
            Exit Function
        End If
        ' The new name is returned even if it matches CurrentName, and the renamed message is
        ' still queued.
        RenamePreset = NewName
        Info.QueueMessage("Preset '" & CurrentName & "' renamed to '" & NewName & "'", modMixerData.MessageType.MixerRenamedPreset)
    End Function

    ''' <summary>
    ''' The current name comes from the menu item's text, and the result goes into preset 1's name
    ''' slot. Presets 2 to 10 follow the same pattern with their own slots and numbers.
    ''' </summary>
    Private Sub ctmImagePreset1Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset1Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset1Name) = RenamePreset(ctmImagePreset1.Text, 1)
        ' SetUp runs even when RenamePreset kept the old name, so a cancelled or denied rename
        ' still rebuilds from MixerData.
        SetUp()
    End Sub

    Private Sub ctmImagePreset2Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset2Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset2Name) = RenamePreset(ctmImagePreset2.Text, 2)
        SetUp()
    End Sub

    Private Sub ctmImagePreset3Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset3Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset3Name) = RenamePreset(ctmImagePreset3.Text, 3)
        SetUp()
    End Sub

    Private Sub ctmImagePreset4Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset4Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset4Name) = RenamePreset(ctmImagePreset4.Text, 4)
        SetUp()
    End Sub

    Private Sub ctmImagePreset5Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset5Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset5Name) = RenamePreset(ctmImagePreset5.Text, 5)
        SetUp()
    End Sub

    Private Sub ctmImagePreset6Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset6Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset6Name) = RenamePreset(ctmImagePreset6.Text, 6)
        SetUp()
    End Sub

    Private Sub ctmImagePreset7Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset7Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset7Name) = RenamePreset(ctmImagePreset7.Text, 7)
        SetUp()
    End Sub

    Private Sub ctmImagePreset8Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset8Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset8Name) = RenamePreset(ctmImagePreset8.Text, 8)
        SetUp()
    End Sub

    Private Sub ctmImagePreset9Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset9Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset9Name) = RenamePreset(ctmImagePreset9.Text, 9)
        SetUp()
    End Sub

    ''' <summary>
    ''' Preset 10 is the last user preset. Its number appears in the InputBox title as "Rename
    ''' preset 10".
    ''' </summary>
    Private Sub ctmImagePreset10Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset10Rename.Click
        MixerData(WindowID, modMixerData.MixerPreset10Name) = RenamePreset(ctmImagePreset10.Text, 10)
        SetUp()
    End Sub

    ''' <summary>
    ''' Common presets apply fixed values to the five controls. Unlike user presets they queue no
    ''' message and do not call SetUp.
    ''' </summary>
    Private Sub ctmImageLoadCommon1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon1.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        ' A NumericUpDown throws when a value lies outside its Minimum and Maximum, so each fixed
        ' value here must fit the range of its control.
        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 3
        nudFadeInStart.Value = 0
        nudFadeInTime.Value = 0
        ' Setting the start-media value raises its ValueChanged handler, which runs its own
        ' MixerChange access check and may revert the value.
        nudStartMedia.Value = 0

        ' The menu item's text becomes the current preset name, so renaming the menu item changes
        ' what is stored here.
        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon1.Text

        ' Slot 96 receives this common preset's zero-based position. The first common preset
        ' writes 0 and the seventh writes 6.
        MixerData(WindowID, 96) = 0
    End Sub

    Private Sub ctmImageLoadCommon2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon2.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 0
        ' This is the only negative fixed value, so nudFadeInStart's Minimum must allow -0.6 or
        ' the assignment throws.
        nudFadeInStart.Value = -0.6
        nudFadeInTime.Value = 3
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon2.Text

        MixerData(WindowID, 96) = 1
    End Sub

    Private Sub ctmImageLoadCommon3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon3.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 0
        nudFadeInStart.Value = 0
        nudFadeInTime.Value = 0
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon3.Text

        ' The third common preset sets all five controls to 0 and records position 2.
        MixerData(WindowID, 96) = 2
    End Sub

    Private Sub ctmImageLoadCommon4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon4.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 3
        nudFadeInStart.Value = 0
        nudFadeInTime.Value = 3
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon4.Text

        MixerData(WindowID, 96) = 3
    End Sub

    Private Sub ctmImageLoadCommon5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon5.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 3
        nudFadeOutTime.Value = 3
        nudFadeInStart.Value = 0
        ' A fractional value of 2.2 is applied to the fade-in time here.
        nudFadeInTime.Value = 2.2
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon5.Text

        MixerData(WindowID, 96) = 4
    End Sub

    Private Sub ctmImageLoadCommon6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon6.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 3
        nudFadeInStart.Value = 3
        nudFadeInTime.Value = 0
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon6.Text

        MixerData(WindowID, 96) = 5
    End Sub


    ''' <summary>
    ''' The seventh common preset is the last one and writes the highest position, 6, to slot 96.
    ''' </summary>
    Private Sub ctmImageLoadCommon7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommon7.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadCommonPreset, "load a common preset") Then Exit Sub

        nudFadeOutStart.Value = 0
        nudFadeOutTime.Value = 3
        nudFadeInStart.Value = 3
        nudFadeInTime.Value = 3
        nudStartMedia.Value = 0

        MixerData(WindowID, MixerPresetName) = ctmImageLoadCommon7.Text

        MixerData(WindowID, 96) = 6

    End Sub

    ''' <summary>
    ''' Copies preset 1's five stored values into the controls, then records its name and index.
    ''' Presets 2 to 10 do the same with their own slots.
    ''' </summary>
    Private Sub ctmImagePreset1Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset1Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        ' Each stored value is converted to the control's Decimal Value. A stored value outside a
        ' control's range throws at this point, before the name and index are written.
        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset1FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset1FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset1FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset1FadeInTime)
        ' Assigning the start-media value raises its ValueChanged handler, which needs MixerChange
        ' access as well. A user who may load presets but not change the mixer gets the other four
        ' values applied but start-media reverted.
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset1StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset1.Text

        ' Slot 97 gets the zero-based user preset index, so preset 1 writes 0 and preset 10 writes
        ' 9. The save handlers write the same index for the same preset.
        MixerData(WindowID, 97) = 0

        ' The message reads the name back from MixerData, which was set from the menu text two
        ' steps earlier.
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    Private Sub ctmImagePreset2Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset2Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset2FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset2FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset2FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset2FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset2StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset2.Text

        MixerData(WindowID, 97) = 1

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)
    End Sub

    Private Sub ctmImagePreset3Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset3Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset3FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset3FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset3FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset3FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset3StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset3.Text

        MixerData(WindowID, 97) = 2

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)
    End Sub

    Private Sub ctmImagePreset4Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset4Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset4FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset4FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset4FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset4FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset4StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset4.Text

        MixerData(WindowID, 97) = 3

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    Private Sub ctmImagePreset5Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset5Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset5FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset5FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset5FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset5FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset5StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset5.Text

        MixerData(WindowID, 97) = 4

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    Private Sub ctmImagePreset6Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset6Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset6FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset6FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset6FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset6FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset6StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset6.Text

        MixerData(WindowID, 97) = 5

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    ''' <summary>
    ''' Same as the other load handlers, using preset 7's slots and index 6.
    ''' </summary>
    Private Sub ctmImagePreset7Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset7Load.Click

        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset7FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset7FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset7FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset7FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset7StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset7.Text

        MixerData(WindowID, 97) = 6

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    Private Sub ctmImagePreset8Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset8Load.Click

        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset8FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset8FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset8FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset8FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset8StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset8.Text

        MixerData(WindowID, 97) = 7

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)

    End Sub

    Private Sub ctmImagePreset9Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset9Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset9FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset9FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset9FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset9FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset9StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset9.Text

        MixerData(WindowID, 97) = 8

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)
    End Sub

    ''' <summary>
    ''' Preset 10 is the last user preset. Its load writes index 9 to slot 97.
    ''' </summary>
    Private Sub ctmImagePreset10Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset10Load.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerLoadUserPreset, "load a user preset into a Mixer") Then Exit Sub

        nudFadeOutStart.Value = MixerData(WindowID, modMixerData.MixerPreset10FadeOutStart)
        nudFadeOutTime.Value = MixerData(WindowID, modMixerData.MixerPreset10FadeOutTime)
        nudFadeInStart.Value = MixerData(WindowID, modMixerData.MixerPreset10FadeInStart)
        nudFadeInTime.Value = MixerData(WindowID, modMixerData.MixerPreset10FadeInTime)
        nudStartMedia.Value = MixerData(WindowID, modMixerData.MixerPreset10StartMediaAt)
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset10.Text

        MixerData(WindowID, 97) = 9

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " loaded", modMixerData.MessageType.MixerPresetLoaded)
    End Sub


    ''' <summary>
    ''' This is the reverse of the preset 1 load. The five control values are copied into preset 1's
    ''' slots, and the current name and index are updated as a load would update them.
    ''' </summary>
    Private Sub ctmImagePreset1Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset1Save.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerSaveUserPreset, "save a user preset on a Mixer") Then Exit Sub

        ' The controls' current values are stored as they are, including any start-media value
        ' that was reverted by a failed access check.
        MixerData(WindowID, modMixerData.MixerPreset1FadeOutStart) = nudFadeOutStart.Value
        MixerData(WindowID, modMixerData.MixerPreset1FadeOutTime) = nudFadeOutTime.Value
        MixerData(WindowID, modMixerData.MixerPreset1FadeInStart) = nudFadeInStart.Value
        MixerData(WindowID, modMixerData.MixerPreset1FadeInTime) = nudFadeInTime.Value
        MixerData(WindowID, modMixerData.MixerPreset1StartMediaAt) = nudStartMedia.Value
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset1.Text

        ' Saving marks this preset as current with the same index its load uses, so after saving
        ' preset 1 slot 97 holds 0.
        MixerData(WindowID, 97) = 0

        ' Unlike a rename, saving does not call SetUp. Only MixerData changes, and the controls
        ' already show the saved values.
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " saved", modMixerData.MessageType.MixerPresetSaved)

    End Sub

    ''' <summary>
    ''' Same as the preset 1 save, using preset 2's slots and index 1.
    ''' </summary>
    Private Sub ctmImagePreset2Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset2Save.Click

        If Not User.CheckAccess(modEnumerations.FunctionType.MixerSaveUserPreset, "save a user preset on a Mixer") Then Exit Sub

        MixerData(WindowID, modMixerData.MixerPreset2FadeOutStart) = nudFadeOutStart.Value
        MixerData(WindowID, modMixerData.MixerPreset2FadeOutTime) = nudFadeOutTime.Value
        MixerData(WindowID, modMixerData.MixerPreset2FadeInStart) = nudFadeInStart.Value
        MixerData(WindowID, modMixerData.MixerPreset2FadeInTime) = nudFadeInTime.Value
        MixerData(WindowID, modMixerData.MixerPreset2StartMediaAt) = nudStartMedia.Value
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset2.Text

        MixerData(WindowID, 97) = 1

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " saved", modMixerData.MessageType.MixerPresetSaved)

    End Sub

    Private Sub ctmImagePreset3Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset3Save.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerSaveUserPreset, "save a user preset on a Mixer") Then Exit Sub

        MixerData(WindowID, modMixerData.MixerPreset3FadeOutStart) = nudFadeOutStart.Value
        MixerData(WindowID, modMixerData.MixerPreset3FadeOutTime) = nudFadeOutTime.Value
        MixerData(WindowID, modMixerData.MixerPreset3FadeInStart) = nudFadeInStart.Value
        MixerData(WindowID, modMixerData.MixerPreset3FadeInTime) = nudFadeInTime.Value
        MixerData(WindowID, modMixerData.MixerPreset3StartMediaAt) = nudStartMedia.Value
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset3.Text

        MixerData(WindowID, 97) = 2

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " saved", modMixerData.MessageType.MixerPresetSaved)
    End Sub

    ''' <summary>
    ''' Saves into preset 4's slots. After this call slot 97 holds 3 and the current name is the
    ''' preset 4 menu text.
    ''' </summary>
    Private Sub ctmImagePreset4Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset4Save.Click
        If Not User.CheckAccess(modEnumerations.FunctionType.MixerSaveUserPreset, "save a user preset on a Mixer") Then Exit Sub

        MixerData(WindowID, modMixerData.MixerPreset4FadeOutStart) = nudFadeOutStart.Value
        MixerData(WindowID, modMixerData.MixerPreset4FadeOutTime) = nudFadeOutTime.Value
        MixerData(WindowID, modMixerData.MixerPreset4FadeInStart) = nudFadeInStart.Value
        MixerData(WindowID, modMixerData.MixerPreset4FadeInTime) = nudFadeInTime.Value
        MixerData(WindowID, modMixerData.MixerPreset4StartMediaAt) = nudStartMedia.Value
        MixerData(WindowID, modMixerData.MixerPresetName) = ctmImagePreset4.Text

        ' The index written here, 3, matches what the preset 4 load writes, so loading and saving
        ' the same preset leave slot 97 in the same state.
        MixerData(WindowID, 97) = 3

        Info.QueueMessage("Mixer preset " & MixerData(WindowID, MixerPresetName) & " saved", modMixerData.MessageType.MixerPresetSaved)

    End Sub


End Class
