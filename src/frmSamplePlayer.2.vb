' Holds the form-level state of a sample player: a grid of sample buttons with row and column
' selectors, five per-player sets of progress, level and tracking data, and the colours for button
' states. The upper-bound fields and the fixed array sizes describe the same grid and player
' count, so they have to change together. The constructor builds the designer controls, and
' Dispose releases the component container before the base form.
Option Strict On
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports AudioDjStudio

Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

    Dim FormLoading As Boolean = True
    ''' <summary>
    ''' Both values are upper bounds, so a bank is 10 columns by 20 rows. Sample(199) therefore
    ''' holds 10*20=200 buttons, Col(9) 10 and SampleID(19) 20.
    ''' </summary>
    Dim BankWidthUBound As Integer = 9
    Dim BankHeightUBound As Integer = 19
    ''' <summary>
    ''' An upper bound of 4 means five players, matching the five-element Progress, picVU and
    ''' Playing arrays.
    ''' </summary>
    Dim MediaPlayerUBound As Integer = 4
    Dim TimeSinceSampleFileCheck As Integer = 0
    Dim FileCheckInterval As Integer = 30
    Dim Sample(199) As System.Windows.Forms.Button
    Dim SampleID(19) As System.Windows.Forms.Button
    Dim Col(9) As System.Windows.Forms.CheckBox
    Dim ctmtb1Bank As New System.Windows.Forms.ContextMenu
    Dim ctmtb1Width As New System.Windows.Forms.ContextMenu
    Dim ctmtb1Height As New System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' Each element is created when the field is initialised, so all five exist before
    ''' InitializeComponent runs in the constructor.
    ''' </summary>
    Dim Progress() As System.Windows.Forms.Label = {New System.Windows.Forms.Label, New System.Windows.Forms.Label, New System.Windows.Forms.Label, New System.Windows.Forms.Label, New System.Windows.Forms.Label}
    Dim picVU() As System.Windows.Forms.PictureBox = {New System.Windows.Forms.PictureBox, New System.Windows.Forms.PictureBox, New System.Windows.Forms.PictureBox, New System.Windows.Forms.PictureBox, New System.Windows.Forms.PictureBox}
    ''' <summary>
    ''' This array holds twenty trackbars, a count not tied to MediaPlayerUBound.
    ''' </summary>
    Dim tbVolume() As System.Windows.Forms.TrackBar = {New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, _
        New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, _
        New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, _
        New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar, New System.Windows.Forms.TrackBar}
    ''' <summary>
    ''' These four arrays run in parallel, each indexed by player 0 to 4.
    ''' </summary>
    Dim PlayingID(4) As Integer
    Dim PlayingXID(4) As Integer
    Dim PlayingYID(4) As Integer
    Dim PlayingBank(4) As Integer
    Dim NormalColour As System.Drawing.Color = System.Drawing.SystemColors.Control
    Dim PlayingColour As System.Drawing.Color = System.Drawing.SystemColors.ControlLightLight
    Dim ColumnSelectColour As System.Drawing.Color = System.Drawing.SystemColors.ControlLight
    Dim SelectedColour As System.Drawing.Color = System.Drawing.SystemColors.HotTrack
    Dim ErrorColour As System.Drawing.Color = System.Drawing.Color.Red

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only when disposing is True, and MyBase.Dispose runs
        ' in either case.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer

#End Region

End Class
