''' <summary>
''' Drives the Log On window and the Lock menu as a user would, then checks the current user, stored
''' settings and messages. TypeAndLogOn and LogOnSays work on either the shared LogOn form or a form
''' a test creates, so the first-start test leaves the shared window alone. Each test changes shared
''' program state, such as the current user, a password setting or the lock. Each puts that state
''' back in a Finally block, so the tests after it start logged on as the Administrator.
''' </summary>
Public Class LogOnTests

    ''' <summary>
    ''' Types the password and presses Log On. With no form given, the shared LogOn window is used,
    ''' so a test that made its own form must pass it every time.
    ''' </summary>
    Private Shared Sub TypeAndLogOn(ByVal Password As String, Optional ByVal L As frmLogOn = Nothing)
        Ui(Sub()
               If L Is Nothing Then L = LogOn
               L.txtPassword.Text = Password
               L.cmdLogOn.PerformClick()
           End Sub)
    End Sub

    ''' <summary>
    ''' Reads the status text the form shows after an attempt, from the given form or else from the
    ''' shared LogOn.
    ''' </summary>
    Private Shared Function LogOnSays(Optional ByVal L As frmLogOn = Nothing) As String
        Return Ui(Function() If(L, CType(LogOn, frmLogOn)).sbpInfo.Text)
    End Function

    <Fact> Public Sub LogOffFromTheFileMenuThenAWrongAdministratorPasswordIsCountedAndReported()
        Start()
        Try
            ' The click is queued instead of run directly because it opens a Log off question, and
            ' the test must go on to answer it with Yes.
            Main.BeginInvoke(New Action(Sub() Main.mnuMainFileLogOnLogOff.PerformClick()))
            Answer("Log off", "Yes")
            Ui(Sub()
                   Assert.Equal("", CurrentUser)
                   Assert.True(LogOn.Visible)
               End Sub)
            Assert.True(Said("Administrator logged off"))

            ' A wrong password leaves nobody logged on and raises the stored failure count,
            ' setting 3, from 0 to 1.
            TypeAndLogOn("not the password")
            Assert.Equal("Incorrect password for Administrator", LogOnSays())
            Ui(Sub()
                   Assert.Equal("", CurrentUser)
                   Assert.Equal(1, CInt(Setting(3)))
               End Sub)

            ' The right password logs the Administrator on, sets the count back to 0 and reports
            ' the one failure made in between.
            TypeAndLogOn(AdminPassword)
            Ui(Sub()
                   Assert.Equal(AdminUser, CurrentUser)
                   Assert.Equal(0, CInt(Setting(3)))
                   Assert.False(LogOn.Visible)
               End Sub)
            Assert.True(Said("There has been 1 failed logon attempt using 'Administrator' since the last successful logon."))
        Finally
            ' The Administrator is made current again even if an assert failed, since later tests
            ' expect it.
            Ui(Sub() CurrentUser = AdminUser)
        End Try
    End Sub

    <Fact> Public Sub FirstLogOnWantsTheSameNonBlankAdministratorPasswordTwice()
        Start()
        ' A Log On window as at a first start, before any Administrator password is set.
        Dim L As frmLogOn = Ui(Function() New frmLogOn)
        Try
            Ui(Sub()
                   ' Setting 10 is the value the later asserts show receives the new Administrator
                   ' password; clearing it is what makes the form ask for one.
                   Setting(10) = ""
                   L.Show()
               End Sub)
            ' A blank first entry is refused outright, while a non-blank one is only held until it
            ' is typed again.
            TypeAndLogOn("", L)
            Assert.Equal("Administrator password can't be blank", LogOnSays(L))
            TypeAndLogOn("first", L)
            Assert.Equal("Please re-type password to confirm", LogOnSays(L))
            ' A different second entry throws the first away, so setting 10 stays blank and the
            ' next entry starts over.
            TypeAndLogOn("second", L)
            Assert.Equal("Passwords didn't match. Please start again", LogOnSays(L))
            Ui(Sub() Assert.Equal("", Setting(10)))

            ' Two matching entries store the password, log the Administrator on and hide the form.
            TypeAndLogOn("third", L)
            TypeAndLogOn("third", L)
            Ui(Sub()
                   Assert.Equal("third", Setting(10))
                   Assert.Equal(AdminUser, CurrentUser)
                   Assert.False(L.Visible)
               End Sub)
        Finally
            Ui(Sub()
                   ' The real password goes back, and the test's own form is disposed.
                   Setting(10) = AdminPassword
                   CurrentUser = AdminUser
                   L.Dispose()
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub UserLogsOnFromTheirUserFileAndFailedAttemptsAreKeptInIt()
        Start()
        Dim Name As String = "Tester One"
        Dim FileName As String = Ui(Function() UserFiles & Name & UserFilesExt)
        Try
            Ui(Sub()
                   ' A user file is written for the new name with its own password. UserData is
                   ' then pointed back at the Administrator so the shared data doesn't describe
                   ' the tester.
                   User.SetDefaults()
                   UserData(0) = Name
                   UserData(1) = "userpass"
                   Assert.True(User.Save(False))
                   UserData(0) = AdminUser
                   LogOn.Show()
                   Dim L As frmLogOn = LogOn
                   ' The list was shown at the start with the Administrator alone.
                   Assert.True(L.cmbUser.Enabled)
                   L.cmbUser.SelectedItem = Name
               End Sub)
            ' The failure is counted in the user's own file, field 2, which is reloaded to check
            ' it; the Administrator stays current meanwhile.
            TypeAndLogOn("wrong")
            Assert.Equal("Incorrect password for " & Name, LogOnSays())
            Ui(Sub()
                   Assert.Equal(AdminUser, CurrentUser)
                   Assert.True(User.Load(FileName, False))
                   Assert.Equal(1, CInt(UserData(2)))
               End Sub)

            ' On success the file's count returns to 0, field 5 reads 1, and both the welcome and
            ' the failure report name the user.
            TypeAndLogOn("userpass")
            Ui(Sub()
                   Assert.Equal(Name, CurrentUser)
                   Assert.True(User.Load(FileName, False))
                   Assert.Equal(0, CInt(UserData(2)))
                   Assert.Equal(1, CInt(UserData(5)))
               End Sub)
            Assert.True(Said("Welcome, " & Name))
            Assert.True(Said("There has been 1 failed logon attempt using '" & Name & "' since the last successful logon."))
        Finally
            Ui(Sub()
                   ' The user file is deleted and the defaults and Administrator restored, so no
                   ' other test sees this user.
                   File.Delete(FileName)
                   User.SetDefaults()
                   UserData(0) = AdminUser
                   CurrentUser = AdminUser
                   LogOn.Hide()
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub LockStopsEveryActionUntilUnlockedWithTheUnlockPassword()
        Start()
        ' The existing unlock password, setting 179, is kept here so Finally can put it back.
        Dim UnlockPassword As Object = Ui(Function() Setting(179))
        Try
            Ui(Sub()
                   Setting(179) = "open up"
                   ' Locking disables the Settings, Help and Close menus and makes access checks
                   ' fail.
                   Main.mnuMainLock.PerformClick()
                   Assert.True(Locked)
                   Assert.False(Main.mnuMainSettings.Enabled Or Main.mnuHelp.Enabled Or Main.mnuMainFileClose.Enabled)
                   Assert.False(User.CheckAccess(16, "minimise this application to the system tray"))
               End Sub)
            Assert.True(Said("The application is locked. It must be unlocked before any actions can be performed"))

            ' Clicking Lock while locked asks for the unlock password, so the click is queued and
            ' Answer fills in the box.
            Main.BeginInvoke(New Action(Sub() Main.mnuMainLock.PerformClick()))
            Answer("Unlock application", "OK", "open")
            ' "open" is only part of "open up", and it leaves the application locked.
            Ui(Sub() Assert.True(Locked))
            Assert.True(Said("Unlock password was incorrect"))

            ' Spaces around the password are not part of it.
            Main.BeginInvoke(New Action(Sub() Main.mnuMainLock.PerformClick()))
            Answer("Unlock application", "OK", " open up ")
            Ui(Sub()
                   Assert.False(Locked)
                   Assert.True(Main.mnuMainSettings.Enabled And Main.mnuHelp.Enabled And Main.mnuMainFileClose.Enabled)
               End Sub)
            Assert.True(Said("Application unlocked"))
        Finally
            Ui(Sub()
                   ' Locked is cleared directly so a failure part way through can't leave later
                   ' tests locked.
                   Locked = False
                   Setting(179) = UnlockPassword
               End Sub)
        End Try
    End Sub

End Class
