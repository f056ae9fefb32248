Imports Microsoft.Win32
Imports System
Imports System.Math
Imports System.Web
Imports System.Web.Mail
Imports Config = System.Configuration.ConfigurationSettings
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports AudioDjStudio

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region " Menu "
#End Region

End Class
