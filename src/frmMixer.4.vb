Option Strict On
Option Explicit On 

Imports liveDJpro.Common
Imports System.EnterpriseServices

Partial Public Class frmMixer
	Inherits System.Windows.Forms.Form

End Class
