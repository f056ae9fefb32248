' Runs one playlist window. It applies the window's stored settings to its controls, processes
' commands queued for it, and adds files to its list. The form's position in the Playlist array
' gives its WindowID, which selects its row in PlaylistData and its PlaylistQueue, so Load must
' set WindowID before anything else reads them. Each time the form is shown, VisibleChanged calls
' BecomeVisible, which rebuilds the list from the stored settings and starts both timers.
' tmrDisplay takes one queued command per tick. tmrSecond refreshes playback state, saves the list
' and runs the periodic missing-media check. Closing is cancelled and the form only hides, so the
' same instance and its WindowID remain in use.
Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every setting in this window's PlaylistData row onto fonts, menu ticks and controls.
    ''' It rewrites every value it touches, so the menu handlers below change one slot and call it
    ''' again to re-apply everything. Each font size slot is paired with the style slot that follows
    ''' it.
    ''' </summary>
    Private Sub SetUp()
        ' SUB PLAYLIST: Prev
        Dim pf As New System.Drawing.Font("Arial", PlaylistData(WindowID, 6), CType(PlaylistData(WindowID, 7), System.Drawing.FontStyle), Drawing.GraphicsUnit.Point)
        sb1.Font = pf
        ' The status bar height follows the font size: a stored size of 10 gives a height of 22.
        sb1.Height = PlaylistData(WindowID, 6) + 12

        ' Only style value 1 (FontStyle.Bold) ticks the menu item, so a combined style such as 3
        ' (bold and italic) gives a bold font with the item unticked.
        If PlaylistData(WindowID, 7) = Int(1) Then
            ctmsb1FontBold.Checked = True
        Else
            ctmsb1FontBold.Checked = False
        End If

        Dim pf2 As New System.Drawing.Font("Arial", PlaylistData(WindowID, 8), CType(PlaylistData(WindowID, 9), System.Drawing.FontStyle), Drawing.GraphicsUnit.Point)
        tb1.Font = pf2
        If PlaylistData(WindowID, 9) = Int(1) Then
            ctmtb1FontBold.Checked = True
        Else
            ctmtb1FontBold.Checked = False
        End If

        ' SUB PLAYLIST:: Next
        Dim pf3 As New System.Drawing.Font("Arial", PlaylistData(WindowID, 10), CType(PlaylistData(WindowID, 11), System.Drawing.FontStyle), Drawing.GraphicsUnit.Point)
        sb3.Font = pf3
        sb3.Height = PlaylistData(WindowID, 10) + 12

        If PlaylistData(WindowID, 11) = Int(1) Then
            ctmsb3FontBold.Checked = True
        Else
            ctmsb3FontBold.Checked = False
        End If

        Dim plf As System.Drawing.Font
        plf = New System.Drawing.Font("Arial", PlaylistData(WindowID, 65), CType(PlaylistData(WindowID, 66), System.Drawing.FontStyle), Drawing.GraphicsUnit.Point)
        lvwList.Font = plf
        If PlaylistData(WindowID, 66) = Int(1) Then
            ctmListFontBold.Checked = True
        Else
            ctmListFontBold.Checked = False
        End If

        ' Val turns the stored value into a number, so any nonzero value, including -1, counts as
        ' on.
        chkConfirmClearList.Checked = Not (Val(PlaylistData(WindowID, 51)) = 0)
        chkActiveAssignments.Checked = Not (Val(PlaylistData(WindowID, 72)) = 0)

        ' All five items are cleared first so that exactly one ends up ticked. Values 0 to 3 in
        ' slot 54 map directly, and any other value, such as 5 or -1, selects All.
        ctmListFolderLevels0.Checked = False
        ctmListFolderLevels1.Checked = False
        ctmListFolderLevels2.Checked = False
        ctmListFolderLevels3.Checked = False
        ctmListFolderLevelsAll.Checked = False

        If PlaylistData(WindowID, 54) = 0 Then
            ctmListFolderLevels0.Checked = True
        ElseIf PlaylistData(WindowID, 54) = 1 Then
            ctmListFolderLevels1.Checked = True
        ElseIf PlaylistData(WindowID, 54) = 2 Then
            ctmListFolderLevels2.Checked = True
        ElseIf PlaylistData(WindowID, 54) = 3 Then
            ctmListFolderLevels3.Checked = True
        Else
            ctmListFolderLevelsAll.Checked = True
        End If

        If PlaylistData(WindowID, 55) = 0 Then
            ctmListFileExtension.Checked = False
        Else
            ctmListFileExtension.Checked = True
        End If

        If PlaylistData(WindowID, 56) = 0 Then
            ctmListShowDriveLetter.Checked = False
        Else
            ctmListShowDriveLetter.Checked = True
        End If

        ' The stored number is used directly as the combo index, so it must be -1 or within the
        ' combo's item range or the assignment throws.
        cmbRemoveMode.SelectedIndex = Val(PlaylistData(WindowID, 57))
        cmbMissingMediaMode.SelectedIndex = Val(PlaylistData(WindowID, 58))

        ' Index 2 only disables the periodic-check box; its ticked state is still loaded from slot
        ' 59, and tmrSecond reads slot 59 directly.
        If cmbMissingMediaMode.SelectedIndex = 2 Then
            chkPeriodcallyCheckForMissingMedia.Enabled = False
        Else
            chkPeriodcallyCheckForMissingMedia.Enabled = True
        End If

        chkPeriodcallyCheckForMissingMedia.Checked = Not (Val(PlaylistData(WindowID, 59)) = 0)

        ctmtb1ButtonsRemove.Checked = Not (Val(PlaylistData(WindowID, 53)) = 0)
        ctmtb1ButtonsTop.Checked = Not (Val(PlaylistData(WindowID, 60)) = 0)
        ctmtb1ButtonsBottom.Checked = Not (Val(PlaylistData(WindowID, 61)) = 0)
        ctmtb1ButtonsUp.Checked = Not (Val(PlaylistData(WindowID, 62)) = 0)
        ctmtb1ButtonsDown.Checked = Not (Val(PlaylistData(WindowID, 63)) = 0)
        chkShowToolBar.Checked = Not (Val(PlaylistData(WindowID, 64)) = 0)

        ' Same mapping as the list below: 0 ticks Never, 1 ticks the 60 option, and any other
        ' value ticks Always.
        ctmsb1ShowHourNever.Checked = False
        ctmsb1ShowHour60.Checked = False
        ctmsb1ShowHourAlways.Checked = False
        If PlaylistData(WindowID, 68) = 0 Then
            ctmsb1ShowHourNever.Checked = True
        ElseIf PlaylistData(WindowID, 68) = 1 Then
            ctmsb1ShowHour60.Checked = True
        Else
            ctmsb1ShowHourAlways.Checked = True
        End If
        ctmsb1ShowMS.Checked = Not (Val(PlaylistData(WindowID, 69)) = 0)

        ctmListShowHourNever.Checked = False
        ctmListShowHour60.Checked = False
        ctmListShowHourAlways.Checked = False
        If PlaylistData(WindowID, 70) = 0 Then
            ctmListShowHourNever.Checked = True
        ElseIf PlaylistData(WindowID, 70) = 1 Then
            ctmListShowHour60.Checked = True
        Else
            ctmListShowHourAlways.Checked = True
        End If
        ctmListShowMS.Checked = Not (Val(PlaylistData(WindowID, 71)) = 0)

    End Sub

    ''' <summary>
    ''' Setting e.Cancel first means the form is never disposed, even when the access check fails,
    ''' so the instance stays in the Playlist array and can be shown again.
    ''' </summary>
    Private Sub frmPlaylist_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = True

        If User.CheckAccess(59, "close a Playlist Window") = False Then Exit Sub

        Me.Hide()
        ' Setting(31) is cleared, and the active windows recomputed, only when this window was the
        ' one BecomeVisible recorded there.
        If Setting(31) = WindowID Then
            Setting(31) = -1
            Window.SetActiveWindows()
        End If

        ' With both timers off, no more commands are dequeued and the list is no longer saved each
        ' second while the window is hidden.
        tmrDisplay.Enabled = False
        tmrSecond.Enabled = False
        ' Commands still queued are dropped with the window, as Command.Send drops new ones:
        ' the quit waits until every queue is empty.
        PlaylistQueue(WindowID).Clear()
        KeyControl.ReReserveKeys()

        Command.SendToAll("player", "PLAYLISTCLOSED", CStr(WindowID), -1)

    End Sub

    ''' <summary>
    ''' FormLoading stays True for the whole rebuild, so the Resize handler skips its access check
    ''' while the stored state and size are restored below. CheckPlaylistSettings runs before SetUp
    ''' reads the slots, and the database columns are added before the list is loaded into them.
    ''' </summary>
    Private Sub BecomeVisible()
        FormLoading = True
        Window.CheckPlaylistSettings(WindowID)
        ListViewControl.AddDatabaseColumns(lvwList)
        SetUp()
        UpdateToolBar()
        PositionAndSizeObjects()
        LoadPlaylistFromString()
        RefreshPlaylistMedia()
        PopulateAllDBFields()
        RefreshPlaylistDuration()
        RefreshPlay()
        SetPlaylistColours()
        UpdateStatusBar()

        ' Slots 0 to 4 hold window state, top, left, width and height. The Point is built as (slot
        ' 2, slot 1), meaning x then y.
        Me.WindowState = PlaylistData(WindowID, 0)
        Me.Width = PlaylistData(WindowID, 3)
        Me.Height = PlaylistData(WindowID, 4)
        Me.Location = New System.Drawing.Point(PlaylistData(WindowID, 2), PlaylistData(WindowID, 1))

        ' This window becomes the one recorded in Setting(37) and Setting(31); Closing clears only
        ' Setting(31).
        Setting(37) = WindowID
        Setting(31) = WindowID
        tmrDisplay.Enabled = True
        tmrSecond.Enabled = True
        FormLoading = False
    End Sub

    ''' <summary>
    ''' Array.IndexOf gives -1 if this instance is not in Playlist, and every PlaylistData and
    ''' PlaylistQueue access would then use that index, so the form must be placed in the array
    ''' before it loads.
    ''' </summary>
    Private Sub frmPlaylist_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FormLoading = True
        WindowID = Array.IndexOf(Playlist, Me)

        Me.Media1.InitSoundSystem(1, 0, 0, 0, 0, 0)
        Me.Media1.SetPlayerVolume(0, 0)

    End Sub

    ''' <summary>
    ''' The missing-media counter counts ticks while slot 59 is nonzero. With an interval of 30, the
    ''' 30th tick resets it to 0 and runs the check. Turning slot 59 off does not reset the counter,
    ''' so counting resumes where it stopped.
    ''' </summary>
    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
        RefreshPlay()
        ListViewControl.AutoSize(lvwList)
        SavePlaylistInString()
        If PlaylistData(WindowID, 59) <> 0 Then
            TimeSinceMissingMediaCheck += 1
            If TimeSinceMissingMediaCheck >= MissingMediaCheckInterval Then
                TimeSinceMissingMediaCheck = 0
                CheckMissingMedia()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Command handling and global updates run before the visibility test, so they continue
    ''' whenever the timer is on, even if the form is not visible.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrDisplay.Tick
        CommandControl()
        UpdateGlobalVariables()
        If Me.Visible = False Then Exit Sub
        If PlaylistData(WindowID, 50) <> 0 Then ListViewControl.AutoSize(lvwList)
        ActiveText()

    End Sub

    ''' <summary>
    ''' One command is taken per tick, so five queued commands need five ticks to be processed.
    ''' </summary>
    Private Sub CommandControl()
        If PlaylistQueue(WindowID).Count > 0 Then CommandProcess(CStr(PlaylistQueue(WindowID).Dequeue))

    End Sub

    ''' <summary>
    ''' Sends the notice to each open player whose PlayerData slot 34 holds this window's ID.
    ''' Non-short-circuit And evaluates both tests for every player.
    ''' </summary>
    Private Sub SendNotEmptyToPlayers()
        Dim X As Integer
        For X = 0 To Player.GetUpperBound(0)
            If Window.IsPlayerOpen(X) And (PlayerData(X, 34) = WindowID) Then Command.Send("player", "PLAYLISTNOTEMPTY", "", X)
        Next X
    End Sub

    ''' <summary>
    ''' Commands are pipe-separated, with the name first. For example, "ADDTOPLAYLIST|0|a.mp3*b.mp3"
    ''' calls AddFileStringToPlaylist with add mode 0 and the file string "a.mp3*b.mp3". Files
    ''' inside a command are separated by '*' because '|' already separates the parts.
    ''' </summary>
    Private Sub CommandProcess(ByVal CommandString As String)
        Dim sCommandPart() As String
        sCommandPart = CommandString.Split("|"c)
        If sCommandPart.GetLength(0) < 1 Then Exit Sub

        If sCommandPart(0) = "KEYPRESS" Then
            HandleKeyPress(CInt(sCommandPart(1)))
        ElseIf sCommandPart(0) = "RETURNKEY" Then
            ' The returned key is reserved and stored in slot LastIDKey, then the toolbar and
            ' layout are rebuilt from it.
            KeyControl.ReserveKey(CInt(sCommandPart(1)))

            PlaylistData(WindowID, LastIDKey) = sCommandPart(1)

            UpdateToolBar()
            PositionAndSizeObjects()

        ElseIf sCommandPart(0) = "ADDTOPLAYLIST" Then
            AddFileStringToPlaylist(sCommandPart(2), -1, CInt(sCommandPart(1)), False)

        ElseIf sCommandPart(0) = "NEXTMEDIAFILE" Then
            NextMediaFile(CInt(sCommandPart(1)))

        ElseIf sCommandPart(0) = "PLAYLISTDRAGDROPCOMPLETE" Then
            ' Reuses the Remove menu action, passing Nothing for both sender and event arguments.
            ctmListRemove_Click(Nothing, Nothing)

        ElseIf sCommandPart(0) = "FILERENAMED" Then
            ' A rename needs both the old and the new name; a shorter command is dropped without
            ' any log entry.
            If sCommandPart.Length >= 3 Then RenameFileInList(sCommandPart(1), sCommandPart(2))

        Else : DebugControl.LogError("Playlist " & CStr(WindowID + 1) & ": Command " & sCommandPart(0) & " is not recognised", 1134)
        End If
    End Sub

    ''' <summary>
    ''' The old name is compared with column 1 ignoring case, and only the first matching row is
    ''' renamed before the media is refreshed. Proc.Hide uses the same text as Proc.Show so the
    ''' progress entry is matched and closed.
    ''' </summary>
    Private Sub RenameFileInList(ByVal FileName As String, ByVal NewName As String)
        FileName = LCase(FileName)
        If lvwList.Items.Count <= 0 Then Exit Sub
        Proc.Show("Updating renamed file in Playlist " & CStr(WindowID + 1))
        For X As Integer = 0 To lvwList.Items.Count - 1
            If LCase(lvwList.Items(X).SubItems(1).Text) = FileName Then
                lvwList.Items(X).SubItems(1).Text = NewName
                RefreshPlaylistMedia()
                Exit For
            End If
        Next X
        Proc.Hide("Updating renamed file in Playlist " & CStr(WindowID + 1))
    End Sub

    ''' <summary>
    ''' When not loading and access is refused, the handler restores normal state and the last
    ''' accepted size, then exits. ResizeWidth and ResizeHeight are updated only on accepted
    ''' resizes, so they always hold the last allowed size.
    ''' </summary>
    Private Sub frmPlaylist_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If FormLoading = False AndAlso User.CheckAccess(60, "resize, minimize or maximize a Playlist Window") = False Then Me.WindowState = 0 : Me.Width = ResizeWidth : Me.Height = ResizeHeight : Exit Sub

        ResizeWidth = Me.Width
        ResizeHeight = Me.Height

        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Slot 5 records visibility. BecomeVisible runs on every showing, not only the first one.
    ''' </summary>
    Private Sub frmPlaylist_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PlaylistData(WindowID, 5) = Int(Me.Visible)
        If Me.Visible Then BecomeVisible()
    End Sub

    ''' <summary>
    ''' The order flips on every click whatever column is clicked, so the first click on a new
    ''' column sorts opposite to the previous sort.
    ''' </summary>
    Private Sub lvwList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwList.ColumnClick
        If SortOrderMem = Windows.Forms.SortOrder.Ascending Then
            SortOrderMem = Windows.Forms.SortOrder.Descending
        Else
            SortOrderMem = Windows.Forms.SortOrder.Ascending
        End If
        ListViewControl.Sort(lvwList, SortOrderMem, e)
    End Sub

    Private Sub lvwList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwList.Click
        UpdateStatusBar()
    End Sub

    Private Sub ctmListRefreshAllFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListRefreshAllFields.Click
        If User.CheckAccess(98, "refresh the fields of a Playlist") = False Then Exit Sub
        ListViewControl.ClearAllDBFields(lvwList)
        PopulateAllDBFields()
    End Sub

    Private Sub ctmListShowMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowMS.Click
        If User.CheckAccess(97, "change a Playlist's time style") = False Then Exit Sub
        ' While a duration refresh is running, the style is left unchanged and a message is queued
        ' instead.
        If RefreshingDuration = True Then Info.QueueMessage("The duration field of Playlist " & CStr(WindowID + 1) & " is already being refreshed", 951) : Exit Sub
        ' Slot 71 takes ChangeBooleanValue's result. The durations and play display are then
        ' recomputed so they show the new style, and SetUp updates the menu ticks.
        PlaylistData(WindowID, 71) = Processor.ChangeBooleanValue(PlaylistData(WindowID, 71))
        RefreshPlaylistDuration()
        RefreshPlay()
        SetUp()
    End Sub

    Private Sub ctmListShowHourNever_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHourNever.Click
        If User.CheckAccess(97, "change a Playlist's time style") = False Then Exit Sub
        If RefreshingDuration = True Then Info.QueueMessage("The duration field of Playlist " & CStr(WindowID + 1) & " is already being refreshed", 951) : Exit Sub
        ' Writes 0, 1 or 2 in slot 70, matching the mapping SetUp uses for the hour menu items.
        PlaylistData(WindowID, 70) = 0
        RefreshPlaylistDuration()
        RefreshPlay()
        SetUp()
    End Sub

    Private Sub ctmListShowHour60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHour60.Click
        If User.CheckAccess(97, "change a Playlist's time style") = False Then Exit Sub
        If RefreshingDuration = True Then Info.QueueMessage("The duration field of Playlist " & CStr(WindowID + 1) & " is already being refreshed", 951) : Exit Sub
        PlaylistData(WindowID, 70) = 1
        RefreshPlaylistDuration()
        RefreshPlay()
        SetUp()
    End Sub

    Private Sub ctmListShowHourAlways_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHourAlways.Click
        If User.CheckAccess(97, "change a Playlist's time style") = False Then Exit Sub
        If RefreshingDuration = True Then Info.QueueMessage("The duration field of Playlist " & CStr(WindowID + 1) & " is already being refreshed", 951) : Exit Sub
        PlaylistData(WindowID, 70) = 2
        RefreshPlaylistDuration()
        RefreshPlay()
        SetUp()
    End Sub

    Private Sub ctmListFontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFontSizeIncrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' The limit is tested before the step is added, so the size can pass FontMax. With FontMax
        ' 20 and FontMove 3, a size of 19 becomes 22.
        If PlaylistData(WindowID, 65) >= FontMax Then Exit Sub
        PlaylistData(WindowID, 65) = PlaylistData(WindowID, 65) + FontMove
        SetUp()
    End Sub

    Private Sub ctmListFontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFontSizeDecrease.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' Like the increase, this can go below FontMin by up to FontMove minus one.
        If PlaylistData(WindowID, 65) <= FontMin Then Exit Sub
        PlaylistData(WindowID, 65) = PlaylistData(WindowID, 65) - FontMove
        SetUp()
    End Sub

    Private Sub ctmListFontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFontSizeDefault.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        PlaylistData(WindowID, 65) = PlaylistDataDef(65)
        SetUp()
    End Sub

    Private Sub ctmListFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFontBold.Click
        If User.CheckAccess(57, "change a Playlist's font size or style") = False Then Exit Sub
        ' Toggles between 0 and 1; any other stored style, such as 2, becomes 1 (bold).
        If PlaylistData(WindowID, 66) = Int(1) Then
            PlaylistData(WindowID, 66) = Int(0)
        Else
            PlaylistData(WindowID, 66) = Int(1)
        End If
        SetUp()

    End Sub

    Private Sub ctmListFindMissingMedia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFindMissingMedia.Click
        If User.CheckAccess(93, "locate missing media in a Playlist") = False Then Exit Sub
        FindMissingMedia(True)
    End Sub

    Private Sub ctmListFindMissingMediaExtended_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListFindMissingMediaExtended.Click
        If User.CheckAccess(93, "locate missing media in a Playlist") = False Then Exit Sub
        FindMissingMedia(False)
    End Sub

    Private Sub lvwList_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvwList.ItemDrag
        Dim X As Integer
        ' Builds "playlist|<WindowID>|path1|path2|" from column 1 of each selected row.
        ' AddFileStringToPlaylist, called with DragDropInfo True, reads the first two parts as the
        ' window type and ID, and the trailing pipe leaves an empty last part that its length test
        ' skips.
        Dim Data As String = "playlist|" & CStr(WindowID) & "|"
        For X = 0 To lvwList.Items.Count - 1
            If lvwList.Items(X).Selected = True Then
                Data = Data & lvwList.Items(X).SubItems(1).Text & "|"
            End If
        Next X
        Me.DoDragDrop(Data, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub

    Private Sub AddFileStringToPlaylist(ByVal FileString As String, ByVal PositionInList As Integer, ByVal AddMode As Integer, ByVal DragDropInfo As Boolean)
        Proc.Show("Adding items to Playlist " & CStr(WindowID + 1))

        ' Converting '*' to '|' lets callers use either separator, so the queued ADDTOPLAYLIST
        ' strings split correctly.
        FileString = Replace(FileString, "*", "|")

        ' Add modes: 0 appends at the end, 1 inserts at the top, 2 inserts before the first
        ' selected row, and 3 inserts after the last selected row. Modes 2 and 3 append when
        ' nothing is selected. Any other mode keeps the position passed in.
        If AddMode = 0 Then
            PositionInList = lvwList.Items.Count
        ElseIf AddMode = 1 Then
            PositionInList = 0
        ElseIf AddMode = 2 Then
            Dim FirstSelectedItem As Integer
            FirstSelectedItem = ListViewControl.FirstSelectedItem(lvwList)
            If FirstSelectedItem < 0 Then
                PositionInList = lvwList.Items.Count
            Else
                PositionInList = FirstSelectedItem
            End If
        ElseIf AddMode = 3 Then
            Dim LastSelectedItem As Integer
            LastSelectedItem = ListViewControl.LastSelectedItem(lvwList)
            If LastSelectedItem < 0 Then
                PositionInList = lvwList.Items.Count
            Else
                PositionInList = LastSelectedItem + 1
            End If
        ElseIf AddMode = 4 Then
            ' Rnd is below 1, so the position falls from 0 to Count-1: with 4 rows it is 0 to 3,
            ' and with an empty list it is 0.
            PositionInList = CInt(Int(Rnd() * lvwList.Items.Count))
        End If

        Dim Added As Integer = 0
        Dim ListCount As Integer = lvwList.Items.Count
        ' A string with no separator is refused: "C:\a.mp3" alone adds nothing, while "C:\a.mp3|"
        ' or "C:\a.mp3*" adds the file.
        If Len(FileString) < 1 Or InStr(FileString, "|") = 0 Then Proc.Hide("Adding items to Playlist " & CStr(WindowID + 1)) : Exit Sub
        Dim FilePart As String()
        FilePart = FileString.Split("|"c)

        ' The window type and ID are saved from the first two parts, which are then blanked so the
        ' loop below skips them.
        If DragDropInfo = True Then
            DragDropWindowType = FilePart(0)
            DragDropWindowID = CInt(Val(FilePart(1)))
            FilePart(0) = ""
            FilePart(1) = ""
        End If
        Dim index As Integer
        ' A negative position means append; only explicit positions are recorded in
        ' LastInsertPosition.
        If PositionInList < 0 Then
            PositionInList = lvwList.Items.Count
        Else
            LastInsertPosition = PositionInList
        End If
        If PositionInList < 0 Then PositionInList = 0

        Dim EachItem As Integer
        For EachItem = 0 To FilePart.GetUpperBound(0)
            Proc.Progress("Adding items to Playlist " & CStr(WindowID + 1), FilePart.GetUpperBound(0), EachItem)
            System.Windows.Forms.Application.DoEvents()
            ' A part is added only if it is longer than one character, exists on disk and passes
            ' IsAcceptedFileName. The position then advances by one per added file, so order is
            ' kept: adding a and b at position 2 puts them in rows 2 and 3.
            If Len(FilePart(EachItem)) > 1 AndAlso (IO.File.Exists(FilePart(EachItem)) And Processor.IsAcceptedFileName(FilePart(EachItem))) Then
                ListViewControl.AddBlankRowAt(lvwList, PositionInList)
                If PositionInList = -1 Then index = lvwList.Items.Count - 1 Else index = PositionInList

                lvwList.Items(index).SubItems(1).Text = FilePart(EachItem)
                DataBase.PopulateListViewRow(lvwList, index)
                PopulateDuration(index)
                Added = Added + 1
                PositionInList = PositionInList + 1
            End If
        Next EachItem

        ' Only accepted files are counted, so skipped or missing paths do not appear in
        ' LastInsertCount or in the message.
        LastInsertCount = Added
        RefreshPlaylistMedia()
        RefreshPlaylistDuration()
        RefreshPlay()
        UpdateStatusBar()

        Info.QueueMessage("Added " & CStr(Added) & Processor.Plural(" item", Added) & " to Playlist " & CStr(WindowID + 1), 961)
        SetPlaylistColours()
        ' Players are told the list is not empty only when it goes from empty to having items.
        If ListCount = 0 And lvwList.Items.Count > 0 Then SendNotEmptyToPlayers()

        Proc.Hide("Adding items to Playlist " & CStr(WindowID + 1))
    End Sub

End Class
