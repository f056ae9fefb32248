Partial Class frmFilter
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents tpFilter As System.Windows.Forms.TabPage
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents tbbRowCount As System.Windows.Forms.ToolBarButton
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents tbbColumnCount As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmUseChecks As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbLoad As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmFields As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmCriteria As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmValues As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUseChecksCheckAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUseChecksCheckNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUseChecksInvertChecks As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUseChecksHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sbpFilterName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1Key As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyLoad As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeySave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents chkActiveAssignments As System.Windows.Forms.CheckBox
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents chkShowToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents ctmtb1KeyRows As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyColumns As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsLoad As System.Windows.Forms.MenuItem
    Friend WithEvents chkAutoSize As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem47 As System.Windows.Forms.MenuItem
    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents tpDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFilter As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsRows As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsColumns As System.Windows.Forms.MenuItem
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctmFilterActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFilterCopy As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFilterDefaultSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFilterHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFieldsClearAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem51 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaEquals As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaDifferent As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaGreater As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaLess As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaGreaterEqual As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaLessEqual As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaContains As System.Windows.Forms.MenuItem
    Friend WithEvents ctmCriteriaHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmValuesClearAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmValuesHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllButtonTextModesToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Hide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    Friend WithEvents chkAutoNonFocus As System.Windows.Forms.CheckBox
    Friend WithEvents ctmFieldsHelp As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFilter))
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.tab1 = New System.Windows.Forms.TabControl
        Me.ctmFilter = New System.Windows.Forms.ContextMenu
        Me.ctmFilterActive = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.ctmFilterCopy = New System.Windows.Forms.MenuItem
        Me.ctmFilterDefaultSize = New System.Windows.Forms.MenuItem
        Me.MenuItem46 = New System.Windows.Forms.MenuItem
        Me.ctmFilterHelp = New System.Windows.Forms.MenuItem
        Me.tpFilter = New System.Windows.Forms.TabPage
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem51 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem43 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.sbpFilterName = New System.Windows.Forms.StatusBarPanel
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbLoad = New System.Windows.Forms.ToolBarButton
        Me.tbbSave = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tbbRowCount = New System.Windows.Forms.ToolBarButton
        Me.tbbColumnCount = New System.Windows.Forms.ToolBarButton
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyLoad = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeySave = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyRows = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyColumns = New System.Windows.Forms.MenuItem
        Me.MenuItem47 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsLoad = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsSave = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsRows = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsColumns = New System.Windows.Forms.MenuItem
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Hide = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.tpKeyboard = New System.Windows.Forms.TabPage
        Me.gbKeyboard = New System.Windows.Forms.GroupBox
        Me.chkAutoNonFocus = New System.Windows.Forms.CheckBox
        Me.chkActiveAssignments = New System.Windows.Forms.CheckBox
        Me.tpDisplay = New System.Windows.Forms.TabPage
        Me.gbDisplay = New System.Windows.Forms.GroupBox
        Me.chkAutoSize = New System.Windows.Forms.CheckBox
        Me.chkShowToolbar = New System.Windows.Forms.CheckBox
        Me.ctmUseChecks = New System.Windows.Forms.ContextMenu
        Me.ctmUseChecksCheckAll = New System.Windows.Forms.MenuItem
        Me.ctmUseChecksCheckNone = New System.Windows.Forms.MenuItem
        Me.ctmUseChecksInvertChecks = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmUseChecksHelp = New System.Windows.Forms.MenuItem
        Me.ctmFields = New System.Windows.Forms.ContextMenu
        Me.ctmFieldsClearAll = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ctmFieldsHelp = New System.Windows.Forms.MenuItem
        Me.ctmCriteria = New System.Windows.Forms.ContextMenu
        Me.ctmCriteriaEquals = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaDifferent = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaGreater = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaLess = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaGreaterEqual = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaLessEqual = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaContains = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.ctmCriteriaHelp = New System.Windows.Forms.MenuItem
        Me.ctmValues = New System.Windows.Forms.ContextMenu
        Me.ctmValuesClearAll = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmValuesHelp = New System.Windows.Forms.MenuItem
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.tab1.SuspendLayout()
        Me.tpFilter.SuspendLayout()
        CType(Me.sbpFilterName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tpKeyboard.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.tpDisplay.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Interval = 50
        '
        'tab1
        '
        Me.tab1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tab1.ContextMenu = Me.ctmFilter
        Me.tab1.Controls.Add(Me.tpFilter)
        Me.tab1.Controls.Add(Me.tpSettings)
        Me.tab1.HotTrack = True
        Me.tab1.ImageList = Me.ImageList1
        Me.tab1.Location = New System.Drawing.Point(8, 8)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(528, 336)
        Me.tab1.TabIndex = 2
        '
        'ctmFilter
        '
        Me.ctmFilter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmFilterActive, Me.MenuItem42, Me.ctmFilterCopy, Me.ctmFilterDefaultSize, Me.MenuItem46, Me.ctmFilterHelp})
        '
        'ctmFilterActive
        '
        Me.ctmFilterActive.Index = 0
        Me.ctmFilterActive.Text = "Make me the Active Filter"
        '
        'MenuItem42
        '
        Me.MenuItem42.Index = 1
        Me.MenuItem42.Text = "-"
        '
        'ctmFilterCopy
        '
        Me.ctmFilterCopy.Index = 2
        Me.ctmFilterCopy.Text = "Create a copy of me"
        '
        'ctmFilterDefaultSize
        '
        Me.ctmFilterDefaultSize.Index = 3
        Me.ctmFilterDefaultSize.Text = "Resize me to default size"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 4
        Me.MenuItem46.Text = "-"
        '
        'ctmFilterHelp
        '
        Me.ctmFilterHelp.Index = 5
        Me.ctmFilterHelp.Text = "Show help on this"
        '
        'tpFilter
        '
        Me.tpFilter.Controls.Add(Me.sb1)
        Me.tpFilter.Controls.Add(Me.tb1)
        Me.tpFilter.ImageIndex = 4
        Me.tpFilter.Location = New System.Drawing.Point(4, 26)
        Me.tpFilter.Name = "tpFilter"
        Me.tpFilter.Size = New System.Drawing.Size(520, 306)
        Me.tpFilter.TabIndex = 0
        Me.tpFilter.Text = "Filter"
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Location = New System.Drawing.Point(0, 284)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFilterName})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(520, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 3
        Me.sb1.Text = "StatusBar1"
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem43, Me.ctmsb1Help})
        '
        'ctmsb1FontSize
        '
        Me.ctmsb1FontSize.Index = 0
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem51, Me.ctmsb1FontSizeDefault})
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
        'MenuItem51
        '
        Me.MenuItem51.Index = 2
        Me.MenuItem51.Text = "-"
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
        'MenuItem43
        '
        Me.MenuItem43.Index = 2
        Me.MenuItem43.Text = "-"
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 3
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'sbpFilterName
        '
        Me.sbpFilterName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpFilterName.Icon = CType(resources.GetObject("sbpFilterName.Icon"), System.Drawing.Icon)
        Me.sbpFilterName.Text = "-"
        Me.sbpFilterName.ToolTipText = "Filter file name"
        Me.sbpFilterName.Width = 520
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbLoad, Me.tbbSave, Me.ToolBarButton1, Me.tbbRowCount, Me.tbbColumnCount})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(520, 43)
        Me.tb1.TabIndex = 2
        Me.tb1.Wrappable = False
        '
        'tbbLoad
        '
        Me.tbbLoad.ImageIndex = 0
        Me.tbbLoad.Text = "Load"
        Me.tbbLoad.ToolTipText = "-"
        '
        'tbbSave
        '
        Me.tbbSave.ImageIndex = 1
        Me.tbbSave.Text = "Save"
        Me.tbbSave.ToolTipText = "-"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbRowCount
        '
        Me.tbbRowCount.ImageIndex = 2
        Me.tbbRowCount.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbRowCount.ToolTipText = "-"
        '
        'tbbColumnCount
        '
        Me.tbbColumnCount.ImageIndex = 3
        Me.tbbColumnCount.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbColumnCount.ToolTipText = "-"
        '
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem47, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem1, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem4, Me.ctmtb1Wrappable, Me.MenuItem24, Me.ctmtb1Hide, Me.MenuItem26, Me.ctmtb1Help})
        '
        'ctmtb1Key
        '
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1KeyDefaults, Me.MenuItem30, Me.ctmtb1KeyLoad, Me.ctmtb1KeySave, Me.MenuItem34, Me.ctmtb1KeyRows, Me.ctmtb1KeyColumns})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        '
        'ctmtb1KeyDefaults
        '
        Me.ctmtb1KeyDefaults.Index = 0
        Me.ctmtb1KeyDefaults.Text = "Set all to defaults"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 1
        Me.MenuItem30.Text = "-"
        '
        'ctmtb1KeyLoad
        '
        Me.ctmtb1KeyLoad.Index = 2
        Me.ctmtb1KeyLoad.Text = "Load"
        '
        'ctmtb1KeySave
        '
        Me.ctmtb1KeySave.Index = 3
        Me.ctmtb1KeySave.Text = "Save"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 4
        Me.MenuItem34.Text = "-"
        '
        'ctmtb1KeyRows
        '
        Me.ctmtb1KeyRows.Index = 5
        Me.ctmtb1KeyRows.Text = "Rows"
        '
        'ctmtb1KeyColumns
        '
        Me.ctmtb1KeyColumns.Index = 6
        Me.ctmtb1KeyColumns.Text = "Columns"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 1
        Me.MenuItem47.Text = "-"
        '
        'ctmtb1Buttons
        '
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsLoad, Me.ctmtb1ButtonsSave, Me.MenuItem37, Me.ctmtb1ButtonsRows, Me.ctmtb1ButtonsColumns})
        Me.ctmtb1Buttons.Text = "Buttons"
        '
        'ctmtb1ButtonsLoad
        '
        Me.ctmtb1ButtonsLoad.Index = 0
        Me.ctmtb1ButtonsLoad.Text = "Load"
        '
        'ctmtb1ButtonsSave
        '
        Me.ctmtb1ButtonsSave.Index = 1
        Me.ctmtb1ButtonsSave.Text = "Save"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 2
        Me.MenuItem37.Text = "-"
        '
        'ctmtb1ButtonsRows
        '
        Me.ctmtb1ButtonsRows.Index = 3
        Me.ctmtb1ButtonsRows.Text = "Rows"
        '
        'ctmtb1ButtonsColumns
        '
        Me.ctmtb1ButtonsColumns.Index = 4
        Me.ctmtb1ButtonsColumns.Text = "Columns"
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
        'ctmtb1FontSize
        '
        Me.ctmtb1FontSize.Index = 6
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem21, Me.ctmtb1FontSizeDefault})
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
        'MenuItem21
        '
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "-"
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
        'MenuItem4
        '
        Me.MenuItem4.Index = 8
        Me.MenuItem4.Text = "-"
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
        'ctmtb1Hide
        '
        Me.ctmtb1Hide.Index = 11
        Me.ctmtb1Hide.Text = "Hide me"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 12
        Me.MenuItem26.Text = "-"
        '
        'ctmtb1Help
        '
        Me.ctmtb1Help.Index = 13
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
        Me.tpSettings.ImageIndex = 5
        Me.tpSettings.Location = New System.Drawing.Point(4, 26)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(520, 306)
        Me.tpSettings.TabIndex = 1
        Me.tpSettings.Text = "Settings"
        '
        'tabSettings
        '
        Me.tabSettings.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSettings.ContextMenu = Me.ctmHelpOnly
        Me.tabSettings.Controls.Add(Me.tpKeyboard)
        Me.tabSettings.Controls.Add(Me.tpDisplay)
        Me.tabSettings.HotTrack = True
        Me.tabSettings.ImageList = Me.ImageList1
        Me.tabSettings.Location = New System.Drawing.Point(8, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(504, 296)
        Me.tabSettings.TabIndex = 0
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
        Me.tpKeyboard.ImageIndex = 7
        Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
        Me.tpKeyboard.Name = "tpKeyboard"
        Me.tpKeyboard.Size = New System.Drawing.Size(496, 266)
        Me.tpKeyboard.TabIndex = 0
        Me.tpKeyboard.Text = "Keyboard"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.ContextMenu = Me.ctmHelpOnly
        Me.gbKeyboard.Controls.Add(Me.chkAutoNonFocus)
        Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
        Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(480, 248)
        Me.gbKeyboard.TabIndex = 3
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'chkAutoNonFocus
        '
        Me.chkAutoNonFocus.ContextMenu = Me.ctmHelpOnly
        Me.chkAutoNonFocus.Location = New System.Drawing.Point(16, 64)
        Me.chkAutoNonFocus.Name = "chkAutoNonFocus"
        Me.chkAutoNonFocus.Size = New System.Drawing.Size(456, 40)
        Me.chkAutoNonFocus.TabIndex = 3
        Me.chkAutoNonFocus.Text = "If the Filter has not been edited for a few seconds, bring the focus off the cont" & _
            "rols to allow keys to be registered again"
        '
        'chkActiveAssignments
        '
        Me.chkActiveAssignments.ContextMenu = Me.ctmHelpOnly
        Me.chkActiveAssignments.Location = New System.Drawing.Point(16, 24)
        Me.chkActiveAssignments.Name = "chkActiveAssignments"
        Me.chkActiveAssignments.Size = New System.Drawing.Size(456, 40)
        Me.chkActiveAssignments.TabIndex = 2
        Me.chkActiveAssignments.Text = "If the key press relating to this Player has been assigned more than once, only a" & _
            "ccept it if this Player is active"
        '
        'tpDisplay
        '
        Me.tpDisplay.Controls.Add(Me.gbDisplay)
        Me.tpDisplay.ImageIndex = 8
        Me.tpDisplay.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay.Name = "tpDisplay"
        Me.tpDisplay.Size = New System.Drawing.Size(496, 266)
        Me.tpDisplay.TabIndex = 1
        Me.tpDisplay.Text = "Display"
        '
        'gbDisplay
        '
        Me.gbDisplay.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay.Controls.Add(Me.chkAutoSize)
        Me.gbDisplay.Controls.Add(Me.chkShowToolbar)
        Me.gbDisplay.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(480, 248)
        Me.gbDisplay.TabIndex = 0
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display"
        '
        'chkAutoSize
        '
        Me.chkAutoSize.ContextMenu = Me.ctmHelpOnly
        Me.chkAutoSize.Location = New System.Drawing.Point(16, 48)
        Me.chkAutoSize.Name = "chkAutoSize"
        Me.chkAutoSize.Size = New System.Drawing.Size(448, 24)
        Me.chkAutoSize.TabIndex = 1
        Me.chkAutoSize.Text = "Auto-size Window when Filter changes"
        '
        'chkShowToolbar
        '
        Me.chkShowToolbar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowToolbar.Location = New System.Drawing.Point(16, 24)
        Me.chkShowToolbar.Name = "chkShowToolbar"
        Me.chkShowToolbar.Size = New System.Drawing.Size(448, 24)
        Me.chkShowToolbar.TabIndex = 0
        Me.chkShowToolbar.Text = "Show tool bar"
        '
        'ctmUseChecks
        '
        Me.ctmUseChecks.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmUseChecksCheckAll, Me.ctmUseChecksCheckNone, Me.ctmUseChecksInvertChecks, Me.MenuItem2, Me.ctmUseChecksHelp})
        '
        'ctmUseChecksCheckAll
        '
        Me.ctmUseChecksCheckAll.Index = 0
        Me.ctmUseChecksCheckAll.Text = "Check all"
        '
        'ctmUseChecksCheckNone
        '
        Me.ctmUseChecksCheckNone.Index = 1
        Me.ctmUseChecksCheckNone.Text = "Check none"
        '
        'ctmUseChecksInvertChecks
        '
        Me.ctmUseChecksInvertChecks.Index = 2
        Me.ctmUseChecksInvertChecks.Text = "Invert checks"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "-"
        '
        'ctmUseChecksHelp
        '
        Me.ctmUseChecksHelp.Index = 4
        Me.ctmUseChecksHelp.Text = "Show help on this"
        '
        'ctmFields
        '
        Me.ctmFields.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmFieldsClearAll, Me.MenuItem20, Me.ctmFieldsHelp})
        '
        'ctmFieldsClearAll
        '
        Me.ctmFieldsClearAll.Index = 0
        Me.ctmFieldsClearAll.Text = "Clear all"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "-"
        '
        'ctmFieldsHelp
        '
        Me.ctmFieldsHelp.Index = 2
        Me.ctmFieldsHelp.Text = "Show help on this"
        '
        'ctmCriteria
        '
        Me.ctmCriteria.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmCriteriaEquals, Me.ctmCriteriaDifferent, Me.ctmCriteriaGreater, Me.ctmCriteriaLess, Me.ctmCriteriaGreaterEqual, Me.ctmCriteriaLessEqual, Me.ctmCriteriaContains, Me.MenuItem8, Me.ctmCriteriaHelp})
        '
        'ctmCriteriaEquals
        '
        Me.ctmCriteriaEquals.Index = 0
        Me.ctmCriteriaEquals.Text = "Set all to = (equals)"
        '
        'ctmCriteriaDifferent
        '
        Me.ctmCriteriaDifferent.Index = 1
        Me.ctmCriteriaDifferent.Text = "Set all to different than (<>)"
        '
        'ctmCriteriaGreater
        '
        Me.ctmCriteriaGreater.Index = 2
        Me.ctmCriteriaGreater.Text = "Set all to greater than (>)"
        '
        'ctmCriteriaLess
        '
        Me.ctmCriteriaLess.Index = 3
        Me.ctmCriteriaLess.Text = "Set all to less than (<)"
        '
        'ctmCriteriaGreaterEqual
        '
        Me.ctmCriteriaGreaterEqual.Index = 4
        Me.ctmCriteriaGreaterEqual.Text = "Set all to greater than or equal to (>=)"
        '
        'ctmCriteriaLessEqual
        '
        Me.ctmCriteriaLessEqual.Index = 5
        Me.ctmCriteriaLessEqual.Text = "Set all to less than or equal to (<=)"
        '
        'ctmCriteriaContains
        '
        Me.ctmCriteriaContains.Index = 6
        Me.ctmCriteriaContains.Text = "Set all to contains (!)"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "-"
        '
        'ctmCriteriaHelp
        '
        Me.ctmCriteriaHelp.Index = 8
        Me.ctmCriteriaHelp.Text = "Show help on this"
        '
        'ctmValues
        '
        Me.ctmValues.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmValuesClearAll, Me.MenuItem18, Me.ctmValuesHelp})
        '
        'ctmValuesClearAll
        '
        Me.ctmValuesClearAll.Index = 0
        Me.ctmValuesClearAll.Text = "Clear all"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "-"
        '
        'ctmValuesHelp
        '
        Me.ctmValuesHelp.Index = 2
        Me.ctmValuesHelp.Text = "Show help on this"
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'frmFilter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 350)
        Me.ContextMenu = Me.ctmFilter
        Me.Controls.Add(Me.tab1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFilter"
        Me.tab1.ResumeLayout(False)
        Me.tpFilter.ResumeLayout(False)
        CType(Me.sbpFilterName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSettings.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        Me.tpKeyboard.ResumeLayout(False)
        Me.gbKeyboard.ResumeLayout(False)
        Me.tpDisplay.ResumeLayout(False)
        Me.gbDisplay.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
