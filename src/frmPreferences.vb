' A preferences window built as a partial Windows Forms class whose designer section constructs
' the form, declares its controls and releases them on disposal. The constructor runs
' InitializeComponent before anything else, so the control fields stay Nothing until it returns.
' Controls are declared Friend WithEvents, which lets Handles clauses bind to their events and
' gives other code in the assembly access to them. A few plain fields after the designer region
' hold per-form state, including a checkbox reference and an integer that starts at -1.
Imports System
Imports System.Messaging
Imports System.Data.odbc
Imports System.Data.SqlClient
Imports SH = liveDJpro.SerializableStringDictionary2
Imports EAS = EASendMail
Imports System.Threading
Imports System.Net.Mail
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports System.Web
Imports Un4seen.Bass
Imports AudioDjStudio
Imports System.ServiceProcess.ServiceController
Imports System.ServiceProcess

Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any code that touches a control field must come after InitializeComponent, because the
    ''' designer code is what creates and assigns those controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; when called from
        ' finalization they may already be finalized and are left alone.
        If disposing Then
            ' components can be Nothing when the designer created no container-owned components,
            ' so it is checked before the call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form itself still releases its window handle and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, reassigning one unhooks its Handles-bound handlers from
    ''' the old control and hooks them to the new one.
    ''' </summary>
    Friend WithEvents fbd1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmbOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkOutput1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput10 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDBStats1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents chkRemoveReLink As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseReLink As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenReLink As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tpPlayers As System.Windows.Forms.TabPage
    Friend WithEvents tpLocking As System.Windows.Forms.TabPage
    Friend WithEvents ctmHistoryFileHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUnlockPasswordHelp As System.Windows.Forms.MenuItem
    Friend WithEvents gbUnlockPassword As System.Windows.Forms.GroupBox
    Friend WithEvents lblHistoryFileInfo As System.Windows.Forms.Label
    Friend WithEvents lblDBStats5 As System.Windows.Forms.Label
    Friend WithEvents lblDBStats6 As System.Windows.Forms.Label
    Friend WithEvents lblDBStats2 As System.Windows.Forms.Label
    Friend WithEvents lblDBStats3 As System.Windows.Forms.Label
    Friend WithEvents lblDBStats4 As System.Windows.Forms.Label
    Friend WithEvents gbMaintenance As System.Windows.Forms.GroupBox
    Friend WithEvents ctmUnlockPasswordClear As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUnlockPasswordSet As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUnlockPassword As System.Windows.Forms.ContextMenu
    Friend WithEvents lblLockInfo As System.Windows.Forms.Label
    Friend WithEvents ctmHistoryFileChange As System.Windows.Forms.MenuItem
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents gbDBStats As System.Windows.Forms.GroupBox
    Friend WithEvents gbHistory As System.Windows.Forms.GroupBox
    Friend WithEvents tcGeneral As System.Windows.Forms.TabControl
    Friend WithEvents lblLockPassword As System.Windows.Forms.Label
#End Region

  
    Dim DeviceUpperBound As Integer

    ''' <summary>
    ''' This checkbox reference is not declared WithEvents, so Handles clauses cannot bind to its
    ''' events, and it stays Nothing until assigned.
    ''' </summary>
    Dim chkOutputClick As CheckBox
    ''' <summary>
    ''' The -1 start value differs from Integer's default of 0, so a stored 0 can be told apart from
    ''' the initial state.
    ''' </summary>
    Dim OutputClickID As Integer = -1

    Dim HelpTopicID As Integer


End Class
