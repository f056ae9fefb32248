Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

    #Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Every WithEvents control field below stays Nothing until InitializeComponent assigns it, so
    ''' any setup that touches a control has to come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Owned components are released only on an explicit Dispose (Disposing True); when the
        ' finalizer runs, they may already have been collected and must not be touched.
        If Disposing Then
            ' components is Nothing when the designer created nothing that needs the container, so
            ' it is checked before Dispose.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths, whatever Disposing holds.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer

    #End Region

    Dim SliderFactor As Integer = 100
    Dim FadeStartTimer As Long = 0

    Dim FormLoading As Boolean = True

    Private LastSetOutputDevice As Integer = -1

#Region "SampleAndTalkover"
    Dim SampleSuppress As Integer = 0
    Dim SampleSuppressTarget As Integer = 0
    Dim TalkoverSuppress As Integer = 0
    Dim TalkoverSuppressTarget As Integer = 0
#End Region

End Class
