''' <summary>
''' Slots of QueryData(WindowID, n) and QueryDataDef(n), the same numbers the Query window uses
''' with plain indexes.
''' </summary>
Public Enum QueryDetails
    SearchMode = 1
    SearchText = 2
    SearchMemory = 4
    NumberOfFolderLevel = 5
    ShowFileExtension = 6
    ShowDriveLetters = 7
    SearchIn = 8
    LocationsFontSize = 11
    SearchTextFontSize = 13
    SearchTextFontStyle = 14
    MediaListFontSize = 15
    MediaListFontStyle = 16
    ListSortMode = 24
    SearchShowKeyID = 72
    Locations = 85
    SamplePlayerAddMode = 97
    AddMode = 98
End Enum

''' <summary>
''' Slots of PlaylistData(WindowID, n), the same numbers the Playlist window uses with plain
''' indexes.
''' </summary>
Public Enum PlayListArrayPosition
    SavedFilename = 12
    ConfirmClearList = 51
    FolderLevels = 54
    ShowFileType = 55
    ShowDriveLetter = 56
    PlaylistSavedPath = 67
    PlaylistAsString = 80
End Enum

''' <summary>
''' Indexes of Setting(n).
''' </summary>
Public Enum Settings
    TheActiveSamplePlayer = 30
    TheActivePlaylist = 31
End Enum

''' <summary>
''' Access IDs passed to User.CheckAccess from a Query window, as set in frmUserControl.
''' </summary>
Public Enum AccessID
    SortMediaList = 8
    ModifyMediaListFormat = 14
    ModifyQueryFont = 20
    ClearListInQuery = 24
    AddToPlaylist = 25
    ModifySearchText = 29
    ModifySearchMode = 109
    ModifySearchIn = 110
    ModifyAddMode = 111
    ModifySearchMemory = 114
    ViewMediaInformationWindow = 133
End Enum

''' <summary>
''' Message IDs passed to Info.QueueMessage.
''' </summary>
Public Enum MessageID
    NoPlaylistActive = 1070
    PlaylistNotOpen = 1071
End Enum

''' <summary>
''' Where a Playlist puts added items (the AddMode of ADDTOPLAYLIST).
''' </summary>
Public Enum AddModes
    AddToBottom = 0
    AddToTop = 1
    AddBefore = 2
    AddAfter = 3
    AddRandom = 4
End Enum

''' <summary>
''' Folder levels shown before the file name. 0 shows the file name only and -1 the whole path.
''' </summary>
Public Enum CListFolderLevels
    _1_Level = 1
    _2_Levels = 2
    _3_Levels = 3
End Enum

''' <summary>
''' Part of the path a Query search looks in.
''' </summary>
Public Enum SearchInID
    FileName = 0
    FolderName = 1
    FileAndFolderName = 2
End Enum

''' <summary>
''' Active search runs on every change of the search text, manual search on request.
''' </summary>
Public Enum SearchModes
    Active_Search = 0
    Manual_Search = 1
End Enum

''' <summary>
''' Sort order of the media list, the same numbers as ListView.Sorting.
''' </summary>
Public Enum SortMode
    None = 0
    Ascending = 1
    Descending = 2
End Enum
