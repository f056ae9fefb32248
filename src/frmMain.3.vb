Imports Microsoft.Win32
Imports System.DateTime
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.Timers

Imports System.Security
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Designer"

#End Region

End Class
