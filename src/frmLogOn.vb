Option Strict Off
Option Explicit On
Partial Public Class frmLogOn

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' AdminFirstPass and AdminPassword carry state between two CheckUser calls while the
  ''' administrator password is first being set. The first entry is stored here, and the second
  ''' entry must match it.
  ''' </summary>
  Private AdminFirstPass As Boolean = False, AdminPassword As String
  ''' <summary>
  ''' Set by the MouseDown handlers below and read by the help menu. It holds the topic of the last
  ''' control clicked, and stays 0 until something is clicked.
  ''' </summary>
  Dim HelpTopicID As Integer

  ''' <summary>
  ''' A nonzero Setting(93) means the user types a username. The combo is hidden but still serves as
  ''' the lookup list in CheckUser. Zero means the user picks a name from the combo.
  ''' </summary>
  Private Sub SetLogOnMethod()
    If Setting(93) <> 0 Then
      txtUser.Visible = True
      cmbUser.Visible = False
      txtUser.Text = ""
      txtUser.Focus()
    Else
      txtUser.Visible = False
      cmbUser.Visible = True
      txtPassword.Text = ""
      txtPassword.Focus()
    End If
  End Sub

  ''' <summary>
  ''' Runs each time the form is shown. It clears the password, reapplies the logon method, and
  ''' checks the trial before loading users or logging on.
  ''' </summary>
  Private Sub frmLogOn_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
    If Me.Visible = True Then
      txtPassword.Text = "" 'in case of dumb user going back and forth between login screens
      SetLogOnMethod()

      ' When the trial is over, the activation form takes over and this form hides before any
      ' users are loaded.
      If ActivationKey.IsTrialOver(False) Then
        ActivateMe.Show()
        ActivateMe.BringToFront()
        Me.Hide()
        Exit Sub
      End If

      ' A nonzero Setting(19) skips the prompt and logs on as AdminUser without a password.
      If Setting(19) = 0 Then LoadUsers() Else LogUserOn(AdminUser)
    End If
  End Sub

  Private Sub frmLogOn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' An empty Setting(10) means no administrator password exists yet.
    If Setting(10) = "" Then
      sbpInfo.Text = "Please set administrator password"
    Else
      If Setting(93) = 0 Then
        sbpInfo.Text = "Select user and type password to log on"
      Else
        sbpInfo.Text = "Type username and password to log on"
      End If
    End If

  End Sub

  ''' <summary>
  ''' Index 0 of the combo is always AdminUser, and the users from User.GetUserList follow it.
  ''' CheckUser relies on this order.
  ''' </summary>
  Private Sub LoadUsers()
    Dim ICounter As Integer, ALUserList As ArrayList
    Proc.Show("Loading User list")
    cmbUser.Items.Clear()
    cmbUser.Items.Add(AdminUser)
    ALUserList = User.GetUserList(False)
    If ALUserList.Count > 0 Then
      For ICounter = 0 To ALUserList.Count - 1
        cmbUser.Items.Add(ALUserList(ICounter))
      Next
    End If
    ' The count excludes the administrator entry, so three combo items report 2.
    sbpTotalUsers.Text = CStr(cmbUser.Items.Count - 1) & " " & Processor.Plural("user", cmbUser.Items.Count - 1)
    cmbUser.SelectedIndex = 0
    'Put this last since adminuser is returned anyway even if there are no more users
    cmbUser.Enabled = Not (Setting(10) = "" Or cmbUser.Items.Count < 2)
    Proc.Hide("Loading User list")
  End Sub

  Private Sub SelectAllPasswordText()
    txtPassword.Focus()
    txtPassword.SelectionStart = 0
    txtPassword.SelectionLength = Len(txtPassword.Text)
  End Sub

  Private Sub cmbUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedIndexChanged
    ' The guard matters in typed-name mode. CheckUser sets SelectedIndex itself, which fires this
    ' handler, and clearing the password there would make the check that follows always fail.
    If Setting(93) = 0 Then
      txtPassword.Text = ""
      txtPassword.Focus()
    End If
  End Sub

  Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
    If e.KeyCode = Keys.Enter Then CheckUser()
  End Sub

  Private Sub txtUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyDown
    If e.KeyCode = Keys.Enter Then
      txtPassword.Text = ""
      txtPassword.Focus()
    End If
  End Sub

  ''' <summary>
  ''' Resolves the user, then checks the trial. It then either runs the two-pass setup of the
  ''' administrator password or compares the entry with the stored password of the chosen user.
  ''' </summary>
  Private Sub CheckUser()
    If Setting(93) <> 0 Then
      Dim FindIndex As Integer
      ' A typed name must match an entry loaded by LoadUsers. A match at index 0 selects the
      ' administrator.
      FindIndex = Processor.FindInCombo(cmbUser, txtUser.Text)
      If FindIndex < 0 Then
        sbpInfo.Text = "Username does not exist"
        txtPassword.Text = ""
        txtUser.Focus()
        txtUser.SelectAll()
        Exit Sub
      End If
      cmbUser.SelectedIndex = FindIndex
    End If

    If ActivationKey.IsTrialOver(True) Then Exit Sub

    ' On the first pass the password is stored and the box is cleared. On the second pass it is
    ' compared. For example, typing "a" and then "b" reports a mismatch and resets AdminFirstPass,
    ' so the next entry starts over as a first pass.
    If Setting(10) = "" Then  'If admin password not yet exist then set it
      If AdminFirstPass Then
        If txtPassword.Text <> AdminPassword Then
          sbpInfo.Text = "Passwords didn't match. Please start again"
          AdminFirstPass = False
          Exit Sub
        Else
          UserData(0) = AdminUser
          Setting(10) = txtPassword.Text
          LogUserOn(UserData(0))
        End If
      Else
        If txtPassword.Text = "" Then
          sbpInfo.Text = AdminUser & " password can't be blank"
        Else
          sbpInfo.Text = "Please re-type password to confirm"
          AdminFirstPass = True 'A confirm password pass
          AdminPassword = txtPassword.Text
          txtPassword.Text = ""
          SelectAllPasswordText()
        End If
      End If
      Exit Sub
    End If
    ' An index above 0 is a regular user. That user's file fills UserData, where (1) is the
    ' password, (2) the failed count and (3) the last failure time.
    If cmbUser.SelectedIndex > 0 Then
      User.Load(UserFiles & cmbUser.SelectedItem & UserFilesExt, False)
      If txtPassword.Text <> UserData(1) Then
        SelectAllPasswordText()
        sbpInfo.Text = "Incorrect password for " & UserData(0)
        ' The failure is saved immediately, so the next successful logon can report it through
        ' LogUserOn.
        UserData(2) = Val(UserData(2)) + 1
        UserData(3) = Now
        User.Save(False)
      Else
        LogUserOn(UserData(0))
      End If
    Else  'If only administrator then no user data file to load
      ' Administrator failures are kept in Setting(3) and Setting(4) instead of in a user file.
      If txtPassword.Text <> Setting(10) Then
        SelectAllPasswordText()
        sbpInfo.Text = "Incorrect password for " & AdminUser
        Setting(3) = Val(Setting(3)) + 1
        Setting(4) = Now
        Config.Save()
        Exit Sub
      Else
        ' UserData(0) is set first because ShowFailedLogOnInfo reads the name from it.
        UserData(0) = AdminUser
        If Setting(3) > 0 Then
          ShowFailedLogOnInfo(Setting(3), Setting(4))
          Setting(3) = 0
        End If
        LogUserOn(AdminUser)
      End If
    End If

  End Sub

  Private Sub ShowFailedLogOnInfo(ByVal FailedCount As Integer, ByVal LastFailedDate As Date)
    Dim ErrMsg As String
    ErrMsg = "There "
    ' Picks "has been" for a count of 1 and "have been" otherwise. Two messages are queued: the
    ' count and the last failure time.
    If FailedCount = 1 Then
      ErrMsg = ErrMsg & "has been "
    Else
      ErrMsg = ErrMsg & "have been "
    End If
    ErrMsg = ErrMsg & CStr(FailedCount) & " failed logon " & Processor.Plural("attempt", FailedCount) & " using '" & UserData(0) & "' since the last successful logon."
    Info.QueueMessage(ErrMsg, 1013)
    ErrMsg = "The last failed log on using '" & UserData(0) & "' was "
    ErrMsg = ErrMsg & LastFailedDate
    Info.QueueMessage(ErrMsg, 1010)
  End Sub

  ''' <summary>
  ''' Sets CurrentUser and queues a welcome. A user with a file gets any failures reported, the
  ''' count reset, the time stamped in (4), the logon count in (5) incremented and the file saved.
  ''' The administrator only increments Setting(27). It then hands off to Window.OpenWindows.
  ''' </summary>
  Private Sub LogUserOn(ByVal UserName As String)
    CurrentUser = UserName 'Set the user's name as the currently logged in user
    If Len(UserData(0)) > 0 Then
      Info.QueueMessage("Welcome, " & UserData(0), 1033)
    Else
      Info.QueueMessage("Welcome, " & UserName, 1033)
    End If
    If UserName <> AdminUser Then
      'user data loaded so display appropriate messages
      If Val(UserData(2)) > 0 Then
        ShowFailedLogOnInfo(UserData(2), UserData(3))
        UserData(2) = 0
      End If
      UserData(4) = Now
      UserData(5) = Val(UserData(5)) + 1
      User.Save(False)
    Else
      'Administrator
      Setting(27) = Val(Setting(27)) + 1
    End If

    Me.Visible = False
    Window.OpenWindows()

    ' Close is cancelled by the Closing handler, so this ends up hiding and resetting the form
    ' rather than disposing it.
    Close()
  End Sub

  Private Sub cmdLogOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLogOn.Click
    CheckUser()
  End Sub

  Private Sub frmLogOn_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    ' Cancelling keeps the form instance alive for reuse. The next time it is shown,
    ' VisibleChanged reloads its state.
    e.Cancel = True
    cmbUser.SelectedIndex = 0 'just in case some dumb user forgot to close a form and a non admin was logged on :)
    txtPassword.Text = ""
    Me.Visible = False
  End Sub

  Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
    ' Uses the topic of the control last clicked with the mouse.
    UserHelp.ShowHelp(HelpTopicID)
  End Sub

  Private Sub frmLogOn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
    HelpTopicID = 203
  End Sub

  Private Sub txtUser_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtUser.MouseDown
    HelpTopicID = 208
  End Sub

  Private Sub cmbUser_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbUser.MouseDown
    HelpTopicID = 210
  End Sub

  Private Sub txtPassword_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassword.MouseDown
    HelpTopicID = 209
  End Sub

  Private Sub cmdLogOn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdLogOn.MouseDown
    HelpTopicID = 211
  End Sub

  Private Sub sb2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sb2.MouseDown
    HelpTopicID = 213
  End Sub

  Private Sub sb1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sb1.MouseDown
    HelpTopicID = 214
  End Sub
End Class
