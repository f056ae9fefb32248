Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctmNotifyIcon As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmNotifyIconShow As System.Windows.Forms.MenuItem
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ClockType As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ClockType12Hour As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ClockType24Hour As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Date As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1DateDayOfWeek As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1DateShowDay As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1DateShowMonth As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1DateShowYear As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Hide As System.Windows.Forms.MenuItem
    Friend WithEvents sbpAppStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpDate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpHomeTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpUser As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tmrControl As System.Windows.Forms.Timer

#Region " Windows Form Designer generated code "

    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuMainFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainFileLogOnLogOff As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainFileTray As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainFileClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainSettings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSettingsPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSettingsUserControl As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainWindow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewPlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewSamplePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewPlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewQuery As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewQueryMixer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowNewQueryFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActive As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlayer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem70 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveSamplePlayer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylistNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylistPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem84 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActivePlaylist10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQueryNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQueryPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem99 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveQuery10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem113 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveMixer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilterNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilterPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem127 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowActiveFilter10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocus As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlayer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusSamplePlayer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylistNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylistPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusPlaylist10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQueryNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQueryPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusQuery10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixerNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixerPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem53 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusMixer10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilterNext As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilterPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem56 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowFocusFilter10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem55 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowToolBars As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowToolBarsNewWindows As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBars As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsApplication As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsProcess As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsProcessAlways As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsProcessNever As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsProcessInUse As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsInfoAlways As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsInfoNever As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowStatusBarsInfoInUse As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowMinimiseAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowShowBorder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpWebsite As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpBuyNow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpActivate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents sb3 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmsb3 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb3ClearMessage As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3OpenInfoWindow As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeueOff As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue15 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue20 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue30 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3AutoDequeue60 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3Hide As System.Windows.Forms.MenuItem
    Friend WithEvents sbpInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents prgAppLoad As System.Windows.Forms.ProgressBar
    Friend WithEvents lblAppLoad As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    Friend WithEvents sb4 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmsb4 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpProcessMessage As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbbNewPlayer As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewSamplePlayer As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewPlaylist As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewQuery As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewMixer As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNewFilter As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctmNotifyIcon = New System.Windows.Forms.ContextMenu
        Me.ctmNotifyIconShow = New System.Windows.Forms.MenuItem
        Me.ctmNotifyIconLogOnLogOff = New System.Windows.Forms.MenuItem
        Me.ctmNotifyIconClose = New System.Windows.Forms.MenuItem
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.ctmsb1ClockType = New System.Windows.Forms.MenuItem
        Me.ctmsb1ClockType12Hour = New System.Windows.Forms.MenuItem
        Me.ctmsb1ClockType24Hour = New System.Windows.Forms.MenuItem
        Me.ctmsb1Date = New System.Windows.Forms.MenuItem
        Me.ctmsb1DateDayOfWeek = New System.Windows.Forms.MenuItem
        Me.ctmsb1DateShowDay = New System.Windows.Forms.MenuItem
        Me.ctmsb1DateShowMonth = New System.Windows.Forms.MenuItem
        Me.ctmsb1DateShowYear = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.sbpAppStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpTime = New System.Windows.Forms.StatusBarPanel
        Me.sbpDate = New System.Windows.Forms.StatusBarPanel
        Me.sbpHomeTime = New System.Windows.Forms.StatusBarPanel
        Me.sbpKeys = New System.Windows.Forms.StatusBarPanel
        Me.sbpPlayerLink = New System.Windows.Forms.StatusBarPanel
        Me.sbpDB = New System.Windows.Forms.StatusBarPanel
        Me.sbpMessages = New System.Windows.Forms.StatusBarPanel
        Me.sbpUser = New System.Windows.Forms.StatusBarPanel
        Me.tmrControl = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuMainFile = New System.Windows.Forms.MenuItem
        Me.mnuMainFileLogOnLogOff = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuMainLock = New System.Windows.Forms.MenuItem
        Me.mnuMainFileTray = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuMainFileClose = New System.Windows.Forms.MenuItem
        Me.mnuMainSettings = New System.Windows.Forms.MenuItem
        Me.mnuSettingsPreferences = New System.Windows.Forms.MenuItem
        Me.mnuSettingsUserControl = New System.Windows.Forms.MenuItem
        Me.mnuMainWindow = New System.Windows.Forms.MenuItem
        Me.mnuWindowNew = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewPlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewSamplePlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewPlaylist = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewQuery = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewQueryMixer = New System.Windows.Forms.MenuItem
        Me.mnuWindowNewQueryFilter = New System.Windows.Forms.MenuItem
        Me.mnuWindowActive = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlayer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem70 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveSamplePlayer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylistNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylistPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem84 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActivePlaylist10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQueryNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQueryPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem99 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveQuery10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem113 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveMixer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilterNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilterPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem127 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowActiveFilter10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocus = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlayer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusSamplePlayer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylistNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylistPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusPlaylist10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQueryNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQueryPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem45 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusQuery10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixerNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixerPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem53 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusMixer10 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilterNext = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilterPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem56 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter1 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter2 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter3 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter4 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter5 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter6 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter7 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter8 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter9 = New System.Windows.Forms.MenuItem
        Me.mnuWindowFocusFilter10 = New System.Windows.Forms.MenuItem
        Me.MenuItem55 = New System.Windows.Forms.MenuItem
        Me.mnuWindowToolBars = New System.Windows.Forms.MenuItem
        Me.mnuWindowToolBarsNewWindows = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBars = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsApplication = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsProcess = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsProcessAlways = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsProcessNever = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsProcessInUse = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsInfo = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsInfoAlways = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsInfoNever = New System.Windows.Forms.MenuItem
        Me.mnuWindowStatusBarsInfoInUse = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuWindowRestoreAll = New System.Windows.Forms.MenuItem
        Me.mnuWindowMinimiseAll = New System.Windows.Forms.MenuItem
        Me.mnuWindowCloseAll = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuWindowShowBorder = New System.Windows.Forms.MenuItem
        Me.mnuControl = New System.Windows.Forms.MenuItem
        Me.mnuControlOnAir = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.mnuControlTalk = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.mnuControlLinkAllPlayers = New System.Windows.Forms.MenuItem
        Me.mnuControlReLinkPlayers = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuToolsMediaInformation = New System.Windows.Forms.MenuItem
        Me.mnuToolsHistoryReporter = New System.Windows.Forms.MenuItem
        Me.mnuToolsHistoryImporter = New System.Windows.Forms.MenuItem
        Me.mnuToolsSequenceMaker = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpHelpTopics = New System.Windows.Forms.MenuItem
        Me.mnuHelpWebsite = New System.Windows.Forms.MenuItem
        Me.mnuHelpCheckForUpdates = New System.Windows.Forms.MenuItem
        Me.mnuHelpSep1 = New System.Windows.Forms.MenuItem
        Me.mnuHelpWhichEdition = New System.Windows.Forms.MenuItem
        Me.mnuHelpBuyNow = New System.Windows.Forms.MenuItem
        Me.mnuHelpActivate = New System.Windows.Forms.MenuItem
        Me.mnuHelpSep2 = New System.Windows.Forms.MenuItem
        Me.ctmHelpEULA = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem48 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyOnAir = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyTalkOver = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPlayer = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeySamplePlayer = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPlaylist = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyQuery = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyMixer = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyFilter = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ctmtb1LinkAllPlayers = New System.Windows.Forms.MenuItem
        Me.ctmtb1ReLinkAllPlayers = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsOnAir = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsTalkOver = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPlayer = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsSamplePlayer = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPlaylist = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsQuery = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsMixer = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsFilter = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsLinkAllPlayers = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsReLinkPlayers = New System.Windows.Forms.MenuItem
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem147 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.sb3 = New System.Windows.Forms.StatusBar
        Me.ctmsb3 = New System.Windows.Forms.ContextMenu
        Me.ctmsb3ClearMessage = New System.Windows.Forms.MenuItem
        Me.ctmsb3OpenInfoWindow = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeueOff = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue5 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue10 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue15 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue20 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue30 = New System.Windows.Forms.MenuItem
        Me.ctmsb3AutoDequeue60 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.ctmsb3Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem95 = New System.Windows.Forms.MenuItem
        Me.ctmsb3ShowHelpOnSpecific = New System.Windows.Forms.MenuItem
        Me.ctmsb3Help = New System.Windows.Forms.MenuItem
        Me.sbpInfo = New System.Windows.Forms.StatusBarPanel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rtbEULA = New System.Windows.Forms.RichTextBox
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.prgAppLoad = New System.Windows.Forms.ProgressBar
        Me.lblAppLoad = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lblWarning = New System.Windows.Forms.Label
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.sb4 = New System.Windows.Forms.StatusBar
        Me.ctmsb4 = New System.Windows.Forms.ContextMenu
        Me.ctmsb4FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb4FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb4FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.ctmsb4FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb4FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.ctmsb4Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem146 = New System.Windows.Forms.MenuItem
        Me.ctmsb4Help = New System.Windows.Forms.MenuItem
        Me.sbpProcessMessage = New System.Windows.Forms.StatusBarPanel
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbOnAir = New System.Windows.Forms.ToolBarButton
        Me.tbbSep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbTalkOver = New System.Windows.Forms.ToolBarButton
        Me.tbbSep2 = New System.Windows.Forms.ToolBarButton
        Me.tbbNewPlayer = New System.Windows.Forms.ToolBarButton
        Me.tbbNewSamplePlayer = New System.Windows.Forms.ToolBarButton
        Me.tbbNewPlaylist = New System.Windows.Forms.ToolBarButton
        Me.tbbNewQuery = New System.Windows.Forms.ToolBarButton
        Me.tbbNewMixer = New System.Windows.Forms.ToolBarButton
        Me.tbbNewFilter = New System.Windows.Forms.ToolBarButton
        Me.tbbSep3 = New System.Windows.Forms.ToolBarButton
        Me.tbbLinkAllPlayers = New System.Windows.Forms.ToolBarButton
        Me.tbbReLinkPlayers = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.chkEULAAgree = New System.Windows.Forms.CheckBox
        Me.cmdContinue = New System.Windows.Forms.Button
        Me.cmdReject = New System.Windows.Forms.Button
        Me.ctmWindow = New System.Windows.Forms.ContextMenu
        Me.mnuWindowHelp = New System.Windows.Forms.MenuItem
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.Media1 = New AudioDjStudio.AudioDjStudio
        Me.lblProgressDesc = New System.Windows.Forms.Label
        CType(Me.sbpAppStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpHomeTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpPlayerLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpProcessMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.NotifyIcon1.ContextMenu = Me.ctmNotifyIcon
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "liveDJpro"
        Me.ctmNotifyIcon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmNotifyIconShow, Me.ctmNotifyIconLogOnLogOff, Me.ctmNotifyIconClose})
        Me.ctmNotifyIconShow.Index = 0
        Me.ctmNotifyIconShow.Text = "&Show"
        Me.ctmNotifyIconLogOnLogOff.Index = 1
        Me.ctmNotifyIconLogOnLogOff.Text = "&Log on / log off"
        Me.ctmNotifyIconClose.Index = 2
        Me.ctmNotifyIconClose.Text = "&Close"
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(0, 523)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpAppStatus, Me.sbpTime, Me.sbpDate, Me.sbpHomeTime, Me.sbpKeys, Me.sbpPlayerLink, Me.sbpDB, Me.sbpMessages, Me.sbpUser})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(960, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 2
        Me.sb1.Visible = False
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem16, Me.ctmsb1ClockType, Me.ctmsb1Date, Me.MenuItem17, Me.ctmsb1Hide, Me.MenuItem34, Me.ctmsb1Help})
        Me.ctmsb1FontSize.Index = 0
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem27, Me.ctmsb1FontSizeDefault})
        Me.ctmsb1FontSize.Text = "Font size"
        Me.ctmsb1FontSizeIncrease.Index = 0
        Me.ctmsb1FontSizeIncrease.Text = "Increase"
        Me.ctmsb1FontSizeDecrease.Index = 1
        Me.ctmsb1FontSizeDecrease.Text = "Decrease"
        Me.MenuItem27.Index = 2
        Me.MenuItem27.Text = "-"
        Me.ctmsb1FontSizeDefault.Index = 3
        Me.ctmsb1FontSizeDefault.Text = "Default"
        Me.ctmsb1FontBold.Index = 1
        Me.ctmsb1FontBold.Text = "Font bold"
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "-"
        Me.ctmsb1ClockType.Index = 3
        Me.ctmsb1ClockType.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1ClockType12Hour, Me.ctmsb1ClockType24Hour})
        Me.ctmsb1ClockType.Text = "Clock type"
        Me.ctmsb1ClockType12Hour.Index = 0
        Me.ctmsb1ClockType12Hour.Text = "12 hour"
        Me.ctmsb1ClockType24Hour.Index = 1
        Me.ctmsb1ClockType24Hour.Text = "24 hour"
        Me.ctmsb1Date.Index = 4
        Me.ctmsb1Date.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1DateDayOfWeek, Me.ctmsb1DateShowDay, Me.ctmsb1DateShowMonth, Me.ctmsb1DateShowYear})
        Me.ctmsb1Date.Text = "Date"
        Me.ctmsb1DateDayOfWeek.Index = 0
        Me.ctmsb1DateDayOfWeek.Text = "Show day of week"
        Me.ctmsb1DateShowDay.Index = 1
        Me.ctmsb1DateShowDay.Text = "Show day"
        Me.ctmsb1DateShowMonth.Index = 2
        Me.ctmsb1DateShowMonth.Text = "Show month"
        Me.ctmsb1DateShowYear.Index = 3
        Me.ctmsb1DateShowYear.Text = "Show year"
        Me.MenuItem17.Index = 5
        Me.MenuItem17.Text = "-"
        Me.ctmsb1Hide.Index = 6
        Me.ctmsb1Hide.Text = "Hide me"
        Me.MenuItem34.Index = 7
        Me.MenuItem34.Text = "-"
        Me.ctmsb1Help.Index = 8
        Me.ctmsb1Help.Text = "Show help on this"
        Me.sbpAppStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpAppStatus.Icon = CType(resources.GetObject("sbpAppStatus.Icon"), System.Drawing.Icon)
        Me.sbpAppStatus.ToolTipText = "Application status"
        Me.sbpAppStatus.Width = 31
        Me.sbpTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpTime.Icon = CType(resources.GetObject("sbpTime.Icon"), System.Drawing.Icon)
        Me.sbpTime.ToolTipText = "Current time"
        Me.sbpTime.Width = 31
        Me.sbpDate.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpDate.Icon = CType(resources.GetObject("sbpDate.Icon"), System.Drawing.Icon)
        Me.sbpDate.ToolTipText = "Current date"
        Me.sbpDate.Width = 31
        Me.sbpHomeTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpHomeTime.Icon = CType(resources.GetObject("sbpHomeTime.Icon"), System.Drawing.Icon)
        Me.sbpHomeTime.ToolTipText = "Home time: Time the last track will end (Target Player)"
        Me.sbpHomeTime.Width = 31
        Me.sbpKeys.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpKeys.Icon = CType(resources.GetObject("sbpKeys.Icon"), System.Drawing.Icon)
        Me.sbpKeys.ToolTipText = "Key detection status"
        Me.sbpKeys.Width = 31
        Me.sbpPlayerLink.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpPlayerLink.Icon = CType(resources.GetObject("sbpPlayerLink.Icon"), System.Drawing.Icon)
        Me.sbpPlayerLink.ToolTipText = "Player link status"
        Me.sbpPlayerLink.Width = 31
        Me.sbpDB.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpDB.Icon = CType(resources.GetObject("sbpDB.Icon"), System.Drawing.Icon)
        Me.sbpDB.ToolTipText = "Media database size / unsaved changes"
        Me.sbpDB.Width = 31
        Me.sbpMessages.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMessages.Icon = CType(resources.GetObject("sbpMessages.Icon"), System.Drawing.Icon)
        Me.sbpMessages.Text = "No messages"
        Me.sbpMessages.ToolTipText = "Messages"
        Me.sbpMessages.Width = 712
        Me.sbpUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpUser.Icon = CType(resources.GetObject("sbpUser.Icon"), System.Drawing.Icon)
        Me.sbpUser.ToolTipText = "Current user"
        Me.sbpUser.Width = 31
        Me.tmrControl.Interval = 500
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMainFile, Me.mnuMainSettings, Me.mnuMainWindow, Me.mnuControl, Me.mnuTools, Me.mnuHelp})
        Me.mnuMainFile.Index = 0
        Me.mnuMainFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMainFileLogOnLogOff, Me.MenuItem9, Me.mnuMainLock, Me.mnuMainFileTray, Me.MenuItem10, Me.mnuMainFileClose})
        Me.mnuMainFile.Text = "&File"
        Me.mnuMainFileLogOnLogOff.Index = 0
        Me.mnuMainFileLogOnLogOff.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuMainFileLogOnLogOff.Text = "&Log on / log off"
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "-"
        Me.mnuMainLock.Index = 2
        Me.mnuMainLock.Text = "L&ock / unlock"
        Me.mnuMainFileTray.Index = 3
        Me.mnuMainFileTray.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.mnuMainFileTray.Text = "&Minimise to system tray"
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        Me.mnuMainFileClose.Index = 5
        Me.mnuMainFileClose.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.mnuMainFileClose.Text = "&Close"
        Me.mnuMainSettings.Enabled = False
        Me.mnuMainSettings.Index = 1
        Me.mnuMainSettings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSettingsPreferences, Me.mnuSettingsUserControl})
        Me.mnuMainSettings.Text = "&Settings"
        Me.mnuSettingsPreferences.Index = 0
        Me.mnuSettingsPreferences.Shortcut = System.Windows.Forms.Shortcut.CtrlF12
        Me.mnuSettingsPreferences.Text = "&Preferences"
        Me.mnuSettingsUserControl.Index = 1
        Me.mnuSettingsUserControl.Shortcut = System.Windows.Forms.Shortcut.CtrlF11
        Me.mnuSettingsUserControl.Text = "&User control"
        Me.mnuMainWindow.Enabled = False
        Me.mnuMainWindow.Index = 2
        Me.mnuMainWindow.MdiList = True
        Me.mnuMainWindow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowNew, Me.mnuWindowActive, Me.mnuWindowFocus, Me.MenuItem55, Me.mnuWindowToolBars, Me.mnuWindowStatusBars, Me.MenuItem13, Me.mnuWindowRestoreAll, Me.mnuWindowMinimiseAll, Me.mnuWindowCloseAll, Me.MenuItem11, Me.mnuWindowShowBorder})
        Me.mnuMainWindow.Text = "&Window"
        Me.mnuWindowNew.Index = 0
        Me.mnuWindowNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowNewPlayer, Me.mnuWindowNewSamplePlayer, Me.mnuWindowNewPlaylist, Me.mnuWindowNewQuery, Me.mnuWindowNewQueryMixer, Me.mnuWindowNewQueryFilter})
        Me.mnuWindowNew.Text = "&New"
        Me.mnuWindowNewPlayer.Index = 0
        Me.mnuWindowNewPlayer.Text = "&Player"
        Me.mnuWindowNewSamplePlayer.Index = 1
        Me.mnuWindowNewSamplePlayer.Text = "&Sample Player"
        Me.mnuWindowNewPlaylist.Index = 2
        Me.mnuWindowNewPlaylist.Text = "Pla&ylist"
        Me.mnuWindowNewQuery.Index = 3
        Me.mnuWindowNewQuery.Text = "&Query"
        Me.mnuWindowNewQueryMixer.Index = 4
        Me.mnuWindowNewQueryMixer.Text = "Mi&xer"
        Me.mnuWindowNewQueryFilter.Index = 5
        Me.mnuWindowNewQueryFilter.Text = "&Filter"
        Me.mnuWindowActive.Index = 1
        Me.mnuWindowActive.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActivePlayer, Me.mnuWindowActiveSamplePlayer, Me.mnuWindowActivePlaylist, Me.mnuWindowActiveQuery, Me.mnuWindowActiveMixer, Me.mnuWindowActiveFilter})
        Me.mnuWindowActive.Text = "&Active"
        Me.mnuWindowActivePlayer.Index = 0
        Me.mnuWindowActivePlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActivePlayerNext, Me.mnuWindowActivePlayerPrevious, Me.MenuItem50, Me.mnuWindowActivePlayer1, Me.mnuWindowActivePlayer2, Me.mnuWindowActivePlayer3, Me.mnuWindowActivePlayer4, Me.mnuWindowActivePlayer5, Me.mnuWindowActivePlayer6, Me.mnuWindowActivePlayer7, Me.mnuWindowActivePlayer8, Me.mnuWindowActivePlayer9, Me.mnuWindowActivePlayer10})
        Me.mnuWindowActivePlayer.Text = "&Player"
        Me.mnuWindowActivePlayerNext.Index = 0
        Me.mnuWindowActivePlayerNext.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuWindowActivePlayerNext.Text = "&Next"
        Me.mnuWindowActivePlayerPrevious.Index = 1
        Me.mnuWindowActivePlayerPrevious.Text = "P&revious"
        Me.MenuItem50.Index = 2
        Me.MenuItem50.Text = "-"
        Me.mnuWindowActivePlayer1.Index = 3
        Me.mnuWindowActivePlayer1.Text = "Player &1"
        Me.mnuWindowActivePlayer2.Index = 4
        Me.mnuWindowActivePlayer2.Text = "Player &2"
        Me.mnuWindowActivePlayer3.Index = 5
        Me.mnuWindowActivePlayer3.Text = "Player &3"
        Me.mnuWindowActivePlayer4.Index = 6
        Me.mnuWindowActivePlayer4.Text = "Player &4"
        Me.mnuWindowActivePlayer5.Index = 7
        Me.mnuWindowActivePlayer5.Text = "Player &5"
        Me.mnuWindowActivePlayer6.Index = 8
        Me.mnuWindowActivePlayer6.Text = "Player &6"
        Me.mnuWindowActivePlayer7.Index = 9
        Me.mnuWindowActivePlayer7.Text = "Player &7"
        Me.mnuWindowActivePlayer8.Index = 10
        Me.mnuWindowActivePlayer8.Text = "Player &8"
        Me.mnuWindowActivePlayer9.Index = 11
        Me.mnuWindowActivePlayer9.Text = "Player &9"
        Me.mnuWindowActivePlayer10.Index = 12
        Me.mnuWindowActivePlayer10.Text = "Player 1&0"
        Me.mnuWindowActiveSamplePlayer.Index = 1
        Me.mnuWindowActiveSamplePlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActiveSamplePlayerNext, Me.mnuWindowActiveSamplePlayerPrevious, Me.MenuItem70, Me.mnuWindowActiveSamplePlayer1, Me.mnuWindowActiveSamplePlayer2, Me.mnuWindowActiveSamplePlayer3, Me.mnuWindowActiveSamplePlayer4, Me.mnuWindowActiveSamplePlayer5, Me.mnuWindowActiveSamplePlayer6, Me.mnuWindowActiveSamplePlayer7, Me.mnuWindowActiveSamplePlayer8, Me.mnuWindowActiveSamplePlayer9, Me.mnuWindowActiveSamplePlayer10})
        Me.mnuWindowActiveSamplePlayer.Text = "&Sample Player"
        Me.mnuWindowActiveSamplePlayerNext.Index = 0
        Me.mnuWindowActiveSamplePlayerNext.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.mnuWindowActiveSamplePlayerNext.Text = "&Next"
        Me.mnuWindowActiveSamplePlayerPrevious.Index = 1
        Me.mnuWindowActiveSamplePlayerPrevious.Text = "P&revious"
        Me.MenuItem70.Index = 2
        Me.MenuItem70.Text = "-"
        Me.mnuWindowActiveSamplePlayer1.Index = 3
        Me.mnuWindowActiveSamplePlayer1.Text = "Sample Player &1"
        Me.mnuWindowActiveSamplePlayer2.Index = 4
        Me.mnuWindowActiveSamplePlayer2.Text = "Sample Player &2"
        Me.mnuWindowActiveSamplePlayer3.Index = 5
        Me.mnuWindowActiveSamplePlayer3.Text = "Sample Player &3"
        Me.mnuWindowActiveSamplePlayer4.Index = 6
        Me.mnuWindowActiveSamplePlayer4.Text = "Sample Player &4"
        Me.mnuWindowActiveSamplePlayer5.Index = 7
        Me.mnuWindowActiveSamplePlayer5.Text = "Sample Player &5"
        Me.mnuWindowActiveSamplePlayer6.Index = 8
        Me.mnuWindowActiveSamplePlayer6.Text = "Sample Player &6"
        Me.mnuWindowActiveSamplePlayer7.Index = 9
        Me.mnuWindowActiveSamplePlayer7.Text = "Sample Player &7"
        Me.mnuWindowActiveSamplePlayer8.Index = 10
        Me.mnuWindowActiveSamplePlayer8.Text = "Sample Player &8"
        Me.mnuWindowActiveSamplePlayer9.Index = 11
        Me.mnuWindowActiveSamplePlayer9.Text = "Sample Player &9"
        Me.mnuWindowActiveSamplePlayer10.Index = 12
        Me.mnuWindowActiveSamplePlayer10.Text = "Sample Player 1&0"
        Me.mnuWindowActivePlaylist.Index = 2
        Me.mnuWindowActivePlaylist.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActivePlaylistNext, Me.mnuWindowActivePlaylistPrevious, Me.MenuItem84, Me.mnuWindowActivePlaylist1, Me.mnuWindowActivePlaylist2, Me.mnuWindowActivePlaylist3, Me.mnuWindowActivePlaylist4, Me.mnuWindowActivePlaylist5, Me.mnuWindowActivePlaylist6, Me.mnuWindowActivePlaylist7, Me.mnuWindowActivePlaylist8, Me.mnuWindowActivePlaylist9, Me.mnuWindowActivePlaylist10})
        Me.mnuWindowActivePlaylist.Text = "Pla&ylist"
        Me.mnuWindowActivePlaylistNext.Index = 0
        Me.mnuWindowActivePlaylistNext.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuWindowActivePlaylistNext.Text = "&Next"
        Me.mnuWindowActivePlaylistPrevious.Index = 1
        Me.mnuWindowActivePlaylistPrevious.Text = "P&revious"
        Me.MenuItem84.Index = 2
        Me.MenuItem84.Text = "-"
        Me.mnuWindowActivePlaylist1.Index = 3
        Me.mnuWindowActivePlaylist1.Text = "Playlist &1"
        Me.mnuWindowActivePlaylist2.Index = 4
        Me.mnuWindowActivePlaylist2.Text = "Playlist &2"
        Me.mnuWindowActivePlaylist3.Index = 5
        Me.mnuWindowActivePlaylist3.Text = "Playlist &3"
        Me.mnuWindowActivePlaylist4.Index = 6
        Me.mnuWindowActivePlaylist4.Text = "Playlist &4"
        Me.mnuWindowActivePlaylist5.Index = 7
        Me.mnuWindowActivePlaylist5.Text = "Playlist &5"
        Me.mnuWindowActivePlaylist6.Index = 8
        Me.mnuWindowActivePlaylist6.Text = "Playlist &6"
        Me.mnuWindowActivePlaylist7.Index = 9
        Me.mnuWindowActivePlaylist7.Text = "Playlist &7"
        Me.mnuWindowActivePlaylist8.Index = 10
        Me.mnuWindowActivePlaylist8.Text = "Playlist &8"
        Me.mnuWindowActivePlaylist9.Index = 11
        Me.mnuWindowActivePlaylist9.Text = "Playlist &9"
        Me.mnuWindowActivePlaylist10.Index = 12
        Me.mnuWindowActivePlaylist10.Text = "Playlist 1&0"
        Me.mnuWindowActiveQuery.Index = 3
        Me.mnuWindowActiveQuery.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActiveQueryNext, Me.mnuWindowActiveQueryPrevious, Me.MenuItem99, Me.mnuWindowActiveQuery1, Me.mnuWindowActiveQuery2, Me.mnuWindowActiveQuery3, Me.mnuWindowActiveQuery4, Me.mnuWindowActiveQuery5, Me.mnuWindowActiveQuery6, Me.mnuWindowActiveQuery7, Me.mnuWindowActiveQuery8, Me.mnuWindowActiveQuery9, Me.mnuWindowActiveQuery10})
        Me.mnuWindowActiveQuery.Text = "&Query"
        Me.mnuWindowActiveQueryNext.Index = 0
        Me.mnuWindowActiveQueryNext.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.mnuWindowActiveQueryNext.Text = "&Next"
        Me.mnuWindowActiveQueryPrevious.Index = 1
        Me.mnuWindowActiveQueryPrevious.Text = "P&revious"
        Me.MenuItem99.Index = 2
        Me.MenuItem99.Text = "-"
        Me.mnuWindowActiveQuery1.Index = 3
        Me.mnuWindowActiveQuery1.Text = "Query &1"
        Me.mnuWindowActiveQuery2.Index = 4
        Me.mnuWindowActiveQuery2.Text = "Query &2"
        Me.mnuWindowActiveQuery3.Index = 5
        Me.mnuWindowActiveQuery3.Text = "Query &3"
        Me.mnuWindowActiveQuery4.Index = 6
        Me.mnuWindowActiveQuery4.Text = "Query &4"
        Me.mnuWindowActiveQuery5.Index = 7
        Me.mnuWindowActiveQuery5.Text = "Query &5"
        Me.mnuWindowActiveQuery6.Index = 8
        Me.mnuWindowActiveQuery6.Text = "Query &6"
        Me.mnuWindowActiveQuery7.Index = 9
        Me.mnuWindowActiveQuery7.Text = "Query &7"
        Me.mnuWindowActiveQuery8.Index = 10
        Me.mnuWindowActiveQuery8.Text = "Query &8"
        Me.mnuWindowActiveQuery9.Index = 11
        Me.mnuWindowActiveQuery9.Text = "Query &9"
        Me.mnuWindowActiveQuery10.Index = 12
        Me.mnuWindowActiveQuery10.Text = "Query 1&0"
        Me.mnuWindowActiveMixer.Index = 4
        Me.mnuWindowActiveMixer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActiveMixerNext, Me.mnuWindowActiveMixerPrevious, Me.MenuItem113, Me.mnuWindowActiveMixer1, Me.mnuWindowActiveMixer2, Me.mnuWindowActiveMixer3, Me.mnuWindowActiveMixer4, Me.mnuWindowActiveMixer5, Me.mnuWindowActiveMixer6, Me.mnuWindowActiveMixer7, Me.mnuWindowActiveMixer8, Me.mnuWindowActiveMixer9, Me.mnuWindowActiveMixer10})
        Me.mnuWindowActiveMixer.Text = "Mi&xer"
        Me.mnuWindowActiveMixerNext.Index = 0
        Me.mnuWindowActiveMixerNext.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.mnuWindowActiveMixerNext.Text = "&Next"
        Me.mnuWindowActiveMixerPrevious.Index = 1
        Me.mnuWindowActiveMixerPrevious.Text = "P&revious"
        Me.MenuItem113.Index = 2
        Me.MenuItem113.Text = "-"
        Me.mnuWindowActiveMixer1.Index = 3
        Me.mnuWindowActiveMixer1.Text = "Mixer &1"
        Me.mnuWindowActiveMixer2.Index = 4
        Me.mnuWindowActiveMixer2.Text = "Mixer &2"
        Me.mnuWindowActiveMixer3.Index = 5
        Me.mnuWindowActiveMixer3.Text = "Mixer &3"
        Me.mnuWindowActiveMixer4.Index = 6
        Me.mnuWindowActiveMixer4.Text = "Mixer &4"
        Me.mnuWindowActiveMixer5.Index = 7
        Me.mnuWindowActiveMixer5.Text = "Mixer &5"
        Me.mnuWindowActiveMixer6.Index = 8
        Me.mnuWindowActiveMixer6.Text = "Mixer &6"
        Me.mnuWindowActiveMixer7.Index = 9
        Me.mnuWindowActiveMixer7.Text = "Mixer &7"
        Me.mnuWindowActiveMixer8.Index = 10
        Me.mnuWindowActiveMixer8.Text = "Mixer &8"
        Me.mnuWindowActiveMixer9.Index = 11
        Me.mnuWindowActiveMixer9.Text = "Mixer &9"
        Me.mnuWindowActiveMixer10.Index = 12
        Me.mnuWindowActiveMixer10.Text = "Mixer 1&0"
        Me.mnuWindowActiveFilter.Index = 5
        Me.mnuWindowActiveFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowActiveFilterNext, Me.mnuWindowActiveFilterPrevious, Me.MenuItem127, Me.mnuWindowActiveFilter1, Me.mnuWindowActiveFilter2, Me.mnuWindowActiveFilter3, Me.mnuWindowActiveFilter4, Me.mnuWindowActiveFilter5, Me.mnuWindowActiveFilter6, Me.mnuWindowActiveFilter7, Me.mnuWindowActiveFilter8, Me.mnuWindowActiveFilter9, Me.mnuWindowActiveFilter10})
        Me.mnuWindowActiveFilter.Text = "&Filter"
        Me.mnuWindowActiveFilterNext.Index = 0
        Me.mnuWindowActiveFilterNext.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuWindowActiveFilterNext.Text = "&Next"
        Me.mnuWindowActiveFilterPrevious.Index = 1
        Me.mnuWindowActiveFilterPrevious.Text = "P&revious"
        Me.MenuItem127.Index = 2
        Me.MenuItem127.Text = "-"
        Me.mnuWindowActiveFilter1.Index = 3
        Me.mnuWindowActiveFilter1.Text = "Filter &1"
        Me.mnuWindowActiveFilter2.Index = 4
        Me.mnuWindowActiveFilter2.Text = "Filter &2"
        Me.mnuWindowActiveFilter3.Index = 5
        Me.mnuWindowActiveFilter3.Text = "Filter &3"
        Me.mnuWindowActiveFilter4.Index = 6
        Me.mnuWindowActiveFilter4.Text = "Filter &4"
        Me.mnuWindowActiveFilter5.Index = 7
        Me.mnuWindowActiveFilter5.Text = "Filter &5"
        Me.mnuWindowActiveFilter6.Index = 8
        Me.mnuWindowActiveFilter6.Text = "Filter &6"
        Me.mnuWindowActiveFilter7.Index = 9
        Me.mnuWindowActiveFilter7.Text = "Filter &7"
        Me.mnuWindowActiveFilter8.Index = 10
        Me.mnuWindowActiveFilter8.Text = "Filter &8"
        Me.mnuWindowActiveFilter9.Index = 11
        Me.mnuWindowActiveFilter9.Text = "Filter &9"
        Me.mnuWindowActiveFilter10.Index = 12
        Me.mnuWindowActiveFilter10.Text = "Filter 1&0"
        Me.mnuWindowFocus.Index = 2
        Me.mnuWindowFocus.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusPlayer, Me.mnuWindowFocusSamplePlayer, Me.mnuWindowFocusPlaylist, Me.mnuWindowFocusQuery, Me.mnuWindowFocusMixer, Me.mnuWindowFocusFilter})
        Me.mnuWindowFocus.Text = "&Focus"
        Me.mnuWindowFocusPlayer.Index = 0
        Me.mnuWindowFocusPlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusPlayerNext, Me.mnuWindowFocusPlayerPrevious, Me.MenuItem42, Me.mnuWindowFocusPlayer1, Me.mnuWindowFocusPlayer2, Me.mnuWindowFocusPlayer3, Me.mnuWindowFocusPlayer4, Me.mnuWindowFocusPlayer5, Me.mnuWindowFocusPlayer6, Me.mnuWindowFocusPlayer7, Me.mnuWindowFocusPlayer8, Me.mnuWindowFocusPlayer9, Me.mnuWindowFocusPlayer10})
        Me.mnuWindowFocusPlayer.Text = "&Player"
        Me.mnuWindowFocusPlayerNext.Index = 0
        Me.mnuWindowFocusPlayerNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.mnuWindowFocusPlayerNext.Text = "&Next"
        Me.mnuWindowFocusPlayerPrevious.Index = 1
        Me.mnuWindowFocusPlayerPrevious.Text = "P&revious"
        Me.MenuItem42.Index = 2
        Me.MenuItem42.Text = "-"
        Me.mnuWindowFocusPlayer1.Index = 3
        Me.mnuWindowFocusPlayer1.Text = "Player &1"
        Me.mnuWindowFocusPlayer2.Index = 4
        Me.mnuWindowFocusPlayer2.Text = "Player &2"
        Me.mnuWindowFocusPlayer3.Index = 5
        Me.mnuWindowFocusPlayer3.Text = "Player &3"
        Me.mnuWindowFocusPlayer4.Index = 6
        Me.mnuWindowFocusPlayer4.Text = "Player &4"
        Me.mnuWindowFocusPlayer5.Index = 7
        Me.mnuWindowFocusPlayer5.Text = "Player &5"
        Me.mnuWindowFocusPlayer6.Index = 8
        Me.mnuWindowFocusPlayer6.Text = "Player &6"
        Me.mnuWindowFocusPlayer7.Index = 9
        Me.mnuWindowFocusPlayer7.Text = "Player &7"
        Me.mnuWindowFocusPlayer8.Index = 10
        Me.mnuWindowFocusPlayer8.Text = "Player &8"
        Me.mnuWindowFocusPlayer9.Index = 11
        Me.mnuWindowFocusPlayer9.Text = "Player &9"
        Me.mnuWindowFocusPlayer10.Index = 12
        Me.mnuWindowFocusPlayer10.Text = "Player 1&0"
        Me.mnuWindowFocusSamplePlayer.Index = 1
        Me.mnuWindowFocusSamplePlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusSamplePlayerNext, Me.mnuWindowFocusSamplePlayerPrevious, Me.MenuItem39, Me.mnuWindowFocusSamplePlayer1, Me.mnuWindowFocusSamplePlayer2, Me.mnuWindowFocusSamplePlayer3, Me.mnuWindowFocusSamplePlayer4, Me.mnuWindowFocusSamplePlayer5, Me.mnuWindowFocusSamplePlayer6, Me.mnuWindowFocusSamplePlayer7, Me.mnuWindowFocusSamplePlayer8, Me.mnuWindowFocusSamplePlayer9, Me.mnuWindowFocusSamplePlayer10})
        Me.mnuWindowFocusSamplePlayer.Text = "&Sample Player"
        Me.mnuWindowFocusSamplePlayerNext.Index = 0
        Me.mnuWindowFocusSamplePlayerNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.mnuWindowFocusSamplePlayerNext.Text = "&Next"
        Me.mnuWindowFocusSamplePlayerPrevious.Index = 1
        Me.mnuWindowFocusSamplePlayerPrevious.Text = "P&revious"
        Me.MenuItem39.Index = 2
        Me.MenuItem39.Text = "-"
        Me.mnuWindowFocusSamplePlayer1.Index = 3
        Me.mnuWindowFocusSamplePlayer1.Text = "Sample Player &1"
        Me.mnuWindowFocusSamplePlayer2.Index = 4
        Me.mnuWindowFocusSamplePlayer2.Text = "Sample Player &2"
        Me.mnuWindowFocusSamplePlayer3.Index = 5
        Me.mnuWindowFocusSamplePlayer3.Text = "Sample Player &3"
        Me.mnuWindowFocusSamplePlayer4.Index = 6
        Me.mnuWindowFocusSamplePlayer4.Text = "Sample Player &4"
        Me.mnuWindowFocusSamplePlayer5.Index = 7
        Me.mnuWindowFocusSamplePlayer5.Text = "Sample Player &5"
        Me.mnuWindowFocusSamplePlayer6.Index = 8
        Me.mnuWindowFocusSamplePlayer6.Text = "Sample Player &6"
        Me.mnuWindowFocusSamplePlayer7.Index = 9
        Me.mnuWindowFocusSamplePlayer7.Text = "Sample Player &7"
        Me.mnuWindowFocusSamplePlayer8.Index = 10
        Me.mnuWindowFocusSamplePlayer8.Text = "Sample Player &8"
        Me.mnuWindowFocusSamplePlayer9.Index = 11
        Me.mnuWindowFocusSamplePlayer9.Text = "Sample Player &9"
        Me.mnuWindowFocusSamplePlayer10.Index = 12
        Me.mnuWindowFocusSamplePlayer10.Text = "Sample Player 1&0"
        Me.mnuWindowFocusPlaylist.Index = 2
        Me.mnuWindowFocusPlaylist.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusPlaylistNext, Me.mnuWindowFocusPlaylistPrevious, Me.MenuItem36, Me.mnuWindowFocusPlaylist1, Me.mnuWindowFocusPlaylist2, Me.mnuWindowFocusPlaylist3, Me.mnuWindowFocusPlaylist4, Me.mnuWindowFocusPlaylist5, Me.mnuWindowFocusPlaylist6, Me.mnuWindowFocusPlaylist7, Me.mnuWindowFocusPlaylist8, Me.mnuWindowFocusPlaylist9, Me.mnuWindowFocusPlaylist10})
        Me.mnuWindowFocusPlaylist.Text = "Pla&ylist"
        Me.mnuWindowFocusPlaylistNext.Index = 0
        Me.mnuWindowFocusPlaylistNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftY
        Me.mnuWindowFocusPlaylistNext.Text = "&Next"
        Me.mnuWindowFocusPlaylistPrevious.Index = 1
        Me.mnuWindowFocusPlaylistPrevious.Text = "P&revious"
        Me.MenuItem36.Index = 2
        Me.MenuItem36.Text = "-"
        Me.mnuWindowFocusPlaylist1.Index = 3
        Me.mnuWindowFocusPlaylist1.Text = "Playlist &1"
        Me.mnuWindowFocusPlaylist2.Index = 4
        Me.mnuWindowFocusPlaylist2.Text = "Playlist &2"
        Me.mnuWindowFocusPlaylist3.Index = 5
        Me.mnuWindowFocusPlaylist3.Text = "Playlist &3"
        Me.mnuWindowFocusPlaylist4.Index = 6
        Me.mnuWindowFocusPlaylist4.Text = "Playlist &4"
        Me.mnuWindowFocusPlaylist5.Index = 7
        Me.mnuWindowFocusPlaylist5.Text = "Playlist &5"
        Me.mnuWindowFocusPlaylist6.Index = 8
        Me.mnuWindowFocusPlaylist6.Text = "Playlist &6"
        Me.mnuWindowFocusPlaylist7.Index = 9
        Me.mnuWindowFocusPlaylist7.Text = "Playlist &7"
        Me.mnuWindowFocusPlaylist8.Index = 10
        Me.mnuWindowFocusPlaylist8.Text = "Playlist &8"
        Me.mnuWindowFocusPlaylist9.Index = 11
        Me.mnuWindowFocusPlaylist9.Text = "Playlist &9"
        Me.mnuWindowFocusPlaylist10.Index = 12
        Me.mnuWindowFocusPlaylist10.Text = "Playlist 1&0"
        Me.mnuWindowFocusQuery.Index = 3
        Me.mnuWindowFocusQuery.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusQueryNext, Me.mnuWindowFocusQueryPrevious, Me.MenuItem45, Me.mnuWindowFocusQuery1, Me.mnuWindowFocusQuery2, Me.mnuWindowFocusQuery3, Me.mnuWindowFocusQuery4, Me.mnuWindowFocusQuery5, Me.mnuWindowFocusQuery6, Me.mnuWindowFocusQuery7, Me.mnuWindowFocusQuery8, Me.mnuWindowFocusQuery9, Me.mnuWindowFocusQuery10})
        Me.mnuWindowFocusQuery.Text = "&Query"
        Me.mnuWindowFocusQueryNext.Index = 0
        Me.mnuWindowFocusQueryNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftQ
        Me.mnuWindowFocusQueryNext.Text = "&Next"
        Me.mnuWindowFocusQueryPrevious.Index = 1
        Me.mnuWindowFocusQueryPrevious.Text = "P&revious"
        Me.MenuItem45.Index = 2
        Me.MenuItem45.Text = "-"
        Me.mnuWindowFocusQuery1.Index = 3
        Me.mnuWindowFocusQuery1.Text = "Query &1"
        Me.mnuWindowFocusQuery2.Index = 4
        Me.mnuWindowFocusQuery2.Text = "Query &2"
        Me.mnuWindowFocusQuery3.Index = 5
        Me.mnuWindowFocusQuery3.Text = "Query &3"
        Me.mnuWindowFocusQuery4.Index = 6
        Me.mnuWindowFocusQuery4.Text = "Query &4"
        Me.mnuWindowFocusQuery5.Index = 7
        Me.mnuWindowFocusQuery5.Text = "Query &5"
        Me.mnuWindowFocusQuery6.Index = 8
        Me.mnuWindowFocusQuery6.Text = "Query &6"
        Me.mnuWindowFocusQuery7.Index = 9
        Me.mnuWindowFocusQuery7.Text = "Query &7"
        Me.mnuWindowFocusQuery8.Index = 10
        Me.mnuWindowFocusQuery8.Text = "Query &8"
        Me.mnuWindowFocusQuery9.Index = 11
        Me.mnuWindowFocusQuery9.Text = "Query &9"
        Me.mnuWindowFocusQuery10.Index = 12
        Me.mnuWindowFocusQuery10.Text = "Query 1&0"
        Me.mnuWindowFocusMixer.Index = 4
        Me.mnuWindowFocusMixer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusMixerNext, Me.mnuWindowFocusMixerPrevious, Me.MenuItem53, Me.mnuWindowFocusMixer1, Me.mnuWindowFocusMixer2, Me.mnuWindowFocusMixer3, Me.mnuWindowFocusMixer4, Me.mnuWindowFocusMixer5, Me.mnuWindowFocusMixer6, Me.mnuWindowFocusMixer7, Me.mnuWindowFocusMixer8, Me.mnuWindowFocusMixer9, Me.mnuWindowFocusMixer10})
        Me.mnuWindowFocusMixer.Text = "Mi&xer"
        Me.mnuWindowFocusMixerNext.Index = 0
        Me.mnuWindowFocusMixerNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftX
        Me.mnuWindowFocusMixerNext.Text = "&Next"
        Me.mnuWindowFocusMixerPrevious.Index = 1
        Me.mnuWindowFocusMixerPrevious.Text = "P&revious"
        Me.MenuItem53.Index = 2
        Me.MenuItem53.Text = "-"
        Me.mnuWindowFocusMixer1.Index = 3
        Me.mnuWindowFocusMixer1.Text = "Mixer &1"
        Me.mnuWindowFocusMixer2.Index = 4
        Me.mnuWindowFocusMixer2.Text = "Mixer &2"
        Me.mnuWindowFocusMixer3.Index = 5
        Me.mnuWindowFocusMixer3.Text = "Mixer &3"
        Me.mnuWindowFocusMixer4.Index = 6
        Me.mnuWindowFocusMixer4.Text = "Mixer &4"
        Me.mnuWindowFocusMixer5.Index = 7
        Me.mnuWindowFocusMixer5.Text = "Mixer &5"
        Me.mnuWindowFocusMixer6.Index = 8
        Me.mnuWindowFocusMixer6.Text = "Mixer &6"
        Me.mnuWindowFocusMixer7.Index = 9
        Me.mnuWindowFocusMixer7.Text = "Mixer &7"
        Me.mnuWindowFocusMixer8.Index = 10
        Me.mnuWindowFocusMixer8.Text = "Mixer &8"
        Me.mnuWindowFocusMixer9.Index = 11
        Me.mnuWindowFocusMixer9.Text = "Mixer &9"
        Me.mnuWindowFocusMixer10.Index = 12
        Me.mnuWindowFocusMixer10.Text = "Mixer 1&0"
        Me.mnuWindowFocusFilter.Index = 5
        Me.mnuWindowFocusFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowFocusFilterNext, Me.mnuWindowFocusFilterPrevious, Me.MenuItem56, Me.mnuWindowFocusFilter1, Me.mnuWindowFocusFilter2, Me.mnuWindowFocusFilter3, Me.mnuWindowFocusFilter4, Me.mnuWindowFocusFilter5, Me.mnuWindowFocusFilter6, Me.mnuWindowFocusFilter7, Me.mnuWindowFocusFilter8, Me.mnuWindowFocusFilter9, Me.mnuWindowFocusFilter10})
        Me.mnuWindowFocusFilter.Text = "&Filter"
        Me.mnuWindowFocusFilterNext.Index = 0
        Me.mnuWindowFocusFilterNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF
        Me.mnuWindowFocusFilterNext.Text = "&Next"
        Me.mnuWindowFocusFilterPrevious.Index = 1
        Me.mnuWindowFocusFilterPrevious.Text = "P&revious"
        Me.MenuItem56.Index = 2
        Me.MenuItem56.Text = "-"
        Me.mnuWindowFocusFilter1.Index = 3
        Me.mnuWindowFocusFilter1.Text = "Filter &1"
        Me.mnuWindowFocusFilter2.Index = 4
        Me.mnuWindowFocusFilter2.Text = "Filter &2"
        Me.mnuWindowFocusFilter3.Index = 5
        Me.mnuWindowFocusFilter3.Text = "Filter &3"
        Me.mnuWindowFocusFilter4.Index = 6
        Me.mnuWindowFocusFilter4.Text = "Filter &4"
        Me.mnuWindowFocusFilter5.Index = 7
        Me.mnuWindowFocusFilter5.Text = "Filter &5"
        Me.mnuWindowFocusFilter6.Index = 8
        Me.mnuWindowFocusFilter6.Text = "Filter &6"
        Me.mnuWindowFocusFilter7.Index = 9
        Me.mnuWindowFocusFilter7.Text = "Filter &7"
        Me.mnuWindowFocusFilter8.Index = 10
        Me.mnuWindowFocusFilter8.Text = "Filter &8"
        Me.mnuWindowFocusFilter9.Index = 11
        Me.mnuWindowFocusFilter9.Text = "Filter &9"
        Me.mnuWindowFocusFilter10.Index = 12
        Me.mnuWindowFocusFilter10.Text = "Filter 1&0"
        Me.MenuItem55.Index = 3
        Me.MenuItem55.Text = "-"
        Me.mnuWindowToolBars.Index = 4
        Me.mnuWindowToolBars.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowToolBarsNewWindows})
        Me.mnuWindowToolBars.Text = "&Tool bars"
        Me.mnuWindowToolBarsNewWindows.Index = 0
        Me.mnuWindowToolBarsNewWindows.Text = "&Main"
        Me.mnuWindowStatusBars.Index = 5
        Me.mnuWindowStatusBars.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowStatusBarsApplication, Me.mnuWindowStatusBarsProcess, Me.mnuWindowStatusBarsInfo})
        Me.mnuWindowStatusBars.Text = "Stat&us bars"
        Me.mnuWindowStatusBarsApplication.Index = 0
        Me.mnuWindowStatusBarsApplication.Text = "&Application bar"
        Me.mnuWindowStatusBarsProcess.Index = 1
        Me.mnuWindowStatusBarsProcess.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowStatusBarsProcessAlways, Me.mnuWindowStatusBarsProcessNever, Me.mnuWindowStatusBarsProcessInUse})
        Me.mnuWindowStatusBarsProcess.Text = "&Process messages"
        Me.mnuWindowStatusBarsProcessAlways.Index = 0
        Me.mnuWindowStatusBarsProcessAlways.Text = "&Always show"
        Me.mnuWindowStatusBarsProcessNever.Index = 1
        Me.mnuWindowStatusBarsProcessNever.Text = "&Never show"
        Me.mnuWindowStatusBarsProcessInUse.Index = 2
        Me.mnuWindowStatusBarsProcessInUse.Text = "&Show only when in use"
        Me.mnuWindowStatusBarsInfo.Index = 2
        Me.mnuWindowStatusBarsInfo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowStatusBarsInfoAlways, Me.mnuWindowStatusBarsInfoNever, Me.mnuWindowStatusBarsInfoInUse})
        Me.mnuWindowStatusBarsInfo.Text = "&Info messages"
        Me.mnuWindowStatusBarsInfoAlways.Index = 0
        Me.mnuWindowStatusBarsInfoAlways.Text = "&Always show"
        Me.mnuWindowStatusBarsInfoNever.Index = 1
        Me.mnuWindowStatusBarsInfoNever.Text = "&Never show"
        Me.mnuWindowStatusBarsInfoInUse.Index = 2
        Me.mnuWindowStatusBarsInfoInUse.Text = "&Show only when in use"
        Me.MenuItem13.Index = 6
        Me.MenuItem13.Text = "-"
        Me.mnuWindowRestoreAll.Index = 7
        Me.mnuWindowRestoreAll.Text = "&Restore all"
        Me.mnuWindowMinimiseAll.Index = 8
        Me.mnuWindowMinimiseAll.Text = "&Minimise all"
        Me.mnuWindowCloseAll.Index = 9
        Me.mnuWindowCloseAll.Text = "Cl&ose all"
        Me.MenuItem11.Index = 10
        Me.MenuItem11.Text = "-"
        Me.mnuWindowShowBorder.Index = 11
        Me.mnuWindowShowBorder.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.mnuWindowShowBorder.Text = "&Show border"
        Me.mnuControl.Enabled = False
        Me.mnuControl.Index = 3
        Me.mnuControl.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuControlOnAir, Me.MenuItem37, Me.mnuControlTalk, Me.MenuItem40, Me.mnuControlLinkAllPlayers, Me.mnuControlReLinkPlayers})
        Me.mnuControl.Text = "&Control"
        Me.mnuControlOnAir.Index = 0
        Me.mnuControlOnAir.Text = "&On Air"
        Me.MenuItem37.Index = 1
        Me.MenuItem37.Text = "-"
        Me.mnuControlTalk.Index = 2
        Me.mnuControlTalk.Text = "&Talk"
        Me.MenuItem40.Index = 3
        Me.MenuItem40.Text = "-"
        Me.mnuControlLinkAllPlayers.Index = 4
        Me.mnuControlLinkAllPlayers.Text = "&Link all Players"
        Me.mnuControlReLinkPlayers.Index = 5
        Me.mnuControlReLinkPlayers.Text = "&Re-link Players"
        Me.mnuTools.Enabled = False
        Me.mnuTools.Index = 4
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsMediaInformation, Me.mnuToolsHistoryReporter, Me.mnuToolsHistoryImporter, Me.mnuToolsSequenceMaker})
        Me.mnuTools.Text = "&Tools"
        Me.mnuToolsMediaInformation.Index = 0
        Me.mnuToolsMediaInformation.Text = "&Media information"
        Me.mnuToolsHistoryReporter.Index = 1
        Me.mnuToolsHistoryReporter.Text = "&History reporter"
        Me.mnuToolsHistoryImporter.Index = 2
        Me.mnuToolsHistoryImporter.Text = "History &importer"
        Me.mnuToolsHistoryImporter.Visible = False
        Me.mnuToolsSequenceMaker.Index = 3
        Me.mnuToolsSequenceMaker.Text = "&Sequence maker"
        Me.mnuToolsSequenceMaker.Visible = False
        Me.mnuHelp.Index = 5
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpHelpTopics, Me.mnuHelpWebsite, Me.mnuHelpCheckForUpdates, Me.mnuHelpSep1, Me.mnuHelpWhichEdition, Me.mnuHelpBuyNow, Me.mnuHelpActivate, Me.mnuHelpSep2, Me.ctmHelpEULA, Me.mnuHelpAbout})
        Me.mnuHelp.Text = "&Help"
        Me.mnuHelpHelpTopics.Index = 0
        Me.mnuHelpHelpTopics.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelpHelpTopics.Text = "&Help topics"
        Me.mnuHelpWebsite.Index = 1
        Me.mnuHelpWebsite.Shortcut = System.Windows.Forms.Shortcut.CtrlF3
        Me.mnuHelpWebsite.Text = "Go to &website"
        Me.mnuHelpCheckForUpdates.Index = 2
        Me.mnuHelpCheckForUpdates.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.mnuHelpCheckForUpdates.Text = "&Check for updates"
        Me.mnuHelpSep1.Index = 3
        Me.mnuHelpSep1.Text = "-"
        Me.mnuHelpWhichEdition.Index = 4
        Me.mnuHelpWhichEdition.Shortcut = System.Windows.Forms.Shortcut.CtrlF5
        Me.mnuHelpWhichEdition.Text = "&Which Edition do I need?"
        Me.mnuHelpBuyNow.Index = 5
        Me.mnuHelpBuyNow.Shortcut = System.Windows.Forms.Shortcut.CtrlF6
        Me.mnuHelpBuyNow.Text = "&Buy now"
        Me.mnuHelpActivate.Index = 6
        Me.mnuHelpActivate.Shortcut = System.Windows.Forms.Shortcut.CtrlF7
        Me.mnuHelpActivate.Text = "&Activate"
        Me.mnuHelpSep2.Index = 7
        Me.mnuHelpSep2.Text = "-"
        Me.ctmHelpEULA.Index = 8
        Me.ctmHelpEULA.Shortcut = System.Windows.Forms.Shortcut.CtrlF8
        Me.ctmHelpEULA.Text = "Read the &End-User License Agreement (EULA)"
        Me.mnuHelpAbout.Index = 9
        Me.mnuHelpAbout.Shortcut = System.Windows.Forms.Shortcut.CtrlF9
        Me.mnuHelpAbout.Text = "Ab&out"
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem12, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem3, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem21, Me.ctmtb1Wrappable, Me.MenuItem30, Me.ctmtb1Hide, Me.MenuItem147, Me.ctmtb1Help})
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1KeyDefaults, Me.MenuItem48, Me.ctmtb1KeyOnAir, Me.MenuItem5, Me.ctmtb1KeyTalkOver, Me.MenuItem28, Me.ctmtb1KeyPlayer, Me.ctmtb1KeySamplePlayer, Me.ctmtb1KeyPlaylist, Me.ctmtb1KeyQuery, Me.ctmtb1KeyMixer, Me.ctmtb1KeyFilter, Me.MenuItem14, Me.ctmtb1LinkAllPlayers, Me.ctmtb1ReLinkAllPlayers})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        Me.ctmtb1KeyDefaults.Index = 0
        Me.ctmtb1KeyDefaults.Text = "Reset all to defaults"
        Me.MenuItem48.Index = 1
        Me.MenuItem48.Text = "-"
        Me.ctmtb1KeyOnAir.Index = 2
        Me.ctmtb1KeyOnAir.Text = "On Air"
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        Me.ctmtb1KeyTalkOver.Index = 4
        Me.ctmtb1KeyTalkOver.Text = "Talkover"
        Me.MenuItem28.Index = 5
        Me.MenuItem28.Text = "-"
        Me.ctmtb1KeyPlayer.Index = 6
        Me.ctmtb1KeyPlayer.Text = "New Player"
        Me.ctmtb1KeySamplePlayer.Index = 7
        Me.ctmtb1KeySamplePlayer.Text = "New Sample Player"
        Me.ctmtb1KeyPlaylist.Index = 8
        Me.ctmtb1KeyPlaylist.Text = "New Playlist"
        Me.ctmtb1KeyQuery.Index = 9
        Me.ctmtb1KeyQuery.Text = "New Query"
        Me.ctmtb1KeyMixer.Index = 10
        Me.ctmtb1KeyMixer.Text = "New Mixer"
        Me.ctmtb1KeyFilter.Index = 11
        Me.ctmtb1KeyFilter.Text = "New Filter"
        Me.MenuItem14.Index = 12
        Me.MenuItem14.Text = "-"
        Me.ctmtb1LinkAllPlayers.Index = 13
        Me.ctmtb1LinkAllPlayers.Text = "Link all Players"
        Me.ctmtb1ReLinkAllPlayers.Index = 14
        Me.ctmtb1ReLinkAllPlayers.Text = "Re-link all Players"
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "-"
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsOnAir, Me.MenuItem20, Me.ctmtb1ButtonsTalkOver, Me.MenuItem4, Me.ctmtb1ButtonsPlayer, Me.ctmtb1ButtonsSamplePlayer, Me.ctmtb1ButtonsPlaylist, Me.ctmtb1ButtonsQuery, Me.ctmtb1ButtonsMixer, Me.ctmtb1ButtonsFilter, Me.MenuItem18, Me.ctmtb1ButtonsLinkAllPlayers, Me.ctmtb1ButtonsReLinkPlayers})
        Me.ctmtb1Buttons.Text = "Buttons"
        Me.ctmtb1ButtonsOnAir.Index = 0
        Me.ctmtb1ButtonsOnAir.Text = "On Air"
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "-"
        Me.ctmtb1ButtonsTalkOver.Index = 2
        Me.ctmtb1ButtonsTalkOver.Text = "Talkover"
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        Me.ctmtb1ButtonsPlayer.Index = 4
        Me.ctmtb1ButtonsPlayer.Text = "New Player"
        Me.ctmtb1ButtonsSamplePlayer.Index = 5
        Me.ctmtb1ButtonsSamplePlayer.Text = "New Sample Player"
        Me.ctmtb1ButtonsPlaylist.Index = 6
        Me.ctmtb1ButtonsPlaylist.Text = "New Playlist"
        Me.ctmtb1ButtonsQuery.Index = 7
        Me.ctmtb1ButtonsQuery.Text = "New Query"
        Me.ctmtb1ButtonsMixer.Index = 8
        Me.ctmtb1ButtonsMixer.Text = "New Mixer"
        Me.ctmtb1ButtonsFilter.Index = 9
        Me.ctmtb1ButtonsFilter.Text = "New Filter"
        Me.MenuItem18.Index = 10
        Me.MenuItem18.Text = "-"
        Me.ctmtb1ButtonsLinkAllPlayers.Index = 11
        Me.ctmtb1ButtonsLinkAllPlayers.Text = "Link all Players"
        Me.ctmtb1ButtonsReLinkPlayers.Index = 12
        Me.ctmtb1ButtonsReLinkPlayers.Text = "Re-link all Players"
        Me.ctmtb1EditButtonTextMode.Index = 3
        Me.ctmtb1EditButtonTextMode.Text = "Edit button text mode"
        Me.ctmtb1SetAllButtonTextModesToDefaults.Index = 4
        Me.ctmtb1SetAllButtonTextModesToDefaults.Text = "Set all button text modes to defaults"
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "-"
        Me.ctmtb1FontSize.Index = 6
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem29, Me.ctmtb1FontSizeDefault})
        Me.ctmtb1FontSize.Text = "Font size"
        Me.ctmtb1FontSizeIncrease.Index = 0
        Me.ctmtb1FontSizeIncrease.Text = "Increase"
        Me.ctmtb1FontSizeDecrease.Index = 1
        Me.ctmtb1FontSizeDecrease.Text = "Decrease"
        Me.MenuItem29.Index = 2
        Me.MenuItem29.Text = "-"
        Me.ctmtb1FontSizeDefault.Index = 3
        Me.ctmtb1FontSizeDefault.Text = "Default"
        Me.ctmtb1FontBold.Index = 7
        Me.ctmtb1FontBold.Text = "Font bold"
        Me.MenuItem21.Index = 8
        Me.MenuItem21.Text = "-"
        Me.ctmtb1Wrappable.Index = 9
        Me.ctmtb1Wrappable.Text = "Wrappable"
        Me.MenuItem30.Index = 10
        Me.MenuItem30.Text = "-"
        Me.ctmtb1Hide.Index = 11
        Me.ctmtb1Hide.Text = "Hide me"
        Me.MenuItem147.Index = 12
        Me.MenuItem147.Text = "-"
        Me.ctmtb1Help.Index = 13
        Me.ctmtb1Help.Text = "Show help on this"
        Me.sb3.ContextMenu = Me.ctmsb3
        Me.sb3.Location = New System.Drawing.Point(0, 501)
        Me.sb3.Name = "sb3"
        Me.sb3.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpInfo})
        Me.sb3.ShowPanels = True
        Me.sb3.Size = New System.Drawing.Size(960, 22)
        Me.sb3.SizingGrip = False
        Me.sb3.TabIndex = 7
        Me.sb3.Text = "StatusBar1"
        Me.sb3.Visible = False
        Me.ctmsb3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb3ClearMessage, Me.ctmsb3OpenInfoWindow, Me.MenuItem7, Me.ctmsb3AutoDequeue, Me.MenuItem1, Me.ctmsb3FontSize, Me.ctmsb3FontBold, Me.MenuItem19, Me.ctmsb3Hide, Me.MenuItem95, Me.ctmsb3ShowHelpOnSpecific, Me.ctmsb3Help})
        Me.ctmsb3ClearMessage.Index = 0
        Me.ctmsb3ClearMessage.Text = "Clear current message"
        Me.ctmsb3OpenInfoWindow.Index = 1
        Me.ctmsb3OpenInfoWindow.Text = "Open info messages window"
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        Me.ctmsb3AutoDequeue.Index = 3
        Me.ctmsb3AutoDequeue.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb3AutoDequeueOff, Me.ctmsb3AutoDequeue5, Me.ctmsb3AutoDequeue10, Me.ctmsb3AutoDequeue15, Me.ctmsb3AutoDequeue20, Me.ctmsb3AutoDequeue30, Me.ctmsb3AutoDequeue60})
        Me.ctmsb3AutoDequeue.Text = "Auto dequeue"
        Me.ctmsb3AutoDequeueOff.Index = 0
        Me.ctmsb3AutoDequeueOff.Text = "Off (Click to dequeue manually)"
        Me.ctmsb3AutoDequeue5.Index = 1
        Me.ctmsb3AutoDequeue5.Text = "After 5 seconds"
        Me.ctmsb3AutoDequeue10.Index = 2
        Me.ctmsb3AutoDequeue10.Text = "After 10 seconds"
        Me.ctmsb3AutoDequeue15.Index = 3
        Me.ctmsb3AutoDequeue15.Text = "After 15 seconds"
        Me.ctmsb3AutoDequeue20.Index = 4
        Me.ctmsb3AutoDequeue20.Text = "After 20 seconds"
        Me.ctmsb3AutoDequeue30.Index = 5
        Me.ctmsb3AutoDequeue30.Text = "After 30 seconds"
        Me.ctmsb3AutoDequeue60.Index = 6
        Me.ctmsb3AutoDequeue60.Text = "After 60 seconds"
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        Me.ctmsb3FontSize.Index = 5
        Me.ctmsb3FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb3FontSizeIncrease, Me.ctmsb3FontSizeDecrease, Me.MenuItem31, Me.ctmsb3FontSizeDefault})
        Me.ctmsb3FontSize.Text = "Font size"
        Me.ctmsb3FontSizeIncrease.Index = 0
        Me.ctmsb3FontSizeIncrease.Text = "Increase"
        Me.ctmsb3FontSizeDecrease.Index = 1
        Me.ctmsb3FontSizeDecrease.Text = "Decrease"
        Me.MenuItem31.Index = 2
        Me.MenuItem31.Text = "-"
        Me.ctmsb3FontSizeDefault.Index = 3
        Me.ctmsb3FontSizeDefault.Text = "Default"
        Me.ctmsb3FontBold.Index = 6
        Me.ctmsb3FontBold.Text = "Font bold"
        Me.MenuItem19.Index = 7
        Me.MenuItem19.Text = "-"
        Me.ctmsb3Hide.Index = 8
        Me.ctmsb3Hide.Text = "Hide me"
        Me.MenuItem95.Index = 9
        Me.MenuItem95.Text = "-"
        Me.ctmsb3ShowHelpOnSpecific.Index = 10
        Me.ctmsb3ShowHelpOnSpecific.Text = "Show help on this specific message"
        Me.ctmsb3Help.Index = 11
        Me.ctmsb3Help.Text = "Show help on this"
        Me.sbpInfo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpInfo.Icon = CType(resources.GetObject("sbpInfo.Icon"), System.Drawing.Icon)
        Me.sbpInfo.ToolTipText = "Info messages"
        Me.sbpInfo.Width = 960
        Me.rtbEULA.ContextMenu = Me.ctmHelpOnly
        Me.rtbEULA.Location = New System.Drawing.Point(504, 56)
        Me.rtbEULA.Name = "rtbEULA"
        Me.rtbEULA.ReadOnly = True
        Me.rtbEULA.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbEULA.Size = New System.Drawing.Size(360, 320)
        Me.rtbEULA.TabIndex = 38
        Me.rtbEULA.Text = ""
        Me.ToolTip1.SetToolTip(Me.rtbEULA, "End-user license agreement")
        Me.rtbEULA.Visible = False
        Me.ctmHelpOnly.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHelpOnlyHelp})
        Me.ctmHelpOnlyHelp.Index = 0
        Me.ctmHelpOnlyHelp.Text = "Show help on this"
        Me.prgAppLoad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.prgAppLoad.ContextMenu = Me.ctmHelpOnly
        Me.prgAppLoad.Location = New System.Drawing.Point(264, 80)
        Me.prgAppLoad.Name = "prgAppLoad"
        Me.prgAppLoad.Size = New System.Drawing.Size(232, 16)
        Me.prgAppLoad.TabIndex = 9
        Me.lblAppLoad.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblAppLoad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAppLoad.ContextMenu = Me.ctmHelpOnly
        Me.lblAppLoad.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblAppLoad.Location = New System.Drawing.Point(264, 64)
        Me.lblAppLoad.Name = "lblAppLoad"
        Me.lblAppLoad.Size = New System.Drawing.Size(232, 16)
        Me.lblAppLoad.TabIndex = 10
        Me.lblAppLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.picLogo.ContextMenu = Me.ctmHelpOnly
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(24, 32)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(232, 200)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 12
        Me.picLogo.TabStop = False
        Me.lblWarning.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.lblWarning.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWarning.ContextMenu = Me.ctmHelpOnly
        Me.lblWarning.Location = New System.Drawing.Point(264, 112)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(232, 120)
        Me.lblWarning.TabIndex = 32
        Me.lblWarning.Text = "Warning: This computer program is protected by copyright law and international treaties. Unauthorised reproduction or distribution of this program, or any portion of it, may result in severe criminal and civil penalties and will be prosecuted to the maximum extent possible by the law. liveDJpro and it's logo are trademarks of zenveZa.com."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tmrSecond.Interval = 1000
        Me.sb4.ContextMenu = Me.ctmsb4
        Me.sb4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb4.Location = New System.Drawing.Point(0, 479)
        Me.sb4.Name = "sb4"
        Me.sb4.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpProcessMessage})
        Me.sb4.ShowPanels = True
        Me.sb4.Size = New System.Drawing.Size(960, 22)
        Me.sb4.SizingGrip = False
        Me.sb4.TabIndex = 34
        Me.sb4.Text = "StatusBar1"
        Me.sb4.Visible = False
        Me.ctmsb4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb4FontSize, Me.ctmsb4FontBold, Me.MenuItem32, Me.ctmsb4Hide, Me.MenuItem146, Me.ctmsb4Help})
        Me.ctmsb4FontSize.Index = 0
        Me.ctmsb4FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb4FontSizeIncrease, Me.ctmsb4FontSizeDecrease, Me.MenuItem24, Me.ctmsb4FontSizeDefault})
        Me.ctmsb4FontSize.Text = "Font size"
        Me.ctmsb4FontSizeIncrease.Index = 0
        Me.ctmsb4FontSizeIncrease.Text = "Increase"
        Me.ctmsb4FontSizeDecrease.Index = 1
        Me.ctmsb4FontSizeDecrease.Text = "Decrease"
        Me.MenuItem24.Index = 2
        Me.MenuItem24.Text = "-"
        Me.ctmsb4FontSizeDefault.Index = 3
        Me.ctmsb4FontSizeDefault.Text = "Default"
        Me.ctmsb4FontBold.Index = 1
        Me.ctmsb4FontBold.Text = "Font bold"
        Me.MenuItem32.Index = 2
        Me.MenuItem32.Text = "-"
        Me.ctmsb4Hide.Index = 3
        Me.ctmsb4Hide.Text = "Hide me"
        Me.MenuItem146.Index = 4
        Me.MenuItem146.Text = "-"
        Me.ctmsb4Help.Index = 5
        Me.ctmsb4Help.Text = "Show help on this"
        Me.sbpProcessMessage.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpProcessMessage.Icon = CType(resources.GetObject("sbpProcessMessage.Icon"), System.Drawing.Icon)
        Me.sbpProcessMessage.ToolTipText = "Process message"
        Me.sbpProcessMessage.Width = 960
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbOnAir, Me.tbbSep1, Me.tbbTalkOver, Me.tbbSep2, Me.tbbNewPlayer, Me.tbbNewSamplePlayer, Me.tbbNewPlaylist, Me.tbbNewQuery, Me.tbbNewMixer, Me.tbbNewFilter, Me.tbbSep3, Me.tbbLinkAllPlayers, Me.tbbReLinkPlayers})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(960, 44)
        Me.tb1.TabIndex = 36
        Me.tb1.Visible = False
        Me.tbbOnAir.ImageIndex = 7
        Me.tbbOnAir.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbOnAir.Text = "ON AIR"
        Me.tbbOnAir.ToolTipText = "-"
        Me.tbbSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbTalkOver.ImageIndex = 8
        Me.tbbTalkOver.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbTalkOver.Text = "Talk"
        Me.tbbSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbNewPlayer.ImageIndex = 0
        Me.tbbNewPlayer.Text = "New Player"
        Me.tbbNewPlayer.ToolTipText = "-"
        Me.tbbNewSamplePlayer.ImageIndex = 1
        Me.tbbNewSamplePlayer.Text = "New Sample Player"
        Me.tbbNewSamplePlayer.ToolTipText = "-"
        Me.tbbNewPlaylist.ImageIndex = 3
        Me.tbbNewPlaylist.Text = "New Playlist"
        Me.tbbNewPlaylist.ToolTipText = "-"
        Me.tbbNewQuery.ImageIndex = 2
        Me.tbbNewQuery.Text = "New Query"
        Me.tbbNewQuery.ToolTipText = "-"
        Me.tbbNewMixer.ImageIndex = 4
        Me.tbbNewMixer.Text = "New Mixer"
        Me.tbbNewMixer.ToolTipText = "-"
        Me.tbbNewFilter.ImageIndex = 5
        Me.tbbNewFilter.Text = "New Filter"
        Me.tbbNewFilter.ToolTipText = "-"
        Me.tbbSep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbLinkAllPlayers.ImageIndex = 9
        Me.tbbLinkAllPlayers.Text = "Link all Players"
        Me.tbbReLinkPlayers.ImageIndex = 10
        Me.tbbReLinkPlayers.Text = "Re-link Players"
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.chkEULAAgree.BackColor = System.Drawing.Color.PaleGreen
        Me.chkEULAAgree.ContextMenu = Me.ctmHelpOnly
        Me.chkEULAAgree.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEULAAgree.Location = New System.Drawing.Point(24, 256)
        Me.chkEULAAgree.Name = "chkEULAAgree"
        Me.chkEULAAgree.Size = New System.Drawing.Size(344, 80)
        Me.chkEULAAgree.TabIndex = 40
        Me.chkEULAAgree.Text = "I confirm that I have read and agree to the terms set out in the end-user license agreement (EULA) above by checking this box"
        Me.chkEULAAgree.Visible = False
        Me.cmdContinue.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cmdContinue.ContextMenu = Me.ctmHelpOnly
        Me.cmdContinue.Enabled = False
        Me.cmdContinue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.Location = New System.Drawing.Point(24, 352)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(344, 24)
        Me.cmdContinue.TabIndex = 44
        Me.cmdContinue.Text = "Continue"
        Me.cmdContinue.Visible = False
        Me.cmdReject.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdReject.ContextMenu = Me.ctmHelpOnly
        Me.cmdReject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReject.Location = New System.Drawing.Point(24, 392)
        Me.cmdReject.Name = "cmdReject"
        Me.cmdReject.Size = New System.Drawing.Size(344, 24)
        Me.cmdReject.TabIndex = 46
        Me.cmdReject.Text = "I do not agree to the terms"
        Me.cmdReject.Visible = False
        Me.ctmWindow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWindowHelp})
        Me.mnuWindowHelp.Index = 0
        Me.mnuWindowHelp.Text = "Show help on this"
        Me.tmrDisplay.Interval = 50
        Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"), AudioDjStudio.FaderObject)
        Me.Media1.Location = New System.Drawing.Point(888, 56)
        Me.Media1.Name = "Media1"
        Me.Media1.Size = New System.Drawing.Size(48, 48)
        Me.Media1.TabIndex = 48
        Me.lblProgressDesc.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblProgressDesc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProgressDesc.ContextMenu = Me.ctmHelpOnly
        Me.lblProgressDesc.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblProgressDesc.Location = New System.Drawing.Point(264, 96)
        Me.lblProgressDesc.Name = "lblProgressDesc"
        Me.lblProgressDesc.Size = New System.Drawing.Size(232, 16)
        Me.lblProgressDesc.TabIndex = 50
        Me.lblProgressDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(960, 545)
        Me.ContextMenu = Me.ctmWindow
        Me.Controls.Add(Me.lblProgressDesc)
        Me.Controls.Add(Me.Media1)
        Me.Controls.Add(Me.cmdReject)
        Me.Controls.Add(Me.cmdContinue)
        Me.Controls.Add(Me.chkEULAAgree)
        Me.Controls.Add(Me.rtbEULA)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.sb4)
        Me.Controls.Add(Me.sb3)
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.lblAppLoad)
        Me.Controls.Add(Me.prgAppLoad)
        Me.Controls.Add(Me.picLogo)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.sbpAppStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpHomeTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpKeys, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpPlayerLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpProcessMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
