Partial Class frmPlayer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPlayer))
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1ManualLoad = New System.Windows.Forms.MenuItem
        Me.ctmsb1CopyToPlaylist = New System.Windows.Forms.MenuItem
        Me.ctmsb1MediaInformation = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevels = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevels0 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevels1 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevels2 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevels3 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FolderLevelsAll = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowFileExtension = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowDriveLetter = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecreaseDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.ctmsb1HideMe = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.ctmsb2 = New System.Windows.Forms.ContextMenu
        Me.ctmsb2FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb2FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb2FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.ctmsb2FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb2FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.ctmsb2HideMe = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.ctmsb2Help = New System.Windows.Forms.MenuItem
        Me.tbPitch = New System.Windows.Forms.TrackBar
        Me.ctmPitch = New System.Windows.Forms.ContextMenu
        Me.ctmPitchZero = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.ctmPitchHide = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.ctmPitchHelp = New System.Windows.Forms.MenuItem
        Me.tbTempo = New System.Windows.Forms.TrackBar
        Me.ctmTempo = New System.Windows.Forms.ContextMenu
        Me.ctmTempoZero = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.ctmTempoHide = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ctmTempoHelp = New System.Windows.Forms.MenuItem
        Me.tbVolume = New System.Windows.Forms.TrackBar
        Me.ctmVolume = New System.Windows.Forms.ContextMenu
        Me.ctmVolumeHide = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.ctmVolumeHelp = New System.Windows.Forms.MenuItem
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyTempo = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPitch = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyRate = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeySource = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyMixer = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyLinkTo = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyZero = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPlayPause = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyRewind = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyFastForward = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyEject = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyRepeat = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyOutput = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsTempo = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPitch = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsRate = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsSource = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsMixer = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsLinkto = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsZero = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPlayPause = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPlayRewind = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPlayFastForward = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsEject = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsRepeat = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsOutput = New System.Windows.Forms.MenuItem
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.ctmtb1HideMe = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.ctmsb5 = New System.Windows.Forms.ContextMenu
        Me.ctmsb5ShowMS = New System.Windows.Forms.MenuItem
        Me.ctmsb5ShowHour = New System.Windows.Forms.MenuItem
        Me.ctmsb5ShowHourNever = New System.Windows.Forms.MenuItem
        Me.ctmsb5ShowHour60 = New System.Windows.Forms.MenuItem
        Me.ctmsb5ShowHourAlways = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.ctmsb5FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb5FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb5FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmsb5FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb5FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.ctmsb5HideMe = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.ctmsb5Help = New System.Windows.Forms.MenuItem
        Me.tbRate = New System.Windows.Forms.TrackBar
        Me.ctmRate = New System.Windows.Forms.ContextMenu
        Me.ctmRateZero = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.ctmRateHide = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.ctmRateHelp = New System.Windows.Forms.MenuItem
        Me.lblTimeLinePosition = New System.Windows.Forms.Label
        Me.picVisualVU = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbTempo = New System.Windows.Forms.GroupBox
        Me.gbPitch = New System.Windows.Forms.GroupBox
        Me.gbRate = New System.Windows.Forms.GroupBox
        Me.picNoVU = New System.Windows.Forms.PictureBox
        Me.gbVisual = New System.Windows.Forms.GroupBox
        Me.lblTimeLineBack = New System.Windows.Forms.Label
        Me.Media1 = New AudioDjStudio.AudioDjStudio
        Me.picWave = New System.Windows.Forms.PictureBox
        Me.gbVol = New System.Windows.Forms.GroupBox
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        Me.ctmPlayer = New System.Windows.Forms.ContextMenu
        Me.ctmPlayerActive = New System.Windows.Forms.MenuItem
        Me.ctmPlayerResize = New System.Windows.Forms.MenuItem
        Me.ctmPlayerCreateCopy = New System.Windows.Forms.MenuItem
        Me.ctmPlayerResizeToDefault = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmPlayerHelp = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo = New System.Windows.Forms.ContextMenu
        Me.ctmToolTempo2 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo4 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo8 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo16 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo32 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempo50 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ctmToolTempoHelp = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch = New System.Windows.Forms.ContextMenu
        Me.ctmToolPitch2 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch4 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch8 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch16 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch32 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitch50 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ctmToolPitchHelp = New System.Windows.Forms.MenuItem
        Me.ctmToolRate = New System.Windows.Forms.ContextMenu
        Me.ctmToolRate2 = New System.Windows.Forms.MenuItem
        Me.ctmToolRate4 = New System.Windows.Forms.MenuItem
        Me.ctmToolRate8 = New System.Windows.Forms.MenuItem
        Me.ctmToolRate16 = New System.Windows.Forms.MenuItem
        Me.ctmToolRate32 = New System.Windows.Forms.MenuItem
        Me.ctmToolRate50 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.ctmToolRateHelp = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist = New System.Windows.Forms.ContextMenu
        Me.ctmToolPlaylistNone = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist1 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist2 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist3 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist4 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist5 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist6 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist7 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist8 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist9 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlaylist10 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer = New System.Windows.Forms.ContextMenu
        Me.ctmToolMixerNone = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer1 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer2 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer3 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer4 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer5 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer6 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer7 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer8 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer9 = New System.Windows.Forms.MenuItem
        Me.ctmToolMixer10 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer = New System.Windows.Forms.ContextMenu
        Me.ctmToolPlayerNone = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer1 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer2 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer3 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer4 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer5 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer6 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer7 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer8 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer9 = New System.Windows.Forms.MenuItem
        Me.ctmToolPlayer10 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput = New System.Windows.Forms.ContextMenu
        Me.ctmToolOutput1 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput2 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput3 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput4 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput5 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput6 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput7 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput8 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput9 = New System.Windows.Forms.MenuItem
        Me.ctmToolOutput10 = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tab1 = New System.Windows.Forms.TabControl
        Me.tpPlayer = New System.Windows.Forms.TabPage
        Me.sb5 = New System.Windows.Forms.StatusBar
        Me.sbpTimePosition = New System.Windows.Forms.StatusBarPanel
        Me.sbpTimeRemain = New System.Windows.Forms.StatusBarPanel
        Me.sbpTimeTilEnd = New System.Windows.Forms.StatusBarPanel
        Me.sbpDuration = New System.Windows.Forms.StatusBarPanel
        Me.sb2 = New System.Windows.Forms.StatusBar
        Me.sbpVolume = New System.Windows.Forms.StatusBarPanel
        Me.sbpSuppress = New System.Windows.Forms.StatusBarPanel
        Me.sbpTempo = New System.Windows.Forms.StatusBarPanel
        Me.sbpPitch = New System.Windows.Forms.StatusBarPanel
        Me.sbpRate = New System.Windows.Forms.StatusBarPanel
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpFileName = New System.Windows.Forms.StatusBarPanel
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpPercent = New System.Windows.Forms.StatusBarPanel
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbTempo = New System.Windows.Forms.ToolBarButton
        Me.tbbPitch = New System.Windows.Forms.ToolBarButton
        Me.tbbRate = New System.Windows.Forms.ToolBarButton
        Me.tbbSep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbSource = New System.Windows.Forms.ToolBarButton
        Me.tbbMixer = New System.Windows.Forms.ToolBarButton
        Me.tbbPlayer = New System.Windows.Forms.ToolBarButton
        Me.tbbSep2 = New System.Windows.Forms.ToolBarButton
        Me.tbbZero = New System.Windows.Forms.ToolBarButton
        Me.tbbPlayPause = New System.Windows.Forms.ToolBarButton
        Me.tbbRewind = New System.Windows.Forms.ToolBarButton
        Me.tbbFF = New System.Windows.Forms.ToolBarButton
        Me.tbbEject = New System.Windows.Forms.ToolBarButton
        Me.tbbRepeat = New System.Windows.Forms.ToolBarButton
        Me.tbbsep3 = New System.Windows.Forms.ToolBarButton
        Me.tbbOutput = New System.Windows.Forms.ToolBarButton
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.tpAutoAssign = New System.Windows.Forms.TabPage
        Me.gbAutoAssign = New System.Windows.Forms.GroupBox
        Me.chkAutoMixerAssign = New System.Windows.Forms.CheckBox
        Me.chkAutoPlaylistAssign = New System.Windows.Forms.CheckBox
        Me.tpDisplay1 = New System.Windows.Forms.TabPage
        Me.gbDisplay1 = New System.Windows.Forms.GroupBox
        Me.chkShowBottomStatusBar = New System.Windows.Forms.CheckBox
        Me.chkShowMiddleStatusBar = New System.Windows.Forms.CheckBox
        Me.chkShowTopStatusBar = New System.Windows.Forms.CheckBox
        Me.chkShowToolBar = New System.Windows.Forms.CheckBox
        Me.tpDisplay2 = New System.Windows.Forms.TabPage
        Me.gbDisplay2 = New System.Windows.Forms.GroupBox
        Me.chkShowRate = New System.Windows.Forms.CheckBox
        Me.chkShowPitch = New System.Windows.Forms.CheckBox
        Me.chkShowTempo = New System.Windows.Forms.CheckBox
        Me.chkShowVolume = New System.Windows.Forms.CheckBox
        Me.chkShowVUOnly = New System.Windows.Forms.CheckBox
        Me.chkShowVUMeter = New System.Windows.Forms.CheckBox
        Me.tpKeyboard = New System.Windows.Forms.TabPage
        Me.gbKeyboard = New System.Windows.Forms.GroupBox
        Me.chkActiveAssignments = New System.Windows.Forms.CheckBox
        Me.tpBehaviour = New System.Windows.Forms.TabPage
        Me.gbBehaviour = New System.Windows.Forms.GroupBox
        Me.chkRemoveFadeOut = New System.Windows.Forms.CheckBox
        Me.chkSampleFade = New System.Windows.Forms.CheckBox
        Me.chkRemoveDependent = New System.Windows.Forms.CheckBox
        Me.chkRemoveNotDependent = New System.Windows.Forms.CheckBox
        Me.ctmsb1MoveToPlaylist = New System.Windows.Forms.MenuItem
        CType(Me.tbPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTempo.SuspendLayout()
        Me.gbPitch.SuspendLayout()
        Me.gbRate.SuspendLayout()
        Me.gbVisual.SuspendLayout()
        Me.gbVol.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.tpPlayer.SuspendLayout()
        CType(Me.sbpTimePosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTimeRemain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTimeTilEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSuppress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tpAutoAssign.SuspendLayout()
        Me.gbAutoAssign.SuspendLayout()
        Me.tpDisplay1.SuspendLayout()
        Me.gbDisplay1.SuspendLayout()
        Me.tpDisplay2.SuspendLayout()
        Me.gbDisplay2.SuspendLayout()
        Me.tpKeyboard.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.tpBehaviour.SuspendLayout()
        Me.gbBehaviour.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1ManualLoad, Me.ctmsb1CopyToPlaylist, Me.ctmsb1MoveToPlaylist, Me.ctmsb1MediaInformation, Me.MenuItem8, Me.ctmsb1FolderLevels, Me.ctmsb1ShowFileExtension, Me.ctmsb1ShowDriveLetter, Me.MenuItem1, Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem11, Me.ctmsb1HideMe, Me.MenuItem20, Me.ctmsb1Help})
        '
        'ctmsb1ManualLoad
        '
        Me.ctmsb1ManualLoad.Index = 0
        Me.ctmsb1ManualLoad.Text = "Manual load ..."
        '
        'ctmsb1CopyToPlaylist
        '
        Me.ctmsb1CopyToPlaylist.Index = 1
        Me.ctmsb1CopyToPlaylist.Text = "Copy this media to its Playlist"
        '
        'ctmsb1MediaInformation
        '
        Me.ctmsb1MediaInformation.Index = 3
        Me.ctmsb1MediaInformation.Text = "Media information"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        Me.MenuItem8.Text = "-"
        '
        'ctmsb1FolderLevels
        '
        Me.ctmsb1FolderLevels.Index = 5
        Me.ctmsb1FolderLevels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FolderLevels0, Me.ctmsb1FolderLevels1, Me.ctmsb1FolderLevels2, Me.ctmsb1FolderLevels3, Me.ctmsb1FolderLevelsAll})
        Me.ctmsb1FolderLevels.Text = "Folder levels"
        '
        'ctmsb1FolderLevels0
        '
        Me.ctmsb1FolderLevels0.Index = 0
        Me.ctmsb1FolderLevels0.Text = "File name only"
        '
        'ctmsb1FolderLevels1
        '
        Me.ctmsb1FolderLevels1.Index = 1
        Me.ctmsb1FolderLevels1.Text = "File name and one level"
        '
        'ctmsb1FolderLevels2
        '
        Me.ctmsb1FolderLevels2.Index = 2
        Me.ctmsb1FolderLevels2.Text = "File name and two levels"
        '
        'ctmsb1FolderLevels3
        '
        Me.ctmsb1FolderLevels3.Index = 3
        Me.ctmsb1FolderLevels3.Text = "File name and three levels"
        '
        'ctmsb1FolderLevelsAll
        '
        Me.ctmsb1FolderLevelsAll.Index = 4
        Me.ctmsb1FolderLevelsAll.Text = "File name and all levels"
        '
        'ctmsb1ShowFileExtension
        '
        Me.ctmsb1ShowFileExtension.Index = 6
        Me.ctmsb1ShowFileExtension.Text = "Show file extension"
        '
        'ctmsb1ShowDriveLetter
        '
        Me.ctmsb1ShowDriveLetter.Index = 7
        Me.ctmsb1ShowDriveLetter.Text = "Show drive letter"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Text = "-"
        '
        'ctmsb1FontSize
        '
        Me.ctmsb1FontSize.Index = 9
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem3, Me.ctmsb1FontSizeDecreaseDefault})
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
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'ctmsb1FontSizeDecreaseDefault
        '
        Me.ctmsb1FontSizeDecreaseDefault.Index = 3
        Me.ctmsb1FontSizeDecreaseDefault.Text = "Default"
        '
        'ctmsb1FontBold
        '
        Me.ctmsb1FontBold.Index = 10
        Me.ctmsb1FontBold.Text = "Font bold"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 11
        Me.MenuItem11.Text = "-"
        '
        'ctmsb1HideMe
        '
        Me.ctmsb1HideMe.Index = 12
        Me.ctmsb1HideMe.Text = "Hide me"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 13
        Me.MenuItem20.Text = "-"
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 14
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'ctmsb2
        '
        Me.ctmsb2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb2FontSize, Me.ctmsb2FontBold, Me.MenuItem38, Me.ctmsb2HideMe, Me.MenuItem40, Me.ctmsb2Help})
        '
        'ctmsb2FontSize
        '
        Me.ctmsb2FontSize.Index = 0
        Me.ctmsb2FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb2FontSizeIncrease, Me.ctmsb2FontSizeDecrease, Me.MenuItem35, Me.ctmsb2FontSizeDefault})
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
        'MenuItem35
        '
        Me.MenuItem35.Index = 2
        Me.MenuItem35.Text = "-"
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
        'MenuItem38
        '
        Me.MenuItem38.Index = 2
        Me.MenuItem38.Text = "-"
        '
        'ctmsb2HideMe
        '
        Me.ctmsb2HideMe.Index = 3
        Me.ctmsb2HideMe.Text = "Hide me"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 4
        Me.MenuItem40.Text = "-"
        '
        'ctmsb2Help
        '
        Me.ctmsb2Help.Index = 5
        Me.ctmsb2Help.Text = "Show help on this"
        '
        'tbPitch
        '
        Me.tbPitch.ContextMenu = Me.ctmPitch
        Me.tbPitch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPitch.Location = New System.Drawing.Point(3, 16)
        Me.tbPitch.Maximum = 500
        Me.tbPitch.Minimum = -500
        Me.tbPitch.Name = "tbPitch"
        Me.tbPitch.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbPitch.Size = New System.Drawing.Size(42, 109)
        Me.tbPitch.TabIndex = 4
        Me.tbPitch.TickFrequency = 50
        Me.tbPitch.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.tbPitch, "Pitch")
        '
        'ctmPitch
        '
        Me.ctmPitch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmPitchZero, Me.MenuItem13, Me.ctmPitchHide, Me.MenuItem36, Me.ctmPitchHelp})
        '
        'ctmPitchZero
        '
        Me.ctmPitchZero.Index = 0
        Me.ctmPitchZero.Text = "Zero"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Text = "-"
        '
        'ctmPitchHide
        '
        Me.ctmPitchHide.Index = 2
        Me.ctmPitchHide.Text = "Hide pitch slider"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 3
        Me.MenuItem36.Text = "-"
        '
        'ctmPitchHelp
        '
        Me.ctmPitchHelp.Index = 4
        Me.ctmPitchHelp.Text = "Show help on this"
        '
        'tbTempo
        '
        Me.tbTempo.ContextMenu = Me.ctmTempo
        Me.tbTempo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbTempo.Location = New System.Drawing.Point(3, 16)
        Me.tbTempo.Maximum = 500
        Me.tbTempo.Minimum = -500
        Me.tbTempo.Name = "tbTempo"
        Me.tbTempo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbTempo.Size = New System.Drawing.Size(42, 109)
        Me.tbTempo.TabIndex = 6
        Me.tbTempo.TickFrequency = 50
        Me.tbTempo.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.tbTempo, "Tempo")
        '
        'ctmTempo
        '
        Me.ctmTempo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmTempoZero, Me.MenuItem28, Me.ctmTempoHide, Me.MenuItem5, Me.ctmTempoHelp})
        '
        'ctmTempoZero
        '
        Me.ctmTempoZero.Index = 0
        Me.ctmTempoZero.Text = "Zero"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = "-"
        '
        'ctmTempoHide
        '
        Me.ctmTempoHide.Index = 2
        Me.ctmTempoHide.Text = "Hide tempo slider"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        '
        'ctmTempoHelp
        '
        Me.ctmTempoHelp.Index = 4
        Me.ctmTempoHelp.Text = "Show help on this"
        '
        'tbVolume
        '
        Me.tbVolume.ContextMenu = Me.ctmVolume
        Me.tbVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbVolume.Location = New System.Drawing.Point(3, 16)
        Me.tbVolume.Maximum = 100
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbVolume.Size = New System.Drawing.Size(42, 109)
        Me.tbVolume.TabIndex = 7
        Me.tbVolume.TickFrequency = 5
        Me.tbVolume.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.tbVolume, "Volume")
        Me.tbVolume.Value = 100
        '
        'ctmVolume
        '
        Me.ctmVolume.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmVolumeHide, Me.MenuItem39, Me.ctmVolumeHelp})
        '
        'ctmVolumeHide
        '
        Me.ctmVolumeHide.Index = 0
        Me.ctmVolumeHide.Text = "Hide volume slider"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 1
        Me.MenuItem39.Text = "-"
        '
        'ctmVolumeHelp
        '
        Me.ctmVolumeHelp.Index = 2
        Me.ctmVolumeHelp.Text = "Show help on this"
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
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem10, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem9, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem18, Me.ctmtb1Wrappable, Me.MenuItem25, Me.ctmtb1HideMe, Me.MenuItem17, Me.ctmtb1Help})
        '
        'ctmtb1Key
        '
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1SetAllToDefaults, Me.MenuItem12, Me.ctmtb1KeyTempo, Me.ctmtb1KeyPitch, Me.ctmtb1KeyRate, Me.MenuItem16, Me.ctmtb1KeySource, Me.ctmtb1KeyMixer, Me.ctmtb1KeyLinkTo, Me.MenuItem26, Me.ctmtb1KeyZero, Me.ctmtb1KeyPlayPause, Me.ctmtb1KeyRewind, Me.ctmtb1KeyFastForward, Me.ctmtb1KeyEject, Me.ctmtb1KeyRepeat, Me.MenuItem34, Me.ctmtb1KeyOutput})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        '
        'ctmtb1SetAllToDefaults
        '
        Me.ctmtb1SetAllToDefaults.Index = 0
        Me.ctmtb1SetAllToDefaults.Text = "Set all to defaults"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "-"
        '
        'ctmtb1KeyTempo
        '
        Me.ctmtb1KeyTempo.Index = 2
        Me.ctmtb1KeyTempo.Text = "Tempo factor"
        '
        'ctmtb1KeyPitch
        '
        Me.ctmtb1KeyPitch.Index = 3
        Me.ctmtb1KeyPitch.Text = "Pitch factor"
        '
        'ctmtb1KeyRate
        '
        Me.ctmtb1KeyRate.Index = 4
        Me.ctmtb1KeyRate.Text = "Rate factor"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 5
        Me.MenuItem16.Text = "-"
        '
        'ctmtb1KeySource
        '
        Me.ctmtb1KeySource.Index = 6
        Me.ctmtb1KeySource.Text = "Source"
        '
        'ctmtb1KeyMixer
        '
        Me.ctmtb1KeyMixer.Index = 7
        Me.ctmtb1KeyMixer.Text = "Mixer"
        '
        'ctmtb1KeyLinkTo
        '
        Me.ctmtb1KeyLinkTo.Index = 8
        Me.ctmtb1KeyLinkTo.Text = "Link to"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 9
        Me.MenuItem26.Text = "-"
        '
        'ctmtb1KeyZero
        '
        Me.ctmtb1KeyZero.Index = 10
        Me.ctmtb1KeyZero.Text = "Zero"
        '
        'ctmtb1KeyPlayPause
        '
        Me.ctmtb1KeyPlayPause.Index = 11
        Me.ctmtb1KeyPlayPause.Text = "Play/pause"
        '
        'ctmtb1KeyRewind
        '
        Me.ctmtb1KeyRewind.Index = 12
        Me.ctmtb1KeyRewind.Text = "Rewind"
        '
        'ctmtb1KeyFastForward
        '
        Me.ctmtb1KeyFastForward.Index = 13
        Me.ctmtb1KeyFastForward.Text = "Fast forward"
        '
        'ctmtb1KeyEject
        '
        Me.ctmtb1KeyEject.Index = 14
        Me.ctmtb1KeyEject.Text = "Eject"
        '
        'ctmtb1KeyRepeat
        '
        Me.ctmtb1KeyRepeat.Index = 15
        Me.ctmtb1KeyRepeat.Text = "Repeat"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 16
        Me.MenuItem34.Text = "-"
        '
        'ctmtb1KeyOutput
        '
        Me.ctmtb1KeyOutput.Index = 17
        Me.ctmtb1KeyOutput.Text = "Output"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "-"
        '
        'ctmtb1Buttons
        '
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsTempo, Me.ctmtb1ButtonsPitch, Me.ctmtb1ButtonsRate, Me.MenuItem22, Me.ctmtb1ButtonsSource, Me.ctmtb1ButtonsMixer, Me.ctmtb1ButtonsLinkto, Me.MenuItem31, Me.ctmtb1ButtonsZero, Me.ctmtb1ButtonsPlayPause, Me.ctmtb1ButtonsPlayRewind, Me.ctmtb1ButtonsPlayFastForward, Me.ctmtb1ButtonsEject, Me.ctmtb1ButtonsRepeat, Me.MenuItem30, Me.ctmtb1ButtonsOutput})
        Me.ctmtb1Buttons.Text = "Buttons"
        '
        'ctmtb1ButtonsTempo
        '
        Me.ctmtb1ButtonsTempo.Index = 0
        Me.ctmtb1ButtonsTempo.Text = "Tempo factor"
        '
        'ctmtb1ButtonsPitch
        '
        Me.ctmtb1ButtonsPitch.Index = 1
        Me.ctmtb1ButtonsPitch.Text = "Pitch factor"
        '
        'ctmtb1ButtonsRate
        '
        Me.ctmtb1ButtonsRate.Index = 2
        Me.ctmtb1ButtonsRate.Text = "Rate factor"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "-"
        '
        'ctmtb1ButtonsSource
        '
        Me.ctmtb1ButtonsSource.Index = 4
        Me.ctmtb1ButtonsSource.Text = "Source"
        '
        'ctmtb1ButtonsMixer
        '
        Me.ctmtb1ButtonsMixer.Index = 5
        Me.ctmtb1ButtonsMixer.Text = "Mixer"
        '
        'ctmtb1ButtonsLinkto
        '
        Me.ctmtb1ButtonsLinkto.Index = 6
        Me.ctmtb1ButtonsLinkto.Text = "Link to"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 7
        Me.MenuItem31.Text = "-"
        '
        'ctmtb1ButtonsZero
        '
        Me.ctmtb1ButtonsZero.Index = 8
        Me.ctmtb1ButtonsZero.Text = "Zero"
        '
        'ctmtb1ButtonsPlayPause
        '
        Me.ctmtb1ButtonsPlayPause.Index = 9
        Me.ctmtb1ButtonsPlayPause.Text = "Play/pause"
        '
        'ctmtb1ButtonsPlayRewind
        '
        Me.ctmtb1ButtonsPlayRewind.Index = 10
        Me.ctmtb1ButtonsPlayRewind.Text = "Rewind"
        '
        'ctmtb1ButtonsPlayFastForward
        '
        Me.ctmtb1ButtonsPlayFastForward.Index = 11
        Me.ctmtb1ButtonsPlayFastForward.Text = "Fast forward"
        '
        'ctmtb1ButtonsEject
        '
        Me.ctmtb1ButtonsEject.Index = 12
        Me.ctmtb1ButtonsEject.Text = "Eject"
        '
        'ctmtb1ButtonsRepeat
        '
        Me.ctmtb1ButtonsRepeat.Index = 13
        Me.ctmtb1ButtonsRepeat.Text = "Repeat"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 14
        Me.MenuItem30.Text = "-"
        '
        'ctmtb1ButtonsOutput
        '
        Me.ctmtb1ButtonsOutput.Index = 15
        Me.ctmtb1ButtonsOutput.Text = "Output"
        '
        'ctmtb1EditButtonTextMode
        '
        Me.ctmtb1EditButtonTextMode.Index = 3
        Me.ctmtb1EditButtonTextMode.Text = "Edit button text mode"
        '
        'ctmtb1SetAllButtonTextModesToDefaults
        '
        Me.ctmtb1SetAllButtonTextModesToDefaults.Index = 4
        Me.ctmtb1SetAllButtonTextModesToDefaults.Text = "Set all button text modes to defaults"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Text = "-"
        '
        'ctmtb1FontSize
        '
        Me.ctmtb1FontSize.Index = 6
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem6, Me.ctmtb1FontSizeDefault})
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
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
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
        'MenuItem18
        '
        Me.MenuItem18.Index = 8
        Me.MenuItem18.Text = "-"
        '
        'ctmtb1Wrappable
        '
        Me.ctmtb1Wrappable.Index = 9
        Me.ctmtb1Wrappable.Text = "Wrappable"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 10
        Me.MenuItem25.Text = "-"
        '
        'ctmtb1HideMe
        '
        Me.ctmtb1HideMe.Index = 11
        Me.ctmtb1HideMe.Text = "Hide me"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 12
        Me.MenuItem17.Text = "-"
        '
        'ctmtb1Help
        '
        Me.ctmtb1Help.Index = 13
        Me.ctmtb1Help.Text = "Show help on this"
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Interval = 50
        '
        'ctmsb5
        '
        Me.ctmsb5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb5ShowMS, Me.ctmsb5ShowHour, Me.MenuItem27, Me.ctmsb5FontSize, Me.ctmsb5FontBold, Me.MenuItem15, Me.ctmsb5HideMe, Me.MenuItem23, Me.ctmsb5Help})
        '
        'ctmsb5ShowMS
        '
        Me.ctmsb5ShowMS.Index = 0
        Me.ctmsb5ShowMS.Text = "Show milliseconds"
        '
        'ctmsb5ShowHour
        '
        Me.ctmsb5ShowHour.Index = 1
        Me.ctmsb5ShowHour.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb5ShowHourNever, Me.ctmsb5ShowHour60, Me.ctmsb5ShowHourAlways})
        Me.ctmsb5ShowHour.Text = "Show hour"
        '
        'ctmsb5ShowHourNever
        '
        Me.ctmsb5ShowHourNever.Index = 0
        Me.ctmsb5ShowHourNever.Text = "Never"
        '
        'ctmsb5ShowHour60
        '
        Me.ctmsb5ShowHour60.Index = 1
        Me.ctmsb5ShowHour60.Text = "Only if time is 60 minutes or above"
        '
        'ctmsb5ShowHourAlways
        '
        Me.ctmsb5ShowHourAlways.Index = 2
        Me.ctmsb5ShowHourAlways.Text = "Always"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 2
        Me.MenuItem27.Text = "-"
        '
        'ctmsb5FontSize
        '
        Me.ctmsb5FontSize.Index = 3
        Me.ctmsb5FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb5FontSizeIncrease, Me.ctmsb5FontSizeDecrease, Me.MenuItem7, Me.ctmsb5FontSizeDefault})
        Me.ctmsb5FontSize.Text = "Font size"
        '
        'ctmsb5FontSizeIncrease
        '
        Me.ctmsb5FontSizeIncrease.Index = 0
        Me.ctmsb5FontSizeIncrease.Text = "Increase"
        '
        'ctmsb5FontSizeDecrease
        '
        Me.ctmsb5FontSizeDecrease.Index = 1
        Me.ctmsb5FontSizeDecrease.Text = "Decrease"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'ctmsb5FontSizeDefault
        '
        Me.ctmsb5FontSizeDefault.Index = 3
        Me.ctmsb5FontSizeDefault.Text = "Default"
        '
        'ctmsb5FontBold
        '
        Me.ctmsb5FontBold.Index = 4
        Me.ctmsb5FontBold.Text = "Font bold"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 5
        Me.MenuItem15.Text = "-"
        '
        'ctmsb5HideMe
        '
        Me.ctmsb5HideMe.Index = 6
        Me.ctmsb5HideMe.Text = "Hide me"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 7
        Me.MenuItem23.Text = "-"
        '
        'ctmsb5Help
        '
        Me.ctmsb5Help.Index = 8
        Me.ctmsb5Help.Text = "Show help on this"
        '
        'tbRate
        '
        Me.tbRate.ContextMenu = Me.ctmRate
        Me.tbRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbRate.Location = New System.Drawing.Point(3, 16)
        Me.tbRate.Maximum = 500
        Me.tbRate.Minimum = -500
        Me.tbRate.Name = "tbRate"
        Me.tbRate.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbRate.Size = New System.Drawing.Size(42, 109)
        Me.tbRate.TabIndex = 18
        Me.tbRate.TickFrequency = 50
        Me.tbRate.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ToolTip1.SetToolTip(Me.tbRate, "Rate")
        '
        'ctmRate
        '
        Me.ctmRate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmRateZero, Me.MenuItem32, Me.ctmRateHide, Me.MenuItem19, Me.ctmRateHelp})
        '
        'ctmRateZero
        '
        Me.ctmRateZero.Index = 0
        Me.ctmRateZero.Text = "Zero"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 1
        Me.MenuItem32.Text = "-"
        '
        'ctmRateHide
        '
        Me.ctmRateHide.Index = 2
        Me.ctmRateHide.Text = "Hide rate slider"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 3
        Me.MenuItem19.Text = "-"
        '
        'ctmRateHelp
        '
        Me.ctmRateHelp.Index = 4
        Me.ctmRateHelp.Text = "Show help on this"
        '
        'lblTimeLinePosition
        '
        Me.lblTimeLinePosition.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblTimeLinePosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTimeLinePosition.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.lblTimeLinePosition.Location = New System.Drawing.Point(32, 112)
        Me.lblTimeLinePosition.Name = "lblTimeLinePosition"
        Me.lblTimeLinePosition.Size = New System.Drawing.Size(4, 8)
        Me.lblTimeLinePosition.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.lblTimeLinePosition, "Time line")
        '
        'picVisualVU
        '
        Me.picVisualVU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picVisualVU.ContextMenu = Me.ctmHelpOnly
        Me.picVisualVU.Location = New System.Drawing.Point(64, 56)
        Me.picVisualVU.Name = "picVisualVU"
        Me.picVisualVU.Size = New System.Drawing.Size(48, 120)
        Me.picVisualVU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picVisualVU.TabIndex = 30
        Me.picVisualVU.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picVisualVU, "VU meter")
        '
        'gbTempo
        '
        Me.gbTempo.ContextMenu = Me.ctmTempo
        Me.gbTempo.Controls.Add(Me.tbTempo)
        Me.gbTempo.Location = New System.Drawing.Point(464, 48)
        Me.gbTempo.Name = "gbTempo"
        Me.gbTempo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbTempo.Size = New System.Drawing.Size(48, 128)
        Me.gbTempo.TabIndex = 45
        Me.gbTempo.TabStop = False
        Me.gbTempo.Text = "T"
        Me.ToolTip1.SetToolTip(Me.gbTempo, "Tempo")
        '
        'gbPitch
        '
        Me.gbPitch.ContextMenu = Me.ctmPitch
        Me.gbPitch.Controls.Add(Me.tbPitch)
        Me.gbPitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPitch.Location = New System.Drawing.Point(520, 48)
        Me.gbPitch.Name = "gbPitch"
        Me.gbPitch.Size = New System.Drawing.Size(48, 128)
        Me.gbPitch.TabIndex = 46
        Me.gbPitch.TabStop = False
        Me.gbPitch.Text = "P"
        Me.ToolTip1.SetToolTip(Me.gbPitch, "Pitch")
        '
        'gbRate
        '
        Me.gbRate.ContextMenu = Me.ctmRate
        Me.gbRate.Controls.Add(Me.tbRate)
        Me.gbRate.Location = New System.Drawing.Point(576, 48)
        Me.gbRate.Name = "gbRate"
        Me.gbRate.Size = New System.Drawing.Size(48, 128)
        Me.gbRate.TabIndex = 47
        Me.gbRate.TabStop = False
        Me.gbRate.Text = "R"
        Me.ToolTip1.SetToolTip(Me.gbRate, "Rate")
        '
        'picNoVU
        '
        Me.picNoVU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNoVU.ContextMenu = Me.ctmHelpOnly
        Me.picNoVU.Image = CType(resources.GetObject("picNoVU.Image"), System.Drawing.Image)
        Me.picNoVU.Location = New System.Drawing.Point(64, 56)
        Me.picNoVU.Name = "picNoVU"
        Me.picNoVU.Size = New System.Drawing.Size(40, 120)
        Me.picNoVU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNoVU.TabIndex = 31
        Me.picNoVU.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picNoVU, "VU meter")
        '
        'gbVisual
        '
        Me.gbVisual.Controls.Add(Me.lblTimeLinePosition)
        Me.gbVisual.Controls.Add(Me.lblTimeLineBack)
        Me.gbVisual.Controls.Add(Me.Media1)
        Me.gbVisual.Controls.Add(Me.picWave)
        Me.gbVisual.Location = New System.Drawing.Point(120, 48)
        Me.gbVisual.Name = "gbVisual"
        Me.gbVisual.Size = New System.Drawing.Size(336, 128)
        Me.gbVisual.TabIndex = 48
        Me.gbVisual.TabStop = False
        Me.gbVisual.Text = "Visual"
        Me.ToolTip1.SetToolTip(Me.gbVisual, "Visual")
        '
        'lblTimeLineBack
        '
        Me.lblTimeLineBack.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lblTimeLineBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTimeLineBack.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.lblTimeLineBack.Location = New System.Drawing.Point(8, 112)
        Me.lblTimeLineBack.Name = "lblTimeLineBack"
        Me.lblTimeLineBack.Size = New System.Drawing.Size(320, 8)
        Me.lblTimeLineBack.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.lblTimeLineBack, "Time line")
        '
        'Media1
        '
        Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"), AudioDjStudio.FaderObject)
        Me.Media1.Location = New System.Drawing.Point(120, 40)
        Me.Media1.Name = "Media1"
        Me.Media1.Size = New System.Drawing.Size(48, 48)
        Me.Media1.TabIndex = 42
        '
        'picWave
        '
        Me.picWave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picWave.Image = CType(resources.GetObject("picWave.Image"), System.Drawing.Image)
        Me.picWave.Location = New System.Drawing.Point(8, 16)
        Me.picWave.Name = "picWave"
        Me.picWave.Size = New System.Drawing.Size(320, 88)
        Me.picWave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWave.TabIndex = 43
        Me.picWave.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picWave, "Dummy waveform: Feature coming soon!")
        '
        'gbVol
        '
        Me.gbVol.ContextMenu = Me.ctmVolume
        Me.gbVol.Controls.Add(Me.tbVolume)
        Me.gbVol.Location = New System.Drawing.Point(8, 48)
        Me.gbVol.Name = "gbVol"
        Me.gbVol.Size = New System.Drawing.Size(48, 128)
        Me.gbVol.TabIndex = 44
        Me.gbVol.TabStop = False
        Me.gbVol.Text = "Vol"
        Me.ToolTip1.SetToolTip(Me.gbVol, "Volume")
        '
        'ctmPlayer
        '
        Me.ctmPlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmPlayerActive, Me.ctmPlayerResize, Me.ctmPlayerCreateCopy, Me.ctmPlayerResizeToDefault, Me.MenuItem4, Me.ctmPlayerHelp})
        '
        'ctmPlayerActive
        '
        Me.ctmPlayerActive.Index = 0
        Me.ctmPlayerActive.Text = "Make me the Active Player"
        '
        'ctmPlayerResize
        '
        Me.ctmPlayerResize.Index = 1
        Me.ctmPlayerResize.Text = "-"
        '
        'ctmPlayerCreateCopy
        '
        Me.ctmPlayerCreateCopy.Index = 2
        Me.ctmPlayerCreateCopy.Text = "Create a copy of me"
        '
        'ctmPlayerResizeToDefault
        '
        Me.ctmPlayerResizeToDefault.Index = 3
        Me.ctmPlayerResizeToDefault.Text = "Resize me to default size"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = "-"
        '
        'ctmPlayerHelp
        '
        Me.ctmPlayerHelp.Index = 5
        Me.ctmPlayerHelp.Text = "Show help on this"
        '
        'ctmToolTempo
        '
        Me.ctmToolTempo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolTempo2, Me.ctmToolTempo4, Me.ctmToolTempo8, Me.ctmToolTempo16, Me.ctmToolTempo32, Me.ctmToolTempo50, Me.MenuItem14, Me.ctmToolTempoHelp})
        '
        'ctmToolTempo2
        '
        Me.ctmToolTempo2.Index = 0
        Me.ctmToolTempo2.Text = "2x"
        '
        'ctmToolTempo4
        '
        Me.ctmToolTempo4.Index = 1
        Me.ctmToolTempo4.Text = "4x"
        '
        'ctmToolTempo8
        '
        Me.ctmToolTempo8.Index = 2
        Me.ctmToolTempo8.Text = "8x"
        '
        'ctmToolTempo16
        '
        Me.ctmToolTempo16.Index = 3
        Me.ctmToolTempo16.Text = "16x"
        '
        'ctmToolTempo32
        '
        Me.ctmToolTempo32.Index = 4
        Me.ctmToolTempo32.Text = "32x"
        '
        'ctmToolTempo50
        '
        Me.ctmToolTempo50.Index = 5
        Me.ctmToolTempo50.Text = "50x"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 6
        Me.MenuItem14.Text = "-"
        '
        'ctmToolTempoHelp
        '
        Me.ctmToolTempoHelp.Index = 7
        Me.ctmToolTempoHelp.Text = "Show help on this"
        '
        'ctmToolPitch
        '
        Me.ctmToolPitch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolPitch2, Me.ctmToolPitch4, Me.ctmToolPitch8, Me.ctmToolPitch16, Me.ctmToolPitch32, Me.ctmToolPitch50, Me.MenuItem21, Me.ctmToolPitchHelp})
        '
        'ctmToolPitch2
        '
        Me.ctmToolPitch2.Index = 0
        Me.ctmToolPitch2.Text = "2x"
        '
        'ctmToolPitch4
        '
        Me.ctmToolPitch4.Index = 1
        Me.ctmToolPitch4.Text = "4x"
        '
        'ctmToolPitch8
        '
        Me.ctmToolPitch8.Index = 2
        Me.ctmToolPitch8.Text = "8x"
        '
        'ctmToolPitch16
        '
        Me.ctmToolPitch16.Index = 3
        Me.ctmToolPitch16.Text = "16x"
        '
        'ctmToolPitch32
        '
        Me.ctmToolPitch32.Index = 4
        Me.ctmToolPitch32.Text = "32x"
        '
        'ctmToolPitch50
        '
        Me.ctmToolPitch50.Index = 5
        Me.ctmToolPitch50.Text = "50x"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 6
        Me.MenuItem21.Text = "-"
        '
        'ctmToolPitchHelp
        '
        Me.ctmToolPitchHelp.Index = 7
        Me.ctmToolPitchHelp.Text = "Show help on this"
        '
        'ctmToolRate
        '
        Me.ctmToolRate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolRate2, Me.ctmToolRate4, Me.ctmToolRate8, Me.ctmToolRate16, Me.ctmToolRate32, Me.ctmToolRate50, Me.MenuItem24, Me.ctmToolRateHelp})
        '
        'ctmToolRate2
        '
        Me.ctmToolRate2.Index = 0
        Me.ctmToolRate2.Text = "2x"
        '
        'ctmToolRate4
        '
        Me.ctmToolRate4.Index = 1
        Me.ctmToolRate4.Text = "4x"
        '
        'ctmToolRate8
        '
        Me.ctmToolRate8.Index = 2
        Me.ctmToolRate8.Text = "8x"
        '
        'ctmToolRate16
        '
        Me.ctmToolRate16.Index = 3
        Me.ctmToolRate16.Text = "16x"
        '
        'ctmToolRate32
        '
        Me.ctmToolRate32.Index = 4
        Me.ctmToolRate32.Text = "32x"
        '
        'ctmToolRate50
        '
        Me.ctmToolRate50.Index = 5
        Me.ctmToolRate50.Text = "50x"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 6
        Me.MenuItem24.Text = "-"
        '
        'ctmToolRateHelp
        '
        Me.ctmToolRateHelp.Index = 7
        Me.ctmToolRateHelp.Text = "Show help on this"
        '
        'ctmToolPlaylist
        '
        Me.ctmToolPlaylist.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolPlaylistNone, Me.ctmToolPlaylist1, Me.ctmToolPlaylist2, Me.ctmToolPlaylist3, Me.ctmToolPlaylist4, Me.ctmToolPlaylist5, Me.ctmToolPlaylist6, Me.ctmToolPlaylist7, Me.ctmToolPlaylist8, Me.ctmToolPlaylist9, Me.ctmToolPlaylist10})
        '
        'ctmToolPlaylistNone
        '
        Me.ctmToolPlaylistNone.Index = 0
        Me.ctmToolPlaylistNone.Text = "Independent"
        '
        'ctmToolPlaylist1
        '
        Me.ctmToolPlaylist1.Index = 1
        Me.ctmToolPlaylist1.Text = "Playlist 1"
        '
        'ctmToolPlaylist2
        '
        Me.ctmToolPlaylist2.Index = 2
        Me.ctmToolPlaylist2.Text = "Playlist 2"
        '
        'ctmToolPlaylist3
        '
        Me.ctmToolPlaylist3.Index = 3
        Me.ctmToolPlaylist3.Text = "Playlist 3"
        '
        'ctmToolPlaylist4
        '
        Me.ctmToolPlaylist4.Index = 4
        Me.ctmToolPlaylist4.Text = "Playlist 4"
        '
        'ctmToolPlaylist5
        '
        Me.ctmToolPlaylist5.Index = 5
        Me.ctmToolPlaylist5.Text = "Playlist 5"
        '
        'ctmToolPlaylist6
        '
        Me.ctmToolPlaylist6.Index = 6
        Me.ctmToolPlaylist6.Text = "Playlist 6"
        '
        'ctmToolPlaylist7
        '
        Me.ctmToolPlaylist7.Index = 7
        Me.ctmToolPlaylist7.Text = "Playlist 7"
        '
        'ctmToolPlaylist8
        '
        Me.ctmToolPlaylist8.Index = 8
        Me.ctmToolPlaylist8.Text = "Playlist 8"
        '
        'ctmToolPlaylist9
        '
        Me.ctmToolPlaylist9.Index = 9
        Me.ctmToolPlaylist9.Text = "Playlist 9"
        '
        'ctmToolPlaylist10
        '
        Me.ctmToolPlaylist10.Index = 10
        Me.ctmToolPlaylist10.Text = "Playlist 10"
        '
        'ctmToolMixer
        '
        Me.ctmToolMixer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolMixerNone, Me.ctmToolMixer1, Me.ctmToolMixer2, Me.ctmToolMixer3, Me.ctmToolMixer4, Me.ctmToolMixer5, Me.ctmToolMixer6, Me.ctmToolMixer7, Me.ctmToolMixer8, Me.ctmToolMixer9, Me.ctmToolMixer10})
        '
        'ctmToolMixerNone
        '
        Me.ctmToolMixerNone.Index = 0
        Me.ctmToolMixerNone.Text = "No mixer"
        '
        'ctmToolMixer1
        '
        Me.ctmToolMixer1.Index = 1
        Me.ctmToolMixer1.Text = "Mixer 1"
        '
        'ctmToolMixer2
        '
        Me.ctmToolMixer2.Index = 2
        Me.ctmToolMixer2.Text = "Mixer 2"
        '
        'ctmToolMixer3
        '
        Me.ctmToolMixer3.Index = 3
        Me.ctmToolMixer3.Text = "Mixer 3"
        '
        'ctmToolMixer4
        '
        Me.ctmToolMixer4.Index = 4
        Me.ctmToolMixer4.Text = "Mixer 4"
        '
        'ctmToolMixer5
        '
        Me.ctmToolMixer5.Index = 5
        Me.ctmToolMixer5.Text = "Mixer 5"
        '
        'ctmToolMixer6
        '
        Me.ctmToolMixer6.Index = 6
        Me.ctmToolMixer6.Text = "Mixer 6"
        '
        'ctmToolMixer7
        '
        Me.ctmToolMixer7.Index = 7
        Me.ctmToolMixer7.Text = "Mixer 7"
        '
        'ctmToolMixer8
        '
        Me.ctmToolMixer8.Index = 8
        Me.ctmToolMixer8.Text = "Mixer 8"
        '
        'ctmToolMixer9
        '
        Me.ctmToolMixer9.Index = 9
        Me.ctmToolMixer9.Text = "Mixer 9"
        '
        'ctmToolMixer10
        '
        Me.ctmToolMixer10.Index = 10
        Me.ctmToolMixer10.Text = "Mixer 10"
        '
        'ctmToolPlayer
        '
        Me.ctmToolPlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolPlayerNone, Me.ctmToolPlayer1, Me.ctmToolPlayer2, Me.ctmToolPlayer3, Me.ctmToolPlayer4, Me.ctmToolPlayer5, Me.ctmToolPlayer6, Me.ctmToolPlayer7, Me.ctmToolPlayer8, Me.ctmToolPlayer9, Me.ctmToolPlayer10})
        '
        'ctmToolPlayerNone
        '
        Me.ctmToolPlayerNone.Index = 0
        Me.ctmToolPlayerNone.Text = "No link"
        '
        'ctmToolPlayer1
        '
        Me.ctmToolPlayer1.Index = 1
        Me.ctmToolPlayer1.Text = "Player 1"
        '
        'ctmToolPlayer2
        '
        Me.ctmToolPlayer2.Index = 2
        Me.ctmToolPlayer2.Text = "Player 2"
        '
        'ctmToolPlayer3
        '
        Me.ctmToolPlayer3.Index = 3
        Me.ctmToolPlayer3.Text = "Player 3"
        '
        'ctmToolPlayer4
        '
        Me.ctmToolPlayer4.Index = 4
        Me.ctmToolPlayer4.Text = "Player 4"
        '
        'ctmToolPlayer5
        '
        Me.ctmToolPlayer5.Index = 5
        Me.ctmToolPlayer5.Text = "Player 5"
        '
        'ctmToolPlayer6
        '
        Me.ctmToolPlayer6.Index = 6
        Me.ctmToolPlayer6.Text = "Player 6"
        '
        'ctmToolPlayer7
        '
        Me.ctmToolPlayer7.Index = 7
        Me.ctmToolPlayer7.Text = "Player 7"
        '
        'ctmToolPlayer8
        '
        Me.ctmToolPlayer8.Index = 8
        Me.ctmToolPlayer8.Text = "Player 8"
        '
        'ctmToolPlayer9
        '
        Me.ctmToolPlayer9.Index = 9
        Me.ctmToolPlayer9.Text = "Player 9"
        '
        'ctmToolPlayer10
        '
        Me.ctmToolPlayer10.Index = 10
        Me.ctmToolPlayer10.Text = "Player 10"
        '
        'ctmToolOutput
        '
        Me.ctmToolOutput.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmToolOutput1, Me.ctmToolOutput2, Me.ctmToolOutput3, Me.ctmToolOutput4, Me.ctmToolOutput5, Me.ctmToolOutput6, Me.ctmToolOutput7, Me.ctmToolOutput8, Me.ctmToolOutput9, Me.ctmToolOutput10})
        '
        'ctmToolOutput1
        '
        Me.ctmToolOutput1.Index = 0
        Me.ctmToolOutput1.Text = "Output 1"
        '
        'ctmToolOutput2
        '
        Me.ctmToolOutput2.Index = 1
        Me.ctmToolOutput2.Text = "Output 2"
        '
        'ctmToolOutput3
        '
        Me.ctmToolOutput3.Index = 2
        Me.ctmToolOutput3.Text = "Output 3"
        '
        'ctmToolOutput4
        '
        Me.ctmToolOutput4.Index = 3
        Me.ctmToolOutput4.Text = "Output 4"
        '
        'ctmToolOutput5
        '
        Me.ctmToolOutput5.Index = 4
        Me.ctmToolOutput5.Text = "Output 5"
        '
        'ctmToolOutput6
        '
        Me.ctmToolOutput6.Index = 5
        Me.ctmToolOutput6.Text = "Output 6"
        '
        'ctmToolOutput7
        '
        Me.ctmToolOutput7.Index = 6
        Me.ctmToolOutput7.Text = "Output 7"
        '
        'ctmToolOutput8
        '
        Me.ctmToolOutput8.Index = 7
        Me.ctmToolOutput8.Text = "Output 8"
        '
        'ctmToolOutput9
        '
        Me.ctmToolOutput9.Index = 8
        Me.ctmToolOutput9.Text = "Output 9"
        '
        'ctmToolOutput10
        '
        Me.ctmToolOutput10.Index = 9
        Me.ctmToolOutput10.Text = "Output 10"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tab1
        '
        Me.tab1.AllowDrop = True
        Me.tab1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tab1.ContextMenu = Me.ctmPlayer
        Me.tab1.Controls.Add(Me.tpPlayer)
        Me.tab1.Controls.Add(Me.tpSettings)
        Me.tab1.HotTrack = True
        Me.tab1.ImageList = Me.ImageList1
        Me.tab1.Location = New System.Drawing.Point(8, 8)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(640, 280)
        Me.tab1.TabIndex = 43
        '
        'tpPlayer
        '
        Me.tpPlayer.Controls.Add(Me.sb5)
        Me.tpPlayer.Controls.Add(Me.sb2)
        Me.tpPlayer.Controls.Add(Me.sb1)
        Me.tpPlayer.Controls.Add(Me.gbVisual)
        Me.tpPlayer.Controls.Add(Me.gbRate)
        Me.tpPlayer.Controls.Add(Me.gbPitch)
        Me.tpPlayer.Controls.Add(Me.gbTempo)
        Me.tpPlayer.Controls.Add(Me.gbVol)
        Me.tpPlayer.Controls.Add(Me.tb1)
        Me.tpPlayer.Controls.Add(Me.picVisualVU)
        Me.tpPlayer.Controls.Add(Me.picNoVU)
        Me.tpPlayer.ImageIndex = 5
        Me.tpPlayer.Location = New System.Drawing.Point(4, 26)
        Me.tpPlayer.Name = "tpPlayer"
        Me.tpPlayer.Size = New System.Drawing.Size(632, 250)
        Me.tpPlayer.TabIndex = 0
        Me.tpPlayer.Text = "Player"
        '
        'sb5
        '
        Me.sb5.AllowDrop = True
        Me.sb5.ContextMenu = Me.ctmsb5
        Me.sb5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb5.Location = New System.Drawing.Point(0, 184)
        Me.sb5.Name = "sb5"
        Me.sb5.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpTimePosition, Me.sbpTimeRemain, Me.sbpTimeTilEnd, Me.sbpDuration})
        Me.sb5.ShowPanels = True
        Me.sb5.Size = New System.Drawing.Size(632, 22)
        Me.sb5.SizingGrip = False
        Me.sb5.TabIndex = 51
        '
        'sbpTimePosition
        '
        Me.sbpTimePosition.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTimePosition.Icon = CType(resources.GetObject("sbpTimePosition.Icon"), System.Drawing.Icon)
        Me.sbpTimePosition.Text = "---"
        Me.sbpTimePosition.Width = 158
        '
        'sbpTimeRemain
        '
        Me.sbpTimeRemain.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTimeRemain.Icon = CType(resources.GetObject("sbpTimeRemain.Icon"), System.Drawing.Icon)
        Me.sbpTimeRemain.Text = "---"
        Me.sbpTimeRemain.Width = 158
        '
        'sbpTimeTilEnd
        '
        Me.sbpTimeTilEnd.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTimeTilEnd.Icon = CType(resources.GetObject("sbpTimeTilEnd.Icon"), System.Drawing.Icon)
        Me.sbpTimeTilEnd.Text = "---"
        Me.sbpTimeTilEnd.Width = 158
        '
        'sbpDuration
        '
        Me.sbpDuration.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpDuration.Icon = CType(resources.GetObject("sbpDuration.Icon"), System.Drawing.Icon)
        Me.sbpDuration.Text = "---"
        Me.sbpDuration.Width = 158
        '
        'sb2
        '
        Me.sb2.AllowDrop = True
        Me.sb2.ContextMenu = Me.ctmsb2
        Me.sb2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb2.Location = New System.Drawing.Point(0, 206)
        Me.sb2.Name = "sb2"
        Me.sb2.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpVolume, Me.sbpSuppress, Me.sbpTempo, Me.sbpPitch, Me.sbpRate})
        Me.sb2.ShowPanels = True
        Me.sb2.Size = New System.Drawing.Size(632, 22)
        Me.sb2.SizingGrip = False
        Me.sb2.TabIndex = 50
        '
        'sbpVolume
        '
        Me.sbpVolume.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpVolume.Icon = CType(resources.GetObject("sbpVolume.Icon"), System.Drawing.Icon)
        Me.sbpVolume.Text = "100%"
        Me.sbpVolume.ToolTipText = "Volume"
        Me.sbpVolume.Width = 133
        '
        'sbpSuppress
        '
        Me.sbpSuppress.Icon = CType(resources.GetObject("sbpSuppress.Icon"), System.Drawing.Icon)
        Me.sbpSuppress.Text = "0%"
        Me.sbpSuppress.ToolTipText = "Suppressed volume"
        '
        'sbpTempo
        '
        Me.sbpTempo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTempo.Icon = CType(resources.GetObject("sbpTempo.Icon"), System.Drawing.Icon)
        Me.sbpTempo.Text = "0.00%"
        Me.sbpTempo.ToolTipText = "Tempo"
        Me.sbpTempo.Width = 133
        '
        'sbpPitch
        '
        Me.sbpPitch.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpPitch.Icon = CType(resources.GetObject("sbpPitch.Icon"), System.Drawing.Icon)
        Me.sbpPitch.Text = "0.00%"
        Me.sbpPitch.ToolTipText = "Pitch"
        Me.sbpPitch.Width = 133
        '
        'sbpRate
        '
        Me.sbpRate.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpRate.Icon = CType(resources.GetObject("sbpRate.Icon"), System.Drawing.Icon)
        Me.sbpRate.Text = "0.00%"
        Me.sbpRate.ToolTipText = "Rate"
        Me.sbpRate.Width = 133
        '
        'sb1
        '
        Me.sb1.AllowDrop = True
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(0, 228)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFileName, Me.sbpStatus, Me.sbpPercent})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(632, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 49
        '
        'sbpFileName
        '
        Me.sbpFileName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpFileName.Icon = CType(resources.GetObject("sbpFileName.Icon"), System.Drawing.Icon)
        Me.sbpFileName.Text = "No media loaded"
        Me.sbpFileName.ToolTipText = "File name"
        Me.sbpFileName.Width = 492
        '
        'sbpStatus
        '
        Me.sbpStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpStatus.Icon = CType(resources.GetObject("sbpStatus.Icon"), System.Drawing.Icon)
        Me.sbpStatus.Text = "Empty"
        Me.sbpStatus.ToolTipText = "Player status"
        Me.sbpStatus.Width = 87
        '
        'sbpPercent
        '
        Me.sbpPercent.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpPercent.Icon = CType(resources.GetObject("sbpPercent.Icon"), System.Drawing.Icon)
        Me.sbpPercent.Text = "---"
        Me.sbpPercent.ToolTipText = "Progress"
        Me.sbpPercent.Width = 53
        '
        'tb1
        '
        Me.tb1.AllowDrop = True
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbTempo, Me.tbbPitch, Me.tbbRate, Me.tbbSep1, Me.tbbSource, Me.tbbMixer, Me.tbbPlayer, Me.tbbSep2, Me.tbbZero, Me.tbbPlayPause, Me.tbbRewind, Me.tbbFF, Me.tbbEject, Me.tbbRepeat, Me.tbbsep3, Me.tbbOutput})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(632, 117)
        Me.tb1.TabIndex = 43
        Me.tb1.Visible = False
        '
        'tbbTempo
        '
        Me.tbbTempo.DropDownMenu = Me.ctmToolTempo
        Me.tbbTempo.ImageIndex = 0
        Me.tbbTempo.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbTempo.Text = "32x"
        Me.tbbTempo.ToolTipText = "-"
        '
        'tbbPitch
        '
        Me.tbbPitch.DropDownMenu = Me.ctmToolPitch
        Me.tbbPitch.ImageIndex = 1
        Me.tbbPitch.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbPitch.Text = "32x"
        Me.tbbPitch.ToolTipText = "-"
        '
        'tbbRate
        '
        Me.tbbRate.DropDownMenu = Me.ctmToolRate
        Me.tbbRate.ImageIndex = 2
        Me.tbbRate.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbRate.Text = "32x"
        Me.tbbRate.ToolTipText = "-"
        '
        'tbbSep1
        '
        Me.tbbSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbSource
        '
        Me.tbbSource.DropDownMenu = Me.ctmToolPlaylist
        Me.tbbSource.ImageIndex = 3
        Me.tbbSource.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbSource.Text = "Playlist 1"
        Me.tbbSource.ToolTipText = "-"
        '
        'tbbMixer
        '
        Me.tbbMixer.DropDownMenu = Me.ctmToolMixer
        Me.tbbMixer.ImageIndex = 4
        Me.tbbMixer.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMixer.Text = "Mixer 1"
        Me.tbbMixer.ToolTipText = "-"
        '
        'tbbPlayer
        '
        Me.tbbPlayer.DropDownMenu = Me.ctmToolPlayer
        Me.tbbPlayer.ImageIndex = 5
        Me.tbbPlayer.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbPlayer.Text = "Player 2"
        Me.tbbPlayer.ToolTipText = "-"
        '
        'tbbSep2
        '
        Me.tbbSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbZero
        '
        Me.tbbZero.ImageIndex = 9
        Me.tbbZero.Text = "Zero"
        Me.tbbZero.ToolTipText = "-"
        '
        'tbbPlayPause
        '
        Me.tbbPlayPause.ImageIndex = 10
        Me.tbbPlayPause.Text = "Play/pause"
        Me.tbbPlayPause.ToolTipText = "-"
        '
        'tbbRewind
        '
        Me.tbbRewind.ImageIndex = 14
        Me.tbbRewind.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbRewind.Text = "Rew"
        Me.tbbRewind.ToolTipText = "-"
        '
        'tbbFF
        '
        Me.tbbFF.ImageIndex = 13
        Me.tbbFF.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbFF.Text = "FF"
        Me.tbbFF.ToolTipText = "-"
        '
        'tbbEject
        '
        Me.tbbEject.ImageIndex = 11
        Me.tbbEject.Text = "Eject"
        Me.tbbEject.ToolTipText = "-"
        '
        'tbbRepeat
        '
        Me.tbbRepeat.ImageIndex = 15
        Me.tbbRepeat.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbRepeat.Text = "Repeat"
        Me.tbbRepeat.ToolTipText = "-"
        '
        'tbbsep3
        '
        Me.tbbsep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbOutput
        '
        Me.tbbOutput.DropDownMenu = Me.ctmToolOutput
        Me.tbbOutput.ImageIndex = 6
        Me.tbbOutput.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbOutput.Text = "Air"
        Me.tbbOutput.ToolTipText = "-"
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.tabSettings)
        Me.tpSettings.ImageIndex = 16
        Me.tpSettings.Location = New System.Drawing.Point(4, 26)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(632, 250)
        Me.tpSettings.TabIndex = 1
        Me.tpSettings.Text = "Settings"
        '
        'tabSettings
        '
        Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSettings.Controls.Add(Me.tpAutoAssign)
        Me.tabSettings.Controls.Add(Me.tpDisplay1)
        Me.tabSettings.Controls.Add(Me.tpDisplay2)
        Me.tabSettings.Controls.Add(Me.tpKeyboard)
        Me.tabSettings.Controls.Add(Me.tpBehaviour)
        Me.tabSettings.HotTrack = True
        Me.tabSettings.ImageList = Me.ImageList1
        Me.tabSettings.Location = New System.Drawing.Point(8, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(616, 240)
        Me.tabSettings.TabIndex = 2
        '
        'tpAutoAssign
        '
        Me.tpAutoAssign.Controls.Add(Me.gbAutoAssign)
        Me.tpAutoAssign.ImageIndex = 19
        Me.tpAutoAssign.Location = New System.Drawing.Point(4, 26)
        Me.tpAutoAssign.Name = "tpAutoAssign"
        Me.tpAutoAssign.Size = New System.Drawing.Size(608, 210)
        Me.tpAutoAssign.TabIndex = 1
        Me.tpAutoAssign.Text = "Auto-assign"
        '
        'gbAutoAssign
        '
        Me.gbAutoAssign.ContextMenu = Me.ctmHelpOnly
        Me.gbAutoAssign.Controls.Add(Me.chkAutoMixerAssign)
        Me.gbAutoAssign.Controls.Add(Me.chkAutoPlaylistAssign)
        Me.gbAutoAssign.Location = New System.Drawing.Point(8, 8)
        Me.gbAutoAssign.Name = "gbAutoAssign"
        Me.gbAutoAssign.Size = New System.Drawing.Size(592, 192)
        Me.gbAutoAssign.TabIndex = 1
        Me.gbAutoAssign.TabStop = False
        Me.gbAutoAssign.Text = "Auto-assign"
        '
        'chkAutoMixerAssign
        '
        Me.chkAutoMixerAssign.ContextMenu = Me.ctmHelpOnly
        Me.chkAutoMixerAssign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoMixerAssign.Location = New System.Drawing.Point(16, 48)
        Me.chkAutoMixerAssign.Name = "chkAutoMixerAssign"
        Me.chkAutoMixerAssign.Size = New System.Drawing.Size(568, 24)
        Me.chkAutoMixerAssign.TabIndex = 5
        Me.chkAutoMixerAssign.Text = "Automatically assign a Mixer to this Player when a Mixer is opened or closed"
        '
        'chkAutoPlaylistAssign
        '
        Me.chkAutoPlaylistAssign.ContextMenu = Me.ctmHelpOnly
        Me.chkAutoPlaylistAssign.Location = New System.Drawing.Point(16, 24)
        Me.chkAutoPlaylistAssign.Name = "chkAutoPlaylistAssign"
        Me.chkAutoPlaylistAssign.Size = New System.Drawing.Size(568, 24)
        Me.chkAutoPlaylistAssign.TabIndex = 4
        Me.chkAutoPlaylistAssign.Text = "Automatically assign a Playlist to this Player when a Playlist is opened or close" & _
            "d"
        '
        'tpDisplay1
        '
        Me.tpDisplay1.Controls.Add(Me.gbDisplay1)
        Me.tpDisplay1.ImageIndex = 18
        Me.tpDisplay1.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay1.Name = "tpDisplay1"
        Me.tpDisplay1.Size = New System.Drawing.Size(608, 210)
        Me.tpDisplay1.TabIndex = 0
        Me.tpDisplay1.Text = "Display 1"
        '
        'gbDisplay1
        '
        Me.gbDisplay1.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay1.Controls.Add(Me.chkShowBottomStatusBar)
        Me.gbDisplay1.Controls.Add(Me.chkShowMiddleStatusBar)
        Me.gbDisplay1.Controls.Add(Me.chkShowTopStatusBar)
        Me.gbDisplay1.Controls.Add(Me.chkShowToolBar)
        Me.gbDisplay1.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay1.Name = "gbDisplay1"
        Me.gbDisplay1.Size = New System.Drawing.Size(592, 192)
        Me.gbDisplay1.TabIndex = 0
        Me.gbDisplay1.TabStop = False
        Me.gbDisplay1.Text = "Display 1"
        '
        'chkShowBottomStatusBar
        '
        Me.chkShowBottomStatusBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowBottomStatusBar.Location = New System.Drawing.Point(16, 88)
        Me.chkShowBottomStatusBar.Name = "chkShowBottomStatusBar"
        Me.chkShowBottomStatusBar.Size = New System.Drawing.Size(568, 24)
        Me.chkShowBottomStatusBar.TabIndex = 3
        Me.chkShowBottomStatusBar.Text = "Show player status bar (bottom)"
        '
        'chkShowMiddleStatusBar
        '
        Me.chkShowMiddleStatusBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowMiddleStatusBar.Location = New System.Drawing.Point(16, 64)
        Me.chkShowMiddleStatusBar.Name = "chkShowMiddleStatusBar"
        Me.chkShowMiddleStatusBar.Size = New System.Drawing.Size(568, 24)
        Me.chkShowMiddleStatusBar.TabIndex = 2
        Me.chkShowMiddleStatusBar.Text = "Show media status bar (middle)"
        '
        'chkShowTopStatusBar
        '
        Me.chkShowTopStatusBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowTopStatusBar.Location = New System.Drawing.Point(16, 40)
        Me.chkShowTopStatusBar.Name = "chkShowTopStatusBar"
        Me.chkShowTopStatusBar.Size = New System.Drawing.Size(568, 24)
        Me.chkShowTopStatusBar.TabIndex = 1
        Me.chkShowTopStatusBar.Text = "Show time status bar (top)"
        '
        'chkShowToolBar
        '
        Me.chkShowToolBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowToolBar.Location = New System.Drawing.Point(16, 16)
        Me.chkShowToolBar.Name = "chkShowToolBar"
        Me.chkShowToolBar.Size = New System.Drawing.Size(568, 24)
        Me.chkShowToolBar.TabIndex = 0
        Me.chkShowToolBar.Text = "Show tool bar"
        '
        'tpDisplay2
        '
        Me.tpDisplay2.Controls.Add(Me.gbDisplay2)
        Me.tpDisplay2.ImageIndex = 18
        Me.tpDisplay2.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay2.Name = "tpDisplay2"
        Me.tpDisplay2.Size = New System.Drawing.Size(608, 210)
        Me.tpDisplay2.TabIndex = 4
        Me.tpDisplay2.Text = "Display 2"
        '
        'gbDisplay2
        '
        Me.gbDisplay2.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay2.Controls.Add(Me.chkShowRate)
        Me.gbDisplay2.Controls.Add(Me.chkShowPitch)
        Me.gbDisplay2.Controls.Add(Me.chkShowTempo)
        Me.gbDisplay2.Controls.Add(Me.chkShowVolume)
        Me.gbDisplay2.Controls.Add(Me.chkShowVUOnly)
        Me.gbDisplay2.Controls.Add(Me.chkShowVUMeter)
        Me.gbDisplay2.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay2.Name = "gbDisplay2"
        Me.gbDisplay2.Size = New System.Drawing.Size(592, 192)
        Me.gbDisplay2.TabIndex = 0
        Me.gbDisplay2.TabStop = False
        Me.gbDisplay2.Text = "Display 2"
        '
        'chkShowRate
        '
        Me.chkShowRate.ContextMenu = Me.ctmHelpOnly
        Me.chkShowRate.Location = New System.Drawing.Point(16, 64)
        Me.chkShowRate.Name = "chkShowRate"
        Me.chkShowRate.Size = New System.Drawing.Size(560, 24)
        Me.chkShowRate.TabIndex = 9
        Me.chkShowRate.Text = "Show rate slider"
        '
        'chkShowPitch
        '
        Me.chkShowPitch.ContextMenu = Me.ctmHelpOnly
        Me.chkShowPitch.Location = New System.Drawing.Point(16, 112)
        Me.chkShowPitch.Name = "chkShowPitch"
        Me.chkShowPitch.Size = New System.Drawing.Size(560, 24)
        Me.chkShowPitch.TabIndex = 8
        Me.chkShowPitch.Text = "Show pitch slider"
        '
        'chkShowTempo
        '
        Me.chkShowTempo.ContextMenu = Me.ctmHelpOnly
        Me.chkShowTempo.Location = New System.Drawing.Point(16, 88)
        Me.chkShowTempo.Name = "chkShowTempo"
        Me.chkShowTempo.Size = New System.Drawing.Size(560, 24)
        Me.chkShowTempo.TabIndex = 7
        Me.chkShowTempo.Text = "Show tempo slider"
        '
        'chkShowVolume
        '
        Me.chkShowVolume.ContextMenu = Me.ctmHelpOnly
        Me.chkShowVolume.Location = New System.Drawing.Point(16, 40)
        Me.chkShowVolume.Name = "chkShowVolume"
        Me.chkShowVolume.Size = New System.Drawing.Size(560, 24)
        Me.chkShowVolume.TabIndex = 6
        Me.chkShowVolume.Text = "Show volume slider"
        '
        'chkShowVUOnly
        '
        Me.chkShowVUOnly.ContextMenu = Me.ctmHelpOnly
        Me.chkShowVUOnly.Location = New System.Drawing.Point(144, 16)
        Me.chkShowVUOnly.Name = "chkShowVUOnly"
        Me.chkShowVUOnly.Size = New System.Drawing.Size(152, 24)
        Me.chkShowVUOnly.TabIndex = 5
        Me.chkShowVUOnly.Text = "Only if Player is playing"
        '
        'chkShowVUMeter
        '
        Me.chkShowVUMeter.ContextMenu = Me.ctmHelpOnly
        Me.chkShowVUMeter.Location = New System.Drawing.Point(16, 16)
        Me.chkShowVUMeter.Name = "chkShowVUMeter"
        Me.chkShowVUMeter.Size = New System.Drawing.Size(120, 24)
        Me.chkShowVUMeter.TabIndex = 4
        Me.chkShowVUMeter.Text = "Show VU meter"
        '
        'tpKeyboard
        '
        Me.tpKeyboard.Controls.Add(Me.gbKeyboard)
        Me.tpKeyboard.ImageIndex = 17
        Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
        Me.tpKeyboard.Name = "tpKeyboard"
        Me.tpKeyboard.Size = New System.Drawing.Size(608, 210)
        Me.tpKeyboard.TabIndex = 2
        Me.tpKeyboard.Text = "Keyboard"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.ContextMenu = Me.ctmHelpOnly
        Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
        Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(592, 192)
        Me.gbKeyboard.TabIndex = 0
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'chkActiveAssignments
        '
        Me.chkActiveAssignments.ContextMenu = Me.ctmHelpOnly
        Me.chkActiveAssignments.Location = New System.Drawing.Point(16, 24)
        Me.chkActiveAssignments.Name = "chkActiveAssignments"
        Me.chkActiveAssignments.Size = New System.Drawing.Size(560, 32)
        Me.chkActiveAssignments.TabIndex = 1
        Me.chkActiveAssignments.Text = "If the key press relating to this Player has been assigned more than once, only a" & _
            "ccept it if this Player is active"
        '
        'tpBehaviour
        '
        Me.tpBehaviour.Controls.Add(Me.gbBehaviour)
        Me.tpBehaviour.ImageIndex = 20
        Me.tpBehaviour.Location = New System.Drawing.Point(4, 26)
        Me.tpBehaviour.Name = "tpBehaviour"
        Me.tpBehaviour.Size = New System.Drawing.Size(608, 210)
        Me.tpBehaviour.TabIndex = 3
        Me.tpBehaviour.Text = "Behaviour"
        '
        'gbBehaviour
        '
        Me.gbBehaviour.ContextMenu = Me.ctmHelpOnly
        Me.gbBehaviour.Controls.Add(Me.chkRemoveFadeOut)
        Me.gbBehaviour.Controls.Add(Me.chkSampleFade)
        Me.gbBehaviour.Controls.Add(Me.chkRemoveDependent)
        Me.gbBehaviour.Controls.Add(Me.chkRemoveNotDependent)
        Me.gbBehaviour.Location = New System.Drawing.Point(8, 8)
        Me.gbBehaviour.Name = "gbBehaviour"
        Me.gbBehaviour.Size = New System.Drawing.Size(592, 192)
        Me.gbBehaviour.TabIndex = 0
        Me.gbBehaviour.TabStop = False
        Me.gbBehaviour.Text = "Behaviour"
        '
        'chkRemoveFadeOut
        '
        Me.chkRemoveFadeOut.ContextMenu = Me.ctmHelpOnly
        Me.chkRemoveFadeOut.Location = New System.Drawing.Point(16, 72)
        Me.chkRemoveFadeOut.Name = "chkRemoveFadeOut"
        Me.chkRemoveFadeOut.Size = New System.Drawing.Size(560, 24)
        Me.chkRemoveFadeOut.TabIndex = 3
        Me.chkRemoveFadeOut.Text = "When a fade out has ended on this Player, remove the media"
        '
        'chkSampleFade
        '
        Me.chkSampleFade.ContextMenu = Me.ctmHelpOnly
        Me.chkSampleFade.Location = New System.Drawing.Point(16, 96)
        Me.chkSampleFade.Name = "chkSampleFade"
        Me.chkSampleFade.Size = New System.Drawing.Size(560, 24)
        Me.chkSampleFade.TabIndex = 2
        Me.chkSampleFade.Text = "Suppress Player volume levels while a Sample is Playing and return to normal when" & _
            " it has finished"
        '
        'chkRemoveDependent
        '
        Me.chkRemoveDependent.ContextMenu = Me.ctmHelpOnly
        Me.chkRemoveDependent.Location = New System.Drawing.Point(16, 48)
        Me.chkRemoveDependent.Name = "chkRemoveDependent"
        Me.chkRemoveDependent.Size = New System.Drawing.Size(560, 24)
        Me.chkRemoveDependent.TabIndex = 1
        Me.chkRemoveDependent.Text = "If Player is indepedent, remove media from Player when it has finished Playing"
        '
        'chkRemoveNotDependent
        '
        Me.chkRemoveNotDependent.ContextMenu = Me.ctmHelpOnly
        Me.chkRemoveNotDependent.Location = New System.Drawing.Point(16, 24)
        Me.chkRemoveNotDependent.Name = "chkRemoveNotDependent"
        Me.chkRemoveNotDependent.Size = New System.Drawing.Size(560, 24)
        Me.chkRemoveNotDependent.TabIndex = 0
        Me.chkRemoveNotDependent.Text = "If Player is not indepedent, remove media from Player when it has finished Playin" & _
            "g"
        '
        'ctmsb1MoveToPlaylist
        '
        Me.ctmsb1MoveToPlaylist.Index = 2
        Me.ctmsb1MoveToPlaylist.Text = "Move this media to its Playlist"
        '
        'frmPlayer
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(648, 294)
        Me.ContextMenu = Me.ctmPlayer
        Me.Controls.Add(Me.tab1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.tbPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTempo.ResumeLayout(False)
        Me.gbPitch.ResumeLayout(False)
        Me.gbRate.ResumeLayout(False)
        Me.gbVisual.ResumeLayout(False)
        Me.gbVol.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.tpPlayer.ResumeLayout(False)
        CType(Me.sbpTimePosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTimeRemain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTimeTilEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSuppress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tpAutoAssign.ResumeLayout(False)
        Me.gbAutoAssign.ResumeLayout(False)
        Me.tpDisplay1.ResumeLayout(False)
        Me.gbDisplay1.ResumeLayout(False)
        Me.tpDisplay2.ResumeLayout(False)
        Me.gbDisplay2.ResumeLayout(False)
        Me.tpKeyboard.ResumeLayout(False)
        Me.gbKeyboard.ResumeLayout(False)
        Me.tpBehaviour.ResumeLayout(False)
        Me.gbBehaviour.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
