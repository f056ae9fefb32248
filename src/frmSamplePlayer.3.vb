Imports AudioDjStudio
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Net.Sockets


Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
