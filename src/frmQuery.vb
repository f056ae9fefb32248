' Declares the controls of a Windows Forms search window and a handful of private per-instance
' fields. The controls are a search text box, a toolbar, three list views, a tab control, two
' status bars, a progress bar, a folder browser, a display timer, check boxes for file types, and
' context menus with their items. Each control is declared WithEvents, so any method can bind to
' its events with a Handles clause. Each field is Nothing until assigned, so reading one before
' the form's controls exist throws a NullReferenceException.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Imports Microsoft.Win32
Imports System.Messaging
Imports CrystalDecisions.CrystalReports.Engine
Imports AudioDjStudio


Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ctmToolFilter1 is the first of ten numbered filter items, ctmToolFilter1 through
    ''' ctmToolFilter10, plus ctmToolFilterNone. Code that picks one of them by number must stay
    ''' within that range of ten.
    ''' </summary>
    Friend WithEvents ctmToolFilter1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Five check boxes, chkMP3, chkWAV, chkOGG, chkWMA and chkMOD, share their suffix with five
    ''' labels of the same names. Adding another file type means declaring both a check box and its
    ''' label.
    ''' </summary>
    Friend WithEvents chkMOD As System.Windows.Forms.CheckBox
    Friend WithEvents lblMP3 As System.Windows.Forms.Label
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents chkWMA As System.Windows.Forms.CheckBox
    Friend WithEvents lblWAV As System.Windows.Forms.Label
    Friend WithEvents lblOGG As System.Windows.Forms.Label
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents lblWMA As System.Windows.Forms.Label
    Friend WithEvents lblMOD As System.Windows.Forms.Label
    Friend WithEvents gbFileTypes As System.Windows.Forms.GroupBox
    Friend WithEvents sbpFileTypeCount As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' sb2 is one of two status bars; sb1 is the other. Each has its own context menu field, ctmsb1
    ''' or ctmsb2, and its own font size and bold items.
    ''' </summary>
    Friend WithEvents sb2 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowDriveLetter As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsFontSizeDecrease As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' tb1 is a legacy ToolBar. It raises a single ButtonClick event for all of its buttons, so a
    ''' handler tells tbbStart, tbbCancel, tbbSearchMode, tbbSearchIn, tbbFilter and the numbered
    ''' buttons apart by comparing the event's Button against these fields.
    ''' </summary>
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents ctmListFileExtension As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevelsAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels As System.Windows.Forms.MenuItem
    Friend WithEvents sbpItems As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' tc1 is a TabControl. Only its selected tab page is visible at a time, so controls on other
    ''' pages are hidden but still exist.
    ''' </summary>
    Friend WithEvents tc1 As System.Windows.Forms.TabControl
    Friend WithEvents ctmListClear As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ctmList uses the legacy ContextMenu and MenuItem classes, like every menu field here. A
    ''' MenuItem's Click event fires on the UI thread, and Checked must be set by code.
    ''' </summary>
    Friend WithEvents ctmList As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSearchTextStart As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextCancel As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListStartSearch As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListCancelSearch As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmLocationsRemoveNonAvailable As System.Windows.Forms.MenuItem
    Friend WithEvents chkOGG As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' lvwRecent, lvwList and lvwLocations are three separate ListViews. Each one owns its own
    ''' Items collection, so clearing one leaves the others unchanged.
    ''' </summary>
    Friend WithEvents lvwRecent As System.Windows.Forms.ListView
    Friend WithEvents ctmRecent As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmRecentSearch As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentClear As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddTo As System.Windows.Forms.MenuItem
    Friend WithEvents chkWAV As System.Windows.Forms.CheckBox
    Friend WithEvents chkMP3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ctmListAddToPlaylist1 is the first of ten numbered playlist items, 1 through 10, plus
    ''' ctmListAddToActivePlaylist. Code that maps an item to a playlist number has ten choices plus
    ''' the active one.
    ''' </summary>
    Friend WithEvents ctmListAddToPlaylist1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist3 As System.Windows.Forms.MenuItem
    Friend WithEvents lvwList As System.Windows.Forms.ListView
    Friend WithEvents ctmListAddToPlaylist4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsDuplicateAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsDuplicateUpper As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSortDes As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToPlaylist9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A single ToolTip component can serve many controls. Each control gets its own text through
    ''' SetToolTip, and passing Nothing or an empty string removes that control's tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctmListAddToPlaylist10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddToActivePlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents tbbStart As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCancel As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmListSortAsc As System.Windows.Forms.MenuItem
    Friend WithEvents tbbSearchMode As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSearchIn As System.Windows.Forms.ToolBarButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' tmrDisplay is a Windows Forms Timer. It raises Tick on the UI thread, so its handler can
    ''' update controls without Invoke. It fires only while Enabled is True, and Interval must be
    ''' greater than zero.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ctmsb2FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbFilter As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmsb2 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchMode As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolSearchIn As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolFilter As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolAdd As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolSearchModeActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSortNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchModeManual As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchinFileNameOnly As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchInFolderNameOnly As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchInFileAndFolderName As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilterNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsDuplicateLower As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsDuplicateExact As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilter10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddBottom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddTop As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddRandom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddBefore As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ctmListAddMode groups five add-position items: Bottom, Top, Before, After and Random. They
    ''' mirror the five ctmToolAdd items of the same names, so the two sets must be kept in step
    ''' when their checked state changes.
    ''' </summary>
    Friend WithEvents ctmListAddMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddModeBottom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddModeTop As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddModeBefore As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddModeAfter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListAddModeRandom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddAfter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilterNone As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ctmSearchTextFilter1 is the first of ten numbered filter items, 1 through 10, plus
    ''' ctmSearchTextFilterNone. This matches the count of the toolbar filter items, ctmToolFilter1
    ''' through ctmToolFilter10.
    ''' </summary>
    Friend WithEvents ctmSearchTextFilter1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ctmLocationsDuplicateOff is one of five duplicate choices: Off, Exact, Upper, Lower and All.
    ''' </summary>
    Friend WithEvents ctmLocationsDuplicateOff As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFilter10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSort As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents sbpLocationCount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmSearchTextFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsDuplicate As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsClear As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsRemoveSelected As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsAddAvailableDrives As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsAdd As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocations As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmSearchTextSearchInFileAndFolderName As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchInFolderNameOnly As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchInFileNameOnly As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' fbd1 returns the chosen folder through SelectedPath only when ShowDialog returns OK. After
    ''' Cancel, SelectedPath may still hold an earlier value.
    ''' </summary>
    Friend WithEvents fbd1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' txtSearch holds the text typed by the user. SearchTextMem is a separate string field, so
    ''' reading one does not read the other.
    ''' </summary>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents ctmsb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchIn As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevelsFileName As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' sbpProgress, like every StatusBarPanel here, is drawn only when its StatusBar has ShowPanels
    ''' set to True. Otherwise the bar shows only its own Text.
    ''' </summary>
    Friend WithEvents sbpProgress As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' ImageList1 supplies images by index or key. An index outside Images.Count shows no image
    ''' instead of throwing an error.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents sbpAvailable As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lvwLocations As System.Windows.Forms.ListView
    Friend WithEvents ctmSearchText As System.Windows.Forms.ContextMenu
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' prg1 raises ArgumentOutOfRangeException when Value is set below Minimum or above Maximum.
    ''' Any progress figure must be clamped to that range first; for example, with a Maximum of 100,
    ''' a computed 105 must be set as 100.
    ''' </summary>
    Friend WithEvents prg1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ctmSearchTextClear As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchModeActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchFromMemory As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSearchModeManual As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem

#End Region

    ''' <summary>
    ''' Stores the window ID
    ''' </summary>
    Private WindowID As Integer

    ''' <summary>
    ''' Stores the width of the form
    ''' </summary>
    Private ResizeWidth As Integer

    ''' <summary>
    ''' Stores the height of the form
    ''' </summary>
    Private ResizeHeight As Integer

    ''' <summary>
    ''' Stores the text used to search through folder names and or file names
    ''' </summary>
    Private SearchTextMem As String

    ''' <summary>
    ''' LastIDKey is an Integer, so it starts at 0 until code assigns it.
    ''' </summary>
    Private LastIDKey As Integer

    ''' <summary>
    ''' Stores the help topic ID used by the system to display context sensitive help.
    ''' </summary>
    Private HelpTopicID As Integer

End Class
