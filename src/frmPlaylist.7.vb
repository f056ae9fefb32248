' Implements the playlist window's list behaviour: dropping files or text onto it, the
' context-menu commands that select, shuffle, move, remove, clear, rename and inspect rows, and
' saving or loading the playlist. Column 1 of each row holds the full media path. Every operation
' reads or writes that column, and the window's settings live in the PlaylistData(WindowID, ...)
' slots. Every context-menu handler checks User.CheckAccess before acting and exits when it
' returns False; Clear checks only once the list is non-empty. After changing rows or display
' settings, handlers call UpdateStatusBar, RefreshPlaylistMedia or SetUp to bring the rest of the
' window up to date. The list is kept two ways: as a pipe-terminated string in PlaylistData
' through LoadPlaylistFromString and SavePlaylistInString, and as M3U, PLS, TXT or CSV files
' through the load handler and SaveList.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

#Region "Local Variables"

#End Region

#Region "DragDrop"

    ' ********************************************************************************
    ' Purpose:  This is used for playlist drag and drop
    ' ********************************************************************************
    Private Sub lvwList_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvwList.DragDrop
        Dim MediaList As String
        Dim MediaArray As System.Array
        ' strText is only read for its type, so the GetData call below asks for data held as a
        ' String; its "dummy" value plays no part.
        Dim strText As String = "dummy"
        Dim pt As Point
        Dim New_Index As Integer
        Dim Insert_Before As ListViewItem
        Dim pos As Integer
        Dim NewCount As Integer
        Dim LoopCounter As Integer
        Dim LoopCount As Integer
        Dim InsertedItemCount As Integer
        Dim DropXPosition As Integer
        Dim DropYPosition As Integer

        ' *****
        ' check for files dragged from explorer
        MediaArray = e.Data.GetData(DataFormats.FileDrop)
        ' With no file list, the String payload of the drag is taken unchanged as MediaList.
        If MediaArray Is Nothing Then
            ' *****
            ' drag from other window (or no files dragged - dont at least know which)
            MediaList = e.Data.GetData(strText.GetType)
        Else
            ' Explorer drops are rebuilt into the same pipe-delimited shape: a source tag, an ID
            ' of -1, then each path followed by a pipe. For example, two files give
            ' "explorer|-1|C:\a.mp3|C:\b.mp3|".
            MediaList = "explorer|-1|"
            For LoopCount = 0 To MediaArray.GetUpperBound(0)
                MediaList = MediaList & MediaArray(LoopCount) & "|"
            Next
        End If

        ' *****
        ' now work out where its dragged it to

        pt = New Point(e.X, e.Y)
        ' e.X and e.Y are screen coordinates; PointToClient turns them into list coordinates so
        ' GetItemAt can find the row under the cursor. Both drop coordinates come from the same
        ' conversion.
        pt = lvwList.PointToClient(pt)
        DropXPosition = pt.X
        pt = New Point(e.X, e.Y)
        pt = lvwList.PointToClient(pt)
        DropYPosition = pt.Y
        Insert_Before = lvwList.GetItemAt(DropXPosition, DropYPosition)

        ' A drop on the row at index 3 gives New_Index 4. With no row under the cursor, GetItemAt
        ' returns Nothing, IndexOf gives -1 and New_Index becomes 0.
        New_Index = lvwList.Items.IndexOf(Insert_Before) + 1

        ' *****
        ' unselect all
        ListViewControl.SelectNone(lvwList)

        ' Comparing the row count before and after AddFileStringToPlaylist gives the number of
        ' rows this drop really added, instead of counting the paths in MediaList.
        pos = lvwList.Items.Count
        AddFileStringToPlaylist(MediaList, New_Index, -1, True)
        ' *****
        ' work out the items added
        NewCount = lvwList.Items.Count
        InsertedItemCount = NewCount - pos

        ' A drag within this same window acts as a move. The remove handler deletes whatever is
        ' selected at this moment, before the new rows are selected below, and it repeats the
        ' PlaylistDelete access check.
        If DragDropWindowType = "playlist" And DragDropWindowID = WindowID Then
            ctmListRemove_Click(sender, e)
        Else
            ' Any other source window is sent PLAYLISTDRAGDROPCOMPLETE, addressed by its window
            ' ID; explorer and historyreporter sources get no message.
            If (DragDropWindowType <> "explorer") And (DragDropWindowType <> "historyreporter") Then
                Command.Send(DragDropWindowType, "PLAYLISTDRAGDROPCOMPLETE", "", DragDropWindowID)
            End If
        End If

        ' *****
        ' now select the items added in the position where dropped
        If InsertedItemCount > 0 Then
            ' Selects InsertedItemCount consecutive rows starting at LastInsertPosition, so that
            ' field must hold the index of the first row added by this drop. For example, 3 rows
            ' added at index 5 selects rows 5 to 7.
            For LoopCounter = LastInsertPosition To LastInsertPosition + InsertedItemCount - 1
                lvwList.Items(LoopCounter).Selected = True
            Next
            UpdateStatusBar()
        End If
        lvwList.Focus()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This is used for playlist drag and drop
    ' ********************************************************************************
    Private Sub lvwList_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvwList.DragEnter
        ' Only text or file-list drags are accepted, and only as a copy. Anything else gets
        ' DragDropEffects.None, so no drop is allowed. An accepted drag focuses this window and
        ' brings it to the front while the cursor is over the list.
        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            Me.Focus()
            Me.BringToFront()
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region

#Region "Context: Shuffle"

    ''' <summary>
    ''' Shuffle is passed True from the Selected menu item and False from the All item; both items
    ''' need the PlaylistSort permission.
    ''' </summary>
    Private Sub ctmListShuffleSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListShuffleSelected.Click
        If User.CheckAccess(User.Access.PlaylistSort, "shuffle items in a Playlist") = False Then Exit Sub
        ListViewControl.Shuffle(lvwList, True)
    End Sub

    Private Sub ctmListShuffleAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListShuffleAll.Click
        If User.CheckAccess(User.Access.PlaylistSort, "shuffle items in a Playlist") = False Then Exit Sub
        ListViewControl.Shuffle(lvwList, False)
    End Sub

#End Region

#Region "Context: Load and Save"

    ' ********************************************************************************
    ' Purpose:  This will load the playlist data from the playlist string
    '           into the listview
    ' ********************************************************************************
    Private Sub LoadPlaylistFromString()
        Dim LoopCounter As Integer
        Dim MyString() As String

        ' *****
        ' clear the current contents
        lvwList.Items.Clear()

        ' An empty stored string leaves the list cleared and stops here.
        If Len(PlaylistData(WindowID, PlayListArrayPosition.PlaylistAsString)) < 1 Then Exit Sub
        ' The stored entries are pipe-separated. Pieces of one character or less are skipped,
        ' which drops the empty piece after the trailing pipe written by SavePlaylistInString. For
        ' example, "C:\a.mp3|C:\b.mp3|" splits into three pieces and gives two rows.
        MyString = Split(PlaylistData(WindowID, PlayListArrayPosition.PlaylistAsString), "|")
        If MyString.GetLength(0) > 0 Then
            For LoopCounter = 0 To MyString.GetUpperBound(0)
                If Len(MyString(LoopCounter)) > 1 Then
                    ListViewControl.AddBlankRow(lvwList)
                    ' Only column 1, the path, is filled from the string.
                    lvwList.Items.Item(lvwList.Items.Count - 1).SubItems(1).Text = MyString(LoopCounter)
                End If
            Next
        End If
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will save the playlist data into the playlist string
    ' ********************************************************************************
    Private Sub SavePlaylistInString()
        Dim LoopCounter As Integer
        Dim Response As String = ""
        If lvwList.Items.Count > 0 Then
            For LoopCounter = 0 To lvwList.Items.Count - 1
                ' Each row's column-1 path is written followed by a pipe, the format
                ' LoadPlaylistFromString reads back; an empty list stores "".
                Response = Response & lvwList.Items(LoopCounter).SubItems(1).Text & "|"
            Next
        End If
        PlaylistData(WindowID, PlayListArrayPosition.PlaylistAsString) = Response
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will display the Media Information Window for selected items
    ' ********************************************************************************
    Private Sub ctmListMediaInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMediaInformation.Click
        If User.CheckAccess(User.Access.OpenMediaInfo, "open the Media Information Window") = False Then Exit Sub
        Dim AddString As String
        Dim Counter As Integer

        If lvwList.SelectedItems.Count > 0 Then
            AddString = ""
            ' Walking every row and testing Selected keeps the paths in list order. The
            ' pipe-terminated result goes to the mediainfo target as ADDFILES before that window
            ' is shown.
            For Counter = 0 To lvwList.Items.Count - 1
                If lvwList.Items(Counter).Selected = True Then
                    AddString = AddString & lvwList.Items(Counter).SubItems(1).Text & "|"
                End If
            Next
            Command.Send("mediainfo", "ADDFILES", AddString, -1)
            MediaInfo.Show()
        End If
    End Sub

#End Region

#Region "Context: Select"

    ' ********************************************************************************
    ' Purpose:  This will select all items
    ' ********************************************************************************
    Private Sub ctmListSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSelectAll.Click
        If User.CheckAccess(User.Access.PlaylistSelect, "use the Select functions on a Playlist") = False Then Exit Sub
        ListViewControl.SelectAll(lvwList)
        UpdateStatusBar()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will unselect all items
    ' ********************************************************************************
    Private Sub ctmListSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSelectNone.Click
        If User.CheckAccess(User.Access.PlaylistSelect, "use the Select functions on a Playlist") = False Then Exit Sub
        ListViewControl.SelectNone(lvwList)
        UpdateStatusBar()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will invert selected items
    ' ********************************************************************************
    Private Sub ctmListSelectInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSelectInvert.Click
        If User.CheckAccess(User.Access.PlaylistSelect, "use the Select functions on a Playlist") = False Then Exit Sub
        ListViewControl.SelectInvert(lvwList)
        UpdateStatusBar()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will select items containing the text to find
    ' ********************************************************************************
    Private Sub ctmListSelectFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSelectFind.Click
        If User.CheckAccess(User.Access.PlaylistSelect, "use the Select functions on a Playlist") = False Then Exit Sub
        Dim MyString As String
        Dim Response As MsgBoxResult

        MyString = InputBox("Type in text to find then press Enter. This will search in the media column only.", "Find in Playlist")
        ' InputBox returns an empty string on Cancel, so Cancel and blank or whitespace-only input
        ' both end the search without changing the selection.
        If Len(Trim(MyString)) = 0 Then Exit Sub
        ' *****
        ' unselect all
        If lvwList.SelectedItems.Count > 0 Then
            Response = MsgBox("Unselect all items before finding text?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unselect all?")
            If Response = MsgBoxResult.Yes Then ListViewControl.SelectNone(lvwList)
        End If
        ' The typed text is split by Processor.SplitSearchString before matching. Rows already
        ' selected are cleared first only if the user answered Yes above.
        ListViewControl.SelectFind(lvwList, Processor.SplitSearchString(MyString))
        UpdateStatusBar()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will selected randomly selected items
    ' ********************************************************************************
    Private Sub ctmListSelectFindRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSelectFindRandom.Click
        If User.CheckAccess(User.Access.PlaylistSelect, "use the Select functions on a Playlist") = False Then Exit Sub
        Dim MyString As String
        Dim Response As MsgBoxResult
        Dim Count As Integer

        ' Random select needs at least two rows; with fewer, a message is queued and nothing
        ' changes.
        If lvwList.Items.Count < 2 Then
            Info.QueueMessage("You can't use the random select function with less than two items", 163)
            Exit Sub
        End If
        MyString = InputBox("Type in the number of random items to select (1-" & lvwList.Items.Count & ") then press Enter.", "Random select", "1")
        ' Val reads the leading number, so "3 items" gives 3, while non-numeric input or Cancel
        ' gives 0. CInt then rounds, so "2.7" gives 3. The check below rejects anything outside 1
        ' to the row count.
        Count = CInt(Val(MyString))
        If Count < 1 Or Count > lvwList.Items.Count Then Exit Sub
        ' *****
        ' unselect all
        If lvwList.SelectedItems.Count > 0 Then
            Response = MsgBox("Unselect all items before performing random select?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unselect all?")
            If Response = MsgBoxResult.Yes Then ListViewControl.SelectNone(lvwList)
        End If
        ListViewControl.SelectRandom(lvwList, Count)
        UpdateStatusBar()
    End Sub

#End Region

#Region "Context: Folder Levels"

    Private Sub ctmListFolderLevels0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels0.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        ' The folder level is stored per window as 0 to 3, or -1 for All. The shown media is
        ' refreshed and then SetUp runs so the window reflects the new value.
        PlaylistData(WindowID, PlayListArrayPosition.FolderLevels) = 0 : RefreshPlaylistMedia() : SetUp()
    End Sub

    Private Sub ctmListFolderLevels1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels1.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        PlaylistData(WindowID, PlayListArrayPosition.FolderLevels) = 1 : RefreshPlaylistMedia() : SetUp()
    End Sub

    Private Sub ctmListFolderLevels2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels2.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        PlaylistData(WindowID, PlayListArrayPosition.FolderLevels) = 2 : RefreshPlaylistMedia() : SetUp()
    End Sub

    Private Sub ctmListFolderLevels3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels3.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        PlaylistData(WindowID, PlayListArrayPosition.FolderLevels) = 3 : RefreshPlaylistMedia() : SetUp()
    End Sub

    Private Sub ctmListFolderLevelsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevelsAll.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        PlaylistData(WindowID, PlayListArrayPosition.FolderLevels) = -1 : RefreshPlaylistMedia() : SetUp()
    End Sub

    Private Sub ctmListFileExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFileExtension.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        ' The flag is stored as a number: Int(True) is -1 and Int(False) is 0, so the test flips
        ' between those two values. Any other stored value counts as off and becomes -1.
        If PlaylistData(WindowID, PlayListArrayPosition.ShowFileType) = Int(True) Then
            PlaylistData(WindowID, PlayListArrayPosition.ShowFileType) = Int(False)
        Else
            PlaylistData(WindowID, PlayListArrayPosition.ShowFileType) = Int(True)
        End If
        SetUp()
        RefreshPlaylistMedia()
    End Sub

    Private Sub ctmListShowDriveLetter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListShowDriveLetter.Click
        If User.CheckAccess(User.Access.PlaylistFileView, "change the file or folder structure in a Playlist window") = False Then Exit Sub
        ' Same -1/0 toggle as the file-extension option, here for showing the drive letter; SetUp
        ' runs before the media refresh.
        If PlaylistData(WindowID, PlayListArrayPosition.ShowDriveLetter) = Int(True) Then
            PlaylistData(WindowID, PlayListArrayPosition.ShowDriveLetter) = Int(False)
        Else
            PlaylistData(WindowID, PlayListArrayPosition.ShowDriveLetter) = Int(True)
        End If
        SetUp()
        RefreshPlaylistMedia()
    End Sub

#End Region

#Region "Context: Rename File"

    ''' <summary>
    ''' Renames each selected file on disk in list order, prompting once per file. It then keeps the
    ''' database record, other windows and this row in step with the new path.
    ''' </summary>
    Private Sub ctmListRenameFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListRenameFile.Click
        Dim FileExt As String
        Dim XFilePath As String
        Dim XFileName As String
        Dim XNewFilePath As String
        Dim LoopCounter As Integer
        Dim FileCount As Integer
        Dim RenameCount As Integer
        Dim RecordsUpdated As Integer
        If User.CheckAccess(User.Access.PlaylistRenameFile, "rename file names from a Playlist") = False Then Exit Sub
        If lvwList.SelectedItems.Count = 0 Then
            Info.QueueMessage("No selected files to rename", 971)
            Exit Sub
        End If
        For LoopCounter = 0 To lvwList.Items.Count - 1
            If lvwList.Items(LoopCounter).Selected = True Then
                ' XFilePath is the name offered for editing. The extension is read separately so
                ' it can be put back after the edited name.
                XFilePath = Processor.PathFormat(lvwList.Items(LoopCounter).SubItems(1).Text, False, 0, True, False)
                FileExt = Processor.FileExtension(lvwList.Items(LoopCounter).SubItems(1).Text)
                ' The dot is restored here so FileExt can be appended straight onto the edited
                ' name.
                If Len(FileExt) > 1 Then FileExt = "." & FileExt
                XFileName = InputBox("Edit the file name then press Enter to rename. Press Escape to cancel rename operation.", "Rename file", XFilePath)
                ' Escape or an empty answer ends the whole loop, so later selected files are left
                ' alone; files already renamed stay renamed.
                If Len(XFileName) < 1 Then Exit For
                ' The new path joins the folder part PathFormat returns for the old path, the
                ' edited name and the kept extension.
                XNewFilePath = Processor.PathFormat(lvwList.Items(LoopCounter).SubItems(1).Text, True, -1, False, False) & XFileName & FileExt
                ' FileCount counts attempts and RecordsUpdated counts only renames whose whole Try
                ' block finished. The summary reads, for example, "2 of 3 files renamed
                ' successfully".
                FileCount = FileCount + 1
                Try
                    ' *****
                    ' Perform file rename
                    File.Move(lvwList.Items(LoopCounter).SubItems(1).Text, XNewFilePath)
                    ' *****
                    ' Update database record if present
                    Dim FileNameLocation As Integer
                    ' The database lookup, the Write and the FILERENAMED broadcast all use the old
                    ' path, because the row text changes only afterwards. The broadcast payload is
                    ' "old|new".
                    FileNameLocation = DataBase.Find(lvwList.Items(LoopCounter).SubItems(1).Text)
                    If FileNameLocation >= 0 Then DataBase.Write(lvwList.Items(LoopCounter).SubItems(1).Text, "FileName", XNewFilePath)
                    ' *****
                    ' Update other occurrances in other users windows
                    Command.SendToAll("query", "FILERENAMED", lvwList.Items(LoopCounter).SubItems(1).Text & "|" & XNewFilePath, -1)
                    ' *****
                    ' Update current record
                    RecordsUpdated = RecordsUpdated + 1
                    ' The row is updated last. An exception in any earlier step skips the rest for
                    ' this file, so the row keeps its old text and the file is not counted as
                    ' renamed.
                    lvwList.Items(LoopCounter).SubItems(1).Text = XNewFilePath
                    RefreshPlaylistMedia()
                Catch err As Exception
                    Info.QueueMessage("An error occurred while attempting to rename " & Processor.PathFormat(lvwList.Items(LoopCounter).SubItems(1).Text, False, 0, True, True) & " to " & Processor.PathFormat(XNewFilePath, False, 0, True, True), 956)
                End Try
            End If
        Next LoopCounter
        ' FileCount is also 0 when the very first prompt was cancelled.
        If FileCount = 0 Then
            Info.QueueMessage("No files renamed", 982)
        Else
            Info.QueueMessage(RecordsUpdated & " of " & FileCount & Processor.Plural(" file", FileCount) & " renamed successfully", 966)
        End If
    End Sub

#End Region

#Region "Context: Clear"

    ' ********************************************************************************
    ' Purpose:  This will clear a playlist
    ' ********************************************************************************
    Private Sub ctmListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListClear.Click
        If lvwList.Items.Count > 0 Then
            If User.CheckAccess(User.Access.PlaylistClear, "clear a Playlist") = False Then Exit Sub
            Dim LoopCounter As Integer
            ' A nonzero ConfirmClearList setting asks first; answering No leaves the list as it
            ' was.
            If PlaylistData(WindowID, PlayListArrayPosition.ConfirmClearList) <> 0 Then
                Dim Response As MsgBoxResult
                Response = MsgBox("Clear list?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Clear list")
                If Response = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ' Clearing works by selecting every row and reusing RemoveSelectedItems.
            For LoopCounter = 0 To lvwList.Items.Count - 1
                lvwList.Items(LoopCounter).Selected = True
            Next
            ListViewControl.RemoveSelectedItems(lvwList)
        End If
    End Sub

#End Region

#Region "Context: List Actions"

    Private Sub lvwList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwList.KeyDown
        ' The Delete key goes through the menu handler, so it gets the same PlaylistDelete check
        ' and the colour and status-bar updates that follow removal.
        If e.KeyCode = Keys.Delete Then ctmListRemove_Click(sender, e)
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will remove the selected item
    ' ********************************************************************************
    Private Sub ctmListRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListRemove.Click
        If User.CheckAccess(User.Access.PlaylistDelete, "remove items from a Playlist") = False Then Exit Sub
        ListViewControl.RemoveSelectedItems(lvwList)
        SetPlaylistColours()
        UpdateStatusBar()
    End Sub

#End Region

#Region "Context: Move items"

    ' ********************************************************************************
    ' Purpose:  This will move the selected item to the beginning of the list
    ' ********************************************************************************
    Private Sub ctmListMoveTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMoveTop.Click
        If User.CheckAccess(User.Access.PlaylistReorder, "move items in a Playlist") = False Then Exit Sub
        ' All four move handlers share the PlaylistReorder permission and act on the selected rows
        ' through ListViewControl.
        ListViewControl.SendSelectedToTop(lvwList)
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will move the selected item to the endo of the list
    ' ********************************************************************************
    Private Sub ctmListMoveBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMoveBottom.Click
        If User.CheckAccess(User.Access.PlaylistReorder, "move items in a Playlist") = False Then Exit Sub
        ListViewControl.SendSelectedToBottom(lvwList)
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will move the selected item up in the list
    ' ********************************************************************************
    Private Sub ctmListMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMoveUp.Click
        If User.CheckAccess(User.Access.PlaylistReorder, "move items in a Playlist") = False Then Exit Sub
        ListViewControl.SendSelectedUp(lvwList)
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will move the selected item down in the list
    ' ********************************************************************************
    Private Sub ctmListMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMoveDown.Click
        If User.CheckAccess(User.Access.PlaylistReorder, "move items in a Playlist") = False Then Exit Sub
        ListViewControl.SendSelectedDown(lvwList)
    End Sub

#End Region

#Region "Context: Load Save"

    ' ********************************************************************************
    ' Purpose:  This will load a playlist - latest version
    ' ********************************************************************************
    Private Sub ctmListLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListLoad.Click
        If User.CheckAccess(User.Access.FileLoadPlaylist, "load a Playlist") = False Then Exit Sub
        Dim ResponseVal As DialogResult
        Dim InReader As FileStream
        Dim SReader As StreamReader
        Const IniName As String = "File"
        Dim PreString As String
        Dim FileLine As String
        Dim FileNumber As Integer
        Dim FileData As String
        Dim FileAddedCount As Integer

        ofd1.Filter = AcceptedPlaylistsPattern
        ' The dialog opens on the name last saved or loaded for this window.
        ofd1.FileName = PlaylistData(WindowID, PlayListArrayPosition.SavedFilename)
        ofd1.Title = "Load Playlist"
        ResponseVal = ofd1.ShowDialog
        If ResponseVal <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Try
            InReader = New FileStream(ofd1.FileName, FileMode.Open, FileAccess.Read)
            SReader = New StreamReader(InReader)

            ' Loaded items are appended after any rows already in the list; nothing is cleared
            ' first.
            FileNumber = 1
            FileAddedCount = 0

            Do
                FileLine = SReader.ReadLine()
                ' ReadLine gives Nothing at end of file, whose Len is 0. Reading therefore stops
                ' at end of file or at the first line shorter than two characters, so a blank line
                ' ends the import.
                If Len(FileLine) < 2 Then Exit Do
                ' PLS entries are expected in order. While FileNumber is 1 the prefix is "File1=",
                ' so "File1=C:\a.mp3" yields "C:\a.mp3" and the next line is matched against
                ' "File2=".
                PreString = IniName & FileNumber.ToString & "="
                If InStr(FileLine, PreString) > 0 Then
                    FileData = Replace(FileLine, PreString, "")
                    FileNumber = FileNumber + 1
                ElseIf InStr(FileLine, ":\") > 0 Or InStr(FileLine, "\\") > 0 Or FileLine.StartsWith("/") Then
                    FileData = FileLine
                Else
                    FileData = ""
                End If
                If FileData <> "" Then
                    ListViewControl.AddBlankRow(lvwList)
                    lvwList.Items.Item(lvwList.Items.Count - 1).SubItems(1).Text = FileData
                    FileAddedCount = FileAddedCount + 1
                End If
            Loop

            SReader.Close()

            RefreshPlaylistMedia()

            ' The file becomes this window's saved file and saved path only if at least one item
            ' was read. SetUp runs afterwards on every path once the dialog returned OK, errors
            ' included.
            If FileAddedCount > 0 Then
                PlaylistData(WindowID, PlayListArrayPosition.SavedFilename) = ofd1.FileName
                Info.QueueMessage(FileAddedCount & " " & Processor.Plural("item", FileAddedCount) & " added to Playlist from file '" & Processor.PathFormat(ofd1.FileName, False, 0, True, True) & "'", 1007)
                PlaylistData(WindowID, PlayListArrayPosition.PlaylistSavedPath) = Processor.PathFormat(ofd1.FileName, False, 0, True, False)
                UpdateStatusBar()
            Else
                Info.QueueMessage("No items were added from file '" & Processor.PathFormat(ofd1.FileName, False, 0, True, True) & "'", 1008)
            End If
        Catch err As Exception
            ' *****
            ' Handle Errors
            Info.QueueMessage("An error occurred while attempting to load Playlist file '" & Processor.PathFormat(ofd1.FileName, False, 0, True, True) & "'", 1018)
        End Try

        SetUp()
    End Sub

    ' ********************************************************************************
    ' Purpose:  This will save the selected playlist into the filename given - latest
    '           version
    ' ********************************************************************************
    Private Function SaveList(ByVal FileName As String) As String
        Dim LoopCounter As Integer
        Dim LoopCounter2 As Integer
        Dim OutWriter As FileStream
        Dim SWriter As StreamWriter
        Dim FileExt As String
        Dim LineString As String

        ' The lowercased extension picks the format, so ".M3U" and ".m3u" save alike. Each branch
        ' opens with FileMode.Create, which replaces an existing file.
        FileExt = LCase(Processor.FileExtension(FileName))

        Try
            ' *****
            ' M3U
            If FileExt = "m3u" Then
                OutWriter = New FileStream(FileName, FileMode.Create, FileAccess.Write)
                SWriter = New StreamWriter(OutWriter)
                ' M3U output is a header line, then the column-1 path of each row, one per line.
                SWriter.WriteLine("#EXTM3U")
                For LoopCounter = 0 To lvwList.Items.Count - 1
                    SWriter.WriteLine(lvwList.Items(LoopCounter).SubItems(1).Text)
                Next
                SWriter.Close()
                ' Success leaves the return value unassigned. VB compares that Nothing equal to
                ' "", which is how ctmListSave_Click recognises success.
                Exit Function
            End If

            ' *****
            ' PLS 
            If FileExt = "pls" Then
                OutWriter = New FileStream(FileName, FileMode.Create, FileAccess.Write)
                SWriter = New StreamWriter(OutWriter)
                SWriter.WriteLine("[playlist]")
                For LoopCounter = 0 To lvwList.Items.Count - 1
                    ' PLS entries are numbered from 1, matching the "File1=" prefix the load
                    ' handler expects. For example, the third row is written as "File3=" followed
                    ' by its path.
                    SWriter.WriteLine("File" & (LoopCounter + 1) & "=" & lvwList.Items(LoopCounter).SubItems(1).Text)
                Next
                SWriter.WriteLine("NumberOfEntries=" & lvwList.Items.Count)
                SWriter.WriteLine("Version=2")
                SWriter.Close()
                Exit Function
            End If

            ' *****
            ' TXT 
            If FileExt = "txt" Then
                OutWriter = New FileStream(FileName, FileMode.Create, FileAccess.Write)
                SWriter = New StreamWriter(OutWriter)
                For LoopCounter = 0 To lvwList.Items.Count - 1
                    LineString = ""
                    ' Only columns with a Width above 0 are written, so zero-width columns are
                    ' left out of the line; TXT joins the cells with tabs.
                    For LoopCounter2 = 0 To lvwList.Columns.Count - 1
                        If lvwList.Columns(LoopCounter2).Width > 0 Then
                            If LineString = "" Then
                                LineString = lvwList.Items(LoopCounter).SubItems(LoopCounter2).Text
                            Else
                                LineString = LineString & vbTab & lvwList.Items(LoopCounter).SubItems(LoopCounter2).Text
                            End If
                        End If
                    Next LoopCounter2
                    SWriter.WriteLine(LineString)
                Next
                SWriter.Close()
                Exit Function
            End If

            ' *****
            ' CSV 
            If FileExt = "csv" Then
                OutWriter = New FileStream(FileName, FileMode.Create, FileAccess.Write)
                SWriter = New StreamWriter(OutWriter)
                For LoopCounter = 0 To lvwList.Items.Count - 1
                    LineString = ""
                    For LoopCounter2 = 0 To lvwList.Columns.Count - 1
                        ' CSV uses the same visible-column rule, joining the cells with commas
                        ' after passing each through CsvField.
                        If lvwList.Columns(LoopCounter2).Width > 0 Then
                            If LineString = "" Then
                                LineString = CsvField(lvwList.Items(LoopCounter).SubItems(LoopCounter2).Text)
                            Else
                                LineString = LineString & "," & CsvField(lvwList.Items(LoopCounter).SubItems(LoopCounter2).Text)
                            End If
                        End If
                    Next LoopCounter2
                    SWriter.WriteLine(LineString)
                Next
                SWriter.Close()
                Exit Function
            End If

            ' An extension other than the four handled returns this message, and no file is
            ' created.
            SaveList = "File type not supported"
        Catch err As Exception
            ' *****
            ' Handle errors
            SaveList = err.Message
            ' OutWriter is Nothing if the FileStream constructor threw, so Close is wrapped to
            ' swallow that second error.
            Try : OutWriter.Close() : Catch Ex As Exception : End Try
        End Try
    End Function

    ''' <summary>
    ''' Quotes a field only when it holds a comma or a quote mark, doubling any inner quotes. He
    ''' said "hi" becomes "He said ""hi""", a,b becomes "a,b", and plain text passes through
    ''' unchanged.
    ''' </summary>
    Private Function CsvField(ByVal Value As String) As String
        If InStr(Value, ",") > 0 Or InStr(Value, """") > 0 Then
            Return """" & Replace(Value, """", """""") & """"
        End If
        Return Value
    End Function

    ' ********************************************************************************
    ' Purpose:  This will save the selected playlist
    ' ********************************************************************************
    Private Sub ctmListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSave.Click
        If User.CheckAccess(User.Access.FileSavePlaylist, "save a Playlist") = False Then Exit Sub
        Dim ReturnString As String

        ' *****
        ' someone clicks save playlist without a name
        If Len(PlaylistData(WindowID, PlayListArrayPosition.SavedFilename)) < 1 Then
            ctmListSaveAs_Click(sender, e)
            Exit Sub
        End If
        ' Proc.Show and Proc.Hide get the same text around the write, pairing the progress display
        ' with this save.
        Proc.Show("Saving Playlist")
        ReturnString = SaveList(PlaylistData(WindowID, PlayListArrayPosition.SavedFilename))
        Proc.Hide("Saving Playlist")
        If ReturnString = "" Then
            Info.QueueMessage(Processor.PathFormat(PlaylistData(WindowID, PlayListArrayPosition.SavedFilename), False, 0, True, True) & " Playlist saved successfully", 1004)
            PlaylistData(WindowID, PlayListArrayPosition.PlaylistSavedPath) = Processor.PathFormat(PlaylistData(WindowID, PlayListArrayPosition.SavedFilename), False, 0, True, False)
            UpdateStatusBar()
        Else
            Info.QueueMessage("An error occurred while attempting to save Playlist file '" & Processor.PathFormat(PlaylistData(WindowID, PlayListArrayPosition.SavedFilename), False, 0, True, True) & "'", 1005)
            Info.QueueMessage("The error message was " & ReturnString, 1006)
            ' Clearing the saved name after a failure makes the next Save go through Save As.
            PlaylistData(WindowID, PlayListArrayPosition.SavedFilename) = ""
        End If
    End Sub

#End Region

End Class
