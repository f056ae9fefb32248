Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System

Partial Public Class frmQuery
	Inherits System.Windows.Forms.Form

#Region "Form Designer"
#End Region

End Class
