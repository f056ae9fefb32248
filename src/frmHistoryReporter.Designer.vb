<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoryReporter
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents ctmResultsLevels2 As System.Windows.Forms.MenuItem
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtpDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents radDateRangeAll As System.Windows.Forms.RadioButton
    Friend WithEvents radDateRangeRange As System.Windows.Forms.RadioButton
    Friend WithEvents dtpTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents radTimeRangeRange As System.Windows.Forms.RadioButton
    Friend WithEvents radTimeRangeAll As System.Windows.Forms.RadioButton
    Friend WithEvents dtpTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvwList As System.Windows.Forms.ListView
    Friend WithEvents gbResults As System.Windows.Forms.GroupBox
    Friend WithEvents sbpResultCount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents gbTimeRange As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResults As System.Windows.Forms.ContextMenu
    Friend WithEvents gbDateRange As System.Windows.Forms.GroupBox
    Friend WithEvents ctmHistoryReporter As System.Windows.Forms.ContextMenu
    Friend WithEvents gbMediaSource As System.Windows.Forms.GroupBox
    Friend WithEvents gbOutputType As System.Windows.Forms.GroupBox
    Friend WithEvents radOutputAny As System.Windows.Forms.RadioButton
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents tbbAutoUpdate As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbUpdate As System.Windows.Forms.ToolBarButton
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents radOutputAir As System.Windows.Forms.RadioButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents radAirAny As System.Windows.Forms.RadioButton
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    Friend WithEvents sbpOutputType As System.Windows.Forms.StatusBarPanel
    Friend WithEvents radAirOn As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radAirOff As System.Windows.Forms.RadioButton
    Friend WithEvents radOutputMonitor As System.Windows.Forms.RadioButton
    Friend WithEvents gbAirType As System.Windows.Forms.GroupBox
    Friend WithEvents radUserSpecific As System.Windows.Forms.RadioButton
    Friend WithEvents sbpMediaSource As System.Windows.Forms.StatusBarPanel
    Friend WithEvents radMediaAny As System.Windows.Forms.RadioButton
    Friend WithEvents radMediaPlayer As System.Windows.Forms.RadioButton
    Friend WithEvents radMediaSamplePlayer As System.Windows.Forms.RadioButton
    Friend WithEvents cmbUsers As System.Windows.Forms.ComboBox
    Friend WithEvents gbUser As System.Windows.Forms.GroupBox
    Friend WithEvents radUserAny As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpUser As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpAirType As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsSelect As System.Windows.Forms.MenuItem
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents lblTimeFrom As System.Windows.Forms.Label
    Friend WithEvents lblTimeTo As System.Windows.Forms.Label
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents lblDateFrom As System.Windows.Forms.Label
    Friend WithEvents lblDateTo As System.Windows.Forms.Label
    Friend WithEvents ctmHistoryReporterHelp As System.Windows.Forms.MenuItem
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents ctmResultsLevels As System.Windows.Forms.MenuItem
    Friend WithEvents tpAirType As System.Windows.Forms.TabPage
    Friend WithEvents tpUser As System.Windows.Forms.TabPage
    Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents tbOutputType As System.Windows.Forms.TabPage
    Friend WithEvents tpMediaSource As System.Windows.Forms.TabPage
    Friend WithEvents tpRanges As System.Windows.Forms.TabPage
    Friend WithEvents chkNoDuplicates As System.Windows.Forms.CheckBox
    Friend WithEvents chkPopulateDBColumns As System.Windows.Forms.CheckBox
    Friend WithEvents ctmResultsSelectFind As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsSelectInvert As System.Windows.Forms.MenuItem
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents ctmResultsSelectNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsAdd As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsLevels0 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsLevels1 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpRange As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmResultsLevels3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsLevelsAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsFileExt As System.Windows.Forms.MenuItem
    Friend WithEvents ctmResultsDrive As System.Windows.Forms.MenuItem
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHistoryReporter))
        Me.gbAirType = New System.Windows.Forms.GroupBox
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.radAirOff = New System.Windows.Forms.RadioButton
        Me.radAirOn = New System.Windows.Forms.RadioButton
        Me.radAirAny = New System.Windows.Forms.RadioButton
        Me.radMediaAny = New System.Windows.Forms.RadioButton
        Me.radMediaPlayer = New System.Windows.Forms.RadioButton
        Me.radMediaSamplePlayer = New System.Windows.Forms.RadioButton
        Me.radUserAny = New System.Windows.Forms.RadioButton
        Me.radUserSpecific = New System.Windows.Forms.RadioButton
        Me.cmbUsers = New System.Windows.Forms.ComboBox
        Me.dtpDateFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpDateTo = New System.Windows.Forms.DateTimePicker
        Me.radDateRangeAll = New System.Windows.Forms.RadioButton
        Me.radDateRangeRange = New System.Windows.Forms.RadioButton
        Me.gbDateRange = New System.Windows.Forms.GroupBox
        Me.lblDateTo = New System.Windows.Forms.Label
        Me.lblDateFrom = New System.Windows.Forms.Label
        Me.dtpTimeFrom = New System.Windows.Forms.DateTimePicker
        Me.radTimeRangeRange = New System.Windows.Forms.RadioButton
        Me.radTimeRangeAll = New System.Windows.Forms.RadioButton
        Me.dtpTimeTo = New System.Windows.Forms.DateTimePicker
        Me.gbUser = New System.Windows.Forms.GroupBox
        Me.gbMediaSource = New System.Windows.Forms.GroupBox
        Me.gbOutputType = New System.Windows.Forms.GroupBox
        Me.radOutputAny = New System.Windows.Forms.RadioButton
        Me.radOutputAir = New System.Windows.Forms.RadioButton
        Me.radOutputMonitor = New System.Windows.Forms.RadioButton
        Me.gbResults = New System.Windows.Forms.GroupBox
        Me.chkNoDuplicates = New System.Windows.Forms.CheckBox
        Me.chkPopulateDBColumns = New System.Windows.Forms.CheckBox
        Me.lvwList = New System.Windows.Forms.ListView
        Me.ctmResults = New System.Windows.Forms.ContextMenu
        Me.ctmResultsAdd = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmResultsSelect = New System.Windows.Forms.MenuItem
        Me.ctmResultsSelectAll = New System.Windows.Forms.MenuItem
        Me.ctmResultsSelectNone = New System.Windows.Forms.MenuItem
        Me.ctmResultsSelectInvert = New System.Windows.Forms.MenuItem
        Me.ctmResultsSelectFind = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevels = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevels0 = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevels1 = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevels2 = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevels3 = New System.Windows.Forms.MenuItem
        Me.ctmResultsLevelsAll = New System.Windows.Forms.MenuItem
        Me.ctmResultsFileExt = New System.Windows.Forms.MenuItem
        Me.ctmResultsDrive = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ctmResultsHelp = New System.Windows.Forms.MenuItem
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.ctmHistoryReporter = New System.Windows.Forms.ContextMenu
        Me.ctmHistoryReporterHelp = New System.Windows.Forms.MenuItem
        Me.tpRanges = New System.Windows.Forms.TabPage
        Me.gbTimeRange = New System.Windows.Forms.GroupBox
        Me.lblTimeTo = New System.Windows.Forms.Label
        Me.lblTimeFrom = New System.Windows.Forms.Label
        Me.tbOutputType = New System.Windows.Forms.TabPage
        Me.tpMediaSource = New System.Windows.Forms.TabPage
        Me.tpUser = New System.Windows.Forms.TabPage
        Me.tpAirType = New System.Windows.Forms.TabPage
        Me.tpResults = New System.Windows.Forms.TabPage
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbUpdate = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.tbbAutoUpdate = New System.Windows.Forms.ToolBarButton
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.sbpRange = New System.Windows.Forms.StatusBarPanel
        Me.sbpMediaSource = New System.Windows.Forms.StatusBarPanel
        Me.sbpOutputType = New System.Windows.Forms.StatusBarPanel
        Me.sbpUser = New System.Windows.Forms.StatusBarPanel
        Me.sbpAirType = New System.Windows.Forms.StatusBarPanel
        Me.sbpResultCount = New System.Windows.Forms.StatusBarPanel
        Me.gbAirType.SuspendLayout()
        Me.gbDateRange.SuspendLayout()
        Me.gbUser.SuspendLayout()
        Me.gbMediaSource.SuspendLayout()
        Me.gbOutputType.SuspendLayout()
        Me.gbResults.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tpRanges.SuspendLayout()
        Me.gbTimeRange.SuspendLayout()
        Me.tbOutputType.SuspendLayout()
        Me.tpMediaSource.SuspendLayout()
        Me.tpUser.SuspendLayout()
        Me.tpAirType.SuspendLayout()
        Me.tpResults.SuspendLayout()
        CType(Me.sbpRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMediaSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpOutputType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpAirType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpResultCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAirType
        '
        Me.gbAirType.ContextMenu = Me.ctmHelpOnly
        Me.gbAirType.Controls.Add(Me.radAirOff)
        Me.gbAirType.Controls.Add(Me.radAirOn)
        Me.gbAirType.Controls.Add(Me.radAirAny)
        Me.gbAirType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAirType.Location = New System.Drawing.Point(8, 8)
        Me.gbAirType.Name = "gbAirType"
        Me.gbAirType.Size = New System.Drawing.Size(776, 336)
        Me.gbAirType.TabIndex = 0
        Me.gbAirType.TabStop = False
        Me.gbAirType.Text = "Air type"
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
        'radAirOff
        '
        Me.radAirOff.ContextMenu = Me.ctmHelpOnly
        Me.radAirOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAirOff.Location = New System.Drawing.Point(16, 72)
        Me.radAirOff.Name = "radAirOff"
        Me.radAirOff.Size = New System.Drawing.Size(744, 24)
        Me.radAirOff.TabIndex = 2
        Me.radAirOff.Text = "Off Air"
        '
        'radAirOn
        '
        Me.radAirOn.ContextMenu = Me.ctmHelpOnly
        Me.radAirOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAirOn.Location = New System.Drawing.Point(16, 48)
        Me.radAirOn.Name = "radAirOn"
        Me.radAirOn.Size = New System.Drawing.Size(744, 24)
        Me.radAirOn.TabIndex = 1
        Me.radAirOn.Text = "On Air"
        '
        'radAirAny
        '
        Me.radAirAny.Checked = True
        Me.radAirAny.ContextMenu = Me.ctmHelpOnly
        Me.radAirAny.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAirAny.Location = New System.Drawing.Point(16, 24)
        Me.radAirAny.Name = "radAirAny"
        Me.radAirAny.Size = New System.Drawing.Size(744, 24)
        Me.radAirAny.TabIndex = 0
        Me.radAirAny.TabStop = True
        Me.radAirAny.Text = "Any"
        '
        'radMediaAny
        '
        Me.radMediaAny.Checked = True
        Me.radMediaAny.ContextMenu = Me.ctmHelpOnly
        Me.radMediaAny.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMediaAny.Location = New System.Drawing.Point(16, 24)
        Me.radMediaAny.Name = "radMediaAny"
        Me.radMediaAny.Size = New System.Drawing.Size(744, 24)
        Me.radMediaAny.TabIndex = 3
        Me.radMediaAny.TabStop = True
        Me.radMediaAny.Text = "Any"
        '
        'radMediaPlayer
        '
        Me.radMediaPlayer.ContextMenu = Me.ctmHelpOnly
        Me.radMediaPlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMediaPlayer.Location = New System.Drawing.Point(16, 48)
        Me.radMediaPlayer.Name = "radMediaPlayer"
        Me.radMediaPlayer.Size = New System.Drawing.Size(744, 24)
        Me.radMediaPlayer.TabIndex = 4
        Me.radMediaPlayer.Text = "Player"
        '
        'radMediaSamplePlayer
        '
        Me.radMediaSamplePlayer.ContextMenu = Me.ctmHelpOnly
        Me.radMediaSamplePlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMediaSamplePlayer.Location = New System.Drawing.Point(16, 72)
        Me.radMediaSamplePlayer.Name = "radMediaSamplePlayer"
        Me.radMediaSamplePlayer.Size = New System.Drawing.Size(744, 24)
        Me.radMediaSamplePlayer.TabIndex = 5
        Me.radMediaSamplePlayer.Text = "Sample Player"
        '
        'radUserAny
        '
        Me.radUserAny.Checked = True
        Me.radUserAny.ContextMenu = Me.ctmHelpOnly
        Me.radUserAny.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radUserAny.Location = New System.Drawing.Point(16, 24)
        Me.radUserAny.Name = "radUserAny"
        Me.radUserAny.Size = New System.Drawing.Size(752, 24)
        Me.radUserAny.TabIndex = 6
        Me.radUserAny.TabStop = True
        Me.radUserAny.Text = "Any User"
        '
        'radUserSpecific
        '
        Me.radUserSpecific.ContextMenu = Me.ctmHelpOnly
        Me.radUserSpecific.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radUserSpecific.Location = New System.Drawing.Point(16, 48)
        Me.radUserSpecific.Name = "radUserSpecific"
        Me.radUserSpecific.Size = New System.Drawing.Size(752, 24)
        Me.radUserSpecific.TabIndex = 7
        Me.radUserSpecific.Text = "Specific User"
        '
        'cmbUsers
        '
        Me.cmbUsers.ContextMenu = Me.ctmHelpOnly
        Me.cmbUsers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUsers.Location = New System.Drawing.Point(16, 80)
        Me.cmbUsers.Name = "cmbUsers"
        Me.cmbUsers.Size = New System.Drawing.Size(752, 22)
        Me.cmbUsers.TabIndex = 8
        '
        'dtpDateFrom
        '
        Me.dtpDateFrom.ContextMenu = Me.ctmHelpOnly
        Me.dtpDateFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateFrom.Location = New System.Drawing.Point(80, 80)
        Me.dtpDateFrom.Name = "dtpDateFrom"
        Me.dtpDateFrom.Size = New System.Drawing.Size(176, 20)
        Me.dtpDateFrom.TabIndex = 9
        '
        'dtpDateTo
        '
        Me.dtpDateTo.ContextMenu = Me.ctmHelpOnly
        Me.dtpDateTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateTo.Location = New System.Drawing.Point(80, 104)
        Me.dtpDateTo.Name = "dtpDateTo"
        Me.dtpDateTo.Size = New System.Drawing.Size(176, 20)
        Me.dtpDateTo.TabIndex = 10
        '
        'radDateRangeAll
        '
        Me.radDateRangeAll.Checked = True
        Me.radDateRangeAll.ContextMenu = Me.ctmHelpOnly
        Me.radDateRangeAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDateRangeAll.Location = New System.Drawing.Point(16, 24)
        Me.radDateRangeAll.Name = "radDateRangeAll"
        Me.radDateRangeAll.Size = New System.Drawing.Size(752, 24)
        Me.radDateRangeAll.TabIndex = 11
        Me.radDateRangeAll.TabStop = True
        Me.radDateRangeAll.Text = "All dates"
        '
        'radDateRangeRange
        '
        Me.radDateRangeRange.ContextMenu = Me.ctmHelpOnly
        Me.radDateRangeRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDateRangeRange.Location = New System.Drawing.Point(16, 48)
        Me.radDateRangeRange.Name = "radDateRangeRange"
        Me.radDateRangeRange.Size = New System.Drawing.Size(752, 24)
        Me.radDateRangeRange.TabIndex = 12
        Me.radDateRangeRange.Text = "Date range"
        '
        'gbDateRange
        '
        Me.gbDateRange.ContextMenu = Me.ctmHelpOnly
        Me.gbDateRange.Controls.Add(Me.lblDateTo)
        Me.gbDateRange.Controls.Add(Me.lblDateFrom)
        Me.gbDateRange.Controls.Add(Me.dtpDateFrom)
        Me.gbDateRange.Controls.Add(Me.radDateRangeRange)
        Me.gbDateRange.Controls.Add(Me.radDateRangeAll)
        Me.gbDateRange.Controls.Add(Me.dtpDateTo)
        Me.gbDateRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDateRange.Location = New System.Drawing.Point(8, 8)
        Me.gbDateRange.Name = "gbDateRange"
        Me.gbDateRange.Size = New System.Drawing.Size(776, 160)
        Me.gbDateRange.TabIndex = 1
        Me.gbDateRange.TabStop = False
        Me.gbDateRange.Text = "Date range"
        '
        'lblDateTo
        '
        Me.lblDateTo.ContextMenu = Me.ctmHelpOnly
        Me.lblDateTo.Location = New System.Drawing.Point(8, 104)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(64, 16)
        Me.lblDateTo.TabIndex = 14
        Me.lblDateTo.Text = "To"
        Me.lblDateTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDateFrom
        '
        Me.lblDateFrom.ContextMenu = Me.ctmHelpOnly
        Me.lblDateFrom.Location = New System.Drawing.Point(8, 80)
        Me.lblDateFrom.Name = "lblDateFrom"
        Me.lblDateFrom.Size = New System.Drawing.Size(64, 16)
        Me.lblDateFrom.TabIndex = 13
        Me.lblDateFrom.Text = "From"
        Me.lblDateFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpTimeFrom
        '
        Me.dtpTimeFrom.ContextMenu = Me.ctmHelpOnly
        Me.dtpTimeFrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeFrom.Location = New System.Drawing.Point(80, 80)
        Me.dtpTimeFrom.Name = "dtpTimeFrom"
        Me.dtpTimeFrom.Size = New System.Drawing.Size(176, 20)
        Me.dtpTimeFrom.TabIndex = 13
        '
        'radTimeRangeRange
        '
        Me.radTimeRangeRange.ContextMenu = Me.ctmHelpOnly
        Me.radTimeRangeRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTimeRangeRange.Location = New System.Drawing.Point(16, 48)
        Me.radTimeRangeRange.Name = "radTimeRangeRange"
        Me.radTimeRangeRange.Size = New System.Drawing.Size(752, 24)
        Me.radTimeRangeRange.TabIndex = 16
        Me.radTimeRangeRange.Text = "Time range"
        '
        'radTimeRangeAll
        '
        Me.radTimeRangeAll.Checked = True
        Me.radTimeRangeAll.ContextMenu = Me.ctmHelpOnly
        Me.radTimeRangeAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTimeRangeAll.Location = New System.Drawing.Point(16, 24)
        Me.radTimeRangeAll.Name = "radTimeRangeAll"
        Me.radTimeRangeAll.Size = New System.Drawing.Size(752, 24)
        Me.radTimeRangeAll.TabIndex = 15
        Me.radTimeRangeAll.TabStop = True
        Me.radTimeRangeAll.Text = "All times"
        '
        'dtpTimeTo
        '
        Me.dtpTimeTo.ContextMenu = Me.ctmHelpOnly
        Me.dtpTimeTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeTo.Location = New System.Drawing.Point(80, 104)
        Me.dtpTimeTo.Name = "dtpTimeTo"
        Me.dtpTimeTo.Size = New System.Drawing.Size(176, 20)
        Me.dtpTimeTo.TabIndex = 14
        '
        'gbUser
        '
        Me.gbUser.ContextMenu = Me.ctmHelpOnly
        Me.gbUser.Controls.Add(Me.radUserAny)
        Me.gbUser.Controls.Add(Me.radUserSpecific)
        Me.gbUser.Controls.Add(Me.cmbUsers)
        Me.gbUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUser.Location = New System.Drawing.Point(8, 8)
        Me.gbUser.Name = "gbUser"
        Me.gbUser.Size = New System.Drawing.Size(776, 336)
        Me.gbUser.TabIndex = 2
        Me.gbUser.TabStop = False
        Me.gbUser.Text = "User"
        '
        'gbMediaSource
        '
        Me.gbMediaSource.ContextMenu = Me.ctmHelpOnly
        Me.gbMediaSource.Controls.Add(Me.radMediaAny)
        Me.gbMediaSource.Controls.Add(Me.radMediaPlayer)
        Me.gbMediaSource.Controls.Add(Me.radMediaSamplePlayer)
        Me.gbMediaSource.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMediaSource.Location = New System.Drawing.Point(8, 8)
        Me.gbMediaSource.Name = "gbMediaSource"
        Me.gbMediaSource.Size = New System.Drawing.Size(776, 336)
        Me.gbMediaSource.TabIndex = 3
        Me.gbMediaSource.TabStop = False
        Me.gbMediaSource.Text = "Media source"
        '
        'gbOutputType
        '
        Me.gbOutputType.ContextMenu = Me.ctmHelpOnly
        Me.gbOutputType.Controls.Add(Me.radOutputAny)
        Me.gbOutputType.Controls.Add(Me.radOutputAir)
        Me.gbOutputType.Controls.Add(Me.radOutputMonitor)
        Me.gbOutputType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOutputType.Location = New System.Drawing.Point(8, 8)
        Me.gbOutputType.Name = "gbOutputType"
        Me.gbOutputType.Size = New System.Drawing.Size(776, 336)
        Me.gbOutputType.TabIndex = 4
        Me.gbOutputType.TabStop = False
        Me.gbOutputType.Text = "Output type"
        '
        'radOutputAny
        '
        Me.radOutputAny.Checked = True
        Me.radOutputAny.ContextMenu = Me.ctmHelpOnly
        Me.radOutputAny.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOutputAny.Location = New System.Drawing.Point(16, 24)
        Me.radOutputAny.Name = "radOutputAny"
        Me.radOutputAny.Size = New System.Drawing.Size(752, 24)
        Me.radOutputAny.TabIndex = 3
        Me.radOutputAny.TabStop = True
        Me.radOutputAny.Text = "Any"
        '
        'radOutputAir
        '
        Me.radOutputAir.ContextMenu = Me.ctmHelpOnly
        Me.radOutputAir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOutputAir.Location = New System.Drawing.Point(16, 48)
        Me.radOutputAir.Name = "radOutputAir"
        Me.radOutputAir.Size = New System.Drawing.Size(752, 24)
        Me.radOutputAir.TabIndex = 4
        Me.radOutputAir.Text = "Air"
        '
        'radOutputMonitor
        '
        Me.radOutputMonitor.ContextMenu = Me.ctmHelpOnly
        Me.radOutputMonitor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOutputMonitor.Location = New System.Drawing.Point(16, 72)
        Me.radOutputMonitor.Name = "radOutputMonitor"
        Me.radOutputMonitor.Size = New System.Drawing.Size(752, 24)
        Me.radOutputMonitor.TabIndex = 5
        Me.radOutputMonitor.Text = "Monitor"
        '
        'gbResults
        '
        Me.gbResults.ContextMenu = Me.ctmHelpOnly
        Me.gbResults.Controls.Add(Me.chkNoDuplicates)
        Me.gbResults.Controls.Add(Me.chkPopulateDBColumns)
        Me.gbResults.Controls.Add(Me.lvwList)
        Me.gbResults.Location = New System.Drawing.Point(8, 8)
        Me.gbResults.Name = "gbResults"
        Me.gbResults.Size = New System.Drawing.Size(776, 336)
        Me.gbResults.TabIndex = 5
        Me.gbResults.TabStop = False
        Me.gbResults.Text = "Results"
        '
        'chkNoDuplicates
        '
        Me.chkNoDuplicates.ContextMenu = Me.ctmHelpOnly
        Me.chkNoDuplicates.Location = New System.Drawing.Point(400, 24)
        Me.chkNoDuplicates.Name = "chkNoDuplicates"
        Me.chkNoDuplicates.Size = New System.Drawing.Size(368, 24)
        Me.chkNoDuplicates.TabIndex = 2
        Me.chkNoDuplicates.Text = "Don't allow duplicate files in report"
        '
        'chkPopulateDBColumns
        '
        Me.chkPopulateDBColumns.ContextMenu = Me.ctmHelpOnly
        Me.chkPopulateDBColumns.Location = New System.Drawing.Point(8, 24)
        Me.chkPopulateDBColumns.Name = "chkPopulateDBColumns"
        Me.chkPopulateDBColumns.Size = New System.Drawing.Size(368, 24)
        Me.chkPopulateDBColumns.TabIndex = 1
        Me.chkPopulateDBColumns.Text = "Populate database columns"
        '
        'lvwList
        '
        Me.lvwList.ContextMenu = Me.ctmResults
        Me.lvwList.FullRowSelect = True
        Me.lvwList.HideSelection = False
        Me.lvwList.Location = New System.Drawing.Point(8, 56)
        Me.lvwList.Name = "lvwList"
        Me.lvwList.Size = New System.Drawing.Size(760, 272)
        Me.lvwList.TabIndex = 0
        Me.lvwList.View = System.Windows.Forms.View.Details
        '
        'ctmResults
        '
        Me.ctmResults.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmResultsAdd, Me.MenuItem18, Me.ctmResultsSelect, Me.MenuItem7, Me.ctmResultsLevels, Me.ctmResultsFileExt, Me.ctmResultsDrive, Me.MenuItem1, Me.ctmResultsHelp})
        '
        'ctmResultsAdd
        '
        Me.ctmResultsAdd.Index = 0
        Me.ctmResultsAdd.Text = "Add to Active Playlist"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "-"
        '
        'ctmResultsSelect
        '
        Me.ctmResultsSelect.Index = 2
        Me.ctmResultsSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmResultsSelectAll, Me.ctmResultsSelectNone, Me.ctmResultsSelectInvert, Me.ctmResultsSelectFind})
        Me.ctmResultsSelect.Text = "Select"
        '
        'ctmResultsSelectAll
        '
        Me.ctmResultsSelectAll.Index = 0
        Me.ctmResultsSelectAll.Text = "All"
        '
        'ctmResultsSelectNone
        '
        Me.ctmResultsSelectNone.Index = 1
        Me.ctmResultsSelectNone.Text = "None"
        '
        'ctmResultsSelectInvert
        '
        Me.ctmResultsSelectInvert.Index = 2
        Me.ctmResultsSelectInvert.Text = "Invert"
        '
        'ctmResultsSelectFind
        '
        Me.ctmResultsSelectFind.Index = 3
        Me.ctmResultsSelectFind.Text = "Find"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "-"
        '
        'ctmResultsLevels
        '
        Me.ctmResultsLevels.Index = 4
        Me.ctmResultsLevels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmResultsLevels0, Me.ctmResultsLevels1, Me.ctmResultsLevels2, Me.ctmResultsLevels3, Me.ctmResultsLevelsAll})
        Me.ctmResultsLevels.Text = "Folder levels"
        '
        'ctmResultsLevels0
        '
        Me.ctmResultsLevels0.Index = 0
        Me.ctmResultsLevels0.Text = "File name only"
        '
        'ctmResultsLevels1
        '
        Me.ctmResultsLevels1.Index = 1
        Me.ctmResultsLevels1.Text = "File name and one level"
        '
        'ctmResultsLevels2
        '
        Me.ctmResultsLevels2.Index = 2
        Me.ctmResultsLevels2.Text = "File name and two levels"
        '
        'ctmResultsLevels3
        '
        Me.ctmResultsLevels3.Index = 3
        Me.ctmResultsLevels3.Text = "File name and three levels"
        '
        'ctmResultsLevelsAll
        '
        Me.ctmResultsLevelsAll.Index = 4
        Me.ctmResultsLevelsAll.Text = "File name and all levels"
        '
        'ctmResultsFileExt
        '
        Me.ctmResultsFileExt.Index = 5
        Me.ctmResultsFileExt.Text = "Show file extension"
        '
        'ctmResultsDrive
        '
        Me.ctmResultsDrive.Index = 6
        Me.ctmResultsDrive.Text = "Show drive letter"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 7
        Me.MenuItem1.Text = "-"
        '
        'ctmResultsHelp
        '
        Me.ctmResultsHelp.Index = 8
        Me.ctmResultsHelp.Text = "Show help on this"
        '
        'tabMain
        '
        Me.tabMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabMain.ContextMenu = Me.ctmHistoryReporter
        Me.tabMain.Controls.Add(Me.tpRanges)
        Me.tabMain.Controls.Add(Me.tbOutputType)
        Me.tabMain.Controls.Add(Me.tpMediaSource)
        Me.tabMain.Controls.Add(Me.tpUser)
        Me.tabMain.Controls.Add(Me.tpAirType)
        Me.tabMain.Controls.Add(Me.tpResults)
        Me.tabMain.ImageList = Me.ImageList1
        Me.tabMain.Location = New System.Drawing.Point(8, 56)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(800, 384)
        Me.tabMain.TabIndex = 6
        '
        'ctmHistoryReporter
        '
        Me.ctmHistoryReporter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHistoryReporterHelp})
        '
        'ctmHistoryReporterHelp
        '
        Me.ctmHistoryReporterHelp.Index = 0
        Me.ctmHistoryReporterHelp.Text = "Show help on this"
        '
        'tpRanges
        '
        Me.tpRanges.Controls.Add(Me.gbTimeRange)
        Me.tpRanges.Controls.Add(Me.gbDateRange)
        Me.tpRanges.ImageIndex = 5
        Me.tpRanges.Location = New System.Drawing.Point(4, 26)
        Me.tpRanges.Name = "tpRanges"
        Me.tpRanges.Size = New System.Drawing.Size(792, 354)
        Me.tpRanges.TabIndex = 0
        Me.tpRanges.Text = "Ranges"
        '
        'gbTimeRange
        '
        Me.gbTimeRange.ContextMenu = Me.ctmHelpOnly
        Me.gbTimeRange.Controls.Add(Me.radTimeRangeAll)
        Me.gbTimeRange.Controls.Add(Me.lblTimeTo)
        Me.gbTimeRange.Controls.Add(Me.dtpTimeTo)
        Me.gbTimeRange.Controls.Add(Me.radTimeRangeRange)
        Me.gbTimeRange.Controls.Add(Me.dtpTimeFrom)
        Me.gbTimeRange.Controls.Add(Me.lblTimeFrom)
        Me.gbTimeRange.Location = New System.Drawing.Point(8, 176)
        Me.gbTimeRange.Name = "gbTimeRange"
        Me.gbTimeRange.Size = New System.Drawing.Size(760, 168)
        Me.gbTimeRange.TabIndex = 2
        Me.gbTimeRange.TabStop = False
        Me.gbTimeRange.Text = "Time range"
        '
        'lblTimeTo
        '
        Me.lblTimeTo.ContextMenu = Me.ctmHelpOnly
        Me.lblTimeTo.Location = New System.Drawing.Point(8, 104)
        Me.lblTimeTo.Name = "lblTimeTo"
        Me.lblTimeTo.Size = New System.Drawing.Size(64, 16)
        Me.lblTimeTo.TabIndex = 18
        Me.lblTimeTo.Text = "To"
        Me.lblTimeTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTimeFrom
        '
        Me.lblTimeFrom.ContextMenu = Me.ctmHelpOnly
        Me.lblTimeFrom.Location = New System.Drawing.Point(8, 80)
        Me.lblTimeFrom.Name = "lblTimeFrom"
        Me.lblTimeFrom.Size = New System.Drawing.Size(64, 16)
        Me.lblTimeFrom.TabIndex = 17
        Me.lblTimeFrom.Text = "From"
        Me.lblTimeFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbOutputType
        '
        Me.tbOutputType.Controls.Add(Me.gbOutputType)
        Me.tbOutputType.ImageIndex = 0
        Me.tbOutputType.Location = New System.Drawing.Point(4, 26)
        Me.tbOutputType.Name = "tbOutputType"
        Me.tbOutputType.Size = New System.Drawing.Size(792, 354)
        Me.tbOutputType.TabIndex = 1
        Me.tbOutputType.Text = "Output type"
        '
        'tpMediaSource
        '
        Me.tpMediaSource.Controls.Add(Me.gbMediaSource)
        Me.tpMediaSource.ImageIndex = 1
        Me.tpMediaSource.Location = New System.Drawing.Point(4, 26)
        Me.tpMediaSource.Name = "tpMediaSource"
        Me.tpMediaSource.Size = New System.Drawing.Size(792, 354)
        Me.tpMediaSource.TabIndex = 2
        Me.tpMediaSource.Text = "Media source"
        '
        'tpUser
        '
        Me.tpUser.Controls.Add(Me.gbUser)
        Me.tpUser.ImageIndex = 2
        Me.tpUser.Location = New System.Drawing.Point(4, 26)
        Me.tpUser.Name = "tpUser"
        Me.tpUser.Size = New System.Drawing.Size(792, 354)
        Me.tpUser.TabIndex = 3
        Me.tpUser.Text = "User"
        '
        'tpAirType
        '
        Me.tpAirType.Controls.Add(Me.gbAirType)
        Me.tpAirType.ImageIndex = 3
        Me.tpAirType.Location = New System.Drawing.Point(4, 26)
        Me.tpAirType.Name = "tpAirType"
        Me.tpAirType.Size = New System.Drawing.Size(792, 354)
        Me.tpAirType.TabIndex = 4
        Me.tpAirType.Text = "Air type"
        '
        'tpResults
        '
        Me.tpResults.Controls.Add(Me.gbResults)
        Me.tpResults.ImageIndex = 4
        Me.tpResults.Location = New System.Drawing.Point(4, 26)
        Me.tpResults.Name = "tpResults"
        Me.tpResults.Size = New System.Drawing.Size(792, 354)
        Me.tpResults.TabIndex = 5
        Me.tpResults.Text = "Results"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbUpdate, Me.ToolBarButton3, Me.tbbAutoUpdate})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(816, 43)
        Me.tb1.TabIndex = 7
        Me.tb1.Wrappable = False
        '
        'tbbUpdate
        '
        Me.tbbUpdate.ImageIndex = 4
        Me.tbbUpdate.Text = "Update results"
        Me.tbbUpdate.ToolTipText = "Update results now"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbAutoUpdate
        '
        Me.tbbAutoUpdate.ImageIndex = 6
        Me.tbbAutoUpdate.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAutoUpdate.Text = "Auto update"
        Me.tbbAutoUpdate.ToolTipText = "Automatically update results each time an option is changed"
        '
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Help})
        '
        'ctmtb1Help
        '
        Me.ctmtb1Help.Index = 0
        Me.ctmtb1Help.Text = "Show help on this"
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Location = New System.Drawing.Point(0, 448)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpRange, Me.sbpMediaSource, Me.sbpOutputType, Me.sbpUser, Me.sbpAirType, Me.sbpResultCount})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(816, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 8
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1Help})
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 0
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'sbpRange
        '
        Me.sbpRange.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpRange.Icon = CType(resources.GetObject("sbpRange.Icon"), System.Drawing.Icon)
        Me.sbpRange.ToolTipText = "Ranges"
        Me.sbpRange.Width = 31
        '
        'sbpMediaSource
        '
        Me.sbpMediaSource.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMediaSource.Icon = CType(resources.GetObject("sbpMediaSource.Icon"), System.Drawing.Icon)
        Me.sbpMediaSource.ToolTipText = "Media source"
        Me.sbpMediaSource.Width = 157
        '
        'sbpOutputType
        '
        Me.sbpOutputType.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpOutputType.Icon = CType(resources.GetObject("sbpOutputType.Icon"), System.Drawing.Icon)
        Me.sbpOutputType.ToolTipText = "Output type"
        Me.sbpOutputType.Width = 157
        '
        'sbpUser
        '
        Me.sbpUser.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpUser.Icon = CType(resources.GetObject("sbpUser.Icon"), System.Drawing.Icon)
        Me.sbpUser.ToolTipText = "User"
        Me.sbpUser.Width = 157
        '
        'sbpAirType
        '
        Me.sbpAirType.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpAirType.Icon = CType(resources.GetObject("sbpAirType.Icon"), System.Drawing.Icon)
        Me.sbpAirType.ToolTipText = "Air type"
        Me.sbpAirType.Width = 157
        '
        'sbpResultCount
        '
        Me.sbpResultCount.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpResultCount.Icon = CType(resources.GetObject("sbpResultCount.Icon"), System.Drawing.Icon)
        Me.sbpResultCount.ToolTipText = "Result count"
        Me.sbpResultCount.Width = 157
        '
        'frmHistoryReporter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(816, 470)
        Me.ContextMenu = Me.ctmHistoryReporter
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.tabMain)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHistoryReporter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "History Reporter"
        Me.gbAirType.ResumeLayout(False)
        Me.gbDateRange.ResumeLayout(False)
        Me.gbUser.ResumeLayout(False)
        Me.gbMediaSource.ResumeLayout(False)
        Me.gbOutputType.ResumeLayout(False)
        Me.gbResults.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tpRanges.ResumeLayout(False)
        Me.gbTimeRange.ResumeLayout(False)
        Me.tbOutputType.ResumeLayout(False)
        Me.tpMediaSource.ResumeLayout(False)
        Me.tpUser.ResumeLayout(False)
        Me.tpAirType.ResumeLayout(False)
        Me.tpResults.ResumeLayout(False)
        CType(Me.sbpRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMediaSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpOutputType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpAirType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpResultCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

  End Sub

End Class
