' Declares the sample player window as a Windows Forms form. The form holds a tab control with a
' player page and a settings page, a toolbar, a status bar, a display timer, an image list,
' checkboxes and several context menus. Every control field is declared WithEvents, so any handler
' bound with a Handles clause stays attached even when the field is given a new instance. The
' private integer fields at the end hold window state; each starts at zero until code assigns it.
Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Generically numbered menu items are used as they stand; their role cannot be told from their
    ''' names, so check where they are added to a menu before changing or removing one.
    ''' </summary>
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An ImageList hands out images by index. A control that uses it, such as a ToolBar through
    ''' its ImageList property, picks images by ImageIndex, so reordering the images changes which
    ''' picture each button shows.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ctmSampleIDsKeyboardAssignmentChange As System.Windows.Forms.MenuItem
    Friend WithEvents chkActiveAssignments As System.Windows.Forms.CheckBox
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents chkShowToolBar As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ContextMenu appears only when it is assigned to a control's ContextMenu property or opened
    ''' with Show. Its items live in its MenuItems collection, so an item declared here does nothing
    ''' until it is added to that collection.
    ''' </summary>
    Friend WithEvents ctmVolume As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmSampleIDsKeyboardAssignment As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1RemoveAllEmptySampleBanks As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The names ctmsb1 and ctmtb1 follow the controls they are attached to, sb1 and tb1. Renaming
    ''' either control does not rename these menus.
    ''' </summary>
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1RemoveAllSampleBanks As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' TabControl switches between its TabPage children, and only the selected page is visible.
    ''' Controls on the hidden page still exist and keep their state while they are not shown.
    ''' </summary>
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ToolBar raises one ButtonClick event, and its event arguments carry the clicked
    ''' ToolBarButton. A single handler therefore has to compare that button against fields such as
    ''' tbbAddBank or tbbStop, so adding a button also means adding a branch for it.
    ''' </summary>
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents ctmColumnSelectorsFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectorsFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectorsFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectorsFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectorsFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectors As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDsFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDsFontSizeDefault As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' StatusBarPanels such as this one and sbpBankCount are drawn only while the owning StatusBar
    ''' has ShowPanels set to True. Otherwise the bar shows only its Text.
    ''' </summary>
    Friend WithEvents sbpSelected As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmSampleSelectNonBlanks As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSelectBlanks As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSelectNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSelect As System.Windows.Forms.MenuItem
    Friend WithEvents chkDisplayShowColumnIDs As System.Windows.Forms.CheckBox
    Friend WithEvents ctmSampleIDsFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDsFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDsFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDs As System.Windows.Forms.ContextMenu
    Friend WithEvents tbbRenameBank As System.Windows.Forms.ToolBarButton
    Friend WithEvents chkDisplayShowSampleIDs As System.Windows.Forms.CheckBox
    Friend WithEvents tbbBankHeight As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmVolumeSetAllToMax As System.Windows.Forms.MenuItem
    Friend WithEvents tbbStop As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmSampleSampleDurationsMinutesAndSeconds As System.Windows.Forms.MenuItem
    Friend WithEvents tbbBankWidth As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbRemoveBank As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAddBank As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmSampleSampleDurationsSeconds As System.Windows.Forms.MenuItem
    Friend WithEvents tpSamplePlayer As System.Windows.Forms.TabPage
    Friend WithEvents ctmSampleSampleDurationsHide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSampleDurations As System.Windows.Forms.MenuItem
    Friend WithEvents sbpBankCount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tbbBank As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmSamplePlayerActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSamplePlayer As System.Windows.Forms.ContextMenu
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' The numbered output items run from ctmOutput1 to ctmOutput10 under the ctmOutput menu.
    ''' Anything that maps an item to a number must keep that count in step.
    ''' </summary>
    Friend WithEvents ctmOutput10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput6 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmOutput5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmOutput4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutput As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmPlayModeSelect As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPlayModeRandom As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPlayModeQueue As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPlayModeInstant As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmPlayMode As System.Windows.Forms.ContextMenu
    Friend WithEvents tbbMode As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbOutput As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmSampleSetToDefaultNameAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSetToDefaultNameColumn As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, at the Interval in milliseconds, and
    ''' only while Enabled is True. This lets its handler update controls directly without
    ''' marshalling, but slow work in the handler blocks the window.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents ctmSampleSetToDefaultNameRow As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSetToDefaultNameSample As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleSetToDefaultName As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleDefaultNameShowDriveLetter As System.Windows.Forms.MenuItem
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region


    ''' <summary>
    ''' As an Integer field, WindowID is zero until it is assigned, so zero cannot be told apart
    ''' from "not yet set".
    ''' </summary>
    Private WindowID As Integer                       '-----------------------------------|
    Private LastIDKey As Integer                      '-Keeps track of the last key   ---|
    '  pressed.  Prevents runaway key  ----|
    '  repeat when a key is pressed for ---|
    '  a long time.                     ---|
    Private ResizeWidth As Integer
    ''' <summary>
    ''' ResizeHeight pairs with ResizeWidth just above. Both start at zero.
    ''' </summary>
    Private ResizeHeight As Integer
    ''' <summary>
    ''' HelpTopicID also starts at zero, so reading it before it is assigned yields zero.
    ''' </summary>
    Private HelpTopicID As Integer
    ''' <summary>
    ''' The two Talkover integers are plain fields of this form. Each form instance keeps its own
    ''' copy, and both start at zero.
    ''' </summary>
    Private TalkoverSuppressTarget As Integer
    Private TalkoverSuppress As Integer


End Class
