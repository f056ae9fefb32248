Option Explicit On 

Imports System.data.sqlclient

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Me.TabPage20.Controls.Add(Me.GroupBox19)
        Me.TabPage20.ImageIndex = 21
        Me.TabPage20.Location = New System.Drawing.Point(4, 26)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(648, 370)
        Me.TabPage20.TabIndex = 3
        Me.TabPage20.Text = "Settings & control"
        Me.GroupBox19.Controls.Add(Me.chkPlaylistsAdvance)
        Me.GroupBox19.Controls.Add(Me.chkPlaylistsSettings)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox19.TabIndex = 49
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Settings and control"
        Me.chkPlaylistsAdvance.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsAdvance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsAdvance.Location = New System.Drawing.Point(16, 48)
        Me.chkPlaylistsAdvance.Name = "chkPlaylistsAdvance"
        Me.chkPlaylistsAdvance.Size = New System.Drawing.Size(240, 24)
        Me.chkPlaylistsAdvance.TabIndex = 46
        Me.chkPlaylistsAdvance.Text = "change the Playlist Advance Style"
        Me.chkPlaylistsSettings.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsSettings.Location = New System.Drawing.Point(16, 24)
        Me.chkPlaylistsSettings.Name = "chkPlaylistsSettings"
        Me.chkPlaylistsSettings.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsSettings.TabIndex = 45
        Me.chkPlaylistsSettings.Text = "view the Settings tab"
        Me.TabPage21.Controls.Add(Me.GroupBox35)
        Me.TabPage21.ImageIndex = 17
        Me.TabPage21.Location = New System.Drawing.Point(4, 26)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(648, 370)
        Me.TabPage21.TabIndex = 4
        Me.TabPage21.Text = "Tool bar"
        Me.GroupBox35.Controls.Add(Me.chkPlaylistsTBWrap)
        Me.GroupBox35.Controls.Add(Me.chkPlaylistsTBHide)
        Me.GroupBox35.Controls.Add(Me.chkPlaylistsTBText)
        Me.GroupBox35.Controls.Add(Me.chkPlaylistsTBButtons)
        Me.GroupBox35.Controls.Add(Me.chkPlaylistsTBKeys)
        Me.GroupBox35.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox35.TabIndex = 0
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Tool bar"
        Me.chkPlaylistsTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsTBWrap.Location = New System.Drawing.Point(16, 120)
        Me.chkPlaylistsTBWrap.Name = "chkPlaylistsTBWrap"
        Me.chkPlaylistsTBWrap.Size = New System.Drawing.Size(248, 24)
        Me.chkPlaylistsTBWrap.TabIndex = 61
        Me.chkPlaylistsTBWrap.Text = "change tool bar wrappable status"
        Me.chkPlaylistsTBHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsTBHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsTBHide.Location = New System.Drawing.Point(16, 24)
        Me.chkPlaylistsTBHide.Name = "chkPlaylistsTBHide"
        Me.chkPlaylistsTBHide.Size = New System.Drawing.Size(248, 24)
        Me.chkPlaylistsTBHide.TabIndex = 60
        Me.chkPlaylistsTBHide.Text = "show/hide tool bar"
        Me.chkPlaylistsTBText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsTBText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsTBText.Location = New System.Drawing.Point(16, 96)
        Me.chkPlaylistsTBText.Name = "chkPlaylistsTBText"
        Me.chkPlaylistsTBText.Size = New System.Drawing.Size(248, 24)
        Me.chkPlaylistsTBText.TabIndex = 59
        Me.chkPlaylistsTBText.Text = "change tool bar button text modes"
        Me.chkPlaylistsTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsTBButtons.Location = New System.Drawing.Point(16, 72)
        Me.chkPlaylistsTBButtons.Name = "chkPlaylistsTBButtons"
        Me.chkPlaylistsTBButtons.Size = New System.Drawing.Size(248, 24)
        Me.chkPlaylistsTBButtons.TabIndex = 58
        Me.chkPlaylistsTBButtons.Text = "show/hide tool bar buttons"
        Me.chkPlaylistsTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsTBKeys.Location = New System.Drawing.Point(16, 48)
        Me.chkPlaylistsTBKeys.Name = "chkPlaylistsTBKeys"
        Me.chkPlaylistsTBKeys.Size = New System.Drawing.Size(248, 24)
        Me.chkPlaylistsTBKeys.TabIndex = 57
        Me.chkPlaylistsTBKeys.Text = "change tool bar keyboard assignments"
        Me.TabPage22.Controls.Add(Me.GroupBox18)
        Me.TabPage22.ImageIndex = 16
        Me.TabPage22.Location = New System.Drawing.Point(4, 26)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(648, 370)
        Me.TabPage22.TabIndex = 5
        Me.TabPage22.Text = "Display"
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsDuration)
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsPlaylistTime)
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsSelect)
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsMediaStructure)
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsReset)
        Me.GroupBox18.Controls.Add(Me.chkPlaylistsRenamePlaylist)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox18.TabIndex = 48
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Display"
        Me.chkPlaylistsDuration.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsDuration.Location = New System.Drawing.Point(16, 96)
        Me.chkPlaylistsDuration.Name = "chkPlaylistsDuration"
        Me.chkPlaylistsDuration.Size = New System.Drawing.Size(240, 24)
        Me.chkPlaylistsDuration.TabIndex = 47
        Me.chkPlaylistsDuration.Text = "change time style of total duration"
        Me.chkPlaylistsPlaylistTime.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsPlaylistTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsPlaylistTime.Location = New System.Drawing.Point(16, 24)
        Me.chkPlaylistsPlaylistTime.Name = "chkPlaylistsPlaylistTime"
        Me.chkPlaylistsPlaylistTime.Size = New System.Drawing.Size(168, 24)
        Me.chkPlaylistsPlaylistTime.TabIndex = 42
        Me.chkPlaylistsPlaylistTime.Text = "change Playlist time style"
        Me.chkPlaylistsSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsSelect.Location = New System.Drawing.Point(16, 48)
        Me.chkPlaylistsSelect.Name = "chkPlaylistsSelect"
        Me.chkPlaylistsSelect.Size = New System.Drawing.Size(320, 24)
        Me.chkPlaylistsSelect.TabIndex = 37
        Me.chkPlaylistsSelect.Text = "use the Select functions (all, none, invert, find, random)"
        Me.chkPlaylistsMediaStructure.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsMediaStructure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsMediaStructure.Location = New System.Drawing.Point(16, 72)
        Me.chkPlaylistsMediaStructure.Name = "chkPlaylistsMediaStructure"
        Me.chkPlaylistsMediaStructure.Size = New System.Drawing.Size(272, 24)
        Me.chkPlaylistsMediaStructure.TabIndex = 41
        Me.chkPlaylistsMediaStructure.Text = "change folder or file structure view of media list"
        Me.chkPlaylistsReset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsReset.Location = New System.Drawing.Point(16, 120)
        Me.chkPlaylistsReset.Name = "chkPlaylistsReset"
        Me.chkPlaylistsReset.Size = New System.Drawing.Size(136, 24)
        Me.chkPlaylistsReset.TabIndex = 45
        Me.chkPlaylistsReset.Text = "reset Playlist name"
        Me.chkPlaylistsRenamePlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPlaylistsRenamePlaylist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPlaylistsRenamePlaylist.Location = New System.Drawing.Point(16, 144)
        Me.chkPlaylistsRenamePlaylist.Name = "chkPlaylistsRenamePlaylist"
        Me.chkPlaylistsRenamePlaylist.Size = New System.Drawing.Size(168, 24)
        Me.chkPlaylistsRenamePlaylist.TabIndex = 44
        Me.chkPlaylistsRenamePlaylist.Text = "rename Playlist"
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Allow this user to :-"
        Me.tabPageQueries.Controls.Add(Me.TabControl7)
        Me.tabPageQueries.Controls.Add(Me.Label10)
        Me.tabPageQueries.ImageIndex = 9
        Me.tabPageQueries.Location = New System.Drawing.Point(4, 51)
        Me.tabPageQueries.Name = "tabPageQueries"
        Me.tabPageQueries.Size = New System.Drawing.Size(672, 425)
        Me.tabPageQueries.TabIndex = 5
        Me.tabPageQueries.Text = "Queries"
        Me.TabControl7.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl7.Controls.Add(Me.TabPage23)
        Me.TabControl7.Controls.Add(Me.TabPage27)
        Me.TabControl7.Controls.Add(Me.TabPage24)
        Me.TabControl7.Controls.Add(Me.TabPage25)
        Me.TabControl7.Controls.Add(Me.TabPage26)
        Me.TabControl7.HotTrack = True
        Me.TabControl7.ImageList = Me.ImageList1
        Me.TabControl7.Location = New System.Drawing.Point(8, 24)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(656, 400)
        Me.TabControl7.TabIndex = 45
        Me.TabPage23.Controls.Add(Me.GroupBox11)
        Me.TabPage23.ImageIndex = 20
        Me.TabPage23.Location = New System.Drawing.Point(4, 26)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(648, 370)
        Me.TabPage23.TabIndex = 0
        Me.TabPage23.Text = "Windows & fonts"
        Me.GroupBox11.Controls.Add(Me.chkQueriesStyle)
        Me.GroupBox11.Controls.Add(Me.chkQueriesOpen)
        Me.GroupBox11.Controls.Add(Me.chkQueriesClose)
        Me.GroupBox11.Controls.Add(Me.chkQueriesResize)
        Me.GroupBox11.Controls.Add(Me.chkQueriesCopy)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox11.TabIndex = 33
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Windows and fonts"
        Me.chkQueriesStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesStyle.Location = New System.Drawing.Point(16, 16)
        Me.chkQueriesStyle.Name = "chkQueriesStyle"
        Me.chkQueriesStyle.Size = New System.Drawing.Size(344, 24)
        Me.chkQueriesStyle.TabIndex = 17
        Me.chkQueriesStyle.Text = "change the size and style of text"
        Me.chkQueriesOpen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesOpen.Location = New System.Drawing.Point(16, 40)
        Me.chkQueriesOpen.Name = "chkQueriesOpen"
        Me.chkQueriesOpen.Size = New System.Drawing.Size(344, 24)
        Me.chkQueriesOpen.TabIndex = 18
        Me.chkQueriesOpen.Text = "open new Query windows"
        Me.chkQueriesClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesClose.Location = New System.Drawing.Point(16, 64)
        Me.chkQueriesClose.Name = "chkQueriesClose"
        Me.chkQueriesClose.Size = New System.Drawing.Size(344, 24)
        Me.chkQueriesClose.TabIndex = 19
        Me.chkQueriesClose.Text = "close existing Query windows"
        Me.chkQueriesResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesResize.Location = New System.Drawing.Point(16, 88)
        Me.chkQueriesResize.Name = "chkQueriesResize"
        Me.chkQueriesResize.Size = New System.Drawing.Size(344, 24)
        Me.chkQueriesResize.TabIndex = 22
        Me.chkQueriesResize.Text = "resize the Query windows (including maximize and minimize)"
        Me.chkQueriesCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesCopy.Location = New System.Drawing.Point(16, 112)
        Me.chkQueriesCopy.Name = "chkQueriesCopy"
        Me.chkQueriesCopy.Size = New System.Drawing.Size(200, 24)
        Me.chkQueriesCopy.TabIndex = 49
        Me.chkQueriesCopy.Text = "create a copy of a Query Window"
        Me.TabPage27.Controls.Add(Me.GroupBox1)
        Me.TabPage27.ImageIndex = 22
        Me.TabPage27.Location = New System.Drawing.Point(4, 26)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(648, 370)
        Me.TabPage27.TabIndex = 4
        Me.TabPage27.Text = "Searching"
        Me.GroupBox1.Controls.Add(Me.chkQueriesEditText)
        Me.GroupBox1.Controls.Add(Me.chkQueriesRunSearch)
        Me.GroupBox1.Controls.Add(Me.chkQueriesSearchMode)
        Me.GroupBox1.Controls.Add(Me.chkQueriesSearchInMode)
        Me.GroupBox1.Controls.Add(Me.chkQueriesSearchFromMemory)
        Me.GroupBox1.Controls.Add(Me.chkQueriesChangeFilter)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Searching"
        Me.chkQueriesEditText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesEditText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesEditText.Location = New System.Drawing.Point(16, 16)
        Me.chkQueriesEditText.Name = "chkQueriesEditText"
        Me.chkQueriesEditText.Size = New System.Drawing.Size(168, 24)
        Me.chkQueriesEditText.TabIndex = 26
        Me.chkQueriesEditText.Text = "edit the search text"
        Me.chkQueriesRunSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesRunSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesRunSearch.Location = New System.Drawing.Point(16, 40)
        Me.chkQueriesRunSearch.Name = "chkQueriesRunSearch"
        Me.chkQueriesRunSearch.TabIndex = 27
        Me.chkQueriesRunSearch.Text = "run a search"
        Me.chkQueriesSearchMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSearchMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSearchMode.Location = New System.Drawing.Point(16, 64)
        Me.chkQueriesSearchMode.Name = "chkQueriesSearchMode"
        Me.chkQueriesSearchMode.Size = New System.Drawing.Size(240, 24)
        Me.chkQueriesSearchMode.TabIndex = 35
        Me.chkQueriesSearchMode.Text = "change the search mode (active/manual)"
        Me.chkQueriesSearchInMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSearchInMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSearchInMode.Location = New System.Drawing.Point(16, 88)
        Me.chkQueriesSearchInMode.Name = "chkQueriesSearchInMode"
        Me.chkQueriesSearchInMode.Size = New System.Drawing.Size(224, 24)
        Me.chkQueriesSearchInMode.TabIndex = 36
        Me.chkQueriesSearchInMode.Text = "change the search in mode (file/folder)"
        Me.chkQueriesSearchFromMemory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSearchFromMemory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSearchFromMemory.Location = New System.Drawing.Point(16, 112)
        Me.chkQueriesSearchFromMemory.Name = "chkQueriesSearchFromMemory"
        Me.chkQueriesSearchFromMemory.Size = New System.Drawing.Size(224, 24)
        Me.chkQueriesSearchFromMemory.TabIndex = 40
        Me.chkQueriesSearchFromMemory.Text = "change 'search from memory' mode"
        Me.chkQueriesChangeFilter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesChangeFilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesChangeFilter.Location = New System.Drawing.Point(16, 136)
        Me.chkQueriesChangeFilter.Name = "chkQueriesChangeFilter"
        Me.chkQueriesChangeFilter.Size = New System.Drawing.Size(192, 24)
        Me.chkQueriesChangeFilter.TabIndex = 25
        Me.chkQueriesChangeFilter.Text = "change the selected Filter"
        Me.TabPage24.Controls.Add(Me.GroupBox22)
        Me.TabPage24.ImageIndex = 8
        Me.TabPage24.Location = New System.Drawing.Point(4, 26)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(648, 370)
        Me.TabPage24.TabIndex = 1
        Me.TabPage24.Text = "Playlist building"
        Me.GroupBox22.Controls.Add(Me.chkQueriesAddToPlaylist)
        Me.GroupBox22.Controls.Add(Me.chkQueriesAddMode)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox22.TabIndex = 42
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Playlist building"
        Me.chkQueriesAddToPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesAddToPlaylist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesAddToPlaylist.Location = New System.Drawing.Point(16, 16)
        Me.chkQueriesAddToPlaylist.Name = "chkQueriesAddToPlaylist"
        Me.chkQueriesAddToPlaylist.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesAddToPlaylist.TabIndex = 31
        Me.chkQueriesAddToPlaylist.Text = "add items to a playlist from a Query window"
        Me.chkQueriesAddMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesAddMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesAddMode.Location = New System.Drawing.Point(16, 40)
        Me.chkQueriesAddMode.Name = "chkQueriesAddMode"
        Me.chkQueriesAddMode.Size = New System.Drawing.Size(144, 24)
        Me.chkQueriesAddMode.TabIndex = 37
        Me.chkQueriesAddMode.Text = "change the Add mode"
        Me.TabPage25.Controls.Add(Me.GroupBox23)
        Me.TabPage25.ImageIndex = 16
        Me.TabPage25.Location = New System.Drawing.Point(4, 26)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(648, 370)
        Me.TabPage25.TabIndex = 2
        Me.TabPage25.Text = "Display & settings"
        Me.GroupBox23.Controls.Add(Me.chkQueriesSelect)
        Me.GroupBox23.Controls.Add(Me.chkQueriesRefreshFields)
        Me.GroupBox23.Controls.Add(Me.chkQueriesClearList)
        Me.GroupBox23.Controls.Add(Me.chkQueriesListTimeStyle)
        Me.GroupBox23.Controls.Add(Me.chkQueriesSortOrder)
        Me.GroupBox23.Controls.Add(Me.chkQueriesFileStructure)
        Me.GroupBox23.Controls.Add(Me.chkQueriesViewRecent)
        Me.GroupBox23.Controls.Add(Me.chkQueriesSettings)
        Me.GroupBox23.Controls.Add(Me.chkQueriesViewMedia)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox23.TabIndex = 43
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Display and settings"
        Me.chkQueriesSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSelect.Location = New System.Drawing.Point(16, 208)
        Me.chkQueriesSelect.Name = "chkQueriesSelect"
        Me.chkQueriesSelect.Size = New System.Drawing.Size(320, 24)
        Me.chkQueriesSelect.TabIndex = 50
        Me.chkQueriesSelect.Text = "use the Select functions (all, none, invert, find, random)"
        Me.chkQueriesRefreshFields.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesRefreshFields.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesRefreshFields.Location = New System.Drawing.Point(16, 112)
        Me.chkQueriesRefreshFields.Name = "chkQueriesRefreshFields"
        Me.chkQueriesRefreshFields.TabIndex = 39
        Me.chkQueriesRefreshFields.Text = "refresh fields"
        Me.chkQueriesClearList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesClearList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesClearList.Location = New System.Drawing.Point(16, 40)
        Me.chkQueriesClearList.Name = "chkQueriesClearList"
        Me.chkQueriesClearList.Size = New System.Drawing.Size(136, 24)
        Me.chkQueriesClearList.TabIndex = 30
        Me.chkQueriesClearList.Text = "clear the media list"
        Me.chkQueriesListTimeStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesListTimeStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesListTimeStyle.Location = New System.Drawing.Point(16, 64)
        Me.chkQueriesListTimeStyle.Name = "chkQueriesListTimeStyle"
        Me.chkQueriesListTimeStyle.Size = New System.Drawing.Size(136, 24)
        Me.chkQueriesListTimeStyle.TabIndex = 38
        Me.chkQueriesListTimeStyle.Text = "change list time style"
        Me.chkQueriesSortOrder.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSortOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSortOrder.Location = New System.Drawing.Point(16, 88)
        Me.chkQueriesSortOrder.Name = "chkQueriesSortOrder"
        Me.chkQueriesSortOrder.Size = New System.Drawing.Size(224, 24)
        Me.chkQueriesSortOrder.TabIndex = 28
        Me.chkQueriesSortOrder.Text = "change the sort order of the media list"
        Me.chkQueriesFileStructure.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesFileStructure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesFileStructure.Location = New System.Drawing.Point(16, 16)
        Me.chkQueriesFileStructure.Name = "chkQueriesFileStructure"
        Me.chkQueriesFileStructure.Size = New System.Drawing.Size(320, 24)
        Me.chkQueriesFileStructure.TabIndex = 29
        Me.chkQueriesFileStructure.Text = "change the folder or file structure view of the media list"
        Me.chkQueriesViewRecent.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesViewRecent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesViewRecent.Location = New System.Drawing.Point(16, 184)
        Me.chkQueriesViewRecent.Name = "chkQueriesViewRecent"
        Me.chkQueriesViewRecent.Size = New System.Drawing.Size(192, 24)
        Me.chkQueriesViewRecent.TabIndex = 24
        Me.chkQueriesViewRecent.Text = "view the 'Recent search text' tab"
        Me.chkQueriesSettings.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesSettings.Location = New System.Drawing.Point(16, 136)
        Me.chkQueriesSettings.Name = "chkQueriesSettings"
        Me.chkQueriesSettings.Size = New System.Drawing.Size(144, 24)
        Me.chkQueriesSettings.TabIndex = 34
        Me.chkQueriesSettings.Text = "view the 'Settings' tab"
        Me.chkQueriesViewMedia.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesViewMedia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesViewMedia.Location = New System.Drawing.Point(16, 160)
        Me.chkQueriesViewMedia.Name = "chkQueriesViewMedia"
        Me.chkQueriesViewMedia.Size = New System.Drawing.Size(136, 24)
        Me.chkQueriesViewMedia.TabIndex = 23
        Me.chkQueriesViewMedia.Text = "view the 'Media' tab"
        Me.TabPage26.Controls.Add(Me.GroupBox30)
        Me.TabPage26.ImageIndex = 17
        Me.TabPage26.Location = New System.Drawing.Point(4, 26)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(648, 370)
        Me.TabPage26.TabIndex = 3
        Me.TabPage26.Text = "Tool bar"
        Me.GroupBox30.Controls.Add(Me.chkQueriesTbHide)
        Me.GroupBox30.Controls.Add(Me.chkQueriesTBButtons)
        Me.GroupBox30.Controls.Add(Me.chkQueriesTBWrap)
        Me.GroupBox30.Controls.Add(Me.chkQueriesTBText)
        Me.GroupBox30.Controls.Add(Me.chkQueriesTBKeys)
        Me.GroupBox30.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox30.TabIndex = 44
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Tool bar"
        Me.chkQueriesTbHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesTbHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesTbHide.Location = New System.Drawing.Point(16, 16)
        Me.chkQueriesTbHide.Name = "chkQueriesTbHide"
        Me.chkQueriesTbHide.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesTbHide.TabIndex = 60
        Me.chkQueriesTbHide.Text = "show/hide tool bar"
        Me.chkQueriesTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesTBButtons.Location = New System.Drawing.Point(16, 64)
        Me.chkQueriesTBButtons.Name = "chkQueriesTBButtons"
        Me.chkQueriesTBButtons.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesTBButtons.TabIndex = 58
        Me.chkQueriesTBButtons.Text = "show/hide tool bar buttons"
        Me.chkQueriesTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesTBWrap.Location = New System.Drawing.Point(16, 112)
        Me.chkQueriesTBWrap.Name = "chkQueriesTBWrap"
        Me.chkQueriesTBWrap.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesTBWrap.TabIndex = 61
        Me.chkQueriesTBWrap.Text = "change tool bar wrappable status"
        Me.chkQueriesTBText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesTBText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesTBText.Location = New System.Drawing.Point(16, 88)
        Me.chkQueriesTBText.Name = "chkQueriesTBText"
        Me.chkQueriesTBText.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesTBText.TabIndex = 59
        Me.chkQueriesTBText.Text = "change tool bar button text modes"
        Me.chkQueriesTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkQueriesTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQueriesTBKeys.Location = New System.Drawing.Point(16, 40)
        Me.chkQueriesTBKeys.Name = "chkQueriesTBKeys"
        Me.chkQueriesTBKeys.Size = New System.Drawing.Size(248, 24)
        Me.chkQueriesTBKeys.TabIndex = 57
        Me.chkQueriesTBKeys.Text = "change tool bar keyboard assignments"
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 16)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Allow this user to :-"
        Me.tabPageMixers.Controls.Add(Me.TabControl8)
        Me.tabPageMixers.Controls.Add(Me.Label11)
        Me.tabPageMixers.ImageIndex = 10
        Me.tabPageMixers.Location = New System.Drawing.Point(4, 51)
        Me.tabPageMixers.Name = "tabPageMixers"
        Me.tabPageMixers.Size = New System.Drawing.Size(672, 425)
        Me.tabPageMixers.TabIndex = 6
        Me.tabPageMixers.Text = "Mixers"
        Me.TabControl8.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl8.Controls.Add(Me.TabPage28)
        Me.TabControl8.Controls.Add(Me.TabPage29)
        Me.TabControl8.Controls.Add(Me.TabPage30)
        Me.TabControl8.Controls.Add(Me.TabPage31)
        Me.TabControl8.Controls.Add(Me.TabPage32)
        Me.TabControl8.HotTrack = True
        Me.TabControl8.ImageList = Me.ImageList1
        Me.TabControl8.Location = New System.Drawing.Point(8, 24)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(656, 400)
        Me.TabControl8.TabIndex = 40
        Me.TabPage28.Controls.Add(Me.GroupBox12)
        Me.TabPage28.ImageIndex = 20
        Me.TabPage28.Location = New System.Drawing.Point(4, 26)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(648, 370)
        Me.TabPage28.TabIndex = 0
        Me.TabPage28.Text = "Windows & fonts"
        Me.GroupBox12.Controls.Add(Me.chkMixersStyle)
        Me.GroupBox12.Controls.Add(Me.chkMixersOpen)
        Me.GroupBox12.Controls.Add(Me.chkMixersClose)
        Me.GroupBox12.Controls.Add(Me.chkMixersResize)
        Me.GroupBox12.Controls.Add(Me.chkMixersCopy)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox12.TabIndex = 34
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Windows and fonts"
        Me.chkMixersStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersStyle.Location = New System.Drawing.Point(16, 16)
        Me.chkMixersStyle.Name = "chkMixersStyle"
        Me.chkMixersStyle.Size = New System.Drawing.Size(208, 24)
        Me.chkMixersStyle.TabIndex = 15
        Me.chkMixersStyle.Text = "change the size and style of text"
        Me.chkMixersOpen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersOpen.Location = New System.Drawing.Point(16, 40)
        Me.chkMixersOpen.Name = "chkMixersOpen"
        Me.chkMixersOpen.Size = New System.Drawing.Size(208, 24)
        Me.chkMixersOpen.TabIndex = 16
        Me.chkMixersOpen.Text = "open new Mixers"
        Me.chkMixersClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersClose.Location = New System.Drawing.Point(16, 64)
        Me.chkMixersClose.Name = "chkMixersClose"
        Me.chkMixersClose.Size = New System.Drawing.Size(208, 24)
        Me.chkMixersClose.TabIndex = 17
        Me.chkMixersClose.Text = "close existing Mixers"
        Me.chkMixersResize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersResize.Location = New System.Drawing.Point(16, 88)
        Me.chkMixersResize.Name = "chkMixersResize"
        Me.chkMixersResize.Size = New System.Drawing.Size(344, 24)
        Me.chkMixersResize.TabIndex = 18
        Me.chkMixersResize.Text = "resize the Mixer windows (including maximise and minimise)"
        Me.chkMixersCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersCopy.Location = New System.Drawing.Point(16, 112)
        Me.chkMixersCopy.Name = "chkMixersCopy"
        Me.chkMixersCopy.Size = New System.Drawing.Size(160, 24)
        Me.chkMixersCopy.TabIndex = 49
        Me.chkMixersCopy.Text = "create a copy of a Mixer"
        Me.TabPage29.Controls.Add(Me.GroupBox26)
        Me.TabPage29.ImageIndex = 25
        Me.TabPage29.Location = New System.Drawing.Point(4, 26)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(648, 370)
        Me.TabPage29.TabIndex = 1
        Me.TabPage29.Text = "Presets"
        Me.GroupBox26.Controls.Add(Me.chkMixersLoadCommon)
        Me.GroupBox26.Controls.Add(Me.chkMixersLoadPreset)
        Me.GroupBox26.Controls.Add(Me.chkMixersSavePreset)
        Me.GroupBox26.Controls.Add(Me.chkMixersRename)
        Me.GroupBox26.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox26.TabIndex = 39
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Presets"
        Me.chkMixersLoadCommon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMixersLoadCommon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMixersLoadCommon.Location = New System.Drawing.Point(16, 16)
        Me.chkMixersLoadCommon.Name = "chkMixersLoadCommon"
        Me.chkMixersLoadCommon.Size = New System.Drawing.Size(152, 24)
        Me.chkMixersLoadCommon.TabIndex = 20
        Me.chkMixersLoadCommon.Text = "load a common preset"
    End Sub

#End Region
End Class
