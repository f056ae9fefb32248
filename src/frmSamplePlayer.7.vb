' Loads one sample player window's settings from its row of SamplePlayerData (selected by
' WindowID) into the window's controls, and keeps the layout in step with them. SetUp copies
' stored slots into fonts, menu check marks, checkboxes, the volume combo and the volume sliders.
' UpdateToolBar rebuilds the toolbar's text, tooltips, visibility and related menu checks from the
' same row, using SetButtonText to merge in key names. Slots 50 to 58 drive both the toolbar menu
' checks in SetUp and button visibility in UpdateToolBar. UpdateToolBar calls
' PositionAndSizeObjects, which sizes controls from the form inward and then redraws, only when
' the toolbar's height or visibility changed.
Option Strict Off
Option Explicit On
Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

    Private Sub SetUp()

        Dim F As Font
        Dim X As Integer

        ' The stored style number is passed straight in as the FontStyle argument, which Option
        ' Strict Off allows, so a stored 1 gives a bold font and 0 a regular one.
        F = New Font("Arial", SamplePlayerData(WindowID, 9), SamplePlayerData(WindowID, 10), GraphicsUnit.Point)
        tb1.Font = F
        ' FontStyle.Bold has the value 1, so each bold menu item is ticked only when its style
        ' slot holds exactly 1, matching the font built above for tb1.
        If SamplePlayerData(WindowID, 10) = Int(1) Then
            ctmtb1FontBold.Checked = True
        Else
            ctmtb1FontBold.Checked = False
        End If
        If SamplePlayerData(WindowID, 12) = Int(1) Then
            ctmSampleIDsFontBold.Checked = True
        Else
            ctmSampleIDsFontBold.Checked = False
        End If
        If SamplePlayerData(WindowID, 14) = Int(1) Then
            ctmColumnSelectorsFontBold.Checked = True
        Else
            ctmColumnSelectorsFontBold.Checked = False
        End If
        If SamplePlayerData(WindowID, 98) = Int(1) Then
            ctmSampleFontBold.Checked = True
        Else
            ctmSampleFontBold.Checked = False
        End If

        F = New Font("Arial", SamplePlayerData(WindowID, 95), SamplePlayerData(WindowID, 96), GraphicsUnit.Point)
        sb1.Font = F
        ' The status bar's height follows its point size plus a fixed margin, e.g. a stored size
        ' of 8 gives a height of 20.
        sb1.Height = SamplePlayerData(WindowID, 95) + 12

        If SamplePlayerData(WindowID, 96) = Int(1) Then
            ctmsb1FontBold.Checked = True
        Else
            ctmsb1FontBold.Checked = False
        End If

        ' Val returns a number, and any nonzero value converts to a checked state.
        chkActiveAssignments.Checked = Val(SamplePlayerData(WindowID, 94))

        ' All five folder-level items are cleared first so that exactly one ends up ticked; any
        ' stored value other than 0 to 3 selects the "All" item.
        ctmSampleDefaultNameFolderLevels0.Checked = False
        ctmSampleDefaultNameFolderLevels1.Checked = False
        ctmSampleDefaultNameFolderLevels2.Checked = False
        ctmSampleDefaultNameFolderLevels3.Checked = False
        ctmSampleDefaultNameFolderLevelsAll.Checked = False

        If SamplePlayerData(WindowID, 90) = 0 Then
            ctmSampleDefaultNameFolderLevels0.Checked = True
        ElseIf SamplePlayerData(WindowID, 90) = 1 Then
            ctmSampleDefaultNameFolderLevels1.Checked = True
        ElseIf SamplePlayerData(WindowID, 90) = 2 Then
            ctmSampleDefaultNameFolderLevels2.Checked = True
        ElseIf SamplePlayerData(WindowID, 90) = 3 Then
            ctmSampleDefaultNameFolderLevels3.Checked = True
        Else
            ctmSampleDefaultNameFolderLevelsAll.Checked = True
        End If
        If SamplePlayerData(WindowID, 91) <> 0 Then
            ctmSampleDefaultNameFileExtension.Checked = True
        Else
            ctmSampleDefaultNameFileExtension.Checked = False
        End If
        If SamplePlayerData(WindowID, 92) <> 0 Then
            ctmSampleDefaultNameShowDriveLetter.Checked = True
        Else
            ctmSampleDefaultNameShowDriveLetter.Checked = False
        End If
        ' Durations work the same way: 0 hides, 1 shows seconds, and every other value shows
        ' minutes and seconds.
        ctmSampleSampleDurationsHide.Checked = False
        ctmSampleSampleDurationsSeconds.Checked = False
        ctmSampleSampleDurationsMinutesAndSeconds.Checked = False
        If SamplePlayerData(WindowID, 88) = 0 Then
            ctmSampleSampleDurationsHide.Checked = True
        ElseIf SamplePlayerData(WindowID, 88) = 1 Then
            ctmSampleSampleDurationsSeconds.Checked = True
        Else
            ctmSampleSampleDurationsMinutesAndSeconds.Checked = True
        End If

        ' Each volume slider reads the slot 65 above its index, e.g. tbVolume(2) takes slot 67.
        For X = 0 To tbVolume.GetUpperBound(0)
            tbVolume(X).Value = SamplePlayerData(WindowID, X + 65)
        Next X

        chkDisplayShowSampleIDs.Checked = Val(SamplePlayerData(WindowID, 7))
        chkDisplayShowColumnIDs.Checked = Val(SamplePlayerData(WindowID, 7))
        ' The stored value is used directly as the list index, so it must lie within the combo's
        ' item range.
        cmbVolumeMode.SelectedIndex = SamplePlayerData(WindowID, 87)
        chkShowToolBar.Checked = Val(SamplePlayerData(WindowID, 86))
        ' Slots 50 to 58 hold the on or off state of each toolbar button; UpdateToolBar reads the
        ' same slots to show or hide the buttons themselves.
        ctmtb1ButtonsBankSelector.Checked = Val(SamplePlayerData(WindowID, 50))
        ctmtb1ButtonsAdd.Checked = Val(SamplePlayerData(WindowID, 51))
        ctmtb1ButtonsRename.Checked = Val(SamplePlayerData(WindowID, 52))
        ctmtb1ButtonsRemove.Checked = Val(SamplePlayerData(WindowID, 53))
        ctmtb1ButtonsWidth.Checked = Val(SamplePlayerData(WindowID, 54))
        ctmtb1ButtonsHeight.Checked = Val(SamplePlayerData(WindowID, 55))
        ctmtb1ButtonsMode.Checked = Val(SamplePlayerData(WindowID, 56))
        ctmtb1ButtonsStop.Checked = Val(SamplePlayerData(WindowID, 57))
        ctmtb1ButtonsOutput.Checked = Val(SamplePlayerData(WindowID, 58))
        chkCheckSamples.Checked = Val(SamplePlayerData(WindowID, 59))
        chkExtendMediaSearch.Checked = Val(SamplePlayerData(WindowID, 49))
        ctmSamplesVUMeters.Checked = Val(SamplePlayerData(WindowID, 141))
        ' The progress text options form a single choice: 0, 1 and 2 pick the first three items,
        ' and any other value picks elapsed percent.
        ctmSampleProgressTextRTime.Checked = False
        ctmSampleProgressTextETime.Checked = False
        ctmSampleProgressTextRPercent.Checked = False
        ctmSampleProgressTextEPercent.Checked = False
        If SamplePlayerData(WindowID, 140) = 0 Then
            ctmSampleProgressTextRTime.Checked = True
        ElseIf SamplePlayerData(WindowID, 140) = 1 Then
            ctmSampleProgressTextETime.Checked = True
        ElseIf SamplePlayerData(WindowID, 140) = 2 Then
            ctmSampleProgressTextRPercent.Checked = True
        Else
            ctmSampleProgressTextEPercent.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Sizes flow from the form inward, each level inset from its container: a form 800 wide gives
    ''' tab1 776, tabSettings 752, the group boxes 728 and the checkboxes and combo 688.
    ''' </summary>
    Private Sub PositionAndSizeObjects()

        tab1.Width = Me.Width - 24
        tab1.Height = Me.Height - 48
        tabSettings.Width = tab1.Width - 24
        tabSettings.Height = tab1.Height - 40
        gbKeyboard.Width = tabSettings.Width - 24
        gbKeyboard.Height = tabSettings.Height - 48
        ' The display, error checking and volume group boxes all copy the keyboard group box's
        ' size instead of computing their own.
        gbDisplay.Width = gbKeyboard.Width
        gbDisplay.Height = gbKeyboard.Height
        gbErrorChecking.Width = gbKeyboard.Width
        gbErrorChecking.Height = gbKeyboard.Height
        gbVolume.Width = gbKeyboard.Width
        gbVolume.Height = gbKeyboard.Height
        chkActiveAssignments.Width = gbKeyboard.Width - 40
        chkDisplayShowSampleIDs.Width = gbKeyboard.Width - 40
        chkDisplayShowColumnIDs.Width = gbKeyboard.Width - 40
        chkShowToolBar.Width = gbKeyboard.Width - 40
        chkCheckSamples.Width = gbKeyboard.Width - 40
        chkExtendMediaSearch.Width = gbKeyboard.Width - 40
        cmbVolumeMode.Width = gbKeyboard.Width - 40
        ' The redraws come after all sizes are set, so the sample bank and VU meters are drawn
        ' against the new dimensions.
        DrawSampleBank()
        UpdateAllVUMeters()

    End Sub

    ''' <summary>
    ''' ModeSettingID selects how the button text is combined with the key name from KeySettingID: 0
    ''' clears the text, 1 leaves the caller's text unchanged, 2 replaces it with the key name, and
    ''' any other value appends the key name in brackets, or uses the key name alone when the text
    ''' is empty.
    ''' </summary>
    Private Sub SetButtonText(ByVal Tbb As ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)

        Dim ButtonKey As Integer
        Dim KeyName As String
        Dim ButtonMode As Integer

        ButtonMode = SamplePlayerData(WindowID, ModeSettingID)
        ButtonKey = SamplePlayerData(WindowID, KeySettingID)
        KeyName = KeyControl.GetEnglishDescription(ButtonKey)

        If ButtonMode = 0 Then
            Tbb.Text = vbNullString
        ElseIf ButtonMode = 1 Then
        ElseIf ButtonMode = 2 Then
            Tbb.Text = KeyName
        Else
            If Len(Tbb.Text) > 0 Then Tbb.Text = Tbb.Text + " (" + KeyName + ")" Else Tbb.Text = KeyName
        End If

        ' The key name is appended to the tooltip whatever the mode, so the caller must reset
        ' ToolTipText before every call or names would pile up on repeated updates.
        If Len(KeyName) > 0 Then Tbb.ToolTipText = Tbb.ToolTipText + " (" + KeyName + ")"

    End Sub

    Private Sub UpdateToolBar()

        Dim TB As Boolean
        Dim TBH As Integer
        Dim X As Integer

        ' The prior visibility and height are saved so the end of the method can tell whether the
        ' layout needs redoing; hiding the toolbar during the rebuild means it stays hidden when
        ' slot 86 is zero.
        TB = tb1.Visible
        TBH = tb1.Height
        tb1.Visible = False

        If SamplePlayerData(WindowID, 86) <> 0 Then
            ' Slot 85 = 0 gives a flat toolbar; the same slot also sets the edit-button-text menu
            ' check further down.
            If SamplePlayerData(WindowID, 85) = 0 Then
                tb1.Appearance = ToolBarAppearance.Flat
            Else
                tb1.Appearance = ToolBarAppearance.Normal
            End If

            tb1.Wrappable = CBool(Val(SamplePlayerData(WindowID, 47)))
            ctmtb1Wrappable.Checked = tb1.Wrappable
            ' Tooltips are reset to their base text here on each update because SetButtonText
            ' appends key names to them.
            tbbBank.ToolTipText = "Active Sample Bank"
            tbbAddBank.ToolTipText = "Add Sample Bank"
            tbbRenameBank.ToolTipText = "Rename current Sample Bank"
            tbbRemoveBank.ToolTipText = "Remove current Sample Bank"
            tbbBankWidth.ToolTipText = "Sample Bank width"
            tbbBankHeight.ToolTipText = "Sample Bank height"
            tbbMode.ToolTipText = "Sample Play Mode"
            tbbStop.ToolTipText = "Stop all Samples"
            tbbOutput.ToolTipText = "Sample Player output device"
            ' When Setting(71) is zero or the window's bank index in slot 6 is negative,
            ' placeholder text is shown instead of indexing the bank arrays.
            If Setting(71) = 0 Or SamplePlayerData(WindowID, 6) < 0 Then
                tbbBank.Text = "No Sample Banks"
            Else
                tbbBank.Text = SampleBankName(SamplePlayerData(WindowID, 6))
            End If
            ' Each button has its own slot pair, mode slots 120 to 128 and key slots 100 to 108 in
            ' button order, and its base text is set just before the call so that appending starts
            ' from a fresh value.
            SetButtonText(tbbBank, 120, 100)

            tbbAddBank.Text = "Add"
            SetButtonText(tbbAddBank, 121, 101)
            tbbRenameBank.Text = "Rename"
            SetButtonText(tbbRenameBank, 122, 102)
            tbbRemoveBank.Text = "Remove"
            SetButtonText(tbbRemoveBank, 123, 103)

            If Setting(71) = 0 Or SamplePlayerData(WindowID, 6) < 0 Then
                tbbBankWidth.Text = "Width: N/A"
            Else
                tbbBankWidth.Text = "Width: " + CStr(SampleBankWidth(SamplePlayerData(WindowID, 6)))
            End If
            SetButtonText(tbbBankWidth, 124, 104)

            If Setting(71) = 0 Or SamplePlayerData(WindowID, 6) < 0 Then
                tbbBankHeight.Text = "Height: N/A"
            Else
                tbbBankHeight.Text = "Height: " + CStr(SampleBankHeight(SamplePlayerData(WindowID, 6)))
            End If
            SetButtonText(tbbBankHeight, 125, 105)

            If SamplePlayerData(WindowID, 89) = 0 Then
                tbbMode.Text = "Mode: Instant"
            ElseIf SamplePlayerData(WindowID, 89) = 1 Then
                tbbMode.Text = "Mode: Queue"
            ElseIf SamplePlayerData(WindowID, 89) = 2 Then
                tbbMode.Text = "Mode: Random"
            ElseIf SamplePlayerData(WindowID, 89) = 3 Then
                tbbMode.Text = "Mode: Select"
            End If
            SetButtonText(tbbMode, 126, 106)

            tbbStop.Text = "Stop"
            SetButtonText(tbbStop, 127, 107)

            ' The output slot is zero-based but shown one-based after the device name: slot 93 = 2
            ' shows Setting(53) followed by " [3]". The addition is done before the string joins
            ' because + binds tighter than &.
            tbbOutput.Text = Setting(51 + SamplePlayerData(WindowID, 93)) & " [" & SamplePlayerData(WindowID, 93) + 1 & "]"
            SetButtonText(tbbOutput, 128, 108)

            ' Button visibility uses the same slots 50 to 58 as the menu checks set in SetUp.
            tbbBank.Visible = Val(SamplePlayerData(WindowID, 50))
            tbbAddBank.Visible = Val(SamplePlayerData(WindowID, 51))
            tbbRenameBank.Visible = Val(SamplePlayerData(WindowID, 52))
            tbbRemoveBank.Visible = Val(SamplePlayerData(WindowID, 53))
            tbbBankWidth.Visible = Val(SamplePlayerData(WindowID, 54))
            tbbBankHeight.Visible = Val(SamplePlayerData(WindowID, 55))
            tbbMode.Visible = Val(SamplePlayerData(WindowID, 56))
            tbbStop.Visible = Val(SamplePlayerData(WindowID, 57))
            tbbOutput.Visible = Val(SamplePlayerData(WindowID, 58))

            ctmtb1EditButtonTextMode.Checked = Val(SamplePlayerData(WindowID, 85))

            ' The four play mode items are cleared and then only the one matching slot 89 is
            ' ticked; a value outside 0 to 3 leaves none ticked.
            ctmPlayModeInstant.Checked = False
            ctmPlayModeQueue.Checked = False
            ctmPlayModeRandom.Checked = False
            ctmPlayModeSelect.Checked = False
            If SamplePlayerData(WindowID, 89) = 0 Then
                ctmPlayModeInstant.Checked = True
            ElseIf SamplePlayerData(WindowID, 89) = 1 Then
                ctmPlayModeQueue.Checked = True
            ElseIf SamplePlayerData(WindowID, 89) = 2 Then
                ctmPlayModeRandom.Checked = True
            ElseIf SamplePlayerData(WindowID, 89) = 3 Then
                ctmPlayModeSelect.Checked = True
            End If

            ' Bank menu items line up with bank indexes, so only the item whose position equals
            ' slot 6 is ticked; a negative index ticks none.
            For X = 0 To ctmtb1Bank.MenuItems.Count - 1
                If SamplePlayerData(WindowID, 6) = X Then
                    ctmtb1Bank.MenuItems(X).Checked = True
                Else
                    ctmtb1Bank.MenuItems(X).Checked = False
                End If
            Next X

            For X = 0 To ctmtb1Width.MenuItems.Count - 1
                ' Menu item X stands for a width of X + 1, e.g. the third item for width 3;
                ' AndAlso stops the array lookup when there are no banks or the index is negative.
                If Setting(71) <> 0 AndAlso SamplePlayerData(WindowID, 6) >= 0 AndAlso SampleBankWidth(SamplePlayerData(WindowID, 6)) = X + 1 Then
                    ctmtb1Width.MenuItems(X).Checked = True
                Else
                    ctmtb1Width.MenuItems(X).Checked = False
                End If
            Next X

            For X = 0 To ctmtb1Height.MenuItems.Count - 1
                If Setting(71) <> 0 AndAlso SamplePlayerData(WindowID, 6) >= 0 AndAlso SampleBankHeight(SamplePlayerData(WindowID, 6)) = X + 1 Then
                    ctmtb1Height.MenuItems(X).Checked = True
                Else
                    ctmtb1Height.MenuItems(X).Checked = False
                End If
            Next X

            ' Output slots 0 to 9 map to the items ctmOutput1 to ctmOutput10.
            ctmOutput1.Checked = False
            ctmOutput2.Checked = False
            ctmOutput3.Checked = False
            ctmOutput4.Checked = False
            ctmOutput5.Checked = False
            ctmOutput6.Checked = False
            ctmOutput7.Checked = False
            ctmOutput8.Checked = False
            ctmOutput9.Checked = False
            ctmOutput10.Checked = False
            If SamplePlayerData(WindowID, 93) = 0 Then
                ctmOutput1.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 1 Then
                ctmOutput2.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 2 Then
                ctmOutput3.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 3 Then
                ctmOutput4.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 4 Then
                ctmOutput5.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 5 Then
                ctmOutput6.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 6 Then
                ctmOutput7.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 7 Then
                ctmOutput8.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 8 Then
                ctmOutput9.Checked = True
            ElseIf SamplePlayerData(WindowID, 93) = 9 Then
                ctmOutput10.Checked = True
            End If

            tb1.Visible = True

        End If

        ' The layout is rebuilt, which also redraws the sample bank and VU meters, only when the
        ' toolbar's height or visibility differs from before the update.
        If TBH <> tb1.Height Or TB <> tb1.Visible Then
            PositionAndSizeObjects()
        End If

    End Sub

End Class
