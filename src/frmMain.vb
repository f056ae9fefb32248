' Declares part of the main Windows Forms window, holding its designer component container plus
' integer and string-array fields kept at form scope.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Resources
Imports AudioDjStudio

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer
#End Region


    Dim TimeSinceLogOnReminder As Integer
    Dim TimeSinceTrialReminder As Integer
    Dim UpdateFilesCount As Integer
    ''' <summary>
    ''' Declared without bounds, so this array stays Nothing until it is sized or assigned.
    ''' </summary>
    Dim UpdateFiles() As String
    Dim UpdateFilesSize() As String
    Dim UpdateFilesDest() As String
    Dim HelpTopicID As Integer
    Dim LastIDKey As Integer

End Class
