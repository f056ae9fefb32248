Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

#Region "Designer"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSamplePlayer))
        Me.ctmSamplePlayer = New System.Windows.Forms.ContextMenu()
        Me.ctmSamplePlayerActive = New System.Windows.Forms.MenuItem()
        Me.MenuItem31 = New System.Windows.Forms.MenuItem()
        Me.ctmSamplePlayerCreateCopy = New System.Windows.Forms.MenuItem()
        Me.ctmSamplePlayerDefaultSize = New System.Windows.Forms.MenuItem()
        Me.MenuItem30 = New System.Windows.Forms.MenuItem()
        Me.ctmSamplePlayerHelp = New System.Windows.Forms.MenuItem()
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.tab1 = New System.Windows.Forms.TabControl()
        Me.tpSamplePlayer = New System.Windows.Forms.TabPage()
        Me.Media1 = New AudioDjStudio.AudioDjStudio()
        Me.sb1 = New System.Windows.Forms.StatusBar()
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu()
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem()
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem()
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem()
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem()
        Me.sbpBankCount = New System.Windows.Forms.StatusBarPanel()
        Me.sbpSelected = New System.Windows.Forms.StatusBarPanel()
        Me.sbpMedia = New System.Windows.Forms.StatusBarPanel()
        Me.sbpSuppress = New System.Windows.Forms.StatusBarPanel()
        Me.tb1 = New System.Windows.Forms.ToolBar()
        Me.tbbBank = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbAddBank = New System.Windows.Forms.ToolBarButton()
        Me.tbbRenameBank = New System.Windows.Forms.ToolBarButton()
        Me.tbbRemoveBank = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbBankWidth = New System.Windows.Forms.ToolBarButton()
        Me.tbbBankHeight = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.tbbMode = New System.Windows.Forms.ToolBarButton()
        Me.ctmPlayMode = New System.Windows.Forms.ContextMenu()
        Me.ctmPlayModeInstant = New System.Windows.Forms.MenuItem()
        Me.ctmPlayModeQueue = New System.Windows.Forms.MenuItem()
        Me.ctmPlayModeRandom = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.ctmPlayModeSelect = New System.Windows.Forms.MenuItem()
        Me.MenuItem29 = New System.Windows.Forms.MenuItem()
        Me.ctmPlayModeHelp = New System.Windows.Forms.MenuItem()
        Me.tbbStop = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.tbbOutput = New System.Windows.Forms.ToolBarButton()
        Me.ctmOutput = New System.Windows.Forms.ContextMenu()
        Me.ctmOutput1 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput2 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput3 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput4 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput5 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput6 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput7 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput8 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput9 = New System.Windows.Forms.MenuItem()
        Me.ctmOutput10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem32 = New System.Windows.Forms.MenuItem()
        Me.ctmOutputHelp = New System.Windows.Forms.MenuItem()
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu()
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyDefaults = New System.Windows.Forms.MenuItem()
        Me.MenuItem35 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyActiveSampleBank = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyAdd = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyRename = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyRemove = New System.Windows.Forms.MenuItem()
        Me.MenuItem39 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyWidth = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyHeight = New System.Windows.Forms.MenuItem()
        Me.MenuItem40 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyPlayMode = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyStopAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem41 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1KeyOutput = New System.Windows.Forms.MenuItem()
        Me.MenuItem33 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsBankSelector = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsAdd = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsRename = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsRemove = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsWidth = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsHeight = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsMode = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsStop = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1ButtonsOutput = New System.Windows.Forms.MenuItem()
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem()
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1RemoveAllEmptySampleBanks = New System.Windows.Forms.MenuItem()
        Me.ctmtb1RemoveAllSampleBanks = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem()
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem()
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem()
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem()
        Me.MenuItem43 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1Hide = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tpSettings = New System.Windows.Forms.TabPage()
        Me.tabSettings = New System.Windows.Forms.TabControl()
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu()
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem()
        Me.tpKeyboard = New System.Windows.Forms.TabPage()
        Me.gbKeyboard = New System.Windows.Forms.GroupBox()
        Me.chkActiveAssignments = New System.Windows.Forms.CheckBox()
        Me.tpDisplay = New System.Windows.Forms.TabPage()
        Me.gbDisplay = New System.Windows.Forms.GroupBox()
        Me.chkShowToolBar = New System.Windows.Forms.CheckBox()
        Me.chkDisplayShowColumnIDs = New System.Windows.Forms.CheckBox()
        Me.chkDisplayShowSampleIDs = New System.Windows.Forms.CheckBox()
        Me.tpErrorChecking = New System.Windows.Forms.TabPage()
        Me.gbErrorChecking = New System.Windows.Forms.GroupBox()
        Me.chkExtendMediaSearch = New System.Windows.Forms.CheckBox()
        Me.chkCheckSamples = New System.Windows.Forms.CheckBox()
        Me.tpControl = New System.Windows.Forms.TabPage()
        Me.gbVolume = New System.Windows.Forms.GroupBox()
        Me.cmbVolumeMode = New System.Windows.Forms.ComboBox()
        Me.ctmSampleIDs = New System.Windows.Forms.ContextMenu()
        Me.ctmSampleIDsKeyboardAssignment = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsKeyboardAssignmentChange = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsKeyboardAssignmentAutoAssign = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsKeyboardAssignmentAutoAssignAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsKeyboardAssignmentRemove = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsKeyboardAssignmentRemoveAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsFontSize = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsFontSizeIncrease = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsFontSizeDecrease = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsFontSizeDefault = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsFontBold = New System.Windows.Forms.MenuItem()
        Me.MenuItem34 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleIDsHelp = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectors = New System.Windows.Forms.ContextMenu()
        Me.ctmColumnSelectorsKeyboardAssignments = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsKeyboardAssignmentsChange = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssign = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsKeyboardAssignmentsRemove = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsKeyboardAssignmentsRemoveAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsFontSize = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsFontSizeIncrease = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsFontSizeDecrease = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsFontSizeDefault = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsFontBold = New System.Windows.Forms.MenuItem()
        Me.MenuItem36 = New System.Windows.Forms.MenuItem()
        Me.ctmColumnSelectorsHelp = New System.Windows.Forms.MenuItem()
        Me.ctmSample = New System.Windows.Forms.ContextMenu()
        Me.ctmSampleRename = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleManualLoad = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleClear = New System.Windows.Forms.MenuItem()
        Me.ctmSampleClearSample = New System.Windows.Forms.MenuItem()
        Me.ctmSampleClearRow = New System.Windows.Forms.MenuItem()
        Me.ctmSampleClearColumn = New System.Windows.Forms.MenuItem()
        Me.ctmSampleClearAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSelect = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSelectAll = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSelectNone = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSelectBlanks = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSelectNonBlanks = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSampleDurations = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSampleDurationsHide = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSampleDurationsSeconds = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSampleDurationsMinutesAndSeconds = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultName = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevels = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevels0 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevels1 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevels2 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevels3 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFolderLevelsAll = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameFileExtension = New System.Windows.Forms.MenuItem()
        Me.ctmSampleDefaultNameShowDriveLetter = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSetToDefaultName = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSetToDefaultNameSample = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSetToDefaultNameRow = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSetToDefaultNameColumn = New System.Windows.Forms.MenuItem()
        Me.ctmSampleSetToDefaultNameAll = New System.Windows.Forms.MenuItem()
        Me.ctmSampleProgressText = New System.Windows.Forms.MenuItem()
        Me.ctmSampleProgressTextRTime = New System.Windows.Forms.MenuItem()
        Me.ctmSampleProgressTextETime = New System.Windows.Forms.MenuItem()
        Me.ctmSampleProgressTextRPercent = New System.Windows.Forms.MenuItem()
        Me.ctmSampleProgressTextEPercent = New System.Windows.Forms.MenuItem()
        Me.ctmSamplesVUMeters = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleLocateMissingMedia = New System.Windows.Forms.MenuItem()
        Me.MenuItem28 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleFontSize = New System.Windows.Forms.MenuItem()
        Me.ctmSampleFontSizeIncrease = New System.Windows.Forms.MenuItem()
        Me.ctmSampleFontSizeDecrease = New System.Windows.Forms.MenuItem()
        Me.MenuItem27 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleFontSizeDefault = New System.Windows.Forms.MenuItem()
        Me.ctmSampleFontBold = New System.Windows.Forms.MenuItem()
        Me.MenuItem37 = New System.Windows.Forms.MenuItem()
        Me.ctmSampleHelp = New System.Windows.Forms.MenuItem()
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog()
        Me.ctmVolume = New System.Windows.Forms.ContextMenu()
        Me.ctmVolumeSetAllToMax = New System.Windows.Forms.MenuItem()
        Me.MenuItem38 = New System.Windows.Forms.MenuItem()
        Me.ctmVolumeHelp = New System.Windows.Forms.MenuItem()
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.tab1.SuspendLayout()
        Me.tpSamplePlayer.SuspendLayout()
        CType(Me.sbpBankCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMedia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSuppress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tpKeyboard.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.tpDisplay.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.tpErrorChecking.SuspendLayout()
        Me.gbErrorChecking.SuspendLayout()
        Me.tpControl.SuspendLayout()
        Me.gbVolume.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctmSamplePlayer
        '
        Me.ctmSamplePlayer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSamplePlayerActive, Me.MenuItem31, Me.ctmSamplePlayerCreateCopy, Me.ctmSamplePlayerDefaultSize, Me.MenuItem30, Me.ctmSamplePlayerHelp})
        '
        'ctmSamplePlayerActive
        '
        Me.ctmSamplePlayerActive.Index = 0
        Me.ctmSamplePlayerActive.Text = "Make me the Active Sample Player"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 1
        Me.MenuItem31.Text = "-"
        '
        'ctmSamplePlayerCreateCopy
        '
        Me.ctmSamplePlayerCreateCopy.Index = 2
        Me.ctmSamplePlayerCreateCopy.Text = "Create a copy of me"
        '
        'ctmSamplePlayerDefaultSize
        '
        Me.ctmSamplePlayerDefaultSize.Index = 3
        Me.ctmSamplePlayerDefaultSize.Text = "Resize me to default size"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 4
        Me.MenuItem30.Text = "-"
        '
        'ctmSamplePlayerHelp
        '
        Me.ctmSamplePlayerHelp.Index = 5
        Me.ctmSamplePlayerHelp.Text = "Show help on this"
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Interval = 50
        '
        'tab1
        '
        Me.tab1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tab1.ContextMenu = Me.ctmSamplePlayer
        Me.tab1.Controls.Add(Me.tpSamplePlayer)
        Me.tab1.Controls.Add(Me.tpSettings)
        Me.tab1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab1.HotTrack = True
        Me.tab1.ImageList = Me.ImageList1
        Me.tab1.Location = New System.Drawing.Point(8, 8)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(672, 416)
        Me.tab1.TabIndex = 14
        '
        'tpSamplePlayer
        '
        Me.tpSamplePlayer.Controls.Add(Me.Media1)
        Me.tpSamplePlayer.Controls.Add(Me.sb1)
        Me.tpSamplePlayer.Controls.Add(Me.tb1)
        Me.tpSamplePlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpSamplePlayer.ImageIndex = 9
        Me.tpSamplePlayer.Location = New System.Drawing.Point(4, 26)
        Me.tpSamplePlayer.Name = "tpSamplePlayer"
        Me.tpSamplePlayer.Size = New System.Drawing.Size(664, 386)
        Me.tpSamplePlayer.TabIndex = 0
        Me.tpSamplePlayer.Text = "Sample Player"
        '
        'Media1
        '
        Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"), AudioDjStudio.FaderObject)
        Me.Media1.Location = New System.Drawing.Point(248, 136)
        Me.Media1.Name = "Media1"
        Me.Media1.Size = New System.Drawing.Size(48, 48)
        Me.Media1.TabIndex = 16
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(0, 362)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpBankCount, Me.sbpSelected, Me.sbpMedia, Me.sbpSuppress})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(664, 24)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 15
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem25, Me.ctmsb1Help})
        '
        'ctmsb1FontSize
        '
        Me.ctmsb1FontSize.Index = 0
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem5, Me.ctmsb1FontSizeDefault})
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
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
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
        'MenuItem25
        '
        Me.MenuItem25.Index = 2
        Me.MenuItem25.Text = "-"
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 3
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'sbpBankCount
        '
        Me.sbpBankCount.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpBankCount.Icon = CType(resources.GetObject("sbpBankCount.Icon"), System.Drawing.Icon)
        Me.sbpBankCount.ToolTipText = "Number of Sample Banks"
        Me.sbpBankCount.Width = 211
        '
        'sbpSelected
        '
        Me.sbpSelected.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpSelected.Icon = CType(resources.GetObject("sbpSelected.Icon"), System.Drawing.Icon)
        Me.sbpSelected.ToolTipText = "Number of selected Samples (Duration)"
        Me.sbpSelected.Width = 211
        '
        'sbpMedia
        '
        Me.sbpMedia.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMedia.Icon = CType(resources.GetObject("sbpMedia.Icon"), System.Drawing.Icon)
        Me.sbpMedia.Text = "No Sample's playing"
        Me.sbpMedia.ToolTipText = "Sample Player activity"
        Me.sbpMedia.Width = 211
        '
        'sbpSuppress
        '
        Me.sbpSuppress.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpSuppress.Icon = CType(resources.GetObject("sbpSuppress.Icon"), System.Drawing.Icon)
        Me.sbpSuppress.ToolTipText = "Current volume suppression level"
        Me.sbpSuppress.Width = 31
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbBank, Me.ToolBarButton2, Me.tbbAddBank, Me.tbbRenameBank, Me.tbbRemoveBank, Me.ToolBarButton3, Me.tbbBankWidth, Me.tbbBankHeight, Me.ToolBarButton4, Me.tbbMode, Me.tbbStop, Me.ToolBarButton5, Me.tbbOutput})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(664, 43)
        Me.tb1.TabIndex = 14
        '
        'tbbBank
        '
        Me.tbbBank.ImageIndex = 0
        Me.tbbBank.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbBank.Text = "Sample Bank 1"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbAddBank
        '
        Me.tbbAddBank.ImageIndex = 7
        Me.tbbAddBank.Text = "Add"
        Me.tbbAddBank.ToolTipText = "-"
        '
        'tbbRenameBank
        '
        Me.tbbRenameBank.ImageIndex = 1
        Me.tbbRenameBank.Text = "Rename"
        Me.tbbRenameBank.ToolTipText = "-"
        '
        'tbbRemoveBank
        '
        Me.tbbRemoveBank.ImageIndex = 2
        Me.tbbRemoveBank.Text = "Remove"
        Me.tbbRemoveBank.ToolTipText = "-"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbBankWidth
        '
        Me.tbbBankWidth.ImageIndex = 3
        Me.tbbBankWidth.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbBankWidth.Text = "Width: 4"
        Me.tbbBankWidth.ToolTipText = "-"
        '
        'tbbBankHeight
        '
        Me.tbbBankHeight.ImageIndex = 4
        Me.tbbBankHeight.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbBankHeight.Text = "Height: 10"
        Me.tbbBankHeight.ToolTipText = "-"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbMode
        '
        Me.tbbMode.DropDownMenu = Me.ctmPlayMode
        Me.tbbMode.ImageIndex = 6
        Me.tbbMode.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMode.Text = "Mode: Instant"
        Me.tbbMode.ToolTipText = "-"
        '
        'ctmPlayMode
        '
        Me.ctmPlayMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmPlayModeInstant, Me.ctmPlayModeQueue, Me.ctmPlayModeRandom, Me.MenuItem3, Me.ctmPlayModeSelect, Me.MenuItem29, Me.ctmPlayModeHelp})
        '
        'ctmPlayModeInstant
        '
        Me.ctmPlayModeInstant.Index = 0
        Me.ctmPlayModeInstant.Text = "Instant"
        '
        'ctmPlayModeQueue
        '
        Me.ctmPlayModeQueue.Index = 1
        Me.ctmPlayModeQueue.Text = "Queue"
        '
        'ctmPlayModeRandom
        '
        Me.ctmPlayModeRandom.Index = 2
        Me.ctmPlayModeRandom.Text = "Random"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "-"
        '
        'ctmPlayModeSelect
        '
        Me.ctmPlayModeSelect.Index = 4
        Me.ctmPlayModeSelect.Text = "Select"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 5
        Me.MenuItem29.Text = "-"
        '
        'ctmPlayModeHelp
        '
        Me.ctmPlayModeHelp.Index = 6
        Me.ctmPlayModeHelp.Text = "Show help on this"
        '
        'tbbStop
        '
        Me.tbbStop.ImageIndex = 8
        Me.tbbStop.Text = "Stop"
        Me.tbbStop.ToolTipText = "-"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbOutput
        '
        Me.tbbOutput.DropDownMenu = Me.ctmOutput
        Me.tbbOutput.ImageIndex = 5
        Me.tbbOutput.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbOutput.Text = "Air"
        Me.tbbOutput.ToolTipText = "-"
        '
        'ctmOutput
        '
        Me.ctmOutput.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmOutput1, Me.ctmOutput2, Me.ctmOutput3, Me.ctmOutput4, Me.ctmOutput5, Me.ctmOutput6, Me.ctmOutput7, Me.ctmOutput8, Me.ctmOutput9, Me.ctmOutput10, Me.MenuItem32, Me.ctmOutputHelp})
        '
        'ctmOutput1
        '
        Me.ctmOutput1.Index = 0
        Me.ctmOutput1.Text = "Output 1"
        '
        'ctmOutput2
        '
        Me.ctmOutput2.Index = 1
        Me.ctmOutput2.Text = "Output 2"
        '
        'ctmOutput3
        '
        Me.ctmOutput3.Index = 2
        Me.ctmOutput3.Text = "Output 3"
        '
        'ctmOutput4
        '
        Me.ctmOutput4.Index = 3
        Me.ctmOutput4.Text = "Output 4"
        '
        'ctmOutput5
        '
        Me.ctmOutput5.Index = 4
        Me.ctmOutput5.Text = "Output 5"
        '
        'ctmOutput6
        '
        Me.ctmOutput6.Index = 5
        Me.ctmOutput6.Text = "Output 6"
        '
        'ctmOutput7
        '
        Me.ctmOutput7.Index = 6
        Me.ctmOutput7.Text = "Output 7"
        '
        'ctmOutput8
        '
        Me.ctmOutput8.Index = 7
        Me.ctmOutput8.Text = "Output 8"
        '
        'ctmOutput9
        '
        Me.ctmOutput9.Index = 8
        Me.ctmOutput9.Text = "Output 9"
        '
        'ctmOutput10
        '
        Me.ctmOutput10.Index = 9
        Me.ctmOutput10.Text = "Output 10"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 10
        Me.MenuItem32.Text = "-"
        '
        'ctmOutputHelp
        '
        Me.ctmOutputHelp.Index = 11
        Me.ctmOutputHelp.Text = "Show help on this"
        '
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem33, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem1, Me.ctmtb1RemoveAllEmptySampleBanks, Me.ctmtb1RemoveAllSampleBanks, Me.MenuItem4, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem23, Me.ctmtb1Wrappable, Me.MenuItem43, Me.ctmtb1Hide, Me.MenuItem24, Me.ctmtb1Help})
        '
        'ctmtb1Key
        '
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1KeyDefaults, Me.MenuItem35, Me.ctmtb1KeyActiveSampleBank, Me.MenuItem20, Me.ctmtb1KeyAdd, Me.ctmtb1KeyRename, Me.ctmtb1KeyRemove, Me.MenuItem39, Me.ctmtb1KeyWidth, Me.ctmtb1KeyHeight, Me.MenuItem40, Me.ctmtb1KeyPlayMode, Me.ctmtb1KeyStopAll, Me.MenuItem41, Me.ctmtb1KeyOutput})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        '
        'ctmtb1KeyDefaults
        '
        Me.ctmtb1KeyDefaults.Index = 0
        Me.ctmtb1KeyDefaults.Text = "Reset all to defaults"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 1
        Me.MenuItem35.Text = "-"
        '
        'ctmtb1KeyActiveSampleBank
        '
        Me.ctmtb1KeyActiveSampleBank.Index = 2
        Me.ctmtb1KeyActiveSampleBank.Text = "Active Sample Bank"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 3
        Me.MenuItem20.Text = "-"
        '
        'ctmtb1KeyAdd
        '
        Me.ctmtb1KeyAdd.Index = 4
        Me.ctmtb1KeyAdd.Text = "Add"
        '
        'ctmtb1KeyRename
        '
        Me.ctmtb1KeyRename.Index = 5
        Me.ctmtb1KeyRename.Text = "Rename"
        '
        'ctmtb1KeyRemove
        '
        Me.ctmtb1KeyRemove.Index = 6
        Me.ctmtb1KeyRemove.Text = "Remove"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 7
        Me.MenuItem39.Text = "-"
        '
        'ctmtb1KeyWidth
        '
        Me.ctmtb1KeyWidth.Index = 8
        Me.ctmtb1KeyWidth.Text = "Width"
        '
        'ctmtb1KeyHeight
        '
        Me.ctmtb1KeyHeight.Index = 9
        Me.ctmtb1KeyHeight.Text = "Height"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 10
        Me.MenuItem40.Text = "-"
        '
        'ctmtb1KeyPlayMode
        '
        Me.ctmtb1KeyPlayMode.Index = 11
        Me.ctmtb1KeyPlayMode.Text = "Play mode"
        '
        'ctmtb1KeyStopAll
        '
        Me.ctmtb1KeyStopAll.Index = 12
        Me.ctmtb1KeyStopAll.Text = "Stop all"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 13
        Me.MenuItem41.Text = "-"
        '
        'ctmtb1KeyOutput
        '
        Me.ctmtb1KeyOutput.Index = 14
        Me.ctmtb1KeyOutput.Text = "Output"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 1
        Me.MenuItem33.Text = "-"
        '
        'ctmtb1Buttons
        '
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsBankSelector, Me.MenuItem11, Me.ctmtb1ButtonsAdd, Me.ctmtb1ButtonsRename, Me.ctmtb1ButtonsRemove, Me.MenuItem13, Me.ctmtb1ButtonsWidth, Me.ctmtb1ButtonsHeight, Me.MenuItem18, Me.ctmtb1ButtonsMode, Me.ctmtb1ButtonsStop, Me.MenuItem19, Me.ctmtb1ButtonsOutput})
        Me.ctmtb1Buttons.Text = "Buttons"
        '
        'ctmtb1ButtonsBankSelector
        '
        Me.ctmtb1ButtonsBankSelector.Index = 0
        Me.ctmtb1ButtonsBankSelector.Text = "Active Sample Bank"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "-"
        '
        'ctmtb1ButtonsAdd
        '
        Me.ctmtb1ButtonsAdd.Index = 2
        Me.ctmtb1ButtonsAdd.Text = "Add"
        '
        'ctmtb1ButtonsRename
        '
        Me.ctmtb1ButtonsRename.Index = 3
        Me.ctmtb1ButtonsRename.Text = "Rename"
        '
        'ctmtb1ButtonsRemove
        '
        Me.ctmtb1ButtonsRemove.Index = 4
        Me.ctmtb1ButtonsRemove.Text = "Remove"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 5
        Me.MenuItem13.Text = "-"
        '
        'ctmtb1ButtonsWidth
        '
        Me.ctmtb1ButtonsWidth.Index = 6
        Me.ctmtb1ButtonsWidth.Text = "Width"
        '
        'ctmtb1ButtonsHeight
        '
        Me.ctmtb1ButtonsHeight.Index = 7
        Me.ctmtb1ButtonsHeight.Text = "Height"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 8
        Me.MenuItem18.Text = "-"
        '
        'ctmtb1ButtonsMode
        '
        Me.ctmtb1ButtonsMode.Index = 9
        Me.ctmtb1ButtonsMode.Text = "Play mode"
        '
        'ctmtb1ButtonsStop
        '
        Me.ctmtb1ButtonsStop.Index = 10
        Me.ctmtb1ButtonsStop.Text = "Stop all"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 11
        Me.MenuItem19.Text = "-"
        '
        'ctmtb1ButtonsOutput
        '
        Me.ctmtb1ButtonsOutput.Index = 12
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
        'MenuItem1
        '
        Me.MenuItem1.Index = 5
        Me.MenuItem1.Text = "-"
        '
        'ctmtb1RemoveAllEmptySampleBanks
        '
        Me.ctmtb1RemoveAllEmptySampleBanks.Index = 6
        Me.ctmtb1RemoveAllEmptySampleBanks.Text = "Remove all empty Sample Banks"
        '
        'ctmtb1RemoveAllSampleBanks
        '
        Me.ctmtb1RemoveAllSampleBanks.Index = 7
        Me.ctmtb1RemoveAllSampleBanks.Text = "Remove all Sample Banks"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 8
        Me.MenuItem4.Text = "-"
        '
        'ctmtb1FontSize
        '
        Me.ctmtb1FontSize.Index = 9
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem10, Me.ctmtb1FontSizeDefault})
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
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "-"
        '
        'ctmtb1FontSizeDefault
        '
        Me.ctmtb1FontSizeDefault.Index = 3
        Me.ctmtb1FontSizeDefault.Text = "Default"
        '
        'ctmtb1FontBold
        '
        Me.ctmtb1FontBold.Index = 10
        Me.ctmtb1FontBold.Text = "Font bold"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 11
        Me.MenuItem23.Text = "-"
        '
        'ctmtb1Wrappable
        '
        Me.ctmtb1Wrappable.Index = 12
        Me.ctmtb1Wrappable.Text = "Wrappable"
        '
        'MenuItem43
        '
        Me.MenuItem43.Index = 13
        Me.MenuItem43.Text = "-"
        '
        'ctmtb1Hide
        '
        Me.ctmtb1Hide.Index = 14
        Me.ctmtb1Hide.Text = "Hide me"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 15
        Me.MenuItem24.Text = "-"
        '
        'ctmtb1Help
        '
        Me.ctmtb1Help.Index = 16
        Me.ctmtb1Help.Text = "Show help on this"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.tabSettings)
        Me.tpSettings.ImageIndex = 10
        Me.tpSettings.Location = New System.Drawing.Point(4, 26)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(664, 386)
        Me.tpSettings.TabIndex = 1
        Me.tpSettings.Text = "Settings"
        '
        'tabSettings
        '
        Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSettings.ContextMenu = Me.ctmHelpOnly
        Me.tabSettings.Controls.Add(Me.tpKeyboard)
        Me.tabSettings.Controls.Add(Me.tpDisplay)
        Me.tabSettings.Controls.Add(Me.tpErrorChecking)
        Me.tabSettings.Controls.Add(Me.tpControl)
        Me.tabSettings.HotTrack = True
        Me.tabSettings.ImageList = Me.ImageList1
        Me.tabSettings.Location = New System.Drawing.Point(8, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(648, 376)
        Me.tabSettings.TabIndex = 3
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
        'tpKeyboard
        '
        Me.tpKeyboard.Controls.Add(Me.gbKeyboard)
        Me.tpKeyboard.ImageIndex = 11
        Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
        Me.tpKeyboard.Name = "tpKeyboard"
        Me.tpKeyboard.Size = New System.Drawing.Size(640, 346)
        Me.tpKeyboard.TabIndex = 0
        Me.tpKeyboard.Text = "Keyboard"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.ContextMenu = Me.ctmHelpOnly
        Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
        Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(624, 328)
        Me.gbKeyboard.TabIndex = 0
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'chkActiveAssignments
        '
        Me.chkActiveAssignments.ContextMenu = Me.ctmHelpOnly
        Me.chkActiveAssignments.Location = New System.Drawing.Point(24, 24)
        Me.chkActiveAssignments.Name = "chkActiveAssignments"
        Me.chkActiveAssignments.Size = New System.Drawing.Size(592, 32)
        Me.chkActiveAssignments.TabIndex = 0
        Me.chkActiveAssignments.Text = "If the key press relating to this Sample Player has been assigned more than once," & _
            " only accept it if this Sample Player is active"
        '
        'tpDisplay
        '
        Me.tpDisplay.Controls.Add(Me.gbDisplay)
        Me.tpDisplay.ImageIndex = 12
        Me.tpDisplay.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay.Name = "tpDisplay"
        Me.tpDisplay.Size = New System.Drawing.Size(640, 346)
        Me.tpDisplay.TabIndex = 1
        Me.tpDisplay.Text = "Display"
        '
        'gbDisplay
        '
        Me.gbDisplay.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay.Controls.Add(Me.chkShowToolBar)
        Me.gbDisplay.Controls.Add(Me.chkDisplayShowColumnIDs)
        Me.gbDisplay.Controls.Add(Me.chkDisplayShowSampleIDs)
        Me.gbDisplay.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(624, 328)
        Me.gbDisplay.TabIndex = 1
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display and control"
        '
        'chkShowToolBar
        '
        Me.chkShowToolBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowToolBar.Location = New System.Drawing.Point(24, 72)
        Me.chkShowToolBar.Name = "chkShowToolBar"
        Me.chkShowToolBar.Size = New System.Drawing.Size(136, 24)
        Me.chkShowToolBar.TabIndex = 3
        Me.chkShowToolBar.Text = "Show tool bar"
        '
        'chkDisplayShowColumnIDs
        '
        Me.chkDisplayShowColumnIDs.ContextMenu = Me.ctmHelpOnly
        Me.chkDisplayShowColumnIDs.Location = New System.Drawing.Point(24, 48)
        Me.chkDisplayShowColumnIDs.Name = "chkDisplayShowColumnIDs"
        Me.chkDisplayShowColumnIDs.Size = New System.Drawing.Size(136, 24)
        Me.chkDisplayShowColumnIDs.TabIndex = 1
        Me.chkDisplayShowColumnIDs.Text = "Show Column ID's"
        '
        'chkDisplayShowSampleIDs
        '
        Me.chkDisplayShowSampleIDs.ContextMenu = Me.ctmHelpOnly
        Me.chkDisplayShowSampleIDs.Location = New System.Drawing.Point(24, 24)
        Me.chkDisplayShowSampleIDs.Name = "chkDisplayShowSampleIDs"
        Me.chkDisplayShowSampleIDs.Size = New System.Drawing.Size(136, 24)
        Me.chkDisplayShowSampleIDs.TabIndex = 0
        Me.chkDisplayShowSampleIDs.Text = "Show Sample ID's"
        '
        'tpErrorChecking
        '
        Me.tpErrorChecking.Controls.Add(Me.gbErrorChecking)
        Me.tpErrorChecking.ImageIndex = 13
        Me.tpErrorChecking.Location = New System.Drawing.Point(4, 26)
        Me.tpErrorChecking.Name = "tpErrorChecking"
        Me.tpErrorChecking.Size = New System.Drawing.Size(640, 346)
        Me.tpErrorChecking.TabIndex = 2
        Me.tpErrorChecking.Text = "Error checking"
        '
        'gbErrorChecking
        '
        Me.gbErrorChecking.ContextMenu = Me.ctmHelpOnly
        Me.gbErrorChecking.Controls.Add(Me.chkExtendMediaSearch)
        Me.gbErrorChecking.Controls.Add(Me.chkCheckSamples)
        Me.gbErrorChecking.Location = New System.Drawing.Point(8, 8)
        Me.gbErrorChecking.Name = "gbErrorChecking"
        Me.gbErrorChecking.Size = New System.Drawing.Size(624, 328)
        Me.gbErrorChecking.TabIndex = 2
        Me.gbErrorChecking.TabStop = False
        Me.gbErrorChecking.Text = "Error checking"
        '
        'chkExtendMediaSearch
        '
        Me.chkExtendMediaSearch.ContextMenu = Me.ctmHelpOnly
        Me.chkExtendMediaSearch.Location = New System.Drawing.Point(24, 48)
        Me.chkExtendMediaSearch.Name = "chkExtendMediaSearch"
        Me.chkExtendMediaSearch.Size = New System.Drawing.Size(584, 40)
        Me.chkExtendMediaSearch.TabIndex = 2
        Me.chkExtendMediaSearch.Text = "If media can't be located in the same drives or folders as the other samples then" & _
            " extend the search to every drive on the local machine"
        '
        'chkCheckSamples
        '
        Me.chkCheckSamples.ContextMenu = Me.ctmHelpOnly
        Me.chkCheckSamples.Location = New System.Drawing.Point(24, 24)
        Me.chkCheckSamples.Name = "chkCheckSamples"
        Me.chkCheckSamples.Size = New System.Drawing.Size(584, 24)
        Me.chkCheckSamples.TabIndex = 1
        Me.chkCheckSamples.Text = "Periodically check for missing media in the currently displayed Sample Bank"
        '
        'tpControl
        '
        Me.tpControl.Controls.Add(Me.gbVolume)
        Me.tpControl.ImageIndex = 14
        Me.tpControl.Location = New System.Drawing.Point(4, 26)
        Me.tpControl.Name = "tpControl"
        Me.tpControl.Size = New System.Drawing.Size(640, 346)
        Me.tpControl.TabIndex = 3
        Me.tpControl.Text = "Control"
        '
        'gbVolume
        '
        Me.gbVolume.ContextMenu = Me.ctmHelpOnly
        Me.gbVolume.Controls.Add(Me.cmbVolumeMode)
        Me.gbVolume.Location = New System.Drawing.Point(8, 8)
        Me.gbVolume.Name = "gbVolume"
        Me.gbVolume.Size = New System.Drawing.Size(624, 328)
        Me.gbVolume.TabIndex = 4
        Me.gbVolume.TabStop = False
        Me.gbVolume.Text = "Volume mode"
        '
        'cmbVolumeMode
        '
        Me.cmbVolumeMode.ContextMenu = Me.ctmHelpOnly
        Me.cmbVolumeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVolumeMode.Items.AddRange(New Object() {"Individual volume controls for each row", "Single volume control for all Samples", "Hide volume controls"})
        Me.cmbVolumeMode.Location = New System.Drawing.Point(16, 24)
        Me.cmbVolumeMode.Name = "cmbVolumeMode"
        Me.cmbVolumeMode.Size = New System.Drawing.Size(592, 22)
        Me.cmbVolumeMode.TabIndex = 3
        '
        'ctmSampleIDs
        '
        Me.ctmSampleIDs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleIDsKeyboardAssignment, Me.MenuItem8, Me.ctmSampleIDsFontSize, Me.ctmSampleIDsFontBold, Me.MenuItem34, Me.ctmSampleIDsHelp})
        '
        'ctmSampleIDsKeyboardAssignment
        '
        Me.ctmSampleIDsKeyboardAssignment.Index = 0
        Me.ctmSampleIDsKeyboardAssignment.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleIDsKeyboardAssignmentChange, Me.MenuItem15, Me.ctmSampleIDsKeyboardAssignmentAutoAssign, Me.ctmSampleIDsKeyboardAssignmentAutoAssignAll, Me.MenuItem14, Me.ctmSampleIDsKeyboardAssignmentRemove, Me.ctmSampleIDsKeyboardAssignmentRemoveAll})
        Me.ctmSampleIDsKeyboardAssignment.Text = "Sample ID keyboard assignment's"
        '
        'ctmSampleIDsKeyboardAssignmentChange
        '
        Me.ctmSampleIDsKeyboardAssignmentChange.Index = 0
        Me.ctmSampleIDsKeyboardAssignmentChange.Text = "Change"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "-"
        '
        'ctmSampleIDsKeyboardAssignmentAutoAssign
        '
        Me.ctmSampleIDsKeyboardAssignmentAutoAssign.Index = 2
        Me.ctmSampleIDsKeyboardAssignmentAutoAssign.Text = "Auto-assign"
        '
        'ctmSampleIDsKeyboardAssignmentAutoAssignAll
        '
        Me.ctmSampleIDsKeyboardAssignmentAutoAssignAll.Index = 3
        Me.ctmSampleIDsKeyboardAssignmentAutoAssignAll.Text = "Auto-assign all blanks"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 4
        Me.MenuItem14.Text = "-"
        '
        'ctmSampleIDsKeyboardAssignmentRemove
        '
        Me.ctmSampleIDsKeyboardAssignmentRemove.Index = 5
        Me.ctmSampleIDsKeyboardAssignmentRemove.Text = "Remove"
        '
        'ctmSampleIDsKeyboardAssignmentRemoveAll
        '
        Me.ctmSampleIDsKeyboardAssignmentRemoveAll.Index = 6
        Me.ctmSampleIDsKeyboardAssignmentRemoveAll.Text = "Remove all"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        '
        'ctmSampleIDsFontSize
        '
        Me.ctmSampleIDsFontSize.Index = 2
        Me.ctmSampleIDsFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleIDsFontSizeIncrease, Me.ctmSampleIDsFontSizeDecrease, Me.MenuItem21, Me.ctmSampleIDsFontSizeDefault})
        Me.ctmSampleIDsFontSize.Text = "Font size"
        '
        'ctmSampleIDsFontSizeIncrease
        '
        Me.ctmSampleIDsFontSizeIncrease.Index = 0
        Me.ctmSampleIDsFontSizeIncrease.Text = "Increase"
        '
        'ctmSampleIDsFontSizeDecrease
        '
        Me.ctmSampleIDsFontSizeDecrease.Index = 1
        Me.ctmSampleIDsFontSizeDecrease.Text = "Decrease"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "-"
        '
        'ctmSampleIDsFontSizeDefault
        '
        Me.ctmSampleIDsFontSizeDefault.Index = 3
        Me.ctmSampleIDsFontSizeDefault.Text = "Default"
        '
        'ctmSampleIDsFontBold
        '
        Me.ctmSampleIDsFontBold.Index = 3
        Me.ctmSampleIDsFontBold.Text = "Font bold"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 4
        Me.MenuItem34.Text = "-"
        '
        'ctmSampleIDsHelp
        '
        Me.ctmSampleIDsHelp.Index = 5
        Me.ctmSampleIDsHelp.Text = "Show help on this"
        '
        'ctmColumnSelectors
        '
        Me.ctmColumnSelectors.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmColumnSelectorsKeyboardAssignments, Me.MenuItem12, Me.ctmColumnSelectorsFontSize, Me.ctmColumnSelectorsFontBold, Me.MenuItem36, Me.ctmColumnSelectorsHelp})
        '
        'ctmColumnSelectorsKeyboardAssignments
        '
        Me.ctmColumnSelectorsKeyboardAssignments.Index = 0
        Me.ctmColumnSelectorsKeyboardAssignments.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmColumnSelectorsKeyboardAssignmentsChange, Me.MenuItem9, Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssign, Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll, Me.MenuItem7, Me.ctmColumnSelectorsKeyboardAssignmentsRemove, Me.ctmColumnSelectorsKeyboardAssignmentsRemoveAll})
        Me.ctmColumnSelectorsKeyboardAssignments.Text = "Column ID keyboard assignment's"
        '
        'ctmColumnSelectorsKeyboardAssignmentsChange
        '
        Me.ctmColumnSelectorsKeyboardAssignmentsChange.Index = 0
        Me.ctmColumnSelectorsKeyboardAssignmentsChange.Text = "Change"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "-"
        '
        'ctmColumnSelectorsKeyboardAssignmentsAutoAssign
        '
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssign.Index = 2
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssign.Text = "Auto-assign"
        '
        'ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll
        '
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll.Index = 3
        Me.ctmColumnSelectorsKeyboardAssignmentsAutoAssignAll.Text = "Auto-assign all blanks"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'ctmColumnSelectorsKeyboardAssignmentsRemove
        '
        Me.ctmColumnSelectorsKeyboardAssignmentsRemove.Index = 5
        Me.ctmColumnSelectorsKeyboardAssignmentsRemove.Text = "Remove"
        '
        'ctmColumnSelectorsKeyboardAssignmentsRemoveAll
        '
        Me.ctmColumnSelectorsKeyboardAssignmentsRemoveAll.Index = 6
        Me.ctmColumnSelectorsKeyboardAssignmentsRemoveAll.Text = "Remove all"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "-"
        '
        'ctmColumnSelectorsFontSize
        '
        Me.ctmColumnSelectorsFontSize.Index = 2
        Me.ctmColumnSelectorsFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmColumnSelectorsFontSizeIncrease, Me.ctmColumnSelectorsFontSizeDecrease, Me.MenuItem16, Me.ctmColumnSelectorsFontSizeDefault})
        Me.ctmColumnSelectorsFontSize.Text = "Font size"
        '
        'ctmColumnSelectorsFontSizeIncrease
        '
        Me.ctmColumnSelectorsFontSizeIncrease.Index = 0
        Me.ctmColumnSelectorsFontSizeIncrease.Text = "Increase"
        '
        'ctmColumnSelectorsFontSizeDecrease
        '
        Me.ctmColumnSelectorsFontSizeDecrease.Index = 1
        Me.ctmColumnSelectorsFontSizeDecrease.Text = "Decrease"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "-"
        '
        'ctmColumnSelectorsFontSizeDefault
        '
        Me.ctmColumnSelectorsFontSizeDefault.Index = 3
        Me.ctmColumnSelectorsFontSizeDefault.Text = "Default"
        '
        'ctmColumnSelectorsFontBold
        '
        Me.ctmColumnSelectorsFontBold.Index = 3
        Me.ctmColumnSelectorsFontBold.Text = "Font bold"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 4
        Me.MenuItem36.Text = "-"
        '
        'ctmColumnSelectorsHelp
        '
        Me.ctmColumnSelectorsHelp.Index = 5
        Me.ctmColumnSelectorsHelp.Text = "Show help on this"
        '
        'ctmSample
        '
        Me.ctmSample.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleRename, Me.MenuItem17, Me.ctmSampleManualLoad, Me.MenuItem22, Me.ctmSampleClear, Me.MenuItem2, Me.ctmSampleSelect, Me.MenuItem26, Me.ctmSampleSampleDurations, Me.ctmSampleDefaultName, Me.ctmSampleSetToDefaultName, Me.ctmSampleProgressText, Me.ctmSamplesVUMeters, Me.MenuItem6, Me.ctmSampleLocateMissingMedia, Me.MenuItem28, Me.ctmSampleFontSize, Me.ctmSampleFontBold, Me.MenuItem37, Me.ctmSampleHelp})
        '
        'ctmSampleRename
        '
        Me.ctmSampleRename.Index = 0
        Me.ctmSampleRename.Text = "Rename"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "-"
        '
        'ctmSampleManualLoad
        '
        Me.ctmSampleManualLoad.Index = 2
        Me.ctmSampleManualLoad.Text = "Manual load ..."
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "-"
        '
        'ctmSampleClear
        '
        Me.ctmSampleClear.Index = 4
        Me.ctmSampleClear.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleClearSample, Me.ctmSampleClearRow, Me.ctmSampleClearColumn, Me.ctmSampleClearAll})
        Me.ctmSampleClear.Text = "Clear"
        '
        'ctmSampleClearSample
        '
        Me.ctmSampleClearSample.Index = 0
        Me.ctmSampleClearSample.Text = "Sample"
        '
        'ctmSampleClearRow
        '
        Me.ctmSampleClearRow.Index = 1
        Me.ctmSampleClearRow.Text = "Row"
        '
        'ctmSampleClearColumn
        '
        Me.ctmSampleClearColumn.Index = 2
        Me.ctmSampleClearColumn.Text = "Column"
        '
        'ctmSampleClearAll
        '
        Me.ctmSampleClearAll.Index = 3
        Me.ctmSampleClearAll.Text = "All"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'ctmSampleSelect
        '
        Me.ctmSampleSelect.Index = 6
        Me.ctmSampleSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleSelectAll, Me.ctmSampleSelectNone, Me.ctmSampleSelectBlanks, Me.ctmSampleSelectNonBlanks})
        Me.ctmSampleSelect.Text = "Select"
        '
        'ctmSampleSelectAll
        '
        Me.ctmSampleSelectAll.Index = 0
        Me.ctmSampleSelectAll.Text = "All"
        '
        'ctmSampleSelectNone
        '
        Me.ctmSampleSelectNone.Index = 1
        Me.ctmSampleSelectNone.Text = "None"
        '
        'ctmSampleSelectBlanks
        '
        Me.ctmSampleSelectBlanks.Index = 2
        Me.ctmSampleSelectBlanks.Text = "Blanks"
        '
        'ctmSampleSelectNonBlanks
        '
        Me.ctmSampleSelectNonBlanks.Index = 3
        Me.ctmSampleSelectNonBlanks.Text = "Non-blanks"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 7
        Me.MenuItem26.Text = "-"
        '
        'ctmSampleSampleDurations
        '
        Me.ctmSampleSampleDurations.Index = 8
        Me.ctmSampleSampleDurations.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleSampleDurationsHide, Me.ctmSampleSampleDurationsSeconds, Me.ctmSampleSampleDurationsMinutesAndSeconds})
        Me.ctmSampleSampleDurations.Text = "Sample duration's"
        '
        'ctmSampleSampleDurationsHide
        '
        Me.ctmSampleSampleDurationsHide.Index = 0
        Me.ctmSampleSampleDurationsHide.Text = "Hide"
        '
        'ctmSampleSampleDurationsSeconds
        '
        Me.ctmSampleSampleDurationsSeconds.Index = 1
        Me.ctmSampleSampleDurationsSeconds.Text = "Show as seconds"
        '
        'ctmSampleSampleDurationsMinutesAndSeconds
        '
        Me.ctmSampleSampleDurationsMinutesAndSeconds.Index = 2
        Me.ctmSampleSampleDurationsMinutesAndSeconds.Text = "Show as minutes and seconds"
        '
        'ctmSampleDefaultName
        '
        Me.ctmSampleDefaultName.Index = 9
        Me.ctmSampleDefaultName.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleDefaultNameFolderLevels, Me.ctmSampleDefaultNameFileExtension, Me.ctmSampleDefaultNameShowDriveLetter})
        Me.ctmSampleDefaultName.Text = "Default name"
        '
        'ctmSampleDefaultNameFolderLevels
        '
        Me.ctmSampleDefaultNameFolderLevels.Index = 0
        Me.ctmSampleDefaultNameFolderLevels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleDefaultNameFolderLevels0, Me.ctmSampleDefaultNameFolderLevels1, Me.ctmSampleDefaultNameFolderLevels2, Me.ctmSampleDefaultNameFolderLevels3, Me.ctmSampleDefaultNameFolderLevelsAll})
        Me.ctmSampleDefaultNameFolderLevels.Text = "Folder levels"
        '
        'ctmSampleDefaultNameFolderLevels0
        '
        Me.ctmSampleDefaultNameFolderLevels0.Index = 0
        Me.ctmSampleDefaultNameFolderLevels0.Text = "File name only"
        '
        'ctmSampleDefaultNameFolderLevels1
        '
        Me.ctmSampleDefaultNameFolderLevels1.Index = 1
        Me.ctmSampleDefaultNameFolderLevels1.Text = "File name and one level"
        '
        'ctmSampleDefaultNameFolderLevels2
        '
        Me.ctmSampleDefaultNameFolderLevels2.Index = 2
        Me.ctmSampleDefaultNameFolderLevels2.Text = "File name and two levels"
        '
        'ctmSampleDefaultNameFolderLevels3
        '
        Me.ctmSampleDefaultNameFolderLevels3.Index = 3
        Me.ctmSampleDefaultNameFolderLevels3.Text = "File name and three levels"
        '
        'ctmSampleDefaultNameFolderLevelsAll
        '
        Me.ctmSampleDefaultNameFolderLevelsAll.Index = 4
        Me.ctmSampleDefaultNameFolderLevelsAll.Text = "File name and all levels"
        '
        'ctmSampleDefaultNameFileExtension
        '
        Me.ctmSampleDefaultNameFileExtension.Index = 1
        Me.ctmSampleDefaultNameFileExtension.Text = "Show file extension"
        '
        'ctmSampleDefaultNameShowDriveLetter
        '
        Me.ctmSampleDefaultNameShowDriveLetter.Index = 2
        Me.ctmSampleDefaultNameShowDriveLetter.Text = "Show drive letter"
        '
        'ctmSampleSetToDefaultName
        '
        Me.ctmSampleSetToDefaultName.Index = 10
        Me.ctmSampleSetToDefaultName.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleSetToDefaultNameSample, Me.ctmSampleSetToDefaultNameRow, Me.ctmSampleSetToDefaultNameColumn, Me.ctmSampleSetToDefaultNameAll})
        Me.ctmSampleSetToDefaultName.Text = "Set to default name"
        '
        'ctmSampleSetToDefaultNameSample
        '
        Me.ctmSampleSetToDefaultNameSample.Index = 0
        Me.ctmSampleSetToDefaultNameSample.Text = "Sample"
        '
        'ctmSampleSetToDefaultNameRow
        '
        Me.ctmSampleSetToDefaultNameRow.Index = 1
        Me.ctmSampleSetToDefaultNameRow.Text = "Row"
        '
        'ctmSampleSetToDefaultNameColumn
        '
        Me.ctmSampleSetToDefaultNameColumn.Index = 2
        Me.ctmSampleSetToDefaultNameColumn.Text = "Column"
        '
        'ctmSampleSetToDefaultNameAll
        '
        Me.ctmSampleSetToDefaultNameAll.Index = 3
        Me.ctmSampleSetToDefaultNameAll.Text = "All"
        '
        'ctmSampleProgressText
        '
        Me.ctmSampleProgressText.Index = 11
        Me.ctmSampleProgressText.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleProgressTextRTime, Me.ctmSampleProgressTextETime, Me.ctmSampleProgressTextRPercent, Me.ctmSampleProgressTextEPercent})
        Me.ctmSampleProgressText.Text = "Progress text"
        '
        'ctmSampleProgressTextRTime
        '
        Me.ctmSampleProgressTextRTime.Index = 0
        Me.ctmSampleProgressTextRTime.Text = "Remaining time"
        '
        'ctmSampleProgressTextETime
        '
        Me.ctmSampleProgressTextETime.Index = 1
        Me.ctmSampleProgressTextETime.Text = "Elapsed time"
        '
        'ctmSampleProgressTextRPercent
        '
        Me.ctmSampleProgressTextRPercent.Index = 2
        Me.ctmSampleProgressTextRPercent.Text = "Remaining percent"
        '
        'ctmSampleProgressTextEPercent
        '
        Me.ctmSampleProgressTextEPercent.Index = 3
        Me.ctmSampleProgressTextEPercent.Text = "Elapsed percent"
        '
        'ctmSamplesVUMeters
        '
        Me.ctmSamplesVUMeters.Index = 12
        Me.ctmSamplesVUMeters.Text = "VU meters"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 13
        Me.MenuItem6.Text = "-"
        '
        'ctmSampleLocateMissingMedia
        '
        Me.ctmSampleLocateMissingMedia.Index = 14
        Me.ctmSampleLocateMissingMedia.Text = "Locate missing media"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 15
        Me.MenuItem28.Text = "-"
        '
        'ctmSampleFontSize
        '
        Me.ctmSampleFontSize.Index = 16
        Me.ctmSampleFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSampleFontSizeIncrease, Me.ctmSampleFontSizeDecrease, Me.MenuItem27, Me.ctmSampleFontSizeDefault})
        Me.ctmSampleFontSize.Text = "Font size"
        '
        'ctmSampleFontSizeIncrease
        '
        Me.ctmSampleFontSizeIncrease.Index = 0
        Me.ctmSampleFontSizeIncrease.Text = "Increase"
        '
        'ctmSampleFontSizeDecrease
        '
        Me.ctmSampleFontSizeDecrease.Index = 1
        Me.ctmSampleFontSizeDecrease.Text = "Decrease"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 2
        Me.MenuItem27.Text = "-"
        '
        'ctmSampleFontSizeDefault
        '
        Me.ctmSampleFontSizeDefault.Index = 3
        Me.ctmSampleFontSizeDefault.Text = "Default"
        '
        'ctmSampleFontBold
        '
        Me.ctmSampleFontBold.Index = 17
        Me.ctmSampleFontBold.Text = "Font bold"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 18
        Me.MenuItem37.Text = "-"
        '
        'ctmSampleHelp
        '
        Me.ctmSampleHelp.Index = 19
        Me.ctmSampleHelp.Text = "Show help on this"
        '
        'ctmVolume
        '
        Me.ctmVolume.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmVolumeSetAllToMax, Me.MenuItem38, Me.ctmVolumeHelp})
        '
        'ctmVolumeSetAllToMax
        '
        Me.ctmVolumeSetAllToMax.Index = 0
        Me.ctmVolumeSetAllToMax.Text = "Set all to max"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 1
        Me.MenuItem38.Text = "-"
        '
        'ctmVolumeHelp
        '
        Me.ctmVolumeHelp.Index = 2
        Me.ctmVolumeHelp.Text = "Show help on this"
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'frmSamplePlayer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.ClientSize = New System.Drawing.Size(688, 430)
        Me.ContextMenu = Me.ctmSamplePlayer
        Me.Controls.Add(Me.tab1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSamplePlayer"
        Me.tab1.ResumeLayout(False)
        Me.tpSamplePlayer.ResumeLayout(False)
        CType(Me.sbpBankCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMedia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSuppress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tpKeyboard.ResumeLayout(False)
        Me.gbKeyboard.ResumeLayout(False)
        Me.tpDisplay.ResumeLayout(False)
        Me.gbDisplay.ResumeLayout(False)
        Me.tpErrorChecking.ResumeLayout(False)
        Me.gbErrorChecking.ResumeLayout(False)
        Me.tpControl.ResumeLayout(False)
        Me.gbVolume.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
