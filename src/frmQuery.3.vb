Option Strict Off
Option Explicit On
Imports AudioDjStudio.DatevinEngineDJ
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Configuration.Install
Imports System.ServiceProcess
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Windows.Forms.PropertyGrid



Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

End Class
