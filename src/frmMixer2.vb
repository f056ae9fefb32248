Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMixer))
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmsb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.nudStartMedia = New System.Windows.Forms.NumericUpDown
        Me.ctmNuds = New System.Windows.Forms.ContextMenu
        Me.ctmNudsFontSize = New System.Windows.Forms.MenuItem
        Me.ctmNudsFontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmNudsFontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ctmNudsFontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmNudsFontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmNudsHelp = New System.Windows.Forms.MenuItem
        Me.nudFadeInTime = New System.Windows.Forms.NumericUpDown
        Me.nudFadeInStart = New System.Windows.Forms.NumericUpDown
        Me.nudFadeOutTime = New System.Windows.Forms.NumericUpDown
        Me.nudFadeOutStart = New System.Windows.Forms.NumericUpDown
        Me.pb1 = New System.Windows.Forms.PictureBox
        Me.ctmImage = New System.Windows.Forms.ContextMenu
        Me.ctmImageLoadCommon = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommonNext = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommonPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon1 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon2 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon3 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon4 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon5 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon6 = New System.Windows.Forms.MenuItem
        Me.ctmImageLoadCommon7 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset = New System.Windows.Forms.MenuItem
        Me.ctmImagePresetLoadNext = New System.Windows.Forms.MenuItem
        Me.ctmImagePresetLoadPrevious = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset1 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset1Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset1Save = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset1Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset2 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset2Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset2Save = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset2Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset3 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset3Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset3Save = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset3Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset4 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset4Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset4Save = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset4Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset5 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset5Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset5Save = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset5Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset6 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset6Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset6Save = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset6Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset7 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset7Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset7Save = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset7Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset8 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset8Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset8Save = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset8Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset9 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset9Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset9Save = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset9Rename = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset10 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset10Load = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset10Save = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.ctmImagePreset10Rename = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ctmImageShowLegend = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmImageAuto = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmImageMixNow = New System.Windows.Forms.MenuItem
        Me.ctmImagePreview = New System.Windows.Forms.MenuItem
        Me.ctmImagePrefade = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.ctmImageHelp = New System.Windows.Forms.MenuItem
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.lblStartMedia = New System.Windows.Forms.Label
        Me.ctmLabels = New System.Windows.Forms.ContextMenu
        Me.ctmLabelsFontSize = New System.Windows.Forms.MenuItem
        Me.ctmLabelsFontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmLabelsFontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.ctmLabelsFontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmLabelsFontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.ctmLabelsHelp = New System.Windows.Forms.MenuItem
        Me.lblFadeInTime = New System.Windows.Forms.Label
        Me.lblFadeInStart = New System.Windows.Forms.Label
        Me.lblFadeOutTime = New System.Windows.Forms.Label
        Me.lblFadeOutStart = New System.Windows.Forms.Label
        Me.lblMixPosition = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tab1 = New System.Windows.Forms.TabControl
        Me.ctmMixer = New System.Windows.Forms.ContextMenu
        Me.ctmMixerActive = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.ctmMixerCopy = New System.Windows.Forms.MenuItem
        Me.ctmMixerDefaultSize = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.ctmMixerHelp = New System.Windows.Forms.MenuItem
        Me.tpMixer = New System.Windows.Forms.TabPage
        Me.sb2 = New System.Windows.Forms.StatusBar
        Me.sbpMixPosition = New System.Windows.Forms.StatusBarPanel
        Me.sbpOutVol = New System.Windows.Forms.StatusBarPanel
        Me.sbpInVol = New System.Windows.Forms.StatusBarPanel
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpFadeName = New System.Windows.Forms.StatusBarPanel
        Me.sbpMixTime = New System.Windows.Forms.StatusBarPanel
        Me.sbpStatus = New System.Windows.Forms.StatusBarPanel
        Me.sbpOutPlayer = New System.Windows.Forms.StatusBarPanel
        Me.sbpInPlayer = New System.Windows.Forms.StatusBarPanel
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbAuto = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.tbbMixNow = New System.Windows.Forms.ToolBarButton
        Me.tbbPreview = New System.Windows.Forms.ToolBarButton
        Me.tbbPrefade = New System.Windows.Forms.ToolBarButton
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Key = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyAuto = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyMix = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPreview = New System.Windows.Forms.MenuItem
        Me.ctmtb1KeyPrefade = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Buttons = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsAuto = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsMix = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPreview = New System.Windows.Forms.MenuItem
        Me.ctmtb1ButtonsPrefade = New System.Windows.Forms.MenuItem
        Me.ctmtb1EditButtonTextMode = New System.Windows.Forms.MenuItem
        Me.ctmtb1SetAllButtonTextModesToDefaults = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSize = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeIncrease = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDecrease = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontSizeDefault = New System.Windows.Forms.MenuItem
        Me.ctmtb1FontBold = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Wrappable = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.ctmtb1HideMe = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.tpKeyboard = New System.Windows.Forms.TabPage
        Me.gbKeyboard = New System.Windows.Forms.GroupBox
        Me.chkActiveAssignments = New System.Windows.Forms.CheckBox
        Me.tpDisplay = New System.Windows.Forms.TabPage
        Me.gbDisplay = New System.Windows.Forms.GroupBox
        Me.chkShowToolbar = New System.Windows.Forms.CheckBox
        CType(Me.nudStartMedia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFadeInTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFadeInStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFadeOutTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFadeOutStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab1.SuspendLayout()
        Me.tpMixer.SuspendLayout()
        CType(Me.sbpMixPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpOutVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpInVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpFadeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMixTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpOutPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpInPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSettings.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tpKeyboard.SuspendLayout()
        Me.gbKeyboard.SuspendLayout()
        Me.tpDisplay.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSize, Me.ctmsb1FontBold, Me.MenuItem10, Me.ctmsb1Help})
        '
        'ctmsb1FontSize
        '
        Me.ctmsb1FontSize.Index = 0
        Me.ctmsb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1FontSizeIncrease, Me.ctmsb1FontSizeDecrease, Me.MenuItem11, Me.ctmsb1FontSizeDefault})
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
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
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
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "-"
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 3
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'nudStartMedia
        '
        Me.nudStartMedia.ContextMenu = Me.ctmNuds
        Me.nudStartMedia.DecimalPlaces = 1
        Me.nudStartMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartMedia.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.nudStartMedia.Location = New System.Drawing.Point(352, 80)
        Me.nudStartMedia.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudStartMedia.Name = "nudStartMedia"
        Me.nudStartMedia.ReadOnly = True
        Me.nudStartMedia.Size = New System.Drawing.Size(80, 20)
        Me.nudStartMedia.TabIndex = 62
        Me.nudStartMedia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudStartMedia.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.nudStartMedia, "Media start point (from Fade In Start in seconds)")
        '
        'ctmNuds
        '
        Me.ctmNuds.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmNudsFontSize, Me.ctmNudsFontBold, Me.MenuItem7, Me.ctmNudsHelp})
        '
        'ctmNudsFontSize
        '
        Me.ctmNudsFontSize.Index = 0
        Me.ctmNudsFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmNudsFontSizeIncrease, Me.ctmNudsFontSizeDecrease, Me.MenuItem6, Me.ctmNudsFontSizeDefault})
        Me.ctmNudsFontSize.Text = "Font &size"
        '
        'ctmNudsFontSizeIncrease
        '
        Me.ctmNudsFontSizeIncrease.Index = 0
        Me.ctmNudsFontSizeIncrease.Text = "&Increase"
        '
        'ctmNudsFontSizeDecrease
        '
        Me.ctmNudsFontSizeDecrease.Index = 1
        Me.ctmNudsFontSizeDecrease.Text = "&Decrease"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'ctmNudsFontSizeDefault
        '
        Me.ctmNudsFontSizeDefault.Index = 3
        Me.ctmNudsFontSizeDefault.Text = "D&efault"
        '
        'ctmNudsFontBold
        '
        Me.ctmNudsFontBold.Index = 1
        Me.ctmNudsFontBold.Text = "Font &bold"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'ctmNudsHelp
        '
        Me.ctmNudsHelp.Index = 3
        Me.ctmNudsHelp.Text = "Show help on this"
        '
        'nudFadeInTime
        '
        Me.nudFadeInTime.ContextMenu = Me.ctmNuds
        Me.nudFadeInTime.DecimalPlaces = 1
        Me.nudFadeInTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFadeInTime.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.nudFadeInTime.Location = New System.Drawing.Point(272, 80)
        Me.nudFadeInTime.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFadeInTime.Name = "nudFadeInTime"
        Me.nudFadeInTime.ReadOnly = True
        Me.nudFadeInTime.Size = New System.Drawing.Size(80, 20)
        Me.nudFadeInTime.TabIndex = 61
        Me.nudFadeInTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFadeInTime.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.nudFadeInTime, "Fade in time/duration (seconds)")
        '
        'nudFadeInStart
        '
        Me.nudFadeInStart.ContextMenu = Me.ctmNuds
        Me.nudFadeInStart.DecimalPlaces = 1
        Me.nudFadeInStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFadeInStart.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.nudFadeInStart.Location = New System.Drawing.Point(184, 80)
        Me.nudFadeInStart.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFadeInStart.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nudFadeInStart.Name = "nudFadeInStart"
        Me.nudFadeInStart.ReadOnly = True
        Me.nudFadeInStart.Size = New System.Drawing.Size(80, 20)
        Me.nudFadeInStart.TabIndex = 60
        Me.nudFadeInStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFadeInStart.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.nudFadeInStart, "Fade in start point (seconds from Trigger)")
        Me.nudFadeInStart.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'nudFadeOutTime
        '
        Me.nudFadeOutTime.ContextMenu = Me.ctmNuds
        Me.nudFadeOutTime.DecimalPlaces = 1
        Me.nudFadeOutTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFadeOutTime.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.nudFadeOutTime.Location = New System.Drawing.Point(96, 80)
        Me.nudFadeOutTime.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFadeOutTime.Name = "nudFadeOutTime"
        Me.nudFadeOutTime.ReadOnly = True
        Me.nudFadeOutTime.Size = New System.Drawing.Size(80, 20)
        Me.nudFadeOutTime.TabIndex = 59
        Me.nudFadeOutTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFadeOutTime.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.nudFadeOutTime, "Fade out time/duration (seconds)")
        Me.nudFadeOutTime.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nudFadeOutStart
        '
        Me.nudFadeOutStart.ContextMenu = Me.ctmNuds
        Me.nudFadeOutStart.DecimalPlaces = 1
        Me.nudFadeOutStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFadeOutStart.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.nudFadeOutStart.Location = New System.Drawing.Point(8, 80)
        Me.nudFadeOutStart.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFadeOutStart.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.nudFadeOutStart.Name = "nudFadeOutStart"
        Me.nudFadeOutStart.ReadOnly = True
        Me.nudFadeOutStart.Size = New System.Drawing.Size(80, 20)
        Me.nudFadeOutStart.TabIndex = 58
        Me.nudFadeOutStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudFadeOutStart.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.nudFadeOutStart, "Fade out start point (second from Trigger)")
        '
        'pb1
        '
        Me.pb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb1.ContextMenu = Me.ctmImage
        Me.pb1.Location = New System.Drawing.Point(8, 104)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(424, 104)
        Me.pb1.TabIndex = 57
        Me.pb1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb1, "Fader graphic")
        '
        'ctmImage
        '
        Me.ctmImage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImageLoadCommon, Me.MenuItem22, Me.ctmImagePreset, Me.MenuItem20, Me.ctmImageShowLegend, Me.MenuItem4, Me.ctmImageAuto, Me.MenuItem2, Me.ctmImageMixNow, Me.ctmImagePreview, Me.ctmImagePrefade, Me.MenuItem13, Me.ctmImageHelp})
        '
        'ctmImageLoadCommon
        '
        Me.ctmImageLoadCommon.Index = 0
        Me.ctmImageLoadCommon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImageLoadCommonNext, Me.ctmImageLoadCommonPrevious, Me.MenuItem50, Me.ctmImageLoadCommon1, Me.ctmImageLoadCommon2, Me.ctmImageLoadCommon3, Me.ctmImageLoadCommon4, Me.ctmImageLoadCommon5, Me.ctmImageLoadCommon6, Me.ctmImageLoadCommon7})
        Me.ctmImageLoadCommon.Text = "Load common"
        '
        'ctmImageLoadCommonNext
        '
        Me.ctmImageLoadCommonNext.Index = 0
        Me.ctmImageLoadCommonNext.Text = "Next"
        '
        'ctmImageLoadCommonPrevious
        '
        Me.ctmImageLoadCommonPrevious.Index = 1
        Me.ctmImageLoadCommonPrevious.Text = "Previous"
        '
        'MenuItem50
        '
        Me.MenuItem50.Index = 2
        Me.MenuItem50.Text = "-"
        '
        'ctmImageLoadCommon1
        '
        Me.ctmImageLoadCommon1.Index = 3
        Me.ctmImageLoadCommon1.Text = "Instant in, slow out (default)"
        '
        'ctmImageLoadCommon2
        '
        Me.ctmImageLoadCommon2.Index = 4
        Me.ctmImageLoadCommon2.Text = "Slow in, delay instant out"
        '
        'ctmImageLoadCommon3
        '
        Me.ctmImageLoadCommon3.Index = 5
        Me.ctmImageLoadCommon3.Text = "Instant in, instant out"
        '
        'ctmImageLoadCommon4
        '
        Me.ctmImageLoadCommon4.Index = 6
        Me.ctmImageLoadCommon4.Text = "Slow in and slow out together"
        '
        'ctmImageLoadCommon5
        '
        Me.ctmImageLoadCommon5.Index = 7
        Me.ctmImageLoadCommon5.Text = "Slow in, delay slow out"
        '
        'ctmImageLoadCommon6
        '
        Me.ctmImageLoadCommon6.Index = 8
        Me.ctmImageLoadCommon6.Text = "Slow out, then instant in"
        '
        'ctmImageLoadCommon7
        '
        Me.ctmImageLoadCommon7.Index = 9
        Me.ctmImageLoadCommon7.Text = "Slow out, then slow in"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "-"
        '
        'ctmImagePreset
        '
        Me.ctmImagePreset.Index = 2
        Me.ctmImagePreset.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePresetLoadNext, Me.ctmImagePresetLoadPrevious, Me.MenuItem24, Me.ctmImagePreset1, Me.ctmImagePreset2, Me.ctmImagePreset3, Me.ctmImagePreset4, Me.ctmImagePreset5, Me.ctmImagePreset6, Me.ctmImagePreset7, Me.ctmImagePreset8, Me.ctmImagePreset9, Me.ctmImagePreset10})
        Me.ctmImagePreset.Text = "Preset"
        '
        'ctmImagePresetLoadNext
        '
        Me.ctmImagePresetLoadNext.Index = 0
        Me.ctmImagePresetLoadNext.Text = "Load next"
        '
        'ctmImagePresetLoadPrevious
        '
        Me.ctmImagePresetLoadPrevious.Index = 1
        Me.ctmImagePresetLoadPrevious.Text = "Load previous"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 2
        Me.MenuItem24.Text = "-"
        '
        'ctmImagePreset1
        '
        Me.ctmImagePreset1.Index = 3
        Me.ctmImagePreset1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset1Load, Me.ctmImagePreset1Save, Me.MenuItem3, Me.ctmImagePreset1Rename})
        Me.ctmImagePreset1.Text = "Preset 1"
        '
        'ctmImagePreset1Load
        '
        Me.ctmImagePreset1Load.Index = 0
        Me.ctmImagePreset1Load.Text = "Load"
        '
        'ctmImagePreset1Save
        '
        Me.ctmImagePreset1Save.Index = 1
        Me.ctmImagePreset1Save.Text = "Save"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'ctmImagePreset1Rename
        '
        Me.ctmImagePreset1Rename.Index = 3
        Me.ctmImagePreset1Rename.Text = "Rename"
        '
        'ctmImagePreset2
        '
        Me.ctmImagePreset2.Index = 4
        Me.ctmImagePreset2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset2Load, Me.ctmImagePreset2Save, Me.MenuItem5, Me.ctmImagePreset2Rename})
        Me.ctmImagePreset2.Text = "Preset 2"
        '
        'ctmImagePreset2Load
        '
        Me.ctmImagePreset2Load.Index = 0
        Me.ctmImagePreset2Load.Text = "Load"
        '
        'ctmImagePreset2Save
        '
        Me.ctmImagePreset2Save.Index = 1
        Me.ctmImagePreset2Save.Text = "Save"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'ctmImagePreset2Rename
        '
        Me.ctmImagePreset2Rename.Index = 3
        Me.ctmImagePreset2Rename.Text = "Rename"
        '
        'ctmImagePreset3
        '
        Me.ctmImagePreset3.Index = 5
        Me.ctmImagePreset3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset3Load, Me.ctmImagePreset3Save, Me.MenuItem14, Me.ctmImagePreset3Rename})
        Me.ctmImagePreset3.Text = "Preset 3"
        '
        'ctmImagePreset3Load
        '
        Me.ctmImagePreset3Load.Index = 0
        Me.ctmImagePreset3Load.Text = "Load"
        '
        'ctmImagePreset3Save
        '
        Me.ctmImagePreset3Save.Index = 1
        Me.ctmImagePreset3Save.Text = "Save"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "-"
        '
        'ctmImagePreset3Rename
        '
        Me.ctmImagePreset3Rename.Index = 3
        Me.ctmImagePreset3Rename.Text = "Rename"
        '
        'ctmImagePreset4
        '
        Me.ctmImagePreset4.Index = 6
        Me.ctmImagePreset4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset4Load, Me.ctmImagePreset4Save, Me.MenuItem16, Me.ctmImagePreset4Rename})
        Me.ctmImagePreset4.Text = "Preset 4"
        '
        'ctmImagePreset4Load
        '
        Me.ctmImagePreset4Load.Index = 0
        Me.ctmImagePreset4Load.Text = "Load"
        '
        'ctmImagePreset4Save
        '
        Me.ctmImagePreset4Save.Index = 1
        Me.ctmImagePreset4Save.Text = "Save"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Text = "-"
        '
        'ctmImagePreset4Rename
        '
        Me.ctmImagePreset4Rename.Index = 3
        Me.ctmImagePreset4Rename.Text = "Rename"
        '
        'ctmImagePreset5
        '
        Me.ctmImagePreset5.Index = 7
        Me.ctmImagePreset5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset5Load, Me.ctmImagePreset5Save, Me.MenuItem19, Me.ctmImagePreset5Rename})
        Me.ctmImagePreset5.Text = "Preset 5"
        '
        'ctmImagePreset5Load
        '
        Me.ctmImagePreset5Load.Index = 0
        Me.ctmImagePreset5Load.Text = "Load"
        '
        'ctmImagePreset5Save
        '
        Me.ctmImagePreset5Save.Index = 1
        Me.ctmImagePreset5Save.Text = "Save"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 2
        Me.MenuItem19.Text = "-"
        '
        'ctmImagePreset5Rename
        '
        Me.ctmImagePreset5Rename.Index = 3
        Me.ctmImagePreset5Rename.Text = "Rename"
        '
        'ctmImagePreset6
        '
        Me.ctmImagePreset6.Index = 8
        Me.ctmImagePreset6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset6Load, Me.ctmImagePreset6Save, Me.MenuItem26, Me.ctmImagePreset6Rename})
        Me.ctmImagePreset6.Text = "Preset 6"
        '
        'ctmImagePreset6Load
        '
        Me.ctmImagePreset6Load.Index = 0
        Me.ctmImagePreset6Load.Text = "Load"
        '
        'ctmImagePreset6Save
        '
        Me.ctmImagePreset6Save.Index = 1
        Me.ctmImagePreset6Save.Text = "Save"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 2
        Me.MenuItem26.Text = "-"
        '
        'ctmImagePreset6Rename
        '
        Me.ctmImagePreset6Rename.Index = 3
        Me.ctmImagePreset6Rename.Text = "Rename"
        '
        'ctmImagePreset7
        '
        Me.ctmImagePreset7.Index = 9
        Me.ctmImagePreset7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset7Load, Me.ctmImagePreset7Save, Me.MenuItem28, Me.ctmImagePreset7Rename})
        Me.ctmImagePreset7.Text = "Preset 7"
        '
        'ctmImagePreset7Load
        '
        Me.ctmImagePreset7Load.Index = 0
        Me.ctmImagePreset7Load.Text = "Load"
        '
        'ctmImagePreset7Save
        '
        Me.ctmImagePreset7Save.Index = 1
        Me.ctmImagePreset7Save.Text = "Save"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 2
        Me.MenuItem28.Text = "-"
        '
        'ctmImagePreset7Rename
        '
        Me.ctmImagePreset7Rename.Index = 3
        Me.ctmImagePreset7Rename.Text = "Rename"
        '
        'ctmImagePreset8
        '
        Me.ctmImagePreset8.Index = 10
        Me.ctmImagePreset8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset8Load, Me.ctmImagePreset8Save, Me.MenuItem30, Me.ctmImagePreset8Rename})
        Me.ctmImagePreset8.Text = "Preset 8"
        '
        'ctmImagePreset8Load
        '
        Me.ctmImagePreset8Load.Index = 0
        Me.ctmImagePreset8Load.Text = "Load"
        '
        'ctmImagePreset8Save
        '
        Me.ctmImagePreset8Save.Index = 1
        Me.ctmImagePreset8Save.Text = "Save"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 2
        Me.MenuItem30.Text = "-"
        '
        'ctmImagePreset8Rename
        '
        Me.ctmImagePreset8Rename.Index = 3
        Me.ctmImagePreset8Rename.Text = "Rename"
        '
        'ctmImagePreset9
        '
        Me.ctmImagePreset9.Index = 11
        Me.ctmImagePreset9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset9Load, Me.ctmImagePreset9Save, Me.MenuItem32, Me.ctmImagePreset9Rename})
        Me.ctmImagePreset9.Text = "Preset 9"
        '
        'ctmImagePreset9Load
        '
        Me.ctmImagePreset9Load.Index = 0
        Me.ctmImagePreset9Load.Text = "Load"
        '
        'ctmImagePreset9Save
        '
        Me.ctmImagePreset9Save.Index = 1
        Me.ctmImagePreset9Save.Text = "Save"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 2
        Me.MenuItem32.Text = "-"
        '
        'ctmImagePreset9Rename
        '
        Me.ctmImagePreset9Rename.Index = 3
        Me.ctmImagePreset9Rename.Text = "Rename"
        '
        'ctmImagePreset10
        '
        Me.ctmImagePreset10.Index = 12
        Me.ctmImagePreset10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmImagePreset10Load, Me.ctmImagePreset10Save, Me.MenuItem8, Me.ctmImagePreset10Rename})
        Me.ctmImagePreset10.Text = "Preset 10"
        '
        'ctmImagePreset10Load
        '
        Me.ctmImagePreset10Load.Index = 0
        Me.ctmImagePreset10Load.Text = "Load"
        '
        'ctmImagePreset10Save
        '
        Me.ctmImagePreset10Save.Index = 1
        Me.ctmImagePreset10Save.Text = "Save"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'ctmImagePreset10Rename
        '
        Me.ctmImagePreset10Rename.Index = 3
        Me.ctmImagePreset10Rename.Text = "Rename"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 3
        Me.MenuItem20.Text = "-"
        '
        'ctmImageShowLegend
        '
        Me.ctmImageShowLegend.Index = 4
        Me.ctmImageShowLegend.Text = "Show legend"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "-"
        '
        'ctmImageAuto
        '
        Me.ctmImageAuto.Index = 6
        Me.ctmImageAuto.Text = "Auto"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 7
        Me.MenuItem2.Text = "-"
        '
        'ctmImageMixNow
        '
        Me.ctmImageMixNow.Index = 8
        Me.ctmImageMixNow.Text = "Mix now"
        '
        'ctmImagePreview
        '
        Me.ctmImagePreview.Index = 9
        Me.ctmImagePreview.Text = "Preview mix"
        '
        'ctmImagePrefade
        '
        Me.ctmImagePrefade.Index = 10
        Me.ctmImagePrefade.Text = "Prefade"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 11
        Me.MenuItem13.Text = "-"
        '
        'ctmImageHelp
        '
        Me.ctmImageHelp.Index = 12
        Me.ctmImageHelp.Text = "Show help on this"
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Interval = 50
        '
        'lblStartMedia
        '
        Me.lblStartMedia.ContextMenu = Me.ctmLabels
        Me.lblStartMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartMedia.Location = New System.Drawing.Point(352, 48)
        Me.lblStartMedia.Name = "lblStartMedia"
        Me.lblStartMedia.Size = New System.Drawing.Size(80, 24)
        Me.lblStartMedia.TabIndex = 67
        Me.lblStartMedia.Text = "Start Media"
        Me.lblStartMedia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctmLabels
        '
        Me.ctmLabels.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmLabelsFontSize, Me.ctmLabelsFontBold, Me.MenuItem18, Me.ctmLabelsHelp})
        '
        'ctmLabelsFontSize
        '
        Me.ctmLabelsFontSize.Index = 0
        Me.ctmLabelsFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmLabelsFontSizeIncrease, Me.ctmLabelsFontSizeDecrease, Me.MenuItem17, Me.ctmLabelsFontSizeDefault})
        Me.ctmLabelsFontSize.Text = "Font size"
        '
        'ctmLabelsFontSizeIncrease
        '
        Me.ctmLabelsFontSizeIncrease.Index = 0
        Me.ctmLabelsFontSizeIncrease.Text = "Increase"
        '
        'ctmLabelsFontSizeDecrease
        '
        Me.ctmLabelsFontSizeDecrease.Index = 1
        Me.ctmLabelsFontSizeDecrease.Text = "Decrease"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "-"
        '
        'ctmLabelsFontSizeDefault
        '
        Me.ctmLabelsFontSizeDefault.Index = 3
        Me.ctmLabelsFontSizeDefault.Text = "Default"
        '
        'ctmLabelsFontBold
        '
        Me.ctmLabelsFontBold.Index = 1
        Me.ctmLabelsFontBold.Text = "Font bold"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "-"
        '
        'ctmLabelsHelp
        '
        Me.ctmLabelsHelp.Index = 3
        Me.ctmLabelsHelp.Text = "Show help on this"
        '
        'lblFadeInTime
        '
        Me.lblFadeInTime.ContextMenu = Me.ctmLabels
        Me.lblFadeInTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFadeInTime.Location = New System.Drawing.Point(272, 48)
        Me.lblFadeInTime.Name = "lblFadeInTime"
        Me.lblFadeInTime.Size = New System.Drawing.Size(80, 24)
        Me.lblFadeInTime.TabIndex = 66
        Me.lblFadeInTime.Text = "Fade in time"
        Me.lblFadeInTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFadeInStart
        '
        Me.lblFadeInStart.ContextMenu = Me.ctmLabels
        Me.lblFadeInStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFadeInStart.Location = New System.Drawing.Point(184, 48)
        Me.lblFadeInStart.Name = "lblFadeInStart"
        Me.lblFadeInStart.Size = New System.Drawing.Size(80, 24)
        Me.lblFadeInStart.TabIndex = 65
        Me.lblFadeInStart.Text = "Fade in start"
        Me.lblFadeInStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFadeOutTime
        '
        Me.lblFadeOutTime.ContextMenu = Me.ctmLabels
        Me.lblFadeOutTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFadeOutTime.Location = New System.Drawing.Point(96, 48)
        Me.lblFadeOutTime.Name = "lblFadeOutTime"
        Me.lblFadeOutTime.Size = New System.Drawing.Size(80, 24)
        Me.lblFadeOutTime.TabIndex = 64
        Me.lblFadeOutTime.Text = "Fade out time"
        Me.lblFadeOutTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFadeOutStart
        '
        Me.lblFadeOutStart.ContextMenu = Me.ctmLabels
        Me.lblFadeOutStart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFadeOutStart.Location = New System.Drawing.Point(8, 48)
        Me.lblFadeOutStart.Name = "lblFadeOutStart"
        Me.lblFadeOutStart.Size = New System.Drawing.Size(80, 24)
        Me.lblFadeOutStart.TabIndex = 63
        Me.lblFadeOutStart.Text = "Fade out start"
        Me.lblFadeOutStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMixPosition
        '
        Me.lblMixPosition.BackColor = System.Drawing.Color.Black
        Me.lblMixPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixPosition.Location = New System.Drawing.Point(8, 104)
        Me.lblMixPosition.Name = "lblMixPosition"
        Me.lblMixPosition.Size = New System.Drawing.Size(8, 104)
        Me.lblMixPosition.TabIndex = 68
        Me.lblMixPosition.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tab1
        '
        Me.tab1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tab1.ContextMenu = Me.ctmMixer
        Me.tab1.Controls.Add(Me.tpMixer)
        Me.tab1.Controls.Add(Me.tpSettings)
        Me.tab1.HotTrack = True
        Me.tab1.ImageList = Me.ImageList1
        Me.tab1.Location = New System.Drawing.Point(8, 8)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedIndex = 0
        Me.tab1.Size = New System.Drawing.Size(448, 288)
        Me.tab1.TabIndex = 71
        '
        'ctmMixer
        '
        Me.ctmMixer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmMixerActive, Me.MenuItem29, Me.ctmMixerCopy, Me.ctmMixerDefaultSize, Me.MenuItem39, Me.ctmMixerHelp})
        '
        'ctmMixerActive
        '
        Me.ctmMixerActive.Index = 0
        Me.ctmMixerActive.Text = "Make me the Active Mixer"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 1
        Me.MenuItem29.Text = "-"
        '
        'ctmMixerCopy
        '
        Me.ctmMixerCopy.Index = 2
        Me.ctmMixerCopy.Text = "Create a copy of me"
        '
        'ctmMixerDefaultSize
        '
        Me.ctmMixerDefaultSize.Index = 3
        Me.ctmMixerDefaultSize.Text = "Resize me to default size"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 4
        Me.MenuItem39.Text = "-"
        '
        'ctmMixerHelp
        '
        Me.ctmMixerHelp.Index = 5
        Me.ctmMixerHelp.Text = "Show help on this"
        '
        'tpMixer
        '
        Me.tpMixer.Controls.Add(Me.sb2)
        Me.tpMixer.Controls.Add(Me.sb1)
        Me.tpMixer.Controls.Add(Me.tb1)
        Me.tpMixer.Controls.Add(Me.lblMixPosition)
        Me.tpMixer.Controls.Add(Me.pb1)
        Me.tpMixer.Controls.Add(Me.nudFadeOutStart)
        Me.tpMixer.Controls.Add(Me.nudFadeOutTime)
        Me.tpMixer.Controls.Add(Me.nudFadeInStart)
        Me.tpMixer.Controls.Add(Me.nudFadeInTime)
        Me.tpMixer.Controls.Add(Me.lblFadeInTime)
        Me.tpMixer.Controls.Add(Me.lblFadeInStart)
        Me.tpMixer.Controls.Add(Me.lblFadeOutTime)
        Me.tpMixer.Controls.Add(Me.lblFadeOutStart)
        Me.tpMixer.Controls.Add(Me.lblStartMedia)
        Me.tpMixer.Controls.Add(Me.nudStartMedia)
        Me.tpMixer.ImageIndex = 3
        Me.tpMixer.Location = New System.Drawing.Point(4, 26)
        Me.tpMixer.Name = "tpMixer"
        Me.tpMixer.Size = New System.Drawing.Size(440, 258)
        Me.tpMixer.TabIndex = 0
        Me.tpMixer.Text = "Mixer"
        '
        'sb2
        '
        Me.sb2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb2.Location = New System.Drawing.Point(0, 214)
        Me.sb2.Name = "sb2"
        Me.sb2.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpMixPosition, Me.sbpOutVol, Me.sbpInVol})
        Me.sb2.ShowPanels = True
        Me.sb2.Size = New System.Drawing.Size(440, 22)
        Me.sb2.SizingGrip = False
        Me.sb2.TabIndex = 73
        Me.sb2.Visible = False
        '
        'sbpMixPosition
        '
        Me.sbpMixPosition.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMixPosition.Icon = CType(resources.GetObject("sbpMixPosition.Icon"), System.Drawing.Icon)
        Me.sbpMixPosition.ToolTipText = "Mix position"
        Me.sbpMixPosition.Width = 146
        '
        'sbpOutVol
        '
        Me.sbpOutVol.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpOutVol.Icon = CType(resources.GetObject("sbpOutVol.Icon"), System.Drawing.Icon)
        Me.sbpOutVol.ToolTipText = "Out Player volume"
        Me.sbpOutVol.Width = 146
        '
        'sbpInVol
        '
        Me.sbpInVol.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpInVol.Icon = CType(resources.GetObject("sbpInVol.Icon"), System.Drawing.Icon)
        Me.sbpInVol.ToolTipText = "In Player volume"
        Me.sbpInVol.Width = 146
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(0, 236)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFadeName, Me.sbpMixTime, Me.sbpStatus, Me.sbpOutPlayer, Me.sbpInPlayer})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(440, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 72
        Me.sb1.Text = "StatusBar1"
        '
        'sbpFadeName
        '
        Me.sbpFadeName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpFadeName.Icon = CType(resources.GetObject("sbpFadeName.Icon"), System.Drawing.Icon)
        Me.sbpFadeName.ToolTipText = "Current preset name"
        Me.sbpFadeName.Width = 31
        '
        'sbpMixTime
        '
        Me.sbpMixTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpMixTime.Icon = CType(resources.GetObject("sbpMixTime.Icon"), System.Drawing.Icon)
        Me.sbpMixTime.ToolTipText = "Total mix time (seconds)"
        Me.sbpMixTime.Width = 31
        '
        'sbpStatus
        '
        Me.sbpStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpStatus.Icon = CType(resources.GetObject("sbpStatus.Icon"), System.Drawing.Icon)
        Me.sbpStatus.ToolTipText = "Mixer status"
        Me.sbpStatus.Width = 316
        '
        'sbpOutPlayer
        '
        Me.sbpOutPlayer.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpOutPlayer.Icon = CType(resources.GetObject("sbpOutPlayer.Icon"), System.Drawing.Icon)
        Me.sbpOutPlayer.ToolTipText = "Fade out Player"
        Me.sbpOutPlayer.Width = 31
        '
        'sbpInPlayer
        '
        Me.sbpInPlayer.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpInPlayer.Icon = CType(resources.GetObject("sbpInPlayer.Icon"), System.Drawing.Icon)
        Me.sbpInPlayer.ToolTipText = "Fade in Player"
        Me.sbpInPlayer.Width = 31
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbAuto, Me.ToolBarButton3, Me.tbbMixNow, Me.tbbPreview, Me.tbbPrefade})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(440, 43)
        Me.tb1.TabIndex = 71
        '
        'tbbAuto
        '
        Me.tbbAuto.ImageIndex = 0
        Me.tbbAuto.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbAuto.Text = "Auto"
        Me.tbbAuto.ToolTipText = "-"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbMixNow
        '
        Me.tbbMixNow.ImageIndex = 1
        Me.tbbMixNow.Text = "Mix"
        Me.tbbMixNow.ToolTipText = "-"
        '
        'tbbPreview
        '
        Me.tbbPreview.ImageIndex = 2
        Me.tbbPreview.Text = "Preview"
        Me.tbbPreview.ToolTipText = "-"
        '
        'tbbPrefade
        '
        Me.tbbPrefade.ImageIndex = 7
        Me.tbbPrefade.Text = "Prefade"
        Me.tbbPrefade.ToolTipText = "-"
        '
        'ctmtb1
        '
        Me.ctmtb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1Key, Me.MenuItem27, Me.ctmtb1Buttons, Me.ctmtb1EditButtonTextMode, Me.ctmtb1SetAllButtonTextModesToDefaults, Me.MenuItem35, Me.ctmtb1FontSize, Me.ctmtb1FontBold, Me.MenuItem9, Me.ctmtb1Wrappable, Me.MenuItem37, Me.ctmtb1HideMe, Me.MenuItem38, Me.ctmtb1Help})
        '
        'ctmtb1Key
        '
        Me.ctmtb1Key.Index = 0
        Me.ctmtb1Key.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1SetAllToDefaults, Me.MenuItem21, Me.ctmtb1KeyAuto, Me.MenuItem31, Me.ctmtb1KeyMix, Me.ctmtb1KeyPreview, Me.ctmtb1KeyPrefade})
        Me.ctmtb1Key.Text = "Change keyboard assignment"
        '
        'ctmtb1SetAllToDefaults
        '
        Me.ctmtb1SetAllToDefaults.Index = 0
        Me.ctmtb1SetAllToDefaults.Text = "Set all to defaults"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 1
        Me.MenuItem21.Text = "-"
        '
        'ctmtb1KeyAuto
        '
        Me.ctmtb1KeyAuto.Index = 2
        Me.ctmtb1KeyAuto.Text = "Auto"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 3
        Me.MenuItem31.Text = "-"
        '
        'ctmtb1KeyMix
        '
        Me.ctmtb1KeyMix.Index = 4
        Me.ctmtb1KeyMix.Text = "Mix"
        '
        'ctmtb1KeyPreview
        '
        Me.ctmtb1KeyPreview.Index = 5
        Me.ctmtb1KeyPreview.Text = "Preview"
        '
        'ctmtb1KeyPrefade
        '
        Me.ctmtb1KeyPrefade.Index = 6
        Me.ctmtb1KeyPrefade.Text = "Prefade"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 1
        Me.MenuItem27.Text = "-"
        '
        'ctmtb1Buttons
        '
        Me.ctmtb1Buttons.Index = 2
        Me.ctmtb1Buttons.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1ButtonsAuto, Me.MenuItem40, Me.ctmtb1ButtonsMix, Me.ctmtb1ButtonsPreview, Me.ctmtb1ButtonsPrefade})
        Me.ctmtb1Buttons.Text = "Buttons"
        '
        'ctmtb1ButtonsAuto
        '
        Me.ctmtb1ButtonsAuto.Index = 0
        Me.ctmtb1ButtonsAuto.Text = "Auto"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 1
        Me.MenuItem40.Text = "-"
        '
        'ctmtb1ButtonsMix
        '
        Me.ctmtb1ButtonsMix.Index = 2
        Me.ctmtb1ButtonsMix.Text = "Mix"
        '
        'ctmtb1ButtonsPreview
        '
        Me.ctmtb1ButtonsPreview.Index = 3
        Me.ctmtb1ButtonsPreview.Text = "Preview"
        '
        'ctmtb1ButtonsPrefade
        '
        Me.ctmtb1ButtonsPrefade.Index = 4
        Me.ctmtb1ButtonsPrefade.Text = "Prefade"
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
        'MenuItem35
        '
        Me.MenuItem35.Index = 5
        Me.MenuItem35.Text = "-"
        '
        'ctmtb1FontSize
        '
        Me.ctmtb1FontSize.Index = 6
        Me.ctmtb1FontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmtb1FontSizeIncrease, Me.ctmtb1FontSizeDecrease, Me.MenuItem36, Me.ctmtb1FontSizeDefault})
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
        'MenuItem36
        '
        Me.MenuItem36.Index = 2
        Me.MenuItem36.Text = "-"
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
        'MenuItem9
        '
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Text = "-"
        '
        'ctmtb1Wrappable
        '
        Me.ctmtb1Wrappable.Index = 9
        Me.ctmtb1Wrappable.Text = "Wrappable"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 10
        Me.MenuItem37.Text = "-"
        '
        'ctmtb1HideMe
        '
        Me.ctmtb1HideMe.Index = 11
        Me.ctmtb1HideMe.Text = "Hide me"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 12
        Me.MenuItem38.Text = "-"
        '
        'ctmtb1Help
        '
        Me.ctmtb1Help.Index = 13
        Me.ctmtb1Help.Text = "Show help on this"
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.tabSettings)
        Me.tpSettings.ImageIndex = 4
        Me.tpSettings.Location = New System.Drawing.Point(4, 26)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(440, 258)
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
        Me.tabSettings.Size = New System.Drawing.Size(424, 248)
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
        Me.tpKeyboard.ImageIndex = 5
        Me.tpKeyboard.Location = New System.Drawing.Point(4, 26)
        Me.tpKeyboard.Name = "tpKeyboard"
        Me.tpKeyboard.Size = New System.Drawing.Size(416, 218)
        Me.tpKeyboard.TabIndex = 0
        Me.tpKeyboard.Text = "Keyboard"
        '
        'gbKeyboard
        '
        Me.gbKeyboard.ContextMenu = Me.ctmHelpOnly
        Me.gbKeyboard.Controls.Add(Me.chkActiveAssignments)
        Me.gbKeyboard.Location = New System.Drawing.Point(8, 8)
        Me.gbKeyboard.Name = "gbKeyboard"
        Me.gbKeyboard.Size = New System.Drawing.Size(400, 200)
        Me.gbKeyboard.TabIndex = 0
        Me.gbKeyboard.TabStop = False
        Me.gbKeyboard.Text = "Keyboard"
        '
        'chkActiveAssignments
        '
        Me.chkActiveAssignments.ContextMenu = Me.ctmHelpOnly
        Me.chkActiveAssignments.Location = New System.Drawing.Point(16, 24)
        Me.chkActiveAssignments.Name = "chkActiveAssignments"
        Me.chkActiveAssignments.Size = New System.Drawing.Size(368, 32)
        Me.chkActiveAssignments.TabIndex = 2
        Me.chkActiveAssignments.Text = "If the key press relating to this Mixer has been assigned more than once, only ac" & _
            "cept it if this Mixer is active"
        '
        'tpDisplay
        '
        Me.tpDisplay.Controls.Add(Me.gbDisplay)
        Me.tpDisplay.ImageIndex = 6
        Me.tpDisplay.Location = New System.Drawing.Point(4, 26)
        Me.tpDisplay.Name = "tpDisplay"
        Me.tpDisplay.Size = New System.Drawing.Size(416, 218)
        Me.tpDisplay.TabIndex = 1
        Me.tpDisplay.Text = "Display"
        '
        'gbDisplay
        '
        Me.gbDisplay.ContextMenu = Me.ctmHelpOnly
        Me.gbDisplay.Controls.Add(Me.chkShowToolbar)
        Me.gbDisplay.Location = New System.Drawing.Point(8, 8)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(400, 192)
        Me.gbDisplay.TabIndex = 0
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display"
        '
        'chkShowToolbar
        '
        Me.chkShowToolbar.ContextMenu = Me.ctmHelpOnly
        Me.chkShowToolbar.Location = New System.Drawing.Point(16, 24)
        Me.chkShowToolbar.Name = "chkShowToolbar"
        Me.chkShowToolbar.Size = New System.Drawing.Size(368, 24)
        Me.chkShowToolbar.TabIndex = 0
        Me.chkShowToolbar.Text = "Show toolbar"
        '
        'frmMixer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 302)
        Me.ContextMenu = Me.ctmMixer
        Me.Controls.Add(Me.tab1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMixer"
        CType(Me.nudStartMedia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFadeInTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFadeInStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFadeOutTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFadeOutStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab1.ResumeLayout(False)
        Me.tpMixer.ResumeLayout(False)
        CType(Me.sbpMixPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpOutVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpInVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpFadeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMixTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpOutPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpInPlayer, System.ComponentModel.ISupportInitialize).EndInit()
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
