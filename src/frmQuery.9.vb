' Event handlers for a query window's context menus, result list, search box and locations list.
' Most handlers follow one path: check permission with User.CheckAccess, write a value into this
' window's row of QueryData(WindowID, ...), then call SetUp and, depending on the change,
' UpdateToolBar, PositionAndSizeObjects, RefreshMediaList or lvwList.Sort. Selected result rows
' are joined by their second column into delimited strings and passed to Command.Send for a
' playlist or the media-information window. Search start and cancel requests share the Searching,
' RestartSearch and CancelSearch flags. Locations are held as one pipe-joined string in QueryData
' and moved to and from lvwLocations by a load and save pair.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmQuery
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Shows only the sample player entries whose player is open; menu item N maps to player index
    ''' N-1, so item 1 asks about index 0 and item 10 about index 9.
    ''' </summary>
    Private Sub ctmListAddToSamplePlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddToSamplePlayer.Popup
		ctmListAddToSamplePlayer1.Visible = Window.IsSamplePlayerOpen(0)
		ctmListAddToSamplePlayer2.Visible = Window.IsSamplePlayerOpen(1)
		ctmListAddToSamplePlayer3.Visible = Window.IsSamplePlayerOpen(2)
		ctmListAddToSamplePlayer4.Visible = Window.IsSamplePlayerOpen(3)
		ctmListAddToSamplePlayer5.Visible = Window.IsSamplePlayerOpen(4)
		ctmListAddToSamplePlayer6.Visible = Window.IsSamplePlayerOpen(5)
		ctmListAddToSamplePlayer7.Visible = Window.IsSamplePlayerOpen(6)
		ctmListAddToSamplePlayer8.Visible = Window.IsSamplePlayerOpen(7)
		ctmListAddToSamplePlayer9.Visible = Window.IsSamplePlayerOpen(8)
		ctmListAddToSamplePlayer10.Visible = Window.IsSamplePlayerOpen(9)
		
		' A negative TheActiveSamplePlayer setting means no sample player is active, so the active
		' entry and its separator are hidden together.
		If Setting(Settings.TheActiveSamplePlayer) < 0 Then
			ctmListAddToSamplePlayerActive.Visible = False
			ctmListAddToSamplePlayerSep.Visible = False
		Else
			ctmListAddToSamplePlayerActive.Visible = True
			ctmListAddToSamplePlayerSep.Visible = True
			' The + binds tighter than &, so the 1-based number is computed first: a stored value
			' of 2 gives the text "Active Sample Player (3)".
			ctmListAddToSamplePlayerActive.Text = "Active Sample Player (" & Setting(Settings.TheActiveSamplePlayer) + 1 & ")"
		End If
	End Sub
	
    ''' <summary>
    ''' The three sample player add modes store the raw numbers 0, 1 and 2. Unlike the list add-mode
    ''' items below, none of them calls User.CheckAccess before writing.
    ''' </summary>
    Private Sub ctmListSamplePlayerAddModeTopToBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSamplePlayerAddModeTopToBottom.Click
        QueryData(WindowID, QueryDetails.SamplePlayerAddMode) = 0
        SetUp()
    End Sub

    Private Sub ctmListSamplePlayerAddModeLeftToRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSamplePlayerAddModeLeftToRight.Click
        QueryData(WindowID, QueryDetails.SamplePlayerAddMode) = 1
        SetUp()
    End Sub

    Private Sub ctmListSamplePlayerAddModeSelectedBlanks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSamplePlayerAddModeSelectedBlanks.Click
        QueryData(WindowID, QueryDetails.SamplePlayerAddMode) = 2
        SetUp()
    End Sub

    ''' <summary>
    ''' "None" passes -1. The numbered filter items pass their menu number minus one, so Filter1
    ''' requests 0 and Filter10 requests 9.
    ''' </summary>
    Private Sub ctmSearchTextFilterNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilterNone.Click
        RequestFilterChange(-1)
    End Sub

    Private Sub ctmSearchTextFilter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter1.Click
        RequestFilterChange(0)
    End Sub

    Private Sub ctmSearchTextFilter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter2.Click
        RequestFilterChange(1)
    End Sub

    Private Sub ctmSearchTextFilter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter3.Click
        RequestFilterChange(2)
    End Sub

    Private Sub ctmSearchTextFilter4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter4.Click
        RequestFilterChange(3)
    End Sub

    Private Sub ctmSearchTextFilter5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter5.Click
        RequestFilterChange(4)
    End Sub

    Private Sub ctmSearchTextFilter6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter6.Click
        RequestFilterChange(5)
    End Sub

    Private Sub ctmSearchTextFilter7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter7.Click
        RequestFilterChange(6)
    End Sub

    Private Sub ctmSearchTextFilter8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter8.Click
        RequestFilterChange(7)
    End Sub

    Private Sub ctmSearchTextFilter9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter9.Click
        RequestFilterChange(8)
    End Sub

    Private Sub ctmSearchTextFilter10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter10.Click
        RequestFilterChange(9)
    End Sub

    ''' <summary>
    ''' The permission check comes first, and nothing is sent or shown when no row is selected.
    ''' </summary>
    Private Sub ctmListMediaInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListMediaInformation.Click
        If Not User.CheckAccess(AccessID.ViewMediaInformationWindow, "open the Media Information Window") Then Exit Sub
        If lvwList.SelectedItems.Count > 0 Then
            Dim s As String = ""
            ' Rows are visited in list order, not selection order. The string ends with a trailing
            ' "|", so two selected rows A and B give "A|B|".
            For i As Integer = 0 To lvwList.Items.Count - 1
                If lvwList.Items(i).Selected Then
                    s = s & lvwList.Items(i).SubItems(1).Text & "|"
                End If
            Next
            ' The window is shown after the files are sent, so the command is issued whether or
            ' not the window is already open.
            Command.Send("mediainfo", "ADDFILES", s, -1)
            MediaInfo.Show()
        End If
    End Sub

    ''' <summary>
    ''' Each add-mode item stores one AddModes value. The toolbar is refreshed before SetUp so both
    ''' reflect the new mode.
    ''' </summary>
    Private Sub ctmListAddModeBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddModeBottom.Click
        If Not User.CheckAccess(AccessID.ModifyAddMode, "change the add mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.AddMode) = AddModes.AddToBottom
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmListAddModeTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddModeTop.Click
        If Not User.CheckAccess(AccessID.ModifyAddMode, "change the add mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.AddMode) = AddModes.AddToTop
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmListAddModeBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddModeBefore.Click
        If Not User.CheckAccess(AccessID.ModifyAddMode, "change the add mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.AddMode) = AddModes.AddBefore
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmListAddModeAfter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddModeAfter.Click
        If Not User.CheckAccess(AccessID.ModifyAddMode, "change the add mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.AddMode) = AddModes.AddAfter
        UpdateToolBar()
        SetUp()
    End Sub

    Private Sub ctmListAddModeRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddModeRandom.Click
        If Not User.CheckAccess(AccessID.ModifyAddMode, "change the add mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.AddMode) = AddModes.AddRandom
        UpdateToolBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' A double click and the Return key (see lvwList_KeyDown) take the same path as the "add to
    ''' active playlist" menu item.
    ''' </summary>
    Private Sub lvwList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwList.DoubleClick
        ctmListAddToActivePlaylist_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A negative TheActivePlaylist setting means no playlist is active, so a message is queued
    ''' instead of adding anything.
    ''' </summary>
    Private Sub ctmListAddToActivePlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToActivePlaylist.Click
        If Setting(Settings.TheActivePlaylist) < 0 Then
            Info.QueueMessage("No Playlists are active to add items to", MessageID.NoPlaylistActive)
        Else
            AddSelectedToPlaylist(CInt(Setting(Settings.TheActivePlaylist)))
        End If
    End Sub

    ''' <summary>
    ''' All ten entries are disabled first and then re-enabled one by one, so an entry stays enabled
    ''' only while its playlist is currently visible.
    ''' </summary>
    Private Sub ctmListAddTo_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListAddTo.Popup
        ctmListAddToPlaylist1.Enabled = False
        ctmListAddToPlaylist2.Enabled = False
        ctmListAddToPlaylist3.Enabled = False
        ctmListAddToPlaylist4.Enabled = False
        ctmListAddToPlaylist5.Enabled = False
        ctmListAddToPlaylist6.Enabled = False
        ctmListAddToPlaylist7.Enabled = False
        ctmListAddToPlaylist8.Enabled = False
        ctmListAddToPlaylist9.Enabled = False
        ctmListAddToPlaylist10.Enabled = False

        ' Entry N depends on Playlist(N-1). AddSelectedToPlaylist still rechecks with
        ' Window.IsPlaylistOpen, so an enabled entry is not the only guard.
        If Playlist(0).Visible Then ctmListAddToPlaylist1.Enabled = True
        If Playlist(1).Visible Then ctmListAddToPlaylist2.Enabled = True
        If Playlist(2).Visible Then ctmListAddToPlaylist3.Enabled = True
        If Playlist(3).Visible Then ctmListAddToPlaylist4.Enabled = True
        If Playlist(4).Visible Then ctmListAddToPlaylist5.Enabled = True
        If Playlist(5).Visible Then ctmListAddToPlaylist6.Enabled = True
        If Playlist(6).Visible Then ctmListAddToPlaylist7.Enabled = True
        If Playlist(7).Visible Then ctmListAddToPlaylist8.Enabled = True
        If Playlist(8).Visible Then ctmListAddToPlaylist9.Enabled = True
        If Playlist(9).Visible Then ctmListAddToPlaylist10.Enabled = True

    End Sub

    ''' <summary>
    ''' Focus is passed to the form itself whenever the result list receives it.
    ''' </summary>
    Private Sub lvwList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwList.GotFocus
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Sends the second-column text of every selected row to playlist PlaylistID, a zero-based
    ''' index, using this window's current add mode. Does nothing if access is refused or no row is
    ''' selected.
    ''' </summary>
    Private Sub AddSelectedToPlaylist(ByVal PlaylistID As Integer)
        If Not User.CheckAccess(AccessID.AddToPlaylist, " add items to a Playlist from a Query Window") Then Exit Sub
        ' A closed playlist produces a 1-based message: PlaylistID 0 reports "Playlist 1 is not
        ' open".
        If Not Window.IsPlaylistOpen(PlaylistID) Then
            Info.QueueMessage("Playlist " & PlaylistID + 1 & " is not open", MessageID.PlaylistNotOpen)
        Else
            If lvwList.SelectedItems.Count > 0 Then
                Dim s As String = ""
                For i As Integer = 0 To lvwList.Items.Count - 1
                    If lvwList.Items(i).Selected Then
                        ' Playlist additions are separated by "*", not the "|" used for media
                        ' information, and also end with a trailing separator.
                        s = s & lvwList.Items(i).SubItems(1).Text & "*"
                    End If
                Next
                ' Str puts a leading space before non-negative numbers and Trim removes it. An add
                ' mode of 3 becomes "3", giving the action "ADDTOPLAYLIST|3".
                Command.Send("playlist", "ADDTOPLAYLIST|" & Trim(Str(QueryData(WindowID, QueryDetails.AddMode))), s, PlaylistID)
            End If
        End If
    End Sub
	
    Private Sub ctmListAddToPlaylist1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist1.Click
        AddSelectedToPlaylist(0)
    End Sub

    Private Sub ctmListAddToPlaylist2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist2.Click
        AddSelectedToPlaylist(1)
    End Sub

    Private Sub ctmListAddToPlaylist3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist3.Click
        AddSelectedToPlaylist(2)
    End Sub

    Private Sub ctmListAddToPlaylist4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist4.Click
        AddSelectedToPlaylist(3)
    End Sub

    Private Sub ctmListAddToPlaylist5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist5.Click
        AddSelectedToPlaylist(4)
    End Sub

    Private Sub ctmListAddToPlaylist6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist6.Click
        AddSelectedToPlaylist(5)
    End Sub

    Private Sub ctmListAddToPlaylist7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist7.Click
        AddSelectedToPlaylist(6)
    End Sub

    Private Sub ctmListAddToPlaylist8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist8.Click
        AddSelectedToPlaylist(7)
    End Sub

    Private Sub ctmListAddToPlaylist9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist9.Click
        AddSelectedToPlaylist(8)
    End Sub

    Private Sub ctmListAddToPlaylist10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListAddToPlaylist10.Click
        AddSelectedToPlaylist(9)
    End Sub

    ''' <summary>
    ''' A running search is not entered a second time; RestartSearch is set instead. Search is
    ''' called directly only when Searching is false.
    ''' </summary>
    Private Sub ctmListStartSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListStartSearch.Click
        If Searching Then
            RestartSearch = True
        Else
            Search()
        End If
    End Sub

    ''' <summary>
    ''' The cancel flag is set only while a search is running, so a cancel clicked while idle cannot
    ''' carry over to the next search.
    ''' </summary>
    Private Sub ctmListCancelSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListCancelSearch.Click
        If Searching Then CancelSearch = True
    End Sub

    ''' <summary>
    ''' Unlike ctmListCancelSearch_Click, this sets CancelSearch without first checking Searching.
    ''' </summary>
    Private Sub ctmListStopSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CancelSearch = True
    End Sub

    ''' <summary>
    ''' Each sort item stores a SortMode value as an integer before SetUp runs.
    ''' </summary>
    Private Sub ctmListSortNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSortNone.Click
        If Not User.CheckAccess(AccessID.SortMediaList, "change the sort method in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.ListSortMode) = Int(SortMode.None)
        SetUp()
        ' Sort is called explicitly after SetUp so the rows already in the list are re-ordered
        ' under the new mode.
        lvwList.Sort()
    End Sub

    Private Sub ctmListSortAsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSortAsc.Click
        If Not User.CheckAccess(AccessID.SortMediaList, "change the sort method in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.ListSortMode) = Int(SortMode.Ascending)
        SetUp()
        lvwList.Sort()
    End Sub

    Private Sub ctmListSortDes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListSortDes.Click
        If Not User.CheckAccess(AccessID.SortMediaList, "change the sort method in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.ListSortMode) = Int(SortMode.Descending)
        SetUp()
        lvwList.Sort()
    End Sub

    ''' <summary>
    ''' Only the visible rows are removed; no QueryData value is changed here.
    ''' </summary>
    Private Sub ctmListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListClear.Click
        If Not User.CheckAccess(AccessID.ClearListInQuery, "clear the media list in a Query window") Then Exit Sub
        lvwList.Items.Clear()
    End Sub

    ''' <summary>
    ''' The folder-level items store 0 for the file-name item, CListFolderLevels members for one to
    ''' three levels, and -1 for all levels. RefreshMediaList then rebuilds the rows in the new
    ''' format.
    ''' </summary>
    Private Sub ctmListFolderLevelsFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevelsFileName.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.NumberOfFolderLevel) = 0
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub ctmListFolderLevels1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels1.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.NumberOfFolderLevel) = CListFolderLevels._1_Level
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub ctmListFolderLevels2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels2.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.NumberOfFolderLevel) = CListFolderLevels._2_Levels
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub ctmListFolderLevels3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevels3.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        QueryData(WindowID, QueryDetails.NumberOfFolderLevel) = CListFolderLevels._3_Levels
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub ctmListFolderLevelsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFolderLevelsAll.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        ' -1 is the value written for "all levels", outside the range of the numbered members.
        QueryData(WindowID, QueryDetails.NumberOfFolderLevel) = -1
        SetUp()
        RefreshMediaList()
    End Sub

    ''' <summary>
    ''' Any stored value other than Int(True) counts as off, so the first click from an unset or
    ''' unexpected value turns the option on.
    ''' </summary>
    Private Sub ctmListFileExtension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFileExtension.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        If QueryData(WindowID, QueryDetails.ShowFileExtension) = Int(True) Then
            QueryData(WindowID, QueryDetails.ShowFileExtension) = Int(False)
        Else
            QueryData(WindowID, QueryDetails.ShowFileExtension) = Int(True)
        End If
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub ctmListShowDriveLetter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListShowDriveLetter.Click
        If Not User.CheckAccess(AccessID.ModifyMediaListFormat, "change the file or folder structure in a Query window") Then Exit Sub
        If QueryData(WindowID, QueryDetails.ShowDriveLetters) = Int(True) Then
            QueryData(WindowID, QueryDetails.ShowDriveLetters) = Int(False)
        Else
            QueryData(WindowID, QueryDetails.ShowDriveLetters) = Int(True)
        End If
        SetUp()
        RefreshMediaList()
    End Sub

    Private Sub lvwList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwList.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            ctmListAddToActivePlaylist_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' ResultsSelected is set before UpdateDisplay so the refresh already sees that the results
    ''' list was clicked.
    ''' </summary>
    Private Sub lvwList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwList.Click
        ResultsSelected = True
        UpdateDisplay()
    End Sub
	
	''' <summary>
	''' Brings the window forward and makes the search text ready for typing. SelectAll lets the
	''' next keystroke replace the whole query.
	''' </summary>
	Private Sub ShowSearchText()
		Me.BringToFront()
		Me.Focus()
		' The first tab is selected before txtSearch.Focus, because WinForms does not give focus
		' to a control that is not visible.
		tc1.SelectedIndex = 0
		txtSearch.Focus()
		txtSearch.SelectAll()
	End Sub

    ''' <summary>
    ''' Pairs with txtSearch_GotFocus: the per-window StopKeyDetection flag is true only while the
    ''' search box has focus.
    ''' </summary>
    Private Sub txtSearch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.LostFocus
        StopKeyDetection(WindowID) = False
    End Sub

    ''' <summary>
    ''' Shows only the filter entries whose filter window is open, using the same N to N-1 index
    ''' mapping as the filter click handlers.
    ''' </summary>
    Private Sub ctmSearchTextFilter_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSearchTextFilter.Popup
        ctmSearchTextFilter1.Visible = Window.IsFilterOpen(0)
        ctmSearchTextFilter2.Visible = Window.IsFilterOpen(1)
        ctmSearchTextFilter3.Visible = Window.IsFilterOpen(2)
        ctmSearchTextFilter4.Visible = Window.IsFilterOpen(3)
        ctmSearchTextFilter5.Visible = Window.IsFilterOpen(4)
        ctmSearchTextFilter6.Visible = Window.IsFilterOpen(5)
        ctmSearchTextFilter7.Visible = Window.IsFilterOpen(6)
        ctmSearchTextFilter8.Visible = Window.IsFilterOpen(7)
        ctmSearchTextFilter9.Visible = Window.IsFilterOpen(8)
        ctmSearchTextFilter10.Visible = Window.IsFilterOpen(9)
    End Sub
	
	''' <summary>
	''' StopKeyDetection is set before focus is passed on, so the flag is already true by the time
	''' focus moves.
	''' </summary>
	Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
		StopKeyDetection(WindowID) = True
		Me.Focus()
	End Sub

    Private Sub mnuSearchTextSearchNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSearchTextStart.Click
        If Searching Then
            RestartSearch = True
        Else
            Search()
        End If
    End Sub

    Private Sub ctmSearchTextCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSearchTextCancel.Click
        If Searching Then CancelSearch = True
    End Sub

    Private Sub ctmSearchTextSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSelectAll.Click
        txtSearch.SelectAll()
    End Sub

    ''' <summary>
    ''' The limit is tested before the step. A size already at or above FontMax is left unchanged,
    ''' otherwise it grows by FontMove. PositionAndSizeObjects follows SetUp because a new font size
    ''' changes the layout.
    ''' </summary>
    Private Sub ctmSearchTextFontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFontSizeIncrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.SearchTextFontSize) >= FontMax Then Exit Sub

        QueryData(WindowID, QueryDetails.SearchTextFontSize) += FontMove

        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' The default comes from QueryDataDef and is written without the FontMin/FontMax guard used by
    ''' the step handlers.
    ''' </summary>
    Private Sub ctmSearchTextFontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFontSizeDefault.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchTextFontSize) = QueryDataDef(QueryDetails.SearchTextFontSize)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmSearchTextFontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFontSizeDecrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.SearchTextFontSize) <= FontMin Then Exit Sub

        QueryData(WindowID, QueryDetails.SearchTextFontSize) -= FontMove

        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' This acts as a toggle: only an exact Bold value becomes Regular, and any other stored style,
    ''' Italic for example, becomes Bold.
    ''' </summary>
    Private Sub ctmSearchTextFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextFontBold.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font style") Then Exit Sub
        If QueryData(WindowID, QueryDetails.SearchTextFontStyle) = Int(System.Drawing.FontStyle.Bold) Then
            QueryData(WindowID, QueryDetails.SearchTextFontStyle) = Int(System.Drawing.FontStyle.Regular)
        Else
            QueryData(WindowID, QueryDetails.SearchTextFontStyle) = Int(System.Drawing.FontStyle.Bold)
        End If
        SetUp()
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChanged, which stores the empty query and, in active search
    ''' mode, can start a search.
    ''' </summary>
    Private Sub ctmSearchTextClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextClear.Click
        txtSearch.Text = ""
        txtSearch.SelectionStart = 0
    End Sub

    ''' <summary>
    ''' Switching between active and manual search only stores the mode. Whether typing starts a
    ''' search is decided in txtSearch_TextChanged.
    ''' </summary>
    Private Sub ctmSearchTextSearchModeActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchModeActive.Click
        If Not User.CheckAccess(AccessID.ModifySearchMode, "change the search mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchMode) = SearchModes.Active_Search
        SetUp()
        UpdateToolBar()
    End Sub

    Private Sub ctmSearchTextSearchModeManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchModeManual.Click
        If Not User.CheckAccess(AccessID.ModifySearchMode, "change the search mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchMode) = SearchModes.Manual_Search
        SetUp()
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Stores each edit as this window's search text. In active search mode it also starts a search
    ''' when none is running.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Everything after the inner Then belongs to that single-line If, so the text is restored
        ' from SearchTextMem and the handler exits only when access is refused. While FormLoading
        ' is true the check is skipped and the text is stored.
        If Not FormLoading Then If Not User.CheckAccess(AccessID.ModifySearchText, "change the Search Text in a Query window") Then txtSearch.Text = SearchTextMem : Exit Sub
        QueryData(WindowID, QueryDetails.SearchText) = txtSearch.Text
        ' If a search is already running, the new text is saved but no restart is requested, so
        ' the running search is not redirected by typing.
        If Not Searching And QueryData(WindowID, QueryDetails.SearchMode) = SearchModes.Active_Search Then
            Search()
        End If
    End Sub

    ''' <summary>
    ''' The key is first converted to an application key code so the configured show-search shortcut
    ''' can be matched with its modifiers.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Dim IDcode As Integer = KeyControl.GetAppKeyCode(e.KeyCode, e.Control, e.Shift, e.Alt)
        ' A match exits at once, so a shortcut bound to Down or Enter never reaches the handling
        ' below.
        If IDcode = QueryData(WindowID, QueryDetails.SearchShowKeyID) Then ShowSearchText() : Exit Sub
        If e.KeyCode = Keys.Down Then
            ' The Down arrow moves from the search box into the results, but only when the list
            ' has rows.
            If lvwList.Items.Count > 0 Then SelectFirstItemInList()
        End If
        If e.KeyCode = Keys.Enter Then
            If Searching Then
                RestartSearch = True
            Else
                Search()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The current value is passed through Processor.ChangeBooleanValue and the result is stored
    ''' back, so each click flips the search-from-memory setting.
    ''' </summary>
    Private Sub ctmSearchTextSearchFromMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchFromMemory.Click
        If Not User.CheckAccess(AccessID.ModifySearchMemory, "change the 'search from memory mode' in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchMemory) = Processor.ChangeBooleanValue(QueryData(WindowID, QueryDetails.SearchMemory))
        SetUp()
    End Sub

    ''' <summary>
    ''' The three "search in" items each store one SearchInID value, then refresh the form and the
    ''' toolbar.
    ''' </summary>
    Private Sub ctmSearchTextSearchInFileNameOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchInFileNameOnly.Click
        If Not User.CheckAccess(AccessID.ModifySearchIn, "change the 'search in' mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchIn) = SearchInID.FileName
        SetUp()
        UpdateToolBar()
    End Sub

    Private Sub ctmSearchTextSearchInFolderNameOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchInFolderNameOnly.Click
        If Not User.CheckAccess(AccessID.ModifySearchIn, "change the 'search in' mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchIn) = SearchInID.FolderName
        SetUp()
        UpdateToolBar()
    End Sub

    Private Sub ctmSearchTextSearchInFileAndFolderName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmSearchTextSearchInFileAndFolderName.Click
        If Not User.CheckAccess(AccessID.ModifySearchIn, "change the 'search in' mode in a Query Window") Then Exit Sub
        QueryData(WindowID, QueryDetails.SearchIn) = SearchInID.FileAndFolderName
        SetUp()
        UpdateToolBar()
    End Sub

    Private Sub lvwLocations_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwLocations.GotFocus
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Marks every location whose folder does not exist and removes the marked rows in one call to
    ''' ListViewControl.RemoveSelectedItems.
    ''' </summary>
    Private Sub ctmLocationsRemoveNonAvailable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsRemoveNonAvailable.Click
        If lvwLocations.Items.Count > 0 Then
            For i As Integer = 0 To lvwLocations.Items.Count - 1
                ' Each row is deselected first so that any earlier user selection is cleared and
                ' only missing folders end up removed.
                lvwLocations.Items(i).Selected = False
                ' An exception while checking a path is ignored, which leaves that row unselected,
                ' so it is kept.
                Try
                    If Not Directory.Exists(lvwLocations.Items(i).Text) Then lvwLocations.Items(i).Selected = True
                Catch ex As Exception

                End Try
            Next
            ' Removal happens after the loop, so the indices used in the loop stay valid while
            ' rows are being marked.
            ListViewControl.RemoveSelectedItems(lvwLocations)
        End If
    End Sub
	
	''' <summary>
	''' Rebuilds lvwLocations from the pipe-joined Locations string that SaveLocationsInString
	''' writes. The list is cleared first so loading twice does not duplicate rows.
	''' </summary>
	Private Sub LoadLocationsFromString()
		Dim Items() As String
		lvwLocations.Items.Clear()
        ' An empty or missing string leaves the list empty, since Len returns 0 in both cases.
        If Len(QueryData(WindowID, QueryDetails.Locations)) < 1 Then Exit Sub
        Items = QueryData(WindowID, QueryDetails.Locations).Split("|")
        If Items.GetLength(0) > 0 Then
            For i As Integer = 0 To Items.GetUpperBound(0)
                ' Entries of length 0 or 1 are skipped. "C:\A|D:\B|" splits into "C:\A", "D:\B"
                ' and "", and only the first two are added; the empty piece from the trailing
                ' separator is dropped.
                If Len(Items(i)) > 1 Then lvwLocations.Items.Add(Items(i))
            Next
        End If
    End Sub
	
	''' <summary>
	''' Writes the locations back as one string in list order, with "|" after every entry, in the
	''' format LoadLocationsFromString reads.
	''' </summary>
	Private Sub SaveLocationsInString()
		Dim s As String
		s = ""
        If lvwLocations.Items.Count > 0 Then
            For i As Integer = 0 To lvwLocations.Items.Count - 1
                ' With no rows the loop never runs and an empty string is stored, which
                ' LoadLocationsFromString treats as no locations.
                s = s & lvwLocations.Items(i).Text & "|"
            Next
        End If
        QueryData(WindowID, QueryDetails.Locations) = s
    End Sub

    ''' <summary>
    ''' Steps the media list font size with the same test-then-step guard as the search text font
    ''' handlers.
    ''' </summary>
    Private Sub ctmListFontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFontSizeIncrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.MediaListFontSize) >= FontMax Then Exit Sub
        QueryData(WindowID, QueryDetails.MediaListFontSize) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmListFontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFontSizeDefault.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        ' Resets to the QueryDataDef default without checking FontMin or FontMax.
        QueryData(WindowID, QueryDetails.MediaListFontSize) = QueryDataDef(QueryDetails.MediaListFontSize)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmListFontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFontSizeDecrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.MediaListFontSize) <= FontMin Then Exit Sub
        QueryData(WindowID, QueryDetails.MediaListFontSize) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Uses the same toggle rule as the search text bold item: only an exact Bold value becomes
    ''' Regular.
    ''' </summary>
    Private Sub ctmListFontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListFontBold.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font style") Then Exit Sub
        If QueryData(WindowID, QueryDetails.MediaListFontStyle) = Int(FontStyle.Bold) Then
            QueryData(WindowID, QueryDetails.MediaListFontStyle) = Int(FontStyle.Regular)
        Else
            QueryData(WindowID, QueryDetails.MediaListFontStyle) = Int(FontStyle.Bold)
        End If
        SetUp()
    End Sub

    ''' <summary>
    ''' Steps the locations font size with the same FontMax test before adding FontMove.
    ''' </summary>
    Private Sub ctmLocationsFontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsFontSizeIncrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.LocationsFontSize) >= FontMax Then Exit Sub

        QueryData(WindowID, QueryDetails.LocationsFontSize) += FontMove

        SetUp()
    End Sub

    Private Sub ctmLocationsFontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsFontSizeDefault.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        QueryData(WindowID, QueryDetails.LocationsFontSize) = QueryDataDef(QueryDetails.LocationsFontSize)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    Private Sub ctmLocationsFontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmLocationsFontSizeDecrease.Click
        If Not User.CheckAccess(AccessID.ModifyQueryFont, "change a Query Window's font size") Then Exit Sub
        If QueryData(WindowID, QueryDetails.LocationsFontSize) <= FontMin Then Exit Sub

        QueryData(WindowID, QueryDetails.LocationsFontSize) -= FontMove

        SetUp()
    End Sub
End Class
