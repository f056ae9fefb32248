Option Strict Off
Option Explicit On

Partial Public Class frmSamplePlayer
	Inherits System.Windows.Forms.Form
	
    ' contains buttons used to assign samples

    ' contains volume sliders for each sample bank

    ' topic to show help for

    Private Sub ctmSampleClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSampleClearAll.Click

        Dim Result As MsgBoxResult
        Dim Col As Integer
        Dim Row As Integer

        ' check if we are allowed to clear samples from sample players
        If User.CheckAccess(65, "clear Sample's from a Sample Player") = False Then Exit Sub

        ' check if any Sample's are still playing, since deleting a Sample thats currently playing causes while bad things
        If SampleControl.CheckForPlayingSamples(SamplePlayerData(WindowID, 6)) = True Then
            Info.QueueMessage("You can't clear the Sample Bank until all Sample's have finished playing", 955)
            Exit Sub
        End If

        ' get user to confirm the request
        Result = MsgBox("Clear all Sample's from this Sample Bank?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Clear all")

        ' if user asks to delete
        If Result = MsgBoxResult.Yes Then

            ' The column and row bounds come from SampleFile. SampleName must be at least as large
            ' in those dimensions, and only the bank in setting 6 is emptied.
            For Col = 0 To SampleFile.GetUpperBound(1)
                For Row = 0 To SampleFile.GetUpperBound(2)
                    SampleFile(SamplePlayerData(WindowID, 6), Col, Row) = ""
                    SampleName(SamplePlayerData(WindowID, 6), Col, Row) = ""
                Next
            Next

            ' update text displayed on the Sample's
            UpdateSampleText()
            ' The colours are refreshed after the text, so both reflect the emptied cells before
            ' other computers are told.
            SetAllSampleColours()

            ' notify other computers of change
            Command.SendToAll("sampleplayer", "SAMPLECLEARED", SamplePlayerData(WindowID, 6), WindowID)

        Else
            ' Reached only when the user answers No. Nothing is cleared or sent.
            Info.QueueMessage("Sample Bank not cleared", 952)
        End If

    End Sub


    Private Sub ctmSampleClear_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleClear.Popup

        Dim SampleBankRow As Integer
        Dim SampleBankCol As Integer
        Dim SampleBankID As Integer

        SampleBankID = modModule1.Processor.GetContextIndex(sender, Sample)

        SampleBankCol = BankCol(SampleBankID)
        SampleBankRow = BankRow(SampleBankID)

        ' The stored column and row are zero-based, so the menu shows them plus one. For example,
        ' column 0, row 2 reads "Sample 1, 3".
        ctmSampleClearSample.Text = "Sample " & SampleBankCol + 1 & ", " & SampleBankRow + 1
        ctmSampleClearRow.Text = "Row " & SampleBankRow + 1
        ctmSampleClearColumn.Text = "Column " & SampleBankCol + 1

    End Sub


    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click

        ' check if we can change the style of a player window
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' check if were too big already 
        If SamplePlayerData(WindowID, 95) >= FontMax Then Exit Sub

        ' The limit is checked before the step, so a size just under FontMax still grows by a full
        ' FontMove and can end past FontMax.
        modModule1.SamplePlayerData(WindowID, 95) = modModule1.SamplePlayerData(WindowID, 95) + FontMove
        ' SetUp runs before PositionAndSizeObjects, so the layout is worked out with the new font
        ' setting.
        SetUp()

        PositionAndSizeObjects()

    End Sub


    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click

        ' check if we can change the style of a player window
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' check if were too small already 
        If SamplePlayerData(WindowID, 95) <= FontMin Then Exit Sub

        modModule1.SamplePlayerData(WindowID, 95) = modModule1.SamplePlayerData(WindowID, 95) - FontMove
        SetUp()

        PositionAndSizeObjects()

    End Sub


    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click

        ' check if we can change the style of a player window
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' The default is written directly, without checking FontMin or FontMax.
        modModule1.SamplePlayerData(WindowID, 95) = modModule1.SamplePlayerDataDef(95)
        SetUp()

        PositionAndSizeObjects()

    End Sub


    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click

        ' check if we can change the style of a player window
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub

        ' Any stored value other than 1, including an unexpected one, turns bold on.
        If SamplePlayerData(WindowID, 96) = Int(1) Then
            SamplePlayerData(WindowID, 96) = Int(0)
        Else
            SamplePlayerData(WindowID, 96) = Int(1)
        End If
        SetUp()

        PositionAndSizeObjects()

    End Sub


    Private Sub tab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab1.SelectedIndexChanged

        ' Keeps the access check from firing while the form sets up its own tabs.
        If FormLoading = True Then Exit Sub

        If tab1.SelectedIndex = 1 AndAlso User.CheckAccess(64, "access the Sample Player Settings") = False Then
            ' Setting SelectedIndex raises this event again. With index 0 the first test is false,
            ' so it does not loop.
            tab1.SelectedIndex = 0
            Exit Sub
        End If

    End Sub


    Private Sub chkExtendMediaSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtendMediaSearch.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' update status
        SamplePlayerData(WindowID, 49) = Val(chkExtendMediaSearch.Checked)

    End Sub


    Private Sub chkCheckSamples_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckSamples.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' update status
        SamplePlayerData(WindowID, 59) = Val(chkCheckSamples.Checked)

    End Sub


    Private Sub chkShowToolBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowToolBar.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        '  hide or show the player
        modModule1.SamplePlayerData(WindowID, 86) = Val(chkShowToolBar.Checked)
        ' The tool bar is redrawn only after setting 86 is stored, because UpdateToolBar follows
        ' the new value.
        UpdateToolBar()

    End Sub


    Private Sub chkDisplayShowSampleIDs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayShowSampleIDs.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' update status
        SamplePlayerData(WindowID, 7) = Val(chkDisplayShowSampleIDs.Checked)
        ' The bank is redrawn after setting 7 changes so the sample IDs appear or disappear at
        ' once.
        DrawSampleBank()

    End Sub


    Private Sub chkDisplayShowColumnIDs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayShowColumnIDs.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' update status
        SamplePlayerData(WindowID, 8) = Val(chkDisplayShowColumnIDs.Checked)
        DrawSampleBank()

    End Sub


    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' update status
        modModule1.SamplePlayerData(WindowID, 94) = Int(chkActiveAssignments.Checked)

    End Sub


    Private Sub cmbVolumeMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVolumeMode.SelectedIndexChanged

        ' exit if form is loading, to avoid triggering this code
        If FormLoading = True Then Exit Sub

        ' change volume mode
        modModule1.SamplePlayerData(WindowID, 87) = cmbVolumeMode.SelectedIndex
        ' The stored value is the list index, so the order of cmbVolumeMode's items fixes what
        ' each mode number means.
        DrawSampleBank()

    End Sub


    ''  form events

    Private Sub ctmVolumeSetAllToMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmVolumeSetAllToMax.Click

        Dim Row As Integer

        For Row = 0 To tbVolume.GetUpperBound(0)
            ' Only sliders up to the bank height plus one are set. For example, a height of 4 sets
            ' rows 0 to 5. 100 must lie within each slider's Minimum to Maximum, or setting Value
            ' throws.
            If Row <= SampleBankHeight(SamplePlayerData(WindowID, 6)) + 1 Then
                tbVolume(Row).Value = 100
            End If
        Next

    End Sub


    Private Sub tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab1.Click

        ' dummy code, used to set focus to the form so that mouse scroll wheel events are picked up correctly
        Me.Focus()

    End Sub


    Private Sub tb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb1.Click

        ' dummy code, used to set focus to the form so that mouse scroll wheel events are picked up correctly
        Me.Focus()

    End Sub


    ''  help system


    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click

        ' HelpTopicID holds the topic of the last control pressed. If no MouseDown handler has run
        ' yet, it is still 0.
        UserHelp.ShowHelp(HelpTopicID)

    End Sub


    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click

        UserHelp.ShowHelp(101)

    End Sub


    Private Sub ctmSamplePlayerHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSamplePlayerHelp.Click

        UserHelp.ShowHelp(501)

    End Sub


    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click

        UserHelp.ShowHelp(102)

    End Sub


    ''' <summary>
    ''' MouseDown only records the topic. The help itself opens when the context menu's help item is
    ''' clicked.
    ''' </summary>
    Private Sub tabSettings_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles tabSettings.MouseDown

        HelpTopicID = 104

    End Sub

    Private Sub gbKeyboard_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbKeyboard.MouseDown

        HelpTopicID = 103

    End Sub

    Private Sub gbErrorChecking_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbErrorChecking.MouseDown

        HelpTopicID = 106

    End Sub

    Private Sub gbDisplay_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbDisplay.MouseDown

        HelpTopicID = 108

    End Sub

    Private Sub gbVolume_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles gbVolume.MouseDown

        HelpTopicID = 107

    End Sub


    Private Sub ctmPlayModeHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmPlayModeHelp.Click

        UserHelp.ShowHelp(249)

    End Sub


    Private Sub ctmOutputHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmOutputHelp.Click

        UserHelp.ShowHelp(251)

    End Sub


    Private Sub ctmSampleIDsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSampleIDsHelp.Click

        UserHelp.ShowHelp(252)

    End Sub


    Private Sub ctmColumnSelectorsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsHelp.Click

        UserHelp.ShowHelp(250)

    End Sub


    Private Sub ctmSampleHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSampleHelp.Click

        UserHelp.ShowHelp(254)

    End Sub


    Private Sub ctmVolumeHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmVolumeHelp.Click

        UserHelp.ShowHelp(255)

    End Sub


    ''' <summary>
    ''' The controls use the same topics as their group boxes, so help matches whichever part of a
    ''' group is pressed.
    ''' </summary>
    Private Sub chkActiveAssignments_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown

        HelpTopicID = 103

    End Sub

    Private Sub chkDisplayShowSampleIDs_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkDisplayShowSampleIDs.MouseDown

        HelpTopicID = 108

    End Sub

    Private Sub chkDisplayShowColumnIDs_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkDisplayShowColumnIDs.MouseDown

        HelpTopicID = 108

    End Sub

    Private Sub chkShowToolBar_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkShowToolBar.MouseDown

        HelpTopicID = 108

    End Sub

    Private Sub chkCheckSamples_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkCheckSamples.MouseDown

        HelpTopicID = 106

    End Sub

    Private Sub chkExtendMediaSearch_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkExtendMediaSearch.MouseDown

        HelpTopicID = 106

    End Sub

    Private Sub cmbVolumeMode_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmbVolumeMode.MouseDown

        HelpTopicID = 107

    End Sub


    ''  utilities

    Private Function IncrementSetting(ByVal SettingID As Integer)

        ' increment the subject property that was right clicked on, and limit to min and max
        modModule1.SamplePlayerData(WindowID, SettingID) = modModule1.SamplePlayerData(WindowID, SettingID) + 1
        ' Values past the maximum wrap to the minimum. For example, with min 0 and max 3, a value
        ' of 3 becomes 0. There is no lower check, and the function returns nothing.
        If modModule1.SamplePlayerData(WindowID, SettingID) > modModule1.SamplePlayerDataMax(SettingID) Then modModule1.SamplePlayerData(WindowID, SettingID) = modModule1.SamplePlayerDataMin(SettingID)

    End Function


    Private Sub SetHowManyPlayersPlaying()

        ' get player count, store it, update status bar to reflect this
        Dim PlayersPlaying As Integer
        Dim PlayerCtlID As Integer

        PlayersPlaying = 0
        ' The bound is inclusive, so players 0 through MediaPlayerUBound are all counted.
        For PlayerCtlID = 0 To MediaPlayerUBound
            If Media1.GetPlayerStatus(PlayerCtlID) = SoundPlaying Then PlayersPlaying = PlayersPlaying + 1
        Next PlayerCtlID
        ' Stored in setting 45 so QueueControl can test whether the window is idle.
        SamplePlayerData(WindowID, 45) = PlayersPlaying

    End Sub


    Private Sub QueueControl()

        Dim PlayButtonID As Integer
        Dim SampleBankID As Integer

        ' check if the queue control is enabled, and answer accordingly
        If SamplePlayerData(WindowID, 89) = 1 Then
            PlayButtonID = FirstSelectedSampleBankID()
            SampleBankID = FirstSelectedSampleID()
            ' A negative ID means nothing is selected. Setting 45 must be zero, so a queued sample
            ' starts only when no player of this window is sounding. It relies on
            ' SetHowManyPlayersPlaying having refreshed that count.
            If PlayButtonID >= 0 And SampleBankID >= 0 And SamplePlayerData(WindowID, 45) = 0 Then
                PlaySample(PlayButtonID, SampleBankID)
                ' Clearing the selection after playing lets the next call pick up the next
                ' selected sample rather than the same one.
                SetSampleSelectState(PlayButtonID, SampleBankID, False)
                UpdateSampleText()
                UpdateStatusBar()
            End If
        End If

    End Sub

    Private Sub ctmSamplePlayerDefaultSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSamplePlayerDefaultSize.Click

        ' check if we're allowed to resize and or maximize / minimize playerwindows
        If User.CheckAccess(47, "resize, minimize or maximize a Sample Player Window") = False Then Exit Sub

        ' set the default size
        Me.Width = SamplePlayerDataDef(4)
        Me.Height = SamplePlayerDataDef(5)

    End Sub


    Private Sub ctmSamplePlayerCreateCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSamplePlayerCreateCopy.Click

        ' Shadows the WindowID field for the rest of this method, including the Catch block. Use
        ' Me.WindowID to reach this window's own row.
        Dim WindowID As Integer
        Dim SettingID As Integer

        ' check if we're allowed to create a copy of a Sample Player
        If User.CheckAccess(107, "create a copy of a Sample Player") = False Then Exit Sub

        ' check if we can open another player window
        If Window.MaxSamplePlayersReached(True) = True Then Exit Sub
        If Edition.MaxSamplePlayersReached(True) = True Then Exit Sub

        ' loop over each of the Sample Player windows
        Try
            For WindowID = 0 To SamplePlayer.GetUpperBound(0)

                ' check if a Sample Player window is open
                If Window.IsSamplePlayerOpen(WindowID) = False Then

                    ' open a Sample Player window
                    For SettingID = 0 To SamplePlayerData.GetUpperBound(1)
                        ' The local WindowID shadows the form's field, so Me.WindowID is this
                        ' window's row and WindowID is the free slot being filled. Every setting
                        ' column is copied, so the new window starts with this window's bank, font
                        ' and display choices.
                        SamplePlayerData(WindowID, SettingID) = SamplePlayerData(Me.WindowID, SettingID)
                    Next SettingID

                    ' set a few important settings before showing the window
                    SamplePlayer(WindowID).Show()
                    ' WindowState is set after Show, so a copy whose slot was last minimised or
                    ' maximised appears at normal size.
                    SamplePlayer(WindowID).WindowState = System.Windows.Forms.FormWindowState.Normal

                    ' Runs only after the new window is shown and its settings are copied.
                    KeyControl.ReReserveKeys()

                    ' Leaving after the first closed slot means one click opens exactly one copy.
                    ' If every slot is open, the loop ends without opening anything.
                    Exit Sub

                End If

            Next WindowID

        Catch ex As Exception

            DebugControl.LogError("Not enough memory to open another Sample Player", 155)
            ' Here WindowID is still the loop variable, so the window hidden is the slot that was
            ' being opened, not this one.
            SamplePlayer(WindowID).Hide()

        End Try

    End Sub

End Class
