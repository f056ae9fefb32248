Partial Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The texts are filled each time the window is shown, so an edition activated since the last
    ''' time is shown.
    ''' </summary>
    Private Sub frmAbout_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Me.Text = "About " & Application.ProductName
        lblProduct.Text = Application.ProductName
        lblVersion.Text = "Version " & AppMajor & "." & AppMinor & "." & AppBuild
        lblReleaseDate.Text = "Released " & Format(ReleaseDate, "d MMMM yyyy")
        lblEdition.Text = EditionName & " Edition"
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the form only hidden, so the one instance in About is reused.
    ''' </summary>
    Private Sub frmAbout_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Hide()
    End Sub

End Class
