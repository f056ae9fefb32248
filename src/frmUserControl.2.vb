Imports System.Data.OleDb
Imports System.Drawing.Color
Imports Microsoft.Win32

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

    Private LoadingUsers As Boolean = False
    Private LoadingUserConfigs As Boolean = False

    Private ConfigChange As Boolean = False

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The controls declared below are Nothing until InitializeComponent runs, so any setup that
    ''' touches them must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose managed objects when called from Dispose(); on the finalizer path (False)
        ' they may already be finalized.
        If disposing Then
            ' components may be Nothing, and this guard avoids a NullReferenceException in that
            ' case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths and after the component cleanup, so the form's own
        ' handle and child controls are released last.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
