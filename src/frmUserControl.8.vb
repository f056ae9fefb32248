Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Threading
Imports System.Configuration
Imports System.Windows.Forms

Imports System.Messaging
Imports System.Drawing.Printing

Partial Public Class frmUserControl
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Me.chkSamplePlayersFontSize.Size = New System.Drawing.Size(208, 24)
		Me.chkSamplePlayersFontSize.TabIndex = 11
		Me.chkSamplePlayersFontSize.Text = "change the size and style of text"
		Me.chkSamplePlayersClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersClose.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplePlayersClose.Name = "chkSamplePlayersClose"
		Me.chkSamplePlayersClose.Size = New System.Drawing.Size(176, 24)
		Me.chkSamplePlayersClose.TabIndex = 13
		Me.chkSamplePlayersClose.Text = "close existing Sample Players"
		Me.chkSamplePlayersNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersNew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersNew.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayersNew.Name = "chkSamplePlayersNew"
		Me.chkSamplePlayersNew.Size = New System.Drawing.Size(160, 24)
		Me.chkSamplePlayersNew.TabIndex = 12
		Me.chkSamplePlayersNew.Text = "open new Sample Players"
		Me.chkSamplePlayersResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersResize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersResize.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayersResize.Name = "chkSamplePlayersResize"
		Me.chkSamplePlayersResize.Size = New System.Drawing.Size(376, 24)
		Me.chkSamplePlayersResize.TabIndex = 16
		Me.chkSamplePlayersResize.Text = "resize the Sample Player windows (including maximize and minimize)"
		Me.chkSamplePlayersCreateCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersCreateCopy.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersCreateCopy.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayersCreateCopy.Name = "chkSamplePlayersCreateCopy"
		Me.chkSamplePlayersCreateCopy.Size = New System.Drawing.Size(240, 24)
		Me.chkSamplePlayersCreateCopy.TabIndex = 38
		Me.chkSamplePlayersCreateCopy.Text = "create a copy of a Sample Player"
		Me.TabPage15.Controls.Add(Me.GroupBox7)
		Me.TabPage15.ImageIndex = 18
		Me.TabPage15.Location = New System.Drawing.Point(4, 26)
		Me.TabPage15.Name = "TabPage15"
		Me.TabPage15.Size = New System.Drawing.Size(648, 370)
		Me.TabPage15.TabIndex = 5
		Me.TabPage15.Text = "Keyboard control"
		Me.GroupBox7.Controls.Add(Me.chkSamplePlayerChangeSampleIDKeys)
		Me.GroupBox7.Controls.Add(Me.chkSamplePlayerChangeColumnIDKeys)
		Me.GroupBox7.Controls.Add(Me.chkSamplePlayersColumnSelection)
		Me.GroupBox7.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox7.TabIndex = 43
		Me.GroupBox7.TabStop = False
		Me.GroupBox7.Text = "Keyboard control"
		Me.chkSamplePlayerChangeSampleIDKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerChangeSampleIDKeys.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerChangeSampleIDKeys.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplePlayerChangeSampleIDKeys.Name = "chkSamplePlayerChangeSampleIDKeys"
		Me.chkSamplePlayerChangeSampleIDKeys.Size = New System.Drawing.Size(208, 24)
		Me.chkSamplePlayerChangeSampleIDKeys.TabIndex = 22
		Me.chkSamplePlayerChangeSampleIDKeys.Text = "change Sample ID key assignments"
		Me.chkSamplePlayerChangeColumnIDKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerChangeColumnIDKeys.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerChangeColumnIDKeys.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayerChangeColumnIDKeys.Name = "chkSamplePlayerChangeColumnIDKeys"
		Me.chkSamplePlayerChangeColumnIDKeys.Size = New System.Drawing.Size(208, 24)
		Me.chkSamplePlayerChangeColumnIDKeys.TabIndex = 23
		Me.chkSamplePlayerChangeColumnIDKeys.Text = "change Column ID key assignments"
		Me.chkSamplePlayersColumnSelection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersColumnSelection.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersColumnSelection.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplePlayersColumnSelection.Name = "chkSamplePlayersColumnSelection"
		Me.chkSamplePlayersColumnSelection.Size = New System.Drawing.Size(160, 24)
		Me.chkSamplePlayersColumnSelection.TabIndex = 32
		Me.chkSamplePlayersColumnSelection.Text = "change column selection"
		Me.TabPage16.Controls.Add(Me.GroupBox8)
		Me.TabPage16.ImageIndex = 16
		Me.TabPage16.Location = New System.Drawing.Point(4, 26)
		Me.TabPage16.Name = "TabPage16"
		Me.TabPage16.Size = New System.Drawing.Size(648, 370)
		Me.TabPage16.TabIndex = 6
		Me.TabPage16.Text = "Display & settings"
		Me.GroupBox8.Controls.Add(Me.chkSamplePlayersVUMeters)
		Me.GroupBox8.Controls.Add(Me.chkSamplePlayersProgressText)
		Me.GroupBox8.Controls.Add(Me.chkSamplePlayersDefaultName)
		Me.GroupBox8.Controls.Add(Me.chkSamplesSettingsTab)
		Me.GroupBox8.Controls.Add(Me.chkSamplePlayersChangeDurationMode)
		Me.GroupBox8.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox8.TabIndex = 44
		Me.GroupBox8.TabStop = False
		Me.GroupBox8.Text = "Display and settings"
		Me.chkSamplePlayersVUMeters.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersVUMeters.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersVUMeters.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayersVUMeters.Name = "chkSamplePlayersVUMeters"
		Me.chkSamplePlayersVUMeters.Size = New System.Drawing.Size(184, 24)
		Me.chkSamplePlayersVUMeters.TabIndex = 39
		Me.chkSamplePlayersVUMeters.Text = "show/hide VU meters"
		Me.chkSamplePlayersProgressText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersProgressText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersProgressText.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayersProgressText.Name = "chkSamplePlayersProgressText"
		Me.chkSamplePlayersProgressText.Size = New System.Drawing.Size(184, 24)
		Me.chkSamplePlayersProgressText.TabIndex = 38
		Me.chkSamplePlayersProgressText.Text = "change progress text mode"
		Me.chkSamplePlayersDefaultName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersDefaultName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersDefaultName.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplePlayersDefaultName.Name = "chkSamplePlayersDefaultName"
		Me.chkSamplePlayersDefaultName.Size = New System.Drawing.Size(200, 24)
		Me.chkSamplePlayersDefaultName.TabIndex = 37
		Me.chkSamplePlayersDefaultName.Text = "change default name of Sample's"
		Me.chkSamplesSettingsTab.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplesSettingsTab.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplesSettingsTab.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplesSettingsTab.Name = "chkSamplesSettingsTab"
		Me.chkSamplesSettingsTab.Size = New System.Drawing.Size(152, 24)
		Me.chkSamplesSettingsTab.TabIndex = 30
		Me.chkSamplesSettingsTab.Text = "access the Settings tab"
		Me.chkSamplePlayersChangeDurationMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersChangeDurationMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersChangeDurationMode.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayersChangeDurationMode.Name = "chkSamplePlayersChangeDurationMode"
		Me.chkSamplePlayersChangeDurationMode.Size = New System.Drawing.Size(184, 24)
		Me.chkSamplePlayersChangeDurationMode.TabIndex = 36
		Me.chkSamplePlayersChangeDurationMode.Text = "change duration display mode"
		Me.TabPage11.Controls.Add(Me.GroupBox6)
		Me.TabPage11.ImageIndex = 6
		Me.TabPage11.Location = New System.Drawing.Point(4, 26)
		Me.TabPage11.Name = "TabPage11"
		Me.TabPage11.Size = New System.Drawing.Size(648, 370)
		Me.TabPage11.TabIndex = 1
		Me.TabPage11.Text = "Media control"
		Me.GroupBox6.Controls.Add(Me.chkSamplesPlayMode)
		Me.GroupBox6.Controls.Add(Me.chkSamplesStop)
		Me.GroupBox6.Controls.Add(Me.chkSamplePlayerPlaySamples)
		Me.GroupBox6.Controls.Add(Me.chkSamplePlayersLocateMissingMedia)
		Me.GroupBox6.Controls.Add(Me.chkSamplePlayerChangeOutPutDevice)
		Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox6.TabIndex = 42
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "Media control"
		Me.chkSamplesPlayMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplesPlayMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplesPlayMode.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplesPlayMode.Name = "chkSamplesPlayMode"
		Me.chkSamplesPlayMode.Size = New System.Drawing.Size(152, 24)
		Me.chkSamplesPlayMode.TabIndex = 29
		Me.chkSamplesPlayMode.Text = "change the Play Mode"
		Me.chkSamplesStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplesStop.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplesStop.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplesStop.Name = "chkSamplesStop"
		Me.chkSamplesStop.Size = New System.Drawing.Size(184, 24)
		Me.chkSamplesStop.TabIndex = 27
		Me.chkSamplesStop.Text = "stop Samples from playing"
		Me.chkSamplePlayerPlaySamples.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerPlaySamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerPlaySamples.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayerPlaySamples.Name = "chkSamplePlayerPlaySamples"
		Me.chkSamplePlayerPlaySamples.Size = New System.Drawing.Size(200, 24)
		Me.chkSamplePlayerPlaySamples.TabIndex = 24
		Me.chkSamplePlayerPlaySamples.Text = "play Samples from a Sample Bank"
		Me.chkSamplePlayersLocateMissingMedia.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersLocateMissingMedia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersLocateMissingMedia.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayersLocateMissingMedia.Name = "chkSamplePlayersLocateMissingMedia"
		Me.chkSamplePlayersLocateMissingMedia.Size = New System.Drawing.Size(136, 24)
		Me.chkSamplePlayersLocateMissingMedia.TabIndex = 38
		Me.chkSamplePlayersLocateMissingMedia.Text = "locate missing media"
		Me.chkSamplePlayerChangeOutPutDevice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerChangeOutPutDevice.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerChangeOutPutDevice.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayerChangeOutPutDevice.Name = "chkSamplePlayerChangeOutPutDevice"
		Me.chkSamplePlayerChangeOutPutDevice.Size = New System.Drawing.Size(168, 24)
		Me.chkSamplePlayerChangeOutPutDevice.TabIndex = 20
		Me.chkSamplePlayerChangeOutPutDevice.Text = "change the output device"
		Me.TabPage12.Controls.Add(Me.GroupBox34)
		Me.TabPage12.ImageIndex = 17
		Me.TabPage12.Location = New System.Drawing.Point(4, 26)
		Me.TabPage12.Name = "TabPage12"
		Me.TabPage12.Size = New System.Drawing.Size(648, 370)
		Me.TabPage12.TabIndex = 2
		Me.TabPage12.Text = "Tool bar"
		Me.GroupBox34.Controls.Add(Me.chkSamplePlayerTBWrap)
		Me.GroupBox34.Controls.Add(Me.chkSamplePlayerTBHide)
		Me.GroupBox34.Controls.Add(Me.chkSamplePlayerTBText)
		Me.GroupBox34.Controls.Add(Me.chkSamplePlayerTBButtons)
		Me.GroupBox34.Controls.Add(Me.chkSamplePlayerTBKeys)
		Me.GroupBox34.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox34.Name = "GroupBox34"
		Me.GroupBox34.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox34.TabIndex = 62
		Me.GroupBox34.TabStop = False
		Me.GroupBox34.Text = "Tool bar"
		Me.chkSamplePlayerTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerTBWrap.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayerTBWrap.Name = "chkSamplePlayerTBWrap"
		Me.chkSamplePlayerTBWrap.Size = New System.Drawing.Size(248, 24)
		Me.chkSamplePlayerTBWrap.TabIndex = 61
		Me.chkSamplePlayerTBWrap.Text = "change tool bar wrappable status"
		Me.chkSamplePlayerTBHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerTBHide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerTBHide.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplePlayerTBHide.Name = "chkSamplePlayerTBHide"
		Me.chkSamplePlayerTBHide.Size = New System.Drawing.Size(248, 24)
		Me.chkSamplePlayerTBHide.TabIndex = 60
		Me.chkSamplePlayerTBHide.Text = "show/hide tool bar"
		Me.chkSamplePlayerTBText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerTBText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerTBText.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayerTBText.Name = "chkSamplePlayerTBText"
		Me.chkSamplePlayerTBText.Size = New System.Drawing.Size(248, 24)
		Me.chkSamplePlayerTBText.TabIndex = 59
		Me.chkSamplePlayerTBText.Text = "change tool bar button text modes"
		Me.chkSamplePlayerTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerTBButtons.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayerTBButtons.Name = "chkSamplePlayerTBButtons"
		Me.chkSamplePlayerTBButtons.Size = New System.Drawing.Size(248, 24)
		Me.chkSamplePlayerTBButtons.TabIndex = 58
		Me.chkSamplePlayerTBButtons.Text = "show/hide tool bar buttons"
		Me.chkSamplePlayerTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerTBKeys.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplePlayerTBKeys.Name = "chkSamplePlayerTBKeys"
		Me.chkSamplePlayerTBKeys.Size = New System.Drawing.Size(248, 24)
		Me.chkSamplePlayerTBKeys.TabIndex = 57
		Me.chkSamplePlayerTBKeys.Text = "change tool bar keyboard assignments"
		Me.TabPage13.Controls.Add(Me.GroupBox5)
		Me.TabPage13.ImageIndex = 19
		Me.TabPage13.Location = New System.Drawing.Point(4, 26)
		Me.TabPage13.Name = "TabPage13"
		Me.TabPage13.Size = New System.Drawing.Size(648, 370)
		Me.TabPage13.TabIndex = 3
		Me.TabPage13.Text = "Sample Banks"
		Me.GroupBox5.Controls.Add(Me.chkSamplePlayerRemoveBank)
		Me.GroupBox5.Controls.Add(Me.chkSamplePlayerAddBank)
		Me.GroupBox5.Controls.Add(Me.chkSamplesChangeBank)
		Me.GroupBox5.Controls.Add(Me.chkSamplePlayerRenameBank)
		Me.GroupBox5.Controls.Add(Me.chkSamplePlayerChangeBankSize)
		Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox5.TabIndex = 41
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "Sample Banks"
		Me.chkSamplePlayerRemoveBank.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerRemoveBank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerRemoveBank.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplePlayerRemoveBank.Name = "chkSamplePlayerRemoveBank"
		Me.chkSamplePlayerRemoveBank.Size = New System.Drawing.Size(144, 24)
		Me.chkSamplePlayerRemoveBank.TabIndex = 18
		Me.chkSamplePlayerRemoveBank.Text = "remove Sample Banks"
		Me.chkSamplePlayerAddBank.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerAddBank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerAddBank.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayerAddBank.Name = "chkSamplePlayerAddBank"
		Me.chkSamplePlayerAddBank.Size = New System.Drawing.Size(136, 24)
		Me.chkSamplePlayerAddBank.TabIndex = 17
		Me.chkSamplePlayerAddBank.Text = "add a Sample Bank"
		Me.chkSamplesChangeBank.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplesChangeBank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplesChangeBank.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplesChangeBank.Name = "chkSamplesChangeBank"
		Me.chkSamplesChangeBank.Size = New System.Drawing.Size(288, 24)
		Me.chkSamplesChangeBank.TabIndex = 28
		Me.chkSamplesChangeBank.Text = "change the currently displayed Sample Bank"
		Me.chkSamplePlayerRenameBank.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerRenameBank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerRenameBank.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplePlayerRenameBank.Name = "chkSamplePlayerRenameBank"
		Me.chkSamplePlayerRenameBank.Size = New System.Drawing.Size(144, 24)
		Me.chkSamplePlayerRenameBank.TabIndex = 19
		Me.chkSamplePlayerRenameBank.Text = "rename a Sample Bank"
		Me.chkSamplePlayerChangeBankSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerChangeBankSize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerChangeBankSize.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayerChangeBankSize.Name = "chkSamplePlayerChangeBankSize"
		Me.chkSamplePlayerChangeBankSize.Size = New System.Drawing.Size(200, 24)
		Me.chkSamplePlayerChangeBankSize.TabIndex = 21
		Me.chkSamplePlayerChangeBankSize.Text = "change the size of a Sample Bank"
		Me.TabPage14.Controls.Add(Me.GroupBox4)
		Me.TabPage14.ImageIndex = 26
		Me.TabPage14.Location = New System.Drawing.Point(4, 26)
		Me.TabPage14.Name = "TabPage14"
		Me.TabPage14.Size = New System.Drawing.Size(648, 370)
		Me.TabPage14.TabIndex = 4
		Me.TabPage14.Text = "Samples"
		Me.GroupBox4.Controls.Add(Me.chkSamplePlayerAddSamples)
		Me.GroupBox4.Controls.Add(Me.chkSamplePlayersManualLoad)
		Me.GroupBox4.Controls.Add(Me.chkSamplePlayersRenameSamples)
		Me.GroupBox4.Controls.Add(Me.chkSamplePlayersSampleSelection)
		Me.GroupBox4.Controls.Add(Me.chkSamplePlayersClearSamples)
		Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox4.TabIndex = 40
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Samples"
		Me.chkSamplePlayerAddSamples.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayerAddSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayerAddSamples.Location = New System.Drawing.Point(16, 16)
		Me.chkSamplePlayerAddSamples.Name = "chkSamplePlayerAddSamples"
		Me.chkSamplePlayerAddSamples.Size = New System.Drawing.Size(184, 24)
		Me.chkSamplePlayerAddSamples.TabIndex = 25
		Me.chkSamplePlayerAddSamples.Text = "add Sample's to a Sample Bank"
		Me.chkSamplePlayersManualLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersManualLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersManualLoad.Location = New System.Drawing.Point(16, 40)
		Me.chkSamplePlayersManualLoad.Name = "chkSamplePlayersManualLoad"
		Me.chkSamplePlayersManualLoad.Size = New System.Drawing.Size(160, 24)
		Me.chkSamplePlayersManualLoad.TabIndex = 35
		Me.chkSamplePlayersManualLoad.Text = "manually load Sample's"
		Me.chkSamplePlayersRenameSamples.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersRenameSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersRenameSamples.Location = New System.Drawing.Point(16, 88)
		Me.chkSamplePlayersRenameSamples.Name = "chkSamplePlayersRenameSamples"
		Me.chkSamplePlayersRenameSamples.Size = New System.Drawing.Size(160, 24)
		Me.chkSamplePlayersRenameSamples.TabIndex = 34
		Me.chkSamplePlayersRenameSamples.Text = "rename Sample's"
		Me.chkSamplePlayersSampleSelection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersSampleSelection.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersSampleSelection.Location = New System.Drawing.Point(16, 112)
		Me.chkSamplePlayersSampleSelection.Name = "chkSamplePlayersSampleSelection"
		Me.chkSamplePlayersSampleSelection.Size = New System.Drawing.Size(160, 24)
		Me.chkSamplePlayersSampleSelection.TabIndex = 33
		Me.chkSamplePlayersSampleSelection.Text = "change Sample selection"
		Me.chkSamplePlayersClearSamples.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkSamplePlayersClearSamples.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSamplePlayersClearSamples.Location = New System.Drawing.Point(16, 64)
		Me.chkSamplePlayersClearSamples.Name = "chkSamplePlayersClearSamples"
		Me.chkSamplePlayersClearSamples.Size = New System.Drawing.Size(208, 24)
		Me.chkSamplePlayersClearSamples.TabIndex = 31
		Me.chkSamplePlayersClearSamples.Text = "clear samples from a Sample Bank"
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(8, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(152, 16)
		Me.Label5.TabIndex = 26
		Me.Label5.Text = "Allow this user to :-"
		Me.tabPageMain.Controls.Add(Me.TabControl3)
		Me.tabPageMain.Controls.Add(Me.Label7)
		Me.tabPageMain.ImageIndex = 4
		Me.tabPageMain.Location = New System.Drawing.Point(4, 51)
		Me.tabPageMain.Name = "tabPageMain"
		Me.tabPageMain.Size = New System.Drawing.Size(672, 425)
		Me.tabPageMain.TabIndex = 1
		Me.tabPageMain.Text = "Main"
		Me.tabPageMain.Visible = False
		Me.TabControl3.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
		Me.TabControl3.Controls.Add(Me.TabPage1)
		Me.TabControl3.Controls.Add(Me.TabPage2)
		Me.TabControl3.Controls.Add(Me.TabPage3)
		Me.TabControl3.Controls.Add(Me.TabPage4)
		Me.TabControl3.Controls.Add(Me.TabPage5)
		Me.TabControl3.HotTrack = True
		Me.TabControl3.ImageList = Me.ImageList1
		Me.TabControl3.Location = New System.Drawing.Point(8, 24)
		Me.TabControl3.Name = "TabControl3"
		Me.TabControl3.SelectedIndex = 0
		Me.TabControl3.Size = New System.Drawing.Size(656, 400)
		Me.TabControl3.TabIndex = 51
		Me.TabPage1.Controls.Add(Me.GroupBox2)
		Me.TabPage1.ImageIndex = 20
		Me.TabPage1.Location = New System.Drawing.Point(4, 26)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(648, 370)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Windows & fonts"
		Me.GroupBox2.Controls.Add(Me.chkMainResize)
		Me.GroupBox2.Controls.Add(Me.chkMainClose)
		Me.GroupBox2.Controls.Add(Me.chkMainTray)
		Me.GroupBox2.Controls.Add(Me.chkMainStyle)
		Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox2.TabIndex = 29
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Windows and fonts"
		Me.chkMainResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainResize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainResize.Location = New System.Drawing.Point(16, 88)
		Me.chkMainResize.Name = "chkMainResize"
		Me.chkMainResize.Size = New System.Drawing.Size(328, 24)
		Me.chkMainResize.TabIndex = 8
		Me.chkMainResize.Text = "minimise the application"
		Me.chkMainClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainClose.Location = New System.Drawing.Point(16, 64)
		Me.chkMainClose.Name = "chkMainClose"
		Me.chkMainClose.Size = New System.Drawing.Size(328, 24)
		Me.chkMainClose.TabIndex = 7
		Me.chkMainClose.Text = "close the application while they are logged in"
		Me.chkMainTray.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainTray.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainTray.Location = New System.Drawing.Point(16, 40)
		Me.chkMainTray.Name = "chkMainTray"
		Me.chkMainTray.Size = New System.Drawing.Size(328, 24)
		Me.chkMainTray.TabIndex = 6
		Me.chkMainTray.Text = "minimise the application to the system tray"
		Me.chkMainStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainStyle.Location = New System.Drawing.Point(16, 16)
		Me.chkMainStyle.Name = "chkMainStyle"
		Me.chkMainStyle.Size = New System.Drawing.Size(328, 24)
		Me.chkMainStyle.TabIndex = 5
		Me.chkMainStyle.Text = "change the size and style of text on the main window"
		Me.TabPage2.Controls.Add(Me.GroupBox27)
		Me.TabPage2.ImageIndex = 16
		Me.TabPage2.Location = New System.Drawing.Point(4, 26)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(648, 370)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Display"
		Me.GroupBox27.Controls.Add(Me.chkMainBorder)
		Me.GroupBox27.Controls.Add(Me.chkMainShowHideStatusBars)
		Me.GroupBox27.Controls.Add(Me.chkMainDateTime)
		Me.GroupBox27.Controls.Add(Me.chkMainDequeue)
		Me.GroupBox27.Controls.Add(Me.chkMainInfo)
		Me.GroupBox27.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox27.Name = "GroupBox27"
		Me.GroupBox27.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox27.TabIndex = 48
		Me.GroupBox27.TabStop = False
		Me.GroupBox27.Text = "Display"
		Me.chkMainBorder.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainBorder.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainBorder.Location = New System.Drawing.Point(16, 16)
		Me.chkMainBorder.Name = "chkMainBorder"
		Me.chkMainBorder.Size = New System.Drawing.Size(232, 24)
		Me.chkMainBorder.TabIndex = 45
		Me.chkMainBorder.Text = "show/hide application border"
		Me.chkMainShowHideStatusBars.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainShowHideStatusBars.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainShowHideStatusBars.Location = New System.Drawing.Point(16, 40)
		Me.chkMainShowHideStatusBars.Name = "chkMainShowHideStatusBars"
		Me.chkMainShowHideStatusBars.Size = New System.Drawing.Size(200, 24)
		Me.chkMainShowHideStatusBars.TabIndex = 41
		Me.chkMainShowHideStatusBars.Text = "show/hide status bars"
		Me.chkMainDateTime.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainDateTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainDateTime.Location = New System.Drawing.Point(16, 64)
		Me.chkMainDateTime.Name = "chkMainDateTime"
		Me.chkMainDateTime.Size = New System.Drawing.Size(296, 24)
		Me.chkMainDateTime.TabIndex = 42
		Me.chkMainDateTime.Text = "change date/time format on application status bar"
		Me.chkMainDequeue.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainDequeue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainDequeue.Location = New System.Drawing.Point(16, 88)
		Me.chkMainDequeue.Name = "chkMainDequeue"
		Me.chkMainDequeue.Size = New System.Drawing.Size(232, 24)
		Me.chkMainDequeue.TabIndex = 44
		Me.chkMainDequeue.Text = "change info messages dequeue setting"
		Me.chkMainInfo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainInfo.Location = New System.Drawing.Point(16, 112)
		Me.chkMainInfo.Name = "chkMainInfo"
		Me.chkMainInfo.Size = New System.Drawing.Size(200, 24)
		Me.chkMainInfo.TabIndex = 43
		Me.chkMainInfo.Text = "open the Info Messages Window"
		Me.TabPage3.Controls.Add(Me.GroupBox28)
		Me.TabPage3.ImageIndex = 21
		Me.TabPage3.Location = New System.Drawing.Point(4, 26)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(648, 370)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "Control"
		Me.GroupBox28.Controls.Add(Me.chkMainOnAir)
		Me.GroupBox28.Controls.Add(Me.chkMainTalkOver)
		Me.GroupBox28.Controls.Add(Me.chkMainLinkAllPlayers)
		Me.GroupBox28.Controls.Add(Me.chkMainReLinkPlayers)
		Me.GroupBox28.Controls.Add(Me.chkMainLock)
		Me.GroupBox28.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox28.Name = "GroupBox28"
		Me.GroupBox28.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox28.TabIndex = 49
		Me.GroupBox28.TabStop = False
		Me.GroupBox28.Text = "Control"
		Me.chkMainOnAir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainOnAir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainOnAir.Location = New System.Drawing.Point(16, 16)
		Me.chkMainOnAir.Name = "chkMainOnAir"
		Me.chkMainOnAir.Size = New System.Drawing.Size(200, 24)
		Me.chkMainOnAir.TabIndex = 36
		Me.chkMainOnAir.Text = "enable/disable On Air"
		Me.chkMainTalkOver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainTalkOver.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainTalkOver.Location = New System.Drawing.Point(16, 40)
		Me.chkMainTalkOver.Name = "chkMainTalkOver"
		Me.chkMainTalkOver.Size = New System.Drawing.Size(200, 24)
		Me.chkMainTalkOver.TabIndex = 37
		Me.chkMainTalkOver.Text = "enable/disable Talkover"
		Me.chkMainLinkAllPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainLinkAllPlayers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainLinkAllPlayers.Location = New System.Drawing.Point(16, 64)
		Me.chkMainLinkAllPlayers.Name = "chkMainLinkAllPlayers"
		Me.chkMainLinkAllPlayers.Size = New System.Drawing.Size(200, 24)
		Me.chkMainLinkAllPlayers.TabIndex = 38
		Me.chkMainLinkAllPlayers.Text = "link all Players"
		Me.chkMainReLinkPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainReLinkPlayers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainReLinkPlayers.Location = New System.Drawing.Point(16, 88)
		Me.chkMainReLinkPlayers.Name = "chkMainReLinkPlayers"
		Me.chkMainReLinkPlayers.Size = New System.Drawing.Size(200, 24)
		Me.chkMainReLinkPlayers.TabIndex = 39
		Me.chkMainReLinkPlayers.Text = "re-link Players"
		Me.chkMainLock.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainLock.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainLock.Location = New System.Drawing.Point(16, 112)
		Me.chkMainLock.Name = "chkMainLock"
		Me.chkMainLock.Size = New System.Drawing.Size(200, 24)
		Me.chkMainLock.TabIndex = 40
		Me.chkMainLock.Text = "lock the applcation"
		Me.TabPage4.Controls.Add(Me.GroupBox32)
		Me.TabPage4.ImageIndex = 17
		Me.TabPage4.Location = New System.Drawing.Point(4, 26)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Size = New System.Drawing.Size(648, 370)
		Me.TabPage4.TabIndex = 3
		Me.TabPage4.Text = "Tool bar"
		Me.GroupBox32.Controls.Add(Me.chkMainTBHide)
		Me.GroupBox32.Controls.Add(Me.chkMainTBButtons)
		Me.GroupBox32.Controls.Add(Me.chkMainTBMode)
		Me.GroupBox32.Controls.Add(Me.chkMainTBWrap)
		Me.GroupBox32.Controls.Add(Me.chkMainTBKey)
		Me.GroupBox32.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox32.Name = "GroupBox32"
		Me.GroupBox32.Size = New System.Drawing.Size(632, 352)
		Me.GroupBox32.TabIndex = 0
		Me.GroupBox32.TabStop = False
		Me.GroupBox32.Text = "Tool bar"
		Me.chkMainTBHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainTBHide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMainTBHide.Location = New System.Drawing.Point(16, 16)
		Me.chkMainTBHide.Name = "chkMainTBHide"
		Me.chkMainTBHide.Size = New System.Drawing.Size(248, 24)
		Me.chkMainTBHide.TabIndex = 50
		Me.chkMainTBHide.Text = "show/hide tool bar"
		Me.chkMainTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.chkMainTBButtons.ForeColor = System.Drawing.SystemColors.ControlText

	End Sub
End Class
