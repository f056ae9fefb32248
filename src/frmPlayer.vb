' Declares the player window as a partial Windows Forms form and holds the fields for its
' controls: status bars and their panels, context menus and menu items, track bars, a toolbar with
' buttons, tab pages with group boxes and check boxes, picture boxes, a timer, a file dialog, and
' a media component. Each control field is declared WithEvents, so any method in any part of this
' partial class can handle its events through a Handles clause. Friend access lets other code in
' the same assembly reach the controls directly. The private fields at the end hold per-window
' state that starts as False or 0 until other code assigns it.
Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The legacy StatusBar shows its panels only while ShowPanels is True. Otherwise it shows its
    ''' own Text, so panel text set by code stays hidden until ShowPanels is turned on.
    ''' </summary>
    Friend WithEvents sb2 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FolderLevels1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FolderLevels0 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FolderLevels As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ShowFileExtension As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ShowDriveLetter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FolderLevels3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The reset items for rate, pitch and tempo are ordinary MenuItems that raise Click. Because
    ''' they are WithEvents, one method may list several of them in its Handles clause and tell them
    ''' apart by comparing sender with these fields.
    ''' </summary>
    Friend WithEvents ctmRateZero As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A TrackBar accepts a Value only between Minimum and Maximum and throws
    ''' ArgumentOutOfRangeException otherwise. Code that maps a stored setting onto tbPitch, tbRate,
    ''' tbVolume or tbTempo has to clamp the value first. ValueChanged fires for changes made by
    ''' code as well as by the user. Scroll fires only for user moves.
    ''' </summary>
    Friend WithEvents tbPitch As System.Windows.Forms.TrackBar
    Friend WithEvents ctmPitchZero As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ContextMenu appears when its owning control is right-clicked or when Show(control, point)
    ''' is called. Its Popup event runs just before display, which is the point where Checked or
    ''' Enabled states of its items can be brought up to date.
    ''' </summary>
    Friend WithEvents ctmsb5 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmTempoZero As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRate As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb1FolderLevelsAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPitch As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb5FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmTempo As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb5FontSizeIncrease As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Anything drawn on a PictureBox through CreateGraphics is erased at the next repaint. Lasting
    ''' output has to be drawn in Paint or into a bitmap assigned to Image.
    ''' </summary>
    Friend WithEvents picVisualVU As System.Windows.Forms.PictureBox
    Friend WithEvents ctmsb5FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents lblTimeLinePosition As System.Windows.Forms.Label
    Friend WithEvents ctmsb5FontBold As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBar reports every click through a single ButtonClick event that carries the clicked
    ''' ToolBarButton. Handlers therefore tell buttons apart by comparing e.Button by reference with
    ''' fields such as this one.
    ''' </summary>
    Friend WithEvents tbbsep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbRate As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so Tick
    ''' handlers may update controls without Invoke. Ticks arrive only while Enabled is True. They
    ''' are delayed while that thread is busy, so the interval is a lower bound, not an exact
    ''' period.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpFileName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ctmsb1FontSizeDecreaseDefault As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This is the only control field whose type comes from outside System.Windows.Forms.
    ''' WithEvents lets methods of this form subscribe to its events with Handles Media1, and
    ''' assigning a new instance moves those subscriptions to the new object.
    ''' </summary>
    Friend WithEvents Media1 As AudioDjStudio.AudioDjStudio
    Friend WithEvents ctmtb1KeyMixer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsMixer As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' One ToolTip serves many controls through SetToolTip(control, text). Calling it again for the
    ''' same control replaces that control's text instead of adding a second tip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb5FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1ManualLoad As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPlayer As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmPlayerActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempo As System.Windows.Forms.ContextMenu
    Friend WithEvents tbVolume As System.Windows.Forms.TrackBar
    Friend WithEvents ctmToolPitch As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolRate As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolTempo2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempo4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempo8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempo16 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempo32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPitch2 As System.Windows.Forms.MenuItem
    Friend WithEvents tbTempo As System.Windows.Forms.TrackBar
    Friend WithEvents ctmsb1MoveToPlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1CopyToPlaylist As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A GroupBox is a container. Hiding, disabling or moving it does the same to every child
    ''' control inside it.
    ''' </summary>
    Friend WithEvents gbDisplay1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbDisplay2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Controls on a TabPage that is not selected are not visible, but they still exist and keep
    ''' their values. Settings read from them are valid whichever page is showing.
    ''' </summary>
    Friend WithEvents tpDisplay2 As System.Windows.Forms.TabPage
    Friend WithEvents tpDisplay1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, including when code sets it. Handlers on
    ''' these check boxes therefore also run when saved settings are loaded into them.
    ''' </summary>
    Friend WithEvents chkShowRate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPitch As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTempo As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowVolume As System.Windows.Forms.CheckBox
    Friend WithEvents ctmVolumeHide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRateHide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmTempoHide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmPitchHide As System.Windows.Forms.MenuItem
    Friend WithEvents ctmVolumeHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FolderLevels2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmVolume As System.Windows.Forms.ContextMenu
    Friend WithEvents chkRemoveFadeOut As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents tpBehaviour As System.Windows.Forms.TabPage
    Friend WithEvents tpAutoAssign As System.Windows.Forms.TabPage
    Friend WithEvents ctmsb1MediaInformation As System.Windows.Forms.MenuItem
    Friend WithEvents lblTimeLineBack As System.Windows.Forms.Label
    Friend WithEvents ctmsb5ShowHourAlways As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb5ShowHour60 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb5ShowHourNever As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb5ShowHour As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb5ShowMS As System.Windows.Forms.MenuItem
    Friend WithEvents sbpDuration As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTimeTilEnd As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTimeRemain As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTimePosition As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sb5 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpRate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpPitch As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTempo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpSuppress As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpVolume As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpPercent As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' sb1, sb2 and sb5 are separate StatusBars. Each one has its own panel collection and its own
    ''' context menu field.
    ''' </summary>
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmToolRateHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPitchHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolTempoHelp As System.Windows.Forms.MenuItem
    Friend WithEvents gbBehaviour As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents chkSampleFade As System.Windows.Forms.CheckBox
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents chkRemoveDependent As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoveNotDependent As System.Windows.Forms.CheckBox
    Friend WithEvents ctmtb1KeyRepeat As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsRepeat As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' picWave is a second PictureBox, and the repaint rule noted for picVisualVU applies to it as
    ''' well.
    ''' </summary>
    Friend WithEvents picWave As System.Windows.Forms.PictureBox
    Friend WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tbbRepeat As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmtb1KeyOutput As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyEject As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyFastForward As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllButtonTextModesToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyRewind As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyPlayPause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyZero As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyLinkTo As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeySource As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyRate As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents chkActiveAssignments As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ToolBarButtons take their images from the toolbar's ImageList by ImageIndex. An index at or
    ''' beyond Images.Count shows no image instead of raising an error.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2 As System.Windows.Forms.ContextMenu
    Friend WithEvents tbbSource As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbEject As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a choice. FileName or
    ''' FileNames should be read only after that result.
    ''' </summary>
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbbPlayPause As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbZero As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmtb1ButtonsOutput As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsEject As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsPlayPause As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsZero As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsLinkto As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsSource As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsRate As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsPitch As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsTempo As System.Windows.Forms.MenuItem
    Friend WithEvents gbVisual As System.Windows.Forms.GroupBox
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents gbRate As System.Windows.Forms.GroupBox
    Friend WithEvents gbPitch As System.Windows.Forms.GroupBox
    Friend WithEvents gbTempo As System.Windows.Forms.GroupBox
    Friend WithEvents gbVol As System.Windows.Forms.GroupBox
    Friend WithEvents tbbOutput As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbPlayer As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMixer As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbRate As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbPitch As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTempo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tpPlayer As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' SelectedIndex on a TabControl is -1 while it has no pages. Assigning an index outside
    ''' 0..TabPages.Count-1 throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents ctmToolOutput4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolOutput3 As System.Windows.Forms.MenuItem
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents ctmToolOutput2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' tb1 raises ButtonClick for all of its buttons. Buttons such as the tempo, pitch and output
    ''' buttons can also open menus like ctmToolOutput when their Style is DropDownButton.
    ''' </summary>
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents ctmToolOutput1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The Index of a MenuItem is its position inside its parent menu and does not depend on the
    ''' digit in the item's field name. Handlers that derive a number from the clicked item need to
    ''' use one source consistently.
    ''' </summary>
    Friend WithEvents ctmToolOutput As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolPlayer10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer9 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Boolean fields of a class start as False, so both flags are off until code sets them.
    ''' </summary>
    Private ForwardReverse As Boolean
    Private FlashMe As Boolean
    ''' <summary>
    ''' These Integer fields start at 0. Code that reads them before any assignment sees 0, and a
    ''' zero identifier or size is indistinguishable from an unassigned one.
    ''' </summary>
    Private HelpTopicID As Integer
    Private LastIDKey As Integer
    Private ResizeWidth As Integer
    Private ResizeHeight As Integer
    Private WindowID As Integer
    ''' <summary>
    ''' components starts as Nothing. When it holds a System.ComponentModel.Container, disposing
    ''' that container also disposes every component added to it, such as timers, tooltips and image
    ''' lists.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
