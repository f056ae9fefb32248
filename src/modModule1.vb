' Holds the program's shared state as module-level fields: build numbers, time limits, window
' forms with their data, defaults and bounds, command queues, key-code tables, user and database
' session state, edition limits, cipher tables and file paths. Fields are set up in the order they
' are declared when the module is first used, so later fields depend on earlier ones; for example,
' ApplicationDataPath needs ApplicationPath, and the Edition arrays need the window arrays. Each
' window family uses the same layout: ten forms, a data array indexed by slot and value number,
' shared Def/Max/Min arrays, and one queue per slot.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports Microsoft.Win32

Partial Module modModule1

    Public ReleaseDate As Date = #11/6/2006#
    Public AppMajor As Integer = 1
    Public AppMinor As Integer = 0
    Public AppBuild As Integer = 526
    Public AppBETA As Boolean = False

    ''' <summary>
    ''' 120 * 60 = 7200 seconds, which is two hours.
    ''' </summary>
    Public SessionLimit As Integer = 120 * 60 ' measured in seconds
    Public LoadLimit As Integer = 60

    Public Locked As Boolean = False

    ''' <summary>
    ''' The logon form, like the other forms declared here, is built when the module is first used,
    ''' and that one instance is then shared.
    ''' </summary>
    Public LogOn As Form = New frmLogOn

    Public ControlsEnabled As Boolean

    ''' <summary>
    ''' Four arrays of 250 entries each (indices 0 to 249), so one setting number indexes all four.
    ''' </summary>
    Public Setting(249) As Object, MinSetting(249) As Object, MaxSetting(249) As Object, _
     Def(249) As Object
    ''' <summary>
    ''' A non-generic Queue, so entries go in as Object and must be cast when they are taken out.
    ''' </summary>
    Public MainQueue As New Queue

    ''' <summary>
    ''' PlayerData holds 10 slots of 120 values each, while Def, Max and Min hold one entry per
    ''' value number for all slots together. For example, PlayerData(3, 5) is value 5 of slot 3, and
    ''' its bounds are PlayerDataMin(5) and PlayerDataMax(5).
    ''' </summary>
    Public Player(9) As Form, PlayerData(9, 119) As Object, PlayerDataDef(119) As Object, _
     PlayerDataMax(119) As Object, PlayerDataMin(119) As Object
    ''' <summary>
    ''' There is one queue per Player slot, so the ten literals must match the ten entries of
    ''' Player(9); if the slot count changes, the queue count has to change with it.
    ''' </summary>
    Public PlayerQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}
    ''' <summary>
    ''' Same layout as Player, but with 151 values per slot (0 to 150).
    ''' </summary>
    Public SamplePlayer(9) As Form, SamplePlayerData(9, 150) As Object, SamplePlayerDataDef(150) As Object, _
     SamplePlayerDataMax(150) As Object, SamplePlayerDataMin(150) As Object
    Public SamplePlayerQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}
    ''' <summary>
    ''' There are 100 banks (0 to 99), each a grid of up to 10 by 20 file and name cells. The
    ''' default bank size of 4 by 10 fits that grid whichever way round the dimensions are taken.
    ''' </summary>
    Public SampleBankName(99) As Object, SampleFile(99, 9, 19) As String, SampleName(99, 9, 19) As String, _
     SampleBankWidth(99) As Integer, SampleBankHeight(99) As Integer, _
     SampleBankWidthDefault As Integer = 4, SampleBankHeightDefault As Integer = 10

    ''' <summary>
    ''' Same layout as Player, with 110 values per slot.
    ''' </summary>
    Public Playlist(9) As Form, PlaylistData(9, 109) As Object, PlaylistDataDef(109) As Object, _
     PlaylistDataMax(109) As Object, PlaylistDataMin(109) As Object
    Public PlaylistQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}
    ''' <summary>
    ''' Same layout as Player, with 100 values per slot.
    ''' </summary>
    Public Query(9) As Form, QueryData(9, 99) As Object, QueryDataDef(99) As Object, _
     QueryDataMax(99) As Object, QueryDataMin(99) As Object
    Public QueryQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}
    ''' <summary>
    ''' Same layout as Player, with 140 values per slot.
    ''' </summary>
    Public Mixer(9) As Form, MixerData(9, 139) As Object, MixerDataDef(139) As Object, _
     MixerDataMax(139) As Object, MixerDataMin(139) As Object
    Public MixerQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}
    ''' <summary>
    ''' Same layout as Player, with 220 values per slot.
    ''' </summary>
    Public Filter(9) As Form, FilterData(9, 219) As Object, FilterDataDef(219) As Object, _
     FilterDataMax(219) As Object, FilterDataMin(219) As Object
    Public FilterQueue() As Queue = New Queue() _
     {New Queue, New Queue, New Queue, New Queue, New Queue, _
      New Queue, New Queue, New Queue, New Queue, New Queue}

    ''' <summary>
    ''' Each code is four digits followed by "|", so every entry is five characters wide and entry n
    ''' begins at character n * 5. The first string holds 20 codes (100 characters) and the second
    ''' holds 10.
    ''' </summary>
    Public KeyOrder() As String = {"0049|0050|0051|0052|0053|0054|0055|0056|0057|0048|" _
      & "0349|0350|0351|0352|0353|0354|0355|0356|0357|0348|", _
      "0081|0087|0069|0082|0084|0089|0085|0073|0079|0080|"}
    ''' <summary>
    ''' Uses the same five-character layout as KeyOrder and lists 26 codes.
    ''' </summary>
    Public KeyNA As String = "0666|0677|1570|1580|1581|1583|1588|1589|0714|0715|0716|" _
     & "0717|0718|0719|0720|0722|0723|1015|0112|0113|0114|0115|0116|0117|0118|0119|"
    ''' <summary>
    ''' Three-letter tags for the Control, Alt and Shift modifiers.
    ''' </summary>
    Public KeyControlStr As String = "Ctr", KeyAltStr As String = "Alt", KeyShiftStr As String = "Shf"
    Public KeyDesc(255) As String
    ''' <summary>
    ''' MaxAppKeyCode is 2499; that value and every code in the tables above fit the four-digit
    ''' fields.
    ''' </summary>
    Public KeySelectForm As Form = New frmKeySelect, KeySelectQueue As New Queue, MaxAppKeyCode As Integer = 2499
    ''' <summary>
    ''' Twenty-four flags, all starting as False.
    ''' </summary>
    Public StopKeyDetection() As Boolean = {False, False, False, False, False, False, False, False, _
     False, False, False, False, False, False, False, False, _
     False, False, False, False, False, False, False, False}

    ''' <summary>
    ''' UserData has 300 entries. InfoMessages and InfoMessagesHelpTopicID are two queues that go
    ''' together, as do the two ListViews, which are used as stores rather than shown controls.
    ''' ProcessMessage and ProcessPercent each have 10 entries.
    ''' </summary>
    Public UserData(299) As Object, _
     CurrentUser As String = "", _
     SessionTime As Integer = 0, _
     InfoMessages As New Queue, _
     InfoMessagesHelpTopicID As New Queue, _
     TimeSinceLastMessage As Integer, _
     InfoArchive As New ListView, InfoArchiveHelpTopicIDs As New ListView, _
     InfoMessagesForm As Form = New frmInfoMessages, _
     CurrentInfoMessage As String = "", _
     CurrentInfoMessageHelpTopicID As Integer, _
     ProcessMessage(9) As String, _
     ProcessPercent(9) As Integer

    Public About As Form = New frmAbout, ActivateMe As Form = New frmActivate, WhichEdition As Form = New frmEditionInformation, _
     Preferences As Form = New frmPreferences, UserControl As Form = New frmUserControl, HistoryReporter As Form = New frmHistoryReporter, _
     HistoryImporter As Form = New frmHistoryImporter, _
     MediaInfo As Form = New frmMediaInfo, MediaInfoQueue As New Queue

    Public ApplicationStarting As Boolean = True

    ''' <summary>
    ''' The connection starts with no connection string and is not open. The data adapter and
    ''' DatabaseColumns stay Nothing until they are assigned.
    ''' </summary>
    Public con As New OleDbConnection, _
     ds As New DataSet, da As OleDbDataAdapter, _
     dsName As String = "Media", _
     LastDatabaseFoundPos As Integer, LastDatabaseFoundFile As String, _
     DatabaseLoaded As Boolean = False, DatabaseUnsavedChanges As Integer, _
     DatabaseUpdating As Boolean = False, _
     DatabaseFileBeingMaintained As Boolean = False, DatabaseCurrentFileBeingMaintained As String, _
     DatabaseColumns As ArrayList

    ''' <summary>
    ''' Each Edition array is indexed by EditionCode in the same order as EditionNames. Codes 0 and
    ''' 1 get the full slot count, upper bound + 1 = 10. For example, EditionCode 3 allows 5
    ''' players, 3 sample players, 4 playlists, 3 queries, 3 mixers, 2 filters, 10 users and 30
    ''' sample banks. These values come from arrays declared above; if those declarations moved
    ''' below this line, GetUpperBound would be called on Nothing when the module is set up.
    ''' </summary>
    Public EditionName As String = "Trial", EditionCode As Integer = 0, _
     EditionNames() As String = {"Trial", "Indigo", "Aqua", "Crimson", "Olive", "Violet", "Opal"}, _
     EditionPlayer() As Integer = {Player.GetUpperBound(0) + 1, Player.GetUpperBound(0) + 1, 7, 5, 4, 3, 2}, _
     EditionSamplePlayer() As Integer = {SamplePlayer.GetUpperBound(0) + 1, SamplePlayer.GetUpperBound(0) + 1, 5, 3, 2, 1, 1}, _
     EditionPlaylist() As Integer = {Playlist.GetUpperBound(0) + 1, Playlist.GetUpperBound(0) + 1, 5, 4, 3, 2, 1}, _
     EditionQuery() As Integer = {Query.GetUpperBound(0) + 1, Query.GetUpperBound(0) + 1, 3, 3, 2, 2, 1}, _
     EditionMixer() As Integer = {Mixer.GetUpperBound(0) + 1, Mixer.GetUpperBound(0) + 1, 4, 3, 1, 1, 1}, _
     EditionFilter() As Integer = {Filter.GetUpperBound(0) + 1, Filter.GetUpperBound(0) + 1, 4, 2, 2, 1, 0}, _
     EditionUser() As Integer = {-1, -1, 15, 10, 5, 0, 0}, _
     EditionSampleBanks() As Integer = {-1, SampleBankName.GetUpperBound(0) + 1, 50, 30, 20, 10, 2}

    Public ErrorMessage As String, ErrorHelpTopicID As Integer

#Region " support files encryptions keys "
    ''' <summary>
    ''' Placeholder bytes, not the original keys, so files written with other keys can't be read.
    ''' Each row is one keyset for TripleDES (0 the configuration file, 1 the user files). A key
    ''' row is three different 8-byte parts, so it is not a weak key.
    ''' </summary>
    Public seKey(,) As Byte = New Byte(7, 23) { _
     {&HF1, &HAF, &H33, &HBD, &H5D, &H62, &HFD, &H4B, &H49, &H8E, &HBE, &HE8, &HA6, &HD4, &HB5, &H1F, &H1D, &H55, &HB8, &HF2, &HEF, &HB, &HF8, &H0}, _
     {&H1B, &H83, &H2C, &H8E, &H63, &HDE, &H48, &H80, &HD7, &H34, &H86, &H30, &H65, &H21, &H62, &HA2, &HB9, &HD7, &HC9, &HE8, &H3C, &H85, &HE0, &H3}, _
     {&H7D, &H4C, &HCC, &HC9, &HD2, &H41, &H8D, &H9D, &HE8, &HBE, &HA6, &HE3, &HE6, &HDB, &H89, &HAC, &HF4, &HE9, &HCC, &HE, &HF, &HE5, &H28, &H17}, _
     {&H70, &H80, &H43, &H61, &H5, &H9E, &H2A, &H3B, &HCE, &HB1, &H8F, &H9C, &HE7, &HB2, &H2C, &HA, &HC4, &H8D, &H89, &H17, &HCD, &H4F, &HC8, &HB6}, _
     {&H2D, &H3, &HB7, &H25, &H91, &HD7, &HC4, &H4C, &HDA, &HF0, &H31, &HB, &H1A, &H28, &H76, &H4F, &H5A, &H19, &HD1, &H75, &H5B, &H5C, &HFC, &H60}, _
     {&H92, &H17, &H4B, &H69, &HEE, &H8, &HED, &HC8, &HAD, &H46, &H85, &H6E, &H9, &HD, &H69, &H8E, &HEE, &H57, &H7E, &HE2, &HA0, &H80, &HCE, &H5E}, _
     {&H1B, &HD9, &HF3, &H6D, &HB, &H5E, &H62, &H5C, &H58, &HE, &H74, &H58, &H13, &HE2, &H81, &H59, &H4, &H95, &HE2, &H2C, &HE5, &HC, &HBF, &HA4}, _
     {&H5F, &HA3, &HFB, &H17, &H8, &H14, &HF, &HB4, &HC2, &HC5, &HD7, &H19, &H6E, &H37, &H7, &HB, &H2, &HD9, &H90, &H50, &HF9, &HB8, &HD2, &H63}}
    ''' <summary>
    ''' Placeholder bytes, one 8-byte vector for each keyset row of seKey.
    ''' </summary>
    Public seVec(,) As Byte = New Byte(7, 7) { _
     {&H9D, &H9D, &H28, &HC5, &H58, &HD4, &H1, &H3}, _
     {&H32, &H32, &HF3, &HC2, &HC2, &H78, &HE9, &HC8}, _
     {&HE8, &H7A, &HFB, &H6B, &H21, &H1A, &H68, &H7B}, _
     {&H14, &HD0, &HAE, &HA, &H54, &HFC, &HEA, &H25}, _
     {&HE5, &HB5, &H9D, &H78, &HDB, &HAC, &HCD, &H36}, _
     {&HB1, &HB2, &H45, &HC0, &H43, &HB2, &H14, &H49}, _
     {&H25, &H72, &HB, &H92, &H62, &H41, &H22, &HE5}, _
     {&H12, &H9, &H10, &H5C, &H33, &HEB, &HA6, &H88}}
#End Region

#Region " File locations "

    ''' <summary>
    ''' Dot-prefixed extensions, each ending with "|".
    ''' </summary>
    Public AcceptedFiles As String = ".mp3|.wav|.mod|.ogg|.mid|"

    ''' <summary>
    ''' A file-dialog filter made of description|pattern pairs; this one offers only .mp3.
    ''' </summary>
    Public AcceptedFilesPattern As String = "All supported audio files|*.mp3|" _
      & "MPEG layer 3 audio (*.mp3)|*.mp3"
    ''' <summary>
    ''' A semicolon puts several patterns into one filter entry.
    ''' </summary>
    Public AcceptedPlaylistsPattern As String = "All supported playlist files|*.pls;*.m3u|" _
      & "PLS playlist (*.pls)|*.pls|M3U playlist (*.m3u)|*.m3u|All files (*.*)|*.*"
    Public AcceptedFiltersPattern As String = "Filter file|*.ldjpfilter;*.ldjpfilter|All files (*.*)|*.*"

    ''' <summary>
    ''' The next line adds "data\" directly to this value, so it relies on the value ending with a
    ''' path separator.
    ''' </summary>
    Public ApplicationPath As String = Processor.PathFormat(System.Windows.Forms.Application.ExecutablePath, True, -1, False, False)
    Public ApplicationDataPath As String = ApplicationPath & "data\"
    ''' <summary>
    ''' UserFiles starts out as the data folder.
    ''' </summary>
    Public UserFiles As String = ApplicationDataPath

    ''' <summary>
    ''' The extension strings include their leading dot, so they can be appended straight onto a
    ''' base name.
    ''' </summary>
    Public UserFileHeader As String = "UserFileHeader", _
     UserFilesExt As String = ".ldjpuser", UserConfigFilesExt As String = ".ldjpuserc", _
     FilterFilesExt As String = ".ldjpfilter"

    ''' <summary>
    ''' Environment.SystemDirectory is empty where there is no Windows system folder (Mono on
    ''' Linux); the user's application data folder stands in for it there.
    ''' </summary>
    Public SystemFolder As String = IIf(Len(Environment.SystemDirectory) > 0, Environment.SystemDirectory, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
    ''' <summary>
    ''' Index 0 is in the data folder and indices 1 to 4 are in SystemFolder. SystemFolder must
    ''' therefore be declared above this line, or it would still be Nothing here.
    ''' </summary>
    Public ConfigFile() As String = {ApplicationDataPath & "application.ldjpconfig", _
                                     Processor.ValidatePath(SystemFolder) & "secmf1.ocx", _
                                     Processor.ValidatePath(SystemFolder) & "maksev32.dll", _
                                     Processor.ValidatePath(SystemFolder) & "win32dxt4.dll", _
                                     Processor.ValidatePath(SystemFolder) & "sklbintmp.bin"}

    ''' <summary>
    ''' The database and debug file sit in the data folder, while the activation key file sits
    ''' beside the executable.
    ''' </summary>
    Public DebugFile As String = ApplicationDataPath & "debug.txt", _
     ActivationKeyFile As String = ApplicationPath & "activationkey.txt", _
     DatabaseFile As String = ApplicationDataPath & "media.mdb"
    Public HelpFile As String = ApplicationPath & "liveDJpro Help.chm"
    Public EULAFile As String = ApplicationPath & "liveDJpro license agreement.rtf"

    ''' <summary>
    ''' The data folder and the system folder.
    ''' </summary>
    Public FolderCheck() As String = {ApplicationDataPath, SystemFolder}

#End Region

#Region " configuration file "

    ''' <summary>
    ''' The header starts with the product name taken from the assembly. ConfigFooter marks the end
    ''' of the file.
    ''' </summary>
    Public ConfigHeader As String = System.Windows.Forms.Application.ProductName & " configuration file", _
     ConfigVersion As Integer = 1, ConfigFooter As String = "EndOfConfig", PrimarySettings As String = ""

#End Region

    ''' <summary>
    ''' Font sizes change by 2 within 6 to 60, so going from the smallest to the largest size takes
    ''' (60 - 6) / 2 = 27 steps.
    ''' </summary>
    Public FontMove As Integer = 2, FontMax As Integer = 60, FontMin As Integer = 6
    Public AdminUser As String = "Administrator"

#Region " links to the web "

    Public WebSiteLink As String = "http://www.vendorsite.example/livedjpro/whatislivedjpro.htm"
    Public GenericPurchaseLink As String = "http://www.vendorsite.example/livedjpro/purchase.htm"
    Public EditionPurchaseLink As String = "http://www.regnow.com/softsell/nph-softsell.cgi?item=YOUR_ITEM_ID-"
    Public WebSiteDownload As String = "http://www.vendorsite.example/livedjpro/downloads.htm"

    Public PADFileLocation As String = "http://www.vendorsite.example/xml/livedjpro_pad.xml"
    ''' <summary>
    ''' The local copy of the remote PAD file is kept in the data folder.
    ''' </summary>
    Public LocalPADFileLocation As String = ApplicationDataPath & "livedjpro_pad.xml"


#End Region

    ''' <summary>
    ''' Without a Windows system folder, the framework folder is that of the runtime the program
    ''' runs on.
    ''' </summary>
    Public FrameworkFolder As String = IIf(Len(Environment.SystemDirectory) > 0, Processor.PathFormat(Environment.SystemDirectory, True, 0, False, False) & "WINDOWS\Microsoft.NET\Framework\v1.1.4322\", System.Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory())
    Public FullProductName As String

    ''' <summary>
    ''' Unlike AcceptedFiles, this list is separated by spaces and includes .wma.
    ''' </summary>
    Public AcceptedFileTypes As String = ".mp3 .wav .ogg .wma .mod"
    Public RestartApplication As String = ApplicationPath & "loadwait.exe"

    ''' <summary>
    ''' Numeric player status codes converted to the library's enum type: 0 none, 1 playing, 2
    ''' paused, 3 stopped, 4 buffering.
    ''' </summary>
    Public SoundPlaying As AudioDjStudio.enumPlayerStatus = 1, SoundStopped As AudioDjStudio.enumPlayerStatus = 3
    Public SoundPaused As AudioDjStudio.enumPlayerStatus = 2, SoundBuffering As AudioDjStudio.enumPlayerStatus = 4
    Public SoundNone As AudioDjStudio.enumPlayerStatus = 0

    Partial Public Class Processor

        ''' <summary>
        ''' A message class is passed where a help topic ID goes, and ShowHelp opens the general
        ''' topic hs100 for any ID under 100.
        ''' </summary>
        Public Enum eMessageClass
            sysSystemMessage = 0
        End Enum

    End Class

End Module
