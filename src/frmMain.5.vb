Option Strict Off
Option Explicit On

Imports System
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Timers
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports System.Web.HttpUtility
Imports Microsoft.win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declares"

#End Region 'Region "Declares"

End Class
