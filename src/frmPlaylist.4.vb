Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer. 
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPlaylist))
        Me.ctmList = New System.Windows.Forms.ContextMenu
        Me.ctmListMove = New System.Windows.Forms.MenuItem
        Me.ctmListMoveTop = New System.Windows.Forms.MenuItem
        Me.ctmListMoveBottom = New System.Windows.Forms.MenuItem
        Me.ctmListMoveUp = New System.Windows.Forms.MenuItem
        Me.ctmListMoveDown = New System.Windows.Forms.MenuItem
        Me.ctmListSelect = New System.Windows.Forms.MenuItem
        Me.ctmListSelectAll = New System.Windows.Forms.MenuItem
        Me.ctmListSelectNone = New System.Windows.Forms.MenuItem
        Me.ctmListSelectInvert = New System.Windows.Forms.MenuItem
        Me.ctmListSelectFind = New System.Windows.Forms.MenuItem
        Me.ctmListSelectFindRandom = New System.Windows.Forms.MenuItem
        Me.ctmListShuffle = New System.Windows.Forms.MenuItem
        Me.ctmListShuffleSelected = New System.Windows.Forms.MenuItem
        Me.ctmListShuffleAll = New System.Windows.Forms.MenuItem
        Me.ctmListRemove = New System.Windows.Forms.MenuItem
        Me.ctmListMediaInformation = New System.Windows.Forms.MenuItem
        Me.ctmListRenameFile = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmListClear = New System.Windows.Forms.MenuItem
        Me.ctmListCopy = New System.Windows.Forms.MenuItem
        Me.ctmListCopyAsText = New System.Windows.Forms.MenuItem
        Me.ctmListCopyAsFiles = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmListLoad = New System.Windows.Forms.MenuItem
        Me.ctmListSave = New System.Windows.Forms.MenuItem
        Me.ctmListSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ctmListFindMissingMedia = New System.Windows.Forms.MenuItem
        Me.ctmListFindMissingMediaExtended = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevels = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevels0 = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevels1 = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevels2 = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevels3 = New System.Windows.Forms.MenuItem
        Me.ctmListFolderLevelsAll = New System.Windows.Forms.MenuItem
        Me.ctmListFileExtension = New System.Windows.Forms.MenuItem
        Me.ctmListShowDriveLetter = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ctmListShowMS = New System.Windows.Forms.MenuItem
        Me.ctmListShowHour = New System.Windows.Forms.MenuItem
        Me.ctmListShowHourNever = New System.Windows.Forms.MenuItem
        Me.ctmListShowHour60 = New System.Windows.Forms.MenuItem
        Me.ctmListShowHourAlways = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ctmListRefreshAllFields = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmListFontSize = New System.Windows.Forms.MenuItem
        Me.ctmListFontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmListFontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmListFontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmListFontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.ctmListHelp = New System.Windows.Forms.MenuItem
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.tc1 = New System.Windows.Forms.TabControl
        Me.ctmPlaylist = New System.Windows.Forms.ContextMenu
        Me.ctmPlaylistActive = New System.Windows.Forms.MenuItem
        Me.ctmPlayerResize = New System.Windows.Forms.MenuItem
        Me.ctmPlaylistCreateCopy = New System.Windows.Forms.MenuItem
        Me.ctmPlaylistResizeToDefault = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.ctmPlaylistHelp = New System.Windows.Forms.MenuItem
        Me.tpPlaylist = New System.Windows.Forms.TabPage
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.tbbRemove = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tbbTop = New System.Windows.Forms.ToolBarButton
        Me.tbbBottom = New System.Windows.Forms.ToolBarButton
        Me.tbbUp = New System.Windows.Forms.ToolBarButton
        Me.tbbDown = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.tbbAdvanceStyle = New System.Windows.Forms.ToolBarButton
        Me.ctmAdvanceStyle = New System.Windows.Forms.ContextMenu
        Me.ctmAdvanceStyleTop = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleTopRemove = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleBottom = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleBottomRemove = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleSelected = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleSelectedRemove = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleRandom = New System.Windows.Forms.MenuItem
        Me.ctmAdvanceStyleRandomRemove = New System.Windows.Forms.MenuItem
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyRemove = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyTop = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyBottom = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyUp = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyDown = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyAdvanceStyle = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsRemove = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsTop = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsBottom = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsUp = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsDown = New System.Windows.Forms.MenuItem
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.sb3 = New System.Windows.Forms.StatusBar
        Me.ctmsb3 = New System.Windows.Forms.ContextMenu
        Me.ctmsb3RenamePlaylist = New System.Windows.Forms.MenuItem
        Me.ctmsb3ResetPlaylistName = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb3FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.ctmsb3Help = New System.Windows.Forms.MenuItem
        Me.sbpListName = New System.Windows.Forms.StatusBarPanel
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1ShowMS = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowHour = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowHourNever = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowHour60 = New System.Windows.Forms.MenuItem
        Me.ctmsb1ShowHourAlways = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.sbpItems = New System.Windows.Forms.StatusBarPanel
        Me.sbpTotalDuration = New System.Windows.Forms.StatusBarPanel
        Me.lvwList = New System.Windows.Forms.ListView
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.tpKeyboard = New System.Windows.Forms.TabPage
        Me.gbKeyboard = New System.Windows.Forms.GroupBox
        Me.chkActiveAssignments = New System.Windows.Forms.CheckBox
        Me.tpDisplay = New System.Windows.Forms.TabPage
        Me.gbDisplay = New System.Windows.Forms.GroupBox
        Me.chkShowToolBar = New System.Windows.Forms.CheckBox
        Me.tpConfirmations = New System.Windows.Forms.TabPage
        Me.gbUser = New System.Windows.Forms.GroupBox
        Me.chkConfirmClearList = New System.Windows.Forms.CheckBox
        Me.tpErrorCorrection = New System.Windows.Forms.TabPage
        Me.gbError = New System.Windows.Forms.GroupBox
        Me.chkPeriodcallyCheckForMissingMedia = New System.Windows.Forms.CheckBox
        Me.cmbMissingMediaMode = New System.Windows.Forms.ComboBox
        Me.cmbRemoveMode = New System.Windows.Forms.ComboBox
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Media1 = New AudioDjStudio.AudioDjStudio
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.tc1.SuspendLayout()
        Me.tpPlaylist.SuspendLayout()
        CType(Me.sbpListName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTotalDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tpKeyboard.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.tpDisplay.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.tpConfirmations.SuspendLayout()
        Me.gbUser.SuspendLayout()
        Me.tpErrorCorrection.SuspendLayout()
        Me.gbError.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctmList
        '
        Me.ctmList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListMove, Me.ctmListSelect, Me.ctmListShuffle, Me.ctmListRemove, Me.ctmListMediaInformation, Me.ctmListRenameFile, Me.MenuItem2, Me.ctmListClear, Me.ctmListCopy, Me.MenuItem7, Me.ctmListLoad, Me.ctmListSave, Me.ctmListSaveAs, Me.MenuItem1, Me.ctmListFindMissingMedia, Me.ctmListFindMissingMediaExtended, Me.MenuItem3, Me.ctmListFolderLevels, Me.ctmListFileExtension, Me.ctmListShowDriveLetter, Me.MenuItem20, Me.ctmListShowMS, Me.ctmListShowHour, Me.MenuItem14, Me.ctmListRefreshAllFields, Me.MenuItem4, Me.ctmListFontSize, Me.ctmListFontBold, Me.MenuItem22, Me.ctmListHelp})
        '
        'ctmListMove
        '
        Me.ctmListMove.Index = 0
        Me.ctmListMove.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListMoveTop, Me.ctmListMoveBottom, Me.ctmListMoveUp, Me.ctmListMoveDown})
        Me.ctmListMove.Text = "Move"
        '
        'ctmListMoveTop
        '
        Me.ctmListMoveTop.Index = 0
        Me.ctmListMoveTop.Text = "Top"
        '
        'ctmListMoveBottom
        '
        Me.ctmListMoveBottom.Index = 1
        Me.ctmListMoveBottom.Text = "Bottom"
        '
        'ctmListMoveUp
        '
        Me.ctmListMoveUp.Index = 2
        Me.ctmListMoveUp.Text = "Up"
        '
        'ctmListMoveDown
        '
        Me.ctmListMoveDown.Index = 3
        Me.ctmListMoveDown.Text = "Down"
        '
        'ctmListSelect
        '
        Me.ctmListSelect.Index = 1
        Me.ctmListSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListSelectAll, Me.ctmListSelectNone, Me.ctmListSelectInvert, Me.ctmListSelectFind, Me.ctmListSelectFindRandom})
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
        'ctmListSelectFindRandom
        '
        Me.ctmListSelectFindRandom.Index = 4
        Me.ctmListSelectFindRandom.Text = "Random"
        '
        'ctmListShuffle
        '
        Me.ctmListShuffle.Index = 2
        Me.ctmListShuffle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListShuffleSelected, Me.ctmListShuffleAll})
        Me.ctmListShuffle.Text = "Shuffle"
        '
        'ctmListShuffleSelected
        '
        Me.ctmListShuffleSelected.Index = 0
        Me.ctmListShuffleSelected.Text = "Selected items"
        '
        'ctmListShuffleAll
        '
        Me.ctmListShuffleAll.Index = 1
        Me.ctmListShuffleAll.Text = "All items"
        '
        'ctmListRemove
        '
        Me.ctmListRemove.Index = 3
        Me.ctmListRemove.Text = "Remove (Delete)"
        '
        'ctmListMediaInformation
        '
        Me.ctmListMediaInformation.Index = 4
        Me.ctmListMediaInformation.Text = "Media information"
        '
        'ctmListRenameFile
        '
        Me.ctmListRenameFile.Index = 5
        Me.ctmListRenameFile.Text = "Rename"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 6
        Me.MenuItem2.Text = "-"
        '
        'ctmListClear
        '
        Me.ctmListClear.Index = 7
        Me.ctmListClear.Text = "Clear all"
        '
        'ctmListCopy
        '
        Me.ctmListCopy.Enabled = False
        Me.ctmListCopy.Index = 8
        Me.ctmListCopy.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListCopyAsText, Me.ctmListCopyAsFiles})
        Me.ctmListCopy.Text = "Copy"
        Me.ctmListCopy.Visible = False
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
        'MenuItem7
        '
        Me.MenuItem7.Index = 9
        Me.MenuItem7.Text = "-"
        '
        'ctmListLoad
        '
        Me.ctmListLoad.Index = 10
        Me.ctmListLoad.Text = "Load"
        '
        'ctmListSave
        '
        Me.ctmListSave.Index = 11
        Me.ctmListSave.Text = "Save"
        '
        'ctmListSaveAs
        '
        Me.ctmListSaveAs.Index = 12
        Me.ctmListSaveAs.Text = "Save as ..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 13
        Me.MenuItem1.Text = "-"
        '
        'ctmListFindMissingMedia
        '
        Me.ctmListFindMissingMedia.Index = 14
        Me.ctmListFindMissingMedia.Text = "Locate missing media"
        '
        'ctmListFindMissingMediaExtended
        '
        Me.ctmListFindMissingMediaExtended.Index = 15
        Me.ctmListFindMissingMediaExtended.Text = "Locate missing media (Extended)"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 16
        Me.MenuItem3.Text = "-"
        '
        'ctmListFolderLevels
        '
        Me.ctmListFolderLevels.Index = 17
        Me.ctmListFolderLevels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListFolderLevels0, Me.ctmListFolderLevels1, Me.ctmListFolderLevels2, Me.ctmListFolderLevels3, Me.ctmListFolderLevelsAll})
        Me.ctmListFolderLevels.Text = "Folder levels"
        '
        'ctmListFolderLevels0
        '
        Me.ctmListFolderLevels0.Index = 0
        Me.ctmListFolderLevels0.Text = "File name only"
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
        Me.ctmListFileExtension.Index = 18
        Me.ctmListFileExtension.Text = "Show file extension"
        '
        'ctmListShowDriveLetter
        '
        Me.ctmListShowDriveLetter.Index = 19
        Me.ctmListShowDriveLetter.Text = "Show drive letter"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 20
        Me.MenuItem20.Text = "-"
        '
        'ctmListShowMS
        '
        Me.ctmListShowMS.Index = 21
        Me.ctmListShowMS.Text = "Show milliseconds"
        '
        'ctmListShowHour
        '
        Me.ctmListShowHour.Index = 22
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
        'MenuItem14
        '
        Me.MenuItem14.Index = 23
        Me.MenuItem14.Text = "-"
        '
        'ctmListRefreshAllFields
        '
        Me.ctmListRefreshAllFields.Index = 24
        Me.ctmListRefreshAllFields.Text = "Refresh all fields"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 25
        Me.MenuItem4.Text = "-"
        '
        'ctmListFontSize
        '
        Me.ctmListFontSize.Index = 26
        Me.ctmListFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmListFontSizeIncrease, Me.ctmListFontSizeDecrease, Me.MenuItem18, Me.ctmListFontSizeDefault})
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
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "-"
        '
        'ctmListFontSizeDefault
        '
        Me.ctmListFontSizeDefault.Index = 3
        Me.ctmListFontSizeDefault.Text = "Default"
        '
        'ctmListFontBold
        '
        Me.ctmListFontBold.Index = 27
        Me.ctmListFontBold.Text = "Font bold"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 28
        Me.MenuItem22.Text = "-"
        '
        'ctmListHelp
        '
        Me.ctmListHelp.Index = 29
        Me.ctmListHelp.Text = "Show help on this"
        '
        'tc1
        '
        Me.tc1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tc1.ContextMenu = Me.ctmPlaylist
        Me.tc1.Controls.Add(Me.tpPlaylist)
        Me.tc1.Controls.Add(Me.tpSettings)
        Me.tc1.HotTrack = True
        Me.tc1.ImageList = Me.ImageList1
        Me.tc1.Location = New System.Drawing.Point(8, 8)
        Me.tc1.Name = "tc1"
        Me.tc1.SelectedIndex = 0
        Me.tc1.Size = New System.Drawing.Size(320, 400)
        Me.tc1.TabIndex = 9
        '
        'ctmPlaylist
        '
        Me.ctmPlaylist.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmPlaylistActive, Me.ctmPlayerResize, Me.ctmPlaylistCreateCopy, Me.ctmPlaylistResizeToDefault, Me.MenuItem10, Me.ctmPlaylistHelp})
        '
        'ctmPlaylistActive
        '
        Me.ctmPlaylistActive.Index = 0
        Me.ctmPlaylistActive.Text = "Make me the Active Playlist"
        '
        'ctmPlayerResize
        '
        Me.ctmPlayerResize.Index = 1
        Me.ctmPlayerResize.Text = "-"
        '
        'ctmPlaylistCreateCopy
        '
        Me.ctmPlaylistCreateCopy.Index = 2
        Me.ctmPlaylistCreateCopy.Text = "Create a copy of me"
        '
        'ctmPlaylistResizeToDefault
        '
        Me.ctmPlaylistResizeToDefault.Index = 3
        Me.ctmPlaylistResizeToDefault.Text = "Resize me to default size"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "-"
        '
        'ctmPlaylistHelp
        '
        Me.ctmPlaylistHelp.Index = 5
        Me.ctmPlaylistHelp.Text = "Show help on this"
        '
        'tpPlaylist
        '
        Me.tpPlaylist.Controls.Add(Me.tb1)
        Me.tpPlaylist.Controls.Add(Me.sb3)
        Me.tpPlaylist.Controls.Add(Me.sb1)
        Me.tpPlaylist.Controls.Add(Me.lvwList)
        Me.tpPlaylist.ImageIndex = 6
        Me.tpPlaylist.Location = New System.Drawing.Point(4, 26)
        Me.tpPlaylist.Name = "tpPlaylist"
        Me.tpPlaylist.Size = New System.Drawing.Size(312, 370)
        Me.tpPlaylist.TabIndex = 0
        Me.tpPlaylist.Text = "Playlist"
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton7, Me.tbbRemove, Me.ToolBarButton1, Me.tbbTop, Me.tbbBottom, Me.tbbUp, Me.tbbDown, Me.ToolBarButton2, Me.tbbAdvanceStyle})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(312, 43)
        Me.tb1.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.tb1, "Playlist toolbar")
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbRemove
        '
        Me.tbbRemove.ImageIndex = 0
        Me.tbbRemove.Text = "Remove"
        Me.tbbRemove.ToolTipText = "-"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbTop
        '
        Me.tbbTop.ImageIndex = 1
        Me.tbbTop.Text = "Top"
        Me.tbbTop.ToolTipText = "-"
        '
        'tbbBottom
        '
        Me.tbbBottom.ImageIndex = 2
        Me.tbbBottom.Text = "Bottom"
        Me.tbbBottom.ToolTipText = "-"
        '
        'tbbUp
        '
        Me.tbbUp.ImageIndex = 3
        Me.tbbUp.Text = "Up"
        Me.tbbUp.ToolTipText = "-"
        '
        'tbbDown
        '
        Me.tbbDown.ImageIndex = 4
        Me.tbbDown.Text = "Down"
        Me.tbbDown.ToolTipText = "-"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbAdvanceStyle
        '
        Me.tbbAdvanceStyle.DropDownMenu = Me.ctmAdvanceStyle
        Me.tbbAdvanceStyle.ImageIndex = 5
        Me.tbbAdvanceStyle.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbAdvanceStyle.Text = "Top / remove"
        Me.tbbAdvanceStyle.ToolTipText = "-"
        '
        'ctmAdvanceStyle
        '
        Me.ctmAdvanceStyle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmAdvanceStyleTop, Me.ctmAdvanceStyleTopRemove, Me.ctmAdvanceStyleBottom, Me.ctmAdvanceStyleBottomRemove, Me.ctmAdvanceStyleSelected, Me.ctmAdvanceStyleSelectedRemove, Me.ctmAdvanceStyleRandom, Me.ctmAdvanceStyleRandomRemove})
        '
        'ctmAdvanceStyleTop
        '
        Me.ctmAdvanceStyleTop.Index = 0
        Me.ctmAdvanceStyleTop.Text = "Top"
        '
        'ctmAdvanceStyleTopRemove
        '
        Me.ctmAdvanceStyleTopRemove.Index = 1
        Me.ctmAdvanceStyleTopRemove.Text = "Top / remove"
        '
        'ctmAdvanceStyleBottom
        '
        Me.ctmAdvanceStyleBottom.Index = 2
        Me.ctmAdvanceStyleBottom.Text = "Bottom"
        '
        'ctmAdvanceStyleBottomRemove
        '
        Me.ctmAdvanceStyleBottomRemove.Index = 3
        Me.ctmAdvanceStyleBottomRemove.Text = "Bottom / remove"
        '
        'ctmAdvanceStyleSelected
        '
        Me.ctmAdvanceStyleSelected.Index = 4
        Me.ctmAdvanceStyleSelected.Text = "Selected"
        '
        'ctmAdvanceStyleSelectedRemove
        '
        Me.ctmAdvanceStyleSelectedRemove.Index = 5
        Me.ctmAdvanceStyleSelectedRemove.Text = "Selected / remove"
        '
        'ctmAdvanceStyleRandom
        '
        Me.ctmAdvanceStyleRandom.Index = 6
        Me.ctmAdvanceStyleRandom.Text = "Random"
        '
        'ctmAdvanceStyleRandomRemove
        '
        Me.ctmAdvanceStyleRandomRemove.Index = 7
        Me.ctmAdvanceStyleRandomRemove.Text = "Random / remove"
        '
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem23, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem12, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem24, Me.ctmtb1Wrappable, Me.MenuItem15, Me.ctmtb1Hide, Me.MenuItem25, Me.ctmtb1Help})
        '
        'ctmtb1Key
        '
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1KeyDefaults, Me.MenuItem26, Me.ctmtb1KeyRemove, Me.MenuItem30, Me.ctmtb1KeyTop, Me.ctmtb1KeyBottom, Me.ctmtb1KeyUp, Me.ctmtb1KeyDown, Me.MenuItem21, Me.ctmtb1KeyAdvanceStyle})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        '
        'ctmtb1KeyDefaults
        '
        Me.ctmtb1KeyDefaults.Index = 0
        Me.ctmtb1KeyDefaults.Text = "Set all to defaults"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 1
        Me.MenuItem26.Text = "-"
        '
        'ctmtb1KeyRemove
        '
        Me.ctmtb1KeyRemove.Index = 2
        Me.ctmtb1KeyRemove.Text = "Remove"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 3
        Me.MenuItem30.Text = "-"
        '
        'ctmtb1KeyTop
        '
        Me.ctmtb1KeyTop.Index = 4
        Me.ctmtb1KeyTop.Text = "Top"
        '
        'ctmtb1KeyBottom
        '
        Me.ctmtb1KeyBottom.Index = 5
        Me.ctmtb1KeyBottom.Text = "Bottom"
        '
        'ctmtb1KeyUp
        '
        Me.ctmtb1KeyUp.Index = 6
        Me.ctmtb1KeyUp.Text = "Up"
        '
        'ctmtb1KeyDown
        '
        Me.ctmtb1KeyDown.Index = 7
        Me.ctmtb1KeyDown.Text = "Down"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 8
        Me.MenuItem21.Text = "-"
        '
        'ctmtb1KeyAdvanceStyle
        '
        Me.ctmtb1KeyAdvanceStyle.Index = 9
        Me.ctmtb1KeyAdvanceStyle.Text = "Advance style"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 1
        Me.MenuItem23.Text = "-"
        '
        'ctmtb1Buttons
        '
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsRemove, Me.MenuItem16, Me.ctmtb1ButtonsTop, Me.ctmtb1ButtonsBottom, Me.ctmtb1ButtonsUp, Me.ctmtb1ButtonsDown})
        Me.ctmtb1Buttons.Text = "Buttons"
        '
        'ctmtb1ButtonsRemove
        '
        Me.ctmtb1ButtonsRemove.Index = 0
        Me.ctmtb1ButtonsRemove.Text = "Remove"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "-"
        '
        'ctmtb1ButtonsTop
        '
        Me.ctmtb1ButtonsTop.Index = 2
        Me.ctmtb1ButtonsTop.Text = "Top"
        '
        'ctmtb1ButtonsBottom
        '
        Me.ctmtb1ButtonsBottom.Index = 3
        Me.ctmtb1ButtonsBottom.Text = "Bottom"
        '
        'ctmtb1ButtonsUp
        '
        Me.ctmtb1ButtonsUp.Index = 4
        Me.ctmtb1ButtonsUp.Text = "Up"
        '
        'ctmtb1ButtonsDown
        '
        Me.ctmtb1ButtonsDown.Index = 5
        Me.ctmtb1ButtonsDown.Text = "Down"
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
        'MenuItem12
        '
        Me.MenuItem12.Index = 5
        Me.MenuItem12.Text = "-"
        '
        'ctmtb1FontSize
        '
        Me.ctmtb1FontSize.Index = 6
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem5, Me.ctmtb1FontSizeDefault})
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
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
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
        'MenuItem24
        '
        Me.MenuItem24.Index = 8
        Me.MenuItem24.Text = "-"
        '
        'ctmtb1Wrappable
        '
        Me.ctmtb1Wrappable.Index = 9
        Me.ctmtb1Wrappable.Text = "Wrappable"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 10
        Me.MenuItem15.Text = "-"
        '
        'ctmtb1Hide
        '
        Me.ctmtb1Hide.Index = 11
        Me.ctmtb1Hide.Text = "Hide me"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 12
        Me.MenuItem25.Text = "-"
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
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'sb3
        '
        Me.sb3.ContextMenu = Me.ctmsb3
        Me.sb3.Location = New System.Drawing.Point(0, 326)
        Me.sb3.Name = "sb3"
        Me.sb3.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpListName})
        Me.sb3.ShowPanels = True
        Me.sb3.Size = New System.Drawing.Size(312, 22)
        Me.sb3.SizingGrip = False
        Me.sb3.TabIndex = 12
        '
        'ctmsb3
        '
        Me.ctmsb3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb3RenamePlaylist, Me.ctmsb3ResetPlaylistName, Me.MenuItem11, Me.ctmsb3FontSize, Me.ctmsb3FontBold, Me.MenuItem17, Me.ctmsb3Help})
        '
        'ctmsb3RenamePlaylist
        '
        Me.ctmsb3RenamePlaylist.Index = 0
        Me.ctmsb3RenamePlaylist.Text = "Rename Playlist"
        '
        'ctmsb3ResetPlaylistName
        '
        Me.ctmsb3ResetPlaylistName.Index = 1
        Me.ctmsb3ResetPlaylistName.Text = "Reset Playlist name"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
        '
        'ctmsb3FontSize
        '
        Me.ctmsb3FontSize.Index = 3
        Me.ctmsb3FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb3FontSizeIncrease, Me.ctmsb3FontSizeDecrease, Me.MenuItem9, Me.ctmsb3FontSizeDefault})
        Me.ctmsb3FontSize.Text = "Font size"
        '
        'ctmsb3FontSizeIncrease
        '
        Me.ctmsb3FontSizeIncrease.Index = 0
        Me.ctmsb3FontSizeIncrease.Text = "Increase"
        '
        'ctmsb3FontSizeDecrease
        '
        Me.ctmsb3FontSizeDecrease.Index = 1
        Me.ctmsb3FontSizeDecrease.Text = "Decrease"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "-"
        '
        'ctmsb3FontSizeDefault
        '
        Me.ctmsb3FontSizeDefault.Index = 3
        Me.ctmsb3FontSizeDefault.Text = "Default"
        '
        'ctmsb3FontBold
        '
        Me.ctmsb3FontBold.Index = 4
        Me.ctmsb3FontBold.Text = "Font bold"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 5
        Me.MenuItem17.Text = "-"
        '
        'ctmsb3Help
        '
        Me.ctmsb3Help.Index = 6
        Me.ctmsb3Help.Text = "Show help on this"
        '
        'sbpListName
        '
        Me.sbpListName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpListName.Icon = CType(resources.GetObject("sbpListName.Icon"), System.Drawing.Icon)
        Me.sbpListName.ToolTipText = "Playlist name"
        Me.sbpListName.Width = 312
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Location = New System.Drawing.Point(0, 348)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpItems, Me.sbpTotalDuration})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(312, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 11
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1ShowMS, Me.ctmsb1ShowHour, Me.MenuItem13, Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem19, Me.ctmsb1Help})
        '
        'ctmsb1ShowMS
        '
        Me.ctmsb1ShowMS.Index = 0
        Me.ctmsb1ShowMS.Text = "Show milliseconds"
        '
        'ctmsb1ShowHour
        '
        Me.ctmsb1ShowHour.Index = 1
        Me.ctmsb1ShowHour.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1ShowHourNever, Me.ctmsb1ShowHour60, Me.ctmsb1ShowHourAlways})
        Me.ctmsb1ShowHour.Text = "Show hour"
        '
        'ctmsb1ShowHourNever
        '
        Me.ctmsb1ShowHourNever.Index = 0
        Me.ctmsb1ShowHourNever.Text = "Never"
        '
        'ctmsb1ShowHour60
        '
        Me.ctmsb1ShowHour60.Index = 1
        Me.ctmsb1ShowHour60.Text = "Only if time 60 minutes or above"
        '
        'ctmsb1ShowHourAlways
        '
        Me.ctmsb1ShowHourAlways.Index = 2
        Me.ctmsb1ShowHourAlways.Text = "Always"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'ctmsb1FontSize
        '
        Me.ctmsb1FontSize.Index = 3
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem6, Me.ctmsb1FontSizeDefault})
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
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'ctmsb1FontSizeDefault
        '
        Me.ctmsb1FontSizeDefault.Index = 3
        Me.ctmsb1FontSizeDefault.Text = "Default"
        '
        'ctmsb1FontBold
        '
        Me.ctmsb1FontBold.Index = 4
        Me.ctmsb1FontBold.Text = "Font bold"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 5
        Me.MenuItem19.Text = "-"
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 6
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'sbpItems
        '
        Me.sbpItems.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpItems.Icon = CType(resources.GetObject("sbpItems.Icon"), System.Drawing.Icon)
        Me.sbpItems.ToolTipText = "Selected items / total items"
        Me.sbpItems.Width = 156
        '
        'sbpTotalDuration
        '
        Me.sbpTotalDuration.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTotalDuration.Icon = CType(resources.GetObject("sbpTotalDuration.Icon"), System.Drawing.Icon)
        Me.sbpTotalDuration.ToolTipText = "Selected duration / total duration"
        Me.sbpTotalDuration.Width = 156
        '
        'lvwList
        '
        Me.lvwList.AllowColumnReorder = True
        Me.lvwList.AllowDrop = True
        Me.lvwList.ContextMenu = Me.ctmList
        Me.lvwList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwList.FullRowSelect = True
        Me.lvwList.HideSelection = False
        Me.lvwList.Location = New System.Drawing.Point(8, 48)
        Me.lvwList.Name = "lvwList"
        Me.lvwList.Size = New System.Drawing.Size(296, 272)
        Me.lvwList.TabIndex = 9
        Me.lvwList.View = System.Windows.Forms.View.Details
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.tabSettings)
        Me.tpSettings.ImageIndex = 7
        Me.tpSettings.Location = New System.Drawing.Point(4, 26)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(312, 370)
        Me.tpSettings.TabIndex = 1
        Me.tpSettings.Text = "Settings"
        '
        'tabSettings
        '
        Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSettings.ContextMenu = Me.ctmHelpOnly
        Me.tabSettings.Controls.Add(Me.tpKeyboard)
        Me.tabSettings.Controls.Add(Me.tpDisplay)
        Me.tabSettings.Controls.Add(Me.tpConfirmations)
        Me.tabSettings.Controls.Add(Me.tpErrorCorrection)
        Me.tabSettings.HotTrack = True
        Me.tabSettings.ImageList = Me.ImageList1
        Me.tabSettings.Location = New System.Drawing.Point(8, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(296, 360)
        Me.tabSettings.TabIndex = 5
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
        Me.tpKeyboard.ImageIndex = 8
        Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
        Me.tpKeyboard.Name = "tpKeyboard"
        Me.tpKeyboard.Size = New System.Drawing.Size(288, 330)
        Me.tpKeyboard.TabIndex = 0
        Me.tpKeyboard.Text = "Keyboard"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.ContextMenu = Me.ctmHelpOnly
        Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
        Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(272, 312)
        Me.gbKeyboard.TabIndex = 4
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'chkActiveAssignments
        '
        Me.chkActiveAssignments.ContextMenu = Me.ctmHelpOnly
        Me.chkActiveAssignments.Location = New System.Drawing.Point(16, 16)
        Me.chkActiveAssignments.Name = "chkActiveAssignments"
        Me.chkActiveAssignments.Size = New System.Drawing.Size(248, 48)
        Me.chkActiveAssignments.TabIndex = 1
        Me.chkActiveAssignments.Text = "If the key press relating to this Playlist has been assigned more than once, only" & _
            " accept it if this Playlist is active"
        '
        'tpDisplay
        '
        Me.tpDisplay.Controls.Add(Me.gbDisplay)
        Me.tpDisplay.ImageIndex = 9
        Me.tpDisplay.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay.Name = "tpDisplay"
        Me.tpDisplay.Size = New System.Drawing.Size(288, 330)
        Me.tpDisplay.TabIndex = 2
        Me.tpDisplay.Text = "Display"
        '
        'gbDisplay
        '
        Me.gbDisplay.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay.Controls.Add(Me.chkShowToolBar)
        Me.gbDisplay.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(272, 312)
        Me.gbDisplay.TabIndex = 3
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display"
        '
        'chkShowToolBar
        '
        Me.chkShowToolBar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowToolBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowToolBar.Location = New System.Drawing.Point(16, 24)
        Me.chkShowToolBar.Name = "chkShowToolBar"
        Me.chkShowToolBar.Size = New System.Drawing.Size(248, 32)
        Me.chkShowToolBar.TabIndex = 2
        Me.chkShowToolBar.Text = "Show toolbar"
        '
        'tpConfirmations
        '
        Me.tpConfirmations.Controls.Add(Me.gbUser)
        Me.tpConfirmations.ImageIndex = 10
        Me.tpConfirmations.Location = New System.Drawing.Point(4, 26)
        Me.tpConfirmations.Name = "tpConfirmations"
        Me.tpConfirmations.Size = New System.Drawing.Size(288, 330)
        Me.tpConfirmations.TabIndex = 1
        Me.tpConfirmations.Text = "Confirmations"
        '
        'gbUser
        '
        Me.gbUser.ContextMenu = Me.ctmHelpOnly
        Me.gbUser.Controls.Add(Me.chkConfirmClearList)
        Me.gbUser.Location = New System.Drawing.Point(8, 8)
        Me.gbUser.Name = "gbUser"
        Me.gbUser.Size = New System.Drawing.Size(272, 312)
        Me.gbUser.TabIndex = 2
        Me.gbUser.TabStop = False
        Me.gbUser.Text = "User confirmation"
        '
        'chkConfirmClearList
        '
        Me.chkConfirmClearList.ContextMenu = Me.ctmHelpOnly
        Me.chkConfirmClearList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkConfirmClearList.Location = New System.Drawing.Point(16, 24)
        Me.chkConfirmClearList.Name = "chkConfirmClearList"
        Me.chkConfirmClearList.Size = New System.Drawing.Size(248, 32)
        Me.chkConfirmClearList.TabIndex = 1
        Me.chkConfirmClearList.Text = "Confirm clearing of Playlist"
        '
        'tpErrorCorrection
        '
        Me.tpErrorCorrection.Controls.Add(Me.gbError)
        Me.tpErrorCorrection.ImageIndex = 11
        Me.tpErrorCorrection.Location = New System.Drawing.Point(4, 26)
        Me.tpErrorCorrection.Name = "tpErrorCorrection"
        Me.tpErrorCorrection.Size = New System.Drawing.Size(288, 330)
        Me.tpErrorCorrection.TabIndex = 3
        Me.tpErrorCorrection.Text = "Error correction"
        '
        'gbError
        '
        Me.gbError.ContextMenu = Me.ctmHelpOnly
        Me.gbError.Controls.Add(Me.chkPeriodcallyCheckForMissingMedia)
        Me.gbError.Controls.Add(Me.cmbMissingMediaMode)
        Me.gbError.Controls.Add(Me.cmbRemoveMode)
        Me.gbError.Location = New System.Drawing.Point(8, 8)
        Me.gbError.Name = "gbError"
        Me.gbError.Size = New System.Drawing.Size(272, 312)
        Me.gbError.TabIndex = 1
        Me.gbError.TabStop = False
        Me.gbError.Text = "Error correction"
        '
        'chkPeriodcallyCheckForMissingMedia
        '
        Me.chkPeriodcallyCheckForMissingMedia.ContextMenu = Me.ctmHelpOnly
        Me.chkPeriodcallyCheckForMissingMedia.Location = New System.Drawing.Point(16, 88)
        Me.chkPeriodcallyCheckForMissingMedia.Name = "chkPeriodcallyCheckForMissingMedia"
        Me.chkPeriodcallyCheckForMissingMedia.Size = New System.Drawing.Size(240, 24)
        Me.chkPeriodcallyCheckForMissingMedia.TabIndex = 2
        Me.chkPeriodcallyCheckForMissingMedia.Text = "Periodically check for missing media"
        '
        'cmbMissingMediaMode
        '
        Me.cmbMissingMediaMode.ContextMenu = Me.ctmHelpOnly
        Me.cmbMissingMediaMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMissingMediaMode.Items.AddRange(New Object() {"Highlight missing media in red", "Remove missing media from list", "Ignore missing media"})
        Me.cmbMissingMediaMode.Location = New System.Drawing.Point(16, 56)
        Me.cmbMissingMediaMode.Name = "cmbMissingMediaMode"
        Me.cmbMissingMediaMode.Size = New System.Drawing.Size(240, 22)
        Me.cmbMissingMediaMode.TabIndex = 1
        '
        'cmbRemoveMode
        '
        Me.cmbRemoveMode.ContextMenu = Me.ctmHelpOnly
        Me.cmbRemoveMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRemoveMode.Items.AddRange(New Object() {"Highlight duplicate items in blue", "Remove duplicate items from list", "Ignore duplicate items"})
        Me.cmbRemoveMode.Location = New System.Drawing.Point(16, 24)
        Me.cmbRemoveMode.Name = "cmbRemoveMode"
        Me.cmbRemoveMode.Size = New System.Drawing.Size(240, 22)
        Me.cmbRemoveMode.TabIndex = 0
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.StatusBarPanel1.Text = "Top"
        Me.StatusBarPanel1.Width = 68
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.StatusBarPanel2.Text = "Bottom"
        Me.StatusBarPanel2.Width = 68
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel3.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.StatusBarPanel3.Icon = CType(resources.GetObject("StatusBarPanel3.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel3.Text = "Up"
        Me.StatusBarPanel3.Width = 68
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel4.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.StatusBarPanel4.Icon = CType(resources.GetObject("StatusBarPanel4.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel4.Text = "Down"
        Me.StatusBarPanel4.Width = 68
        '
        'Media1
        '
        Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"), AudioDjStudio.FaderObject)
        Me.Media1.Location = New System.Drawing.Point(288, 72)
        Me.Media1.Name = "Media1"
        Me.Media1.Size = New System.Drawing.Size(48, 48)
        Me.Media1.TabIndex = 10
        '
        'frmPlaylist
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(336, 414)
        Me.ContextMenu = Me.ctmPlaylist
        Me.Controls.Add(Me.Media1)
        Me.Controls.Add(Me.tc1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPlaylist"
        Me.tc1.ResumeLayout(False)
        Me.tpPlaylist.ResumeLayout(False)
        CType(Me.sbpListName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTotalDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tpKeyboard.ResumeLayout(False)
        Me.gbKeyboard.ResumeLayout(False)
        Me.tpDisplay.ResumeLayout(False)
        Me.gbDisplay.ResumeLayout(False)
        Me.tpConfirmations.ResumeLayout(False)
        Me.gbUser.ResumeLayout(False)
        Me.tpErrorCorrection.ResumeLayout(False)
        Me.gbError.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
