' Declares the fields of a Windows Forms window: its controls, context menus with their items, a
' timer, a tooltip, and a few private values of Integer, Boolean and Object type. Every control
' and menu field is Friend WithEvents, so any member of this partial class can attach to its
' events with a Handles clause, and other code in the same assembly can reach it. Option Strict
' Off lets the Object fields take Decimal or other values and be read back through implicit,
' late-bound conversions.
Option Strict Off
Option Explicit On

Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Disposing a container disposes the components added to it; this field is private and has no
    ''' WithEvents, so none of its events can be handled here.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Numbered MenuItem fields have no role in their names; each one's effect is whatever its
    ''' Click handler and its place in a menu make it.
    ''' </summary>
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This is the classic ContextMenu type, not ContextMenuStrip; it appears only once assigned to
    ''' a control's ContextMenu property.
    ''' </summary>
    Friend WithEvents ctmImage As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' A NumericUpDown Value is a Decimal limited to Minimum through Maximum; assigning a value
    ''' outside that range throws ArgumentOutOfRangeException, so values copied in from elsewhere
    ''' must lie within the range.
    ''' </summary>
    Friend WithEvents nudStartMedia As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFadeInTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFadeInStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFadeOutTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents nudFadeOutStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblStartMedia As System.Windows.Forms.Label
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may update controls
    ''' directly; Interval is in milliseconds, and no Tick is raised while Enabled is False.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents lblFadeInTime As System.Windows.Forms.Label
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents lblFadeInStart As System.Windows.Forms.Label
    Friend WithEvents lblFadeOutTime As System.Windows.Forms.Label
    Friend WithEvents lblFadeOutStart As System.Windows.Forms.Label
    Friend WithEvents ctmtb1ButtonsPrefade As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyPrefade As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePrefade As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBarButton has no Click event of its own; clicks arrive through the owning ToolBar's
    ''' ButtonClick event, so WithEvents here exposes little beyond Disposed.
    ''' </summary>
    Friend WithEvents tbbPrefade As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmLabelsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNuds As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmMixerHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A single ToolTip serves many controls, with the text set per control by SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctmLabels As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmImageLoadCommon As System.Windows.Forms.MenuItem
    Friend WithEvents ctmMixerDefaultSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' CheckedChanged fires for assignments made in code as well as for user clicks, so code that
    ''' sets Checked also runs that handler.
    ''' </summary>
    Friend WithEvents chkActiveAssignments As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents ctmImageMixNow As System.Windows.Forms.MenuItem
    Friend WithEvents tpDisplay As System.Windows.Forms.TabPage
    Friend WithEvents lblMixPosition As System.Windows.Forms.Label
    Friend WithEvents ctmImagePreview As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset10Rename As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' SelectedIndex is -1 while the TabControl holds no pages, and a TabPage's contents are shown
    ''' only while that page is selected.
    ''' </summary>
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents ctmMixerCopy As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset10Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset10Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The numbered preset items 1 through 10 each have matching Load, Save and Rename fields
    ''' declared beside them, so adding an eleventh preset means adding all four fields.
    ''' </summary>
    Friend WithEvents ctmImagePreset10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset9Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset8Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset7Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset6Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset5Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset4Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset3Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset2Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset1Rename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset9Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset9Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset8Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset8Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset7Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset7Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset6Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset6Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset5Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset5Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset4Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset4Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset3Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset3Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset2Save As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset2Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset1Save As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The sb1, Labels and Nuds menus each declare Increase, Decrease and Default font-size items
    ''' plus a Bold item, so a change to one family usually has to be made in all three.
    ''' </summary>
    Friend WithEvents ctmsb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset1Load As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePresetLoadPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePresetLoadNext As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageShowLegend As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLabelsFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLabelsFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLabelsFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImagePreset As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLabelsFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLabelsFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmMixerActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsFontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsFontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsFontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNudsFontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommon6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False until code assigns them, so any read
    ''' before assignment sees those defaults.
    ''' </summary>
    Private WindowID As Integer
    ''' <summary>
    ''' Handlers that run while controls are being filled in can check this flag, because a Value,
    ''' Checked or Text assignment made in code raises the same change events as user input.
    ''' </summary>
    Private FormLoading As Boolean
    Private ResizeWidth As Integer
    Private ResizeHeight As Integer
    ''' <summary>
    ''' This Object field holds Nothing until assigned; under Option Strict Off, converting it to a
    ''' numeric type is resolved at run time, and a value that cannot convert throws
    ''' InvalidCastException there instead of failing to compile.
    ''' </summary>
    Private FadeOutTimeMem As Object
    Private FadeInStartMem As Object
    ''' <summary>
    ''' In this declaration all three names take the trailing As Object, not just the last one.
    ''' </summary>
    Private FadeInTimeMem, StartMediaMem, PPS As Object
    Private MixStartX As Integer
    ''' <summary>
    ''' Because the field is Object, arithmetic with it, such as subtracting it from a later
    ''' reading, is late-bound and checked only at run time.
    ''' </summary>
    Private MixStartTimer As Object
    Private HelpTopicID As Integer
    ''' <summary>
    ''' Like the other Integer fields, this one starts at 0, so a key code of 0 cannot be told apart
    ''' from "no value stored yet".
    ''' </summary>
    Private LastIDKey As Integer
#End Region
End Class
