' Declares the controls of a Windows Forms dialog that derives from Form: check boxes, tab
' controls and their pages, group boxes, labels, text boxes, two combo boxes, picture boxes, a
' ToolBar with four buttons, a StatusBar with one panel, a ContextMenu with one item, an ImageList
' and a ToolTip. Every field is Friend WithEvents, so other code in the same assembly can reach
' the controls by name, and handlers declared with Handles clauses on these fields are attached
' whenever a field is assigned. None is created with New here, so each holds Nothing until
' something assigns it, and using one earlier raises a NullReferenceException.
Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Assigning a WithEvents field detaches the Handles-bound handlers from the object it held
    ''' before and attaches them to the new one. Replacing a control instance at run time therefore
    ''' moves its event wiring along with the field, but only if the field is assigned and not just
    ''' the form's Controls collection.
    ''' </summary>
    Friend WithEvents chkHistoryResults As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A GroupBox owns the controls in its Controls collection. Disposing or removing the box takes
    ''' its child check boxes with it, so moving a check box to another box means changing which
    ''' collection holds it, not only its location.
    ''' </summary>
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The numbered TabPage fields carry no meaning in their names. Which tab control owns each
    ''' page depends only on whose TabPages collection it is added to, so find that call before
    ''' moving or deleting a page.
    ''' </summary>
    Friend WithEvents TabPage36 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A TabControl shows its pages in the order of its TabPages collection. SelectedIndex refers
    ''' to that order, so inserting a page shifts the index of every page after it.
    ''' </summary>
    Friend WithEvents TabControl10 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' CheckBox.CheckedChanged is raised whenever Checked changes, including when code sets it. Any
    ''' routine that loads saved values into these boxes will trigger their handlers unless those
    ''' handlers account for it.
    ''' </summary>
    Friend WithEvents chkFiltersResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersStyle As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Filters, Mixers, SamplePlayer, Queries and Playlists each have fields ending in TBKeys,
    ''' TBButtons, TBText, TBHide and TBWrap. Code that walks one family and expects the matching
    ''' field in another relies on these names staying parallel.
    ''' </summary>
    Friend WithEvents chkFiltersTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersTBHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersTBWrap As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersTBHide As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' gbUser is one of the few group boxes with a descriptive name. The others are identified only
    ''' by a number, so find them by what they contain, not by their names.
    ''' </summary>
    Friend WithEvents gbUser As System.Windows.Forms.GroupBox
    Friend WithEvents chkMixersTBWrap As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The five TB fields use the prefix chkSamplePlayer, while fields such as
    ''' chkSamplePlayersResize use chkSamplePlayers, and chkSamplesStop uses chkSamples. A search by
    ''' one prefix will miss the other two.
    ''' </summary>
    Friend WithEvents chkSamplePlayerTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerTBHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerTBWrap As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents chkHistoryPopulate As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryDuplicates As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryTime As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage35 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage34 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl9 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage32 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage29 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage28 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage27 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl7 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl6 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' The Queries TB family is declared in a different order from the other families. Only the
    ''' names line up, so don't pair these fields with the other families by position.
    ''' </summary>
    Friend WithEvents chkQueriesTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesTBWrap As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesTBButtons As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so chkQueriesTbHide and chkQueriesTBHide name
    ''' the same field. A second declaration spelled with TBHide would not compile because it would
    ''' duplicate this one.
    ''' </summary>
    Friend WithEvents chkQueriesTbHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsTBHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsTBWrap As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Players family declares TBButtons, TBText, TBWrap and TBKeys but no TBHide field;
    ''' chkPlayerHideToolBar sits apart under the singular chkPlayer prefix.
    ''' </summary>
    Friend WithEvents chkPlayersTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryMedia As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryUser As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryAir As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersTBText As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersTBWrap As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlayersTBKeys As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Field names show a Main family alongside Players, Playlists, Queries, Mixers, Filters,
    ''' SamplePlayer(s), History, Media and Settings. Tab pages named tabPageMain, tabPagePlayers
    ''' and so on exist for several of them.
    ''' </summary>
    Friend WithEvents chkMainUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainWebsite As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaOpen As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryOpen As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' tabPageHistoryReporter and tabPageMediaInfo are named pages among many numbered ones. Which
    ''' tab control owns them is decided by the TabPages collection they are added to, not by their
    ''' names.
    ''' </summary>
    Friend WithEvents tabPageHistoryReporter As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The Main TB family has TBWrap, TBHide, TBMode, TBButtons and TBKey (singular) instead of
    ''' TBKeys, and it includes TBMode, which no other family has. Code that builds these names from
    ''' a common suffix list will not find all of them.
    ''' </summary>
    Friend WithEvents chkMainTBWrap As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainTBHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainTBMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainTBButtons As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistorySelect As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage37 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage38 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents chkQueriesCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesSelect As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersCopy As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkMainTBKey is singular, while every other family uses TBKeys. A lookup by name that
    ''' appends TBKeys will not find this field.
    ''' </summary>
    Friend WithEvents chkMainTBKey As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainBorder As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaPreviousNext As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainDequeue As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainDateTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainShowHideStatusBars As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainLock As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainOnAir As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainTalkOver As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainLinkAllPlayers As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainReLinkPlayers As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tabPageMediaInfo As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TabControl1 is one of ten numbered tab controls. When one of them is placed on a page of
    ''' another, tabs can be nested, and selecting an inner page does not select the outer page that
    ''' contains it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMixersLegend As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersAutoMix As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMixersSettings As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The player options are split between the chkPlayers prefix (this field, Resize, Close, New,
    ''' Rate, Pitch, Tempo, CreateCopy, Style and the TB family) and the chkPlayer prefix (Repeat,
    ''' Rewind, FF and others). Both prefixes need checking when the player options change.
    ''' </summary>
    Friend WithEvents chkPlayersTimeDisplayMode As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents chkQueriesSearchFromMemory As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkQueriesRefreshFields As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkQueriesListTimeStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesAddMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesSearchInMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesSearchMode As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkQueriesSettings As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' PictureBox1 through PictureBox4 are declared with no image set here. What each shows depends
    ''' on what is assigned to its Image property.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing when no entry is chosen.
    ''' Code that reads cmbUser has to handle that case, especially when the list is empty.
    ''' </summary>
    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A StatusBarPanel only appears when its owning StatusBar has ShowPanels set to True and the
    ''' panel is in that bar's Panels collection. Otherwise only the bar's own Text is displayed.
    ''' </summary>
    Friend WithEvents sbpTotalUsers As System.Windows.Forms.StatusBarPanel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Clicks on a legacy ToolBar arrive through its ButtonClick event. The clicked button is
    ''' e.Button, which a handler can compare with the tbb fields to tell which action was chosen.
    ''' </summary>
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' chkSamplePlayersCreateCopy and chkPlayersCreateCopy are separate boxes with the same suffix
    ''' under different prefixes. Changing one has no effect on the other.
    ''' </summary>
    Friend WithEvents chkSamplePlayersCreateCopy As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtNewUser, txtPassword1, txtPassword2 and txtOldPassword are plain TextBox fields. Any
    ''' masking of their input comes from properties such as PasswordChar or UseSystemPasswordChar,
    ''' which are not set in these declarations.
    ''' </summary>
    Friend WithEvents txtNewUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtPassword1 and txtPassword2 are two independent boxes. Nothing in their declarations ties
    ''' one to the other, so any comparison between them has to be made in code.
    ''' </summary>
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents chkPlayersResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersRate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersPitch As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersTempo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersCreateCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayersStyle As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' tabPageManagement, tabPageAccess and tabPageSettings are named pages. Hiding a TabPage by
    ''' setting Visible does not remove its tab header; it has to be taken out of the TabPages
    ''' collection and added back at the wanted index.
    ''' </summary>
    Friend WithEvents tabPageManagement As System.Windows.Forms.TabPage
    Friend WithEvents tabPageAccess As System.Windows.Forms.TabPage
    Friend WithEvents tabPageSettings As System.Windows.Forms.TabPage
    Friend WithEvents tabPageMain As System.Windows.Forms.TabPage
    Friend WithEvents tabPagePlayers As System.Windows.Forms.TabPage
    Friend WithEvents chkSettingsUserControl As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageSamplePlayers As System.Windows.Forms.TabPage
    Friend WithEvents tabPagePlaylists As System.Windows.Forms.TabPage
    Friend WithEvents tabPageQueries As System.Windows.Forms.TabPage
    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkPlayerRepeat uses the singular chkPlayer prefix, while its neighbours chkPlayersResize
    ''' and chkPlayersStyle use chkPlayers.
    ''' </summary>
    Friend WithEvents chkPlayerRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkQueriesResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesOpen As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesViewMedia As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesViewRecent As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesChangeFilter As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesEditText As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesRunSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesSortOrder As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesFileStructure As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' gbEnhanced and gbCreate are named group boxes. Setting Enabled to False on a GroupBox also
    ''' disables every child control, which is a simple way to lock a whole set of check boxes
    ''' together.
    ''' </summary>
    Friend WithEvents gbEnhanced As System.Windows.Forms.GroupBox
    Friend WithEvents chkQueriesClearList As System.Windows.Forms.CheckBox
    Friend WithEvents chkQueriesAddToPlaylist As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' sb1 is a legacy StatusBar. Panels such as sbpTotalUsers show text only when ShowPanels is
    ''' True; with it False the bar's Text property is shown instead.
    ''' </summary>
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents chkUserControlNotReq As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' An ImageList supplies images by index or key to controls that reference it, for example
    ''' through ToolBar.ImageList and ToolBarButton.ImageIndex. Reordering its images changes which
    ''' picture every such index points to.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents gbCreate As System.Windows.Forms.GroupBox
    Friend WithEvents chkMixersResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersOpen As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersManual As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersLoadCommon As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkMixersLoadPreset As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersSavePreset As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersRename As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersPreview As System.Windows.Forms.CheckBox
    Friend WithEvents chkMixersMix As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ToolBarButton raises no click event of its own, so WithEvents on tbbNewUser,
    ''' tbbResetPassword, tbbRenameUser and tbbDeleteUser gives access only to its component events.
    ''' Button actions are found by comparing with these fields in the owning ToolBar's ButtonClick
    ''' handler.
    ''' </summary>
    Friend WithEvents tbbNewUser As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbResetPassword As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbRenameUser As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDeleteUser As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkSettingsPreferences As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersFontSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerAddSamples As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerPlaySamples As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerChangeColumnIDKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerChangeSampleIDKeys As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageFilters As System.Windows.Forms.TabPage
    Friend WithEvents chkSamplePlayerChangeBankSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerChangeOutPutDevice As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerRenameBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerRemoveBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayerAddBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsResize As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsLoad As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplesStop As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageMixers As System.Windows.Forms.TabPage
    Friend WithEvents chkSamplesChangeBank As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplesPlayMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplesSettingsTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersClearSamples As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersColumnSelection As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersSampleSelection As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersRenameSamples As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersManualLoad As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersChangeDurationMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersDefaultName As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersLocateMissingMedia As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainResize As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A MenuItem raises Click when chosen. It belongs to the ContextMenu whose MenuItems
    ''' collection holds it, so it appears only when that menu is shown.
    ''' </summary>
    Friend WithEvents ctmUserConfigCreate As System.Windows.Forms.MenuItem
    Friend WithEvents chkMainClose As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainTray As System.Windows.Forms.CheckBox
    Friend WithEvents chkMainStyle As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ContextMenu appears when it is assigned to a control's ContextMenu property and the user
    ''' right-clicks that control, or when its Show method is called with a control and a point.
    ''' </summary>
    Friend WithEvents ctmUserConfig As System.Windows.Forms.ContextMenu
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlayerRewind As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' One ToolTip component serves many controls: SetToolTip stores text per control, and
    ''' GetToolTip returns an empty string for any control without one.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkPlayerFF As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerChangeVolume As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerViewSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerHideToolBar As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerHideStatusBars As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerOutputDevice As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerEject As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlayerPlayPause As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerZero As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerChangeSource As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerChangeMixer As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerChangeLinkPlayer As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerManualLoad As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayerChangeFileDisplayText As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkTypeUsername follows neither the family prefixes nor the chkSettings names, so it has to
    ''' be found by its own name.
    ''' </summary>
    Friend WithEvents chkTypeUsername As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsRenamePlaylist As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsRefreshFields As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsPlaylistTime As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The Playlists family is the largest set of check boxes in the declarations, with names for
    ''' New, Save, Load, Rename, Refresh, Move, Remove, Clear, Shuffle, Locate, Select, Advance,
    ''' Duration and others.
    ''' </summary>
    Friend WithEvents chkPlaylistsMediaStructure As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlaylistsRenameFiles As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsLocate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsSelect As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsShuffle As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsClear As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsRemove As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlaylistsMove As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlaylistsSettings As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' cmbConfig is the second ComboBox. Like cmbUser, it reports SelectedIndex -1 when nothing is
    ''' selected, and SelectedIndexChanged also fires when code changes the selection.
    ''' </summary>
    Friend WithEvents cmbConfig As System.Windows.Forms.ComboBox
    Friend WithEvents chkPlaylistsReset As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' GroupBox1 is declared near the end even though the numbered group boxes run up to
    ''' GroupBox40. The order of the fields has no effect on layout or on tab order, which follow
    ''' the containers' Controls collections and each control's TabIndex.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPlaylistsAdvance As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkPlaylistsDuration closes the list of control fields. Adding a new check box means
    ''' declaring a field like these and also creating it and placing it in a container's Controls
    ''' collection, or it will never appear.
    ''' </summary>
    Friend WithEvents chkPlaylistsDuration As System.Windows.Forms.CheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ' user inteface accessibility

    ' configurations
    Dim LastSelectedConfig As String

End Class
