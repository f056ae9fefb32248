' Sets up the mixer form's startup state before building its controls, and releases its component
' container when the form is disposed.
#Region "Namespace Imports"
Imports System
Imports System.Drawing
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms
Imports liveDJpro.CommonProc
Imports Microsoft.VisualBasic.Compatibility
Imports System.Messaging
Imports System.Configuration.Install
Imports System.DirectoryServices
Imports System.Threading

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Web
#End Region


Partial Public Class frmMixer

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' FormLoading and MixStartTimer take these values before InitializeComponent runs, so they
        ' already hold them while the controls are created.
        FormLoading = True
        MixStartTimer = 0
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when no container was created, so the check avoids a null
            ' call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form cleans up on both paths, whether or not disposing is set.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
