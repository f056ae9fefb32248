' Runs the activation-key window, which takes a typed or pasted key and verifies it when the
' button is clicked or Enter is pressed. As the user types, the key is reformatted into
' hyphen-separated groups of eight. A valid key is stored in Setting(17), the edition is applied,
' a SETHELPMENU command is sent to all, and the form hides. Failed tries are counted across uses
' of the form, and the third one hides it. Mouse-downs on controls record a help topic, which the
' help context-menu item then opens.
Imports liveDJpro.modModule1

Public Class frmActivate

    ''' <summary>
    ''' Consecutive failed verifications; reset only on success or after the third failure, so
    ''' hiding the form by closing it keeps the count.
    ''' </summary>
    Private KeyAttempts As Integer = 0
    ''' <summary>
    ''' Shown as the prompt and also used as a marker: the TextChanged and MouseDown handlers
    ''' compare against it to tell the prompt apart from user input.
    ''' </summary>
    Private HelpText As String = "Enter your 32 digit Activation Key here"
    ''' <summary>
    ''' Last topic recorded by a MouseDown handler; stays 0 until one of them runs.
    ''' </summary>
    Private HelpTopicID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Activate"

    Private Sub frmActivate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing is cancelled and the form only hidden, so this instance and its fields live on
        ' for the next time it is shown.
        e.Cancel = True
        Me.Hide()
    End Sub

#Region "Controls"

#Region "Button"

    ' user clicks button
    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Proc.Show("Verifying Activation key")
        sbpInfo.Text = "Verifying Activation key"
        ' Lets the status text repaint before Verify runs.
        Application.DoEvents()
        ' Any result above zero counts as valid.
        If ActivationKey.Verify(txtActivationKey.Text) > 0 Then
            Setting(17) = txtActivationKey.Text
            ActivationKey.SetEdition()
            Edition.LimitEdition()
            Command.SendToAll("main", "SETHELPMENU", "", -1)
            Info.QueueMessage("You have successfully activated " & Application.ProductName, 1012)
            Info.QueueMessage("Thank you for purchasing " & FullProductName, 1014)
            KeyAttempts = 0
            Me.Hide()
        Else
            sbpInfo.Text = "Sorry, the key you entered is not valid"
            Info.QueueMessage(sbpInfo.Text, 1016)
            ' The prompt is put back; TextChanged skips it, and SelectAll lets the next keystrokes
            ' replace it.
            txtActivationKey.Text = HelpText
            txtActivationKey.Focus()
            txtActivationKey.SelectAll()
            KeyAttempts += 1
        End If
        ' Checked after both branches, but it can only fire after a failure, because success
        ' resets the count to 0.
        If KeyAttempts >= 3 Then
            Info.QueueMessage("The Key Activation window has been closed because there have been three failed attempts", 1009)
            Info.QueueMessage("To re-open the Key Activation window, please choose Activate from the Help menu", 1011)
            KeyAttempts = 0
            Me.Hide()
        End If
        ' Uses the same text as the Show call above, so each verify opens and closes one matching
        ' entry.
        Proc.Hide("Verifying Activation key")
    End Sub

#End Region

#Region "Context Menu"

    Private Sub ctmActivationKeyPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmActivationKeyPaste.Click
        ' Clearing first means the pasted key replaces the prompt or any partial key instead of
        ' being inserted into it; TextChanged then reformats the result.
        txtActivationKey.Text = ""
        txtActivationKey.Paste()
    End Sub

#End Region

#Region "TextBox"

    ' when the textbox gets the focus, make sure the keydetection
    ' doesn't trap backspace keypresses etc
    Private Sub txtActivationKey_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationKey.GotFocus
        StopKeyDetection(11) = True
    End Sub

    Private Sub txtActivationKey_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationKey.LostFocus
        StopKeyDetection(11) = False
    End Sub

    Private Sub txtActivationKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtActivationKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes through the same path as a button click, including the attempt counting.
            cmdActivate_Click(sender, e)
        End If
    End Sub

    Private Sub txtActivationKey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationKey.TextChanged
        ' Without this check the prompt itself would be filtered and hyphenated.
        If txtActivationKey.Text = HelpText Then
            ' user has not entered anything yet
            Exit Sub
        End If

        Dim cursorPos As Integer = txtActivationKey.SelectionStart
        Dim oldLen As Integer
        Dim tmp As String = Processor.FilterExceptHex(txtActivationKey.Text)
        ' Measured before hyphens are removed, so it can be compared with the rebuilt length
        ' below.
        oldLen = Len(tmp)
        tmp = Replace(tmp, "-", "")
        Dim Seg1 As Object = 0
        Dim s As String = ""
        ' add hyphens so the Activation Key appears in the right format
        For X As Integer = 1 To Len(tmp) Step +1
            Seg1 += 1
            s = s & Mid(tmp, X, 1)
            ' A hyphen follows every eighth character unless that character is the last one, so a
            ' key never ends in a hyphen.
            If Seg1 = 8 And X < Len(tmp) Then
                Seg1 = 0
                s &= "-"
            End If
        Next X
        ' 32 digits in four groups plus three hyphens makes 35 characters; for example, 33 digits
        ' build a 37-character string ending in "-X", and cutting at 35 drops that tail.
        If Len(s) > 35 Then
            s = Mid(s, 1, 35)
        End If
        txtActivationKey.Text = s
        ' If the text grew, for example when typing a 9th digit turns 9 characters into
        ' "ABCDEF12-3" (10 characters), the caret moves to the end; otherwise it stays where it
        ' was.
        If oldLen < Len(s) Then
            cursorPos = Len(s)
        End If
        txtActivationKey.SelectionStart = cursorPos
    End Sub

#End Region

#End Region

#Region "Form"

    ' called when the form is loaded
    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Activate " & Application.ProductName
        ' The form is made visible before Focus is called, because a control on a hidden form
        ' cannot take the focus.
        Me.Show()
        txtActivationKey.Text = HelpText
        txtActivationKey.Focus()
        txtActivationKey.SelectAll()
    End Sub

#Region "MouseDown"

    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        ' Opens whichever topic the most recent MouseDown recorded, so the help shown depends on
        ' what was clicked last.
        UserHelp.ShowHelp(HelpTopicID)
    End Sub

    Private Sub lblPurchase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPurchase.MouseDown
        HelpTopicID = 233
    End Sub

    Private Sub frmActivate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        HelpTopicID = 215
    End Sub

    Private Sub gbHow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbHow.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub txtActivationKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtActivationKey.MouseDown
        ' if the user clicks in the activation Key textbox and it still contains the original prompt, clear the prompt
        If txtActivationKey.Text = HelpText Then
            txtActivationKey.Text = ""
        End If
    End Sub

    Private Sub cmdActivate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdActivate.MouseDown
        HelpTopicID = 223
    End Sub

    Private Sub sb1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sb1.MouseDown
        HelpTopicID = 217
    End Sub

    Private Sub gbKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbKey.MouseDown
        HelpTopicID = 215
    End Sub

    Private Sub lbl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl1.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl2.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl3.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl11.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl21.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl22.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl23.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl24.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl31.MouseDown
        HelpTopicID = 220
    End Sub

    Private Sub lbl32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl32.MouseDown
        HelpTopicID = 220
    End Sub

#End Region

#End Region

#Region "Key"

    Private Sub ctmActivationKeyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmActivationKeyHelp.Click
        ' Uses a fixed topic and ignores HelpTopicID.
        UserHelp.ShowHelp(221)
    End Sub

#End Region

    Private Sub lblPurchase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPurchase.LinkClicked
        ' jump to purchase web site when user clicks link
        Processor.ShowWebSite(Purchase.EditionLink(0))
    End Sub

#End Region

End Class
