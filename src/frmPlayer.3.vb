#Region "Imports"
Option Explicit On 
Option Strict On

Imports System

Imports System.Windows.Forms
Imports System.Drawing
#End Region

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form


#Region " Código generado por el Diseñador de Windows Forms "


#End Region


End Class
