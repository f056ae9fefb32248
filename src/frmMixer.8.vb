' Form partial for a mixer window, holding its preset menu handlers, font and legend toggles, and
' the logic that starts a fade between two Players. Every setting lives in the shared MixerData
' array, in the row for this form's WindowID, and most handlers first pass a User.CheckAccess
' gate, then change one column, then call SetUp and often PositionAndSizeObjects so the window
' reflects the new value. Column 97 holds the current user preset index and column 96 the current
' common preset index, and the Next/Previous handlers step these before dispatching to the
' matching load handler. WatchPlayers and StartMix both begin with SetPlayers, which fills column
' 92 with the Player to fade out and column 94 with the Player to fade in, so a mix always works
' from a fresh Player choice.
Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form

#Region "Variables and Constants" '#################################################

#End Region

#Region "Start/Stop and Image Preset Buttons" '#####################################

    ''' <summary>
    ''' Each user preset keeps five numeric values in its own block of five columns, and the block
    ''' starts at 5*n+25 for preset n: preset 5 uses columns 50 to 54, and preset 10 uses columns 75
    ''' to 79.
    ''' </summary>
    Private Sub ctmImagePreset5Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset5Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 50) = nudFadeOutStart.Value
        MixerData(WindowID, 51) = nudFadeOutTime.Value
        MixerData(WindowID, 52) = nudFadeInStart.Value
        MixerData(WindowID, 53) = nudFadeInTime.Value
        MixerData(WindowID, 54) = nudStartMedia.Value
        ' Column 29 is shared by all presets and holds only the name of the most recently saved
        ' preset, which the confirmation message below reads back.
        MixerData(WindowID, 29) = ctmImagePreset5.Text
        ' Column 97 is set to the preset number minus one, which is the index SetPreset maps back
        ' to this preset's load handler, so Next/Previous continue from the preset just saved.
        MixerData(WindowID, 97) = 4
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Preset 6 uses the block from column 55 to column 59, with index 5 in column 97.
    ''' </summary>
    Private Sub ctmImagePreset6Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset6Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 55) = nudFadeOutStart.Value
        MixerData(WindowID, 56) = nudFadeOutTime.Value
        MixerData(WindowID, 57) = nudFadeInStart.Value
        MixerData(WindowID, 58) = nudFadeInTime.Value
        MixerData(WindowID, 59) = nudStartMedia.Value
        MixerData(WindowID, 29) = ctmImagePreset6.Text
        MixerData(WindowID, 97) = 5
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Preset 7 uses the block from column 60 to column 64, with index 6 in column 97.
    ''' </summary>
    Private Sub ctmImagePreset7Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset7Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 60) = nudFadeOutStart.Value
        MixerData(WindowID, 61) = nudFadeOutTime.Value
        MixerData(WindowID, 62) = nudFadeInStart.Value
        MixerData(WindowID, 63) = nudFadeInTime.Value
        MixerData(WindowID, 64) = nudStartMedia.Value
        MixerData(WindowID, 29) = ctmImagePreset7.Text
        MixerData(WindowID, 97) = 6
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Preset 8 uses the block from column 65 to column 69, with index 7 in column 97.
    ''' </summary>
    Private Sub ctmImagePreset8Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset8Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 65) = nudFadeOutStart.Value
        MixerData(WindowID, 66) = nudFadeOutTime.Value
        MixerData(WindowID, 67) = nudFadeInStart.Value
        MixerData(WindowID, 68) = nudFadeInTime.Value
        MixerData(WindowID, 69) = nudStartMedia.Value
        MixerData(WindowID, 29) = ctmImagePreset8.Text
        MixerData(WindowID, 97) = 7
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Preset 9 uses the block from column 70 to column 74, with index 8 in column 97.
    ''' </summary>
    Private Sub ctmImagePreset9Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset9Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 70) = nudFadeOutStart.Value
        MixerData(WindowID, 71) = nudFadeOutTime.Value
        MixerData(WindowID, 72) = nudFadeInStart.Value
        MixerData(WindowID, 73) = nudFadeInTime.Value
        MixerData(WindowID, 74) = nudStartMedia.Value
        MixerData(WindowID, 29) = ctmImagePreset9.Text
        MixerData(WindowID, 97) = 8
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Preset 10 uses the block from column 75 to column 79, with index 9 in column 97.
    ''' </summary>
    Private Sub ctmImagePreset10Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePreset10Save.Click
        If User.CheckAccess(39, "save a user preset on a Mixer") = False Then Exit Sub
        MixerData(WindowID, 75) = nudFadeOutStart.Value
        MixerData(WindowID, 76) = nudFadeOutTime.Value
        MixerData(WindowID, 77) = nudFadeInStart.Value
        MixerData(WindowID, 78) = nudFadeInTime.Value
        MixerData(WindowID, 79) = nudStartMedia.Value
        MixerData(WindowID, 29) = ctmImagePreset10.Text
        MixerData(WindowID, 97) = 9
        Info.QueueMessage("Mixer preset " & MixerData(WindowID, 29) & " saved", 1038)
    End Sub

    ''' <summary>
    ''' Dispatches on the common preset index in column 96 to one of seven load handlers, for index
    ''' 0 through 6. Any other value leaves the mixer unchanged.
    ''' </summary>
    Private Sub SetCommon(ByVal sender As System.Object, ByVal e As Object)
        If MixerData(WindowID, 96) = 0 Then ctmImageLoadCommon1_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 1 Then ctmImageLoadCommon2_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 2 Then ctmImageLoadCommon3_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 3 Then ctmImageLoadCommon4_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 4 Then ctmImageLoadCommon5_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 5 Then ctmImageLoadCommon6_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 96) = 6 Then ctmImageLoadCommon7_Click(sender, e) : Exit Sub
    End Sub

    Private Sub ctmImageLoadCommonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommonNext.Click
        If User.CheckAccess(37, "load a common preset") = False Then Exit Sub
        ' The increment is done before the range check, so the stored value can sit one step past
        ' MixerDataMax(96) for a moment before it wraps.
        MixerData(WindowID, 96) += 1
        ' Wraps to the lowest allowed index, so pressing Next at the last common preset returns to
        ' the first one instead of stopping.
        If MixerData(WindowID, 96) > MixerDataMax(96) Then MixerData(WindowID, 96) = MixerDataMin(96)
        SetCommon(sender, e)
    End Sub

    Private Sub ctmImageLoadCommonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImageLoadCommonPrevious.Click
        If User.CheckAccess(37, "load a common preset") = False Then Exit Sub
        MixerData(WindowID, 96) -= 1
        ' Wraps the other way, so pressing Previous at MixerDataMin(96) jumps to MixerDataMax(96).
        If MixerData(WindowID, 96) < MixerDataMin(96) Then MixerData(WindowID, 96) = MixerDataMax(96)
        SetCommon(sender, e)
    End Sub

    ''' <summary>
    ''' Maps the user preset index in column 97 (0 to 9) to the load handler for presets 1 to 10. An
    ''' index outside that range loads nothing.
    ''' </summary>
    Private Sub SetPreset(ByVal sender As System.Object, ByVal e As Object)
        If MixerData(WindowID, 97) = 0 Then ctmImagePreset1Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 1 Then ctmImagePreset2Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 2 Then ctmImagePreset3Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 3 Then ctmImagePreset4Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 4 Then ctmImagePreset5Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 5 Then ctmImagePreset6Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 6 Then ctmImagePreset7Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 7 Then ctmImagePreset8Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 8 Then ctmImagePreset9Load_Click(sender, e) : Exit Sub
        If MixerData(WindowID, 97) = 9 Then ctmImagePreset10Load_Click(sender, e) : Exit Sub
    End Sub

    Private Sub ctmImagePresetLoadNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePresetLoadNext.Click
        If User.CheckAccess(38, "load a user preset into a Mixer") = False Then Exit Sub
        MixerData(WindowID, 97) += 1
        ' Wraps to MixerDataMin(97) after the last preset, so repeated Next presses cycle through
        ' all presets.
        If MixerData(WindowID, 97) > MixerDataMax(97) Then MixerData(WindowID, 97) = MixerDataMin(97)
        SetPreset(sender, e)
    End Sub

    Private Sub ctmImagePresetLoadPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImagePresetLoadPrevious.Click
        If User.CheckAccess(38, "load a user preset into a Mixer") = False Then Exit Sub
        MixerData(WindowID, 97) -= 1
        If MixerData(WindowID, 97) < MixerDataMin(97) Then MixerData(WindowID, 97) = MixerDataMax(97)
        SetPreset(sender, e)
    End Sub

#End Region

#Region "Common Image Settings" '###################################################

    Private Sub ctmImageShowLegend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmImageShowLegend.Click
        If User.CheckAccess(116, "show/hide the legend in a Mixer Window") = False Then Exit Sub
        ' Column 12 flips between 0 and -1. Any nonzero value counts as shown, so it is switched
        ' to 0.
        If MixerData(WindowID, 12) = 0 Then MixerData(WindowID, 12) = -1 Else MixerData(WindowID, 12) = 0
        SetUp()
        DrawFaderImage()
    End Sub

    Private Sub ctmLabelsFontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLabelsFontSizeIncrease.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        ' The limit is checked before the step is added, so a value that is less than FontMove
        ' below FontMax still rises by a full FontMove.
        If MixerData(WindowID, 13) >= FontMax Then Exit Sub
        MixerData(WindowID, 13) += FontMove
        SetUp()
        ' A size change alters the space the labels need, so the layout is recalculated. The bold
        ' toggle below calls only SetUp.
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmLabelsFontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLabelsFontSizeDecrease.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        If MixerData(WindowID, 13) <= FontMin Then Exit Sub
        MixerData(WindowID, 13) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmLabelsFontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLabelsFontSizeDefault.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        ' Resets the size to the default value for column 13 held in MixerDataDef, whatever its
        ' current value.
        MixerData(WindowID, 13) = MixerDataDef(13)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmLabelsFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLabelsFontBold.Click
        If User.CheckAccess(32, " change the style of fonts on a Mixer Window") = False Then Exit Sub
        ' Only an exact 1 is switched off. Any other value, including an unexpected one, becomes
        ' 1.
        If MixerData(WindowID, 14) = Int(1) Then MixerData(WindowID, 14) = Int(0) Else MixerData(WindowID, 14) = Int(1)
        SetUp()
    End Sub

    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        ' Same step-and-limit rule as the label font, applied to column 17, which the sb1 control
        ' uses.
        If MixerData(WindowID, 17) >= FontMax Then Exit Sub
        MixerData(WindowID, 17) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        If MixerData(WindowID, 17) <= FontMin Then Exit Sub
        MixerData(WindowID, 17) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click
        If User.CheckAccess(32, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        MixerData(WindowID, 17) = MixerDataDef(17)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click
        If User.CheckAccess(32, " change the style of fonts on a Mixer Window") = False Then Exit Sub
        ' Column 18 toggles the same way as column 14: 1 becomes 0, and everything else becomes 1.
        If MixerData(WindowID, 18) = Int(1) Then MixerData(WindowID, 18) = Int(0) Else MixerData(WindowID, 18) = Int(1)
        SetUp()
    End Sub

#End Region

#Region "Fader Mixing" '############################################################

    ''' <summary>
    ''' Checks whether an automatic mix should start now. It refreshes the Player choice on every
    ''' call, then starts a mix when the outgoing Player nears its end.
    ''' </summary>
    Private Sub WatchPlayers()
        SetPlayers()
        ' A zero in column 98 turns off automatic mixing for this window.
        If MixerData(WindowID, 98) = 0 Then Exit Sub
        ' A mix is already in progress, so a second one is not started.
        If MixerData(WindowID, 80) = -1 Then Exit Sub

        If MixerData(WindowID, 92) >= 0 Then
            ' Acts only if the chosen Player is still assigned to this mixer window.
            If PlayerData(MixerData(WindowID, 92), 35) = WindowID Then
                ' The trigger point is column 7 minus column 13, plus column 93 scaled by 1000.
                ' With 180000, 0 and -5, the mix starts once column 40 reaches 175000.
                If PlayerData(MixerData(WindowID, 92), 40) >= PlayerData(MixerData(WindowID, 92), 7) - PlayerData(MixerData(WindowID, 92), 13) + (MixerData(WindowID, 93) * 1000) Then
                    ' Also requires column 6 of the Player to be -1 and column 3 to equal 1 before
                    ' it starts a normal, non-preview mix with no prefade.
                    If MixerData(WindowID, 80) <> -1 And PlayerData(MixerData(WindowID, 92), 6) = -1 And PlayerData(MixerData(WindowID, 92), 3) = 1 Then StartMix(False, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the playing Player that belongs to this window and has the highest column 40 value. It
    ''' also records which Player should fade in next.
    ''' </summary>
    Private Sub SetPlayers()
        Dim Current As Int32 = -1
        Dim Pass As Int32
        For Pass = 0 To Player.GetUpperBound(0)
            If Window.IsPlayerOpen(Pass) Then
                If PlayerData(Pass, 35) = WindowID And PlayerData(Pass, 3) = SoundPlaying Then
                    If Current >= 0 Then
                        ' The comparison is strict, so when two Players tie, the one with the
                        ' lower index is kept.
                        If PlayerData(Pass, 40) > PlayerData(Current, 40) Then Current = Pass
                    Else
                        Current = Pass
                    End If
                End If
            End If
        Next Pass
        ' The fade-in Player is read from column 36 of the chosen Player. When no Player
        ' qualifies, both columns 92 and 94 become -1.
        If Current >= 0 Then
            MixerData(WindowID, 92) = Current
            MixerData(WindowID, 94) = PlayerData(Current, 36)
        Else
            MixerData(WindowID, 92) = -1
            MixerData(WindowID, 94) = -1
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the five fade settings together, so no value can be edited while a mix
    ''' is running.
    ''' </summary>
    Private Sub LockUnlockMixControls(ByVal State As Boolean)
        nudFadeOutStart.Enabled = State
        nudFadeOutTime.Enabled = State
        nudFadeInStart.Enabled = State
        nudFadeInTime.Enabled = State
        nudStartMedia.Enabled = State
    End Sub

    ''' <summary>
    ''' Prepares the state for a mix. The mix itself is carried forward elsewhere, using the flags,
    ''' Player IDs and start time recorded here.
    ''' </summary>
    Private Sub StartMix(ByVal Preview As Boolean, ByVal Prefade As Boolean)
        SetPlayers()
        ' A preview skips both Player checks, so it can run with no Player to fade out.
        If Preview = False Then
            If MixerData(WindowID, 92) < 0 Then Info.QueueMessage("No Player to fade out", 1025) : Exit Sub
            ' Fading a Player into itself is treated as an error, so nothing is locked or flagged.
            If MixerData(WindowID, 92) = MixerData(WindowID, 94) Then
                DebugControl.LogError("Fade out and fade in Player ID's are identical", 167)
                Exit Sub
            End If
        End If
        LockUnlockMixControls(False)
        ' The Boolean is stored as a number, so True follows the VB convention of -1, the same
        ' convention used for the mixing flag in column 80.
        MixerData(WindowID, 81) = Int(Preview)
        MixerData(WindowID, 82) = 0
        MixerData(WindowID, 80) = -1 : 'Mixing Flag
        MixerData(WindowID, 89) = 0
        MixerData(WindowID, 90) = 0
        MixerData(WindowID, 105) = 0
        ' Copies the Player choice into columns 106 and 107, so later changes to columns 92 and 94
        ' by SetPlayers do not affect this mix.
        MixerData(WindowID, 106) = MixerData(WindowID, 92) : 'Current Fade Out Player
        MixerData(WindowID, 107) = MixerData(WindowID, 94) : 'Current Fade In Player
        MixerData(WindowID, 108) = Int(Prefade) : 'NEW prefade flag
        ' The start time is taken in ticks from Now, giving a reference point for measuring how
        ' far the mix has progressed.
        MixStartTimer = Now.Ticks
        ' Shows sb2 and then recalculates the layout, because the newly visible control changes
        ' how space is shared.
        sb2.Visible = True
        PositionAndSizeObjects()
    End Sub

#End Region

End Class
