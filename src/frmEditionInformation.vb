' Declares the state and controls for a Windows Forms dialog: seven integer counts, a help topic
' id, a required edition value, two Arial fonts and a seven-slot mouse-over flag array. The
' designer-generated constructor runs the base form constructor and then InitializeComponent.
' Disposal releases the designer's component container only when disposing is true, then hands off
' to the base form.
Option Strict Off
Option Explicit On
Partial Public Class frmEditionInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each count starts at zero, the Integer default, until assigned.
    ''' </summary>
    Private PlayerCount As Integer
    Private SamplePlayerCount As Integer
    Private PlaylistCount As Integer
    Private QueryCount As Integer
    Private MixerCount As Integer
    Private FilterCount As Integer
    Private UserCount As Integer
    Private HelpTopicID As Integer
    ''' <summary>
    ''' Like the counts, this starts at zero until assigned.
    ''' </summary>
    Private EditionRequired As Integer

    ''' <summary>
    ''' The size is in points (1/72 inch), so the text keeps its physical size regardless of screen
    ''' pixel density; each form instance creates its own font.
    ''' </summary>
    Private NormFont As New Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Point)

    ''' <summary>
    ''' At 12-point bold, this font is half again as large as NormFont and heavier.
    ''' </summary>
    Private HighlightFont As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

    ''' <summary>
    ''' A bound of 6 gives indices 0 through 6, so the array holds seven flags, all False at first.
    ''' </summary>
    Private MouseOver(6) As Boolean
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, because during finalization
        ' they may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base form is always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents lblLimitFilters As System.Windows.Forms.Label
    Friend WithEvents lblMainEdition As System.Windows.Forms.Label
    Friend WithEvents lblUserEdition As System.Windows.Forms.Label
    Friend WithEvents lblFilterEdition As System.Windows.Forms.Label
    Friend WithEvents lblMixerEdition As System.Windows.Forms.Label
    Friend WithEvents lblQueryEdition As System.Windows.Forms.Label
    Friend WithEvents lblPlaylistEdition As System.Windows.Forms.Label
    Friend WithEvents lblSamplePlayerEdition As System.Windows.Forms.Label
    Friend WithEvents lblPlayerEdition As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick handlers run on the UI thread and can update the
    ''' labels directly.
    ''' </summary>
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents lblMixer As System.Windows.Forms.Label
    Friend WithEvents lblQuery As System.Windows.Forms.Label
    Friend WithEvents lblPlaylist As System.Windows.Forms.Label
    Friend WithEvents lblSamplePlayer As System.Windows.Forms.Label
    Friend WithEvents lblPlayer As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLimitUsers As System.Windows.Forms.Label
    Friend WithEvents lblSampleBank As System.Windows.Forms.Label
    Friend WithEvents lblSampleBankEdition As System.Windows.Forms.Label
    Friend WithEvents lblSampleBankItems As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl1SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lbl2SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lbl3SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lbl4SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lbl5SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lbl6SampleBanks As System.Windows.Forms.Label
    Friend WithEvents lblLimitPlayers As System.Windows.Forms.Label
    Friend WithEvents lblLimitSamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lblLimitPlaylists As System.Windows.Forms.Label
    Friend WithEvents lblLimitQueries As System.Windows.Forms.Label
    Friend WithEvents lblLimitMixers As System.Windows.Forms.Label
    Friend WithEvents lblNLHelp As System.Windows.Forms.Label
    Friend WithEvents lblUserHelp As System.Windows.Forms.Label
    Friend WithEvents lblEditionHelp As System.Windows.Forms.Label
#End Region


End Class
