Option Strict On
Option Explicit On 

#Region " Imports "
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports DJ = AudioDjStudio

#End Region ' Imports

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region "Windows Controls"

#End Region

 
End Class
	
