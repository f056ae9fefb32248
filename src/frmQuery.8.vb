' Runs a Query window's file search and its results list. Search walks the configured folders
' breadth-first, using a hidden ListView as a queue. It stores every path found of an enabled
' extension in lvwSearchMemory and adds the matching ones to lvwList. Once a full walk has
' completed, later searches can filter that cache instead of the disk. The search loop calls
' Application.DoEvents often and polls the shared flags Searching, CancelSearch and RestartSearch,
' together with the per-window settings row QueryData(WindowID, n), so typing or cancelling can
' interrupt it. The context-menu and drag handlers act on the selected rows, whose full path is
' always kept in SubItems(1).
Imports System.IO

Partial Public Class frmQuery

    Inherits System.Windows.Forms.Form

#Region " Zenmetra code "

    ''' <summary>
    ''' Clicking bare form space moves focus off any child control and onto the form itself.
    ''' </summary>
    Private Sub frmQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Focus()
    End Sub
#End Region

#Region " Form Code "

    ''' <summary>
    ''' If the user may not resize, the window is put back to Normal and to the last permitted size.
    ''' The Exit Sub then skips the size capture below, so ResizeWidth/ResizeHeight keep their
    ''' earlier values.
    ''' </summary>
    Private Sub frmQuery_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not FormLoading = True Then
            If User.CheckAccess(23, "resize, minimize or maximize a Query Window") = False Then
                Me.WindowState = FormWindowState.Normal
                Me.Width = ResizeWidth
                Me.Height = ResizeHeight
                Exit Sub
            End If
        End If
        ' recall dimensions after change of state
        ResizeWidth = Me.Width
        ResizeHeight = Me.Height

        ' Lays out the child controls for the new size, once the size has been accepted.
        PositionAndSizeObjects()
    End Sub

    Private Sub frmQuery_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Slot 0 of this window's QueryData row records visibility: 0 when hidden, non-zero when
        ' visible.
        QueryData(WindowID, 0) = Int(Me.Visible)
        If Me.Visible = True Then
            BecomeVisible()
        End If
    End Sub
#End Region

#Region " Search Processor "
    ''' <summary>
    ''' The Do loop below is a restart mechanism: each pass is one complete search, Continue Do
    ''' throws the pass away and starts again from the top, and the Exit Do at the bottom ends after
    ''' one uninterrupted pass. Cancelling or an early return leaves through Exit Sub, so
    ''' FullSearchDone, TotalMedia and the recent list are only updated when a pass finishes.
    ''' </summary>
    Private Sub Search()
        Dim ltemp As New ListView
        Dim SearchFolder, SearchFile, searchType As String
        Dim SearchStringArray() As String
        Dim SavedSearchString As String
        Do
            If FormLoading = True Then Exit Sub
            'exit if the user does not have access
            If User.CheckAccess(30, "run a search in a Query window") = False Then
                Searching = False
                CancelSearch = False
                RestartSearch = False
                Exit Sub
            End If
            'exit if no folders
            If Me.lvwLocations.Items.Count = 0 Or Me.CountFileTypes = 0 Then
                Searching = False
                CancelSearch = False
                RestartSearch = False
                Me.tc1.SelectedIndex = 1
                Exit Sub
            End If
            'search running
            Searching = True
            CancelSearch = False
            RestartSearch = False
            ResultsSelected = False
            Me.prg1.Value = 0
            'get currently typed text
            SavedSearchString = txtSearch.Text
            ' split the search string up into separate strings
            SearchStringArray = Processor.SplitSearchString(Me.txtSearch.Text)
            ' An empty first term ends the search with nothing listed. Because Exit Sub skips the
            ' tail, FullSearchDone and TotalMedia keep their old values.
            If SearchStringArray(0) = "" Then
                Searching = False
                Exit Sub
            End If
            'clear the text results list
            MediaCount = 0
            Me.lvwList.Items.Clear()
            'store any still-to-be-searched folders in another listview
            ltemp.Items.Clear()
            'clear the results memory listview
            If FullSearchDone = False Then
                lvwSearchMemory.Items.Clear()
            End If
            'fill a list of folders to search
            Dim FolderIndex, FileTypeIndex, MediaIndex As Integer
            ' ltemp is a FIFO queue seeded with the root locations. The head is removed before
            ' processing and subfolders are appended to the tail, so folders are visited
            ' breadth-first.
            For FolderIndex = 0 To Me.lvwLocations.Items.Count - 1
                ltemp.Items.Add(Me.lvwLocations.Items(FolderIndex).Text)
            Next
            'perform a partial search of previously cached results
            If QueryData(WindowID, 4) <> 0 And FullSearchDone = True Then
                If Me.lvwSearchMemory.Items.Count > 0 Then
                    For MediaIndex = 0 To Me.lvwSearchMemory.Items.Count - 1
                        ' DoEvents lets keystrokes and button clicks run mid-loop, which is the
                        ' only way txtSearch, CancelSearch and RestartSearch can change while this
                        ' loop is running.
                        Application.DoEvents()
                        ' Either the typed text differs from the snapshot (with
                        ' QueryData(WindowID, 1) = 0) or a restart was requested. Either way, the
                        ' whole search starts over on the next Do pass.
                        If ((Me.txtSearch.Text <> SavedSearchString) And QueryData(WindowID, 1) = 0) _
                        Or RestartSearch = True Then
                            Continue Do
                        End If
                        'has the user cancelled after a lull?
                        If CancelSearch = True Then
                            Searching = False
                            CancelSearch = False
                            Exit Sub
                        End If
                        'create temporary new path for comparison/display
                        If QueryData(WindowID, 8) = 0 Then
                            SearchFile = Processor.PathFormat(Me.lvwSearchMemory.Items(MediaIndex).Text, False, 0, True, False)
                        ElseIf QueryData(WindowID, 8) = 1 Then
                            SearchFile = Processor.PathFormat(Me.lvwSearchMemory.Items(MediaIndex).Text, False, -1, False, False)
                        Else
                            SearchFile = Me.lvwSearchMemory.Items(MediaIndex).Text
                        End If
                        'is the search text in the path/file and does it pass the filter setting?
                        If Processor.CompareSearchString(SearchFile, SearchStringArray) = True AndAlso (QueryData(WindowID, 3) < 0 Or (QueryData(WindowID, 3) >= 0 And FilterControl.Match(QueryData(WindowID, 3), Me.lvwSearchMemory.Items(MediaIndex).Text))) Then
                            ' Sorting is switched off while the row is appended, so the new row
                            ' stays last and the lines below can address it as Items.Count - 1. A
                            ' positive QueryData(WindowID, 24) then restores the stored sort
                            ' order.
                            lvwList.Sorting = SortOrder.None
                            ' prepare a blank row ready for populating
                            ListViewControl.AddBlankRow(lvwList)
                            Me.lvwList.Items(Me.lvwList.Items.Count - 1).Text = Processor.PathFormat(Me.lvwSearchMemory.Items(MediaIndex).Text, QueryData(WindowID, 7), QueryData(WindowID, 5), True, QueryData(WindowID, 6))
                            ' store the full path in the second column
                            Me.lvwList.Items(Me.lvwList.Items.Count - 1).SubItems(1).Text = Me.lvwSearchMemory.Items(MediaIndex).Text
                            ' "-" fills the third column until a duration is known.
                            Me.lvwList.Items(Me.lvwList.Items.Count - 1).SubItems(2).Text = "-"
                            ' Only when QueryData(WindowID, 90) is non-zero are the database
                            ' columns and duration filled in during the search itself.
                            If QueryData(WindowID, 90) <> 0 Then
                                DataBase.PopulateListViewRow(lvwList, Me.lvwList.Items.Count - 1)
                                PopulateDuration(Me.lvwList.Items.Count - 1)
                            End If
                            HighLightAndSelectRow(Me.lvwList.Items.Count - 1)
                            If QueryData(WindowID, 24) > 0 Then
                                Me.lvwList.Sorting = Int(QueryData(WindowID, 24))
                            End If
                        End If
                        'force 1st selection
                        If Me.lvwList.Items.Count = 1 And QueryData(WindowID, 1) = 1 Then
                            Me.lvwList.Focus()
                            Me.lvwList.Items(0).Selected = True
                        End If
                        ' Counted for every cached entry, whether or not it matched.
                        MediaCount += 1
                    Next
                End If
            Else

                'run through each folder full searching
                While ltemp.Items.Count > 0
                    Application.DoEvents()

                    If ((Me.txtSearch.Text <> SavedSearchString) And QueryData(WindowID, 1) = 0) _
                    Or RestartSearch = True Then
                        Continue Do
                    End If

                    'has the user cancelled after a lull?
                    If CancelSearch = True Then
                        Searching = False
                        CancelSearch = False
                        Exit Sub
                    End If
                    ' set the search folder
                    SearchFolder = ltemp.Items(0).Text
                    ' remove head folder from stack
                    ltemp.Items.RemoveAt(0)
                    ' allow interuptions and changes
                    Application.DoEvents()
                    'has the search string changed?
                    If ((Me.txtSearch.Text <> SavedSearchString) And QueryData(WindowID, 1) = 0) _
                    Or RestartSearch = True Then
                        Continue Do
                    End If
                    'has the user cancelled after a lull?
                    If CancelSearch = True Then
                        Searching = False
                        CancelSearch = False
                        Exit Sub
                    End If
                    ' A folder is searched only if its path is under 260 characters and it is
                    ' either not read-only or exactly 3 characters long, such as a drive root like
                    ' "C:\". FolderIsReadOnly returns True on errors, so unreadable folders are
                    ' skipped unless they are roots.
                    If Len(SearchFolder) < 260 AndAlso (Not FolderIsReadOnly(SearchFolder) Or Len(SearchFolder) = 3) Then
                        Dim Folder As String
                        Dim SubFolder As String
                        ' Any exception here is swallowed. If GetDirectories fails, the folder
                        ' contributes neither subfolders nor files. If GetFiles fails, the
                        ' remaining extensions for that folder are skipped, but subfolders already
                        ' queued are still searched.
                        Try
                            Dim ArrayofFolders() As String = System.IO.Directory.GetDirectories(SearchFolder)
                            'add subfolders to folder stack
                            For Each Folder In ArrayofFolders
                                Application.DoEvents()
                                ' has the search text changed?
                                If ((Me.txtSearch.Text <> SavedSearchString) And QueryData(WindowID, 1) = 0) _
                                Or RestartSearch = True Then
                                    Continue Do
                                End If
                                'has the user cancelled after a lull?
                                If CancelSearch = True Then
                                    Searching = False
                                    CancelSearch = False
                                    Exit Sub
                                End If
                                ' add folder to search stack
                                ltemp.Items.Add(Processor.ValidatePath(Folder))
                            Next
                            'search all file types
                            For FileTypeIndex = 0 To 4
                                ' select a file type
                                If FileTypeIndex = 0 Then
                                    searchType = "" : If QueryData(WindowID, 25) <> 0 Then searchType = "*.mp3"
                                ElseIf FileTypeIndex = 1 Then
                                    searchType = "" : If QueryData(WindowID, 26) <> 0 Then searchType = "*.wav"
                                ElseIf FileTypeIndex = 2 Then
                                    searchType = "" : If QueryData(WindowID, 27) <> 0 Then searchType = "*.ogg"
                                ElseIf FileTypeIndex = 3 Then
                                    searchType = "" : If QueryData(WindowID, 28) <> 0 Then searchType = "*.wma"
                                ElseIf FileTypeIndex = 4 Then
                                    searchType = "" : If QueryData(WindowID, 29) <> 0 Then searchType = "*.mod"
                                End If
                                ' if required extension has been selected, then search!
                                If searchType <> "" Then
                                    ' The framework's wildcard rule for a three-character
                                    ' extension pattern also matches longer extensions that begin
                                    ' with those three characters.
                                    Dim ArrayOfFiles() As String = System.IO.Directory.GetFiles(SearchFolder, searchType)
                                    For Each SearchFile In ArrayOfFiles
                                        Application.DoEvents()
                                        ' has the search text changed?
                                        If ((Me.txtSearch.Text <> SavedSearchString) And QueryData(WindowID, 1) = 0) _
                                        Or RestartSearch = True Then
                                            Continue Do
                                        End If
                                        'has the user cancelled after a lull?
                                        If CancelSearch = True Then
                                            Searching = False
                                            CancelSearch = False
                                            Exit Sub
                                        End If
                                        'create temporary new path for comparison/display
                                        If QueryData(WindowID, 8) = 0 Then
                                            SubFolder = Processor.PathFormat(SearchFile, False, 0, True, False)
                                        ElseIf QueryData(WindowID, 8) = 1 Then
                                            SubFolder = Processor.PathFormat(SearchFile, False, -1, False, False)
                                        Else
                                            SubFolder = SearchFile
                                        End If
                                        ' do not store anything if nothing in folder
                                        If SubFolder <> "" Then
                                            'add to master search memory
                                            If FullSearchDone = False Then lvwSearchMemory.Items.Add(SearchFile)
                                            'is the search text in the path/file and does it pass the filter setting?
                                            If Processor.CompareSearchString(SubFolder, SearchStringArray) = True AndAlso (QueryData(WindowID, 3) < 0 Or (QueryData(WindowID, 3) >= 0 And FilterControl.Match(QueryData(WindowID, 3), SearchFile))) Then
                                                lvwList.Sorting = SortOrder.None
                                                ' prepare a blank row ready for populating
                                                ListViewControl.AddBlankRow(lvwList)
                                                Me.lvwList.Items(Me.lvwList.Items.Count - 1).Text = Processor.PathFormat(SearchFile, QueryData(WindowID, 7), QueryData(WindowID, 5), True, QueryData(WindowID, 6))
                                                ' store the full path in the second column
                                                Me.lvwList.Items(Me.lvwList.Items.Count - 1).SubItems(1).Text = SearchFile
                                                Me.lvwList.Items(Me.lvwList.Items.Count - 1).SubItems(2).Text = "-"
                                                If QueryData(WindowID, 90) <> 0 Then
                                                    DataBase.PopulateListViewRow(lvwList, Me.lvwList.Items.Count - 1)
                                                    PopulateDuration(Me.lvwList.Items.Count - 1)
                                                End If
                                                HighLightAndSelectRow(Me.lvwList.Items.Count - 1)
                                                If QueryData(WindowID, 24) > 0 Then
                                                    Me.lvwList.Sorting = Int(QueryData(WindowID, 24))
                                                End If
                                            End If
                                            'force 1st selection
                                            If Me.lvwList.Items.Count = 1 And QueryData(WindowID, 1) = 1 Then
                                                Me.lvwList.Focus()
                                                Me.lvwList.Items(0).Selected = True
                                            End If
                                            ' Counted for every non-empty path, matched or not.
                                            MediaCount += 1
                                        End If
                                    Next
                                End If
                            Next
                        Catch Ex As System.Exception
                        End Try
                    End If
                End While
            End If
            ' Reached only when a pass finishes without restarting, so the Do loop ends here.
            Exit Do
        Loop
        'all searched
        Searching = False
        'first full search complete
        FullSearchDone = True
        'remember total number of paths
        TotalMedia = lvwSearchMemory.Items.Count
        'no lull
        TimeSinceEndOfSearch = 0
        'save current search text if successful
        If Me.lvwList.Items.Count > 0 Then
            ' The text is added to the recent list only if it produced results.
            ' RemoveDuplicateRecentText then deals with repeated entries.
            Me.lvwRecent.Items.Add(Me.txtSearch.Text)
            Me.RemoveDuplicateRecentText()
        End If
    End Sub

    ''' <summary>
    ''' Tests the ReadOnly attribute bit of the folder. If the attributes cannot be read, it reports
    ''' True so that Search skips the folder.
    ''' </summary>
    Private Function FolderIsReadOnly(ByVal FolderPath As String) As Boolean
        ' A folder whose attributes cannot be read is treated as read-only.
        Try
            Return CBool(File.GetAttributes(FolderPath) And FileAttributes.ReadOnly)
        Catch Ex As System.Exception
            Return True
        End Try
    End Function
#End Region

#Region " - List Tab - "
    ''' <summary>
    ''' SortOrderMem is shared by all columns, so clicking a different column continues the
    ''' alternation instead of starting ascending.
    ''' </summary>
    Private Sub lvwList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwList.ColumnClick
        ' alternate ascending and descending sort
        If SortOrderMem = SortOrder.Ascending Then
            SortOrderMem = SortOrder.Descending
        Else
            SortOrderMem = SortOrder.Ascending
        End If
        ' do the sort
        ListViewControl.Sort(lvwList, SortOrderMem, e)
    End Sub

    ''' <summary>
    ''' Each Select menu item is gated by the same access check and finishes with UpdateDisplay to
    ''' reflect the new selection.
    ''' </summary>
    Private Sub ctmListSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListSelectAll.Click
        If User.CheckAccess(182, "use the Select functions on a Query Window") = False Then Exit Sub
        ListViewControl.SelectAll(Me.lvwList)
        UpdateDisplay()
    End Sub
    Private Sub ctmListSelectNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListSelectNone.Click
        If User.CheckAccess(182, "use the Select functions on a Query Window") = False Then Exit Sub
        ListViewControl.SelectNone(Me.lvwList)
        UpdateDisplay()
    End Sub

    Private Sub ctmListSelectInvert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListSelectInvert.Click
        If User.CheckAccess(182, "use the Select functions on a Query Window") = False Then Exit Sub
        ListViewControl.SelectInvert(Me.lvwList)
        UpdateDisplay()
    End Sub

    Private Sub ctmListSelectFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListSelectFind.Click
        If User.CheckAccess(182, "use the Select functions on a Query Window") = False Then Exit Sub
        ' InputBox returns an empty string on Cancel, so cancelling and whitespace-only input both
        ' abort.
        Dim SearchString As String = InputBox("Type in text to find then press Enter. This will search in the media column only.", "Find in Query", "")
        If Len(Trim(SearchString)) = 0 Then Exit Sub
        If Me.lvwList.SelectedItems.Count > 0 Then
            Dim Response As MsgBoxResult = MsgBox("Unselect all items before finding text?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unselect all?")
            If Response = MsgBoxResult.Yes Then ListViewControl.SelectNone(Me.lvwList)
        End If
        ' The find terms are split with the same splitter the search uses.
        ListViewControl.SelectFind(Me.lvwList, Processor.SplitSearchString(SearchString))
        UpdateDisplay()
    End Sub
    Private Sub ctmListSelectRandom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListSelectRandom.Click
        If User.CheckAccess(182, "use the Select functions on a Query Window") = False Then Exit Sub
        ' Random selection needs at least two rows.
        If Me.lvwList.Items.Count < 2 Then
            Info.QueueMessage("You can't use the random select function with less than two items", 163)
        Else
            Dim NumString As String = InputBox("Type in the number of random items to select (1-" & Me.lvwList.Items.Count & ") then press Enter.", "Random select", "1")
            ' Val reads the leading number, and non-numeric text gives 0. Only values from 1 to
            ' the row count proceed; for example, "3x" with 10 rows selects 3 rows.
            Dim Num As Integer = Val(NumString)
            If Num < 1 Or Num > Me.lvwList.Items.Count Then Exit Sub
            If Me.lvwList.SelectedItems.Count > 0 Then
                Dim Response As MsgBoxResult = MsgBox("Unselect all items before performing random select?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unselect all?")
                If Response = MsgBoxResult.Yes Then ListViewControl.SelectNone(Me.lvwList)
            End If
            ListViewControl.SelectRandom(Me.lvwList, Num)
            UpdateDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Each selected row is prompted for in turn. An empty reply, which includes pressing Escape,
    ''' stops the loop for all remaining rows. Icounter2 counts attempts and Icounter counts full
    ''' successes.
    ''' </summary>
    Private Sub ctmListRenameFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListRenameFile.Click
        If Me.lvwList.SelectedItems.Count = 0 Then
            Info.QueueMessage("No selected files to rename", 971)
            Exit Sub
        End If
        Dim RowIndex As Integer
        Dim Extension As String
        Dim Icounter As Integer
        Dim Icounter2 As Integer
        Dim DBIndex As Integer
        Dim OriginalFilePlusPath As String
        Dim NewFileName As String
        Dim NewFilePlusPath As String
        For RowIndex = 0 To Me.lvwList.Items.Count - 1
            If Me.lvwList.Items(RowIndex).Selected = True Then
                ' The prompt is pre-filled with a PathFormat rendering of the current path. The
                ' extension is taken separately and appended after the user's text.
                OriginalFilePlusPath = Processor.PathFormat(Me.lvwList.Items(RowIndex).SubItems(1).Text, False, 0, True, False)
                Extension = Processor.FileExtension(Me.lvwList.Items(RowIndex).SubItems(1).Text)
                ' A dot is prefixed only when the extension is longer than one character.
                If Len(Extension) > 1 Then
                    Extension = "." & Extension
                End If
                NewFileName = InputBox("Edit the file name then press Enter to rename. Press Escape to cancel rename operation.", "Rename file", OriginalFilePlusPath)
                'stop if no new file name specified
                If Len(NewFileName) < 1 Then Exit For
                ' The new path joins a PathFormat rendering of the old path, the typed name and
                ' the extension.
                NewFilePlusPath = Processor.PathFormat(Me.lvwList.Items(RowIndex).SubItems(1).Text, True, -1, False, False) & NewFileName & Extension
                'update audit variables
                Icounter2 += 1
                ' Order matters here: the database lookup, the broadcast and the in-memory rename
                ' all read the old path from SubItems(1), which is only overwritten afterwards. An
                ' exception at any step skips the remaining steps for that row, so it is not
                ' counted as a success.
                Try
                    ' rename physical file on disk
                    File.Move(Me.lvwList.Items(RowIndex).SubItems(1).Text, NewFilePlusPath)
                    'check for file details held in database and update it
                    DBIndex = DataBase.Find(Me.lvwList.Items(RowIndex).SubItems(1).Text)
                    If DBIndex >= 0 Then DataBase.Write(Me.lvwList.Items(RowIndex).SubItems(1).Text, "FileName", NewFilePlusPath)
                    'send change message
                    Command.SendToAll("playlist", "FILERENAMED", Me.lvwList.Items(RowIndex).SubItems(1).Text & "|" & NewFilePlusPath, -1)
                    'rename in memory
                    RenameFileInMemory(Me.lvwList.Items(RowIndex).SubItems(1).Text, NewFilePlusPath)
                    'update audit variables
                    Icounter = Icounter + 1
                    ' update record in query view ready for screen refresh
                    Me.lvwList.Items(RowIndex).SubItems(1).Text = NewFilePlusPath
                    ' refresh list so new filenames are all shown
                    RefreshMediaList()
                Catch ex As System.Exception
                    Info.QueueMessage("An error occurred while attempting to rename " & Processor.PathFormat(Me.lvwList.Items(RowIndex).SubItems(1).Text, False, 0, True, True) & " to " & Processor.PathFormat(NewFilePlusPath, False, 0, True, True), 956)
                End Try
            End If
        Next
        If Icounter2 = 0 Then
            Info.QueueMessage("No files renamed", 982)
        Else
            ' For example, two successes out of three attempts reports "2 of 3 files renamed
            ' successfully", with Plural choosing the noun form.
            Info.QueueMessage(Icounter & " of " & Icounter2 & Processor.Plural(" file", Icounter2) & " renamed successfully", 966)
        End If
    End Sub

    ''' <summary>
    ''' Existing database columns are cleared first, so fields that are no longer found do not keep
    ''' stale values.
    ''' </summary>
    Private Sub ctmListRefreshAllFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListRefreshAllFields.Click
        If User.CheckAccess(113, "refresh the fields in a Query Window") = False Then Exit Sub
        ListViewControl.ClearAllDBFields(Me.lvwList)
        PopulateAllDBFields()
    End Sub

    Private Sub ctmListShowMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowMS.Click
        If User.CheckAccess(112, "change the list time style in a Query Window") = False Then Exit Sub
        ' Slot 91 is flipped between its two states, and then the columns and all durations are
        ' redrawn to match.
        QueryData(WindowID, 91) = Processor.ChangeBooleanValue(QueryData(WindowID, 91))
        SetUp()
        RefreshListDuration()
    End Sub
    Private Sub ctmListShowHourNever_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHourNever.Click
        If User.CheckAccess(112, "change the list time style in a Query Window") = False Then Exit Sub
        ' Slot 92 holds the hour display mode: 0, 1 or 2 for the three menu items. Each handler
        ' re-runs SetUp and RefreshListDuration.
        QueryData(WindowID, 92) = 0
        SetUp()
        RefreshListDuration()
    End Sub
    Private Sub ctmListShowHour60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHour60.Click
        If User.CheckAccess(112, "change the list time style in a Query Window") = False Then Exit Sub
        QueryData(WindowID, 92) = 1
        SetUp()
        RefreshListDuration()
    End Sub
    Private Sub ctmListShowHourAlways_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListShowHourAlways.Click
        If User.CheckAccess(112, "change the list time style in a Query Window") = False Then Exit Sub
        QueryData(WindowID, 92) = 2
        SetUp()
        RefreshListDuration()
    End Sub


    Private Sub lvwList_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvwList.ItemDrag
        Dim DragDropList As String
        ' The drag payload is "query|WindowID|" followed by each selected full path and a "|". For
        ' example, window 2 with two selected files gives "query|2|a|b|".
        DragDropList = "query|" & WindowID & "|"
        Dim i As Integer
        For i = 0 To Me.lvwList.Items.Count - 1
            If Me.lvwList.Items(i).Selected = True Then DragDropList = DragDropList & Me.lvwList.Items(i).SubItems(1).Text & "|"
        Next
        Me.DoDragDrop(DragDropList, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub

    Private Sub lvwList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvwList.DragEnter
        ' Only text drops are accepted, shown as a copy, and the window is raised so the drop
        ' target is visible.
        If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.Text) = True Then
            e.Effect = DragDropEffects.Copy
            Me.Focus()
            Me.BringToFront()
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' SamplePlayerID is zero-based, so the message shows it plus one. The payload starts with
    ''' QueryData(WindowID, 97); Str puts a leading space before a non-negative number and Trim
    ''' removes it, so 5 becomes "5|", followed by the selected paths.
    ''' </summary>
    Private Sub AddToSamplePlayer(ByVal SamplePlayerID As Integer)
        If Window.IsSamplePlayerOpen(SamplePlayerID) = False Then
            Info.QueueMessage("Sample Player " & SamplePlayerID + 1 & " is not open", 1068)
        Else
            If Me.lvwList.SelectedItems.Count > 0 Then
                Dim DragDropList As String
                DragDropList = Trim(Str(QueryData(WindowID, 97)) & "|")
                Dim i As Integer
                For i = 0 To Me.lvwList.Items.Count - 1
                    If Me.lvwList.Items(i).Selected = True Then DragDropList = DragDropList & Me.lvwList.Items(i).SubItems(1).Text & "|"
                Next
                Command.Send("sampleplayer", "ADDTOSAMPLEPLAYER", DragDropList, SamplePlayerID)
            End If
        End If
    End Sub

    Private Sub ctmListAddToSamplePlayerActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayerActive.Click
        ' A negative Setting(30) means no Sample Player is active; otherwise its value is the
        ' player ID.
        If Setting(30) < 0 Then
            Info.QueueMessage("No Sample Player is active", 1069)
        Else
            AddToSamplePlayer(Setting(30))
        End If
    End Sub

    ''' <summary>
    ''' Menu items 1 to 10 map to zero-based player IDs 0 to 9.
    ''' </summary>
    Private Sub ctmListAddToSamplePlayer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer1.Click
        AddToSamplePlayer(0)
    End Sub

    Private Sub ctmListAddToSamplePlayer2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer2.Click
        AddToSamplePlayer(1)
    End Sub

    Private Sub ctmListAddToSamplePlayer3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer3.Click
        AddToSamplePlayer(2)
    End Sub

    Private Sub ctmListAddToSamplePlayer4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer4.Click
        AddToSamplePlayer(3)
    End Sub

    Private Sub ctmListAddToSamplePlayer5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer5.Click
        AddToSamplePlayer(4)
    End Sub

    Private Sub ctmListAddToSamplePlayer6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer6.Click
        AddToSamplePlayer(5)
    End Sub

    Private Sub ctmListAddToSamplePlayer7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer7.Click
        AddToSamplePlayer(6)
    End Sub

    Private Sub ctmListAddToSamplePlayer8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer8.Click
        AddToSamplePlayer(7)
    End Sub

    Private Sub ctmListAddToSamplePlayer9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer9.Click
        AddToSamplePlayer(8)
    End Sub

    Private Sub ctmListAddToSamplePlayer10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer10.Click
        AddToSamplePlayer(9)
    End Sub

#End Region

End Class
