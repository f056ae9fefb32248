' Declares the fields of a Windows Forms key-selection dialog laid out as an on-screen keyboard.
' It holds one button per key, check boxes for the modifier keys, status bar panels, and a
' 256-slot button array. A set of colour fields covers the key states (held, normal, reserved, not
' available, highlighted), and fields hold a return window type and ID and a highlighted key. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container before the base form.
Imports System.Threading
Partial Public Class frmKeySelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper bound 255 gives 256 slots, indexes 0 to 255; every slot is Nothing until a button is
    ''' assigned, so read it only after it has been filled.
    ''' </summary>
    Private KCodes(255) As System.Windows.Forms.Button
    ''' <summary>
    ''' These colours are fixed, while the SystemColors values below follow the user's current
    ''' Windows colour scheme.
    ''' </summary>
    Private KeyHold As Color = Color.White
    ''' <summary>
    ''' KeyNorm and KeyNormal both hold SystemColors.Control, so either one paints a key the same
    ''' way.
    ''' </summary>
    Private KeyNorm As Color = SystemColors.Control
    Private KeyReserved As Color = SystemColors.ControlDarkDark
    Private KeyNotAvailable As Color = Color.IndianRed
    Private KeyNormal As Color = SystemColors.Control
    Private KeyHighlight As Color = Color.Green

    ''' <summary>
    ''' Class-level Dim is Private in Visual Basic; this starts as Nothing and ReturnWindowID starts
    ''' as 0 until assigned.
    ''' </summary>
    Dim ReturnWindowType As String
    Dim ReturnWindowID As Integer


    ''' <summary>
    ''' Starts at 0, so index 0 counts as the highlighted key until another value is stored.
    ''' </summary>
    Private HighlightKey As Integer

    Public Sub New()
        ' InitializeComponent must run after the base constructor and before other code touches
        ' the WithEvents fields, because it creates and assigns those controls.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False from the finalizer, where other
        ' managed objects must not be touched.
        If disposing Then
            ' components stays Nothing when the designer added no non-visual components, so the
            ' check avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form's own window handle and child controls are
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers; assigning a new control to one of
    ''' these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents chkShiftL As System.Windows.Forms.CheckBox
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents cmdTab As System.Windows.Forms.Button
    Friend WithEvents cmdBracketClose As System.Windows.Forms.Button
    Friend WithEvents cmdBracketOpen As System.Windows.Forms.Button
    Friend WithEvents cmdP As System.Windows.Forms.Button
    Friend WithEvents cmdO As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmdI As System.Windows.Forms.Button
    Friend WithEvents cmdU As System.Windows.Forms.Button
    Friend WithEvents cmdY As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmdT As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmdR As System.Windows.Forms.Button
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmdE As System.Windows.Forms.Button
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmdMinus As System.Windows.Forms.Button
    Friend WithEvents cmdBackspace As System.Windows.Forms.Button
    Friend WithEvents cmdW As System.Windows.Forms.Button
    Friend WithEvents cmdEnter As System.Windows.Forms.Button
    Friend WithEvents cmdLeft As System.Windows.Forms.Button
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdQ As System.Windows.Forms.Button
    Friend WithEvents cmdRight As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents cmdHash As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad6 As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad5 As System.Windows.Forms.Button
    Friend WithEvents cmdSemicolon As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad4 As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad3 As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad2 As System.Windows.Forms.Button
    Friend WithEvents cmdL As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad1 As System.Windows.Forms.Button
    Friend WithEvents cmdKeypadMultiply As System.Windows.Forms.Button
    Friend WithEvents cmdKeypadDivide As System.Windows.Forms.Button
    Friend WithEvents cmdK As System.Windows.Forms.Button
    Friend WithEvents cmdNumlock As System.Windows.Forms.Button
    Friend WithEvents cmdKeypad9 As System.Windows.Forms.Button
    Friend WithEvents cmdH As System.Windows.Forms.Button
    Friend WithEvents cmdG As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmdJ As System.Windows.Forms.Button
    Friend WithEvents cmdF As System.Windows.Forms.Button
    Friend WithEvents cmdD As System.Windows.Forms.Button
    Friend WithEvents cmdS As System.Windows.Forms.Button
    Friend WithEvents cmdA As System.Windows.Forms.Button
    Friend WithEvents cmdPeriod As System.Windows.Forms.Button
    Friend WithEvents cmdComma As System.Windows.Forms.Button
    Friend WithEvents cmdM As System.Windows.Forms.Button
    Friend WithEvents cmdN As System.Windows.Forms.Button
    Friend WithEvents cmdB As System.Windows.Forms.Button
    Friend WithEvents cmdV As System.Windows.Forms.Button
    Friend WithEvents cmdC As System.Windows.Forms.Button
    Friend WithEvents cmdX As System.Windows.Forms.Button
    Friend WithEvents cmdZ As System.Windows.Forms.Button
    Friend WithEvents cmdSpace As System.Windows.Forms.Button
    ''' <summary>
    ''' These are StatusBarPanel fields, kept separate from the modifier check boxes below.
    ''' </summary>
    Friend WithEvents panAlt As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panControl As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panShift As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Shift and Control each have a left and a right check box, but Alt has a single one.
    ''' </summary>
    Friend WithEvents chkControlL As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlt As System.Windows.Forms.CheckBox
    Friend WithEvents chkShiftR As System.Windows.Forms.CheckBox
    Friend WithEvents chkControlR As System.Windows.Forms.CheckBox
End Class
