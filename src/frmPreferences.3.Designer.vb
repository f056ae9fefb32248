Partial Class frmPreferences
    Inherits System.Windows.Forms.Form

    'Note: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPreferences))
        Me.tc1 = New System.Windows.Forms.TabControl
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.tpMedia = New System.Windows.Forms.TabPage
        Me.Media1 = New AudioDjStudio.AudioDjStudio
        Me.gbOutput = New System.Windows.Forms.GroupBox
        Me.chkMono10 = New System.Windows.Forms.CheckBox
        Me.chkMono9 = New System.Windows.Forms.CheckBox
        Me.chkMono8 = New System.Windows.Forms.CheckBox
        Me.chkMono7 = New System.Windows.Forms.CheckBox
        Me.chkMono6 = New System.Windows.Forms.CheckBox
        Me.chkMono5 = New System.Windows.Forms.CheckBox
        Me.chkMono4 = New System.Windows.Forms.CheckBox
        Me.chkMono3 = New System.Windows.Forms.CheckBox
        Me.chkMono2 = New System.Windows.Forms.CheckBox
        Me.chkMono1 = New System.Windows.Forms.CheckBox
        Me.cmbOutputChannel10 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel9 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel8 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel7 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel6 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel5 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel4 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel3 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel2 = New System.Windows.Forms.ComboBox
        Me.cmbOutputChannel1 = New System.Windows.Forms.ComboBox
        Me.chkMonitor10 = New System.Windows.Forms.CheckBox
        Me.chkMonitor9 = New System.Windows.Forms.CheckBox
        Me.chkMonitor8 = New System.Windows.Forms.CheckBox
        Me.chkMonitor7 = New System.Windows.Forms.CheckBox
        Me.chkMonitor6 = New System.Windows.Forms.CheckBox
        Me.chkMonitor5 = New System.Windows.Forms.CheckBox
        Me.chkMonitor4 = New System.Windows.Forms.CheckBox
        Me.chkMonitor3 = New System.Windows.Forms.CheckBox
        Me.chkMonitor2 = New System.Windows.Forms.CheckBox
        Me.chkMonitor1 = New System.Windows.Forms.CheckBox
        Me.cmbOutput10 = New System.Windows.Forms.ComboBox
        Me.cmbOutput9 = New System.Windows.Forms.ComboBox
        Me.cmbOutput8 = New System.Windows.Forms.ComboBox
        Me.cmbOutput7 = New System.Windows.Forms.ComboBox
        Me.cmbOutput6 = New System.Windows.Forms.ComboBox
        Me.cmbOutput5 = New System.Windows.Forms.ComboBox
        Me.cmbOutput4 = New System.Windows.Forms.ComboBox
        Me.cmbOutput3 = New System.Windows.Forms.ComboBox
        Me.cmbOutput2 = New System.Windows.Forms.ComboBox
        Me.chkOutput10 = New System.Windows.Forms.CheckBox
        Me.ctmOutputChecks = New System.Windows.Forms.ContextMenu
        Me.ctmOutputChecksRename = New System.Windows.Forms.MenuItem
        Me.ctmOutputChecksReset = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmOutputChecksResetAll = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmOutputChecksHelp = New System.Windows.Forms.MenuItem
        Me.chkOutput9 = New System.Windows.Forms.CheckBox
        Me.chkOutput8 = New System.Windows.Forms.CheckBox
        Me.chkOutput7 = New System.Windows.Forms.CheckBox
        Me.chkOutput6 = New System.Windows.Forms.CheckBox
        Me.chkOutput5 = New System.Windows.Forms.CheckBox
        Me.chkOutput4 = New System.Windows.Forms.CheckBox
        Me.chkOutput3 = New System.Windows.Forms.CheckBox
        Me.chkOutput2 = New System.Windows.Forms.CheckBox
        Me.chkOutput1 = New System.Windows.Forms.CheckBox
        Me.cmbOutput1 = New System.Windows.Forms.ComboBox
        Me.tpDatabase = New System.Windows.Forms.TabPage
        Me.tcDatabase = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbMaintenance = New System.Windows.Forms.GroupBox
        Me.chkDBExtendSearch = New System.Windows.Forms.CheckBox
        Me.chkDBAutoSave = New System.Windows.Forms.CheckBox
        Me.chkDBRemoveMissing = New System.Windows.Forms.CheckBox
        Me.chkDBLocate = New System.Windows.Forms.CheckBox
        Me.chkDBModified = New System.Windows.Forms.CheckBox
        Me.chkDBOffAir = New System.Windows.Forms.CheckBox
        Me.chkDBMaintain = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gbDBStats = New System.Windows.Forms.GroupBox
        Me.lblDBSize = New System.Windows.Forms.Label
        Me.lblLastSaved = New System.Windows.Forms.Label
        Me.lblUnsavedChanges = New System.Windows.Forms.Label
        Me.lblRecords = New System.Windows.Forms.Label
        Me.lblCurrentFile = New System.Windows.Forms.Label
        Me.lblCurrentRecord = New System.Windows.Forms.Label
        Me.lblDBStats4 = New System.Windows.Forms.Label
        Me.lblDBStats3 = New System.Windows.Forms.Label
        Me.lblDBStats2 = New System.Windows.Forms.Label
        Me.lblDBStats6 = New System.Windows.Forms.Label
        Me.lblDBStats5 = New System.Windows.Forms.Label
        Me.lblDBStats1 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tpHistory = New System.Windows.Forms.TabPage
        Me.gbHistory = New System.Windows.Forms.GroupBox
        Me.lblHistoryFile = New System.Windows.Forms.Label
        Me.ctmHistoryFile = New System.Windows.Forms.ContextMenu
        Me.ctmHistoryFileChange = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmHistoryFileHelp = New System.Windows.Forms.MenuItem
        Me.lblHistoryFileInfo = New System.Windows.Forms.Label
        Me.chkHistoryEnabled = New System.Windows.Forms.CheckBox
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.tcGeneral = New System.Windows.Forms.TabControl
        Me.tpLocking = New System.Windows.Forms.TabPage
        Me.gbUnlockPassword = New System.Windows.Forms.GroupBox
        Me.lblLockInfo = New System.Windows.Forms.Label
        Me.ctmUnlockPassword = New System.Windows.Forms.ContextMenu
        Me.ctmUnlockPasswordSet = New System.Windows.Forms.MenuItem
        Me.ctmUnlockPasswordClear = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ctmUnlockPasswordHelp = New System.Windows.Forms.MenuItem
        Me.lblLockPassword = New System.Windows.Forms.Label
        Me.tpPlayers = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkOpenReLink = New System.Windows.Forms.CheckBox
        Me.chkCloseReLink = New System.Windows.Forms.CheckBox
        Me.fbd1 = New System.Windows.Forms.FolderBrowserDialog
        Me.tmrDBStats = New System.Windows.Forms.Timer(Me.components)
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog
        Me.chkRemoveReLink = New System.Windows.Forms.CheckBox
        Me.tc1.SuspendLayout()
        Me.tpMedia.SuspendLayout()
        Me.gbOutput.SuspendLayout()
        Me.tpDatabase.SuspendLayout()
        Me.tcDatabase.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbMaintenance.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbDBStats.SuspendLayout()
        Me.tpHistory.SuspendLayout()
        Me.gbHistory.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.tcGeneral.SuspendLayout()
        Me.tpLocking.SuspendLayout()
        Me.gbUnlockPassword.SuspendLayout()
        Me.tpPlayers.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tc1
        '
        Me.tc1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tc1.ContextMenu = Me.ctmHelpOnly
        Me.tc1.Controls.Add(Me.tpMedia)
        Me.tc1.Controls.Add(Me.tpDatabase)
        Me.tc1.Controls.Add(Me.tpHistory)
        Me.tc1.Controls.Add(Me.tpGeneral)
        Me.tc1.ImageList = Me.ImageList1
        Me.tc1.Location = New System.Drawing.Point(8, 8)
        Me.tc1.Name = "tc1"
        Me.tc1.SelectedIndex = 0
        Me.tc1.Size = New System.Drawing.Size(728, 328)
        Me.tc1.TabIndex = 0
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
        'tpMedia
        '
        Me.tpMedia.ContextMenu = Me.ctmHelpOnly
        Me.tpMedia.Controls.Add(Me.Media1)
        Me.tpMedia.Controls.Add(Me.gbOutput)
        Me.tpMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMedia.ImageIndex = 1
        Me.tpMedia.Location = New System.Drawing.Point(4, 26)
        Me.tpMedia.Name = "tpMedia"
        Me.tpMedia.Size = New System.Drawing.Size(720, 298)
        Me.tpMedia.TabIndex = 0
        Me.tpMedia.Text = "Media"
        '
        'Media1
        '
        Me.Media1.Fader = CType(resources.GetObject("Media1.Fader"), AudioDjStudio.FaderObject)
        Me.Media1.Location = New System.Drawing.Point(664, 288)
        Me.Media1.Name = "Media1"
        Me.Media1.Size = New System.Drawing.Size(48, 48)
        Me.Media1.TabIndex = 1
        '
        'gbOutput
        '
        Me.gbOutput.ContextMenu = Me.ctmHelpOnly
        Me.gbOutput.Controls.Add(Me.chkMono10)
        Me.gbOutput.Controls.Add(Me.chkMono9)
        Me.gbOutput.Controls.Add(Me.chkMono8)
        Me.gbOutput.Controls.Add(Me.chkMono7)
        Me.gbOutput.Controls.Add(Me.chkMono6)
        Me.gbOutput.Controls.Add(Me.chkMono5)
        Me.gbOutput.Controls.Add(Me.chkMono4)
        Me.gbOutput.Controls.Add(Me.chkMono3)
        Me.gbOutput.Controls.Add(Me.chkMono2)
        Me.gbOutput.Controls.Add(Me.chkMono1)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel10)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel9)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel8)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel7)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel6)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel5)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel4)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel3)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel2)
        Me.gbOutput.Controls.Add(Me.cmbOutputChannel1)
        Me.gbOutput.Controls.Add(Me.chkMonitor10)
        Me.gbOutput.Controls.Add(Me.chkMonitor9)
        Me.gbOutput.Controls.Add(Me.chkMonitor8)
        Me.gbOutput.Controls.Add(Me.chkMonitor7)
        Me.gbOutput.Controls.Add(Me.chkMonitor6)
        Me.gbOutput.Controls.Add(Me.chkMonitor5)
        Me.gbOutput.Controls.Add(Me.chkMonitor4)
        Me.gbOutput.Controls.Add(Me.chkMonitor3)
        Me.gbOutput.Controls.Add(Me.chkMonitor2)
        Me.gbOutput.Controls.Add(Me.chkMonitor1)
        Me.gbOutput.Controls.Add(Me.cmbOutput10)
        Me.gbOutput.Controls.Add(Me.cmbOutput9)
        Me.gbOutput.Controls.Add(Me.cmbOutput8)
        Me.gbOutput.Controls.Add(Me.cmbOutput7)
        Me.gbOutput.Controls.Add(Me.cmbOutput6)
        Me.gbOutput.Controls.Add(Me.cmbOutput5)
        Me.gbOutput.Controls.Add(Me.cmbOutput4)
        Me.gbOutput.Controls.Add(Me.cmbOutput3)
        Me.gbOutput.Controls.Add(Me.cmbOutput2)
        Me.gbOutput.Controls.Add(Me.chkOutput10)
        Me.gbOutput.Controls.Add(Me.chkOutput9)
        Me.gbOutput.Controls.Add(Me.chkOutput8)
        Me.gbOutput.Controls.Add(Me.chkOutput7)
        Me.gbOutput.Controls.Add(Me.chkOutput6)
        Me.gbOutput.Controls.Add(Me.chkOutput5)
        Me.gbOutput.Controls.Add(Me.chkOutput4)
        Me.gbOutput.Controls.Add(Me.chkOutput3)
        Me.gbOutput.Controls.Add(Me.chkOutput2)
        Me.gbOutput.Controls.Add(Me.chkOutput1)
        Me.gbOutput.Controls.Add(Me.cmbOutput1)
        Me.gbOutput.Location = New System.Drawing.Point(8, 8)
        Me.gbOutput.Name = "gbOutput"
        Me.gbOutput.Size = New System.Drawing.Size(704, 280)
        Me.gbOutput.TabIndex = 0
        Me.gbOutput.TabStop = False
        Me.gbOutput.Text = "Output assignment"
        '
        'chkMono10
        '
        Me.chkMono10.ContextMenu = Me.ctmHelpOnly
        Me.chkMono10.Location = New System.Drawing.Point(632, 240)
        Me.chkMono10.Name = "chkMono10"
        Me.chkMono10.Size = New System.Drawing.Size(56, 24)
        Me.chkMono10.TabIndex = 54
        Me.chkMono10.Text = "Mono"
        '
        'chkMono9
        '
        Me.chkMono9.ContextMenu = Me.ctmHelpOnly
        Me.chkMono9.Location = New System.Drawing.Point(632, 216)
        Me.chkMono9.Name = "chkMono9"
        Me.chkMono9.Size = New System.Drawing.Size(56, 24)
        Me.chkMono9.TabIndex = 53
        Me.chkMono9.Text = "Mono"
        '
        'chkMono8
        '
        Me.chkMono8.ContextMenu = Me.ctmHelpOnly
        Me.chkMono8.Location = New System.Drawing.Point(632, 192)
        Me.chkMono8.Name = "chkMono8"
        Me.chkMono8.Size = New System.Drawing.Size(56, 24)
        Me.chkMono8.TabIndex = 52
        Me.chkMono8.Text = "Mono"
        '
        'chkMono7
        '
        Me.chkMono7.ContextMenu = Me.ctmHelpOnly
        Me.chkMono7.Location = New System.Drawing.Point(632, 168)
        Me.chkMono7.Name = "chkMono7"
        Me.chkMono7.Size = New System.Drawing.Size(56, 24)
        Me.chkMono7.TabIndex = 51
        Me.chkMono7.Text = "Mono"
        '
        'chkMono6
        '
        Me.chkMono6.ContextMenu = Me.ctmHelpOnly
        Me.chkMono6.Location = New System.Drawing.Point(632, 144)
        Me.chkMono6.Name = "chkMono6"
        Me.chkMono6.Size = New System.Drawing.Size(56, 24)
        Me.chkMono6.TabIndex = 50
        Me.chkMono6.Text = "Mono"
        '
        'chkMono5
        '
        Me.chkMono5.ContextMenu = Me.ctmHelpOnly
        Me.chkMono5.Location = New System.Drawing.Point(632, 120)
        Me.chkMono5.Name = "chkMono5"
        Me.chkMono5.Size = New System.Drawing.Size(56, 24)
        Me.chkMono5.TabIndex = 49
        Me.chkMono5.Text = "Mono"
        '
        'chkMono4
        '
        Me.chkMono4.ContextMenu = Me.ctmHelpOnly
        Me.chkMono4.Location = New System.Drawing.Point(632, 96)
        Me.chkMono4.Name = "chkMono4"
        Me.chkMono4.Size = New System.Drawing.Size(56, 24)
        Me.chkMono4.TabIndex = 48
        Me.chkMono4.Text = "Mono"
        '
        'chkMono3
        '
        Me.chkMono3.ContextMenu = Me.ctmHelpOnly
        Me.chkMono3.Location = New System.Drawing.Point(632, 72)
        Me.chkMono3.Name = "chkMono3"
        Me.chkMono3.Size = New System.Drawing.Size(56, 24)
        Me.chkMono3.TabIndex = 47
        Me.chkMono3.Text = "Mono"
        '
        'chkMono2
        '
        Me.chkMono2.ContextMenu = Me.ctmHelpOnly
        Me.chkMono2.Location = New System.Drawing.Point(632, 48)
        Me.chkMono2.Name = "chkMono2"
        Me.chkMono2.Size = New System.Drawing.Size(56, 24)
        Me.chkMono2.TabIndex = 46
        Me.chkMono2.Text = "Mono"
        '
        'chkMono1
        '
        Me.chkMono1.ContextMenu = Me.ctmHelpOnly
        Me.chkMono1.Location = New System.Drawing.Point(632, 24)
        Me.chkMono1.Name = "chkMono1"
        Me.chkMono1.Size = New System.Drawing.Size(56, 24)
        Me.chkMono1.TabIndex = 45
        Me.chkMono1.Text = "Mono"
        '
        'cmbOutputChannel10
        '
        Me.cmbOutputChannel10.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel10.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel10.Location = New System.Drawing.Point(384, 240)
        Me.cmbOutputChannel10.Name = "cmbOutputChannel10"
        Me.cmbOutputChannel10.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel10.TabIndex = 44
        '
        'cmbOutputChannel9
        '
        Me.cmbOutputChannel9.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel9.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel9.Location = New System.Drawing.Point(384, 216)
        Me.cmbOutputChannel9.Name = "cmbOutputChannel9"
        Me.cmbOutputChannel9.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel9.TabIndex = 43
        '
        'cmbOutputChannel8
        '
        Me.cmbOutputChannel8.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel8.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel8.Location = New System.Drawing.Point(384, 192)
        Me.cmbOutputChannel8.Name = "cmbOutputChannel8"
        Me.cmbOutputChannel8.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel8.TabIndex = 42
        '
        'cmbOutputChannel7
        '
        Me.cmbOutputChannel7.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel7.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel7.Location = New System.Drawing.Point(384, 168)
        Me.cmbOutputChannel7.Name = "cmbOutputChannel7"
        Me.cmbOutputChannel7.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel7.TabIndex = 41
        '
        'cmbOutputChannel6
        '
        Me.cmbOutputChannel6.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel6.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel6.Location = New System.Drawing.Point(384, 144)
        Me.cmbOutputChannel6.Name = "cmbOutputChannel6"
        Me.cmbOutputChannel6.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel6.TabIndex = 40
        '
        'cmbOutputChannel5
        '
        Me.cmbOutputChannel5.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel5.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel5.Location = New System.Drawing.Point(384, 120)
        Me.cmbOutputChannel5.Name = "cmbOutputChannel5"
        Me.cmbOutputChannel5.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel5.TabIndex = 39
        '
        'cmbOutputChannel4
        '
        Me.cmbOutputChannel4.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel4.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel4.Location = New System.Drawing.Point(384, 96)
        Me.cmbOutputChannel4.Name = "cmbOutputChannel4"
        Me.cmbOutputChannel4.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel4.TabIndex = 38
        '
        'cmbOutputChannel3
        '
        Me.cmbOutputChannel3.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel3.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel3.Location = New System.Drawing.Point(384, 72)
        Me.cmbOutputChannel3.Name = "cmbOutputChannel3"
        Me.cmbOutputChannel3.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel3.TabIndex = 37
        '
        'cmbOutputChannel2
        '
        Me.cmbOutputChannel2.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel2.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel2.Location = New System.Drawing.Point(384, 48)
        Me.cmbOutputChannel2.Name = "cmbOutputChannel2"
        Me.cmbOutputChannel2.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel2.TabIndex = 36
        '
        'cmbOutputChannel1
        '
        Me.cmbOutputChannel1.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutputChannel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputChannel1.Items.AddRange(New Object() {"Both channels", "Left channel only", "Right channel only"})
        Me.cmbOutputChannel1.Location = New System.Drawing.Point(384, 24)
        Me.cmbOutputChannel1.Name = "cmbOutputChannel1"
        Me.cmbOutputChannel1.Size = New System.Drawing.Size(112, 22)
        Me.cmbOutputChannel1.TabIndex = 35
        '
        'chkMonitor10
        '
        Me.chkMonitor10.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor10.Location = New System.Drawing.Point(504, 240)
        Me.chkMonitor10.Name = "chkMonitor10"
        Me.chkMonitor10.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor10.TabIndex = 34
        Me.chkMonitor10.Text = "Used to Monitor only"
        '
        'chkMonitor9
        '
        Me.chkMonitor9.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor9.Location = New System.Drawing.Point(504, 216)
        Me.chkMonitor9.Name = "chkMonitor9"
        Me.chkMonitor9.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor9.TabIndex = 33
        Me.chkMonitor9.Text = "Used to Monitor only"
        '
        'chkMonitor8
        '
        Me.chkMonitor8.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor8.Location = New System.Drawing.Point(504, 192)
        Me.chkMonitor8.Name = "chkMonitor8"
        Me.chkMonitor8.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor8.TabIndex = 32
        Me.chkMonitor8.Text = "Used to Monitor only"
        '
        'chkMonitor7
        '
        Me.chkMonitor7.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor7.Location = New System.Drawing.Point(504, 168)
        Me.chkMonitor7.Name = "chkMonitor7"
        Me.chkMonitor7.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor7.TabIndex = 31
        Me.chkMonitor7.Text = "Used to Monitor only"
        '
        'chkMonitor6
        '
        Me.chkMonitor6.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor6.Location = New System.Drawing.Point(504, 144)
        Me.chkMonitor6.Name = "chkMonitor6"
        Me.chkMonitor6.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor6.TabIndex = 30
        Me.chkMonitor6.Text = "Used to Monitor only"
        '
        'chkMonitor5
        '
        Me.chkMonitor5.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor5.Location = New System.Drawing.Point(504, 120)
        Me.chkMonitor5.Name = "chkMonitor5"
        Me.chkMonitor5.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor5.TabIndex = 29
        Me.chkMonitor5.Text = "Used to Monitor only"
        '
        'chkMonitor4
        '
        Me.chkMonitor4.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor4.Location = New System.Drawing.Point(504, 96)
        Me.chkMonitor4.Name = "chkMonitor4"
        Me.chkMonitor4.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor4.TabIndex = 28
        Me.chkMonitor4.Text = "Used to Monitor only"
        '
        'chkMonitor3
        '
        Me.chkMonitor3.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor3.Location = New System.Drawing.Point(504, 72)
        Me.chkMonitor3.Name = "chkMonitor3"
        Me.chkMonitor3.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor3.TabIndex = 27
        Me.chkMonitor3.Text = "Used to Monitor only"
        '
        'chkMonitor2
        '
        Me.chkMonitor2.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor2.Location = New System.Drawing.Point(504, 48)
        Me.chkMonitor2.Name = "chkMonitor2"
        Me.chkMonitor2.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor2.TabIndex = 26
        Me.chkMonitor2.Text = "Used to Monitor only"
        '
        'chkMonitor1
        '
        Me.chkMonitor1.ContextMenu = Me.ctmHelpOnly
        Me.chkMonitor1.Location = New System.Drawing.Point(504, 24)
        Me.chkMonitor1.Name = "chkMonitor1"
        Me.chkMonitor1.Size = New System.Drawing.Size(128, 24)
        Me.chkMonitor1.TabIndex = 25
        Me.chkMonitor1.Text = "Used to Monitor only"
        '
        'cmbOutput10
        '
        Me.cmbOutput10.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput10.Location = New System.Drawing.Point(144, 240)
        Me.cmbOutput10.Name = "cmbOutput10"
        Me.cmbOutput10.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput10.TabIndex = 24
        '
        'cmbOutput9
        '
        Me.cmbOutput9.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput9.Location = New System.Drawing.Point(144, 216)
        Me.cmbOutput9.Name = "cmbOutput9"
        Me.cmbOutput9.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput9.TabIndex = 23
        '
        'cmbOutput8
        '
        Me.cmbOutput8.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput8.Location = New System.Drawing.Point(144, 192)
        Me.cmbOutput8.Name = "cmbOutput8"
        Me.cmbOutput8.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput8.TabIndex = 22
        '
        'cmbOutput7
        '
        Me.cmbOutput7.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput7.Location = New System.Drawing.Point(144, 168)
        Me.cmbOutput7.Name = "cmbOutput7"
        Me.cmbOutput7.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput7.TabIndex = 21
        '
        'cmbOutput6
        '
        Me.cmbOutput6.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput6.Location = New System.Drawing.Point(144, 144)
        Me.cmbOutput6.Name = "cmbOutput6"
        Me.cmbOutput6.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput6.TabIndex = 20
        '
        'cmbOutput5
        '
        Me.cmbOutput5.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput5.Location = New System.Drawing.Point(144, 120)
        Me.cmbOutput5.Name = "cmbOutput5"
        Me.cmbOutput5.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput5.TabIndex = 19
        '
        'cmbOutput4
        '
        Me.cmbOutput4.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput4.Location = New System.Drawing.Point(144, 96)
        Me.cmbOutput4.Name = "cmbOutput4"
        Me.cmbOutput4.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput4.TabIndex = 18
        '
        'cmbOutput3
        '
        Me.cmbOutput3.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput3.Location = New System.Drawing.Point(144, 72)
        Me.cmbOutput3.Name = "cmbOutput3"
        Me.cmbOutput3.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput3.TabIndex = 17
        '
        'cmbOutput2
        '
        Me.cmbOutput2.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput2.Location = New System.Drawing.Point(144, 48)
        Me.cmbOutput2.Name = "cmbOutput2"
        Me.cmbOutput2.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput2.TabIndex = 16
        '
        'chkOutput10
        '
        Me.chkOutput10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput10.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput10.Location = New System.Drawing.Point(16, 240)
        Me.chkOutput10.Name = "chkOutput10"
        Me.chkOutput10.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput10.TabIndex = 15
        Me.chkOutput10.Text = "Output 10"
        Me.chkOutput10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctmOutputChecks
        '
        Me.ctmOutputChecks.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmOutputChecksRename, Me.ctmOutputChecksReset, Me.MenuItem2, Me.ctmOutputChecksResetAll, Me.MenuItem3, Me.ctmOutputChecksHelp})
        '
        'ctmOutputChecksRename
        '
        Me.ctmOutputChecksRename.Index = 0
        Me.ctmOutputChecksRename.Text = "&Rename"
        '
        'ctmOutputChecksReset
        '
        Me.ctmOutputChecksReset.Index = 1
        Me.ctmOutputChecksReset.Text = "R&eset to default name"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'ctmOutputChecksResetAll
        '
        Me.ctmOutputChecksResetAll.Index = 3
        Me.ctmOutputChecksResetAll.Text = "Reset &all output names to defaults"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        '
        'ctmOutputChecksHelp
        '
        Me.ctmOutputChecksHelp.Index = 5
        Me.ctmOutputChecksHelp.Text = "Show help on this"
        '
        'chkOutput9
        '
        Me.chkOutput9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput9.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput9.Location = New System.Drawing.Point(16, 216)
        Me.chkOutput9.Name = "chkOutput9"
        Me.chkOutput9.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput9.TabIndex = 14
        Me.chkOutput9.Text = "Output 9"
        Me.chkOutput9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput8
        '
        Me.chkOutput8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput8.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput8.Location = New System.Drawing.Point(16, 192)
        Me.chkOutput8.Name = "chkOutput8"
        Me.chkOutput8.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput8.TabIndex = 13
        Me.chkOutput8.Text = "Output 8"
        Me.chkOutput8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput7
        '
        Me.chkOutput7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput7.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput7.Location = New System.Drawing.Point(16, 168)
        Me.chkOutput7.Name = "chkOutput7"
        Me.chkOutput7.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput7.TabIndex = 12
        Me.chkOutput7.Text = "Output 7"
        Me.chkOutput7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput6
        '
        Me.chkOutput6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput6.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput6.Location = New System.Drawing.Point(16, 144)
        Me.chkOutput6.Name = "chkOutput6"
        Me.chkOutput6.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput6.TabIndex = 11
        Me.chkOutput6.Text = "Output 6"
        Me.chkOutput6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput5
        '
        Me.chkOutput5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput5.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput5.Location = New System.Drawing.Point(16, 120)
        Me.chkOutput5.Name = "chkOutput5"
        Me.chkOutput5.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput5.TabIndex = 10
        Me.chkOutput5.Text = "Output 5"
        Me.chkOutput5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput4
        '
        Me.chkOutput4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput4.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput4.Location = New System.Drawing.Point(16, 96)
        Me.chkOutput4.Name = "chkOutput4"
        Me.chkOutput4.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput4.TabIndex = 9
        Me.chkOutput4.Text = "Output 4"
        Me.chkOutput4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput3
        '
        Me.chkOutput3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput3.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput3.Location = New System.Drawing.Point(16, 72)
        Me.chkOutput3.Name = "chkOutput3"
        Me.chkOutput3.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput3.TabIndex = 8
        Me.chkOutput3.Text = "Output 3"
        Me.chkOutput3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput2
        '
        Me.chkOutput2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput2.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput2.Location = New System.Drawing.Point(16, 48)
        Me.chkOutput2.Name = "chkOutput2"
        Me.chkOutput2.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput2.TabIndex = 7
        Me.chkOutput2.Text = "Output 2"
        Me.chkOutput2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOutput1
        '
        Me.chkOutput1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput1.ContextMenu = Me.ctmOutputChecks
        Me.chkOutput1.Location = New System.Drawing.Point(16, 24)
        Me.chkOutput1.Name = "chkOutput1"
        Me.chkOutput1.Size = New System.Drawing.Size(120, 24)
        Me.chkOutput1.TabIndex = 6
        Me.chkOutput1.Text = "Output 1"
        Me.chkOutput1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOutput1
        '
        Me.cmbOutput1.ContextMenu = Me.ctmHelpOnly
        Me.cmbOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutput1.Location = New System.Drawing.Point(144, 24)
        Me.cmbOutput1.Name = "cmbOutput1"
        Me.cmbOutput1.Size = New System.Drawing.Size(240, 22)
        Me.cmbOutput1.TabIndex = 0
        '
        'tpDatabase
        '
        Me.tpDatabase.Controls.Add(Me.tcDatabase)
        Me.tpDatabase.ImageIndex = 0
        Me.tpDatabase.Location = New System.Drawing.Point(4, 26)
        Me.tpDatabase.Name = "tpDatabase"
        Me.tpDatabase.Size = New System.Drawing.Size(720, 298)
        Me.tpDatabase.TabIndex = 1
        Me.tpDatabase.Text = "Database"
        '
        'tcDatabase
        '
        Me.tcDatabase.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcDatabase.ContextMenu = Me.ctmHelpOnly
        Me.tcDatabase.Controls.Add(Me.TabPage1)
        Me.tcDatabase.Controls.Add(Me.TabPage2)
        Me.tcDatabase.ImageList = Me.ImageList1
        Me.tcDatabase.Location = New System.Drawing.Point(8, 8)
        Me.tcDatabase.Name = "tcDatabase"
        Me.tcDatabase.SelectedIndex = 0
        Me.tcDatabase.Size = New System.Drawing.Size(704, 288)
        Me.tcDatabase.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbMaintenance)
        Me.TabPage1.ImageIndex = 4
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(696, 258)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Maintenance"
        '
        'gbMaintenance
        '
        Me.gbMaintenance.ContextMenu = Me.ctmHelpOnly
        Me.gbMaintenance.Controls.Add(Me.chkDBExtendSearch)
        Me.gbMaintenance.Controls.Add(Me.chkDBAutoSave)
        Me.gbMaintenance.Controls.Add(Me.chkDBRemoveMissing)
        Me.gbMaintenance.Controls.Add(Me.chkDBLocate)
        Me.gbMaintenance.Controls.Add(Me.chkDBModified)
        Me.gbMaintenance.Controls.Add(Me.chkDBOffAir)
        Me.gbMaintenance.Controls.Add(Me.chkDBMaintain)
        Me.gbMaintenance.Location = New System.Drawing.Point(8, 8)
        Me.gbMaintenance.Name = "gbMaintenance"
        Me.gbMaintenance.Size = New System.Drawing.Size(680, 240)
        Me.gbMaintenance.TabIndex = 0
        Me.gbMaintenance.TabStop = False
        Me.gbMaintenance.Text = "Maintenance"
        '
        'chkDBExtendSearch
        '
        Me.chkDBExtendSearch.ContextMenu = Me.ctmHelpOnly
        Me.chkDBExtendSearch.Location = New System.Drawing.Point(64, 144)
        Me.chkDBExtendSearch.Name = "chkDBExtendSearch"
        Me.chkDBExtendSearch.Size = New System.Drawing.Size(264, 16)
        Me.chkDBExtendSearch.TabIndex = 7
        Me.chkDBExtendSearch.Text = "Extend search to all local drives if required"
        '
        'chkDBAutoSave
        '
        Me.chkDBAutoSave.ContextMenu = Me.ctmHelpOnly
        Me.chkDBAutoSave.Location = New System.Drawing.Point(16, 24)
        Me.chkDBAutoSave.Name = "chkDBAutoSave"
        Me.chkDBAutoSave.Size = New System.Drawing.Size(440, 16)
        Me.chkDBAutoSave.TabIndex = 6
        Me.chkDBAutoSave.Text = "Auto save the database when a significant amount of changes have been made"
        '
        'chkDBRemoveMissing
        '
        Me.chkDBRemoveMissing.ContextMenu = Me.ctmHelpOnly
        Me.chkDBRemoveMissing.Location = New System.Drawing.Point(64, 168)
        Me.chkDBRemoveMissing.Name = "chkDBRemoveMissing"
        Me.chkDBRemoveMissing.Size = New System.Drawing.Size(264, 16)
        Me.chkDBRemoveMissing.TabIndex = 4
        Me.chkDBRemoveMissing.Text = "Remove unlocatable files from the database"
        '
        'chkDBLocate
        '
        Me.chkDBLocate.ContextMenu = Me.ctmHelpOnly
        Me.chkDBLocate.Location = New System.Drawing.Point(40, 120)
        Me.chkDBLocate.Name = "chkDBLocate"
        Me.chkDBLocate.Size = New System.Drawing.Size(248, 16)
        Me.chkDBLocate.TabIndex = 3
        Me.chkDBLocate.Text = "Attempt to locate files that no longer exists"
        '
        'chkDBModified
        '
        Me.chkDBModified.ContextMenu = Me.ctmHelpOnly
        Me.chkDBModified.Location = New System.Drawing.Point(40, 96)
        Me.chkDBModified.Name = "chkDBModified"
        Me.chkDBModified.Size = New System.Drawing.Size(296, 16)
        Me.chkDBModified.TabIndex = 2
        Me.chkDBModified.Text = "Update database entry when a file has been modified"
        '
        'chkDBOffAir
        '
        Me.chkDBOffAir.ContextMenu = Me.ctmHelpOnly
        Me.chkDBOffAir.Location = New System.Drawing.Point(40, 72)
        Me.chkDBOffAir.Name = "chkDBOffAir"
        Me.chkDBOffAir.Size = New System.Drawing.Size(216, 16)
        Me.chkDBOffAir.TabIndex = 1
        Me.chkDBOffAir.Text = "Only maintain when in 'Off Air' state"
        '
        'chkDBMaintain
        '
        Me.chkDBMaintain.ContextMenu = Me.ctmHelpOnly
        Me.chkDBMaintain.Location = New System.Drawing.Point(16, 48)
        Me.chkDBMaintain.Name = "chkDBMaintain"
        Me.chkDBMaintain.Size = New System.Drawing.Size(224, 16)
        Me.chkDBMaintain.TabIndex = 0
        Me.chkDBMaintain.Text = "Automatically maintain media database"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbDBStats)
        Me.TabPage2.ImageIndex = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(696, 258)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Statistics"
        '
        'gbDBStats
        '
        Me.gbDBStats.ContextMenu = Me.ctmHelpOnly
        Me.gbDBStats.Controls.Add(Me.lblDBSize)
        Me.gbDBStats.Controls.Add(Me.lblLastSaved)
        Me.gbDBStats.Controls.Add(Me.lblUnsavedChanges)
        Me.gbDBStats.Controls.Add(Me.lblRecords)
        Me.gbDBStats.Controls.Add(Me.lblCurrentFile)
        Me.gbDBStats.Controls.Add(Me.lblCurrentRecord)
        Me.gbDBStats.Controls.Add(Me.lblDBStats4)
        Me.gbDBStats.Controls.Add(Me.lblDBStats3)
        Me.gbDBStats.Controls.Add(Me.lblDBStats2)
        Me.gbDBStats.Controls.Add(Me.lblDBStats6)
        Me.gbDBStats.Controls.Add(Me.lblDBStats5)
        Me.gbDBStats.Controls.Add(Me.lblDBStats1)
        Me.gbDBStats.Location = New System.Drawing.Point(8, 8)
        Me.gbDBStats.Name = "gbDBStats"
        Me.gbDBStats.Size = New System.Drawing.Size(680, 240)
        Me.gbDBStats.TabIndex = 0
        Me.gbDBStats.TabStop = False
        Me.gbDBStats.Text = "Statistics"
        '
        'lblDBSize
        '
        Me.lblDBSize.ContextMenu = Me.ctmHelpOnly
        Me.lblDBSize.Location = New System.Drawing.Point(208, 72)
        Me.lblDBSize.Name = "lblDBSize"
        Me.lblDBSize.Size = New System.Drawing.Size(464, 16)
        Me.lblDBSize.TabIndex = 11
        Me.lblDBSize.Text = "-"
        Me.lblDBSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLastSaved
        '
        Me.lblLastSaved.ContextMenu = Me.ctmHelpOnly
        Me.lblLastSaved.Location = New System.Drawing.Point(208, 56)
        Me.lblLastSaved.Name = "lblLastSaved"
        Me.lblLastSaved.Size = New System.Drawing.Size(464, 16)
        Me.lblLastSaved.TabIndex = 10
        Me.lblLastSaved.Text = "-"
        Me.lblLastSaved.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnsavedChanges
        '
        Me.lblUnsavedChanges.ContextMenu = Me.ctmHelpOnly
        Me.lblUnsavedChanges.Location = New System.Drawing.Point(208, 40)
        Me.lblUnsavedChanges.Name = "lblUnsavedChanges"
        Me.lblUnsavedChanges.Size = New System.Drawing.Size(464, 16)
        Me.lblUnsavedChanges.TabIndex = 9
        Me.lblUnsavedChanges.Text = "-"
        Me.lblUnsavedChanges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRecords
        '
        Me.lblRecords.ContextMenu = Me.ctmHelpOnly
        Me.lblRecords.Location = New System.Drawing.Point(208, 24)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(464, 16)
        Me.lblRecords.TabIndex = 8
        Me.lblRecords.Text = "-"
        Me.lblRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentFile
        '
        Me.lblCurrentFile.ContextMenu = Me.ctmHelpOnly
        Me.lblCurrentFile.Location = New System.Drawing.Point(208, 104)
        Me.lblCurrentFile.Name = "lblCurrentFile"
        Me.lblCurrentFile.Size = New System.Drawing.Size(464, 32)
        Me.lblCurrentFile.TabIndex = 7
        Me.lblCurrentFile.Text = "-"
        Me.lblCurrentFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentRecord
        '
        Me.lblCurrentRecord.ContextMenu = Me.ctmHelpOnly
        Me.lblCurrentRecord.Location = New System.Drawing.Point(208, 88)
        Me.lblCurrentRecord.Name = "lblCurrentRecord"
        Me.lblCurrentRecord.Size = New System.Drawing.Size(464, 16)
        Me.lblCurrentRecord.TabIndex = 6
        Me.lblCurrentRecord.Text = "-"
        Me.lblCurrentRecord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDBStats4
        '
        Me.lblDBStats4.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats4.Location = New System.Drawing.Point(16, 72)
        Me.lblDBStats4.Name = "lblDBStats4"
        Me.lblDBStats4.Size = New System.Drawing.Size(184, 16)
        Me.lblDBStats4.TabIndex = 5
        Me.lblDBStats4.Text = "Physical size"
        Me.lblDBStats4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBStats3
        '
        Me.lblDBStats3.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats3.Location = New System.Drawing.Point(16, 56)
        Me.lblDBStats3.Name = "lblDBStats3"
        Me.lblDBStats3.Size = New System.Drawing.Size(184, 16)
        Me.lblDBStats3.TabIndex = 4
        Me.lblDBStats3.Text = "Last saved"
        Me.lblDBStats3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBStats2
        '
        Me.lblDBStats2.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats2.Location = New System.Drawing.Point(16, 40)
        Me.lblDBStats2.Name = "lblDBStats2"
        Me.lblDBStats2.Size = New System.Drawing.Size(184, 16)
        Me.lblDBStats2.TabIndex = 3
        Me.lblDBStats2.Text = "Unsaved changes"
        Me.lblDBStats2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBStats6
        '
        Me.lblDBStats6.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats6.Location = New System.Drawing.Point(16, 104)
        Me.lblDBStats6.Name = "lblDBStats6"
        Me.lblDBStats6.Size = New System.Drawing.Size(184, 32)
        Me.lblDBStats6.TabIndex = 2
        Me.lblDBStats6.Text = "Last / current maintained file"
        Me.lblDBStats6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBStats5
        '
        Me.lblDBStats5.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats5.Location = New System.Drawing.Point(16, 88)
        Me.lblDBStats5.Name = "lblDBStats5"
        Me.lblDBStats5.Size = New System.Drawing.Size(184, 16)
        Me.lblDBStats5.TabIndex = 1
        Me.lblDBStats5.Text = "Last / current maintained record"
        Me.lblDBStats5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDBStats1
        '
        Me.lblDBStats1.ContextMenu = Me.ctmHelpOnly
        Me.lblDBStats1.Location = New System.Drawing.Point(16, 24)
        Me.lblDBStats1.Name = "lblDBStats1"
        Me.lblDBStats1.Size = New System.Drawing.Size(184, 16)
        Me.lblDBStats1.TabIndex = 0
        Me.lblDBStats1.Text = "Total records"
        Me.lblDBStats1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tpHistory
        '
        Me.tpHistory.Controls.Add(Me.gbHistory)
        Me.tpHistory.ImageIndex = 2
        Me.tpHistory.Location = New System.Drawing.Point(4, 26)
        Me.tpHistory.Name = "tpHistory"
        Me.tpHistory.Size = New System.Drawing.Size(720, 298)
        Me.tpHistory.TabIndex = 2
        Me.tpHistory.Text = "History"
        '
        'gbHistory
        '
        Me.gbHistory.ContextMenu = Me.ctmHelpOnly
        Me.gbHistory.Controls.Add(Me.lblHistoryFile)
        Me.gbHistory.Controls.Add(Me.lblHistoryFileInfo)
        Me.gbHistory.Controls.Add(Me.chkHistoryEnabled)
        Me.gbHistory.Location = New System.Drawing.Point(8, 8)
        Me.gbHistory.Name = "gbHistory"
        Me.gbHistory.Size = New System.Drawing.Size(704, 280)
        Me.gbHistory.TabIndex = 0
        Me.gbHistory.TabStop = False
        Me.gbHistory.Text = "History"
        '
        'lblHistoryFile
        '
        Me.lblHistoryFile.ContextMenu = Me.ctmHistoryFile
        Me.lblHistoryFile.Location = New System.Drawing.Point(120, 48)
        Me.lblHistoryFile.Name = "lblHistoryFile"
        Me.lblHistoryFile.Size = New System.Drawing.Size(576, 32)
        Me.lblHistoryFile.TabIndex = 9
        Me.lblHistoryFile.Text = "-"
        Me.lblHistoryFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctmHistoryFile
        '
        Me.ctmHistoryFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHistoryFileChange, Me.MenuItem4, Me.ctmHistoryFileHelp})
        '
        'ctmHistoryFileChange
        '
        Me.ctmHistoryFileChange.Index = 0
        Me.ctmHistoryFileChange.Text = "Change history file"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'ctmHistoryFileHelp
        '
        Me.ctmHistoryFileHelp.Index = 2
        Me.ctmHistoryFileHelp.Text = "Show help on this"
        '
        'lblHistoryFileInfo
        '
        Me.lblHistoryFileInfo.ContextMenu = Me.ctmHistoryFile
        Me.lblHistoryFileInfo.Location = New System.Drawing.Point(16, 48)
        Me.lblHistoryFileInfo.Name = "lblHistoryFileInfo"
        Me.lblHistoryFileInfo.Size = New System.Drawing.Size(96, 32)
        Me.lblHistoryFileInfo.TabIndex = 8
        Me.lblHistoryFileInfo.Text = "History file"
        Me.lblHistoryFileInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkHistoryEnabled
        '
        Me.chkHistoryEnabled.ContextMenu = Me.ctmHelpOnly
        Me.chkHistoryEnabled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHistoryEnabled.Location = New System.Drawing.Point(16, 24)
        Me.chkHistoryEnabled.Name = "chkHistoryEnabled"
        Me.chkHistoryEnabled.Size = New System.Drawing.Size(288, 24)
        Me.chkHistoryEnabled.TabIndex = 0
        Me.chkHistoryEnabled.Text = "Record every played media file in history log file"
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.tcGeneral)
        Me.tpGeneral.ImageIndex = 3
        Me.tpGeneral.Location = New System.Drawing.Point(4, 26)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(720, 298)
        Me.tpGeneral.TabIndex = 3
        Me.tpGeneral.Text = "General"
        '
        'tcGeneral
        '
        Me.tcGeneral.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcGeneral.ContextMenu = Me.ctmHelpOnly
        Me.tcGeneral.Controls.Add(Me.tpLocking)
        Me.tcGeneral.Controls.Add(Me.tpPlayers)
        Me.tcGeneral.ImageList = Me.ImageList1
        Me.tcGeneral.Location = New System.Drawing.Point(8, 8)
        Me.tcGeneral.Name = "tcGeneral"
        Me.tcGeneral.SelectedIndex = 0
        Me.tcGeneral.Size = New System.Drawing.Size(704, 280)
        Me.tcGeneral.TabIndex = 0
        '
        'tpLocking
        '
        Me.tpLocking.Controls.Add(Me.gbUnlockPassword)
        Me.tpLocking.ImageIndex = 6
        Me.tpLocking.Location = New System.Drawing.Point(4, 26)
        Me.tpLocking.Name = "tpLocking"
        Me.tpLocking.Size = New System.Drawing.Size(696, 250)
        Me.tpLocking.TabIndex = 0
        Me.tpLocking.Text = "Locking"
        '
        'gbUnlockPassword
        '
        Me.gbUnlockPassword.ContextMenu = Me.ctmHelpOnly
        Me.gbUnlockPassword.Controls.Add(Me.lblLockInfo)
        Me.gbUnlockPassword.Controls.Add(Me.lblLockPassword)
        Me.gbUnlockPassword.Location = New System.Drawing.Point(8, 8)
        Me.gbUnlockPassword.Name = "gbUnlockPassword"
        Me.gbUnlockPassword.Size = New System.Drawing.Size(680, 232)
        Me.gbUnlockPassword.TabIndex = 11
        Me.gbUnlockPassword.TabStop = False
        Me.gbUnlockPassword.Text = "Unlock password"
        '
        'lblLockInfo
        '
        Me.lblLockInfo.ContextMenu = Me.ctmUnlockPassword
        Me.lblLockInfo.Location = New System.Drawing.Point(8, 24)
        Me.lblLockInfo.Name = "lblLockInfo"
        Me.lblLockInfo.Size = New System.Drawing.Size(184, 16)
        Me.lblLockInfo.TabIndex = 9
        Me.lblLockInfo.Text = "Unlock password"
        Me.lblLockInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctmUnlockPassword
        '
        Me.ctmUnlockPassword.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmUnlockPasswordSet, Me.ctmUnlockPasswordClear, Me.MenuItem7, Me.ctmUnlockPasswordHelp})
        '
        'ctmUnlockPasswordSet
        '
        Me.ctmUnlockPasswordSet.Index = 0
        Me.ctmUnlockPasswordSet.Text = "Set / change unlock password"
        '
        'ctmUnlockPasswordClear
        '
        Me.ctmUnlockPasswordClear.Index = 1
        Me.ctmUnlockPasswordClear.Text = "Clear unlock password"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'ctmUnlockPasswordHelp
        '
        Me.ctmUnlockPasswordHelp.Index = 3
        Me.ctmUnlockPasswordHelp.Text = "Show help on this"
        '
        'lblLockPassword
        '
        Me.lblLockPassword.ContextMenu = Me.ctmUnlockPassword
        Me.lblLockPassword.Location = New System.Drawing.Point(200, 24)
        Me.lblLockPassword.Name = "lblLockPassword"
        Me.lblLockPassword.Size = New System.Drawing.Size(464, 16)
        Me.lblLockPassword.TabIndex = 10
        Me.lblLockPassword.Text = "-"
        Me.lblLockPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpPlayers
        '
        Me.tpPlayers.Controls.Add(Me.GroupBox1)
        Me.tpPlayers.ImageIndex = 7
        Me.tpPlayers.Location = New System.Drawing.Point(4, 26)
        Me.tpPlayers.Name = "tpPlayers"
        Me.tpPlayers.Size = New System.Drawing.Size(696, 250)
        Me.tpPlayers.TabIndex = 1
        Me.tpPlayers.Text = "Players"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkRemoveReLink)
        Me.GroupBox1.Controls.Add(Me.chkOpenReLink)
        Me.GroupBox1.Controls.Add(Me.chkCloseReLink)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(680, 232)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Players"
        '
        'chkOpenReLink
        '
        Me.chkOpenReLink.Location = New System.Drawing.Point(16, 24)
        Me.chkOpenReLink.Name = "chkOpenReLink"
        Me.chkOpenReLink.Size = New System.Drawing.Size(648, 24)
        Me.chkOpenReLink.TabIndex = 1
        Me.chkOpenReLink.Text = "Re-link Players when a new Player is opened"
        '
        'chkCloseReLink
        '
        Me.chkCloseReLink.Location = New System.Drawing.Point(16, 48)
        Me.chkCloseReLink.Name = "chkCloseReLink"
        Me.chkCloseReLink.Size = New System.Drawing.Size(648, 24)
        Me.chkCloseReLink.TabIndex = 0
        Me.chkCloseReLink.Text = "Re-link Players when a Player is closed (only applies if the closed Player was link" & _
            "ed)"
        '
        'fbd1
        '
        Me.fbd1.SelectedPath = "C:\"
        '
        'tmrDBStats
        '
        Me.tmrDBStats.Interval = 1000
        '
        'chkRemoveReLink
        '
        Me.chkRemoveReLink.Location = New System.Drawing.Point(16, 72)
        Me.chkRemoveReLink.Name = "chkRemoveReLink"
        Me.chkRemoveReLink.Size = New System.Drawing.Size(648, 24)
        Me.chkRemoveReLink.TabIndex = 2
        Me.chkRemoveReLink.Text = "Re-link the remaining Players when a link is taken away from a Player"
        '
        'frmPreferences
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 342)
        Me.ContextMenu = Me.ctmHelpOnly
        Me.Controls.Add(Me.tc1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        Me.tc1.ResumeLayout(False)
        Me.tpMedia.ResumeLayout(False)
        Me.gbOutput.ResumeLayout(False)
        Me.tpDatabase.ResumeLayout(False)
        Me.tcDatabase.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gbMaintenance.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.gbDBStats.ResumeLayout(False)
        Me.tpHistory.ResumeLayout(False)
        Me.gbHistory.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tcGeneral.ResumeLayout(False)
        Me.tpLocking.ResumeLayout(False)
        Me.gbUnlockPassword.ResumeLayout(False)
        Me.tpPlayers.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
