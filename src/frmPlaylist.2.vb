Option Strict Off
Option Explicit On 
Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base Form is built before InitializeComponent adds controls to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never from the finalizer,
        ' where they may already be gone.
        If disposing Then
            ' components stays Nothing when the designer placed no non-visual components, so it is
            ' checked before disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on every path so the form still frees its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Variables"

    ''' <summary>
    ''' True from construction, so code running during setup can tell it is not yet handling user
    ''' actions.
    ''' </summary>
    Public FormLoading As Boolean = True

    ''' <summary>
    ''' Counter measured against MissingMediaCheckInterval; both must use the same unit.
    ''' </summary>
    Dim TimeSinceMissingMediaCheck As Integer = 0
    Dim MissingMediaCheckInterval As Integer = 30

    Dim SortOrderMem As System.Windows.Forms.SortOrder = System.Windows.Forms.SortOrder.Descending
    Dim RefreshingDuration As Boolean = False

    ''' <summary>
    ''' Red marks entries whose media file is missing; blue below marks duplicate entries.
    ''' </summary>
    Dim MissingMediaColour As Color = Color.Red
    Dim DuplicateColour As Color = Color.Blue
    ''' <summary>
    ''' Normal rows use the system text colour rather than a fixed black, so they follow the user's
    ''' Windows colour scheme.
    ''' </summary>
    Dim NormalColour As Color = System.Drawing.SystemColors.WindowText

#End Region

End Class
