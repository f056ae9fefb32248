Option Strict Off
Option Explicit On
Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

    'This line effectively contains the number of this playlist window. i.e. Playlist 1 contains this value as 0, Playlist 2 contains this value as 1.

    Private Sub UpdateGlobalVariables()
        ' A hidden window keeps its last stored values.
        If Visible = False Then Exit Sub
        PlaylistData(WindowID, 0) = Int(WindowState)
        ' Position and size are stored only in the Normal state, so a minimised or maximised
        ' window does not overwrite the bounds it restores to.
        If WindowState = 0 Then
            PlaylistData(WindowID, 1) = Top
            PlaylistData(WindowID, 2) = Left
            PlaylistData(WindowID, 3) = Width
            PlaylistData(WindowID, 4) = Height
        End If
    End Sub

    Private Sub RefreshPlay()
        Dim myNow As Date
        Dim TimeToPlay As String
        Dim NextRowID As Integer
        Dim Direction As Integer
        Dim I As Integer
        Dim TempDouble As Object
        If lvwList.Items.Count > 0 Then
            TempDouble = Setting(205)
            NextRowID = -1
            'work out the direction of the list
            Direction = PlaylistData(WindowID, 73)
            ' Only advance styles 1 and 3 get start times, walking down or up the list; every
            ' other style falls through to the branch that blanks column 2 with "-".
            If Direction = 1 Then
                ' Rotate from the TOP
                NextRowID = 0
            ElseIf Direction = 3 Then
                ' Rotate from the bottom
                NextRowID = lvwList.Items.Count - 1
            End If
            If NextRowID >= 0 Then
                Do
                    'Find out when the next track should start playing
                    myNow = Now.AddMilliseconds(TempDouble)   'Position to the second in time
                    'If the user is using military time then display accordingly
                    If Setting(5) = 0 Then
                        TimeToPlay = Format(myNow, "h:mm:ss tt")
                    Else
                        TimeToPlay = Format(myNow, "HH:mm:ss")
                    End If
                    'set the +/- symbol in its normal state (no -'s printed)
                    If Setting(206) < 0 Or Setting(204) = 0 Then
                        TimeToPlay = TimeToPlay & " +/-"
                    Else
                        'set the non setting based symbol, i.e the future startage feature
                        If PlayerData(Setting(206), 34) < 0 Or PlayerData(Setting(206), 36) < 0 Then
                            TimeToPlay = TimeToPlay & "+/-"
                        End If
                    End If

                    'Update the time we expect the media to start playing.
                    If lvwList.Items.Item(NextRowID).SubItems(2).Text <> TimeToPlay Then
                        lvwList.Items.Item(NextRowID).SubItems(2).Text = TimeToPlay
                    End If

                    ' Column 3 is parsed with format PlaylistData column 71, the same format
                    ' PopulateDuration writes it in; if the two differ, start times are computed
                    ' from misread durations.
                    TempDouble = TempDouble + Processor.TimeToMS(CStr(lvwList.Items.Item(NextRowID).SubItems(3).Text), PlaylistData(WindowID, 71))
                    If Direction = 1 Then
                        NextRowID = NextRowID + 1
                    Else
                        NextRowID = NextRowID - 1
                    End If
                Loop Until NextRowID < 0 Or NextRowID > lvwList.Items.Count - 1
            Else
                For I = 0 To lvwList.Items.Count - 1
                    If lvwList.Items.Item(I).SubItems(2).Text <> "-" Then
                        lvwList.Items.Item(I).SubItems(2).Text = "-"
                    End If
                Next I
            End If
        End If
    End Sub
    Private Sub PopulateAllDBFields()
        Dim I As Integer
        If lvwList.Items.Count > 0 Then
            Proc.Show("Populating fields of Playlist " & (WindowID + 1) & " from database")
            For I = 0 To lvwList.Items.Count - 1
                Proc.Progress("Populating fields of Playlist " & (WindowID + 1) & " from database", lvwList.Items.Count - 1, I)
                ' DoEvents keeps the window responsive while each row is filled from the database.
                System.Windows.Forms.Application.DoEvents()
                If I <= lvwList.Items.Count - 1 Then DataBase.PopulateListViewRow(lvwList, I)
            Next
            Proc.Hide("Populating fields of Playlist " & (WindowID + 1) & " from database")
        End If
    End Sub
    'Set the text of the button so that the user can identify what it is
    Private Sub SetButtonText(ByVal Tbb As System.Windows.Forms.ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)
        Dim Mode As Integer
        Dim Key As Integer
        Dim KeyName As String
        Mode = PlaylistData(WindowID, ModeSettingID)
        Key = PlaylistData(WindowID, KeySettingID)
        KeyName = KeyControl.GetEnglishDescription(Key)
        ' Mode 0 clears the caption, 1 keeps it, 2 replaces it with the key name, and any other
        ' value appends the key, for example "Remove" becomes "Remove (Del)", or shows the key
        ' alone if there is no caption.
        If Mode = 0 Then
            Tbb.Text = Nothing
        ElseIf Mode = 1 Then 'Display button text only
        ElseIf Mode = 2 Then
            Tbb.Text = KeyName
        Else
            If Len(Tbb.Text) > 0 Then
                Tbb.Text = Tbb.Text & " (" & KeyName & ")"
            Else
                Tbb.Text = KeyName
            End If
        End If
        If Len(KeyName) > 0 Then Tbb.ToolTipText = Tbb.ToolTipText & " (" & KeyName & ")"
    End Sub
    Private Sub UpdateToolBar()
        Dim PreviousHeight As Integer
        Dim PreviousVisible As Boolean
        'store the state of the toolbar (so we know what to update the rest of the screen)
        PreviousVisible = tb1.Visible
        ' and its height
        PreviousHeight = tb1.Height
        ' Hidden first, it is shown again only when column 64 enables the toolbar, so a disabled
        ' toolbar always ends up hidden.
        tb1.Visible = False

        If PlaylistData(WindowID, 64) <> 0 Then
            If PlaylistData(WindowID, 52) = 0 Then
                tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
            Else
                tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Normal
            End If
            tb1.Wrappable = (Val(PlaylistData(WindowID, 13)) <> 0)
            ctmtb1Wrappable.Checked = tb1.Wrappable

            'Populate the toolbar
            tbbRemove.ToolTipText = "Remove items from list"
            tbbTop.ToolTipText = "Move selected item(s) to top of list"
            tbbBottom.ToolTipText = "Move selected item(s) to bottom of list"
            tbbUp.ToolTipText = "Move selected item(s) up"
            tbbDown.ToolTipText = "Move selected item(s) down"
            tbbAdvanceStyle.ToolTipText = "Playlist advance style"

            ' Each caption and tooltip is reset before SetButtonText runs, because that call
            ' appends the key name; without the reset, every refresh would add another " (key)"
            ' suffix.
            tbbRemove.Text = "Remove"
            SetButtonText(tbbRemove, 100, 90)
            tbbTop.Text = "Top"
            SetButtonText(tbbTop, 101, 91)
            tbbBottom.Text = "Bottom"
            SetButtonText(tbbBottom, 102, 92)
            tbbUp.Text = "Up"
            SetButtonText(tbbUp, 103, 93)
            tbbDown.Text = "Down"
            SetButtonText(tbbDown, 104, 94)

            If PlaylistData(WindowID, 73) = 0 Then
                tbbAdvanceStyle.Text = "Top"
            ElseIf PlaylistData(WindowID, 73) = 1 Then
                tbbAdvanceStyle.Text = "Top / remove"
            ElseIf PlaylistData(WindowID, 73) = 2 Then
                tbbAdvanceStyle.Text = "Bottom"
            ElseIf PlaylistData(WindowID, 73) = 3 Then
                tbbAdvanceStyle.Text = "Bottom / remove"
            ElseIf PlaylistData(WindowID, 73) = 4 Then
                tbbAdvanceStyle.Text = "Selected"
            ElseIf PlaylistData(WindowID, 73) = 5 Then
                tbbAdvanceStyle.Text = "Selected / remove"
            ElseIf PlaylistData(WindowID, 73) = 6 Then
                tbbAdvanceStyle.Text = "Random"
            Else
                tbbAdvanceStyle.Text = "Random / remove"
            End If
            SetButtonText(tbbAdvanceStyle, 105, 95)

            tbbRemove.Visible = (Val(PlaylistData(WindowID, 53)) <> 0)
            tbbTop.Visible = (Val(PlaylistData(WindowID, 60)) <> 0)
            tbbBottom.Visible = (Val(PlaylistData(WindowID, 61)) <> 0)
            tbbUp.Visible = (Val(PlaylistData(WindowID, 62)) <> 0)
            tbbDown.Visible = (Val(PlaylistData(WindowID, 63)) <> 0)

            ctmtb1EditButtonTextMode.Checked = (Val(PlaylistData(WindowID, 52)) <> 0)

            'update the advance settings menu items to display the correct ticks
            ctmAdvanceStyleTop.Checked = False
            ctmAdvanceStyleTopRemove.Checked = False
            ctmAdvanceStyleBottom.Checked = False
            ctmAdvanceStyleBottomRemove.Checked = False
            ctmAdvanceStyleSelected.Checked = False
            ctmAdvanceStyleSelectedRemove.Checked = False
            ctmAdvanceStyleRandom.Checked = False
            ctmAdvanceStyleRandomRemove.Checked = False
            If PlaylistData(WindowID, 73) = 0 Then
                ctmAdvanceStyleTop.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 1 Then
                ctmAdvanceStyleTopRemove.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 2 Then
                ctmAdvanceStyleBottom.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 3 Then
                ctmAdvanceStyleBottomRemove.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 4 Then
                ctmAdvanceStyleSelected.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 5 Then
                ctmAdvanceStyleSelectedRemove.Checked = True
            ElseIf PlaylistData(WindowID, 73) = 6 Then
                ctmAdvanceStyleRandom.Checked = True
            Else
                ctmAdvanceStyleRandomRemove.Checked = True
            End If

            tb1.Visible = True
        End If
        'check to see if the toolbar is now displayed (which affects the display of
        'the list viewer), if it is then position the list viewer to the proper place.
        If tb1.Height <> PreviousHeight Or tb1.Visible <> PreviousVisible Then PositionAndSizeObjects()
    End Sub
    Private Sub ResetPlaylistColours()
        Dim RowID As Integer
        If lvwList.Items.Count > 0 Then
            For RowID = 0 To lvwList.Items.Count - 1
                ListViewControl.RowForeColour(lvwList, RowID, NormalColour)
            Next
        End If
    End Sub
    Private Sub SetPlaylistColours()
        ' Colours are reset first, so a row that is no longer a duplicate or missing loses its old
        ' colour; each check runs only while its mode column is below 2.
        Call ResetPlaylistColours()
        If PlaylistData(WindowID, 57) < 2 Then
            Call CheckDuplicates()
        End If
        If PlaylistData(WindowID, 58) < 2 Then
            Call CheckMissingMedia()
        End If
    End Sub
    Private Sub ActiveText()
        Dim Title As String
        'If this playlist is active, put its title in greater than less than, else, put it in brackets.
        If Setting(31) = WindowID Then ' ActivePlaylist = this window
            ' With WindowID 0 active, the title reads "< 1, Playlist >".
            Title = "< " & (WindowID + 1) & ", Playlist >"
        Else
            Title = (WindowID + 1) & ", Playlist"
        End If
        ' Only assigned when it differs, since this runs on every refresh.
        If Title <> Me.Text Then
            Me.Text = Title
        End If
    End Sub
    Private Sub RefreshPlaylistMedia()
        'Refresh the format of the items under the 'Media column'
        Dim I As Integer
        Proc.Show("Refreshing Media column on Playlist " & (WindowID + 1))
        If lvwList.Items.Count > 0 Then
            For I = 0 To lvwList.Items.Count - 1
                ' The display text is rebuilt each time from the full path in column 1, so
                ' repeated refreshes never format an already formatted name.
                lvwList.Items.Item(I).Text = Processor.PathFormat(CStr(lvwList.Items.Item(I).SubItems(1).Text), PlaylistData(WindowID, 56), PlaylistData(WindowID, 54), True, PlaylistData(WindowID, 55))
            Next
        End If
        Proc.Hide("Refreshing Media column on Playlist " & (WindowID + 1))
    End Sub
    Private Sub PopulateDuration(ByVal RowID As Integer) 'populates the duration column of the playlist window with just durations
        Dim MediaDuration As Integer
        ' An empty, zero or non-numeric duration is fetched from the media and saved back to the
        ' database in milliseconds.
        If Val(CStr(lvwList.Items.Item(RowID).SubItems(3).Text)) < 1 Then
            'Set the new duration in milliseconds
            MediaDuration = Me.GetMediaDuration(CStr(lvwList.Items.Item(RowID).SubItems(1).Text))
            lvwList.Items.Item(RowID).SubItems(3).Text = Processor.MSToTime(MediaDuration, PlaylistData(WindowID, 70), PlaylistData(WindowID, 71))
            DataBase.Write(CStr(lvwList.Items.Item(RowID).SubItems(1).Text), "duration", Str(MediaDuration))
        ElseIf InStr(CStr(lvwList.Items.Item(RowID).SubItems(3).Text), ":") = 0 Then 'if the duration is not in old update it to be
            lvwList.Items.Item(RowID).SubItems(3).Text = Processor.MSToTime(CInt(Val(CStr(lvwList.Items.Item(RowID).SubItems(3).Text))), PlaylistData(WindowID, 70), PlaylistData(WindowID, 71))
        End If
    End Sub
    Private Sub RefreshPlaylistDuration()
        Dim I As Integer
        ' DoEvents in the loop below can trigger another refresh, so this flag makes that nested
        ' call return at once and not restart the walk over the same rows.
        If RefreshingDuration Then Exit Sub
        RefreshingDuration = True
        If lvwList.Items.Count > 0 Then
            Proc.Show("Populating duration field of Playlist " & (WindowID + 1))
            For I = 0 To lvwList.Items.Count - 1
                Proc.Progress("Populating duration field of Playlist " & (WindowID + 1), lvwList.Items.Count - 1, I)
                System.Windows.Forms.Application.DoEvents()
                ' The For bound is evaluated only once, but DoEvents can let rows be removed
                ' mid-loop, so each index is re-checked against the current count before it is
                ' used.
                If I <= lvwList.Items.Count - 1 Then    'Do this as if the file is on a network this function takes a while,
                    ' The column is cleared so the database value is loaded fresh, and
                    ' PopulateDuration then reads the media only if that left it empty.
                    lvwList.Items.Item(I).SubItems(3).Text = ""
                    DataBase.PopulateSpecificColumnInListViewRow(lvwList, I, 3)   'if it is the last round and you remove an item this condition prevents an error.
                    Call PopulateDuration(I)
                End If
            Next
            Proc.Hide("Populating duration field of Playlist " & (WindowID + 1))
        End If
        RefreshingDuration = False
    End Sub
    Private Sub PositionAndSizeObjects()
        Dim SegmentsHeight As Integer
        'define the general segments of this window to allow for seperation
        SegmentsHeight = sb1.Height + sb3.Height + 12
        Dim ToolBarHeight As Integer
        If PlaylistData(WindowID, 64) <> 0 Then
            'Set the toolbar to be the default height
            ToolBarHeight = tb1.Height
        Else
            ToolBarHeight = 0
        End If
        tc1.Width = Me.Width - 24
        tc1.Height = Me.Height - 46
        tabSettings.Width = tc1.Width - 24
        tabSettings.Height = tc1.Height - 40

        gbError.Width = tabSettings.Width - 24
        gbError.Height = tabSettings.Height - 48
        gbUser.Width = gbError.Width
        gbUser.Height = gbError.Height
        gbDisplay.Width = gbError.Width
        gbDisplay.Height = gbError.Height
        gbKeyboard.Width = gbError.Width
        gbKeyboard.Height = gbError.Height
        cmbRemoveMode.Width = gbError.Width - 32
        cmbMissingMediaMode.Width = cmbRemoveMode.Width
        chkPeriodcallyCheckForMissingMedia.Width = cmbRemoveMode.Width
        chkConfirmClearList.Width = cmbRemoveMode.Width
        chkShowToolBar.Width = cmbRemoveMode.Width
        chkActiveAssignments.Width = cmbRemoveMode.Width

        ' The list starts just below the toolbar, or at the top when column 64 turns the toolbar
        ' off.
        lvwList.Top = ToolBarHeight
        lvwList.Width = tc1.Width - 24

        ' With both status bars 22 high, tc1 400 high and a toolbar 28 high, the list gets 400 -
        ' 56 - 28 - 24 = 292.
        lvwList.Height = tc1.Height - SegmentsHeight - ToolBarHeight - 24
    End Sub
    Private Sub UpdateStatusBar()
        'update the list name
        Dim TotalDuration As Object
        Dim SelectedDuration As Object
        Dim Duration As Integer
        Dim I As Integer
        If Len(PlaylistData(WindowID, 67)) = 0 Then
            sbpListName.Text = "[ Playlist " & (WindowID + 1) & " ]"
        Else
            sbpListName.Text = PlaylistData(WindowID, 67)
        End If
        Dim Selected As Integer
        Dim SelectedString As String
        If lvwList.Items.Count = 0 Then
            sbpItems.Text = "No items"
        Else
            Selected = lvwList.SelectedItems.Count
            ' Format with "#,#,#" gives an empty string for zero, so zero is written out by hand;
            ' the total is never zero here.
            If Selected = 0 Then
                SelectedString = "0"
            Else
                SelectedString = Format(Selected, "#,#,#")
            End If
            sbpItems.Text = SelectedString & " / " & Format(lvwList.Items.Count, "#,#,#")
        End If
        'Get the total duration of the list
        TotalDuration = 0
        SelectedDuration = 0
        If lvwList.Items.Count > 0 Then
            For I = 0 To lvwList.Items.Count - 1
                Duration = Processor.TimeToMS(CStr(lvwList.Items.Item(I).SubItems(3).Text), PlaylistData(WindowID, 71))
                If lvwList.Items.Item(I).Selected = True Then
                    SelectedDuration = SelectedDuration + Duration
                End If
                TotalDuration = TotalDuration + Duration
            Next I
        End If
        ' Column 14 holds the whole list's duration in milliseconds, summed with the parse format
        ' from column 71 but shown with columns 68 and 69.
        PlaylistData(WindowID, 14) = TotalDuration
        'Put up the total duration of the list
        sbpTotalDuration.Text = Processor.MSToTime(SelectedDuration, PlaylistData(WindowID, 68), PlaylistData(WindowID, 69)) & " / " & Processor.MSToTime(TotalDuration, PlaylistData(WindowID, 68), PlaylistData(WindowID, 69))
    End Sub

#Region "Automatically Generated Code"
#End Region

End Class
