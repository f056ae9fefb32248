''' <summary>
''' Tests for user accounts: the User Control window that creates, renames and deletes users, the
''' user files it writes under UserFiles, the Log On window, and the access checks that guard menu
''' actions. Toolbar buttons are pressed through ToolBar's protected OnButtonClick, because toolbar
''' buttons have no PerformClick; in these tests indices 0, 1, 2 and 3 are New User, password
''' change, rename and delete. Each test makes its own user files, ends with the Administrator
''' logged on, and deletes the files it created.
''' </summary>
Public Class UserControlTests

    ''' <summary>
    ''' Returns the form that UserControl refers to after the menu click, cast so its controls can
    ''' be reached by name.
    ''' </summary>
    Private Function ShowUserControl() As frmUserControl
        Return Ui(Function()
                      Main.mnuSettingsUserControl.PerformClick()
                      Return CType(UserControl, frmUserControl)
                  End Function)
    End Function

    ''' <summary>Clicks a button of a tool bar, by its place, as the mouse does.</summary>
    Private Sub Press(ByVal Bar As ToolBar, ByVal Index As Integer)
        ' The protected OnButtonClick is invoked with the button at Index, raising ButtonClick as
        ' a mouse click would.
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(Bar, New Object() {New ToolBarButtonClickEventArgs(Bar.Buttons(Index))})
    End Sub

    Private Sub NewUser(ByVal U As frmUserControl, ByVal Name As String, ByVal Password1 As String, ByVal Password2 As String)
        ' All three boxes are filled before New User is pressed, because the checks read the name
        ' and both passwords together.
        U.txtNewUser.Text = Name : U.txtPassword1.Text = Password1 : U.txtPassword2.Text = Password2
        Press(U.tb1, 0)
    End Sub

    <Fact> Public Sub UserControlAddsAUserGivesItARightAndDeletesIt()
        Start()
        Dim U As frmUserControl = ShowUserControl()
        ' The file name is the user name between UserFiles and UserFilesExt.
        Dim UserFile As String = UserFiles & "jobuser" & UserFilesExt
        Ui(Sub()
               Assert.True(U.Visible)
               NewUser(U, "jobuser", "pw", "pw")
               Assert.True(File.Exists(UserFile))
               Assert.Contains("jobuser", U.cmbUser.Items.Cast(Of String)())
               U.cmbUser.SelectedItem = "jobuser"
               U.chkSettingsPreferences.Checked = True
               ' Going back to the Administrator saves the user.
               U.cmbUser.SelectedIndex = 0
               Assert.True(User.Load(UserFile, False))
               Assert.Equal("pw", UserData(1))
               Assert.NotEqual(0, CInt(UserData(43)))
               Assert.Equal(0, CInt(UserData(19)))
           End Sub)
        Dim Renamed As String = UserFiles & "jobuser2" & UserFilesExt
        Dim M As Integer = Mark()
        Ui(Sub()
               U.cmbUser.SelectedItem = "jobuser"
               ' A rename to a name already listed, the user's own included, is refused and keeps the file.
               U.txtNewUser.Text = "jobuser" : Press(U.tb1, 2)
               Assert.True(File.Exists(UserFile))
               U.txtNewUser.Text = "jobuser2" : Press(U.tb1, 2)
               ' The rename moves the file, and the right ticked earlier goes with it.
               Assert.False(File.Exists(UserFile))
               Assert.True(User.Load(Renamed, False))
               Assert.NotEqual(0, CInt(UserData(43)))
           End Sub)
        Assert.Contains("User name 'jobuser' already exists", Messages(M))
        ' Delete asks for confirmation and "Yes" answers it; afterwards the user is gone from the
        ' list and its file is deleted.
        Answer(Sub()
                   U.cmbUser.SelectedItem = "jobuser2"
                   Press(U.tb1, 3)
               End Sub, "Yes")
        Ui(Sub()
               Assert.DoesNotContain("jobuser2", U.cmbUser.Items.Cast(Of String)())
               U.Close()
               Assert.False(U.Visible)
           End Sub)
        Assert.False(File.Exists(Renamed))
    End Sub

    <Fact> Public Sub ANewUserNeedsAFreeFileFriendlyNameAndTwoMatchingPasswords()
        Start()
        Dim U As frmUserControl = ShowUserControl()
        Dim M As Integer = Mark()
        Ui(Sub()
               ' The Administrator is selected so the password change below applies to it.
               U.cmbUser.SelectedIndex = 0
               ' Each attempt breaks one rule: all empty gives the how-to message, then a blank
               ' name, a "/" in the name, a name already listed, a blank second password, and two
               ' different passwords.
               NewUser(U, "", "", "")
               NewUser(U, "", "pw", "pw")
               NewUser(U, "a/b", "pw", "pw")
               NewUser(U, AdminUser, "pw", "pw")
               NewUser(U, "nobody", "pw", "")
               NewUser(U, "nobody", "pw", "other")
               Assert.DoesNotContain("nobody", U.cmbUser.Items.Cast(Of String)())
               ' The Administrator's password changes only with the old one.
               U.txtOldPassword.Text = "not it" : U.txtPassword1.Text = "new" : U.txtPassword2.Text = "new"
               ' Button 1 with a wrong old password leaves Setting(10) at AdminPassword and raises
               ' the incorrect-password message.
               Press(U.tb1, 1)
               Assert.Equal(AdminPassword, Setting(10))
               U.Close()
           End Sub)
        Dim Said As List(Of String) = Messages(M)
        For Each Message In {"To create a new user, type a new user name and enter the password in both password boxes, then click New User",
                             "User name can't be blank", "User name contains invalid characters",
                             "User name '" & AdminUser & "' already exists", "Password can't be blank",
                             "Passwords are not the same", "Incorrect '" & AdminUser & "' password"}
            Assert.Contains(Message, Said)
        Next
        Assert.False(File.Exists(UserFiles & "nobody" & UserFilesExt))
    End Sub

    ''' <summary>
    ''' Shows the Log On window, logs on, returns its status text and hides the window again so the
    ''' next call can reuse it.
    ''' </summary>
    Private Function LogOnAs(ByVal Name As String, ByVal Password As String) As String
        Dim L As frmLogOn = CType(LogOn, frmLogOn)
        L.Show()
        L.cmbUser.SelectedItem = Name
        L.txtPassword.Text = Password
        L.cmdLogOn.PerformClick()
        Dim Said As String = L.sbpInfo.Text
        L.Hide()
        Return Said
    End Function

    <Fact> Public Sub AUserFileIsKeptEncryptedReadBackAndAWrongPasswordIsCounted()
        Start()
        Dim UserFile As String = UserFiles & "filer" & UserFilesExt
        Ui(Sub()
               User.SetDefaults()
               UserData(0) = "filer" : UserData(1) = "right" : UserData(43) = -1
               Assert.True(User.Save(False))
               ' The saved bytes, read as UTF-8, must not contain "right", so the password is not
               ' kept as plain text; Load must still give it back.
               Assert.DoesNotContain("right", Text.Encoding.UTF8.GetString(File.ReadAllBytes(UserFile)))
               User.SetDefaults()
               Assert.True(User.Load(UserFile, False))
               Assert.Equal("filer", UserData(0))
               Assert.Equal("right", UserData(1))
               Assert.Equal(-1, CInt(UserData(43)))
               ' Something else than a user file.
               File.WriteAllBytes(UserFile & "x", New Byte() {1, 2, 3, 4, 5, 6, 7, 8})
               ' A file of eight arbitrary bytes fails to load, and UserData(0) is left empty
               ' rather than keeping filer's name.
               Assert.False(User.Load(UserFile & "x", False))
               Assert.Equal("", UserData(0))
               File.Delete(UserFile & "x")
               ' The wrong password leaves the Administrator logged on, and reloading the file
               ' shows UserData(2) at 1 after that single failed attempt.
               Assert.Equal("Incorrect password for filer", LogOnAs("filer", "wrong"))
               Assert.Equal(AdminUser, CurrentUser)
               Assert.True(User.Load(UserFile, False))
               Assert.Equal(1, CInt(UserData(2)))
               ' UserData(0) is set back to AdminUser because the last Load replaced it with
               ' filer's data.
               UserData(0) = AdminUser
           End Sub)
        File.Delete(UserFile)
    End Sub

    <Fact> Public Sub AUserWithoutARightIsRefusedItAndTheLockRefusesAllButUnlocking()
        Start()
        Dim UserFile As String = UserFiles & "limited" & UserFilesExt
        Dim M As Integer = Mark()
        Ui(Sub()
               ' Both windows are hidden first, so the Visible checks after the menu clicks
               ' reflect only what the clicks did.
               UserControl.Hide()
               Preferences.Hide()
               User.SetDefaults()
               ' With UserData(43) at -1 and the rest at defaults, limited may open Preferences
               ' but is refused User Control, with the profile message checked below.
               UserData(0) = "limited" : UserData(1) = "pw" : UserData(43) = -1
               User.Save(False)
               Try
                   LogOnAs("limited", "pw")
                   Assert.Equal("limited", CurrentUser)
                   Main.mnuSettingsUserControl.PerformClick()
                   Assert.False(UserControl.Visible)
                   Main.mnuSettingsPreferences.PerformClick()
                   Assert.True(Preferences.Visible)
                   Preferences.Close()
               Finally
                   ' The Administrator is logged back on even if an assertion fails, so later
                   ' tests don't run as limited.
                   LogOnAs(AdminUser, AdminPassword)
               End Try
               Assert.Equal(AdminUser, CurrentUser)
               ' While Locked is set, CheckAccess refuses right 43 with the locked message but
               ' allows 121, the right used for locking.
               Locked = True
               Assert.False(User.CheckAccess(43, "open the Preferences Window"))
               Assert.True(User.CheckAccess(121, "lock the application"))
               Locked = False
           End Sub)
        Assert.Contains("Your profile doesn't allow you to view the User Control window", Messages(M))
        Assert.Contains("The application is locked. It must be unlocked before any actions can be performed", Messages(M))
        File.Delete(UserFile)
    End Sub

End Class
