Option Strict Off
Option Explicit On

Partial Public Class frmUserControl
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserControl))
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpTotalUsers = New System.Windows.Forms.StatusBarPanel
        Me.cmbUser = New System.Windows.Forms.ComboBox
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tabPageManagement = New System.Windows.Forms.TabPage
        Me.gbEnhanced = New System.Windows.Forms.GroupBox
        Me.chkTypeUsername = New System.Windows.Forms.CheckBox
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbNewUser = New System.Windows.Forms.ToolBarButton
        Me.tbbResetPassword = New System.Windows.Forms.ToolBarButton
        Me.tbbRenameUser = New System.Windows.Forms.ToolBarButton
        Me.tbbDeleteUser = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbUser = New System.Windows.Forms.GroupBox
        Me.chkUserControlNotReq = New System.Windows.Forms.CheckBox
        Me.gbCreate = New System.Windows.Forms.GroupBox
        Me.txtNewUser = New System.Windows.Forms.TextBox
        Me.txtOldPassword = New System.Windows.Forms.TextBox
        Me.txtPassword1 = New System.Windows.Forms.TextBox
        Me.txtPassword2 = New System.Windows.Forms.TextBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tabPageAccess = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabPageSettings = New System.Windows.Forms.TabPage
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.chkSettingsUserControl = New System.Windows.Forms.CheckBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.chkSettingsPreferences = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tabPageSamplePlayers = New System.Windows.Forms.TabPage
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayersFontSize = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersClose = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersNew = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersResize = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersCreateCopy = New System.Windows.Forms.CheckBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayerChangeSampleIDKeys = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerChangeColumnIDKeys = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersColumnSelection = New System.Windows.Forms.CheckBox
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayersVUMeters = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersProgressText = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersDefaultName = New System.Windows.Forms.CheckBox
        Me.chkSamplesSettingsTab = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersChangeDurationMode = New System.Windows.Forms.CheckBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkSamplesPlayMode = New System.Windows.Forms.CheckBox
        Me.chkSamplesStop = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerPlaySamples = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersLocateMissingMedia = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerChangeOutPutDevice = New System.Windows.Forms.CheckBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayerTBWrap = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerTBHide = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerTBText = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerTBButtons = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerTBKeys = New System.Windows.Forms.CheckBox
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayerRemoveBank = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerAddBank = New System.Windows.Forms.CheckBox
        Me.chkSamplesChangeBank = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerRenameBank = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayerChangeBankSize = New System.Windows.Forms.CheckBox
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkSamplePlayerAddSamples = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersManualLoad = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersRenameSamples = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersSampleSelection = New System.Windows.Forms.CheckBox
        Me.chkSamplePlayersClearSamples = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tabPageMain = New System.Windows.Forms.TabPage
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkMainResize = New System.Windows.Forms.CheckBox
        Me.chkMainClose = New System.Windows.Forms.CheckBox
        Me.chkMainTray = New System.Windows.Forms.CheckBox
        Me.chkMainStyle = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.chkMainBorder = New System.Windows.Forms.CheckBox
        Me.chkMainShowHideStatusBars = New System.Windows.Forms.CheckBox
        Me.chkMainDateTime = New System.Windows.Forms.CheckBox
        Me.chkMainDequeue = New System.Windows.Forms.CheckBox
        Me.chkMainInfo = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.chkMainOnAir = New System.Windows.Forms.CheckBox
        Me.chkMainTalkOver = New System.Windows.Forms.CheckBox
        Me.chkMainLinkAllPlayers = New System.Windows.Forms.CheckBox
        Me.chkMainReLinkPlayers = New System.Windows.Forms.CheckBox
        Me.chkMainLock = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.chkMainTBHide = New System.Windows.Forms.CheckBox
        Me.chkMainTBButtons = New System.Windows.Forms.CheckBox
        Me.chkMainTBMode = New System.Windows.Forms.CheckBox
        Me.chkMainTBWrap = New System.Windows.Forms.CheckBox
        Me.chkMainTBKey = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.chkMainWebsite = New System.Windows.Forms.CheckBox
        Me.chkMainUpdates = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tabPagePlayers = New System.Windows.Forms.TabPage
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.chkPlayersStyle = New System.Windows.Forms.CheckBox
        Me.chkPlayersNew = New System.Windows.Forms.CheckBox
        Me.chkPlayersClose = New System.Windows.Forms.CheckBox
        Me.chkPlayersResize = New System.Windows.Forms.CheckBox
        Me.chkPlayersCreateCopy = New System.Windows.Forms.CheckBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.chkPlayersTimeDisplayMode = New System.Windows.Forms.CheckBox
        Me.chkPlayerChangeFileDisplayText = New System.Windows.Forms.CheckBox
        Me.chkPlayerChangeLinkPlayer = New System.Windows.Forms.CheckBox
        Me.chkPlayerChangeMixer = New System.Windows.Forms.CheckBox
        Me.chkPlayerChangeSource = New System.Windows.Forms.CheckBox
        Me.chkPlayerViewSettings = New System.Windows.Forms.CheckBox
        Me.chkPlayerHideStatusBars = New System.Windows.Forms.CheckBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.chkPlayerCopyMove = New System.Windows.Forms.CheckBox
        Me.chkPlayerRepeat = New System.Windows.Forms.CheckBox
        Me.chkPlayerManualLoad = New System.Windows.Forms.CheckBox
        Me.chkPlayerZero = New System.Windows.Forms.CheckBox
        Me.chkPlayerPlayPause = New System.Windows.Forms.CheckBox
        Me.chkPlayerEject = New System.Windows.Forms.CheckBox
        Me.chkPlayerOutputDevice = New System.Windows.Forms.CheckBox
        Me.chkPlayersPitch = New System.Windows.Forms.CheckBox
        Me.chkPlayersRate = New System.Windows.Forms.CheckBox
        Me.chkPlayersTempo = New System.Windows.Forms.CheckBox
        Me.chkPlayerFF = New System.Windows.Forms.CheckBox
        Me.chkPlayerChangeVolume = New System.Windows.Forms.CheckBox
        Me.chkPlayerRewind = New System.Windows.Forms.CheckBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.chkPlayerHideToolBar = New System.Windows.Forms.CheckBox
        Me.chkPlayersTBWrap = New System.Windows.Forms.CheckBox
        Me.chkPlayersTBText = New System.Windows.Forms.CheckBox
        Me.chkPlayersTBButtons = New System.Windows.Forms.CheckBox
        Me.chkPlayersTBKeys = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tabPagePlaylists = New System.Windows.Forms.TabPage
        Me.TabControl6 = New System.Windows.Forms.TabControl
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsStyle = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsNew = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsClose = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsResize = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsCopy = New System.Windows.Forms.CheckBox
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsLoad = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsSave = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsRenameFiles = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsLocate = New System.Windows.Forms.CheckBox
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsRefreshFields = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsMove = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsRemove = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsClear = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsShuffle = New System.Windows.Forms.CheckBox
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsAdvance = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsSettings = New System.Windows.Forms.CheckBox
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsTBWrap = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsTBHide = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsTBText = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsTBButtons = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsTBKeys = New System.Windows.Forms.CheckBox
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.chkPlaylistsDuration = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsPlaylistTime = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsSelect = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsMediaStructure = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsReset = New System.Windows.Forms.CheckBox
        Me.chkPlaylistsRenamePlaylist = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tabPageQueries = New System.Windows.Forms.TabPage
        Me.TabControl7 = New System.Windows.Forms.TabControl
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.chkQueriesStyle = New System.Windows.Forms.CheckBox
        Me.chkQueriesOpen = New System.Windows.Forms.CheckBox
        Me.chkQueriesClose = New System.Windows.Forms.CheckBox
        Me.chkQueriesResize = New System.Windows.Forms.CheckBox
        Me.chkQueriesCopy = New System.Windows.Forms.CheckBox
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkQueriesEditText = New System.Windows.Forms.CheckBox
        Me.chkQueriesRunSearch = New System.Windows.Forms.CheckBox
        Me.chkQueriesSearchMode = New System.Windows.Forms.CheckBox
        Me.chkQueriesSearchInMode = New System.Windows.Forms.CheckBox
        Me.chkQueriesSearchFromMemory = New System.Windows.Forms.CheckBox
        Me.chkQueriesChangeFilter = New System.Windows.Forms.CheckBox
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.chkQueriesAddToPlaylist = New System.Windows.Forms.CheckBox
        Me.chkQueriesAddMode = New System.Windows.Forms.CheckBox
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.chkQueriesSelect = New System.Windows.Forms.CheckBox
        Me.chkQueriesRefreshFields = New System.Windows.Forms.CheckBox
        Me.chkQueriesClearList = New System.Windows.Forms.CheckBox
        Me.chkQueriesListTimeStyle = New System.Windows.Forms.CheckBox
        Me.chkQueriesSortOrder = New System.Windows.Forms.CheckBox
        Me.chkQueriesFileStructure = New System.Windows.Forms.CheckBox
        Me.chkQueriesViewRecent = New System.Windows.Forms.CheckBox
        Me.chkQueriesSettings = New System.Windows.Forms.CheckBox
        Me.chkQueriesViewMedia = New System.Windows.Forms.CheckBox
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.chkQueriesTbHide = New System.Windows.Forms.CheckBox
        Me.chkQueriesTBButtons = New System.Windows.Forms.CheckBox
        Me.chkQueriesTBWrap = New System.Windows.Forms.CheckBox
        Me.chkQueriesTBText = New System.Windows.Forms.CheckBox
        Me.chkQueriesTBKeys = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tabPageMixers = New System.Windows.Forms.TabPage
        Me.TabControl8 = New System.Windows.Forms.TabControl
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.chkMixersStyle = New System.Windows.Forms.CheckBox
        Me.chkMixersOpen = New System.Windows.Forms.CheckBox
        Me.chkMixersClose = New System.Windows.Forms.CheckBox
        Me.chkMixersResize = New System.Windows.Forms.CheckBox
        Me.chkMixersCopy = New System.Windows.Forms.CheckBox
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.chkMixersLoadCommon = New System.Windows.Forms.CheckBox
        Me.chkMixersLoadPreset = New System.Windows.Forms.CheckBox
        Me.chkMixersSavePreset = New System.Windows.Forms.CheckBox
        Me.chkMixersRename = New System.Windows.Forms.CheckBox
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.chkMixersPrefade = New System.Windows.Forms.CheckBox
        Me.chkMixersMix = New System.Windows.Forms.CheckBox
        Me.chkMixersPreview = New System.Windows.Forms.CheckBox
        Me.chkMixersAutoMix = New System.Windows.Forms.CheckBox
        Me.chkMixersManual = New System.Windows.Forms.CheckBox
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.chkMixersLegend = New System.Windows.Forms.CheckBox
        Me.chkMixersSettings = New System.Windows.Forms.CheckBox
        Me.TabPage32 = New System.Windows.Forms.TabPage
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.chkMixersTBWrap = New System.Windows.Forms.CheckBox
        Me.chkMixersTBHide = New System.Windows.Forms.CheckBox
        Me.chkMixersTBText = New System.Windows.Forms.CheckBox
        Me.chkMixersTBButtons = New System.Windows.Forms.CheckBox
        Me.chkMixersTBKeys = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tabPageFilters = New System.Windows.Forms.TabPage
        Me.TabControl9 = New System.Windows.Forms.TabControl
        Me.TabPage33 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.chkFiltersStyle = New System.Windows.Forms.CheckBox
        Me.chkFiltersNew = New System.Windows.Forms.CheckBox
        Me.chkFiltersClose = New System.Windows.Forms.CheckBox
        Me.chkFiltersResize = New System.Windows.Forms.CheckBox
        Me.chkFiltersCopy = New System.Windows.Forms.CheckBox
        Me.TabPage34 = New System.Windows.Forms.TabPage
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.chkFiltersText = New System.Windows.Forms.CheckBox
        Me.chkFiltersCriteria = New System.Windows.Forms.CheckBox
        Me.chkFiltersField = New System.Windows.Forms.CheckBox
        Me.chkFiltersUse = New System.Windows.Forms.CheckBox
        Me.chkFiltersColumn = New System.Windows.Forms.CheckBox
        Me.chkFiltersRow = New System.Windows.Forms.CheckBox
        Me.chkFiltersSave = New System.Windows.Forms.CheckBox
        Me.chkFiltersLoad = New System.Windows.Forms.CheckBox
        Me.chkFiltersSettings = New System.Windows.Forms.CheckBox
        Me.TabPage35 = New System.Windows.Forms.TabPage
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.chkFiltersTBWrap = New System.Windows.Forms.CheckBox
        Me.chkFiltersTBHide = New System.Windows.Forms.CheckBox
        Me.chkFiltersTBText = New System.Windows.Forms.CheckBox
        Me.chkFiltersTBButtons = New System.Windows.Forms.CheckBox
        Me.chkFiltersTBKeys = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tabPageHistoryReporter = New System.Windows.Forms.TabPage
        Me.TabControl10 = New System.Windows.Forms.TabControl
        Me.TabPage36 = New System.Windows.Forms.TabPage
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.chkHistorySelect = New System.Windows.Forms.CheckBox
        Me.chkHistoryFile = New System.Windows.Forms.CheckBox
        Me.chkHistoryOpen = New System.Windows.Forms.CheckBox
        Me.TabPage37 = New System.Windows.Forms.TabPage
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.chkHistoryTime = New System.Windows.Forms.CheckBox
        Me.chkHistoryOutput = New System.Windows.Forms.CheckBox
        Me.chkHistoryUser = New System.Windows.Forms.CheckBox
        Me.chkHistoryMedia = New System.Windows.Forms.CheckBox
        Me.chkHistoryAir = New System.Windows.Forms.CheckBox
        Me.chkHistoryDate = New System.Windows.Forms.CheckBox
        Me.TabPage38 = New System.Windows.Forms.TabPage
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.chkHistoryUpdate = New System.Windows.Forms.CheckBox
        Me.chkHistoryResults = New System.Windows.Forms.CheckBox
        Me.chkHistoryDuplicates = New System.Windows.Forms.CheckBox
        Me.chkHistoryCopy = New System.Windows.Forms.CheckBox
        Me.chkHistoryPopulate = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.tabPageMediaInfo = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage39 = New System.Windows.Forms.TabPage
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.chkMediaOpen = New System.Windows.Forms.CheckBox
        Me.TabPage40 = New System.Windows.Forms.TabPage
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.chkMediaPreviousNext = New System.Windows.Forms.CheckBox
        Me.chkMediaSave = New System.Windows.Forms.CheckBox
        Me.chkMediaClear = New System.Windows.Forms.CheckBox
        Me.chkMediaAdd = New System.Windows.Forms.CheckBox
        Me.chkMediaEditAdditional = New System.Windows.Forms.CheckBox
        Me.chkMediaEditApplication = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmbConfig = New System.Windows.Forms.ComboBox
        Me.ctmUserConfig = New System.Windows.Forms.ContextMenu
        Me.ctmUserConfigCreate = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.sbpTotalUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tabPageManagement.SuspendLayout()
        Me.gbEnhanced.SuspendLayout()
        Me.gbUser.SuspendLayout()
        Me.gbCreate.SuspendLayout()
        Me.tabPageAccess.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabPageSettings.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.tabPageSamplePlayers.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tabPageMain.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.tabPagePlayers.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.tabPagePlaylists.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.tabPageQueries.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.tabPageMixers.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.TabPage32.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.tabPageFilters.SuspendLayout()
        Me.TabControl9.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.tabPageHistoryReporter.SuspendLayout()
        Me.TabControl10.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.TabPage38.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.tabPageMediaInfo.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage39.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.TabPage40.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.SuspendLayout()
        '
        'sb1
        '
        Me.sb1.Location = New System.Drawing.Point(0, 538)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpTotalUsers})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(714, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 0
        '
        'sbpTotalUsers
        '
        Me.sbpTotalUsers.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTotalUsers.Icon = CType(resources.GetObject("sbpTotalUsers.Icon"), System.Drawing.Icon)
        Me.sbpTotalUsers.Width = 714
        '
        'cmbUser
        '
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUser.Location = New System.Drawing.Point(552, 8)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(152, 26)
        Me.cmbUser.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmbUser, "Selected user")
        '
        'tabMain
        '
        Me.tabMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabMain.Controls.Add(Me.tabPageManagement)
        Me.tabMain.Controls.Add(Me.tabPageAccess)
        Me.tabMain.HotTrack = True
        Me.tabMain.ImageList = Me.ImageList1
        Me.tabMain.Location = New System.Drawing.Point(8, 16)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(704, 520)
        Me.tabMain.TabIndex = 8
        '
        'tabPageManagement
        '
        Me.tabPageManagement.Controls.Add(Me.gbEnhanced)
        Me.tabPageManagement.Controls.Add(Me.tb1)
        Me.tabPageManagement.Controls.Add(Me.gbUser)
        Me.tabPageManagement.Controls.Add(Me.gbCreate)
        Me.tabPageManagement.ImageIndex = 13
        Me.tabPageManagement.Location = New System.Drawing.Point(4, 26)
        Me.tabPageManagement.Name = "tabPageManagement"
        Me.tabPageManagement.Size = New System.Drawing.Size(696, 490)
        Me.tabPageManagement.TabIndex = 0
        Me.tabPageManagement.Text = "Management"
        '
        'gbEnhanced
        '
        Me.gbEnhanced.Controls.Add(Me.chkTypeUsername)
        Me.gbEnhanced.Location = New System.Drawing.Point(16, 296)
        Me.gbEnhanced.Name = "gbEnhanced"
        Me.gbEnhanced.Size = New System.Drawing.Size(672, 72)
        Me.gbEnhanced.TabIndex = 9
        Me.gbEnhanced.TabStop = False
        Me.gbEnhanced.Text = "Enhanced security"
        '
        'chkTypeUsername
        '
        Me.chkTypeUsername.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkTypeUsername.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTypeUsername.Location = New System.Drawing.Point(24, 32)
        Me.chkTypeUsername.Name = "chkTypeUsername"
        Me.chkTypeUsername.Size = New System.Drawing.Size(288, 16)
        Me.chkTypeUsername.TabIndex = 8
        Me.chkTypeUsername.Text = "Users must type their username when logging on"
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbNewUser, Me.tbbResetPassword, Me.tbbRenameUser, Me.tbbDeleteUser})
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(696, 43)
        Me.tb1.TabIndex = 8
        Me.tb1.Wrappable = False
        '
        'tbbNewUser
        '
        Me.tbbNewUser.ImageIndex = 0
        Me.tbbNewUser.Text = "New user"
        Me.tbbNewUser.ToolTipText = "Create a new user"
        '
        'tbbResetPassword
        '
        Me.tbbResetPassword.ImageIndex = 1
        Me.tbbResetPassword.Text = "Reset user password"
        Me.tbbResetPassword.ToolTipText = "Reset a user password"
        '
        'tbbRenameUser
        '
        Me.tbbRenameUser.ImageIndex = 2
        Me.tbbRenameUser.Text = "Rename user"
        Me.tbbRenameUser.ToolTipText = "Rename a user"
        '
        'tbbDeleteUser
        '
        Me.tbbDeleteUser.ImageIndex = 3
        Me.tbbDeleteUser.Text = "Delete user"
        Me.tbbDeleteUser.ToolTipText = "Delete a user"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'gbUser
        '
        Me.gbUser.Controls.Add(Me.chkUserControlNotReq)
        Me.gbUser.Location = New System.Drawing.Point(16, 216)
        Me.gbUser.Name = "gbUser"
        Me.gbUser.Size = New System.Drawing.Size(672, 72)
        Me.gbUser.TabIndex = 7
        Me.gbUser.TabStop = False
        Me.gbUser.Text = "User control"
        '
        'chkUserControlNotReq
        '
        Me.chkUserControlNotReq.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkUserControlNotReq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUserControlNotReq.Location = New System.Drawing.Point(24, 32)
        Me.chkUserControlNotReq.Name = "chkUserControlNotReq"
        Me.chkUserControlNotReq.Size = New System.Drawing.Size(256, 16)
        Me.chkUserControlNotReq.TabIndex = 7
        Me.chkUserControlNotReq.Text = "User control is not required on this machine"
        '
        'gbCreate
        '
        Me.gbCreate.Controls.Add(Me.txtNewUser)
        Me.gbCreate.Controls.Add(Me.txtOldPassword)
        Me.gbCreate.Controls.Add(Me.txtPassword1)
        Me.gbCreate.Controls.Add(Me.txtPassword2)
        Me.gbCreate.Controls.Add(Me.PictureBox4)
        Me.gbCreate.Controls.Add(Me.Label4)
        Me.gbCreate.Controls.Add(Me.Label3)
        Me.gbCreate.Controls.Add(Me.Label2)
        Me.gbCreate.Controls.Add(Me.Label1)
        Me.gbCreate.Controls.Add(Me.PictureBox3)
        Me.gbCreate.Controls.Add(Me.PictureBox2)
        Me.gbCreate.Controls.Add(Me.PictureBox1)
        Me.gbCreate.Location = New System.Drawing.Point(16, 48)
        Me.gbCreate.Name = "gbCreate"
        Me.gbCreate.Size = New System.Drawing.Size(672, 160)
        Me.gbCreate.TabIndex = 3
        Me.gbCreate.TabStop = False
        Me.gbCreate.Text = "Create user / rename user / reset user password"
        '
        'txtNewUser
        '
        Me.txtNewUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewUser.Location = New System.Drawing.Point(40, 24)
        Me.txtNewUser.Name = "txtNewUser"
        Me.txtNewUser.Size = New System.Drawing.Size(216, 26)
        Me.txtNewUser.TabIndex = 3
        Me.txtNewUser.Text = ""
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOldPassword.Location = New System.Drawing.Point(40, 56)
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.Size = New System.Drawing.Size(216, 26)
        Me.txtOldPassword.TabIndex = 16
        Me.txtOldPassword.Text = ""
        '
        'txtPassword1
        '
        Me.txtPassword1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword1.Location = New System.Drawing.Point(40, 88)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(216, 26)
        Me.txtPassword1.TabIndex = 8
        Me.txtPassword1.Text = ""
        '
        'txtPassword2
        '
        Me.txtPassword2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2.Location = New System.Drawing.Point(40, 120)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(216, 26)
        Me.txtPassword2.TabIndex = 9
        Me.txtPassword2.Text = ""
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(16, 60)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(264, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 24)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Old password (admin only)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(264, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 24)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Confirm password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 24)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(264, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "User name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(16, 124)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 92)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'tabPageAccess
        '
        Me.tabPageAccess.Controls.Add(Me.TabControl1)
        Me.tabPageAccess.ImageIndex = 14
        Me.tabPageAccess.Location = New System.Drawing.Point(4, 26)
        Me.tabPageAccess.Name = "tabPageAccess"
        Me.tabPageAccess.Size = New System.Drawing.Size(696, 490)
        Me.tabPageAccess.TabIndex = 1
        Me.tabPageAccess.Text = "Individual access"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tabPageSettings)
        Me.TabControl1.Controls.Add(Me.tabPageMain)
        Me.TabControl1.Controls.Add(Me.tabPagePlayers)
        Me.TabControl1.Controls.Add(Me.tabPageSamplePlayers)
        Me.TabControl1.Controls.Add(Me.tabPagePlaylists)
        Me.TabControl1.Controls.Add(Me.tabPageQueries)
        Me.TabControl1.Controls.Add(Me.tabPageMixers)
        Me.TabControl1.Controls.Add(Me.tabPageFilters)
        Me.TabControl1.Controls.Add(Me.tabPageHistoryReporter)
        Me.TabControl1.Controls.Add(Me.tabPageMediaInfo)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(680, 480)
        Me.TabControl1.TabIndex = 3
        '
        'tabPageSettings
        '
        Me.tabPageSettings.Controls.Add(Me.GroupBox21)
        Me.tabPageSettings.Controls.Add(Me.GroupBox20)
        Me.tabPageSettings.Controls.Add(Me.Label6)
        Me.tabPageSettings.ImageIndex = 12
        Me.tabPageSettings.Location = New System.Drawing.Point(4, 51)
        Me.tabPageSettings.Name = "tabPageSettings"
        Me.tabPageSettings.Size = New System.Drawing.Size(672, 425)
        Me.tabPageSettings.TabIndex = 0
        Me.tabPageSettings.Text = "Settings and control"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.chkSettingsUserControl)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(656, 56)
        Me.GroupBox21.TabIndex = 33
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Users"
        '
        'chkSettingsUserControl
        '
        Me.chkSettingsUserControl.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkSettingsUserControl.Location = New System.Drawing.Point(16, 16)
        Me.chkSettingsUserControl.Name = "chkSettingsUserControl"
        Me.chkSettingsUserControl.Size = New System.Drawing.Size(576, 32)
        Me.chkSettingsUserControl.TabIndex = 2
        Me.chkSettingsUserControl.Text = "open this User Control window. This will allow the user to see their own settings" & _
            " but not other users' settings"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chkSettingsPreferences)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(656, 56)
        Me.GroupBox20.TabIndex = 32
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Settings"
        '
        'chkSettingsPreferences
        '
        Me.chkSettingsPreferences.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkSettingsPreferences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSettingsPreferences.Location = New System.Drawing.Point(16, 16)
        Me.chkSettingsPreferences.Name = "chkSettingsPreferences"
        Me.chkSettingsPreferences.Size = New System.Drawing.Size(256, 32)
        Me.chkSettingsPreferences.TabIndex = 3
        Me.chkSettingsPreferences.Text = "open and modify the Preferences Window"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Allow this user to :-"
        '
        'tabPageSamplePlayers
        '
        Me.tabPageSamplePlayers.Controls.Add(Me.TabControl5)
        Me.tabPageSamplePlayers.Controls.Add(Me.Label5)
        Me.tabPageSamplePlayers.ImageIndex = 7
        Me.tabPageSamplePlayers.Location = New System.Drawing.Point(4, 51)
        Me.tabPageSamplePlayers.Name = "tabPageSamplePlayers"
        Me.tabPageSamplePlayers.Size = New System.Drawing.Size(672, 425)
        Me.tabPageSamplePlayers.TabIndex = 3
        Me.tabPageSamplePlayers.Text = "Sample Players"
        '
        'TabControl5
        '
        Me.TabControl5.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl5.Controls.Add(Me.TabPage10)
        Me.TabControl5.Controls.Add(Me.TabPage15)
        Me.TabControl5.Controls.Add(Me.TabPage16)
        Me.TabControl5.Controls.Add(Me.TabPage11)
        Me.TabControl5.Controls.Add(Me.TabPage12)
        Me.TabControl5.Controls.Add(Me.TabPage13)
        Me.TabControl5.Controls.Add(Me.TabPage14)
        Me.TabControl5.HotTrack = True
        Me.TabControl5.ImageList = Me.ImageList1
        Me.TabControl5.Location = New System.Drawing.Point(8, 24)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(656, 400)
        Me.TabControl5.TabIndex = 45
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox3)
        Me.TabPage10.ImageIndex = 20
        Me.TabPage10.Location = New System.Drawing.Point(4, 26)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(648, 370)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "Windows & fonts"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkSamplePlayersFontSize)
        Me.GroupBox3.Controls.Add(Me.chkSamplePlayersClose)
        Me.GroupBox3.Controls.Add(Me.chkSamplePlayersNew)
        Me.GroupBox3.Controls.Add(Me.chkSamplePlayersResize)
        Me.GroupBox3.Controls.Add(Me.chkSamplePlayersCreateCopy)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Windows and fonts"
        '
        'chkSamplePlayersFontSize
        '
        Me.chkSamplePlayersFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkSamplePlayersFontSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSamplePlayersFontSize.Location = New System.Drawing.Point(16, 16)
        Me.chkSamplePlayersFontSize.Name = "chkSamplePlayersFontSize"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
#End Region
End Class
