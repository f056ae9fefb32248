Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports AudioDjStudio

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '-----------------------------------------------
        ' called by main IntializeComponent Sub 
        ' to speed up initial load of super large sub
        '-----------------------------------------------

        '
        'chkMainTBButtons
        '
        Me.chkMainTBButtons.Location = New System.Drawing.Point(16, 64)
        Me.chkMainTBButtons.Name = "chkMainTBButtons"
        Me.chkMainTBButtons.Size = New System.Drawing.Size(248, 24)
        Me.chkMainTBButtons.TabIndex = 48
        Me.chkMainTBButtons.Text = "show/hide tool bar buttons"
        '
        'chkMainTBMode
        '
        Me.chkMainTBMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMainTBMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMainTBMode.Location = New System.Drawing.Point(16, 88)
        Me.chkMainTBMode.Name = "chkMainTBMode"
        Me.chkMainTBMode.Size = New System.Drawing.Size(248, 24)
        Me.chkMainTBMode.TabIndex = 49
        Me.chkMainTBMode.Text = "change tool bar button text modes"
        '
        'chkMainTBWrap
        '
        Me.chkMainTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMainTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMainTBWrap.Location = New System.Drawing.Point(16, 112)
        Me.chkMainTBWrap.Name = "chkMainTBWrap"
        Me.chkMainTBWrap.Size = New System.Drawing.Size(248, 24)
        Me.chkMainTBWrap.TabIndex = 51
        Me.chkMainTBWrap.Text = "change tool bar wrappable status"
        '
        'chkMainTBKey
        '
        Me.chkMainTBKey.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMainTBKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMainTBKey.Location = New System.Drawing.Point(16, 40)
        Me.chkMainTBKey.Name = "chkMainTBKey"
        Me.chkMainTBKey.Size = New System.Drawing.Size(248, 24)
        Me.chkMainTBKey.TabIndex = 47
        Me.chkMainTBKey.Text = "change tool bar keyboard assignments"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.ImageIndex = 24
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(648, 370)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "External launching"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.chkMainWebsite)
        Me.GroupBox29.Controls.Add(Me.chkMainUpdates)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox29.TabIndex = 50
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "External launching"
        '
        'chkMainWebsite
        '
        Me.chkMainWebsite.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMainWebsite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMainWebsite.Location = New System.Drawing.Point(16, 16)
        Me.chkMainWebsite.Name = "chkMainWebsite"
        Me.chkMainWebsite.Size = New System.Drawing.Size(200, 24)
        Me.chkMainWebsite.TabIndex = 46
        Me.chkMainWebsite.Text = "go to web site"
        '
        'chkMainUpdates
        '
        Me.chkMainUpdates.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMainUpdates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMainUpdates.Location = New System.Drawing.Point(16, 40)
        Me.chkMainUpdates.Name = "chkMainUpdates"
        Me.chkMainUpdates.Size = New System.Drawing.Size(200, 24)
        Me.chkMainUpdates.TabIndex = 47
        Me.chkMainUpdates.Text = "check for updates"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Allow this user to :-"
        '
        'tabPagePlayers
        '
        Me.tabPagePlayers.Controls.Add(Me.TabControl4)
        Me.tabPagePlayers.Controls.Add(Me.Label9)
        Me.tabPagePlayers.ImageIndex = 6
        Me.tabPagePlayers.Location = New System.Drawing.Point(4, 51)
        Me.tabPagePlayers.Name = "tabPagePlayers"
        Me.tabPagePlayers.Size = New System.Drawing.Size(672, 425)
        Me.tabPagePlayers.TabIndex = 2
        Me.tabPagePlayers.Text = "Players"
        Me.tabPagePlayers.Visible = False
        '
        'TabControl4
        '
        Me.TabControl4.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Controls.Add(Me.TabPage7)
        Me.TabControl4.Controls.Add(Me.TabPage8)
        Me.TabControl4.Controls.Add(Me.TabPage9)
        Me.TabControl4.HotTrack = True
        Me.TabControl4.ImageList = Me.ImageList1
        Me.TabControl4.Location = New System.Drawing.Point(8, 24)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(656, 400)
        Me.TabControl4.TabIndex = 38
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox9)
        Me.TabPage6.ImageIndex = 20
        Me.TabPage6.Location = New System.Drawing.Point(4, 26)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(648, 370)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Windows & fonts"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chkPlayersStyle)
        Me.GroupBox9.Controls.Add(Me.chkPlayersNew)
        Me.GroupBox9.Controls.Add(Me.chkPlayersClose)
        Me.GroupBox9.Controls.Add(Me.chkPlayersResize)
        Me.GroupBox9.Controls.Add(Me.chkPlayersCreateCopy)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox9.TabIndex = 31
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Windows and fonts"
        '
        'chkPlayersStyle
        '
        Me.chkPlayersStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersStyle.Location = New System.Drawing.Point(16, 16)
        Me.chkPlayersStyle.Name = "chkPlayersStyle"
        Me.chkPlayersStyle.Size = New System.Drawing.Size(200, 24)
        Me.chkPlayersStyle.TabIndex = 2
        Me.chkPlayersStyle.Text = "change the size and style of text"
        '
        'chkPlayersNew
        '
        Me.chkPlayersNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersNew.Location = New System.Drawing.Point(16, 40)
        Me.chkPlayersNew.Name = "chkPlayersNew"
        Me.chkPlayersNew.Size = New System.Drawing.Size(200, 24)
        Me.chkPlayersNew.TabIndex = 6
        Me.chkPlayersNew.Text = "open new Players"
        '
        'chkPlayersClose
        '
        Me.chkPlayersClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersClose.Location = New System.Drawing.Point(16, 64)
        Me.chkPlayersClose.Name = "chkPlayersClose"
        Me.chkPlayersClose.Size = New System.Drawing.Size(200, 24)
        Me.chkPlayersClose.TabIndex = 7
        Me.chkPlayersClose.Text = "close existing Players"
        '
        'chkPlayersResize
        '
        Me.chkPlayersResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersResize.Location = New System.Drawing.Point(16, 88)
        Me.chkPlayersResize.Name = "chkPlayersResize"
        Me.chkPlayersResize.Size = New System.Drawing.Size(344, 24)
        Me.chkPlayersResize.TabIndex = 10
        Me.chkPlayersResize.Text = "resize the Player windows (including maximise and minimise)"
        '
        'chkPlayersCreateCopy
        '
        Me.chkPlayersCreateCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersCreateCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersCreateCopy.Location = New System.Drawing.Point(16, 112)
        Me.chkPlayersCreateCopy.Name = "chkPlayersCreateCopy"
        Me.chkPlayersCreateCopy.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayersCreateCopy.TabIndex = 40
        Me.chkPlayersCreateCopy.Text = "create a copy of a Player"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox15)
        Me.TabPage7.ImageIndex = 16
        Me.TabPage7.Location = New System.Drawing.Point(4, 26)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(648, 370)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Display, control & settings"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.chkPlayersTimeDisplayMode)
        Me.GroupBox15.Controls.Add(Me.chkPlayerChangeFileDisplayText)
        Me.GroupBox15.Controls.Add(Me.chkPlayerChangeLinkPlayer)
        Me.GroupBox15.Controls.Add(Me.chkPlayerChangeMixer)
        Me.GroupBox15.Controls.Add(Me.chkPlayerChangeSource)
        Me.GroupBox15.Controls.Add(Me.chkPlayerViewSettings)
        Me.GroupBox15.Controls.Add(Me.chkPlayerHideStatusBars)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox15.TabIndex = 37
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Display, control and settings"
        '
        'chkPlayersTimeDisplayMode
        '
        Me.chkPlayersTimeDisplayMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTimeDisplayMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTimeDisplayMode.Location = New System.Drawing.Point(16, 136)
        Me.chkPlayersTimeDisplayMode.Name = "chkPlayersTimeDisplayMode"
        Me.chkPlayersTimeDisplayMode.Size = New System.Drawing.Size(192, 24)
        Me.chkPlayersTimeDisplayMode.TabIndex = 41
        Me.chkPlayersTimeDisplayMode.Text = "change the time display mode"
        '
        'chkPlayerChangeFileDisplayText
        '
        Me.chkPlayerChangeFileDisplayText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerChangeFileDisplayText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerChangeFileDisplayText.Location = New System.Drawing.Point(16, 64)
        Me.chkPlayerChangeFileDisplayText.Name = "chkPlayerChangeFileDisplayText"
        Me.chkPlayerChangeFileDisplayText.Size = New System.Drawing.Size(184, 24)
        Me.chkPlayerChangeFileDisplayText.TabIndex = 39
        Me.chkPlayerChangeFileDisplayText.Text = "change file display text mode"
        '
        'chkPlayerChangeLinkPlayer
        '
        Me.chkPlayerChangeLinkPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerChangeLinkPlayer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerChangeLinkPlayer.Location = New System.Drawing.Point(16, 112)
        Me.chkPlayerChangeLinkPlayer.Name = "chkPlayerChangeLinkPlayer"
        Me.chkPlayerChangeLinkPlayer.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerChangeLinkPlayer.TabIndex = 38
        Me.chkPlayerChangeLinkPlayer.Text = "change the Link Player"
        '
        'chkPlayerChangeMixer
        '
        Me.chkPlayerChangeMixer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerChangeMixer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerChangeMixer.Location = New System.Drawing.Point(16, 88)
        Me.chkPlayerChangeMixer.Name = "chkPlayerChangeMixer"
        Me.chkPlayerChangeMixer.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerChangeMixer.TabIndex = 37
        Me.chkPlayerChangeMixer.Text = "change the allocated Mixer"
        '
        'chkPlayerChangeSource
        '
        Me.chkPlayerChangeSource.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerChangeSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerChangeSource.Location = New System.Drawing.Point(16, 40)
        Me.chkPlayerChangeSource.Name = "chkPlayerChangeSource"
        Me.chkPlayerChangeSource.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerChangeSource.TabIndex = 36
        Me.chkPlayerChangeSource.Text = "change the source Playlist"
        '
        'chkPlayerViewSettings
        '
        Me.chkPlayerViewSettings.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerViewSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerViewSettings.Location = New System.Drawing.Point(16, 16)
        Me.chkPlayerViewSettings.Name = "chkPlayerViewSettings"
        Me.chkPlayerViewSettings.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerViewSettings.TabIndex = 35
        Me.chkPlayerViewSettings.Text = "view the Settings tab"
        '
        'chkPlayerHideStatusBars
        '
        Me.chkPlayerHideStatusBars.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerHideStatusBars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerHideStatusBars.Location = New System.Drawing.Point(16, 160)
        Me.chkPlayerHideStatusBars.Name = "chkPlayerHideStatusBars"
        Me.chkPlayerHideStatusBars.Size = New System.Drawing.Size(168, 24)
        Me.chkPlayerHideStatusBars.TabIndex = 12
        Me.chkPlayerHideStatusBars.Text = "show/hide the Status Bars"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox14)
        Me.TabPage8.ImageIndex = 6
        Me.TabPage8.Location = New System.Drawing.Point(4, 26)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(648, 370)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Media control"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.chkPlayerCopyMove)
        Me.GroupBox14.Controls.Add(Me.chkPlayerRepeat)
        Me.GroupBox14.Controls.Add(Me.chkPlayerManualLoad)
        Me.GroupBox14.Controls.Add(Me.chkPlayerZero)
        Me.GroupBox14.Controls.Add(Me.chkPlayerPlayPause)
        Me.GroupBox14.Controls.Add(Me.chkPlayerEject)
        Me.GroupBox14.Controls.Add(Me.chkPlayerOutputDevice)
        Me.GroupBox14.Controls.Add(Me.chkPlayersPitch)
        Me.GroupBox14.Controls.Add(Me.chkPlayersRate)
        Me.GroupBox14.Controls.Add(Me.chkPlayersTempo)
        Me.GroupBox14.Controls.Add(Me.chkPlayerFF)
        Me.GroupBox14.Controls.Add(Me.chkPlayerChangeVolume)
        Me.GroupBox14.Controls.Add(Me.chkPlayerRewind)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox14.TabIndex = 36
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Media control"
        '
        'chkPlayerCopyMove
        '
        Me.chkPlayerCopyMove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerCopyMove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerCopyMove.Location = New System.Drawing.Point(16, 304)
        Me.chkPlayerCopyMove.Name = "chkPlayerCopyMove"
        Me.chkPlayerCopyMove.Size = New System.Drawing.Size(264, 24)
        Me.chkPlayerCopyMove.TabIndex = 42
        Me.chkPlayerCopyMove.Text = "copy/move media to its associated Playlist"
        '
        'chkPlayerRepeat
        '
        Me.chkPlayerRepeat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerRepeat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerRepeat.Location = New System.Drawing.Point(16, 280)
        Me.chkPlayerRepeat.Name = "chkPlayerRepeat"
        Me.chkPlayerRepeat.Size = New System.Drawing.Size(200, 24)
        Me.chkPlayerRepeat.TabIndex = 41
        Me.chkPlayerRepeat.Text = "enable/disable repeat media"
        '
        'chkPlayerManualLoad
        '
        Me.chkPlayerManualLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerManualLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerManualLoad.Location = New System.Drawing.Point(16, 256)
        Me.chkPlayerManualLoad.Name = "chkPlayerManualLoad"
        Me.chkPlayerManualLoad.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerManualLoad.TabIndex = 40
        Me.chkPlayerManualLoad.Text = "manually load media"
        '
        'chkPlayerZero
        '
        Me.chkPlayerZero.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerZero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerZero.Location = New System.Drawing.Point(16, 184)
        Me.chkPlayerZero.Name = "chkPlayerZero"
        Me.chkPlayerZero.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerZero.TabIndex = 39
        Me.chkPlayerZero.Text = "zero"
        '
        'chkPlayerPlayPause
        '
        Me.chkPlayerPlayPause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerPlayPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerPlayPause.Location = New System.Drawing.Point(16, 160)
        Me.chkPlayerPlayPause.Name = "chkPlayerPlayPause"
        Me.chkPlayerPlayPause.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerPlayPause.TabIndex = 38
        Me.chkPlayerPlayPause.Text = "play / pause"
        '
        'chkPlayerEject
        '
        Me.chkPlayerEject.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerEject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerEject.Location = New System.Drawing.Point(16, 136)
        Me.chkPlayerEject.Name = "chkPlayerEject"
        Me.chkPlayerEject.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerEject.TabIndex = 37
        Me.chkPlayerEject.Text = "eject"
        '
        'chkPlayerOutputDevice
        '
        Me.chkPlayerOutputDevice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerOutputDevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerOutputDevice.Location = New System.Drawing.Point(16, 112)
        Me.chkPlayerOutputDevice.Name = "chkPlayerOutputDevice"
        Me.chkPlayerOutputDevice.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerOutputDevice.TabIndex = 36
        Me.chkPlayerOutputDevice.Text = "change output device"
        '
        'chkPlayersPitch
        '
        Me.chkPlayersPitch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersPitch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersPitch.Location = New System.Drawing.Point(16, 40)
        Me.chkPlayersPitch.Name = "chkPlayersPitch"
        Me.chkPlayersPitch.Size = New System.Drawing.Size(176, 24)
        Me.chkPlayersPitch.TabIndex = 4
        Me.chkPlayersPitch.Text = "change the pitch (or factor)"
        '
        'chkPlayersRate
        '
        Me.chkPlayersRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersRate.Location = New System.Drawing.Point(16, 64)
        Me.chkPlayersRate.Name = "chkPlayersRate"
        Me.chkPlayersRate.Size = New System.Drawing.Size(176, 24)
        Me.chkPlayersRate.TabIndex = 5
        Me.chkPlayersRate.Text = "change the rate (or factor)"
        '
        'chkPlayersTempo
        '
        Me.chkPlayersTempo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTempo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTempo.Location = New System.Drawing.Point(16, 16)
        Me.chkPlayersTempo.Name = "chkPlayersTempo"
        Me.chkPlayersTempo.Size = New System.Drawing.Size(176, 24)
        Me.chkPlayersTempo.TabIndex = 3
        Me.chkPlayersTempo.Text = "change the tempo (or factor)"
        '
        'chkPlayerFF
        '
        Me.chkPlayerFF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerFF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerFF.Location = New System.Drawing.Point(16, 208)
        Me.chkPlayerFF.Name = "chkPlayerFF"
        Me.chkPlayerFF.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerFF.TabIndex = 33
        Me.chkPlayerFF.Text = "fast forward"
        '
        'chkPlayerChangeVolume
        '
        Me.chkPlayerChangeVolume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerChangeVolume.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerChangeVolume.Location = New System.Drawing.Point(16, 232)
        Me.chkPlayerChangeVolume.Name = "chkPlayerChangeVolume"
        Me.chkPlayerChangeVolume.Size = New System.Drawing.Size(160, 24)
        Me.chkPlayerChangeVolume.TabIndex = 34
        Me.chkPlayerChangeVolume.Text = "change volume"
        '
        'chkPlayerRewind
        '
        Me.chkPlayerRewind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerRewind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerRewind.Location = New System.Drawing.Point(16, 88)
        Me.chkPlayerRewind.Name = "chkPlayerRewind"
        Me.chkPlayerRewind.Size = New System.Drawing.Size(176, 24)
        Me.chkPlayerRewind.TabIndex = 32
        Me.chkPlayerRewind.Text = "rewind"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox33)
        Me.TabPage9.ImageIndex = 17
        Me.TabPage9.Location = New System.Drawing.Point(4, 26)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(648, 370)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "Tool bar"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.chkPlayerHideToolBar)
        Me.GroupBox33.Controls.Add(Me.chkPlayersTBWrap)
        Me.GroupBox33.Controls.Add(Me.chkPlayersTBText)
        Me.GroupBox33.Controls.Add(Me.chkPlayersTBButtons)
        Me.GroupBox33.Controls.Add(Me.chkPlayersTBKeys)
        Me.GroupBox33.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox33.TabIndex = 0
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Tool bar"
        '
        'chkPlayerHideToolBar
        '
        Me.chkPlayerHideToolBar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayerHideToolBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayerHideToolBar.Location = New System.Drawing.Point(16, 24)
        Me.chkPlayerHideToolBar.Name = "chkPlayerHideToolBar"
        Me.chkPlayerHideToolBar.Size = New System.Drawing.Size(144, 24)
        Me.chkPlayerHideToolBar.TabIndex = 11
        Me.chkPlayerHideToolBar.Text = "show/hide tool bar"
        '
        'chkPlayersTBWrap
        '
        Me.chkPlayersTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTBWrap.Location = New System.Drawing.Point(16, 120)
        Me.chkPlayersTBWrap.Name = "chkPlayersTBWrap"
        Me.chkPlayersTBWrap.Size = New System.Drawing.Size(248, 24)
        Me.chkPlayersTBWrap.TabIndex = 61
        Me.chkPlayersTBWrap.Text = "change tool bar wrappable status"
        '
        'chkPlayersTBText
        '
        Me.chkPlayersTBText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTBText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTBText.Location = New System.Drawing.Point(16, 96)
        Me.chkPlayersTBText.Name = "chkPlayersTBText"
        Me.chkPlayersTBText.Size = New System.Drawing.Size(248, 24)
        Me.chkPlayersTBText.TabIndex = 59
        Me.chkPlayersTBText.Text = "change tool bar button text modes"
        '
        'chkPlayersTBButtons
        '
        Me.chkPlayersTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTBButtons.Location = New System.Drawing.Point(16, 72)
        Me.chkPlayersTBButtons.Name = "chkPlayersTBButtons"
        Me.chkPlayersTBButtons.Size = New System.Drawing.Size(248, 24)
        Me.chkPlayersTBButtons.TabIndex = 58
        Me.chkPlayersTBButtons.Text = "show/hide tool bar buttons"
        '
        'chkPlayersTBKeys
        '
        Me.chkPlayersTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlayersTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlayersTBKeys.Location = New System.Drawing.Point(16, 48)
        Me.chkPlayersTBKeys.Name = "chkPlayersTBKeys"
        Me.chkPlayersTBKeys.Size = New System.Drawing.Size(248, 24)
        Me.chkPlayersTBKeys.TabIndex = 57
        Me.chkPlayersTBKeys.Text = "change tool bar keyboard assignments"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 16)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Allow this user to :-"
        '
        'tabPagePlaylists
        '
        Me.tabPagePlaylists.Controls.Add(Me.TabControl6)
        Me.tabPagePlaylists.Controls.Add(Me.Label8)
        Me.tabPagePlaylists.ImageIndex = 8
        Me.tabPagePlaylists.Location = New System.Drawing.Point(4, 51)
        Me.tabPagePlaylists.Name = "tabPagePlaylists"
        Me.tabPagePlaylists.Size = New System.Drawing.Size(672, 425)
        Me.tabPagePlaylists.TabIndex = 4
        Me.tabPagePlaylists.Text = "Playlists"
        '
        'TabControl6
        '
        Me.TabControl6.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl6.Controls.Add(Me.TabPage17)
        Me.TabControl6.Controls.Add(Me.TabPage18)
        Me.TabControl6.Controls.Add(Me.TabPage19)
        Me.TabControl6.Controls.Add(Me.TabPage20)
        Me.TabControl6.Controls.Add(Me.TabPage21)
        Me.TabControl6.Controls.Add(Me.TabPage22)
        Me.TabControl6.HotTrack = True
        Me.TabControl6.ImageList = Me.ImageList1
        Me.TabControl6.Location = New System.Drawing.Point(8, 24)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(656, 400)
        Me.TabControl6.TabIndex = 50
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.GroupBox10)
        Me.TabPage17.ImageIndex = 20
        Me.TabPage17.Location = New System.Drawing.Point(4, 26)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(648, 370)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "Windows & fonts"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkPlaylistsStyle)
        Me.GroupBox10.Controls.Add(Me.chkPlaylistsNew)
        Me.GroupBox10.Controls.Add(Me.chkPlaylistsClose)
        Me.GroupBox10.Controls.Add(Me.chkPlaylistsResize)
        Me.GroupBox10.Controls.Add(Me.chkPlaylistsCopy)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox10.TabIndex = 32
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Windows and fonts"
        '
        'chkPlaylistsStyle
        '
        Me.chkPlaylistsStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsStyle.Location = New System.Drawing.Point(16, 16)
        Me.chkPlaylistsStyle.Name = "chkPlaylistsStyle"
        Me.chkPlaylistsStyle.Size = New System.Drawing.Size(280, 24)
        Me.chkPlaylistsStyle.TabIndex = 11
        Me.chkPlaylistsStyle.Text = "change the size and style of text"
        '
        'chkPlaylistsNew
        '
        Me.chkPlaylistsNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsNew.Location = New System.Drawing.Point(16, 40)
        Me.chkPlaylistsNew.Name = "chkPlaylistsNew"
        Me.chkPlaylistsNew.Size = New System.Drawing.Size(280, 24)
        Me.chkPlaylistsNew.TabIndex = 12
        Me.chkPlaylistsNew.Text = "open new Playlists"
        '
        'chkPlaylistsClose
        '
        Me.chkPlaylistsClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsClose.Location = New System.Drawing.Point(16, 64)
        Me.chkPlaylistsClose.Name = "chkPlaylistsClose"
        Me.chkPlaylistsClose.Size = New System.Drawing.Size(280, 24)
        Me.chkPlaylistsClose.TabIndex = 13
        Me.chkPlaylistsClose.Text = "close existing Playlists"
        '
        'chkPlaylistsResize
        '
        Me.chkPlaylistsResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsResize.Location = New System.Drawing.Point(16, 88)
        Me.chkPlaylistsResize.Name = "chkPlaylistsResize"
        Me.chkPlaylistsResize.Size = New System.Drawing.Size(352, 24)
        Me.chkPlaylistsResize.TabIndex = 14
        Me.chkPlaylistsResize.Text = "resize the Playlist windows (including maximise and minimise)"
        '
        'chkPlaylistsCopy
        '
        Me.chkPlaylistsCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsCopy.Location = New System.Drawing.Point(16, 112)
        Me.chkPlaylistsCopy.Name = "chkPlaylistsCopy"
        Me.chkPlaylistsCopy.Size = New System.Drawing.Size(160, 24)
        Me.chkPlaylistsCopy.TabIndex = 48
        Me.chkPlaylistsCopy.Text = "create a copy of a Playlist"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.GroupBox16)
        Me.TabPage18.ImageIndex = 23
        Me.TabPage18.Location = New System.Drawing.Point(4, 26)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(648, 370)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "File access"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.chkPlaylistsLoad)
        Me.GroupBox16.Controls.Add(Me.chkPlaylistsSave)
        Me.GroupBox16.Controls.Add(Me.chkPlaylistsRenameFiles)
        Me.GroupBox16.Controls.Add(Me.chkPlaylistsLocate)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox16.TabIndex = 46
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "File access"
        '
        'chkPlaylistsLoad
        '
        Me.chkPlaylistsLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsLoad.Location = New System.Drawing.Point(16, 16)
        Me.chkPlaylistsLoad.Name = "chkPlaylistsLoad"
        Me.chkPlaylistsLoad.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsLoad.TabIndex = 30
        Me.chkPlaylistsLoad.Text = "load Playlists"
        '
        'chkPlaylistsSave
        '
        Me.chkPlaylistsSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsSave.Location = New System.Drawing.Point(16, 40)
        Me.chkPlaylistsSave.Name = "chkPlaylistsSave"
        Me.chkPlaylistsSave.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsSave.TabIndex = 31
        Me.chkPlaylistsSave.Text = "save Playlists"
        '
        'chkPlaylistsRenameFiles
        '
        Me.chkPlaylistsRenameFiles.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsRenameFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsRenameFiles.Location = New System.Drawing.Point(16, 64)
        Me.chkPlaylistsRenameFiles.Name = "chkPlaylistsRenameFiles"
        Me.chkPlaylistsRenameFiles.Size = New System.Drawing.Size(96, 24)
        Me.chkPlaylistsRenameFiles.TabIndex = 40
        Me.chkPlaylistsRenameFiles.Text = "rename files"
        '
        'chkPlaylistsLocate
        '
        Me.chkPlaylistsLocate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsLocate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsLocate.Location = New System.Drawing.Point(16, 88)
        Me.chkPlaylistsLocate.Name = "chkPlaylistsLocate"
        Me.chkPlaylistsLocate.Size = New System.Drawing.Size(128, 24)
        Me.chkPlaylistsLocate.TabIndex = 38
        Me.chkPlaylistsLocate.Text = "locate missing media"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.GroupBox17)
        Me.TabPage19.ImageIndex = 8
        Me.TabPage19.Location = New System.Drawing.Point(4, 26)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(648, 370)
        Me.TabPage19.TabIndex = 2
        Me.TabPage19.Text = "Playlist changes"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.chkPlaylistsRefreshFields)
        Me.GroupBox17.Controls.Add(Me.chkPlaylistsMove)
        Me.GroupBox17.Controls.Add(Me.chkPlaylistsRemove)
        Me.GroupBox17.Controls.Add(Me.chkPlaylistsClear)
        Me.GroupBox17.Controls.Add(Me.chkPlaylistsShuffle)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox17.TabIndex = 47
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Playlist changes"
        '
        'chkPlaylistsRefreshFields
        '
        Me.chkPlaylistsRefreshFields.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsRefreshFields.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsRefreshFields.Location = New System.Drawing.Point(16, 16)
        Me.chkPlaylistsRefreshFields.Name = "chkPlaylistsRefreshFields"
        Me.chkPlaylistsRefreshFields.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsRefreshFields.TabIndex = 43
        Me.chkPlaylistsRefreshFields.Text = "refresh fields"
        '
        'chkPlaylistsMove
        '
        Me.chkPlaylistsMove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsMove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsMove.Location = New System.Drawing.Point(16, 40)
        Me.chkPlaylistsMove.Name = "chkPlaylistsMove"
        Me.chkPlaylistsMove.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsMove.TabIndex = 33
        Me.chkPlaylistsMove.Text = "move items"
        '
        'chkPlaylistsRemove
        '
        Me.chkPlaylistsRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsRemove.Location = New System.Drawing.Point(16, 64)
        Me.chkPlaylistsRemove.Name = "chkPlaylistsRemove"
        Me.chkPlaylistsRemove.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsRemove.TabIndex = 34
        Me.chkPlaylistsRemove.Text = "remove items"
        '
        'chkPlaylistsClear
        '
        Me.chkPlaylistsClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsClear.Location = New System.Drawing.Point(16, 88)
        Me.chkPlaylistsClear.Name = "chkPlaylistsClear"
        Me.chkPlaylistsClear.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsClear.TabIndex = 35
        Me.chkPlaylistsClear.Text = "clear the Playlist"
        '
        'chkPlaylistsShuffle
        '
        Me.chkPlaylistsShuffle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsShuffle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsShuffle.Location = New System.Drawing.Point(16, 112)
        Me.chkPlaylistsShuffle.Name = "chkPlaylistsShuffle"
        Me.chkPlaylistsShuffle.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsShuffle.TabIndex = 36
        Me.chkPlaylistsShuffle.Text = "shuffle items"
    End Sub

End Class
