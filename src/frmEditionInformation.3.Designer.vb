Partial Class frmEditionInformation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEditionInformation))
        Me.picPlaylist = New System.Windows.Forms.PictureBox()
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu()
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem()
        Me.picPlayer = New System.Windows.Forms.PictureBox()
        Me.picSamplePlayer = New System.Windows.Forms.PictureBox()
        Me.picMixer = New System.Windows.Forms.PictureBox()
        Me.picFilter = New System.Windows.Forms.PictureBox()
        Me.picQuery = New System.Windows.Forms.PictureBox()
        Me.picUser = New System.Windows.Forms.PictureBox()
        Me.gbItems = New System.Windows.Forms.GroupBox()
        Me.lblItemsHelp = New System.Windows.Forms.Label()
        Me.lblTitleEdition = New System.Windows.Forms.Label()
        Me.lblTitleDesc = New System.Windows.Forms.Label()
        Me.lblTitleNumber = New System.Windows.Forms.Label()
        Me.lblUserEdition = New System.Windows.Forms.Label()
        Me.lblFilterEdition = New System.Windows.Forms.Label()
        Me.lblMixerEdition = New System.Windows.Forms.Label()
        Me.lblQueryEdition = New System.Windows.Forms.Label()
        Me.lblPlaylistEdition = New System.Windows.Forms.Label()
        Me.lblSamplePlayerEdition = New System.Windows.Forms.Label()
        Me.lblPlayerEdition = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.lblMixer = New System.Windows.Forms.Label()
        Me.lblQuery = New System.Windows.Forms.Label()
        Me.lblPlaylist = New System.Windows.Forms.Label()
        Me.lblSamplePlayer = New System.Windows.Forms.Label()
        Me.lblPlayer = New System.Windows.Forms.Label()
        Me.lblUserItems = New System.Windows.Forms.Label()
        Me.lblFilterItems = New System.Windows.Forms.Label()
        Me.lblMixerItems = New System.Windows.Forms.Label()
        Me.lblQueryItems = New System.Windows.Forms.Label()
        Me.lblPlaylistItems = New System.Windows.Forms.Label()
        Me.lblSamplePlayerItems = New System.Windows.Forms.Label()
        Me.lblPlayerItems = New System.Windows.Forms.Label()
        Me.gbEdition = New System.Windows.Forms.GroupBox()
        Me.lblMainEdition = New System.Windows.Forms.Label()
        Me.lblEditionHelp = New System.Windows.Forms.Label()
        Me.lblBuyMain = New System.Windows.Forms.LinkLabel()
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.gbLimits = New System.Windows.Forms.GroupBox()
        Me.lblUserHelp = New System.Windows.Forms.Label()
        Me.lblBuy6 = New System.Windows.Forms.LinkLabel()
        Me.lblBuy5 = New System.Windows.Forms.LinkLabel()
        Me.lblBuy4 = New System.Windows.Forms.LinkLabel()
        Me.lbl6Users = New System.Windows.Forms.Label()
        Me.lbl6Filters = New System.Windows.Forms.Label()
        Me.lbl6Mixers = New System.Windows.Forms.Label()
        Me.lbl6Queries = New System.Windows.Forms.Label()
        Me.lbl6Playlists = New System.Windows.Forms.Label()
        Me.lbl6SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl6Players = New System.Windows.Forms.Label()
        Me.lbl5Users = New System.Windows.Forms.Label()
        Me.lbl5Filters = New System.Windows.Forms.Label()
        Me.lbl5Mixers = New System.Windows.Forms.Label()
        Me.lbl5Queries = New System.Windows.Forms.Label()
        Me.lbl5Playlists = New System.Windows.Forms.Label()
        Me.lbl5SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl5Players = New System.Windows.Forms.Label()
        Me.lbl4Users = New System.Windows.Forms.Label()
        Me.lbl4Filters = New System.Windows.Forms.Label()
        Me.lbl4Mixers = New System.Windows.Forms.Label()
        Me.lbl4Queries = New System.Windows.Forms.Label()
        Me.lbl4Playlists = New System.Windows.Forms.Label()
        Me.lbl4SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl4Players = New System.Windows.Forms.Label()
        Me.lblBuy3 = New System.Windows.Forms.LinkLabel()
        Me.lblBuy2 = New System.Windows.Forms.LinkLabel()
        Me.lblBuy1 = New System.Windows.Forms.LinkLabel()
        Me.lbl3Users = New System.Windows.Forms.Label()
        Me.lbl3Filters = New System.Windows.Forms.Label()
        Me.lbl3Mixers = New System.Windows.Forms.Label()
        Me.lbl3Queries = New System.Windows.Forms.Label()
        Me.lbl3Playlists = New System.Windows.Forms.Label()
        Me.lbl3SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl3Players = New System.Windows.Forms.Label()
        Me.lbl2Users = New System.Windows.Forms.Label()
        Me.lbl2Filters = New System.Windows.Forms.Label()
        Me.lbl2Mixers = New System.Windows.Forms.Label()
        Me.lbl2Queries = New System.Windows.Forms.Label()
        Me.lbl2Playlists = New System.Windows.Forms.Label()
        Me.lbl2SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl2Players = New System.Windows.Forms.Label()
        Me.lblNLHelp = New System.Windows.Forms.Label()
        Me.lbl1Users = New System.Windows.Forms.Label()
        Me.lbl1Filters = New System.Windows.Forms.Label()
        Me.lbl1Mixers = New System.Windows.Forms.Label()
        Me.lbl1Queries = New System.Windows.Forms.Label()
        Me.lbl1Playlists = New System.Windows.Forms.Label()
        Me.lbl1SamplePlayers = New System.Windows.Forms.Label()
        Me.lbl1Players = New System.Windows.Forms.Label()
        Me.lblLimitUsers = New System.Windows.Forms.Label()
        Me.lblLimitFilters = New System.Windows.Forms.Label()
        Me.lblLimitMixers = New System.Windows.Forms.Label()
        Me.lblLimitQueries = New System.Windows.Forms.Label()
        Me.lblLimitPlaylists = New System.Windows.Forms.Label()
        Me.lblLimitSamplePlayers = New System.Windows.Forms.Label()
        Me.lblLimitPlayers = New System.Windows.Forms.Label()
        Me.lblEdition6 = New System.Windows.Forms.Label()
        Me.lblEdition5 = New System.Windows.Forms.Label()
        Me.lblEdition4 = New System.Windows.Forms.Label()
        Me.lblEdition3 = New System.Windows.Forms.Label()
        Me.lblEdition2 = New System.Windows.Forms.Label()
        Me.lblEdition1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl6SampleBanks = New System.Windows.Forms.Label()
        Me.lbl5SampleBanks = New System.Windows.Forms.Label()
        Me.lbl4SampleBanks = New System.Windows.Forms.Label()
        Me.lbl3SampleBanks = New System.Windows.Forms.Label()
        Me.lbl2SampleBanks = New System.Windows.Forms.Label()
        Me.lbl1SampleBanks = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSampleBankItems = New System.Windows.Forms.Label()
        Me.lblSampleBankEdition = New System.Windows.Forms.Label()
        Me.lblSampleBank = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbItems.SuspendLayout()
        Me.gbEdition.SuspendLayout()
        Me.gbLimits.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPlaylist
        '
        Me.picPlaylist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlaylist.ContextMenu = Me.ctmHelpOnly
        Me.picPlaylist.Image = CType(resources.GetObject("picPlaylist.Image"), System.Drawing.Image)
        Me.picPlaylist.Location = New System.Drawing.Point(48, 96)
        Me.picPlaylist.Name = "picPlaylist"
        Me.picPlaylist.Size = New System.Drawing.Size(18, 18)
        Me.picPlaylist.TabIndex = 0
        Me.picPlaylist.TabStop = False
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
        'picPlayer
        '
        Me.picPlayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPlayer.ContextMenu = Me.ctmHelpOnly
        Me.picPlayer.Image = CType(resources.GetObject("picPlayer.Image"), System.Drawing.Image)
        Me.picPlayer.Location = New System.Drawing.Point(48, 48)
        Me.picPlayer.Name = "picPlayer"
        Me.picPlayer.Size = New System.Drawing.Size(18, 18)
        Me.picPlayer.TabIndex = 1
        Me.picPlayer.TabStop = False
        '
        'picSamplePlayer
        '
        Me.picSamplePlayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSamplePlayer.ContextMenu = Me.ctmHelpOnly
        Me.picSamplePlayer.Image = CType(resources.GetObject("picSamplePlayer.Image"), System.Drawing.Image)
        Me.picSamplePlayer.Location = New System.Drawing.Point(48, 72)
        Me.picSamplePlayer.Name = "picSamplePlayer"
        Me.picSamplePlayer.Size = New System.Drawing.Size(18, 18)
        Me.picSamplePlayer.TabIndex = 2
        Me.picSamplePlayer.TabStop = False
        '
        'picMixer
        '
        Me.picMixer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMixer.ContextMenu = Me.ctmHelpOnly
        Me.picMixer.Image = CType(resources.GetObject("picMixer.Image"), System.Drawing.Image)
        Me.picMixer.Location = New System.Drawing.Point(48, 144)
        Me.picMixer.Name = "picMixer"
        Me.picMixer.Size = New System.Drawing.Size(18, 18)
        Me.picMixer.TabIndex = 3
        Me.picMixer.TabStop = False
        '
        'picFilter
        '
        Me.picFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFilter.ContextMenu = Me.ctmHelpOnly
        Me.picFilter.Image = CType(resources.GetObject("picFilter.Image"), System.Drawing.Image)
        Me.picFilter.Location = New System.Drawing.Point(48, 168)
        Me.picFilter.Name = "picFilter"
        Me.picFilter.Size = New System.Drawing.Size(18, 18)
        Me.picFilter.TabIndex = 4
        Me.picFilter.TabStop = False
        '
        'picQuery
        '
        Me.picQuery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picQuery.ContextMenu = Me.ctmHelpOnly
        Me.picQuery.Image = CType(resources.GetObject("picQuery.Image"), System.Drawing.Image)
        Me.picQuery.Location = New System.Drawing.Point(48, 120)
        Me.picQuery.Name = "picQuery"
        Me.picQuery.Size = New System.Drawing.Size(18, 18)
        Me.picQuery.TabIndex = 5
        Me.picQuery.TabStop = False
        '
        'picUser
        '
        Me.picUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picUser.ContextMenu = Me.ctmHelpOnly
        Me.picUser.Image = CType(resources.GetObject("picUser.Image"), System.Drawing.Image)
        Me.picUser.Location = New System.Drawing.Point(48, 192)
        Me.picUser.Name = "picUser"
        Me.picUser.Size = New System.Drawing.Size(18, 18)
        Me.picUser.TabIndex = 6
        Me.picUser.TabStop = False
        '
        'gbItems
        '
        Me.gbItems.ContextMenu = Me.ctmHelpOnly
        Me.gbItems.Controls.Add(Me.PictureBox1)
        Me.gbItems.Controls.Add(Me.lblSampleBank)
        Me.gbItems.Controls.Add(Me.lblSampleBankEdition)
        Me.gbItems.Controls.Add(Me.lblSampleBankItems)
        Me.gbItems.Controls.Add(Me.lblItemsHelp)
        Me.gbItems.Controls.Add(Me.lblTitleEdition)
        Me.gbItems.Controls.Add(Me.lblTitleDesc)
        Me.gbItems.Controls.Add(Me.lblTitleNumber)
        Me.gbItems.Controls.Add(Me.lblUserEdition)
        Me.gbItems.Controls.Add(Me.lblFilterEdition)
        Me.gbItems.Controls.Add(Me.lblMixerEdition)
        Me.gbItems.Controls.Add(Me.lblQueryEdition)
        Me.gbItems.Controls.Add(Me.lblPlaylistEdition)
        Me.gbItems.Controls.Add(Me.lblSamplePlayerEdition)
        Me.gbItems.Controls.Add(Me.lblPlayerEdition)
        Me.gbItems.Controls.Add(Me.lblUser)
        Me.gbItems.Controls.Add(Me.lblFilter)
        Me.gbItems.Controls.Add(Me.lblMixer)
        Me.gbItems.Controls.Add(Me.lblQuery)
        Me.gbItems.Controls.Add(Me.lblPlaylist)
        Me.gbItems.Controls.Add(Me.lblSamplePlayer)
        Me.gbItems.Controls.Add(Me.lblPlayer)
        Me.gbItems.Controls.Add(Me.lblUserItems)
        Me.gbItems.Controls.Add(Me.lblFilterItems)
        Me.gbItems.Controls.Add(Me.lblMixerItems)
        Me.gbItems.Controls.Add(Me.lblQueryItems)
        Me.gbItems.Controls.Add(Me.lblPlaylistItems)
        Me.gbItems.Controls.Add(Me.lblSamplePlayerItems)
        Me.gbItems.Controls.Add(Me.lblPlayerItems)
        Me.gbItems.Controls.Add(Me.picQuery)
        Me.gbItems.Controls.Add(Me.picSamplePlayer)
        Me.gbItems.Controls.Add(Me.picPlayer)
        Me.gbItems.Controls.Add(Me.picFilter)
        Me.gbItems.Controls.Add(Me.picPlaylist)
        Me.gbItems.Controls.Add(Me.picMixer)
        Me.gbItems.Controls.Add(Me.picUser)
        Me.gbItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbItems.Location = New System.Drawing.Point(8, 8)
        Me.gbItems.Name = "gbItems"
        Me.gbItems.Size = New System.Drawing.Size(264, 344)
        Me.gbItems.TabIndex = 7
        Me.gbItems.TabStop = False
        Me.gbItems.Text = "liveDJpro items"
        '
        'lblItemsHelp
        '
        Me.lblItemsHelp.ContextMenu = Me.ctmHelpOnly
        Me.lblItemsHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemsHelp.Location = New System.Drawing.Point(16, 240)
        Me.lblItemsHelp.Name = "lblItemsHelp"
        Me.lblItemsHelp.Size = New System.Drawing.Size(240, 96)
        Me.lblItemsHelp.TabIndex = 31
        Me.lblItemsHelp.Text = "The information above shows your current configuration. For example, how many Pla" & _
            "yer Windows you have open, along with the Edition you need to purchase if you req" & _
            "uire that particular amount of Player Windows or less."
        Me.lblItemsHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitleEdition
        '
        Me.lblTitleEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblTitleEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleEdition.Location = New System.Drawing.Point(184, 24)
        Me.lblTitleEdition.Name = "lblTitleEdition"
        Me.lblTitleEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblTitleEdition.TabIndex = 30
        Me.lblTitleEdition.Text = "Edition"
        Me.lblTitleEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitleDesc
        '
        Me.lblTitleDesc.ContextMenu = Me.ctmHelpOnly
        Me.lblTitleDesc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleDesc.Location = New System.Drawing.Point(80, 24)
        Me.lblTitleDesc.Name = "lblTitleDesc"
        Me.lblTitleDesc.Size = New System.Drawing.Size(96, 16)
        Me.lblTitleDesc.TabIndex = 29
        Me.lblTitleDesc.Text = "Description"
        Me.lblTitleDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitleNumber
        '
        Me.lblTitleNumber.ContextMenu = Me.ctmHelpOnly
        Me.lblTitleNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleNumber.Location = New System.Drawing.Point(16, 24)
        Me.lblTitleNumber.Name = "lblTitleNumber"
        Me.lblTitleNumber.Size = New System.Drawing.Size(24, 16)
        Me.lblTitleNumber.TabIndex = 28
        Me.lblTitleNumber.Text = "#"
        Me.lblTitleNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserEdition
        '
        Me.lblUserEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblUserEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserEdition.Location = New System.Drawing.Point(184, 192)
        Me.lblUserEdition.Name = "lblUserEdition"
        Me.lblUserEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblUserEdition.TabIndex = 27
        Me.lblUserEdition.Text = "Edition"
        Me.lblUserEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFilterEdition
        '
        Me.lblFilterEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblFilterEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterEdition.Location = New System.Drawing.Point(184, 168)
        Me.lblFilterEdition.Name = "lblFilterEdition"
        Me.lblFilterEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblFilterEdition.TabIndex = 26
        Me.lblFilterEdition.Text = "Edition"
        Me.lblFilterEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMixerEdition
        '
        Me.lblMixerEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblMixerEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixerEdition.Location = New System.Drawing.Point(184, 144)
        Me.lblMixerEdition.Name = "lblMixerEdition"
        Me.lblMixerEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblMixerEdition.TabIndex = 25
        Me.lblMixerEdition.Text = "Edition"
        Me.lblMixerEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQueryEdition
        '
        Me.lblQueryEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblQueryEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQueryEdition.Location = New System.Drawing.Point(184, 120)
        Me.lblQueryEdition.Name = "lblQueryEdition"
        Me.lblQueryEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblQueryEdition.TabIndex = 24
        Me.lblQueryEdition.Text = "Edition"
        Me.lblQueryEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlaylistEdition
        '
        Me.lblPlaylistEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblPlaylistEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaylistEdition.Location = New System.Drawing.Point(184, 96)
        Me.lblPlaylistEdition.Name = "lblPlaylistEdition"
        Me.lblPlaylistEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblPlaylistEdition.TabIndex = 23
        Me.lblPlaylistEdition.Text = "Edition"
        Me.lblPlaylistEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSamplePlayerEdition
        '
        Me.lblSamplePlayerEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblSamplePlayerEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSamplePlayerEdition.Location = New System.Drawing.Point(184, 72)
        Me.lblSamplePlayerEdition.Name = "lblSamplePlayerEdition"
        Me.lblSamplePlayerEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblSamplePlayerEdition.TabIndex = 22
        Me.lblSamplePlayerEdition.Text = "Edition"
        Me.lblSamplePlayerEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayerEdition
        '
        Me.lblPlayerEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblPlayerEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerEdition.Location = New System.Drawing.Point(184, 48)
        Me.lblPlayerEdition.Name = "lblPlayerEdition"
        Me.lblPlayerEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblPlayerEdition.TabIndex = 21
        Me.lblPlayerEdition.Text = "Edition"
        Me.lblPlayerEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.ContextMenu = Me.ctmHelpOnly
        Me.lblUser.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Location = New System.Drawing.Point(16, 192)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(24, 16)
        Me.lblUser.TabIndex = 20
        Me.lblUser.Text = "0"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFilter
        '
        Me.lblFilter.ContextMenu = Me.ctmHelpOnly
        Me.lblFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter.Location = New System.Drawing.Point(16, 168)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(24, 16)
        Me.lblFilter.TabIndex = 19
        Me.lblFilter.Text = "0"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMixer
        '
        Me.lblMixer.ContextMenu = Me.ctmHelpOnly
        Me.lblMixer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixer.Location = New System.Drawing.Point(16, 144)
        Me.lblMixer.Name = "lblMixer"
        Me.lblMixer.Size = New System.Drawing.Size(24, 16)
        Me.lblMixer.TabIndex = 18
        Me.lblMixer.Text = "0"
        Me.lblMixer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQuery
        '
        Me.lblQuery.ContextMenu = Me.ctmHelpOnly
        Me.lblQuery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuery.Location = New System.Drawing.Point(16, 120)
        Me.lblQuery.Name = "lblQuery"
        Me.lblQuery.Size = New System.Drawing.Size(24, 16)
        Me.lblQuery.TabIndex = 17
        Me.lblQuery.Text = "0"
        Me.lblQuery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlaylist
        '
        Me.lblPlaylist.ContextMenu = Me.ctmHelpOnly
        Me.lblPlaylist.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaylist.Location = New System.Drawing.Point(16, 96)
        Me.lblPlaylist.Name = "lblPlaylist"
        Me.lblPlaylist.Size = New System.Drawing.Size(24, 16)
        Me.lblPlaylist.TabIndex = 16
        Me.lblPlaylist.Text = "0"
        Me.lblPlaylist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSamplePlayer
        '
        Me.lblSamplePlayer.ContextMenu = Me.ctmHelpOnly
        Me.lblSamplePlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSamplePlayer.Location = New System.Drawing.Point(16, 72)
        Me.lblSamplePlayer.Name = "lblSamplePlayer"
        Me.lblSamplePlayer.Size = New System.Drawing.Size(24, 16)
        Me.lblSamplePlayer.TabIndex = 15
        Me.lblSamplePlayer.Text = "0"
        Me.lblSamplePlayer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlayer
        '
        Me.lblPlayer.ContextMenu = Me.ctmHelpOnly
        Me.lblPlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.Location = New System.Drawing.Point(16, 48)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(24, 16)
        Me.lblPlayer.TabIndex = 14
        Me.lblPlayer.Text = "0"
        Me.lblPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserItems
        '
        Me.lblUserItems.ContextMenu = Me.ctmHelpOnly
        Me.lblUserItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserItems.Location = New System.Drawing.Point(80, 192)
        Me.lblUserItems.Name = "lblUserItems"
        Me.lblUserItems.Size = New System.Drawing.Size(96, 16)
        Me.lblUserItems.TabIndex = 13
        Me.lblUserItems.Text = "User"
        Me.lblUserItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFilterItems
        '
        Me.lblFilterItems.ContextMenu = Me.ctmHelpOnly
        Me.lblFilterItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterItems.Location = New System.Drawing.Point(80, 168)
        Me.lblFilterItems.Name = "lblFilterItems"
        Me.lblFilterItems.Size = New System.Drawing.Size(96, 16)
        Me.lblFilterItems.TabIndex = 12
        Me.lblFilterItems.Text = "Filter"
        Me.lblFilterItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMixerItems
        '
        Me.lblMixerItems.ContextMenu = Me.ctmHelpOnly
        Me.lblMixerItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixerItems.Location = New System.Drawing.Point(80, 144)
        Me.lblMixerItems.Name = "lblMixerItems"
        Me.lblMixerItems.Size = New System.Drawing.Size(96, 16)
        Me.lblMixerItems.TabIndex = 11
        Me.lblMixerItems.Text = "Mixer"
        Me.lblMixerItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQueryItems
        '
        Me.lblQueryItems.ContextMenu = Me.ctmHelpOnly
        Me.lblQueryItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQueryItems.Location = New System.Drawing.Point(80, 120)
        Me.lblQueryItems.Name = "lblQueryItems"
        Me.lblQueryItems.Size = New System.Drawing.Size(96, 16)
        Me.lblQueryItems.TabIndex = 10
        Me.lblQueryItems.Text = "Query"
        Me.lblQueryItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlaylistItems
        '
        Me.lblPlaylistItems.ContextMenu = Me.ctmHelpOnly
        Me.lblPlaylistItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaylistItems.Location = New System.Drawing.Point(80, 96)
        Me.lblPlaylistItems.Name = "lblPlaylistItems"
        Me.lblPlaylistItems.Size = New System.Drawing.Size(96, 16)
        Me.lblPlaylistItems.TabIndex = 9
        Me.lblPlaylistItems.Text = "Playlist"
        Me.lblPlaylistItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSamplePlayerItems
        '
        Me.lblSamplePlayerItems.ContextMenu = Me.ctmHelpOnly
        Me.lblSamplePlayerItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSamplePlayerItems.Location = New System.Drawing.Point(80, 72)
        Me.lblSamplePlayerItems.Name = "lblSamplePlayerItems"
        Me.lblSamplePlayerItems.Size = New System.Drawing.Size(96, 16)
        Me.lblSamplePlayerItems.TabIndex = 8
        Me.lblSamplePlayerItems.Text = "Sample Player"
        Me.lblSamplePlayerItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayerItems
        '
        Me.lblPlayerItems.ContextMenu = Me.ctmHelpOnly
        Me.lblPlayerItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerItems.Location = New System.Drawing.Point(80, 48)
        Me.lblPlayerItems.Name = "lblPlayerItems"
        Me.lblPlayerItems.Size = New System.Drawing.Size(96, 16)
        Me.lblPlayerItems.TabIndex = 7
        Me.lblPlayerItems.Text = "Player"
        Me.lblPlayerItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbEdition
        '
        Me.gbEdition.ContextMenu = Me.ctmHelpOnly
        Me.gbEdition.Controls.Add(Me.lblMainEdition)
        Me.gbEdition.Controls.Add(Me.lblEditionHelp)
        Me.gbEdition.Controls.Add(Me.lblBuyMain)
        Me.gbEdition.Location = New System.Drawing.Point(280, 8)
        Me.gbEdition.Name = "gbEdition"
        Me.gbEdition.Size = New System.Drawing.Size(160, 344)
        Me.gbEdition.TabIndex = 8
        Me.gbEdition.TabStop = False
        Me.gbEdition.Text = "Edition"
        '
        'lblMainEdition
        '
        Me.lblMainEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblMainEdition.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainEdition.Location = New System.Drawing.Point(8, 24)
        Me.lblMainEdition.Name = "lblMainEdition"
        Me.lblMainEdition.Size = New System.Drawing.Size(144, 24)
        Me.lblMainEdition.TabIndex = 31
        Me.lblMainEdition.Text = "Edition"
        Me.lblMainEdition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEditionHelp
        '
        Me.lblEditionHelp.ContextMenu = Me.ctmHelpOnly
        Me.lblEditionHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEditionHelp.Location = New System.Drawing.Point(8, 80)
        Me.lblEditionHelp.Name = "lblEditionHelp"
        Me.lblEditionHelp.Size = New System.Drawing.Size(144, 120)
        Me.lblEditionHelp.TabIndex = 32
        Me.lblEditionHelp.Text = "This is Edition you need to purchase if you wish to use your current configuratio" & _
            "n. You can change your configuration while this Window is open to see what effec" & _
            "t it will have on the Edition you need."
        Me.lblEditionHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBuyMain
        '
        Me.lblBuyMain.ContextMenu = Me.ctmHelpOnly
        Me.lblBuyMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuyMain.Location = New System.Drawing.Point(56, 48)
        Me.lblBuyMain.Name = "lblBuyMain"
        Me.lblBuyMain.Size = New System.Drawing.Size(48, 24)
        Me.lblBuyMain.TabIndex = 95
        Me.lblBuyMain.TabStop = True
        Me.lblBuyMain.Text = "Buy"
        Me.lblBuyMain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuyMain, "Click to buy this Edition")
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Enabled = True
        Me.tmrDisplay.Interval = 2000
        '
        'gbLimits
        '
        Me.gbLimits.ContextMenu = Me.ctmHelpOnly
        Me.gbLimits.Controls.Add(Me.lbl6SampleBanks)
        Me.gbLimits.Controls.Add(Me.lbl5SampleBanks)
        Me.gbLimits.Controls.Add(Me.lbl4SampleBanks)
        Me.gbLimits.Controls.Add(Me.lbl3SampleBanks)
        Me.gbLimits.Controls.Add(Me.lbl2SampleBanks)
        Me.gbLimits.Controls.Add(Me.lbl1SampleBanks)
        Me.gbLimits.Controls.Add(Me.Label7)
        Me.gbLimits.Controls.Add(Me.lblUserHelp)
        Me.gbLimits.Controls.Add(Me.lblBuy6)
        Me.gbLimits.Controls.Add(Me.lblBuy5)
        Me.gbLimits.Controls.Add(Me.lblBuy4)
        Me.gbLimits.Controls.Add(Me.lbl6Users)
        Me.gbLimits.Controls.Add(Me.lbl6Filters)
        Me.gbLimits.Controls.Add(Me.lbl6Mixers)
        Me.gbLimits.Controls.Add(Me.lbl6Queries)
        Me.gbLimits.Controls.Add(Me.lbl6Playlists)
        Me.gbLimits.Controls.Add(Me.lbl6SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl6Players)
        Me.gbLimits.Controls.Add(Me.lbl5Users)
        Me.gbLimits.Controls.Add(Me.lbl5Filters)
        Me.gbLimits.Controls.Add(Me.lbl5Mixers)
        Me.gbLimits.Controls.Add(Me.lbl5Queries)
        Me.gbLimits.Controls.Add(Me.lbl5Playlists)
        Me.gbLimits.Controls.Add(Me.lbl5SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl5Players)
        Me.gbLimits.Controls.Add(Me.lbl4Users)
        Me.gbLimits.Controls.Add(Me.lbl4Filters)
        Me.gbLimits.Controls.Add(Me.lbl4Mixers)
        Me.gbLimits.Controls.Add(Me.lbl4Queries)
        Me.gbLimits.Controls.Add(Me.lbl4Playlists)
        Me.gbLimits.Controls.Add(Me.lbl4SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl4Players)
        Me.gbLimits.Controls.Add(Me.lblBuy3)
        Me.gbLimits.Controls.Add(Me.lblBuy2)
        Me.gbLimits.Controls.Add(Me.lblBuy1)
        Me.gbLimits.Controls.Add(Me.lbl3Users)
        Me.gbLimits.Controls.Add(Me.lbl3Filters)
        Me.gbLimits.Controls.Add(Me.lbl3Mixers)
        Me.gbLimits.Controls.Add(Me.lbl3Queries)
        Me.gbLimits.Controls.Add(Me.lbl3Playlists)
        Me.gbLimits.Controls.Add(Me.lbl3SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl3Players)
        Me.gbLimits.Controls.Add(Me.lbl2Users)
        Me.gbLimits.Controls.Add(Me.lbl2Filters)
        Me.gbLimits.Controls.Add(Me.lbl2Mixers)
        Me.gbLimits.Controls.Add(Me.lbl2Queries)
        Me.gbLimits.Controls.Add(Me.lbl2Playlists)
        Me.gbLimits.Controls.Add(Me.lbl2SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl2Players)
        Me.gbLimits.Controls.Add(Me.lblNLHelp)
        Me.gbLimits.Controls.Add(Me.lbl1Users)
        Me.gbLimits.Controls.Add(Me.lbl1Filters)
        Me.gbLimits.Controls.Add(Me.lbl1Mixers)
        Me.gbLimits.Controls.Add(Me.lbl1Queries)
        Me.gbLimits.Controls.Add(Me.lbl1Playlists)
        Me.gbLimits.Controls.Add(Me.lbl1SamplePlayers)
        Me.gbLimits.Controls.Add(Me.lbl1Players)
        Me.gbLimits.Controls.Add(Me.lblLimitUsers)
        Me.gbLimits.Controls.Add(Me.lblLimitFilters)
        Me.gbLimits.Controls.Add(Me.lblLimitMixers)
        Me.gbLimits.Controls.Add(Me.lblLimitQueries)
        Me.gbLimits.Controls.Add(Me.lblLimitPlaylists)
        Me.gbLimits.Controls.Add(Me.lblLimitSamplePlayers)
        Me.gbLimits.Controls.Add(Me.lblLimitPlayers)
        Me.gbLimits.Controls.Add(Me.lblEdition6)
        Me.gbLimits.Controls.Add(Me.lblEdition5)
        Me.gbLimits.Controls.Add(Me.lblEdition4)
        Me.gbLimits.Controls.Add(Me.lblEdition3)
        Me.gbLimits.Controls.Add(Me.lblEdition2)
        Me.gbLimits.Controls.Add(Me.lblEdition1)
        Me.gbLimits.Location = New System.Drawing.Point(448, 8)
        Me.gbLimits.Name = "gbLimits"
        Me.gbLimits.Size = New System.Drawing.Size(472, 344)
        Me.gbLimits.TabIndex = 9
        Me.gbLimits.TabStop = False
        Me.gbLimits.Text = "Edition limitations"
        '
        'lblUserHelp
        '
        Me.lblUserHelp.ContextMenu = Me.ctmHelpOnly
        Me.lblUserHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserHelp.Location = New System.Drawing.Point(112, 288)
        Me.lblUserHelp.Name = "lblUserHelp"
        Me.lblUserHelp.Size = New System.Drawing.Size(352, 16)
        Me.lblUserHelp.TabIndex = 94
        Me.lblUserHelp.Text = "* The number of users shown is in addition to the Administrator login"
        Me.lblUserHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuy6
        '
        Me.lblBuy6.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy6.Location = New System.Drawing.Point(392, 240)
        Me.lblBuy6.Name = "lblBuy6"
        Me.lblBuy6.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy6.TabIndex = 93
        Me.lblBuy6.TabStop = True
        Me.lblBuy6.Text = "Buy"
        Me.lblBuy6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy6, "Click to buy this Edition")
        '
        'lblBuy5
        '
        Me.lblBuy5.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy5.Location = New System.Drawing.Point(336, 240)
        Me.lblBuy5.Name = "lblBuy5"
        Me.lblBuy5.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy5.TabIndex = 92
        Me.lblBuy5.TabStop = True
        Me.lblBuy5.Text = "Buy"
        Me.lblBuy5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy5, "Click to buy this Edition")
        '
        'lblBuy4
        '
        Me.lblBuy4.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy4.Location = New System.Drawing.Point(280, 240)
        Me.lblBuy4.Name = "lblBuy4"
        Me.lblBuy4.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy4.TabIndex = 91
        Me.lblBuy4.TabStop = True
        Me.lblBuy4.Text = "Buy"
        Me.lblBuy4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy4, "Click to buy this Edition")
        '
        'lbl6Users
        '
        Me.lbl6Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Users.Location = New System.Drawing.Point(392, 192)
        Me.lbl6Users.Name = "lbl6Users"
        Me.lbl6Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Users.TabIndex = 90
        Me.lbl6Users.Text = "0"
        Me.lbl6Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6Filters
        '
        Me.lbl6Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Filters.Location = New System.Drawing.Point(392, 168)
        Me.lbl6Filters.Name = "lbl6Filters"
        Me.lbl6Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Filters.TabIndex = 89
        Me.lbl6Filters.Text = "0"
        Me.lbl6Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6Mixers
        '
        Me.lbl6Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Mixers.Location = New System.Drawing.Point(392, 144)
        Me.lbl6Mixers.Name = "lbl6Mixers"
        Me.lbl6Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Mixers.TabIndex = 88
        Me.lbl6Mixers.Text = "0"
        Me.lbl6Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6Queries
        '
        Me.lbl6Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Queries.Location = New System.Drawing.Point(392, 120)
        Me.lbl6Queries.Name = "lbl6Queries"
        Me.lbl6Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Queries.TabIndex = 87
        Me.lbl6Queries.Text = "0"
        Me.lbl6Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6Playlists
        '
        Me.lbl6Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Playlists.Location = New System.Drawing.Point(392, 96)
        Me.lbl6Playlists.Name = "lbl6Playlists"
        Me.lbl6Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Playlists.TabIndex = 86
        Me.lbl6Playlists.Text = "0"
        Me.lbl6Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6SamplePlayers
        '
        Me.lbl6SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl6SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6SamplePlayers.Location = New System.Drawing.Point(392, 72)
        Me.lbl6SamplePlayers.Name = "lbl6SamplePlayers"
        Me.lbl6SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl6SamplePlayers.TabIndex = 85
        Me.lbl6SamplePlayers.Text = "0"
        Me.lbl6SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6Players
        '
        Me.lbl6Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl6Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Players.Location = New System.Drawing.Point(392, 48)
        Me.lbl6Players.Name = "lbl6Players"
        Me.lbl6Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl6Players.TabIndex = 84
        Me.lbl6Players.Text = "0"
        Me.lbl6Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Users
        '
        Me.lbl5Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Users.Location = New System.Drawing.Point(336, 192)
        Me.lbl5Users.Name = "lbl5Users"
        Me.lbl5Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Users.TabIndex = 83
        Me.lbl5Users.Text = "0"
        Me.lbl5Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Filters
        '
        Me.lbl5Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Filters.Location = New System.Drawing.Point(336, 168)
        Me.lbl5Filters.Name = "lbl5Filters"
        Me.lbl5Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Filters.TabIndex = 82
        Me.lbl5Filters.Text = "0"
        Me.lbl5Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Mixers
        '
        Me.lbl5Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Mixers.Location = New System.Drawing.Point(336, 144)
        Me.lbl5Mixers.Name = "lbl5Mixers"
        Me.lbl5Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Mixers.TabIndex = 81
        Me.lbl5Mixers.Text = "0"
        Me.lbl5Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Queries
        '
        Me.lbl5Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Queries.Location = New System.Drawing.Point(336, 120)
        Me.lbl5Queries.Name = "lbl5Queries"
        Me.lbl5Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Queries.TabIndex = 80
        Me.lbl5Queries.Text = "0"
        Me.lbl5Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Playlists
        '
        Me.lbl5Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Playlists.Location = New System.Drawing.Point(336, 96)
        Me.lbl5Playlists.Name = "lbl5Playlists"
        Me.lbl5Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Playlists.TabIndex = 79
        Me.lbl5Playlists.Text = "0"
        Me.lbl5Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5SamplePlayers
        '
        Me.lbl5SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl5SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5SamplePlayers.Location = New System.Drawing.Point(336, 72)
        Me.lbl5SamplePlayers.Name = "lbl5SamplePlayers"
        Me.lbl5SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl5SamplePlayers.TabIndex = 78
        Me.lbl5SamplePlayers.Text = "0"
        Me.lbl5SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5Players
        '
        Me.lbl5Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl5Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Players.Location = New System.Drawing.Point(336, 48)
        Me.lbl5Players.Name = "lbl5Players"
        Me.lbl5Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl5Players.TabIndex = 77
        Me.lbl5Players.Text = "0"
        Me.lbl5Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Users
        '
        Me.lbl4Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Users.Location = New System.Drawing.Point(280, 192)
        Me.lbl4Users.Name = "lbl4Users"
        Me.lbl4Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Users.TabIndex = 76
        Me.lbl4Users.Text = "0"
        Me.lbl4Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Filters
        '
        Me.lbl4Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Filters.Location = New System.Drawing.Point(280, 168)
        Me.lbl4Filters.Name = "lbl4Filters"
        Me.lbl4Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Filters.TabIndex = 75
        Me.lbl4Filters.Text = "0"
        Me.lbl4Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Mixers
        '
        Me.lbl4Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Mixers.Location = New System.Drawing.Point(280, 144)
        Me.lbl4Mixers.Name = "lbl4Mixers"
        Me.lbl4Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Mixers.TabIndex = 74
        Me.lbl4Mixers.Text = "0"
        Me.lbl4Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Queries
        '
        Me.lbl4Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Queries.Location = New System.Drawing.Point(280, 120)
        Me.lbl4Queries.Name = "lbl4Queries"
        Me.lbl4Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Queries.TabIndex = 73
        Me.lbl4Queries.Text = "0"
        Me.lbl4Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Playlists
        '
        Me.lbl4Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Playlists.Location = New System.Drawing.Point(280, 96)
        Me.lbl4Playlists.Name = "lbl4Playlists"
        Me.lbl4Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Playlists.TabIndex = 72
        Me.lbl4Playlists.Text = "0"
        Me.lbl4Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4SamplePlayers
        '
        Me.lbl4SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl4SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4SamplePlayers.Location = New System.Drawing.Point(280, 72)
        Me.lbl4SamplePlayers.Name = "lbl4SamplePlayers"
        Me.lbl4SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl4SamplePlayers.TabIndex = 71
        Me.lbl4SamplePlayers.Text = "0"
        Me.lbl4SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4Players
        '
        Me.lbl4Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl4Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Players.Location = New System.Drawing.Point(280, 48)
        Me.lbl4Players.Name = "lbl4Players"
        Me.lbl4Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl4Players.TabIndex = 70
        Me.lbl4Players.Text = "0"
        Me.lbl4Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBuy3
        '
        Me.lblBuy3.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy3.Location = New System.Drawing.Point(224, 240)
        Me.lblBuy3.Name = "lblBuy3"
        Me.lblBuy3.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy3.TabIndex = 69
        Me.lblBuy3.TabStop = True
        Me.lblBuy3.Text = "Buy"
        Me.lblBuy3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy3, "Click to buy this Edition")
        '
        'lblBuy2
        '
        Me.lblBuy2.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy2.Location = New System.Drawing.Point(168, 240)
        Me.lblBuy2.Name = "lblBuy2"
        Me.lblBuy2.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy2.TabIndex = 68
        Me.lblBuy2.TabStop = True
        Me.lblBuy2.Text = "Buy"
        Me.lblBuy2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy2, "Click to buy this Edition")
        '
        'lblBuy1
        '
        Me.lblBuy1.ContextMenu = Me.ctmHelpOnly
        Me.lblBuy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuy1.Location = New System.Drawing.Point(112, 240)
        Me.lblBuy1.Name = "lblBuy1"
        Me.lblBuy1.Size = New System.Drawing.Size(56, 24)
        Me.lblBuy1.TabIndex = 67
        Me.lblBuy1.TabStop = True
        Me.lblBuy1.Text = "Buy"
        Me.lblBuy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblBuy1, "Click to buy this Edition")
        '
        'lbl3Users
        '
        Me.lbl3Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Users.Location = New System.Drawing.Point(224, 192)
        Me.lbl3Users.Name = "lbl3Users"
        Me.lbl3Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Users.TabIndex = 66
        Me.lbl3Users.Text = "0"
        Me.lbl3Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3Filters
        '
        Me.lbl3Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Filters.Location = New System.Drawing.Point(224, 168)
        Me.lbl3Filters.Name = "lbl3Filters"
        Me.lbl3Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Filters.TabIndex = 65
        Me.lbl3Filters.Text = "0"
        Me.lbl3Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3Mixers
        '
        Me.lbl3Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Mixers.Location = New System.Drawing.Point(224, 144)
        Me.lbl3Mixers.Name = "lbl3Mixers"
        Me.lbl3Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Mixers.TabIndex = 64
        Me.lbl3Mixers.Text = "0"
        Me.lbl3Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3Queries
        '
        Me.lbl3Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Queries.Location = New System.Drawing.Point(224, 120)
        Me.lbl3Queries.Name = "lbl3Queries"
        Me.lbl3Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Queries.TabIndex = 63
        Me.lbl3Queries.Text = "0"
        Me.lbl3Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3Playlists
        '
        Me.lbl3Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Playlists.Location = New System.Drawing.Point(224, 96)
        Me.lbl3Playlists.Name = "lbl3Playlists"
        Me.lbl3Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Playlists.TabIndex = 62
        Me.lbl3Playlists.Text = "0"
        Me.lbl3Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3SamplePlayers
        '
        Me.lbl3SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl3SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3SamplePlayers.Location = New System.Drawing.Point(224, 72)
        Me.lbl3SamplePlayers.Name = "lbl3SamplePlayers"
        Me.lbl3SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl3SamplePlayers.TabIndex = 61
        Me.lbl3SamplePlayers.Text = "0"
        Me.lbl3SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3Players
        '
        Me.lbl3Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl3Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Players.Location = New System.Drawing.Point(224, 48)
        Me.lbl3Players.Name = "lbl3Players"
        Me.lbl3Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl3Players.TabIndex = 60
        Me.lbl3Players.Text = "0"
        Me.lbl3Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Users
        '
        Me.lbl2Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Users.Location = New System.Drawing.Point(168, 192)
        Me.lbl2Users.Name = "lbl2Users"
        Me.lbl2Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Users.TabIndex = 59
        Me.lbl2Users.Text = "0"
        Me.lbl2Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Filters
        '
        Me.lbl2Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Filters.Location = New System.Drawing.Point(168, 168)
        Me.lbl2Filters.Name = "lbl2Filters"
        Me.lbl2Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Filters.TabIndex = 58
        Me.lbl2Filters.Text = "0"
        Me.lbl2Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Mixers
        '
        Me.lbl2Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Mixers.Location = New System.Drawing.Point(168, 144)
        Me.lbl2Mixers.Name = "lbl2Mixers"
        Me.lbl2Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Mixers.TabIndex = 57
        Me.lbl2Mixers.Text = "0"
        Me.lbl2Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Queries
        '
        Me.lbl2Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Queries.Location = New System.Drawing.Point(168, 120)
        Me.lbl2Queries.Name = "lbl2Queries"
        Me.lbl2Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Queries.TabIndex = 56
        Me.lbl2Queries.Text = "0"
        Me.lbl2Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Playlists
        '
        Me.lbl2Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Playlists.Location = New System.Drawing.Point(168, 96)
        Me.lbl2Playlists.Name = "lbl2Playlists"
        Me.lbl2Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Playlists.TabIndex = 55
        Me.lbl2Playlists.Text = "0"
        Me.lbl2Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2SamplePlayers
        '
        Me.lbl2SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl2SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2SamplePlayers.Location = New System.Drawing.Point(168, 72)
        Me.lbl2SamplePlayers.Name = "lbl2SamplePlayers"
        Me.lbl2SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl2SamplePlayers.TabIndex = 54
        Me.lbl2SamplePlayers.Text = "0"
        Me.lbl2SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2Players
        '
        Me.lbl2Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl2Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Players.Location = New System.Drawing.Point(168, 48)
        Me.lbl2Players.Name = "lbl2Players"
        Me.lbl2Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl2Players.TabIndex = 53
        Me.lbl2Players.Text = "0"
        Me.lbl2Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNLHelp
        '
        Me.lblNLHelp.ContextMenu = Me.ctmHelpOnly
        Me.lblNLHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNLHelp.Location = New System.Drawing.Point(112, 272)
        Me.lblNLHelp.Name = "lblNLHelp"
        Me.lblNLHelp.Size = New System.Drawing.Size(128, 16)
        Me.lblNLHelp.TabIndex = 52
        Me.lblNLHelp.Text = "* NL means No Limit"
        Me.lblNLHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl1Users
        '
        Me.lbl1Users.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Users.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Users.Location = New System.Drawing.Point(112, 192)
        Me.lbl1Users.Name = "lbl1Users"
        Me.lbl1Users.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Users.TabIndex = 51
        Me.lbl1Users.Text = "0"
        Me.lbl1Users.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1Filters
        '
        Me.lbl1Filters.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Filters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Filters.Location = New System.Drawing.Point(112, 168)
        Me.lbl1Filters.Name = "lbl1Filters"
        Me.lbl1Filters.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Filters.TabIndex = 50
        Me.lbl1Filters.Text = "0"
        Me.lbl1Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1Mixers
        '
        Me.lbl1Mixers.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Mixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Mixers.Location = New System.Drawing.Point(112, 144)
        Me.lbl1Mixers.Name = "lbl1Mixers"
        Me.lbl1Mixers.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Mixers.TabIndex = 49
        Me.lbl1Mixers.Text = "0"
        Me.lbl1Mixers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1Queries
        '
        Me.lbl1Queries.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Queries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Queries.Location = New System.Drawing.Point(112, 120)
        Me.lbl1Queries.Name = "lbl1Queries"
        Me.lbl1Queries.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Queries.TabIndex = 48
        Me.lbl1Queries.Text = "0"
        Me.lbl1Queries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1Playlists
        '
        Me.lbl1Playlists.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Playlists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Playlists.Location = New System.Drawing.Point(112, 96)
        Me.lbl1Playlists.Name = "lbl1Playlists"
        Me.lbl1Playlists.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Playlists.TabIndex = 47
        Me.lbl1Playlists.Text = "0"
        Me.lbl1Playlists.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1SamplePlayers
        '
        Me.lbl1SamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lbl1SamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1SamplePlayers.Location = New System.Drawing.Point(112, 72)
        Me.lbl1SamplePlayers.Name = "lbl1SamplePlayers"
        Me.lbl1SamplePlayers.Size = New System.Drawing.Size(56, 16)
        Me.lbl1SamplePlayers.TabIndex = 46
        Me.lbl1SamplePlayers.Text = "0"
        Me.lbl1SamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1Players
        '
        Me.lbl1Players.ContextMenu = Me.ctmHelpOnly
        Me.lbl1Players.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Players.Location = New System.Drawing.Point(112, 48)
        Me.lbl1Players.Name = "lbl1Players"
        Me.lbl1Players.Size = New System.Drawing.Size(56, 16)
        Me.lbl1Players.TabIndex = 45
        Me.lbl1Players.Text = "0"
        Me.lbl1Players.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLimitUsers
        '
        Me.lblLimitUsers.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitUsers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitUsers.Location = New System.Drawing.Point(48, 192)
        Me.lblLimitUsers.Name = "lblLimitUsers"
        Me.lblLimitUsers.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitUsers.TabIndex = 44
        Me.lblLimitUsers.Text = "Users"
        Me.lblLimitUsers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitFilters
        '
        Me.lblLimitFilters.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitFilters.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitFilters.Location = New System.Drawing.Point(48, 168)
        Me.lblLimitFilters.Name = "lblLimitFilters"
        Me.lblLimitFilters.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitFilters.TabIndex = 43
        Me.lblLimitFilters.Text = "Filters"
        Me.lblLimitFilters.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitMixers
        '
        Me.lblLimitMixers.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitMixers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitMixers.Location = New System.Drawing.Point(48, 144)
        Me.lblLimitMixers.Name = "lblLimitMixers"
        Me.lblLimitMixers.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitMixers.TabIndex = 42
        Me.lblLimitMixers.Text = "Mixers"
        Me.lblLimitMixers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitQueries
        '
        Me.lblLimitQueries.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitQueries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitQueries.Location = New System.Drawing.Point(48, 120)
        Me.lblLimitQueries.Name = "lblLimitQueries"
        Me.lblLimitQueries.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitQueries.TabIndex = 41
        Me.lblLimitQueries.Text = "Queries"
        Me.lblLimitQueries.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitPlaylists
        '
        Me.lblLimitPlaylists.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitPlaylists.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitPlaylists.Location = New System.Drawing.Point(48, 96)
        Me.lblLimitPlaylists.Name = "lblLimitPlaylists"
        Me.lblLimitPlaylists.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitPlaylists.TabIndex = 40
        Me.lblLimitPlaylists.Text = "Playlists"
        Me.lblLimitPlaylists.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitSamplePlayers
        '
        Me.lblLimitSamplePlayers.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitSamplePlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitSamplePlayers.Location = New System.Drawing.Point(8, 72)
        Me.lblLimitSamplePlayers.Name = "lblLimitSamplePlayers"
        Me.lblLimitSamplePlayers.Size = New System.Drawing.Size(96, 16)
        Me.lblLimitSamplePlayers.TabIndex = 39
        Me.lblLimitSamplePlayers.Text = "Sample Players"
        Me.lblLimitSamplePlayers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLimitPlayers
        '
        Me.lblLimitPlayers.ContextMenu = Me.ctmHelpOnly
        Me.lblLimitPlayers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitPlayers.Location = New System.Drawing.Point(48, 48)
        Me.lblLimitPlayers.Name = "lblLimitPlayers"
        Me.lblLimitPlayers.Size = New System.Drawing.Size(56, 16)
        Me.lblLimitPlayers.TabIndex = 38
        Me.lblLimitPlayers.Text = "Players"
        Me.lblLimitPlayers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEdition6
        '
        Me.lblEdition6.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition6.Location = New System.Drawing.Point(392, 24)
        Me.lblEdition6.Name = "lblEdition6"
        Me.lblEdition6.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition6.TabIndex = 37
        Me.lblEdition6.Text = "Edition6"
        Me.lblEdition6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdition5
        '
        Me.lblEdition5.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition5.Location = New System.Drawing.Point(336, 24)
        Me.lblEdition5.Name = "lblEdition5"
        Me.lblEdition5.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition5.TabIndex = 36
        Me.lblEdition5.Text = "Edition5"
        Me.lblEdition5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdition4
        '
        Me.lblEdition4.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition4.Location = New System.Drawing.Point(280, 24)
        Me.lblEdition4.Name = "lblEdition4"
        Me.lblEdition4.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition4.TabIndex = 35
        Me.lblEdition4.Text = "Edition4"
        Me.lblEdition4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdition3
        '
        Me.lblEdition3.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition3.Location = New System.Drawing.Point(224, 24)
        Me.lblEdition3.Name = "lblEdition3"
        Me.lblEdition3.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition3.TabIndex = 34
        Me.lblEdition3.Text = "Edition3"
        Me.lblEdition3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdition2
        '
        Me.lblEdition2.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition2.Location = New System.Drawing.Point(168, 24)
        Me.lblEdition2.Name = "lblEdition2"
        Me.lblEdition2.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition2.TabIndex = 33
        Me.lblEdition2.Text = "Edition2"
        Me.lblEdition2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdition1
        '
        Me.lblEdition1.ContextMenu = Me.ctmHelpOnly
        Me.lblEdition1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdition1.Location = New System.Drawing.Point(112, 24)
        Me.lblEdition1.Name = "lblEdition1"
        Me.lblEdition1.Size = New System.Drawing.Size(56, 16)
        Me.lblEdition1.TabIndex = 32
        Me.lblEdition1.Text = "Edition1"
        Me.lblEdition1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6SampleBanks
        '
        Me.lbl6SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl6SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6SampleBanks.Location = New System.Drawing.Point(392, 216)
        Me.lbl6SampleBanks.Name = "lbl6SampleBanks"
        Me.lbl6SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl6SampleBanks.TabIndex = 101
        Me.lbl6SampleBanks.Text = "0"
        Me.lbl6SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5SampleBanks
        '
        Me.lbl5SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl5SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5SampleBanks.Location = New System.Drawing.Point(336, 216)
        Me.lbl5SampleBanks.Name = "lbl5SampleBanks"
        Me.lbl5SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl5SampleBanks.TabIndex = 100
        Me.lbl5SampleBanks.Text = "0"
        Me.lbl5SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4SampleBanks
        '
        Me.lbl4SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl4SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4SampleBanks.Location = New System.Drawing.Point(280, 216)
        Me.lbl4SampleBanks.Name = "lbl4SampleBanks"
        Me.lbl4SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl4SampleBanks.TabIndex = 99
        Me.lbl4SampleBanks.Text = "0"
        Me.lbl4SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3SampleBanks
        '
        Me.lbl3SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl3SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3SampleBanks.Location = New System.Drawing.Point(224, 216)
        Me.lbl3SampleBanks.Name = "lbl3SampleBanks"
        Me.lbl3SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl3SampleBanks.TabIndex = 98
        Me.lbl3SampleBanks.Text = "0"
        Me.lbl3SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2SampleBanks
        '
        Me.lbl2SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl2SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2SampleBanks.Location = New System.Drawing.Point(168, 216)
        Me.lbl2SampleBanks.Name = "lbl2SampleBanks"
        Me.lbl2SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl2SampleBanks.TabIndex = 97
        Me.lbl2SampleBanks.Text = "0"
        Me.lbl2SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1SampleBanks
        '
        Me.lbl1SampleBanks.ContextMenu = Me.ctmHelpOnly
        Me.lbl1SampleBanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1SampleBanks.Location = New System.Drawing.Point(112, 216)
        Me.lbl1SampleBanks.Name = "lbl1SampleBanks"
        Me.lbl1SampleBanks.Size = New System.Drawing.Size(56, 16)
        Me.lbl1SampleBanks.TabIndex = 96
        Me.lbl1SampleBanks.Text = "0"
        Me.lbl1SampleBanks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.ContextMenu = Me.ctmHelpOnly
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "Sample Banks"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSampleBankItems
        '
        Me.lblSampleBankItems.ContextMenu = Me.ctmHelpOnly
        Me.lblSampleBankItems.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleBankItems.Location = New System.Drawing.Point(80, 216)
        Me.lblSampleBankItems.Name = "lblSampleBankItems"
        Me.lblSampleBankItems.Size = New System.Drawing.Size(96, 16)
        Me.lblSampleBankItems.TabIndex = 32
        Me.lblSampleBankItems.Text = "Sample Bank"
        Me.lblSampleBankItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSampleBankEdition
        '
        Me.lblSampleBankEdition.ContextMenu = Me.ctmHelpOnly
        Me.lblSampleBankEdition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleBankEdition.Location = New System.Drawing.Point(184, 216)
        Me.lblSampleBankEdition.Name = "lblSampleBankEdition"
        Me.lblSampleBankEdition.Size = New System.Drawing.Size(72, 16)
        Me.lblSampleBankEdition.TabIndex = 33
        Me.lblSampleBankEdition.Text = "Edition"
        Me.lblSampleBankEdition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSampleBank
        '
        Me.lblSampleBank.ContextMenu = Me.ctmHelpOnly
        Me.lblSampleBank.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleBank.Location = New System.Drawing.Point(16, 216)
        Me.lblSampleBank.Name = "lblSampleBank"
        Me.lblSampleBank.Size = New System.Drawing.Size(24, 16)
        Me.lblSampleBank.TabIndex = 34
        Me.lblSampleBank.Text = "0"
        Me.lblSampleBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.ContextMenu = Me.ctmHelpOnly
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(48, 216)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        '
        'frmEditionInformation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(930, 360)
        Me.ContextMenu = Me.ctmHelpOnly
        Me.Controls.Add(Me.gbLimits)
        Me.Controls.Add(Me.gbEdition)
        Me.Controls.Add(Me.gbItems)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEditionInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Which Edition do I need?"
        Me.gbItems.ResumeLayout(False)
        Me.gbEdition.ResumeLayout(False)
        Me.gbLimits.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
