Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows sends message 17 (WM_QUERYENDSESSION) when the user logs off or the system shuts
    ''' down; this value must match it.
    ''' </summary>
    Private Shared WM_QUERYENDSESSION As Integer = 17
    ''' <summary>
    ''' Starts False and is shared by every instance of the form.
    ''' </summary>
    Private Shared systemShutdown As Boolean = False

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and drag and drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Blocks and runs the message loop until this form closes.
        Application.Run(New frmMain())
    End Sub

    ''' <summary>
    ''' The update arrays are created before InitializeComponent, so they already exist while the
    ''' designer builds the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Starts at -1, below the lowest array index, so it counts no entries yet.
        UpdateFilesCount = -1
        ' New String(20) makes 21 slots, indices 0 to 20; the three arrays are sized alike.
        UpdateFiles = New String(20) {}
        UpdateFilesSize = New String(20) {}
        UpdateFilesDest = New String(20) {}

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only Dispose(True) releases the managed components; a finalizer call skips them.
        If disposing Then
            ' Stays Nothing when the designer created no components.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Always runs, whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub
End Class
