Option Strict Off
Option Explicit On
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Web.Mail.SmtpMail
Imports System.Web.Mail.MailFormat
Imports System.Web.Mail.MailMessage
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Net.Sockets

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region " Menu Items "

#End Region

End Class
