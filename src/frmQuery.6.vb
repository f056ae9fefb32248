Option Strict Off
Option Explicit On

Partial Public Class frmQuery
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmQuery))
		Me.ctmsb1 = New System.Windows.Forms.ContextMenu()
		Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem()
		Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem10 = New System.Windows.Forms.MenuItem()
		Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem32 = New System.Windows.Forms.MenuItem()
		Me.ctmsb1Help = New System.Windows.Forms.MenuItem()
		Me.ctmList = New System.Windows.Forms.ContextMenu()
		Me.ctmListStartSearch = New System.Windows.Forms.MenuItem()
		Me.ctmListCancelSearch = New System.Windows.Forms.MenuItem()
		Me.MenuItem4 = New System.Windows.Forms.MenuItem()
		Me.ctmListSelect = New System.Windows.Forms.MenuItem()
		Me.ctmListSelectAll = New System.Windows.Forms.MenuItem()
		Me.ctmListSelectNone = New System.Windows.Forms.MenuItem()
		Me.ctmListSelectInvert = New System.Windows.Forms.MenuItem()
		Me.ctmListSelectFind = New System.Windows.Forms.MenuItem()
		Me.ctmListSelectRandom = New System.Windows.Forms.MenuItem()
		Me.ctmListCopy = New System.Windows.Forms.MenuItem()
		Me.ctmListCopyAsText = New System.Windows.Forms.MenuItem()
		Me.ctmListCopyAsFiles = New System.Windows.Forms.MenuItem()
		Me.ctmListMediaInformation = New System.Windows.Forms.MenuItem()
		Me.ctmListRenameFile = New System.Windows.Forms.MenuItem()
		Me.MenuItem54 = New System.Windows.Forms.MenuItem()
		Me.ctmListClear = New System.Windows.Forms.MenuItem()
		Me.MenuItem17 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddTo = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToActivePlaylist = New System.Windows.Forms.MenuItem()
		Me.MenuItem7 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist1 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist2 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist3 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist4 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist5 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist6 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist7 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist8 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist9 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToPlaylist10 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddMode = New System.Windows.Forms.MenuItem()
		Me.ctmListAddModeBottom = New System.Windows.Forms.MenuItem()
		Me.ctmListAddModeTop = New System.Windows.Forms.MenuItem()
		Me.ctmListAddModeBefore = New System.Windows.Forms.MenuItem()
		Me.ctmListAddModeAfter = New System.Windows.Forms.MenuItem()
		Me.ctmListAddModeRandom = New System.Windows.Forms.MenuItem()
		Me.MenuItem15 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayerActive = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayerSep = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer1 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer2 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer3 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer4 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer5 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer6 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer7 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer8 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer9 = New System.Windows.Forms.MenuItem()
		Me.ctmListAddToSamplePlayer10 = New System.Windows.Forms.MenuItem()
		Me.ctmListSamplePlayerAddMode = New System.Windows.Forms.MenuItem()
		Me.ctmListSamplePlayerAddModeTopToBottom = New System.Windows.Forms.MenuItem()
		Me.ctmListSamplePlayerAddModeLeftToRight = New System.Windows.Forms.MenuItem()
		Me.ctmListSamplePlayerAddModeSelectedBlanks = New System.Windows.Forms.MenuItem()
		Me.MenuItem46 = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevels = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevelsFileName = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevels1 = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevels2 = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevels3 = New System.Windows.Forms.MenuItem()
		Me.ctmListFolderLevelsAll = New System.Windows.Forms.MenuItem()
		Me.ctmListFileExtension = New System.Windows.Forms.MenuItem()
		Me.ctmListShowDriveLetter = New System.Windows.Forms.MenuItem()
		Me.MenuItem35 = New System.Windows.Forms.MenuItem()
		Me.ctmListShowMS = New System.Windows.Forms.MenuItem()
		Me.ctmListShowHour = New System.Windows.Forms.MenuItem()
		Me.ctmListShowHourNever = New System.Windows.Forms.MenuItem()
		Me.ctmListShowHour60 = New System.Windows.Forms.MenuItem()
		Me.ctmListShowHourAlways = New System.Windows.Forms.MenuItem()
		Me.MenuItem29 = New System.Windows.Forms.MenuItem()
		Me.ctmListRefreshAllFields = New System.Windows.Forms.MenuItem()
		Me.MenuItem3 = New System.Windows.Forms.MenuItem()
		Me.ctmListSort = New System.Windows.Forms.MenuItem()
		Me.ctmListSortNone = New System.Windows.Forms.MenuItem()
		Me.ctmListSortAsc = New System.Windows.Forms.MenuItem()
		Me.ctmListSortDes = New System.Windows.Forms.MenuItem()
		Me.MenuItem27 = New System.Windows.Forms.MenuItem()
		Me.ctmListFontSize = New System.Windows.Forms.MenuItem()
		Me.ctmListFontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmListFontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem9 = New System.Windows.Forms.MenuItem()
		Me.ctmListFontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmListFontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem34 = New System.Windows.Forms.MenuItem()
		Me.ctmListHelp = New System.Windows.Forms.MenuItem()
		Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtSearch = New System.Windows.Forms.TextBox()
		Me.ctmSearchText = New System.Windows.Forms.ContextMenu()
		Me.mnuSearchTextStart = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextCancel = New System.Windows.Forms.MenuItem()
		Me.MenuItem5 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextClear = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSelectAll = New System.Windows.Forms.MenuItem()
		Me.MenuItem11 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchMode = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchModeActive = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchModeManual = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchIn = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchInFileNameOnly = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchInFolderNameOnly = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchInFileAndFolderName = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilterNone = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter1 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter2 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter3 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter4 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter5 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter6 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter7 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter8 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter9 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFilter10 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextSearchFromMemory = New System.Windows.Forms.MenuItem()
		Me.MenuItem18 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFontSize = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem8 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextFontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem37 = New System.Windows.Forms.MenuItem()
		Me.ctmSearchTextHelp = New System.Windows.Forms.MenuItem()
		Me.lvwList = New System.Windows.Forms.ListView()
		Me.tpMedia = New System.Windows.Forms.TabPage()
		Me.gbFileTypes = New System.Windows.Forms.GroupBox()
		Me.lblMOD = New System.Windows.Forms.Label()
		Me.lblWMA = New System.Windows.Forms.Label()
		Me.lblOGG = New System.Windows.Forms.Label()
		Me.lblWAV = New System.Windows.Forms.Label()
		Me.lblMP3 = New System.Windows.Forms.Label()
		Me.chkMOD = New System.Windows.Forms.CheckBox()
		Me.chkWMA = New System.Windows.Forms.CheckBox()
		Me.chkOGG = New System.Windows.Forms.CheckBox()
		Me.chkWAV = New System.Windows.Forms.CheckBox()
		Me.chkMP3 = New System.Windows.Forms.CheckBox()
		Me.lvwLocations = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
		Me.ctmLocations = New System.Windows.Forms.ContextMenu()
		Me.ctmLocationsAdd = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsAddAvailableDrives = New System.Windows.Forms.MenuItem()
		Me.MenuItem21 = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsRemoveSelected = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsRemoveNonAvailable = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsClear = New System.Windows.Forms.MenuItem()
		Me.MenuItem19 = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicate = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicateOff = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicateExact = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicateLower = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicateUpper = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsDuplicateAll = New System.Windows.Forms.MenuItem()
		Me.MenuItem20 = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsFontSize = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsFontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsFontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem13 = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsFontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsFontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem38 = New System.Windows.Forms.MenuItem()
		Me.ctmLocationsHelp = New System.Windows.Forms.MenuItem()
		Me.sb2 = New System.Windows.Forms.StatusBar()
		Me.ctmsb2 = New System.Windows.Forms.ContextMenu()
		Me.ctmsb2FontSize = New System.Windows.Forms.MenuItem()
		Me.ctmsb2FontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmsb2FontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem12 = New System.Windows.Forms.MenuItem()
		Me.ctmsb2FontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmsb2FontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem39 = New System.Windows.Forms.MenuItem()
		Me.ctmsb2Help = New System.Windows.Forms.MenuItem()
		Me.sbpLocationCount = New System.Windows.Forms.StatusBarPanel()
		Me.sbpFileTypeCount = New System.Windows.Forms.StatusBarPanel()
		Me.tc1 = New System.Windows.Forms.TabControl()
		Me.ctmQuery = New System.Windows.Forms.ContextMenu()
		Me.ctmQueryActive = New System.Windows.Forms.MenuItem()
		Me.MenuItem31 = New System.Windows.Forms.MenuItem()
		Me.ctmQueryCreateCopy = New System.Windows.Forms.MenuItem()
		Me.ctmQueryDefaultSize = New System.Windows.Forms.MenuItem()
		Me.MenuItem22 = New System.Windows.Forms.MenuItem()
		Me.ctmQueryHelp = New System.Windows.Forms.MenuItem()
		Me.tpQuery = New System.Windows.Forms.TabPage()
		Me.tb1 = New System.Windows.Forms.ToolBar()
		Me.tbbStart = New System.Windows.Forms.ToolBarButton()
		Me.tbbCancel = New System.Windows.Forms.ToolBarButton()
		Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
		Me.tbbSearchText = New System.Windows.Forms.ToolBarButton()
		Me.tbbSearchMode = New System.Windows.Forms.ToolBarButton()
		Me.ctmToolSearchMode = New System.Windows.Forms.ContextMenu()
		Me.ctmToolSearchModeActive = New System.Windows.Forms.MenuItem()
		Me.ctmToolSearchModeManual = New System.Windows.Forms.MenuItem()
		Me.MenuItem40 = New System.Windows.Forms.MenuItem()
		Me.ctmToolSearchModeHelp = New System.Windows.Forms.MenuItem()
		Me.tbbSearchIn = New System.Windows.Forms.ToolBarButton()
		Me.ctmToolSearchIn = New System.Windows.Forms.ContextMenu()
		Me.ctmToolSearchinFileNameOnly = New System.Windows.Forms.MenuItem()
		Me.ctmToolSearchInFolderNameOnly = New System.Windows.Forms.MenuItem()
		Me.ctmSearchInFileAndFolderName = New System.Windows.Forms.MenuItem()
		Me.MenuItem42 = New System.Windows.Forms.MenuItem()
		Me.ctmToolSearchInHelp = New System.Windows.Forms.MenuItem()
		Me.tbbFilter = New System.Windows.Forms.ToolBarButton()
		Me.ctmToolFilter = New System.Windows.Forms.ContextMenu()
		Me.ctmToolFilterNone = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter1 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter2 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter3 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter4 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter5 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter6 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter7 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter8 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter9 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilter10 = New System.Windows.Forms.MenuItem()
		Me.MenuItem43 = New System.Windows.Forms.MenuItem()
		Me.ctmToolFilterHelp = New System.Windows.Forms.MenuItem()
		Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
		Me.tbbAddMode = New System.Windows.Forms.ToolBarButton()
		Me.ctmToolAdd = New System.Windows.Forms.ContextMenu()
		Me.ctmToolAddBottom = New System.Windows.Forms.MenuItem()
		Me.ctmToolAddTop = New System.Windows.Forms.MenuItem()
		Me.ctmToolAddBefore = New System.Windows.Forms.MenuItem()
		Me.ctmToolAddAfter = New System.Windows.Forms.MenuItem()
		Me.ctmToolAddRandom = New System.Windows.Forms.MenuItem()
		Me.MenuItem44 = New System.Windows.Forms.MenuItem()
		Me.ctmToolAddHelp = New System.Windows.Forms.MenuItem()
		Me.ctmtb1 = New System.Windows.Forms.ContextMenu()
		Me.ctmtb1Keys = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysDefaults = New System.Windows.Forms.MenuItem()
		Me.MenuItem33 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysStart = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysCancel = New System.Windows.Forms.MenuItem()
		Me.MenuItem36 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysSearchText = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysSearchMode = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysSearchIn = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysFilter = New System.Windows.Forms.MenuItem()
		Me.MenuItem41 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1KeysAddMode = New System.Windows.Forms.MenuItem()
		Me.MenuItem23 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsStart = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsCancel = New System.Windows.Forms.MenuItem()
		Me.MenuItem47 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsShowSearchText = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsSearchMode = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsSearchIn = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsFilter = New System.Windows.Forms.MenuItem()
		Me.MenuItem52 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1ButtonsAddMode = New System.Windows.Forms.MenuItem()
		Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem()
		Me.ctmsb1SetAllButtonTextModesToDefault = New System.Windows.Forms.MenuItem()
		Me.MenuItem25 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem()
		Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem2 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem6 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem()
		Me.MenuItem24 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1HideMe = New System.Windows.Forms.MenuItem()
		Me.MenuItem16 = New System.Windows.Forms.MenuItem()
		Me.ctmtb1Help = New System.Windows.Forms.MenuItem()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.prg1 = New System.Windows.Forms.ProgressBar()
		Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu()
		Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem()
		Me.sb1 = New System.Windows.Forms.StatusBar()
		Me.sbpItems = New System.Windows.Forms.StatusBarPanel()
		Me.sbpDuration = New System.Windows.Forms.StatusBarPanel()
		Me.sbpProgress = New System.Windows.Forms.StatusBarPanel()
		Me.sbpAvailable = New System.Windows.Forms.StatusBarPanel()
		Me.tpRecentSearchText = New System.Windows.Forms.TabPage()
		Me.lvwRecent = New System.Windows.Forms.ListView()
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
		Me.ctmRecent = New System.Windows.Forms.ContextMenu()
		Me.ctmRecentSearch = New System.Windows.Forms.MenuItem()
		Me.MenuItem30 = New System.Windows.Forms.MenuItem()
		Me.ctmRecentClear = New System.Windows.Forms.MenuItem()
		Me.MenuItem28 = New System.Windows.Forms.MenuItem()
		Me.ctmRecentFontSize = New System.Windows.Forms.MenuItem()
		Me.ctmRecentFontSizeIncrease = New System.Windows.Forms.MenuItem()
		Me.ctmRecentFontSizeDecrease = New System.Windows.Forms.MenuItem()
		Me.MenuItem14 = New System.Windows.Forms.MenuItem()
		Me.ctmRecentFontSizeDefault = New System.Windows.Forms.MenuItem()
		Me.ctmRecentFontBold = New System.Windows.Forms.MenuItem()
		Me.MenuItem45 = New System.Windows.Forms.MenuItem()
		Me.ctmRecentHelp = New System.Windows.Forms.MenuItem()
		Me.tpSettings = New System.Windows.Forms.TabPage()
		Me.tabSettings = New System.Windows.Forms.TabControl()
		Me.tpKeyboard = New System.Windows.Forms.TabPage()
		Me.gbKeyboard = New System.Windows.Forms.GroupBox()
		Me.chkActiveAssignments = New System.Windows.Forms.CheckBox()
		Me.tpDatabase = New System.Windows.Forms.TabPage()
		Me.gbDatabase = New System.Windows.Forms.GroupBox()
		Me.chkPopulateOtherDBFields = New System.Windows.Forms.CheckBox()
		Me.tpDisplay = New System.Windows.Forms.TabPage()
		Me.gbDisplay = New System.Windows.Forms.GroupBox()
		Me.chkShowStatusBar = New System.Windows.Forms.CheckBox()
		Me.chkShowToolBar = New System.Windows.Forms.CheckBox()
		Me.tbErrorCorrection = New System.Windows.Forms.TabPage()
		Me.gbErrorCorrection = New System.Windows.Forms.GroupBox()
		Me.cmbPlayedInSession = New System.Windows.Forms.ComboBox()
		Me.cmbPreviouslyPlayed = New System.Windows.Forms.ComboBox()
		Me.fbd1 = New System.Windows.Forms.FolderBrowserDialog()
		Me.Media1 = New AudioDjStudio.AudioDjStudio()
		Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
		Me.tpMedia.SuspendLayout
		Me.gbFileTypes.SuspendLayout
		CType(Me.sbpLocationCount,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.sbpFileTypeCount,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tc1.SuspendLayout
		Me.tpQuery.SuspendLayout
		CType(Me.sbpItems,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.sbpDuration,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.sbpProgress,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.sbpAvailable,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tpRecentSearchText.SuspendLayout
		Me.tpSettings.SuspendLayout
		Me.tabSettings.SuspendLayout
		Me.tpKeyboard.SuspendLayout
		Me.gbKeyboard.SuspendLayout
		Me.tpDatabase.SuspendLayout
		Me.gbDatabase.SuspendLayout
		Me.tpDisplay.SuspendLayout
		Me.gbDisplay.SuspendLayout
		Me.tbErrorCorrection.SuspendLayout
		Me.gbErrorCorrection.SuspendLayout
		Me.SuspendLayout
		'
		'ctmsb1
		'
		Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem32, Me.ctmsb1Help})
		'
		'ctmsb1FontSize
		'
		Me.ctmsb1FontSize.Index = 0
		Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem10, Me.ctmsb1FontSizeDefault})
		Me.ctmsb1FontSize.Text = "Font size"
		'
		'ctmsb1FontSizeIncrease
		'
		Me.ctmsb1FontSizeIncrease.Index = 0
		Me.ctmsb1FontSizeIncrease.Text = "Increase"
		'
		'ctmsb1FontSizeDecrease
		'
		Me.ctmsb1FontSizeDecrease.Index = 1
		Me.ctmsb1FontSizeDecrease.Text = "Decrease"
		'
		'MenuItem10
		'
		Me.MenuItem10.Index = 2
		Me.MenuItem10.Text = "-"
		'
		'ctmsb1FontSizeDefault
		'
		Me.ctmsb1FontSizeDefault.Index = 3
		Me.ctmsb1FontSizeDefault.Text = "Default"
		'
		'ctmsb1FontBold
		'
		Me.ctmsb1FontBold.Index = 1
		Me.ctmsb1FontBold.Text = "Font bold"
		'
		'MenuItem32
		'
		Me.MenuItem32.Index = 2
		Me.MenuItem32.Text = "-"
		'
		'ctmsb1Help
		'
		Me.ctmsb1Help.Index = 3
		Me.ctmsb1Help.Text = "Show help on this"
		'
		'ctmList
		'
		Me.ctmList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListStartSearch, Me.ctmListCancelSearch, Me.MenuItem4, Me.ctmListSelect, Me.ctmListCopy, Me.ctmListMediaInformation, Me.ctmListRenameFile, Me.MenuItem54, Me.ctmListClear, Me.MenuItem17, Me.ctmListAddTo, Me.ctmListAddMode, Me.MenuItem15, Me.ctmListAddToSamplePlayer, Me.ctmListSamplePlayerAddMode, Me.MenuItem46, Me.ctmListFolderLevels, Me.ctmListFileExtension, Me.ctmListShowDriveLetter, Me.MenuItem35, Me.ctmListShowMS, Me.ctmListShowHour, Me.MenuItem29, Me.ctmListRefreshAllFields, Me.MenuItem3, Me.ctmListSort, Me.MenuItem27, Me.ctmListFontSize, Me.ctmListFontBold, Me.MenuItem34, Me.ctmListHelp})
		'
		'ctmListStartSearch
		'
		Me.ctmListStartSearch.Index = 0
		Me.ctmListStartSearch.Text = "Start search / restart search"
		'
		'ctmListCancelSearch
		'
		Me.ctmListCancelSearch.Index = 1
		Me.ctmListCancelSearch.Text = "Cancel search"
		'
		'MenuItem4
		'
		Me.MenuItem4.Index = 2
		Me.MenuItem4.Text = "-"
		'
		'ctmListSelect
		'
		Me.ctmListSelect.Index = 3
		Me.ctmListSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListSelectAll, Me.ctmListSelectNone, Me.ctmListSelectInvert, Me.ctmListSelectFind, Me.ctmListSelectRandom})
		Me.ctmListSelect.Text = "Select"
		'
		'ctmListSelectAll
		'
		Me.ctmListSelectAll.Index = 0
		Me.ctmListSelectAll.Text = "All"
		'
		'ctmListSelectNone
		'
		Me.ctmListSelectNone.Index = 1
		Me.ctmListSelectNone.Text = "None"
		'
		'ctmListSelectInvert
		'
		Me.ctmListSelectInvert.Index = 2
		Me.ctmListSelectInvert.Text = "Invert"
		'
		'ctmListSelectFind
		'
		Me.ctmListSelectFind.Index = 3
		Me.ctmListSelectFind.Text = "Find"
		'
		'ctmListSelectRandom
		'
		Me.ctmListSelectRandom.Index = 4
		Me.ctmListSelectRandom.Text = "Random"
		'
		'ctmListCopy
		'
		Me.ctmListCopy.Index = 4
		Me.ctmListCopy.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListCopyAsText, Me.ctmListCopyAsFiles})
		Me.ctmListCopy.Text = "Copy"
		Me.ctmListCopy.Visible = false
		'
		'ctmListCopyAsText
		'
		Me.ctmListCopyAsText.Index = 0
		Me.ctmListCopyAsText.Text = "as text"
		'
		'ctmListCopyAsFiles
		'
		Me.ctmListCopyAsFiles.Index = 1
		Me.ctmListCopyAsFiles.Text = "as files"
		'
		'ctmListMediaInformation
		'
		Me.ctmListMediaInformation.Index = 5
		Me.ctmListMediaInformation.Text = "Media information"
		'
		'ctmListRenameFile
		'
		Me.ctmListRenameFile.Index = 6
		Me.ctmListRenameFile.Text = "Rename"
		'
		'MenuItem54
		'
		Me.MenuItem54.Index = 7
		Me.MenuItem54.Text = "-"
		'
		'ctmListClear
		'
		Me.ctmListClear.Index = 8
		Me.ctmListClear.Text = "Clear all"
		'
		'MenuItem17
		'
		Me.MenuItem17.Index = 9
		Me.MenuItem17.Text = "-"
		'
		'ctmListAddTo
		'
		Me.ctmListAddTo.Index = 10
		Me.ctmListAddTo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListAddToActivePlaylist, Me.MenuItem7, Me.ctmListAddToPlaylist1, Me.ctmListAddToPlaylist2, Me.ctmListAddToPlaylist3, Me.ctmListAddToPlaylist4, Me.ctmListAddToPlaylist5, Me.ctmListAddToPlaylist6, Me.ctmListAddToPlaylist7, Me.ctmListAddToPlaylist8, Me.ctmListAddToPlaylist9, Me.ctmListAddToPlaylist10})
		Me.ctmListAddTo.Text = "Add to Playlist"
		'
		'ctmListAddToActivePlaylist
		'
		Me.ctmListAddToActivePlaylist.Index = 0
		Me.ctmListAddToActivePlaylist.Text = "Active Playlist (double-click or Enter)"
		'
		'MenuItem7
		'
		Me.MenuItem7.Index = 1
		Me.MenuItem7.Text = "-"
		'
		'ctmListAddToPlaylist1
		'
		Me.ctmListAddToPlaylist1.Index = 2
		Me.ctmListAddToPlaylist1.Text = "Playlist 1"
		'
		'ctmListAddToPlaylist2
		'
		Me.ctmListAddToPlaylist2.Index = 3
		Me.ctmListAddToPlaylist2.Text = "Playlist 2"
		'
		'ctmListAddToPlaylist3
		'
		Me.ctmListAddToPlaylist3.Index = 4
		Me.ctmListAddToPlaylist3.Text = "Playlist 3"
		'
		'ctmListAddToPlaylist4
		'
		Me.ctmListAddToPlaylist4.Index = 5
		Me.ctmListAddToPlaylist4.Text = "Playlist 4"
		'
		'ctmListAddToPlaylist5
		'
		Me.ctmListAddToPlaylist5.Index = 6
		Me.ctmListAddToPlaylist5.Text = "Playlist 5"
		'
		'ctmListAddToPlaylist6
		'
		Me.ctmListAddToPlaylist6.Index = 7
		Me.ctmListAddToPlaylist6.Text = "Playlist 6"
		'
		'ctmListAddToPlaylist7
		'
		Me.ctmListAddToPlaylist7.Index = 8
		Me.ctmListAddToPlaylist7.Text = "Playlist 7"
		'
		'ctmListAddToPlaylist8
		'
		Me.ctmListAddToPlaylist8.Index = 9
		Me.ctmListAddToPlaylist8.Text = "Playlist 8"
		'
		'ctmListAddToPlaylist9
		'
		Me.ctmListAddToPlaylist9.Index = 10
		Me.ctmListAddToPlaylist9.Text = "Playlist 9"
		'
		'ctmListAddToPlaylist10
		'
		Me.ctmListAddToPlaylist10.Index = 11
		Me.ctmListAddToPlaylist10.Text = "Playlist 10"
		'
		'ctmListAddMode
		'
		Me.ctmListAddMode.Index = 11
		Me.ctmListAddMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListAddModeBottom, Me.ctmListAddModeTop, Me.ctmListAddModeBefore, Me.ctmListAddModeAfter, Me.ctmListAddModeRandom})
		Me.ctmListAddMode.Text = "Playlist Add mode"
		'
		'ctmListAddModeBottom
		'
		Me.ctmListAddModeBottom.Index = 0
		Me.ctmListAddModeBottom.Text = "Add to bottom of Playlist"
		'
		'ctmListAddModeTop
		'
		Me.ctmListAddModeTop.Index = 1
		Me.ctmListAddModeTop.Text = "Add to top of Playlist"
		'
		'ctmListAddModeBefore
		'
		Me.ctmListAddModeBefore.Index = 2
		Me.ctmListAddModeBefore.Text = "Add before first selected item on Playlist"
		'
		'ctmListAddModeAfter
		'
		Me.ctmListAddModeAfter.Index = 3
		Me.ctmListAddModeAfter.Text = "Add after last selected item on Playlist"
		'
		'ctmListAddModeRandom
		'
		Me.ctmListAddModeRandom.Index = 4
		Me.ctmListAddModeRandom.Text = "Add randomly to Playlist"
		'
		'MenuItem15
		'
		Me.MenuItem15.Index = 12
		Me.MenuItem15.Text = "-"
		'
		'ctmListAddToSamplePlayer
		'
		Me.ctmListAddToSamplePlayer.Index = 13
		Me.ctmListAddToSamplePlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListAddToSamplePlayerActive, Me.ctmListAddToSamplePlayerSep, Me.ctmListAddToSamplePlayer1, Me.ctmListAddToSamplePlayer2, Me.ctmListAddToSamplePlayer3, Me.ctmListAddToSamplePlayer4, Me.ctmListAddToSamplePlayer5, Me.ctmListAddToSamplePlayer6, Me.ctmListAddToSamplePlayer7, Me.ctmListAddToSamplePlayer8, Me.ctmListAddToSamplePlayer9, Me.ctmListAddToSamplePlayer10})
		Me.ctmListAddToSamplePlayer.Text = "Add to Sample Player"
		'
		'ctmListAddToSamplePlayerActive
		'
		Me.ctmListAddToSamplePlayerActive.Index = 0
		Me.ctmListAddToSamplePlayerActive.Text = "Active Sample Player"
		'
		'ctmListAddToSamplePlayerSep
		'
		Me.ctmListAddToSamplePlayerSep.Index = 1
		Me.ctmListAddToSamplePlayerSep.Text = "-"
		'
		'ctmListAddToSamplePlayer1
		'
		Me.ctmListAddToSamplePlayer1.Index = 2
		Me.ctmListAddToSamplePlayer1.Text = "Sample Player 1"
		'
		'ctmListAddToSamplePlayer2
		'
		Me.ctmListAddToSamplePlayer2.Index = 3
		Me.ctmListAddToSamplePlayer2.Text = "Sample Player 2"
		'
		'ctmListAddToSamplePlayer3
		'
		Me.ctmListAddToSamplePlayer3.Index = 4
		Me.ctmListAddToSamplePlayer3.Text = "Sample Player 3"
		'
		'ctmListAddToSamplePlayer4
		'
		Me.ctmListAddToSamplePlayer4.Index = 5
		Me.ctmListAddToSamplePlayer4.Text = "Sample Player 4"
		'
		'ctmListAddToSamplePlayer5
		'
		Me.ctmListAddToSamplePlayer5.Index = 6
		Me.ctmListAddToSamplePlayer5.Text = "Sample Player 5"
		'
		'ctmListAddToSamplePlayer6
		'
		Me.ctmListAddToSamplePlayer6.Index = 7
		Me.ctmListAddToSamplePlayer6.Text = "Sample Player 6"
		'
		'ctmListAddToSamplePlayer7
		'
		Me.ctmListAddToSamplePlayer7.Index = 8
		Me.ctmListAddToSamplePlayer7.Text = "Sample Player 7"
		'
		'ctmListAddToSamplePlayer8
		'
		Me.ctmListAddToSamplePlayer8.Index = 9
		Me.ctmListAddToSamplePlayer8.Text = "Sample Player 8"
		'
		'ctmListAddToSamplePlayer9
		'
		Me.ctmListAddToSamplePlayer9.Index = 10
		Me.ctmListAddToSamplePlayer9.Text = "Sample Player 9"
		'
		'ctmListAddToSamplePlayer10
		'
		Me.ctmListAddToSamplePlayer10.Index = 11
		Me.ctmListAddToSamplePlayer10.Text = "Sample Player 10"
		'
		'ctmListSamplePlayerAddMode
		'
		Me.ctmListSamplePlayerAddMode.Index = 14
		Me.ctmListSamplePlayerAddMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListSamplePlayerAddModeTopToBottom, Me.ctmListSamplePlayerAddModeLeftToRight, Me.ctmListSamplePlayerAddModeSelectedBlanks})
		Me.ctmListSamplePlayerAddMode.Text = "Sample Player Add mode"
		'
		'ctmListSamplePlayerAddModeTopToBottom
		'
		Me.ctmListSamplePlayerAddModeTopToBottom.Index = 0
		Me.ctmListSamplePlayerAddModeTopToBottom.Text = "Top to bottom"
		'
		'ctmListSamplePlayerAddModeLeftToRight
		'
		Me.ctmListSamplePlayerAddModeLeftToRight.Index = 1
		Me.ctmListSamplePlayerAddModeLeftToRight.Text = "Left to right"
		'
		'ctmListSamplePlayerAddModeSelectedBlanks
		'
		Me.ctmListSamplePlayerAddModeSelectedBlanks.Index = 2
		Me.ctmListSamplePlayerAddModeSelectedBlanks.Text = "Selected blanks"
		'
		'MenuItem46
		'
		Me.MenuItem46.Index = 15
		Me.MenuItem46.Text = "-"
		'
		'ctmListFolderLevels
		'
		Me.ctmListFolderLevels.Index = 16
		Me.ctmListFolderLevels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListFolderLevelsFileName, Me.ctmListFolderLevels1, Me.ctmListFolderLevels2, Me.ctmListFolderLevels3, Me.ctmListFolderLevelsAll})
		Me.ctmListFolderLevels.Text = "Folder levels"
		'
		'ctmListFolderLevelsFileName
		'
		Me.ctmListFolderLevelsFileName.Index = 0
		Me.ctmListFolderLevelsFileName.Text = "File name only"
		'
		'ctmListFolderLevels1
		'
		Me.ctmListFolderLevels1.Index = 1
		Me.ctmListFolderLevels1.Text = "File name and one level"
		'
		'ctmListFolderLevels2
		'
		Me.ctmListFolderLevels2.Index = 2
		Me.ctmListFolderLevels2.Text = "File name and two levels"
		'
		'ctmListFolderLevels3
		'
		Me.ctmListFolderLevels3.Index = 3
		Me.ctmListFolderLevels3.Text = "File name and three levels"
		'
		'ctmListFolderLevelsAll
		'
		Me.ctmListFolderLevelsAll.Index = 4
		Me.ctmListFolderLevelsAll.Text = "File name and all levels"
		'
		'ctmListFileExtension
		'
		Me.ctmListFileExtension.Index = 17
		Me.ctmListFileExtension.Text = "Show file extension"
		'
		'ctmListShowDriveLetter
		'
		Me.ctmListShowDriveLetter.Index = 18
		Me.ctmListShowDriveLetter.Text = "Show drive letter"
		'
		'MenuItem35
		'
		Me.MenuItem35.Index = 19
		Me.MenuItem35.Text = "-"
		'
		'ctmListShowMS
		'
		Me.ctmListShowMS.Index = 20
		Me.ctmListShowMS.Text = "Show milliseconds"
		'
		'ctmListShowHour
		'
		Me.ctmListShowHour.Index = 21
		Me.ctmListShowHour.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListShowHourNever, Me.ctmListShowHour60, Me.ctmListShowHourAlways})
		Me.ctmListShowHour.Text = "Show hour"
		'
		'ctmListShowHourNever
		'
		Me.ctmListShowHourNever.Index = 0
		Me.ctmListShowHourNever.Text = "Never"
		'
		'ctmListShowHour60
		'
		Me.ctmListShowHour60.Index = 1
		Me.ctmListShowHour60.Text = "Only if time 60 minutes or above"
		'
		'ctmListShowHourAlways
		'
		Me.ctmListShowHourAlways.Index = 2
		Me.ctmListShowHourAlways.Text = "Always"
		'
		'MenuItem29
		'
		Me.MenuItem29.Index = 22
		Me.MenuItem29.Text = "-"
		'
		'ctmListRefreshAllFields
		'
		Me.ctmListRefreshAllFields.Index = 23
		Me.ctmListRefreshAllFields.Text = "Refresh all fields"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 24
		Me.MenuItem3.Text = "-"
		'
		'ctmListSort
		'
		Me.ctmListSort.Index = 25
		Me.ctmListSort.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListSortNone, Me.ctmListSortAsc, Me.ctmListSortDes})
		Me.ctmListSort.Text = "Sort"
		'
		'ctmListSortNone
		'
		Me.ctmListSortNone.Index = 0
		Me.ctmListSortNone.Text = "No sorting"
		'
		'ctmListSortAsc
		'
		Me.ctmListSortAsc.Index = 1
		Me.ctmListSortAsc.Text = "Ascending"
		'
		'ctmListSortDes
		'
		Me.ctmListSortDes.Index = 2
		Me.ctmListSortDes.Text = "Descending"
		'
		'MenuItem27
		'
		Me.MenuItem27.Index = 26
		Me.MenuItem27.Text = "-"
		'
		'ctmListFontSize
		'
		Me.ctmListFontSize.Index = 27
		Me.ctmListFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListFontSizeIncrease, Me.ctmListFontSizeDecrease, Me.MenuItem9, Me.ctmListFontSizeDefault})
		Me.ctmListFontSize.Text = "Font size"
		'
		'ctmListFontSizeIncrease
		'
		Me.ctmListFontSizeIncrease.Index = 0
		Me.ctmListFontSizeIncrease.Text = "Increase"
		'
		'ctmListFontSizeDecrease
		'
		Me.ctmListFontSizeDecrease.Index = 1
		Me.ctmListFontSizeDecrease.Text = "Decrease"
		'
		'MenuItem9
		'
		Me.MenuItem9.Index = 2
		Me.MenuItem9.Text = "-"
		'
		'ctmListFontSizeDefault
		'
		Me.ctmListFontSizeDefault.Index = 3
		Me.ctmListFontSizeDefault.Text = "Default"
		'
		'ctmListFontBold
		'
		Me.ctmListFontBold.Index = 28
		Me.ctmListFontBold.Text = "Font bold"
		'
		'MenuItem34
		'
		Me.MenuItem34.Index = 29
		Me.MenuItem34.Text = "-"
		'
		'ctmListHelp
		'
		Me.ctmListHelp.Index = 30
		Me.ctmListHelp.Text = "Show help on this"
		'
		'txtSearch
		'
		Me.txtSearch.AutoSize = false
		Me.txtSearch.ContextMenu = Me.ctmSearchText
		Me.txtSearch.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.txtSearch.Location = New System.Drawing.Point(8, 48)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.Size = New System.Drawing.Size(400, 24)
		Me.txtSearch.TabIndex = 6
		Me.txtSearch.Text = ""
		Me.ToolTip1.SetToolTip(Me.txtSearch, "Search text")
		'
		'ctmSearchText
		'
		Me.ctmSearchText.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSearchTextStart, Me.ctmSearchTextCancel, Me.MenuItem5, Me.ctmSearchTextClear, Me.ctmSearchTextSelectAll, Me.MenuItem11, Me.ctmSearchTextSearchMode, Me.ctmSearchTextSearchIn, Me.ctmSearchTextFilter, Me.ctmSearchTextSearchFromMemory, Me.MenuItem18, Me.ctmSearchTextFontSize, Me.ctmSearchTextFontBold, Me.MenuItem37, Me.ctmSearchTextHelp})
		'
		'mnuSearchTextStart
		'
		Me.mnuSearchTextStart.Index = 0
		Me.mnuSearchTextStart.Text = "Start search / restart search"
		'
		'ctmSearchTextCancel
		'
		Me.ctmSearchTextCancel.Index = 1
		Me.ctmSearchTextCancel.Text = "Cancel search"
		'
		'MenuItem5
		'
		Me.MenuItem5.Index = 2
		Me.MenuItem5.Text = "-"
		'
		'ctmSearchTextClear
		'
		Me.ctmSearchTextClear.Index = 3
		Me.ctmSearchTextClear.Text = "Clear"
		'
		'ctmSearchTextSelectAll
		'
		Me.ctmSearchTextSelectAll.Index = 4
		Me.ctmSearchTextSelectAll.Text = "Select all"
		'
		'MenuItem11
		'
		Me.MenuItem11.Index = 5
		Me.MenuItem11.Text = "-"
		'
		'ctmSearchTextSearchMode
		'
		Me.ctmSearchTextSearchMode.Index = 6
		Me.ctmSearchTextSearchMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSearchTextSearchModeActive, Me.ctmSearchTextSearchModeManual})
		Me.ctmSearchTextSearchMode.Text = "Search mode"
		'
		'ctmSearchTextSearchModeActive
		'
		Me.ctmSearchTextSearchModeActive.Index = 0
		Me.ctmSearchTextSearchModeActive.Text = "Active"
		'
		'ctmSearchTextSearchModeManual
		'
		Me.ctmSearchTextSearchModeManual.Index = 1
		Me.ctmSearchTextSearchModeManual.Text = "Manual"
		'
		'ctmSearchTextSearchIn
		'
		Me.ctmSearchTextSearchIn.Index = 7
		Me.ctmSearchTextSearchIn.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSearchTextSearchInFileNameOnly, Me.ctmSearchTextSearchInFolderNameOnly, Me.ctmSearchTextSearchInFileAndFolderName})
		Me.ctmSearchTextSearchIn.Text = "Search in mode"
		'
		'ctmSearchTextSearchInFileNameOnly
		'
		Me.ctmSearchTextSearchInFileNameOnly.Index = 0
		Me.ctmSearchTextSearchInFileNameOnly.Text = "File name only"
		'
		'ctmSearchTextSearchInFolderNameOnly
		'
		Me.ctmSearchTextSearchInFolderNameOnly.Index = 1
		Me.ctmSearchTextSearchInFolderNameOnly.Text = "Folder name only"
		'
		'ctmSearchTextSearchInFileAndFolderName
		'
		Me.ctmSearchTextSearchInFileAndFolderName.Index = 2
		Me.ctmSearchTextSearchInFileAndFolderName.Text = "File and folder name"
		'
		'ctmSearchTextFilter
		'
		Me.ctmSearchTextFilter.Index = 8
		Me.ctmSearchTextFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSearchTextFilterNone, Me.ctmSearchTextFilter1, Me.ctmSearchTextFilter2, Me.ctmSearchTextFilter3, Me.ctmSearchTextFilter4, Me.ctmSearchTextFilter5, Me.ctmSearchTextFilter6, Me.ctmSearchTextFilter7, Me.ctmSearchTextFilter8, Me.ctmSearchTextFilter9, Me.ctmSearchTextFilter10})
		Me.ctmSearchTextFilter.Text = "Filter"
		'
		'ctmSearchTextFilterNone
		'
		Me.ctmSearchTextFilterNone.Index = 0
		Me.ctmSearchTextFilterNone.Text = "None"
		'
		'ctmSearchTextFilter1
		'
		Me.ctmSearchTextFilter1.Index = 1
		Me.ctmSearchTextFilter1.Text = "Filter 1"
		'
		'ctmSearchTextFilter2
		'
		Me.ctmSearchTextFilter2.Index = 2
		Me.ctmSearchTextFilter2.Text = "Filter 2"
		'
		'ctmSearchTextFilter3
		'
		Me.ctmSearchTextFilter3.Index = 3
		Me.ctmSearchTextFilter3.Text = "Filter 3"
		'
		'ctmSearchTextFilter4
		'
		Me.ctmSearchTextFilter4.Index = 4
		Me.ctmSearchTextFilter4.Text = "Filter 4"
		'
		'ctmSearchTextFilter5
		'
		Me.ctmSearchTextFilter5.Index = 5
		Me.ctmSearchTextFilter5.Text = "Filter 5"
		'
		'ctmSearchTextFilter6
		'
		Me.ctmSearchTextFilter6.Index = 6
		Me.ctmSearchTextFilter6.Text = "Filter 6"
		'
		'ctmSearchTextFilter7
		'
		Me.ctmSearchTextFilter7.Index = 7
		Me.ctmSearchTextFilter7.Text = "Filter 7"
		'
		'ctmSearchTextFilter8
		'
		Me.ctmSearchTextFilter8.Index = 8
		Me.ctmSearchTextFilter8.Text = "Filter 8"
		'
		'ctmSearchTextFilter9
		'
		Me.ctmSearchTextFilter9.Index = 9
		Me.ctmSearchTextFilter9.Text = "Filter 9"
		'
		'ctmSearchTextFilter10
		'
		Me.ctmSearchTextFilter10.Index = 10
		Me.ctmSearchTextFilter10.Text = "Filter 10"
		'
		'ctmSearchTextSearchFromMemory
		'
		Me.ctmSearchTextSearchFromMemory.Index = 9
		Me.ctmSearchTextSearchFromMemory.Text = "Search from memory (after first complete search)"
		'
		'MenuItem18
		'
		Me.MenuItem18.Index = 10
		Me.MenuItem18.Text = "-"
		'
		'ctmSearchTextFontSize
		'
		Me.ctmSearchTextFontSize.Index = 11
		Me.ctmSearchTextFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSearchTextFontSizeIncrease, Me.ctmSearchTextFontSizeDecrease, Me.MenuItem8, Me.ctmSearchTextFontSizeDefault})
		Me.ctmSearchTextFontSize.Text = "Font size"
		'
		'ctmSearchTextFontSizeIncrease
		'
		Me.ctmSearchTextFontSizeIncrease.Index = 0
		Me.ctmSearchTextFontSizeIncrease.Text = "Increase"
		'
		'ctmSearchTextFontSizeDecrease
		'
		Me.ctmSearchTextFontSizeDecrease.Index = 1
		Me.ctmSearchTextFontSizeDecrease.Text = "Decrease"
		'
		'MenuItem8
		'
		Me.MenuItem8.Index = 2
		Me.MenuItem8.Text = "-"
		'
		'ctmSearchTextFontSizeDefault
		'
		Me.ctmSearchTextFontSizeDefault.Index = 3
		Me.ctmSearchTextFontSizeDefault.Text = "Default"
		'
		'ctmSearchTextFontBold
		'
		Me.ctmSearchTextFontBold.Index = 12
		Me.ctmSearchTextFontBold.Text = "Font bold"
		'
		'MenuItem37
		'
		Me.MenuItem37.Index = 13
		Me.MenuItem37.Text = "-"
		'
		'ctmSearchTextHelp
		'
		Me.ctmSearchTextHelp.Index = 14
		Me.ctmSearchTextHelp.Text = "Show help on this"
		'
		'lvwList
		'
		Me.lvwList.AllowColumnReorder = true
		Me.lvwList.ContextMenu = Me.ctmList
		Me.lvwList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.lvwList.FullRowSelect = true
		Me.lvwList.HideSelection = false
		Me.lvwList.Location = New System.Drawing.Point(8, 80)
		Me.lvwList.Name = "lvwList"
		Me.lvwList.Size = New System.Drawing.Size(400, 272)
		Me.lvwList.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.lvwList, "Query results")
		Me.lvwList.View = System.Windows.Forms.View.Details
		'
		'tpMedia
		'
		Me.tpMedia.Controls.Add(Me.gbFileTypes)
		Me.tpMedia.Controls.Add(Me.lvwLocations)
		Me.tpMedia.Controls.Add(Me.sb2)
		Me.tpMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.tpMedia.ImageIndex = 9
		Me.tpMedia.Location = New System.Drawing.Point(4, 26)
		Me.tpMedia.Name = "tpMedia"
		Me.tpMedia.Size = New System.Drawing.Size(416, 402)
		Me.tpMedia.TabIndex = 1
		Me.tpMedia.Text = "Media"
		Me.ToolTip1.SetToolTip(Me.tpMedia, "Media locations and media types")
		'
		'gbFileTypes
		'
		Me.gbFileTypes.Controls.Add(Me.lblMOD)
		Me.gbFileTypes.Controls.Add(Me.lblWMA)
		Me.gbFileTypes.Controls.Add(Me.lblOGG)
		Me.gbFileTypes.Controls.Add(Me.lblWAV)
		Me.gbFileTypes.Controls.Add(Me.lblMP3)
		Me.gbFileTypes.Controls.Add(Me.chkMOD)
		Me.gbFileTypes.Controls.Add(Me.chkWMA)
		Me.gbFileTypes.Controls.Add(Me.chkOGG)
		Me.gbFileTypes.Controls.Add(Me.chkWAV)
		Me.gbFileTypes.Controls.Add(Me.chkMP3)
		Me.gbFileTypes.Location = New System.Drawing.Point(8, 216)
		Me.gbFileTypes.Name = "gbFileTypes"
		Me.gbFileTypes.Size = New System.Drawing.Size(400, 160)
		Me.gbFileTypes.TabIndex = 4
		Me.gbFileTypes.TabStop = false
		Me.gbFileTypes.Text = "File types"
		'
		'lblMOD
		'
		Me.lblMOD.Location = New System.Drawing.Point(80, 120)
		Me.lblMOD.Name = "lblMOD"
		Me.lblMOD.Size = New System.Drawing.Size(312, 24)
		Me.lblMOD.TabIndex = 9
		Me.lblMOD.Text = "Sound module"
		Me.lblMOD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblWMA
		'
		Me.lblWMA.Location = New System.Drawing.Point(80, 96)
		Me.lblWMA.Name = "lblWMA"
		Me.lblWMA.Size = New System.Drawing.Size(312, 24)
		Me.lblWMA.TabIndex = 8
		Me.lblWMA.Text = "Windows Media Audio"
		Me.lblWMA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblOGG
		'
		Me.lblOGG.Location = New System.Drawing.Point(80, 72)
		Me.lblOGG.Name = "lblOGG"
		Me.lblOGG.Size = New System.Drawing.Size(312, 24)
		Me.lblOGG.TabIndex = 7
		Me.lblOGG.Text = "OGG Vorbis"
		Me.lblOGG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblWAV
		'
		Me.lblWAV.Location = New System.Drawing.Point(80, 48)
		Me.lblWAV.Name = "lblWAV"
		Me.lblWAV.Size = New System.Drawing.Size(312, 24)
		Me.lblWAV.TabIndex = 6
		Me.lblWAV.Text = "Wave"
		Me.lblWAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblMP3
		'
		Me.lblMP3.Location = New System.Drawing.Point(80, 24)
		Me.lblMP3.Name = "lblMP3"
		Me.lblMP3.Size = New System.Drawing.Size(312, 24)
		Me.lblMP3.TabIndex = 5
		Me.lblMP3.Text = "MPEG-1 audio layer 3"
		Me.lblMP3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'chkMOD
		'
		Me.chkMOD.Location = New System.Drawing.Point(24, 120)
		Me.chkMOD.Name = "chkMOD"
		Me.chkMOD.Size = New System.Drawing.Size(56, 24)
		Me.chkMOD.TabIndex = 4
		Me.chkMOD.Text = "MOD"
		'
		'chkWMA
		'
		Me.chkWMA.Location = New System.Drawing.Point(24, 96)
		Me.chkWMA.Name = "chkWMA"
		Me.chkWMA.Size = New System.Drawing.Size(56, 24)
		Me.chkWMA.TabIndex = 3
		Me.chkWMA.Text = "WMA"
		'
		'chkOGG
		'
		Me.chkOGG.Location = New System.Drawing.Point(24, 72)
		Me.chkOGG.Name = "chkOGG"
		Me.chkOGG.Size = New System.Drawing.Size(56, 24)
		Me.chkOGG.TabIndex = 2
		Me.chkOGG.Text = "OGG"
		'
		'chkWAV
		'
		Me.chkWAV.Location = New System.Drawing.Point(24, 48)
		Me.chkWAV.Name = "chkWAV"
		Me.chkWAV.Size = New System.Drawing.Size(56, 24)
		Me.chkWAV.TabIndex = 1
		Me.chkWAV.Text = "WAV"
		'
		'chkMP3
		'
		Me.chkMP3.Location = New System.Drawing.Point(24, 24)
		Me.chkMP3.Name = "chkMP3"
		Me.chkMP3.Size = New System.Drawing.Size(56, 24)
		Me.chkMP3.TabIndex = 0
		Me.chkMP3.Text = "MP3"
		'
		'lvwLocations
		'
		Me.lvwLocations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
		Me.lvwLocations.ContextMenu = Me.ctmLocations
		Me.lvwLocations.FullRowSelect = true
		Me.lvwLocations.Location = New System.Drawing.Point(8, 8)
		Me.lvwLocations.Name = "lvwLocations"
		Me.lvwLocations.Size = New System.Drawing.Size(400, 200)
		Me.lvwLocations.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.lvwLocations.TabIndex = 3
		Me.lvwLocations.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "Path"
		'
		'ctmLocations
		'
		Me.ctmLocations.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmLocationsAdd, Me.ctmLocationsAddAvailableDrives, Me.MenuItem21, Me.ctmLocationsRemoveSelected, Me.ctmLocationsRemoveNonAvailable, Me.ctmLocationsClear, Me.MenuItem19, Me.ctmLocationsDuplicate, Me.MenuItem20, Me.ctmLocationsFontSize, Me.ctmLocationsFontBold, Me.MenuItem38, Me.ctmLocationsHelp})
		'
		'ctmLocationsAdd
		'
		Me.ctmLocationsAdd.Index = 0
		Me.ctmLocationsAdd.Text = "Add location"
		'
		'ctmLocationsAddAvailableDrives
		'
		Me.ctmLocationsAddAvailableDrives.Index = 1
		Me.ctmLocationsAddAvailableDrives.Text = "Add all available local drives"
		'
		'MenuItem21
		'
		Me.MenuItem21.Index = 2
		Me.MenuItem21.Text = "-"
		'
		'ctmLocationsRemoveSelected
		'
		Me.ctmLocationsRemoveSelected.Index = 3
		Me.ctmLocationsRemoveSelected.Text = "Remove selected locations"
		'
		'ctmLocationsRemoveNonAvailable
		'
		Me.ctmLocationsRemoveNonAvailable.Index = 4
		Me.ctmLocationsRemoveNonAvailable.Text = "Remove locations that are no longer available"
		'
		'ctmLocationsClear
		'
		Me.ctmLocationsClear.Index = 5
		Me.ctmLocationsClear.Text = "Clear"
		'
		'MenuItem19
		'
		Me.MenuItem19.Index = 6
		Me.MenuItem19.Text = "-"
		'
		'ctmLocationsDuplicate
		'
		Me.ctmLocationsDuplicate.Index = 7
		Me.ctmLocationsDuplicate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmLocationsDuplicateOff, Me.ctmLocationsDuplicateExact, Me.ctmLocationsDuplicateLower, Me.ctmLocationsDuplicateUpper, Me.ctmLocationsDuplicateAll})
		Me.ctmLocationsDuplicate.Text = "Duplicate locations"
		'
		'ctmLocationsDuplicateOff
		'
		Me.ctmLocationsDuplicateOff.Index = 0
		Me.ctmLocationsDuplicateOff.Text = "Don't remove duplicates"
		'
		'ctmLocationsDuplicateExact
		'
		Me.ctmLocationsDuplicateExact.Index = 1
		Me.ctmLocationsDuplicateExact.Text = "Remove exact duplicates only"
		'
		'ctmLocationsDuplicateLower
		'
		Me.ctmLocationsDuplicateLower.Index = 2
		Me.ctmLocationsDuplicateLower.Text = "Remove lower level duplicates only"
		'
		'ctmLocationsDuplicateUpper
		'
		Me.ctmLocationsDuplicateUpper.Index = 3
		Me.ctmLocationsDuplicateUpper.Text = "Remove upper level duplicates only"
		'
		'ctmLocationsDuplicateAll
		'
		Me.ctmLocationsDuplicateAll.Index = 4
		Me.ctmLocationsDuplicateAll.Text = "Remove all duplicates"
		'
		'MenuItem20
		'
		Me.MenuItem20.Index = 8
		Me.MenuItem20.Text = "-"
		'
		'ctmLocationsFontSize
		'
		Me.ctmLocationsFontSize.Index = 9
		Me.ctmLocationsFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmLocationsFontSizeIncrease, Me.ctmLocationsFontSizeDecrease, Me.MenuItem13, Me.ctmLocationsFontSizeDefault})
		Me.ctmLocationsFontSize.Text = "Font size"
		'
		'ctmLocationsFontSizeIncrease
		'
		Me.ctmLocationsFontSizeIncrease.Index = 0
		Me.ctmLocationsFontSizeIncrease.Text = "Increase"
		'
		'ctmLocationsFontSizeDecrease
		'
		Me.ctmLocationsFontSizeDecrease.Index = 1
		Me.ctmLocationsFontSizeDecrease.Text = "Decrease"
		'
		'MenuItem13
		'
		Me.MenuItem13.Index = 2
		Me.MenuItem13.Text = "-"
		'
		'ctmLocationsFontSizeDefault
		'
		Me.ctmLocationsFontSizeDefault.Index = 3
		Me.ctmLocationsFontSizeDefault.Text = "Default"
		'
		'ctmLocationsFontBold
		'
		Me.ctmLocationsFontBold.Index = 10
		Me.ctmLocationsFontBold.Text = "Font bold"
		'
		'MenuItem38
		'
		Me.MenuItem38.Index = 11
		Me.MenuItem38.Text = "-"
		'
		'ctmLocationsHelp
		'
		Me.ctmLocationsHelp.Index = 12
		Me.ctmLocationsHelp.Text = "Show help on this"
		'
		'sb2
		'
		Me.sb2.ContextMenu = Me.ctmsb2
		Me.sb2.Location = New System.Drawing.Point(0, 380)
		Me.sb2.Name = "sb2"
		Me.sb2.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpLocationCount, Me.sbpFileTypeCount})
		Me.sb2.ShowPanels = true
		Me.sb2.Size = New System.Drawing.Size(416, 22)
		Me.sb2.SizingGrip = false
		Me.sb2.TabIndex = 2
		'
		'ctmsb2
		'
		Me.ctmsb2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb2FontSize, Me.ctmsb2FontBold, Me.MenuItem39, Me.ctmsb2Help})
		'
		'ctmsb2FontSize
		'
		Me.ctmsb2FontSize.Index = 0
		Me.ctmsb2FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb2FontSizeIncrease, Me.ctmsb2FontSizeDecrease, Me.MenuItem12, Me.ctmsb2FontSizeDefault})
		Me.ctmsb2FontSize.Text = "Font size"
		'
		'ctmsb2FontSizeIncrease
		'
		Me.ctmsb2FontSizeIncrease.Index = 0
		Me.ctmsb2FontSizeIncrease.Text = "Increase"
		'
		'ctmsb2FontSizeDecrease
		'
		Me.ctmsb2FontSizeDecrease.Index = 1
		Me.ctmsb2FontSizeDecrease.Text = "Decrease"
		'
		'MenuItem12
		'
		Me.MenuItem12.Index = 2
		Me.MenuItem12.Text = "-"
		'
		'ctmsb2FontSizeDefault
		'
		Me.ctmsb2FontSizeDefault.Index = 3
		Me.ctmsb2FontSizeDefault.Text = "Default"
		'
		'ctmsb2FontBold
		'
		Me.ctmsb2FontBold.Index = 1
		Me.ctmsb2FontBold.Text = "Font bold"
		'
		'MenuItem39
		'
		Me.MenuItem39.Index = 2
		Me.MenuItem39.Text = "-"
		'
		'ctmsb2Help
		'
		Me.ctmsb2Help.Index = 3
		Me.ctmsb2Help.Text = "Show help on this"
		'
		'sbpLocationCount
		'
		Me.sbpLocationCount.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.sbpLocationCount.Icon = CType(resources.GetObject("sbpLocationCount.Icon"),System.Drawing.Icon)
		Me.sbpLocationCount.Width = 200
		'
		'sbpFileTypeCount
		'
		Me.sbpFileTypeCount.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.sbpFileTypeCount.Icon = CType(resources.GetObject("sbpFileTypeCount.Icon"),System.Drawing.Icon)
		Me.sbpFileTypeCount.Width = 200
		'
		'tc1
		'
		Me.tc1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
		Me.tc1.ContextMenu = Me.ctmQuery
		Me.tc1.Controls.Add(Me.tpQuery)
		Me.tc1.Controls.Add(Me.tpMedia)
		Me.tc1.Controls.Add(Me.tpRecentSearchText)
		Me.tc1.Controls.Add(Me.tpSettings)
		Me.tc1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.tc1.HotTrack = true
		Me.tc1.ImageList = Me.ImageList1
		Me.tc1.Location = New System.Drawing.Point(8, 8)
		Me.tc1.Name = "tc1"
		Me.tc1.SelectedIndex = 0
		Me.tc1.Size = New System.Drawing.Size(424, 432)
		Me.tc1.TabIndex = 9
		'
		'ctmQuery
		'
		Me.ctmQuery.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmQueryActive, Me.MenuItem31, Me.ctmQueryCreateCopy, Me.ctmQueryDefaultSize, Me.MenuItem22, Me.ctmQueryHelp})
		'
		'ctmQueryActive
		'
		Me.ctmQueryActive.Index = 0
		Me.ctmQueryActive.Text = "Make me the Active Query"
		'
		'MenuItem31
		'
		Me.MenuItem31.Index = 1
		Me.MenuItem31.Text = "-"
		'
		'ctmQueryCreateCopy
		'
		Me.ctmQueryCreateCopy.Index = 2
		Me.ctmQueryCreateCopy.Text = "Create a copy of me"
		'
		'ctmQueryDefaultSize
		'
		Me.ctmQueryDefaultSize.Index = 3
		Me.ctmQueryDefaultSize.Text = "Resize me to default size"
		'
		'MenuItem22
		'
		Me.MenuItem22.Index = 4
		Me.MenuItem22.Text = "-"
		'
		'ctmQueryHelp
		'
		Me.ctmQueryHelp.Index = 5
		Me.ctmQueryHelp.Text = "Show help on this"
		'
		'tpQuery
		'
		Me.tpQuery.ContextMenu = Me.ctmQuery
		Me.tpQuery.Controls.Add(Me.tb1)
		Me.tpQuery.Controls.Add(Me.prg1)
		Me.tpQuery.Controls.Add(Me.sb1)
		Me.tpQuery.Controls.Add(Me.lvwList)
		Me.tpQuery.Controls.Add(Me.txtSearch)
		Me.tpQuery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.tpQuery.ImageIndex = 7
		Me.tpQuery.Location = New System.Drawing.Point(4, 26)
		Me.tpQuery.Name = "tpQuery"
		Me.tpQuery.Size = New System.Drawing.Size(416, 402)
		Me.tpQuery.TabIndex = 0
		Me.tpQuery.Text = "Query"
		'
		'tb1
		'
		Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
		Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbStart, Me.tbbCancel, Me.ToolBarButton2, Me.tbbSearchText, Me.tbbSearchMode, Me.tbbSearchIn, Me.tbbFilter, Me.ToolBarButton4, Me.tbbAddMode})
		Me.tb1.ContextMenu = Me.ctmtb1
		Me.tb1.DropDownArrows = true
		Me.tb1.ImageList = Me.ImageList1
		Me.tb1.Location = New System.Drawing.Point(0, 0)
		Me.tb1.Name = "tb1"
		Me.tb1.ShowToolTips = true
		Me.tb1.Size = New System.Drawing.Size(416, 43)
		Me.tb1.TabIndex = 14
		'
		'tbbStart
		'
		Me.tbbStart.ImageIndex = 0
		Me.tbbStart.Text = "Start"
		Me.tbbStart.ToolTipText = "-"
		'
		'tbbCancel
		'
		Me.tbbCancel.ImageIndex = 1
		Me.tbbCancel.Text = "Cancel"
		Me.tbbCancel.ToolTipText = "-"
		'
		'ToolBarButton2
		'
		Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbbSearchText
		'
		Me.tbbSearchText.ImageIndex = 6
		Me.tbbSearchText.Text = "Text"
		Me.tbbSearchText.ToolTipText = "-"
		'
		'tbbSearchMode
		'
		Me.tbbSearchMode.DropDownMenu = Me.ctmToolSearchMode
		Me.tbbSearchMode.ImageIndex = 2
		Me.tbbSearchMode.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.tbbSearchMode.Text = "Active"
		Me.tbbSearchMode.ToolTipText = "-"
		'
		'ctmToolSearchMode
		'
		Me.ctmToolSearchMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolSearchModeActive, Me.ctmToolSearchModeManual, Me.MenuItem40, Me.ctmToolSearchModeHelp})
		'
		'ctmToolSearchModeActive
		'
		Me.ctmToolSearchModeActive.Index = 0
		Me.ctmToolSearchModeActive.Text = "Active"
		'
		'ctmToolSearchModeManual
		'
		Me.ctmToolSearchModeManual.Index = 1
		Me.ctmToolSearchModeManual.Text = "Manual"
		'
		'MenuItem40
		'
		Me.MenuItem40.Index = 2
		Me.MenuItem40.Text = "-"
		'
		'ctmToolSearchModeHelp
		'
		Me.ctmToolSearchModeHelp.Index = 3
		Me.ctmToolSearchModeHelp.Text = "Show help on this"
		'
		'tbbSearchIn
		'
		Me.tbbSearchIn.DropDownMenu = Me.ctmToolSearchIn
		Me.tbbSearchIn.ImageIndex = 3
		Me.tbbSearchIn.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.tbbSearchIn.Text = "File"
		Me.tbbSearchIn.ToolTipText = "-"
		'
		'ctmToolSearchIn
		'
		Me.ctmToolSearchIn.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolSearchinFileNameOnly, Me.ctmToolSearchInFolderNameOnly, Me.ctmSearchInFileAndFolderName, Me.MenuItem42, Me.ctmToolSearchInHelp})
		'
		'ctmToolSearchinFileNameOnly
		'
		Me.ctmToolSearchinFileNameOnly.Index = 0
		Me.ctmToolSearchinFileNameOnly.Text = "File name only"
		'
		'ctmToolSearchInFolderNameOnly
		'
		Me.ctmToolSearchInFolderNameOnly.Index = 1
		Me.ctmToolSearchInFolderNameOnly.Text = "Folder name only"
		'
		'ctmSearchInFileAndFolderName
		'
		Me.ctmSearchInFileAndFolderName.Index = 2
		Me.ctmSearchInFileAndFolderName.Text = "File and folder name"
		'
		'MenuItem42
		'
		Me.MenuItem42.Index = 3
		Me.MenuItem42.Text = "-"
		'
		'ctmToolSearchInHelp
		'
		Me.ctmToolSearchInHelp.Index = 4
		Me.ctmToolSearchInHelp.Text = "Show help on this"
		'
		'tbbFilter
		'
		Me.tbbFilter.DropDownMenu = Me.ctmToolFilter
		Me.tbbFilter.ImageIndex = 4
		Me.tbbFilter.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.tbbFilter.Text = "No filter"
		Me.tbbFilter.ToolTipText = "-"
		'
		'ctmToolFilter
		'
		Me.ctmToolFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolFilterNone, Me.ctmToolFilter1, Me.ctmToolFilter2, Me.ctmToolFilter3, Me.ctmToolFilter4, Me.ctmToolFilter5, Me.ctmToolFilter6, Me.ctmToolFilter7, Me.ctmToolFilter8, Me.ctmToolFilter9, Me.ctmToolFilter10, Me.MenuItem43, Me.ctmToolFilterHelp})
		'
		'ctmToolFilterNone
		'
		Me.ctmToolFilterNone.Index = 0
		Me.ctmToolFilterNone.Text = "No filter"
		'
		'ctmToolFilter1
		'
		Me.ctmToolFilter1.Index = 1
		Me.ctmToolFilter1.Text = "Filter 1"
		'
		'ctmToolFilter2
		'
		Me.ctmToolFilter2.Index = 2
		Me.ctmToolFilter2.Text = "Filter 2"
		'
		'ctmToolFilter3
		'
		Me.ctmToolFilter3.Index = 3
		Me.ctmToolFilter3.Text = "Filter 3"
		'
		'ctmToolFilter4
		'
		Me.ctmToolFilter4.Index = 4
		Me.ctmToolFilter4.Text = "Filter 4"
		'
		'ctmToolFilter5
		'
		Me.ctmToolFilter5.Index = 5
		Me.ctmToolFilter5.Text = "Filter 5"
		'
		'ctmToolFilter6
		'
		Me.ctmToolFilter6.Index = 6
		Me.ctmToolFilter6.Text = "Filter 6"
		'
		'ctmToolFilter7
		'
		Me.ctmToolFilter7.Index = 7
		Me.ctmToolFilter7.Text = "Filter 7"
		'
		'ctmToolFilter8
		'
		Me.ctmToolFilter8.Index = 8
		Me.ctmToolFilter8.Text = "Filter 8"
		'
		'ctmToolFilter9
		'
		Me.ctmToolFilter9.Index = 9
		Me.ctmToolFilter9.Text = "Filter 9"
		'
		'ctmToolFilter10
		'
		Me.ctmToolFilter10.Index = 10
		Me.ctmToolFilter10.Text = "Filter 10"
		'
		'MenuItem43
		'
		Me.MenuItem43.Index = 11
		Me.MenuItem43.Text = "-"
		'
		'ctmToolFilterHelp
		'
		Me.ctmToolFilterHelp.Index = 12
		Me.ctmToolFilterHelp.Text = "Show help on this"
		'
		'ToolBarButton4
		'
		Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
		'
		'tbbAddMode
		'
		Me.tbbAddMode.DropDownMenu = Me.ctmToolAdd
		Me.tbbAddMode.ImageIndex = 5
		Me.tbbAddMode.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
		Me.tbbAddMode.Text = "Bottom"
		Me.tbbAddMode.ToolTipText = "-"
		'
		'ctmToolAdd
		'
		Me.ctmToolAdd.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolAddBottom, Me.ctmToolAddTop, Me.ctmToolAddBefore, Me.ctmToolAddAfter, Me.ctmToolAddRandom, Me.MenuItem44, Me.ctmToolAddHelp})
		'
		'ctmToolAddBottom
		'
		Me.ctmToolAddBottom.Index = 0
		Me.ctmToolAddBottom.Text = "Add to bottom of Playlist"
		'
		'ctmToolAddTop
		'
		Me.ctmToolAddTop.Index = 1
		Me.ctmToolAddTop.Text = "Add to top of Playlist"
		'
		'ctmToolAddBefore
		'
		Me.ctmToolAddBefore.Index = 2
		Me.ctmToolAddBefore.Text = "Add before first selected item on Playlist"
		'
		'ctmToolAddAfter
		'
		Me.ctmToolAddAfter.Index = 3
		Me.ctmToolAddAfter.Text = "Add after last selected item on Playlist"
		'
		'ctmToolAddRandom
		'
		Me.ctmToolAddRandom.Index = 4
		Me.ctmToolAddRandom.Text = "Add randomly to Playlist"
		'
		'MenuItem44
		'
		Me.MenuItem44.Index = 5
		Me.MenuItem44.Text = "-"
		'
		'ctmToolAddHelp
		'
		Me.ctmToolAddHelp.Index = 6
		Me.ctmToolAddHelp.Text = "Show help on this"
		'
		'ctmtb1
		'
		Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Keys, Me.MenuItem23, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmsb1SetAllButtonTextModesToDefault, Me.MenuItem25, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem6, Me.ctmtb1Wrappable, Me.MenuItem24, Me.ctmtb1HideMe, Me.MenuItem16, Me.ctmtb1Help})
		'
		'ctmtb1Keys
		'
		Me.ctmtb1Keys.Index = 0
		Me.ctmtb1Keys.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1KeysDefaults, Me.MenuItem33, Me.ctmtb1KeysStart, Me.ctmtb1KeysCancel, Me.MenuItem36, Me.ctmtb1KeysSearchText, Me.ctmtb1KeysSearchMode, Me.ctmtb1KeysSearchIn, Me.ctmtb1KeysFilter, Me.MenuItem41, Me.ctmtb1KeysAddMode})
		Me.ctmtb1Keys.Text = "Change keyboard assignment"
		'
		'ctmtb1KeysDefaults
		'
		Me.ctmtb1KeysDefaults.Index = 0
		Me.ctmtb1KeysDefaults.Text = "Set all to defaults"
		'
		'MenuItem33
		'
		Me.MenuItem33.Index = 1
		Me.MenuItem33.Text = "-"
		'
		'ctmtb1KeysStart
		'
		Me.ctmtb1KeysStart.Index = 2
		Me.ctmtb1KeysStart.Text = "Start"
		'
		'ctmtb1KeysCancel
		'
		Me.ctmtb1KeysCancel.Index = 3
		Me.ctmtb1KeysCancel.Text = "Cancel"
		'
		'MenuItem36
		'
		Me.MenuItem36.Index = 4
		Me.MenuItem36.Text = "-"
		'
		'ctmtb1KeysSearchText
		'
		Me.ctmtb1KeysSearchText.Index = 5
		Me.ctmtb1KeysSearchText.Text = "Show search text"
		'
		'ctmtb1KeysSearchMode
		'
		Me.ctmtb1KeysSearchMode.Index = 6
		Me.ctmtb1KeysSearchMode.Text = "Search mode"
		'
		'ctmtb1KeysSearchIn
		'
		Me.ctmtb1KeysSearchIn.Index = 7
		Me.ctmtb1KeysSearchIn.Text = "Search in"
		'
		'ctmtb1KeysFilter
		'
		Me.ctmtb1KeysFilter.Index = 8
		Me.ctmtb1KeysFilter.Text = "Filter"
		'
		'MenuItem41
		'
		Me.MenuItem41.Index = 9
		Me.MenuItem41.Text = "-"
		'
		'ctmtb1KeysAddMode
		'
		Me.ctmtb1KeysAddMode.Index = 10
		Me.ctmtb1KeysAddMode.Text = "Add mode"
		'
		'MenuItem23
		'
		Me.MenuItem23.Index = 1
		Me.MenuItem23.Text = "-"
		'
		'ctmtb1Buttons
		'
		Me.ctmtb1Buttons.Index = 2
		Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsStart, Me.ctmtb1ButtonsCancel, Me.MenuItem47, Me.ctmtb1ButtonsShowSearchText, Me.ctmtb1ButtonsSearchMode, Me.ctmtb1ButtonsSearchIn, Me.ctmtb1ButtonsFilter, Me.MenuItem52, Me.ctmtb1ButtonsAddMode})
		Me.ctmtb1Buttons.Text = "Buttons"
		'
		'ctmtb1ButtonsStart
		'
		Me.ctmtb1ButtonsStart.Index = 0
		Me.ctmtb1ButtonsStart.Text = "Start"
		'
		'ctmtb1ButtonsCancel
		'
		Me.ctmtb1ButtonsCancel.Index = 1
		Me.ctmtb1ButtonsCancel.Text = "Cancel"
		'
		'MenuItem47
		'
		Me.MenuItem47.Index = 2
		Me.MenuItem47.Text = "-"
		'
		'ctmtb1ButtonsShowSearchText
		'
		Me.ctmtb1ButtonsShowSearchText.Index = 3
		Me.ctmtb1ButtonsShowSearchText.Text = "Show search text"
		'
		'ctmtb1ButtonsSearchMode
		'
		Me.ctmtb1ButtonsSearchMode.Index = 4
		Me.ctmtb1ButtonsSearchMode.Text = "Search mode"
		'
		'ctmtb1ButtonsSearchIn
		'
		Me.ctmtb1ButtonsSearchIn.Index = 5
		Me.ctmtb1ButtonsSearchIn.Text = "Search in"
		'
		'ctmtb1ButtonsFilter
		'
		Me.ctmtb1ButtonsFilter.Index = 6
		Me.ctmtb1ButtonsFilter.Text = "Filter"
		'
		'MenuItem52
		'
		Me.MenuItem52.Index = 7
		Me.MenuItem52.Text = "-"
		'
		'ctmtb1ButtonsAddMode
		'
		Me.ctmtb1ButtonsAddMode.Index = 8
		Me.ctmtb1ButtonsAddMode.Text = "Add mode"
		'
		'ctmtb1EditButtonTextMode
		'
		Me.ctmtb1EditButtonTextMode.Index = 3
		Me.ctmtb1EditButtonTextMode.Text = "Edit button text mode"
		'
		'ctmsb1SetAllButtonTextModesToDefault
		'
		Me.ctmsb1SetAllButtonTextModesToDefault.Index = 4
		Me.ctmsb1SetAllButtonTextModesToDefault.Text = "Set all button text modes to defaults"
		'
		'MenuItem25
		'
		Me.MenuItem25.Index = 5
		Me.MenuItem25.Text = "-"
		'
		'ctmtb1FontSize
		'
		Me.ctmtb1FontSize.Index = 6
		Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem2, Me.ctmtb1FontSizeDefault})
		Me.ctmtb1FontSize.Text = "Font size"
		'
		'ctmtb1FontSizeIncrease
		'
		Me.ctmtb1FontSizeIncrease.Index = 0
		Me.ctmtb1FontSizeIncrease.Text = "Increase"
		'
		'ctmtb1FontSizeDecrease
		'
		Me.ctmtb1FontSizeDecrease.Index = 1
		Me.ctmtb1FontSizeDecrease.Text = "Decrease"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 2
		Me.MenuItem2.Text = "-"
		'
		'ctmtb1FontSizeDefault
		'
		Me.ctmtb1FontSizeDefault.Index = 3
		Me.ctmtb1FontSizeDefault.Text = "Default"
		'
		'ctmtb1FontBold
		'
		Me.ctmtb1FontBold.Index = 7
		Me.ctmtb1FontBold.Text = "Font bold"
		'
		'MenuItem6
		'
		Me.MenuItem6.Index = 8
		Me.MenuItem6.Text = "-"
		'
		'ctmtb1Wrappable
		'
		Me.ctmtb1Wrappable.Index = 9
		Me.ctmtb1Wrappable.Text = "Wrappable"
		'
		'MenuItem24
		'
		Me.MenuItem24.Index = 10
		Me.MenuItem24.Text = "-"
		'
		'ctmtb1HideMe
		'
		Me.ctmtb1HideMe.Index = 11
		Me.ctmtb1HideMe.Text = "Hide me"
		'
		'MenuItem16
		'
		Me.MenuItem16.Index = 12
		Me.MenuItem16.Text = "-"
		'
		'ctmtb1Help
		'
		Me.ctmtb1Help.Index = 13
		Me.ctmtb1Help.Text = "Show help on this"
		'
		'ImageList1
		'
		Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
		'
		'prg1
		'
		Me.prg1.ContextMenu = Me.ctmHelpOnly
		Me.prg1.Location = New System.Drawing.Point(0, 360)
		Me.prg1.Maximum = 1000
		Me.prg1.Name = "prg1"
		Me.prg1.Size = New System.Drawing.Size(416, 16)
		Me.prg1.TabIndex = 13
		'
		'ctmHelpOnly
		'
		Me.ctmHelpOnly.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHelpOnlyHelp})
		'
		'ctmHelpOnlyHelp
		'
		Me.ctmHelpOnlyHelp.Index = 0
		Me.ctmHelpOnlyHelp.Text = "Show help on this"
		'
		'sb1
		'
		Me.sb1.ContextMenu = Me.ctmsb1
		Me.sb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.sb1.Location = New System.Drawing.Point(0, 380)
		Me.sb1.Name = "sb1"
		Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpItems, Me.sbpDuration, Me.sbpProgress, Me.sbpAvailable})
		Me.sb1.ShowPanels = true
		Me.sb1.Size = New System.Drawing.Size(416, 22)
		Me.sb1.SizingGrip = false
		Me.sb1.TabIndex = 12
		'
		'sbpItems
		'
		Me.sbpItems.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.sbpItems.Icon = CType(resources.GetObject("sbpItems.Icon"),System.Drawing.Icon)
		Me.sbpItems.ToolTipText = "Media in Query list"
		Me.sbpItems.Width = 128
		'
		'sbpDuration
		'
		Me.sbpDuration.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.sbpDuration.Icon = CType(resources.GetObject("sbpDuration.Icon"),System.Drawing.Icon)
		Me.sbpDuration.ToolTipText = "Selected duration"
		Me.sbpDuration.Width = 128
		'
		'sbpProgress
		'
		Me.sbpProgress.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
		Me.sbpProgress.Icon = CType(resources.GetObject("sbpProgress.Icon"),System.Drawing.Icon)
		Me.sbpProgress.ToolTipText = "Progress of Query"
		Me.sbpProgress.Width = 31
		'
		'sbpAvailable
		'
		Me.sbpAvailable.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.sbpAvailable.Icon = CType(resources.GetObject("sbpAvailable.Icon"),System.Drawing.Icon)
		Me.sbpAvailable.ToolTipText = "Total media files"
		Me.sbpAvailable.Width = 128
		'
		'tpRecentSearchText
		'
		Me.tpRecentSearchText.Controls.Add(Me.lvwRecent)
		Me.tpRecentSearchText.ImageIndex = 10
		Me.tpRecentSearchText.Location = New System.Drawing.Point(4, 26)
		Me.tpRecentSearchText.Name = "tpRecentSearchText"
		Me.tpRecentSearchText.Size = New System.Drawing.Size(416, 402)
		Me.tpRecentSearchText.TabIndex = 2
		Me.tpRecentSearchText.Text = "Recent search text"
		'
		'lvwRecent
		'
		Me.lvwRecent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
		Me.lvwRecent.ContextMenu = Me.ctmRecent
		Me.lvwRecent.FullRowSelect = true
		Me.lvwRecent.Location = New System.Drawing.Point(8, 8)
		Me.lvwRecent.MultiSelect = false
		Me.lvwRecent.Name = "lvwRecent"
		Me.lvwRecent.Size = New System.Drawing.Size(400, 384)
		Me.lvwRecent.TabIndex = 0
		Me.lvwRecent.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Search text"
		'
		'ctmRecent
		'
		Me.ctmRecent.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmRecentSearch, Me.MenuItem30, Me.ctmRecentClear, Me.MenuItem28, Me.ctmRecentFontSize, Me.ctmRecentFontBold, Me.MenuItem45, Me.ctmRecentHelp})
		'
		'ctmRecentSearch
		'
		Me.ctmRecentSearch.Index = 0
		Me.ctmRecentSearch.Text = "Search with selected search text (or double-click)"
		'
		'MenuItem30
		'
		Me.MenuItem30.Index = 1
		Me.MenuItem30.Text = "-"
		'
		'ctmRecentClear
		'
		Me.ctmRecentClear.Index = 2
		Me.ctmRecentClear.Text = "Clear"
		'
		'MenuItem28
		'
		Me.MenuItem28.Index = 3
		Me.MenuItem28.Text = "-"
		'
		'ctmRecentFontSize
		'
		Me.ctmRecentFontSize.Index = 4
		Me.ctmRecentFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmRecentFontSizeIncrease, Me.ctmRecentFontSizeDecrease, Me.MenuItem14, Me.ctmRecentFontSizeDefault})
		Me.ctmRecentFontSize.Text = "Font size"
		'
		'ctmRecentFontSizeIncrease
		'
		Me.ctmRecentFontSizeIncrease.Index = 0
		Me.ctmRecentFontSizeIncrease.Text = "Increase"
		'
		'ctmRecentFontSizeDecrease
		'
		Me.ctmRecentFontSizeDecrease.Index = 1
		Me.ctmRecentFontSizeDecrease.Text = "Decrease"
		'
		'MenuItem14
		'
		Me.MenuItem14.Index = 2
		Me.MenuItem14.Text = "-"
		'
		'ctmRecentFontSizeDefault
		'
		Me.ctmRecentFontSizeDefault.Index = 3
		Me.ctmRecentFontSizeDefault.Text = "Default"
		'
		'ctmRecentFontBold
		'
		Me.ctmRecentFontBold.Index = 5
		Me.ctmRecentFontBold.Text = "Font bold"
		'
		'MenuItem45
		'
		Me.MenuItem45.Index = 6
		Me.MenuItem45.Text = "-"
		'
		'ctmRecentHelp
		'
		Me.ctmRecentHelp.Index = 7
		Me.ctmRecentHelp.Text = "Show help on this"
		'
		'tpSettings
		'
		Me.tpSettings.Controls.Add(Me.tabSettings)
		Me.tpSettings.ImageIndex = 8
		Me.tpSettings.Location = New System.Drawing.Point(4, 26)
		Me.tpSettings.Name = "tpSettings"
		Me.tpSettings.Size = New System.Drawing.Size(416, 402)
		Me.tpSettings.TabIndex = 3
		Me.tpSettings.Text = "Settings"
		'
		'tabSettings
		'
		Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
		Me.tabSettings.Controls.Add(Me.tpKeyboard)
		Me.tabSettings.Controls.Add(Me.tpDatabase)
		Me.tabSettings.Controls.Add(Me.tpDisplay)
		Me.tabSettings.Controls.Add(Me.tbErrorCorrection)
		Me.tabSettings.HotTrack = true
		Me.tabSettings.ImageList = Me.ImageList1
		Me.tabSettings.Location = New System.Drawing.Point(8, 8)
		Me.tabSettings.Name = "tabSettings"
		Me.tabSettings.SelectedIndex = 0
		Me.tabSettings.Size = New System.Drawing.Size(400, 392)
		Me.tabSettings.TabIndex = 0
		'
		'tpKeyboard
		'
		Me.tpKeyboard.Controls.Add(Me.gbKeyboard)
		Me.tpKeyboard.ImageIndex = 11
		Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
		Me.tpKeyboard.Name = "tpKeyboard"
		Me.tpKeyboard.Size = New System.Drawing.Size(392, 362)
		Me.tpKeyboard.TabIndex = 0
		Me.tpKeyboard.Text = "Keyboard"
		'
		'gbKeyboard
		'
		Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
		Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
		Me.gbKeyboard.Name = "gbKeyboard"
		Me.gbKeyboard.Size = New System.Drawing.Size(376, 344)
		Me.gbKeyboard.TabIndex = 3
		Me.gbKeyboard.TabStop = false
		Me.gbKeyboard.Text = "Keyboard"
		'
		'chkActiveAssignments
		'
		Me.chkActiveAssignments.Location = New System.Drawing.Point(16, 24)
		Me.chkActiveAssignments.Name = "chkActiveAssignments"
		Me.chkActiveAssignments.Size = New System.Drawing.Size(344, 48)
		Me.chkActiveAssignments.TabIndex = 2
		Me.chkActiveAssignments.Text = "If the key press relating to this Query Window has been assigned more than once, "& _ 
    "only accept it if this Query Window is active"
		'
		'tpDatabase
		'
		Me.tpDatabase.Controls.Add(Me.gbDatabase)
		Me.tpDatabase.ImageIndex = 13
		Me.tpDatabase.Location = New System.Drawing.Point(4, 26)
		Me.tpDatabase.Name = "tpDatabase"
		Me.tpDatabase.Size = New System.Drawing.Size(392, 362)
		Me.tpDatabase.TabIndex = 2
		Me.tpDatabase.Text = "Database"
		'
		'gbDatabase
		'
		Me.gbDatabase.Controls.Add(Me.chkPopulateOtherDBFields)
		Me.gbDatabase.Location = New System.Drawing.Point(8, 8)
		Me.gbDatabase.Name = "gbDatabase"
		Me.gbDatabase.Size = New System.Drawing.Size(376, 344)
		Me.gbDatabase.TabIndex = 5
		Me.gbDatabase.TabStop = false
		Me.gbDatabase.Text = "Database"
		'
		'chkPopulateOtherDBFields
		'
		Me.chkPopulateOtherDBFields.Location = New System.Drawing.Point(16, 24)
		Me.chkPopulateOtherDBFields.Name = "chkPopulateOtherDBFields"
		Me.chkPopulateOtherDBFields.Size = New System.Drawing.Size(344, 24)
		Me.chkPopulateOtherDBFields.TabIndex = 6
		Me.chkPopulateOtherDBFields.Text = "Populate database fields"
		'
		'tpDisplay
		'
		Me.tpDisplay.Controls.Add(Me.gbDisplay)
		Me.tpDisplay.ImageIndex = 12
		Me.tpDisplay.Location = New System.Drawing.Point(4, 26)
		Me.tpDisplay.Name = "tpDisplay"
		Me.tpDisplay.Size = New System.Drawing.Size(392, 362)
		Me.tpDisplay.TabIndex = 1
		Me.tpDisplay.Text = "Display"
		'
		'gbDisplay
		'
		Me.gbDisplay.Controls.Add(Me.chkShowStatusBar)
		Me.gbDisplay.Controls.Add(Me.chkShowToolBar)
		Me.gbDisplay.Location = New System.Drawing.Point(8, 8)
		Me.gbDisplay.Name = "gbDisplay"
		Me.gbDisplay.Size = New System.Drawing.Size(376, 344)
		Me.gbDisplay.TabIndex = 4
		Me.gbDisplay.TabStop = false
		Me.gbDisplay.Text = "Display"
		'
		'chkShowStatusBar
		'
		Me.chkShowStatusBar.Location = New System.Drawing.Point(16, 48)
		Me.chkShowStatusBar.Name = "chkShowStatusBar"
		Me.chkShowStatusBar.Size = New System.Drawing.Size(344, 24)
		Me.chkShowStatusBar.TabIndex = 4
		Me.chkShowStatusBar.Text = "Show status bar"
		'
		'chkShowToolBar
		'
		Me.chkShowToolBar.Location = New System.Drawing.Point(16, 24)
		Me.chkShowToolBar.Name = "chkShowToolBar"
		Me.chkShowToolBar.Size = New System.Drawing.Size(344, 24)
		Me.chkShowToolBar.TabIndex = 3
		Me.chkShowToolBar.Text = "Show tool bar"
		'
		'tbErrorCorrection
		'
		Me.tbErrorCorrection.Controls.Add(Me.gbErrorCorrection)
		Me.tbErrorCorrection.ImageIndex = 14
		Me.tbErrorCorrection.Location = New System.Drawing.Point(4, 26)
		Me.tbErrorCorrection.Name = "tbErrorCorrection"
		Me.tbErrorCorrection.Size = New System.Drawing.Size(392, 362)
		Me.tbErrorCorrection.TabIndex = 3
		Me.tbErrorCorrection.Text = "Error correction & guidance"
		'
		'gbErrorCorrection
		'
		Me.gbErrorCorrection.Controls.Add(Me.cmbPlayedInSession)
		Me.gbErrorCorrection.Controls.Add(Me.cmbPreviouslyPlayed)
		Me.gbErrorCorrection.Location = New System.Drawing.Point(8, 8)
		Me.gbErrorCorrection.Name = "gbErrorCorrection"
		Me.gbErrorCorrection.Size = New System.Drawing.Size(376, 344)
		Me.gbErrorCorrection.TabIndex = 0
		Me.gbErrorCorrection.TabStop = false
		Me.gbErrorCorrection.Text = "Error correction and guidance"
		'
		'cmbPlayedInSession
		'
		Me.cmbPlayedInSession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPlayedInSession.Items.AddRange(New Object() {"Ignore media played in current session", "Highlight media played in current session in yellow"})
		Me.cmbPlayedInSession.Location = New System.Drawing.Point(16, 56)
		Me.cmbPlayedInSession.Name = "cmbPlayedInSession"
		Me.cmbPlayedInSession.Size = New System.Drawing.Size(352, 22)
		Me.cmbPlayedInSession.TabIndex = 1
		'
		'cmbPreviouslyPlayed
		'
		Me.cmbPreviouslyPlayed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPreviouslyPlayed.Items.AddRange(New Object() {"Ignore previously played media", "Highlight previously played media in purple", "Highlight previously played media in purple & select"})
		Me.cmbPreviouslyPlayed.Location = New System.Drawing.Point(16, 24)
		Me.cmbPreviouslyPlayed.Name = "cmbPreviouslyPlayed"
		Me.cmbPreviouslyPlayed.Size = New System.Drawing.Size(352, 22)
		Me.cmbPreviouslyPlayed.TabIndex = 0
		'
		'Media1
		'
		Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"),AudioDjStudio.FaderObject)
		Me.Media1.Location = New System.Drawing.Point(0, 48)
		Me.Media1.Name = "Media1"
		Me.Media1.Size = New System.Drawing.Size(48, 48)
		Me.Media1.TabIndex = 10
		'
		'tmrSecond
		'
		Me.tmrSecond.Interval = 1000
		'
		'frmQuery
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(432, 446)
		Me.ContextMenu = Me.ctmQuery
		Me.Controls.Add(Me.Media1)
		Me.Controls.Add(Me.tc1)
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.KeyPreview = true
		Me.Name = "frmQuery"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.tpMedia.ResumeLayout(false)
		Me.gbFileTypes.ResumeLayout(false)
		CType(Me.sbpLocationCount,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.sbpFileTypeCount,System.ComponentModel.ISupportInitialize).EndInit
		Me.tc1.ResumeLayout(false)
		Me.tpQuery.ResumeLayout(false)
		CType(Me.sbpItems,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.sbpDuration,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.sbpProgress,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.sbpAvailable,System.ComponentModel.ISupportInitialize).EndInit
		Me.tpRecentSearchText.ResumeLayout(false)
		Me.tpSettings.ResumeLayout(false)
		Me.tabSettings.ResumeLayout(false)
		Me.tpKeyboard.ResumeLayout(false)
		Me.gbKeyboard.ResumeLayout(false)
		Me.tpDatabase.ResumeLayout(false)
		Me.gbDatabase.ResumeLayout(false)
		Me.tpDisplay.ResumeLayout(false)
		Me.gbDisplay.ResumeLayout(false)
		Me.tbErrorCorrection.ResumeLayout(false)
		Me.gbErrorCorrection.ResumeLayout(false)
		Me.ResumeLayout(false)

End Sub

End Class
