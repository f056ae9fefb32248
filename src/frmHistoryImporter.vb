''' <summary>
''' Closing the window only hides this form, so the same instance can be shown again.
''' </summary>
Public Class frmHistoryImporter

    Private Sub frmHistoryImporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmHistoryImporter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Without the cancel, the form would be disposed and could not be shown again.
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
