' Mirrors the shared InfoArchive list into this form's list view, copying each item's text and
' second column, and shows a message count in the status bar. Loading and the refresh menu both
' rebuild the view through GetMessages. Closing only hides the form, so it can be shown again with
' its rows intact. Menu items clear both lists or open help topics.
Imports System.ComponentModel
Partial Public Class frmInfoMessages
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmInfoMessages_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetMessages()
    End Sub

    Private Sub GetMessages()
        ' Only item counts are compared, so the view is rebuilt only when InfoArchive has gained
        ' or lost items.
        If lvwInfoMessages.Items.Count = InfoArchive.Items.Count Then
            'does not need refresh
        Else
            'refresh
            lvwInfoMessages.Items.Clear()
            Dim i As Integer
            For i = 0 To InfoArchive.Items.Count - 1
                lvwInfoMessages.Items.Add(InfoArchive.Items(i).Text)
                ' Reads SubItems(1), so every archive item needs a second column; the copy goes on
                ' the row just added.
                lvwInfoMessages.Items(lvwInfoMessages.Items.Count - 1).SubItems.Add(InfoArchive.Items(i).SubItems(1).Text)
            Next
        End If
        sbpMessageCount.Text = lvwInfoMessages.Items.Count & Processor.Plural(" message", lvwInfoMessages.Items.Count)
    End Sub

    Private Sub frmInfoMessages_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The list view stays 24 pixels narrower and 72 shorter than the form.
        lvwInfoMessages.Width = Me.Width - 24
        lvwInfoMessages.Height = Me.Height - 72
    End Sub

    Private Sub frmInfoMessages_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close keeps this instance alive for later showing.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub ctmFormClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFormClear.Click
        ' Both lists end at zero items, so a later GetMessages with an empty archive skips the
        ' rebuild.
        InfoArchive.Items.Clear()
        lvwInfoMessages.Items.Clear()
    End Sub

    Private Sub ctmHelpOnSpecific_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnSpecific.Click
        Dim i As Integer = ListViewControl.FirstSelectedItem(lvwInfoMessages)
        If i >= 0 Then
            ' Val takes the leading number of the second column, giving 0 for non-numeric text.
            UserHelp.ShowHelp(CInt(Val(lvwInfoMessages.Items(i).SubItems(1).Text)))
        End If
    End Sub

    Private Sub ctmFormRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFormRefresh.Click
        GetMessages()
    End Sub

    Private Sub ctmInfoMessagesHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmInfoMessagesHelp.Click
        UserHelp.ShowHelp(256)
    End Sub

    Private Sub ctmFormHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFormHelp.Click
        UserHelp.ShowHelp(266)
    End Sub

    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(276)
    End Sub

End Class
