' Shows the text held in ErrorMessage, offers help for ErrorHelpTopicID, and ends the whole
' program however the form is closed.
Option Strict Off
Option Explicit On 

Imports System.ComponentModel
Partial Public Class frmError
	Inherits System.Windows.Forms.Form

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ErrorMessage is read only here, so it must be set before the form loads.
        txtMessage.Text = ErrorMessage
        Me.Show()

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        End

    End Sub

    ''' <summary>
    ''' Closing by any route, not just the button, terminates the program rather than returning to
    ''' the caller.
    ''' </summary>
    Private Sub frmError_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

        End

    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click

        UserHelp.ShowHelp(ErrorHelpTopicID)

    End Sub

End Class
