' Declares, as one part of a partial Windows Forms class, the controls and private state of a form
' built around a ListView, a tab control, a toolbar, two status bars, several context menus, two
' timers and open and save file dialogs. Each control is a Friend WithEvents field, so handlers in
' the class can bind to it with Handles clauses, and other code in the same assembly can reach it
' directly. The private fields hold plain integer and string state that starts at zero or Nothing
' until something assigns it. Option Strict Off lets the class use late binding and implicit
' narrowing conversions without compile errors.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Imports liveDJpro.sub_main
Imports liveDJpro.sub_FormStartEndPosition
Imports liveDJpro.sub_ListView

Partial Public Class frmPlaylist
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A WithEvents field is a hidden property, so assigning a new MenuItem to it moves every
    ''' Handles-bound handler from the old object to the new one, and assigning Nothing leaves no
    ''' item raising those events.
    ''' </summary>
    Friend WithEvents ctmListMoveTop As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSize As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so a Tick
    ''' handler may update controls directly, but a slow handler blocks the form and delays later
    ''' ticks rather than running beside them.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents ctmListFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsDown As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsUp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsBottom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsTop As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsRemove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFindMissingMedia As System.Windows.Forms.MenuItem
    Friend WithEvents chkPeriodcallyCheckForMissingMedia As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMissingMediaMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRemoveMode As System.Windows.Forms.ComboBox
    Friend WithEvents chkConfirmClearList As System.Windows.Forms.CheckBox
    Friend WithEvents ctmListFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmListCopy As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListCopyAsText As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListCopyAsFiles As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ToolBarButton has no Click event of its own; a press on tbbDown, tbbUp, tbbBottom, tbbTop,
    ''' tbbRemove or any other button arrives through this ToolBar's ButtonClick event, whose event
    ''' args carry the pressed button, so a handler tells buttons apart by comparing that reference
    ''' with these fields.
    ''' </summary>
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbbDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbBottom As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTop As System.Windows.Forms.ToolBarButton
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents tbbRemove As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmListSelectFind As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectInvert As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelect As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShuffleAll As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms, and FileName should be read
    ''' only in that case.
    ''' </summary>
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Interval is in milliseconds and must be at least 1, or setting it throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    ''' <summary>
    ''' ContextMenu.Popup fires just before the menu appears, so Checked and Enabled states of items
    ''' such as the folder-level entries can be set there to match the current settings.
    ''' </summary>
    Friend WithEvents ctmList As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmListClear As System.Windows.Forms.MenuItem
    Friend WithEvents tpPlaylist As System.Windows.Forms.TabPage
    Friend WithEvents ctmListSave As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListLoad As System.Windows.Forms.MenuItem
    Friend WithEvents tc1 As System.Windows.Forms.TabControl
    Friend WithEvents ctmListMove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListMoveBottom As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListMoveUp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListMoveDown As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A StatusBarPanel shows its text only when it is in a StatusBar's Panels collection and that
    ''' bar's ShowPanels is True; otherwise the bar shows its own Text instead.
    ''' </summary>
    Friend WithEvents sbpItems As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTotalDuration As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' When many rows are added at once, wrapping the adds in BeginUpdate and EndUpdate avoids a
    ''' repaint for each ListViewItem.
    ''' </summary>
    Friend WithEvents lvwList As System.Windows.Forms.ListView
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents sbpListName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListRemove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels0 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevels3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFolderLevelsAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListFileExtension As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowDriveLetter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListRenameFile As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmListShuffleSelected As System.Windows.Forms.MenuItem
    Friend WithEvents chkShowToolBar As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Controls that draw from an ImageList choose images by ImageIndex, so reordering the images
    ''' changes the picture shown at each index.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ctmsb3FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShuffle As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3 As System.Windows.Forms.ContextMenu
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sb3 As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' With Multiselect set to True, FileNames returns every chosen path, while FileName returns
    ''' only the first.
    ''' </summary>
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' None of these fields has an initializer, so the integers start at 0 and DragDropWindowType
    ''' at Nothing; code that reads them before assignment sees those defaults.
    ''' </summary>
    Private WindowID As Integer
    Private DragDropWindowType As String
    Private DragDropWindowID As Integer
    Private HelpTopicID As Integer
    Private LastInsertPosition As Integer
    Private LastInsertCount As Integer

    ''' <summary>
    ''' Both start at 0, so any size derived from them before they are set also comes out as 0.
    ''' </summary>
    Private ResizeWidth As Integer
    Private ResizeHeight As Integer

    ''' <summary>
    ''' Being an Integer, LastIDKey raises OverflowException if it is incremented past
    ''' Integer.MaxValue while integer overflow checks are on.
    ''' </summary>
    Private LastIDKey As Integer

End Class
