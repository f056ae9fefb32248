Partial Class frmMediaInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents txtDuration As System.Windows.Forms.TextBox
    Friend WithEvents txtModified As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayed As System.Windows.Forms.TextBox
    Friend WithEvents txtPlayedAsSample As System.Windows.Forms.TextBox
    Friend WithEvents txtLoaded As System.Windows.Forms.TextBox
    Friend WithEvents cmbRating As System.Windows.Forms.ComboBox
    Friend WithEvents sb2 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpFileLocation As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpFileName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents sbpFileID As System.Windows.Forms.StatusBarPanel
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents lvwHistory As System.Windows.Forms.ListView
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    Friend WithEvents txtEntryCount As System.Windows.Forms.TextBox
    Friend WithEvents chkEditAdditional As System.Windows.Forms.CheckBox
    Friend WithEvents chkEditApplication As System.Windows.Forms.CheckBox
    Friend WithEvents tbbPrevious As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNext As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtEndCue As System.Windows.Forms.TextBox
    Friend WithEvents txtIntroEnd As System.Windows.Forms.TextBox
    Friend WithEvents txtStartCue As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtDurationConv As System.Windows.Forms.TextBox
    Friend WithEvents txtStartCueConv As System.Windows.Forms.TextBox
    Friend WithEvents txtEndCueConv As System.Windows.Forms.TextBox
    Friend WithEvents txtIntroEndConv As System.Windows.Forms.TextBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblModified As System.Windows.Forms.Label
    Friend WithEvents lblPlayed As System.Windows.Forms.Label
    Friend WithEvents lblPlayedAsSample As System.Windows.Forms.Label
    Friend WithEvents lblRating As System.Windows.Forms.Label
    Friend WithEvents lblLoaded As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblEndCue As System.Windows.Forms.Label
    Friend WithEvents lblIntroEnd As System.Windows.Forms.Label
    Friend WithEvents lblStartCue As System.Windows.Forms.Label
    Friend WithEvents lblPositionInDB As System.Windows.Forms.Label
    Friend WithEvents lblEntries As System.Windows.Forms.Label
    Friend WithEvents lblEntryCount As System.Windows.Forms.Label
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1and2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1and2Help As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1and2ClearAllFiles As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1and2AddFileManually As System.Windows.Forms.MenuItem
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents gbUneditableInformation As System.Windows.Forms.GroupBox
    Friend WithEvents gbAdditionalInformation As System.Windows.Forms.GroupBox
    Friend WithEvents gbApplicationInformation As System.Windows.Forms.GroupBox
    Friend WithEvents gbHistoryInformation As System.Windows.Forms.GroupBox
    Friend WithEvents ctmHistoryList As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHistoryListHelp As System.Windows.Forms.MenuItem

    'This procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMediaInfo))
        Me.lblDuration = New System.Windows.Forms.Label
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.lblModified = New System.Windows.Forms.Label
        Me.lblPlayed = New System.Windows.Forms.Label
        Me.lblPlayedAsSample = New System.Windows.Forms.Label
        Me.lblRating = New System.Windows.Forms.Label
        Me.lblLoaded = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtDuration = New System.Windows.Forms.TextBox
        Me.txtModified = New System.Windows.Forms.TextBox
        Me.txtPlayed = New System.Windows.Forms.TextBox
        Me.txtPlayedAsSample = New System.Windows.Forms.TextBox
        Me.txtLoaded = New System.Windows.Forms.TextBox
        Me.cmbRating = New System.Windows.Forms.ComboBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.chkEditAdditional = New System.Windows.Forms.CheckBox
        Me.chkEditApplication = New System.Windows.Forms.CheckBox
        Me.sb2 = New System.Windows.Forms.StatusBar
        Me.ctmsb1and2 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1and2ClearAllFiles = New System.Windows.Forms.MenuItem
        Me.ctmsb1and2AddFileManually = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmsb1and2Help = New System.Windows.Forms.MenuItem
        Me.sbpFileLocation = New System.Windows.Forms.StatusBarPanel
        Me.tb1 = New System.Windows.Forms.ToolBar
        Me.tbbPrevious = New System.Windows.Forms.ToolBarButton
        Me.tbbNext = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tbbSave = New System.Windows.Forms.ToolBarButton
        Me.ctmtb1 = New System.Windows.Forms.ContextMenu
        Me.ctmtb1Help = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbUneditableInformation = New System.Windows.Forms.GroupBox
        Me.txtIntroEndConv = New System.Windows.Forms.TextBox
        Me.txtEndCueConv = New System.Windows.Forms.TextBox
        Me.txtStartCueConv = New System.Windows.Forms.TextBox
        Me.txtDurationConv = New System.Windows.Forms.TextBox
        Me.lblEndCue = New System.Windows.Forms.Label
        Me.txtEndCue = New System.Windows.Forms.TextBox
        Me.txtIntroEnd = New System.Windows.Forms.TextBox
        Me.lblIntroEnd = New System.Windows.Forms.Label
        Me.lblStartCue = New System.Windows.Forms.Label
        Me.txtStartCue = New System.Windows.Forms.TextBox
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.lblPositionInDB = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gbAdditionalInformation = New System.Windows.Forms.GroupBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.gbApplicationInformation = New System.Windows.Forms.GroupBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.gbHistoryInformation = New System.Windows.Forms.GroupBox
        Me.lvwHistory = New System.Windows.Forms.ListView
        Me.ctmHistoryList = New System.Windows.Forms.ContextMenu
        Me.ctmHistoryListHelp = New System.Windows.Forms.MenuItem
        Me.lblEntries = New System.Windows.Forms.Label
        Me.txtEntryCount = New System.Windows.Forms.TextBox
        Me.lblEntryCount = New System.Windows.Forms.Label
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpFileName = New System.Windows.Forms.StatusBarPanel
        Me.sbpFileID = New System.Windows.Forms.StatusBarPanel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrSecond = New System.Windows.Forms.Timer(Me.components)
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.sbpFileLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gbUneditableInformation.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbAdditionalInformation.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gbApplicationInformation.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gbHistoryInformation.SuspendLayout()
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpFileID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDuration
        '
        Me.lblDuration.ContextMenu = Me.ctmHelpOnly
        Me.lblDuration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.Location = New System.Drawing.Point(16, 24)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(104, 20)
        Me.lblDuration.TabIndex = 4
        Me.lblDuration.Text = "Duration"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'lblModified
        '
        Me.lblModified.ContextMenu = Me.ctmHelpOnly
        Me.lblModified.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModified.Location = New System.Drawing.Point(16, 48)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.Size = New System.Drawing.Size(104, 20)
        Me.lblModified.TabIndex = 5
        Me.lblModified.Text = "Modified"
        Me.lblModified.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlayed
        '
        Me.lblPlayed.ContextMenu = Me.ctmHelpOnly
        Me.lblPlayed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayed.Location = New System.Drawing.Point(8, 48)
        Me.lblPlayed.Name = "lblPlayed"
        Me.lblPlayed.Size = New System.Drawing.Size(112, 20)
        Me.lblPlayed.TabIndex = 6
        Me.lblPlayed.Text = "Played"
        Me.lblPlayed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlayedAsSample
        '
        Me.lblPlayedAsSample.ContextMenu = Me.ctmHelpOnly
        Me.lblPlayedAsSample.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayedAsSample.Location = New System.Drawing.Point(8, 72)
        Me.lblPlayedAsSample.Name = "lblPlayedAsSample"
        Me.lblPlayedAsSample.Size = New System.Drawing.Size(112, 20)
        Me.lblPlayedAsSample.TabIndex = 7
        Me.lblPlayedAsSample.Text = "Played as Sample"
        Me.lblPlayedAsSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRating
        '
        Me.lblRating.ContextMenu = Me.ctmHelpOnly
        Me.lblRating.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRating.Location = New System.Drawing.Point(8, 48)
        Me.lblRating.Name = "lblRating"
        Me.lblRating.Size = New System.Drawing.Size(112, 20)
        Me.lblRating.TabIndex = 8
        Me.lblRating.Text = "Rating"
        Me.lblRating.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoaded
        '
        Me.lblLoaded.ContextMenu = Me.ctmHelpOnly
        Me.lblLoaded.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoaded.Location = New System.Drawing.Point(8, 96)
        Me.lblLoaded.Name = "lblLoaded"
        Me.lblLoaded.Size = New System.Drawing.Size(112, 20)
        Me.lblLoaded.TabIndex = 9
        Me.lblLoaded.Text = "Loaded"
        Me.lblLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNotes
        '
        Me.lblNotes.ContextMenu = Me.ctmHelpOnly
        Me.lblNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(8, 80)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(112, 20)
        Me.lblNotes.TabIndex = 13
        Me.lblNotes.Text = "Notes"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDuration
        '
        Me.txtDuration.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtDuration.ContextMenu = Me.ctmHelpOnly
        Me.txtDuration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuration.Location = New System.Drawing.Point(128, 24)
        Me.txtDuration.Name = "txtDuration"
        Me.txtDuration.Size = New System.Drawing.Size(168, 20)
        Me.txtDuration.TabIndex = 15
        Me.txtDuration.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtDuration, "Duration (in MS)")
        '
        'txtModified
        '
        Me.txtModified.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtModified.ContextMenu = Me.ctmHelpOnly
        Me.txtModified.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModified.Location = New System.Drawing.Point(128, 48)
        Me.txtModified.Name = "txtModified"
        Me.txtModified.Size = New System.Drawing.Size(336, 20)
        Me.txtModified.TabIndex = 16
        Me.txtModified.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtModified, "Modified date/time of media file")
        '
        'txtPlayed
        '
        Me.txtPlayed.ContextMenu = Me.ctmHelpOnly
        Me.txtPlayed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayed.Location = New System.Drawing.Point(128, 48)
        Me.txtPlayed.Name = "txtPlayed"
        Me.txtPlayed.Size = New System.Drawing.Size(336, 20)
        Me.txtPlayed.TabIndex = 17
        Me.txtPlayed.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtPlayed, "Amount of times media has played in a Player")
        '
        'txtPlayedAsSample
        '
        Me.txtPlayedAsSample.ContextMenu = Me.ctmHelpOnly
        Me.txtPlayedAsSample.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayedAsSample.Location = New System.Drawing.Point(128, 72)
        Me.txtPlayedAsSample.Name = "txtPlayedAsSample"
        Me.txtPlayedAsSample.Size = New System.Drawing.Size(336, 20)
        Me.txtPlayedAsSample.TabIndex = 18
        Me.txtPlayedAsSample.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtPlayedAsSample, "Amount of times media has played in a Sample Player")
        '
        'txtLoaded
        '
        Me.txtLoaded.ContextMenu = Me.ctmHelpOnly
        Me.txtLoaded.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoaded.Location = New System.Drawing.Point(128, 96)
        Me.txtLoaded.Name = "txtLoaded"
        Me.txtLoaded.Size = New System.Drawing.Size(336, 20)
        Me.txtLoaded.TabIndex = 19
        Me.txtLoaded.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtLoaded, "Amount of times media has been loaded into a Player")
        '
        'cmbRating
        '
        Me.cmbRating.ContextMenu = Me.ctmHelpOnly
        Me.cmbRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRating.Location = New System.Drawing.Point(128, 48)
        Me.cmbRating.Name = "cmbRating"
        Me.cmbRating.Size = New System.Drawing.Size(336, 22)
        Me.cmbRating.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cmbRating, "Media rating from database")
        '
        'txtNotes
        '
        Me.txtNotes.ContextMenu = Me.ctmHelpOnly
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(128, 80)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(336, 72)
        Me.txtNotes.TabIndex = 24
        Me.txtNotes.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtNotes, "Notes from database")
        '
        'chkEditAdditional
        '
        Me.chkEditAdditional.ContextMenu = Me.ctmHelpOnly
        Me.chkEditAdditional.Location = New System.Drawing.Point(128, 16)
        Me.chkEditAdditional.Name = "chkEditAdditional"
        Me.chkEditAdditional.Size = New System.Drawing.Size(336, 24)
        Me.chkEditAdditional.TabIndex = 25
        Me.chkEditAdditional.Text = "Edit additional information"
        '
        'chkEditApplication
        '
        Me.chkEditApplication.ContextMenu = Me.ctmHelpOnly
        Me.chkEditApplication.Location = New System.Drawing.Point(128, 16)
        Me.chkEditApplication.Name = "chkEditApplication"
        Me.chkEditApplication.Size = New System.Drawing.Size(336, 24)
        Me.chkEditApplication.TabIndex = 26
        Me.chkEditApplication.Text = "Edit application-generated information"
        '
        'sb2
        '
        Me.sb2.ContextMenu = Me.ctmsb1and2
        Me.sb2.Location = New System.Drawing.Point(0, 400)
        Me.sb2.Name = "sb2"
        Me.sb2.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFileLocation})
        Me.sb2.ShowPanels = True
        Me.sb2.Size = New System.Drawing.Size(520, 22)
        Me.sb2.SizingGrip = False
        Me.sb2.TabIndex = 31
        '
        'ctmsb1and2
        '
        Me.ctmsb1and2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1and2ClearAllFiles, Me.ctmsb1and2AddFileManually, Me.MenuItem3, Me.ctmsb1and2Help})
        '
        'ctmsb1and2ClearAllFiles
        '
        Me.ctmsb1and2ClearAllFiles.Index = 0
        Me.ctmsb1and2ClearAllFiles.Text = "Clear all files"
        '
        'ctmsb1and2AddFileManually
        '
        Me.ctmsb1and2AddFileManually.Index = 1
        Me.ctmsb1and2AddFileManually.Text = "Add file manually ..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'ctmsb1and2Help
        '
        Me.ctmsb1and2Help.Index = 3
        Me.ctmsb1and2Help.Text = "Show help on this"
        '
        'sbpFileLocation
        '
        Me.sbpFileLocation.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpFileLocation.Icon = CType(resources.GetObject("sbpFileLocation.Icon"), System.Drawing.Icon)
        Me.sbpFileLocation.ToolTipText = "File location"
        Me.sbpFileLocation.Width = 520
        '
        'tb1
        '
        Me.tb1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbPrevious, Me.tbbNext, Me.ToolBarButton1, Me.tbbSave})
        Me.tb1.ContextMenu = Me.ctmtb1
        Me.tb1.DropDownArrows = True
        Me.tb1.ImageList = Me.ImageList1
        Me.tb1.Location = New System.Drawing.Point(0, 0)
        Me.tb1.Name = "tb1"
        Me.tb1.ShowToolTips = True
        Me.tb1.Size = New System.Drawing.Size(520, 43)
        Me.tb1.TabIndex = 32
        Me.tb1.Wrappable = False
        '
        'tbbPrevious
        '
        Me.tbbPrevious.ImageIndex = 0
        Me.tbbPrevious.Text = "Previous"
        '
        'tbbNext
        '
        Me.tbbNext.ImageIndex = 1
        Me.tbbNext.Text = "Next"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbSave
        '
        Me.tbbSave.ImageIndex = 2
        Me.tbbSave.Text = "Save"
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
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabMain
        '
        Me.tabMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabMain.ContextMenu = Me.ctmHelpOnly
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.ImageList = Me.ImageList1
        Me.tabMain.Location = New System.Drawing.Point(8, 56)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(504, 320)
        Me.tabMain.TabIndex = 33
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbUneditableInformation)
        Me.TabPage1.ImageIndex = 6
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(496, 290)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Uneditable"
        '
        'gbUneditableInformation
        '
        Me.gbUneditableInformation.BackColor = System.Drawing.SystemColors.Control
        Me.gbUneditableInformation.ContextMenu = Me.ctmHelpOnly
        Me.gbUneditableInformation.Controls.Add(Me.txtIntroEndConv)
        Me.gbUneditableInformation.Controls.Add(Me.txtEndCueConv)
        Me.gbUneditableInformation.Controls.Add(Me.txtStartCueConv)
        Me.gbUneditableInformation.Controls.Add(Me.txtDurationConv)
        Me.gbUneditableInformation.Controls.Add(Me.lblEndCue)
        Me.gbUneditableInformation.Controls.Add(Me.txtEndCue)
        Me.gbUneditableInformation.Controls.Add(Me.txtIntroEnd)
        Me.gbUneditableInformation.Controls.Add(Me.lblIntroEnd)
        Me.gbUneditableInformation.Controls.Add(Me.lblStartCue)
        Me.gbUneditableInformation.Controls.Add(Me.txtStartCue)
        Me.gbUneditableInformation.Controls.Add(Me.txtPosition)
        Me.gbUneditableInformation.Controls.Add(Me.lblPositionInDB)
        Me.gbUneditableInformation.Controls.Add(Me.lblModified)
        Me.gbUneditableInformation.Controls.Add(Me.txtModified)
        Me.gbUneditableInformation.Controls.Add(Me.lblDuration)
        Me.gbUneditableInformation.Controls.Add(Me.txtDuration)
        Me.gbUneditableInformation.Location = New System.Drawing.Point(8, 8)
        Me.gbUneditableInformation.Name = "gbUneditableInformation"
        Me.gbUneditableInformation.Size = New System.Drawing.Size(480, 272)
        Me.gbUneditableInformation.TabIndex = 0
        Me.gbUneditableInformation.TabStop = False
        Me.gbUneditableInformation.Text = "Uneditable information"
        '
        'txtIntroEndConv
        '
        Me.txtIntroEndConv.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtIntroEndConv.ContextMenu = Me.ctmHelpOnly
        Me.txtIntroEndConv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntroEndConv.Location = New System.Drawing.Point(296, 144)
        Me.txtIntroEndConv.Name = "txtIntroEndConv"
        Me.txtIntroEndConv.Size = New System.Drawing.Size(168, 20)
        Me.txtIntroEndConv.TabIndex = 33
        Me.txtIntroEndConv.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtIntroEndConv, "Converted intro end time")
        '
        'txtEndCueConv
        '
        Me.txtEndCueConv.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtEndCueConv.ContextMenu = Me.ctmHelpOnly
        Me.txtEndCueConv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndCueConv.Location = New System.Drawing.Point(296, 120)
        Me.txtEndCueConv.Name = "txtEndCueConv"
        Me.txtEndCueConv.Size = New System.Drawing.Size(168, 20)
        Me.txtEndCueConv.TabIndex = 32
        Me.txtEndCueConv.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtEndCueConv, "Converted end cue time")
        '
        'txtStartCueConv
        '
        Me.txtStartCueConv.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtStartCueConv.ContextMenu = Me.ctmHelpOnly
        Me.txtStartCueConv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartCueConv.Location = New System.Drawing.Point(296, 96)
        Me.txtStartCueConv.Name = "txtStartCueConv"
        Me.txtStartCueConv.Size = New System.Drawing.Size(168, 20)
        Me.txtStartCueConv.TabIndex = 31
        Me.txtStartCueConv.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtStartCueConv, "Converted start cue time")
        '
        'txtDurationConv
        '
        Me.txtDurationConv.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtDurationConv.ContextMenu = Me.ctmHelpOnly
        Me.txtDurationConv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurationConv.Location = New System.Drawing.Point(296, 24)
        Me.txtDurationConv.Name = "txtDurationConv"
        Me.txtDurationConv.Size = New System.Drawing.Size(168, 20)
        Me.txtDurationConv.TabIndex = 30
        Me.txtDurationConv.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtDurationConv, "Converted duration")
        '
        'lblEndCue
        '
        Me.lblEndCue.ContextMenu = Me.ctmHelpOnly
        Me.lblEndCue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndCue.Location = New System.Drawing.Point(8, 120)
        Me.lblEndCue.Name = "lblEndCue"
        Me.lblEndCue.Size = New System.Drawing.Size(112, 20)
        Me.lblEndCue.TabIndex = 25
        Me.lblEndCue.Text = "End cue"
        Me.lblEndCue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndCue
        '
        Me.txtEndCue.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtEndCue.ContextMenu = Me.ctmHelpOnly
        Me.txtEndCue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndCue.Location = New System.Drawing.Point(128, 120)
        Me.txtEndCue.Name = "txtEndCue"
        Me.txtEndCue.Size = New System.Drawing.Size(168, 20)
        Me.txtEndCue.TabIndex = 28
        Me.txtEndCue.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtEndCue, "End cue time from (from end of media, in MS)")
        '
        'txtIntroEnd
        '
        Me.txtIntroEnd.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtIntroEnd.ContextMenu = Me.ctmHelpOnly
        Me.txtIntroEnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntroEnd.Location = New System.Drawing.Point(128, 144)
        Me.txtIntroEnd.Name = "txtIntroEnd"
        Me.txtIntroEnd.Size = New System.Drawing.Size(168, 20)
        Me.txtIntroEnd.TabIndex = 29
        Me.txtIntroEnd.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtIntroEnd, "Intro end time from (in MS)")
        '
        'lblIntroEnd
        '
        Me.lblIntroEnd.ContextMenu = Me.ctmHelpOnly
        Me.lblIntroEnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntroEnd.Location = New System.Drawing.Point(8, 144)
        Me.lblIntroEnd.Name = "lblIntroEnd"
        Me.lblIntroEnd.Size = New System.Drawing.Size(112, 20)
        Me.lblIntroEnd.TabIndex = 26
        Me.lblIntroEnd.Text = "Intro end"
        Me.lblIntroEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStartCue
        '
        Me.lblStartCue.ContextMenu = Me.ctmHelpOnly
        Me.lblStartCue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartCue.Location = New System.Drawing.Point(8, 96)
        Me.lblStartCue.Name = "lblStartCue"
        Me.lblStartCue.Size = New System.Drawing.Size(112, 20)
        Me.lblStartCue.TabIndex = 24
        Me.lblStartCue.Text = "Start cue"
        Me.lblStartCue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartCue
        '
        Me.txtStartCue.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtStartCue.ContextMenu = Me.ctmHelpOnly
        Me.txtStartCue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartCue.Location = New System.Drawing.Point(128, 96)
        Me.txtStartCue.Name = "txtStartCue"
        Me.txtStartCue.Size = New System.Drawing.Size(168, 20)
        Me.txtStartCue.TabIndex = 27
        Me.txtStartCue.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtStartCue, "Start cue time (in MS)")
        '
        'txtPosition
        '
        Me.txtPosition.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtPosition.ContextMenu = Me.ctmHelpOnly
        Me.txtPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosition.Location = New System.Drawing.Point(128, 72)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(336, 20)
        Me.txtPosition.TabIndex = 18
        Me.txtPosition.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtPosition, "Database position / total database records")
        '
        'lblPositionInDB
        '
        Me.lblPositionInDB.ContextMenu = Me.ctmHelpOnly
        Me.lblPositionInDB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositionInDB.Location = New System.Drawing.Point(16, 72)
        Me.lblPositionInDB.Name = "lblPositionInDB"
        Me.lblPositionInDB.Size = New System.Drawing.Size(104, 20)
        Me.lblPositionInDB.TabIndex = 17
        Me.lblPositionInDB.Text = "Position in DB"
        Me.lblPositionInDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbAdditionalInformation)
        Me.TabPage2.ImageIndex = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(496, 290)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Additional"
        '
        'gbAdditionalInformation
        '
        Me.gbAdditionalInformation.ContextMenu = Me.ctmHelpOnly
        Me.gbAdditionalInformation.Controls.Add(Me.txtNotes)
        Me.gbAdditionalInformation.Controls.Add(Me.lblNotes)
        Me.gbAdditionalInformation.Controls.Add(Me.cmbRating)
        Me.gbAdditionalInformation.Controls.Add(Me.chkEditAdditional)
        Me.gbAdditionalInformation.Controls.Add(Me.lblRating)
        Me.gbAdditionalInformation.Location = New System.Drawing.Point(8, 8)
        Me.gbAdditionalInformation.Name = "gbAdditionalInformation"
        Me.gbAdditionalInformation.Size = New System.Drawing.Size(480, 272)
        Me.gbAdditionalInformation.TabIndex = 0
        Me.gbAdditionalInformation.TabStop = False
        Me.gbAdditionalInformation.Text = "Additional information"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbApplicationInformation)
        Me.TabPage3.ImageIndex = 4
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(496, 290)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Application"
        '
        'gbApplicationInformation
        '
        Me.gbApplicationInformation.ContextMenu = Me.ctmHelpOnly
        Me.gbApplicationInformation.Controls.Add(Me.chkEditApplication)
        Me.gbApplicationInformation.Controls.Add(Me.lblPlayed)
        Me.gbApplicationInformation.Controls.Add(Me.txtLoaded)
        Me.gbApplicationInformation.Controls.Add(Me.txtPlayed)
        Me.gbApplicationInformation.Controls.Add(Me.txtPlayedAsSample)
        Me.gbApplicationInformation.Controls.Add(Me.lblPlayedAsSample)
        Me.gbApplicationInformation.Controls.Add(Me.lblLoaded)
        Me.gbApplicationInformation.Location = New System.Drawing.Point(8, 8)
        Me.gbApplicationInformation.Name = "gbApplicationInformation"
        Me.gbApplicationInformation.Size = New System.Drawing.Size(480, 272)
        Me.gbApplicationInformation.TabIndex = 0
        Me.gbApplicationInformation.TabStop = False
        Me.gbApplicationInformation.Text = "Application information"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbHistoryInformation)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(496, 290)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "History"
        '
        'gbHistoryInformation
        '
        Me.gbHistoryInformation.ContextMenu = Me.ctmHelpOnly
        Me.gbHistoryInformation.Controls.Add(Me.lvwHistory)
        Me.gbHistoryInformation.Controls.Add(Me.lblEntries)
        Me.gbHistoryInformation.Controls.Add(Me.txtEntryCount)
        Me.gbHistoryInformation.Controls.Add(Me.lblEntryCount)
        Me.gbHistoryInformation.Location = New System.Drawing.Point(8, 8)
        Me.gbHistoryInformation.Name = "gbHistoryInformation"
        Me.gbHistoryInformation.Size = New System.Drawing.Size(480, 272)
        Me.gbHistoryInformation.TabIndex = 34
        Me.gbHistoryInformation.TabStop = False
        Me.gbHistoryInformation.Text = "History information"
        '
        'lvwHistory
        '
        Me.lvwHistory.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lvwHistory.ContextMenu = Me.ctmHistoryList
        Me.lvwHistory.Location = New System.Drawing.Point(128, 48)
        Me.lvwHistory.Name = "lvwHistory"
        Me.lvwHistory.Size = New System.Drawing.Size(336, 216)
        Me.lvwHistory.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.lvwHistory, "History entry list for this media file")
        '
        'ctmHistoryList
        '
        Me.ctmHistoryList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHistoryListHelp})
        '
        'ctmHistoryListHelp
        '
        Me.ctmHistoryListHelp.Index = 0
        Me.ctmHistoryListHelp.Text = "Show help on this"
        '
        'lblEntries
        '
        Me.lblEntries.ContextMenu = Me.ctmHelpOnly
        Me.lblEntries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntries.Location = New System.Drawing.Point(8, 48)
        Me.lblEntries.Name = "lblEntries"
        Me.lblEntries.Size = New System.Drawing.Size(112, 20)
        Me.lblEntries.TabIndex = 33
        Me.lblEntries.Text = "Entries"
        Me.lblEntries.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEntryCount
        '
        Me.txtEntryCount.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtEntryCount.ContextMenu = Me.ctmHelpOnly
        Me.txtEntryCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntryCount.Location = New System.Drawing.Point(128, 24)
        Me.txtEntryCount.Name = "txtEntryCount"
        Me.txtEntryCount.Size = New System.Drawing.Size(336, 20)
        Me.txtEntryCount.TabIndex = 31
        Me.txtEntryCount.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtEntryCount, "Number of History entries")
        '
        'lblEntryCount
        '
        Me.lblEntryCount.ContextMenu = Me.ctmHelpOnly
        Me.lblEntryCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntryCount.Location = New System.Drawing.Point(8, 24)
        Me.lblEntryCount.Name = "lblEntryCount"
        Me.lblEntryCount.Size = New System.Drawing.Size(112, 20)
        Me.lblEntryCount.TabIndex = 30
        Me.lblEntryCount.Text = "Entry count"
        Me.lblEntryCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1and2
        Me.sb1.Location = New System.Drawing.Point(0, 378)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFileName, Me.sbpFileID})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(520, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 34
        '
        'sbpFileName
        '
        Me.sbpFileName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpFileName.Icon = CType(resources.GetObject("sbpFileName.Icon"), System.Drawing.Icon)
        Me.sbpFileName.ToolTipText = "File name"
        Me.sbpFileName.Width = 489
        '
        'sbpFileID
        '
        Me.sbpFileID.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpFileID.Icon = CType(resources.GetObject("sbpFileID.Icon"), System.Drawing.Icon)
        Me.sbpFileID.Width = 31
        '
        'tmrSecond
        '
        Me.tmrSecond.Interval = 1000
        '
        'frmMediaInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 422)
        Me.ContextMenu = Me.ctmHelpOnly
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.sb2)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMediaInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Media information"
        CType(Me.sbpFileLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gbUneditableInformation.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.gbAdditionalInformation.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.gbApplicationInformation.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.gbHistoryInformation.ResumeLayout(False)
        CType(Me.sbpFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpFileID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
