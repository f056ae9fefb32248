Imports System.Math
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Messaging

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
