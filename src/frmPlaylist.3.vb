#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

Partial Public Class frmPlaylist
    Inherits System.Windows.Forms.Form

#Region " Controls "

#End Region

End Class
