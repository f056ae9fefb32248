Option Strict Off
Option Explicit On 
Imports System.Xml.XPath
Imports System.Data.SqlClient
Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form
#Region " Code généré par le Concepteur Windows Form "

#End Region

End Class
