' Manages the user list on the user-control form, where the administrator is always entry 0 of
' cmbUser and every other entry comes from the stored user files, along with creating, renaming,
' deleting and re-passwording users and the per-user permission check boxes. Switching users goes
' through cmbUser_SelectedIndexChanged, which saves the outgoing user's UserData and loads the
' incoming user's file. The shared LoadingUsers flag is raised whenever the code itself changes
' the combo selection or calls SetUp, so those events skip the save/load work. Each check box
' handler writes its state into one fixed slot, either Setting for form-wide options or
' SetUserData for the loaded user.
#Region " Imports "

Imports System
Imports System.Drawing
Imports System.Windows.Forms

#End Region

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

#Region " LoadUsers "

    '=================================================================================================
    Private Sub LoadUsers()

        Dim intCount As Integer


        ' Raised before the combo is touched so the selection-change events fired by clearing and
        ' refilling cmbUser stop before they save or load any user data.
        LoadingUsers = True

        'Clear user cobo
        '=================================================================================================
        cmbUser.Items.Clear()


        'Always add administrator user...
        '=================================================================================================
        cmbUser.Items.Add(AdminUser)


        'Add all user names from users folder...
        '=================================================================================================
        Dim arlUsers As ArrayList


        ' Stored users are appended after the administrator, so index 0 stays the administrator.
        ' ResetUserPassword, DeleteUser and RenameUser all depend on that position.
        arlUsers = User.GetUserList(False)

        ' With no stored users the combo holds only the administrator entry.
        If arlUsers.Count > 0 Then

            For intCount = 0 To arlUsers.Count - 1
                cmbUser.Items.Add(arlUsers.Item(intCount))
            Next

        End If


        'Make administrator user selected
        '=================================================================================================
        cmbUser.SelectedIndex = 0

        ' SetUp runs while LoadingUsers is still True, so any selection or check box events it
        ' raises are treated as part of loading.
        SetUp()

        ' Only after this do user selections made in the combo save and load user files again.
        LoadingUsers = False

    End Sub

#End Region

#Region " frmSettingsUserControl_Load "

    '=================================================================================================
    Private Sub frmSettingsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The configurations are loaded first because LoadUsers selects the administrator, and
        ' that selection handler reads cmbConfig.Items.Count before choosing entry 2.
        LoadUserConfigs()
        LoadUsers()

        ' Leaves the administrator selected once the form is shown.
        cmbUser.SelectedIndex = 0

    End Sub

#End Region

#Region " chkTypeUsername_CheckedChanged "

    '=================================================================================================
    Private Sub chkTypeUsername_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTypeUsername.CheckedChanged
        ' Stores the numeric form of the check state in form-wide slot 93, not in the selected
        ' user's data.
        Setting(93) = Int(chkTypeUsername.Checked)
    End Sub

#End Region

#Region " chkUserControlNotReq_CheckedChanged "

    '=================================================================================================
    Private Sub chkUserControlNotReq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUserControlNotReq.CheckedChanged

        ' Form-wide slot 19 records whether user control is switched off.
        Setting(19) = Int(chkUserControlNotReq.Checked)

        'When user control no set, show ALL config options 
        '............................................................................
        If LoadingUsers = False And chkUserControlNotReq.Checked = True Then
            'Make administrator user selected
            LoadingUsers = True
            ' Both loading flags are raised, so the selection changes below are handled as
            ' loading. Because cmbUser's handler then returns early, the previously selected user
            ' is not saved and the tab page is not switched.
            LoadingUserConfigs = True
            ' Forces the administrator entry, matching the rule that an unrestricted setup shows
            ' every option.
            cmbUser.SelectedIndex = 0
            ' Requires cmbConfig to hold at least three entries. Unlike cmbUser's handler, no
            ' count is checked here.
            cmbConfig.SelectedIndex = 2
            LoadingUsers = False
            LoadingUserConfigs = False

        End If

        ' Runs on every change, both when checking and unchecking, and also when the change came
        ' from loading. The forced switch above only happens when the box becomes checked outside
        ' loading.
        SetUp()

    End Sub

#End Region

#Region " txtOldPassword_KeyDown "

    '=================================================================================================
    Private Sub txtOldPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOldPassword.KeyDown
        ' Key code 13 is Enter. It moves focus to the new user name box with its text selected,
        ' like the Enter chain of the other text boxes.
        If e.KeyCode = 13 Then
            SelectAllUserNameText()
        End If
    End Sub

#End Region

#Region " ResetUserPassword "

    '=================================================================================================
    Private Sub ResetUserPassword()

        'Check required fields are filled...
        '=================================================================================================
        If txtPassword1.Text = "" Or txtPassword2.Text = "" Then
            ' The blank and mismatch checks apply to both the administrator and normal users, and
            ' they run before the old password is looked at.
            Info.QueueMessage("Password can't be blank", 993)
            SelectAllPassword1Text()
            Exit Sub
        End If


        'Check passwords match...
        '=================================================================================================
        If txtPassword1.Text <> txtPassword2.Text Then
            Info.QueueMessage("Passwords are not the same", 994)
            SelectAllPassword1Text()
            Exit Sub
        End If


        'If administrator user
        '=================================================================================================
        If cmbUser.SelectedIndex = 0 Then

            'Check required password is entered...
            '=================================================================================================
            If txtOldPassword.Text = "" Then
                ' Changing the administrator password needs the current one. Normal users below
                ' are reset without it.
                Info.QueueMessage("You must supply the old '" & AdminUser & "' password before it can be changed", 995)
                Exit Sub
            End If


            'Check old password is correct...
            '=================================================================================================
            If txtOldPassword.Text <> Setting(10) Then
                ' Setting(10) holds the administrator password, and the old password box must
                ' equal it exactly. On a mismatch nothing changes and the old password text is
                ' selected for retyping.
                Info.QueueMessage("Incorrect '" & AdminUser & "' password", 996)
                SelectAllOldPasswordText()
                Exit Sub
            End If


            'Change password
            '=================================================================================================
            Setting(10) = txtPassword1.Text

            ' The new password goes only into Setting(10). How that slot is persisted is outside
            ' this method.
            Info.QueueMessage("'" & AdminUser & "' password successfully changed", 997)

            ' The boxes are cleared only on the administrator path. A normal user's reset leaves
            ' the typed passwords in place.
            ClearAllTextBoxes()


            'Or normal user...
            '=================================================================================================
        Else

            ' UserData holds the selected user, because selecting a non-admin entry in cmbUser
            ' loads that user's file. Slot 1 is the password, as in CreateNewUser.
            UserData(1) = txtPassword1.Text

            ' The result of Save is not checked, so the success message below is queued whatever
            ' it returns.
            User.Save(False)

            ' SelectedItem is concatenated directly into the message.
            Info.QueueMessage("Password reset successfully for " & cmbUser.SelectedItem, 998)

        End If


    End Sub

#End Region

#Region " ClearAllTextBoxes "

    '=================================================================================================
    Private Sub ClearAllTextBoxes()

        ' Empties the name and all three password boxes. Called after a successful admin password
        ' change, user creation or rename.
        txtNewUser.Text = ""
        txtPassword1.Text = ""
        txtPassword2.Text = ""
        txtOldPassword.Text = ""

    End Sub

#End Region

#Region " SelectAll........Text "

    '=================================================================================================
    Private Sub SelectAllUserNameText()

        ' These helpers give the box focus and select all of its text so the next keystrokes
        ' replace it. An empty box gives a length of 0 and just places the caret.
        txtNewUser.Focus()
        txtNewUser.SelectionStart = 0
        txtNewUser.SelectionLength = Len(txtNewUser.Text)

    End Sub

    Private Sub SelectAllPassword1Text()

        txtPassword1.Focus()
        txtPassword1.SelectionStart = 0
        txtPassword1.SelectionLength = Len(txtPassword1.Text)

    End Sub

    Private Sub SelectAllPassword2Text()

        txtPassword2.Focus()
        txtPassword2.SelectionStart = 0
        txtPassword2.SelectionLength = Len(txtPassword2.Text)

    End Sub

    Private Sub SelectAllOldPasswordText()

        txtOldPassword.Focus()
        txtOldPassword.SelectionStart = 0
        txtOldPassword.SelectionLength = Len(txtOldPassword.Text)

    End Sub

#End Region

#Region " CreateNewUser "

    '=================================================================================================
    Private Sub CreateNewUser()

        'Check required fields are filled...
        '=================================================================================================
        If txtNewUser.Text = "" And txtPassword1.Text = "" And txtPassword2.Text = "" Then
            ' With all three boxes empty a usage hint is queued instead of an error. This case is
            ' tested before the individual checks so the user sees one message, not "User name
            ' can't be blank".
            Info.QueueMessage("To create a new user, type a new user name and enter the password in both password boxes, then click New User", 989)
            SelectAllUserNameText()
            Exit Sub
        End If

        ' A name with passwords but no text stops here without moving the focus.
        If txtNewUser.Text = "" Then
            Info.QueueMessage("User name can't be blank", 990)
            Exit Sub
        End If


        'Check the new name is file friendly...
        '=================================================================================================
        If Processor.IsStringFileFriendly(txtNewUser.Text) = False Then
            ' The name becomes part of the user's file path (UserFiles & name & UserFilesExt), so
            ' it must pass the file-name character check before anything is saved.
            Info.QueueMessage("User name contains invalid characters", 991)
            SelectAllUserNameText()
            Exit Sub
        End If


        'Check the new username doesn't already exist...
        '=================================================================================================
        If Processor.FindInCombo(cmbUser, txtNewUser.Text) >= 0 Then
            ' Names are checked against every cmbUser entry, including the administrator name at
            ' index 0.
            Info.QueueMessage("User name '" & txtNewUser.Text & "' already exists", 992)
            SelectAllUserNameText()
            Exit Sub
        End If


        'Check required fields are filled...
        '=================================================================================================
        If txtPassword1.Text = "" Or txtPassword2.Text = "" Then
            ' Password checks come after the name checks, so a bad name is reported first even
            ' when the passwords are also wrong.
            Info.QueueMessage("Password can't be blank", 993)
            SelectAllPassword1Text()
            Exit Sub
        End If


        'Check passwords match...
        '=================================================================================================
        If txtPassword1.Text <> txtPassword2.Text Then
            ' Example: "abc" and "abd" stop here, and focus returns to the first password box with
            ' its text selected.
            Info.QueueMessage("Passwords are not the same", 994)
            SelectAllPassword1Text()
            Exit Sub
        End If


        'Check maximum users reached...
        '=================================================================================================
        If Edition.MaxUsersReached(True) = True Then
            ' The edition limit is checked last, after all input is valid. True is passed through
            ' and no message is queued here when the limit is reached.
            Exit Sub
        End If


        'Create new user...
        '=================================================================================================
        User.SetDefaults()

        ' SetDefaults resets the shared UserData first, so the new user starts with default
        ' permissions and only the name (slot 0) and password (slot 1) are filled from the form.
        UserData(0) = txtNewUser.Text
        UserData(1) = txtPassword1.Text

        ' The freshly built UserData is saved as the new user's file. UserData no longer holds
        ' whatever user was loaded before.
        User.Save(False)


        'Load in the new user name...
        '=================================================================================================
        ClearAllTextBoxes()

        ' Focus goes back to the empty name box, ready for another user.
        SelectAllUserNameText()

        ' UserData(0) still holds the new name here because the reload below has not run yet.
        Info.QueueMessage("New user created successfully as" & " " & UserData(0), 988)

        ' Refilling the list adds the new file and reselects the administrator while LoadingUsers
        ' is raised, so the change of selection saves nothing.
        LoadUsers()


        'Reload current user if needed
        '=================================================================================================
        If CurrentUser <> AdminUser Then
            ' SetDefaults overwrote the shared UserData, so the logged-in user's file is read
            ' back. When the current user is the administrator no file is loaded and UserData
            ' keeps the new user's data.
            User.Load(UserFiles & CurrentUser & UserFilesExt, False)
        End If

    End Sub

#End Region

#Region " DeleteUser "

    '=================================================================================================
    Private Sub DeleteUser()

        ' Holds the Yes/No answer from the confirmation box.
        Dim DeleteIt As MsgBoxResult

        'Check administrator user is selected, this can't be deleted...
        '=================================================================================================
        If cmbUser.SelectedIndex = 0 Then
            ' Index 0 is always the administrator, which has no user file to delete.
            Info.QueueMessage("The '" & AdminUser & "' user can't be deleted", 977)
            Exit Sub
        End If


        'Confirm required...
        '=================================================================================================
        DeleteIt = MsgBox("Really deleted the currently selected user, " & cmbUser.SelectedItem & "?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Delete user")

        ' Any answer other than Yes leaves the file alone and queues message 987.
        If DeleteIt = MsgBoxResult.Yes Then

            Try
                ' The path is built exactly as when loading: UserFiles, the selected name and
                ' UserFilesExt. If the file cannot be removed, the exception skips the reload and
                ' the list stays as it was.
                Kill(UserFiles & cmbUser.SelectedItem & UserFilesExt)
                ' The deleted user's data is dropped for the current user's, so no later save writes
                ' the file again.
                If CurrentUser = AdminUser Then UserData(0) = AdminUser Else User.Load(UserFiles & CurrentUser & UserFilesExt, False)
                ' Rebuilding the list removes the deleted name and selects the administrator.
                ' LoadingUsers keeps that selection from saving anything.
                LoadUsers()

                Info.QueueMessage("User deleted successfully", 979)

            Catch ex As Exception

                ' The exception text is included in the queued message, and the combo is left
                ' unchanged.
                Info.QueueMessage("An error occurred while deleting user (" & ex.Message & ")", 986)

            End Try


        Else

            ' Reached only when the user answers No in the confirmation box.
            Info.QueueMessage("User not deleted", 987)

        End If

    End Sub

#End Region

#Region " txtPassword2_KeyDown "

    '=================================================================================================
    Private Sub txtPassword2_KeyDown(
    ByVal sender As Object,
    ByVal e As System.Windows.Forms.KeyEventArgs
    ) Handles txtPassword2.KeyDown

        'Return key...
        '=================================================================================================
        If e.KeyCode = Keys.Enter Then
            ' Enter in the second password box wraps focus back to the name box. Together with the
            ' two handlers below this forms the cycle name, password 1, password 2, name.
            SelectAllUserNameText()
        End If

    End Sub

#End Region

#Region " txtNewUser_KeyDown "

    '=================================================================================================
    Private Sub txtNewUser_KeyDown(
    ByVal sender As Object,
    ByVal e As System.Windows.Forms.KeyEventArgs
    ) Handles txtNewUser.KeyDown

        'Return key...
        '=================================================================================================
        If e.KeyCode = Keys.Enter Then
            ' Enter after the name moves to the first password box.
            SelectAllPassword1Text()
        End If

    End Sub

#End Region

#Region " txtPassword1_KeyDown "

    '=================================================================================================
    Private Sub txtPassword1_KeyDown(
    ByVal sender As Object,
    ByVal e As System.Windows.Forms.KeyEventArgs
    ) Handles txtPassword1.KeyDown

        'Return key...
        '=================================================================================================
        If e.KeyCode = Keys.Enter Then
            ' Enter after the first password moves to the confirmation box.
            SelectAllPassword2Text()
        End If

    End Sub

#End Region

#Region " cmbUser_SelectedIndexChanged "

    '=================================================================================================
    Private Sub cmbUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedIndexChanged


        'Disallow changes to administrator config settings...
        '=================================================================================================
        If cmbUser.SelectedItem = AdminUser Then
            ' The administrator's configuration cannot be chosen. This runs even while loading, so
            ' the combo's enabled state always follows the selection.
            cmbConfig.Enabled = False

            ' SelectNonConfig(2) is only called when a third entry exists, which avoids an
            ' out-of-range index on a short list.
            If cmbConfig.Items.Count >= 3 Then
                SelectNonConfig(2)
            End If

        Else
            cmbConfig.Enabled = True

        End If


        'If we are not loading...
        '=================================================================================================
        If LoadingUsers = True Then
            ' Any selection made by the code (LoadUsers, SetUp, the user-control check box) stops
            ' here, so no user file is saved or loaded.
            Exit Sub
        End If


        'Any user unloaded, unless it is admin...
        '=================================================================================================
        If UserData(0) <> AdminUser And cmbUser.Text <> UserData(0) Then

            'Save current user data...
            '=================================================================================================
            Dim blnResult As Boolean = User.Save(False)


            ' UserData still holds the previously selected user at this point. It is saved only if
            ' it was not the administrator and differs from the newly chosen name, so reselecting
            ' the same user does not save. A failed save is logged, not shown as a message.
            If blnResult = False Then

                DebugControl.LogError("User '" & UserData(0) & "' failed to save", 175)
            Else

                Info.QueueMessage("User data for '" & UserData(0) & "' saved", 985)
            End If

        End If


        ' Every non-admin selection reads its user file, replacing UserData. Choosing the
        ' administrator loads nothing, so UserData keeps the last user's data until a later save.
        If cmbUser.SelectedItem <> AdminUser Then

            'Load new user details...
            '=================================================================================================
            Dim blnResult As Boolean = User.Load(UserFiles & cmbUser.Text & UserFilesExt, False)
            ' SelectUserConfig runs whether or not the load worked.
            SelectUserConfig()

            ' Success is reported with the name read from the loaded data.
            If blnResult = True Then
                Info.QueueMessage("User data for '" & UserData(0) & "' loaded", 984)
            Else
                ' On failure the logged name comes from whatever UserData(0) holds after the
                ' failed load.
                DebugControl.LogError("User '" & UserData(0) & " failed to load", 185)
            End If

        End If


        ' The administrator gets tab page 0 and every other user gets page 1.
        If cmbUser.SelectedItem = AdminUser Then
            'Select admin page...
            '=================================================================================================
            tabMain.SelectedIndex = 0
        Else
            'Select another page...
            '=================================================================================================
            tabMain.SelectedIndex = 1
        End If

        ' SetUp is wrapped in LoadingUsers so events it raises, such as a change to the
        ' user-control check box, skip the forced switch to the administrator and the save/load
        ' above.
        LoadingUsers = True
        SetUp()
        LoadingUsers = False


    End Sub

#End Region

#Region " RenameUser "

    '=================================================================================================
    Private Sub RenameUser()

        'Check administrator user is selected, this can't be renamed...
        '=================================================================================================
        If cmbUser.SelectedIndex = 0 Then
            ' The administrator at index 0 is fixed and cannot be renamed. Only stored users can.
            Info.QueueMessage("You can't rename the " & AdminUser & " user name", 978)
            Exit Sub
        End If


        'Check required fields are filled...
        '=================================================================================================
        If txtNewUser.Text = "" Then
            ' Renaming needs only the new name. The password boxes are not checked, and the user's
            ' stored password travels with the saved data.
            Info.QueueMessage("To rename a user, select the user you want to rename, type a new user name then click Rename User", 980)
            SelectAllUserNameText()
            Exit Sub
        End If


        'Check the new name is file friendly...
        '=================================================================================================
        If Processor.IsStringFileFriendly(txtNewUser.Text) = False Then
            ' The same file-name character check as CreateNewUser, since the new name becomes part
            ' of the user's file path.
            Info.QueueMessage("User name contains invalid characters", 991)
            SelectAllUserNameText()
            Exit Sub
        End If


        'Check the new username doesn't already exist...
        '=================================================================================================
        If Processor.FindInCombo(cmbUser, txtNewUser.Text) >= 0 Then
            ' A name already in the combo, the administrator included, is refused before anything
            ' is written.
            Info.QueueMessage("User name '" & txtNewUser.Text & "' already exists", 992)
            SelectAllUserNameText()
            Exit Sub
        End If


        'Rename user...
        '=================================================================================================
        UserData(0) = txtNewUser.Text
        ' UserData holds the selected user (loaded when it was picked), so renaming it in memory
        ' and saving writes that user's data under the new name.
        User.Save(False)

        Try
            ' The old file is named from cmbUser.SelectedItem, which still shows the old name
            ' until LoadUsers refills the list.
            Kill(UserFiles & cmbUser.SelectedItem & UserFilesExt)
            ' Reloading picks up the renamed file and selects the administrator without saving
            ' anything, because LoadingUsers is raised.
            LoadUsers()

            Info.QueueMessage("User renamed successfully", 976)

            ClearAllTextBoxes()
            SelectAllUserNameText()

        Catch ex As Exception

            ' If the old file cannot be removed, the save above has already happened, and the list
            ' is not refreshed.
            Info.QueueMessage("An error occurred while renaming user (" & ex.Message & ")", 981)
            SelectAllUserNameText()

        End Try


    End Sub

#End Region

#Region " chkPlayerCopyMove_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerCopyMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerCopyMove.CheckedChanged

        ' Each handler from here on writes the numeric form of one box's check state into a fixed
        ' slot of the loaded user's data through SetUserData. The slot number alone ties a box to
        ' its stored permission, so moving a box to another slot changes which saved value it
        ' reads and writes.
        SetUserData(193, Int(chkPlayerCopyMove.Checked))

    End Sub

#End Region

#Region " chkPlayersTBKeys_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTBKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTBKeys.CheckedChanged

        ' Slots 136 to 139 hold the four player toolbar options, one per check box.
        SetUserData(136, Int(chkPlayersTBKeys.Checked))

    End Sub

#End Region

#Region " chkPlayersTBButtons_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTBButtons.CheckedChanged

        SetUserData(137, Int(chkPlayersTBButtons.Checked))

    End Sub

#End Region

#Region " chkPlayersTBText_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTBText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTBText.CheckedChanged

        SetUserData(138, Int(chkPlayersTBText.Checked))

    End Sub

#End Region

#Region " chkPlayersTBWrap_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTBWrap.CheckedChanged

        SetUserData(139, Int(chkPlayersTBWrap.Checked))

    End Sub

#End Region

#Region " chkPlayerHideToolBar_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerHideToolBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerHideToolBar.CheckedChanged

        ' Slots 73 to 85 are written in a run by the following player check boxes, one slot each.
        SetUserData(73, Int(chkPlayerHideToolBar.Checked))

    End Sub

#End Region

#Region " chkPlayerHideStatusBars_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerHideStatusBars_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerHideStatusBars.CheckedChanged

        SetUserData(74, Int(chkPlayerHideStatusBars.Checked))

    End Sub

#End Region

#Region " chkPlayerRewind_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerRewind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerRewind.CheckedChanged

        SetUserData(75, Int(chkPlayerRewind.Checked))

    End Sub

#End Region

#Region " chkPlayerOutputDevice_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerOutputDevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerOutputDevice.CheckedChanged

        SetUserData(76, Int(chkPlayerOutputDevice.Checked))

    End Sub

#End Region

#Region " chkPlayerEject_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerEject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerEject.CheckedChanged

        SetUserData(77, Int(chkPlayerEject.Checked))

    End Sub

#End Region

#Region " chkPlayerPlayPause_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerPlayPause_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerPlayPause.CheckedChanged

        SetUserData(78, Int(chkPlayerPlayPause.Checked))

    End Sub

#End Region

#Region " chkPlayerZero_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerZero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerZero.CheckedChanged

        SetUserData(79, Int(chkPlayerZero.Checked))

    End Sub

#End Region

#Region " chkPlayerFF_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerFF.CheckedChanged

        SetUserData(80, Int(chkPlayerFF.Checked))

    End Sub

#End Region

#Region " chkPlayerChangeVolume_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerChangeVolume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerChangeVolume.CheckedChanged

        SetUserData(81, Int(chkPlayerChangeVolume.Checked))

    End Sub

#End Region

#Region " chkPlayerViewSettings_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerViewSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerViewSettings.CheckedChanged

        SetUserData(82, Int(chkPlayerViewSettings.Checked))

    End Sub

#End Region

#Region " chkPlayerChangeSource_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerChangeSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerChangeSource.CheckedChanged

        SetUserData(83, Int(chkPlayerChangeSource.Checked))

    End Sub

#End Region

#Region " chkPlayerChangeMixer_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerChangeMixer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerChangeMixer.CheckedChanged

        SetUserData(84, Int(chkPlayerChangeMixer.Checked))

    End Sub

#End Region

#Region " chkPlayerChangeLinkPlayer_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerChangeLinkPlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerChangeLinkPlayer.CheckedChanged

        SetUserData(85, Int(chkPlayerChangeLinkPlayer.Checked))

    End Sub

#End Region

#Region " chkPlayersStyle_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersStyle.CheckedChanged

        ' Slots 6, 7 and 9 to 13 are used by the player window options. Slot 8 is not written by
        ' any handler here.
        SetUserData(6, Int(chkPlayersStyle.Checked))

    End Sub

#End Region

#Region " chkPlayersClose_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersClose.CheckedChanged

        SetUserData(7, Int(chkPlayersClose.Checked))

    End Sub

#End Region

#Region " chkPlayersTempo_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTempo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTempo.CheckedChanged

        SetUserData(9, Int(chkPlayersTempo.Checked))

    End Sub

#End Region

#Region " chkPlayersPitch_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersPitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersPitch.CheckedChanged

        SetUserData(10, Int(chkPlayersPitch.Checked))

    End Sub

#End Region

#Region " chkPlayersRate_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersRate.CheckedChanged

        SetUserData(11, Int(chkPlayersRate.Checked))

    End Sub

#End Region

#Region " chkPlayersNew_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersNew.CheckedChanged

        SetUserData(12, Int(chkPlayersNew.Checked))

    End Sub

#End Region

#Region " chkPlayersResize_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersResize.CheckedChanged

        SetUserData(13, Int(chkPlayersResize.Checked))

    End Sub

#End Region

#Region " chkPlayerManualLoad_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerManualLoad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerManualLoad.CheckedChanged

        ' Slots 86, 87, 103, 106 and 94 are written by the next five player boxes, which are not
        ' in numeric order.
        SetUserData(86, Int(chkPlayerManualLoad.Checked))

    End Sub

#End Region

#Region " chkPlayerChangeFileDisplayText_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerChangeFileDisplayText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerChangeFileDisplayText.CheckedChanged

        SetUserData(87, Int(chkPlayerChangeFileDisplayText.Checked))

    End Sub

#End Region

#Region " chkPlayerRepeat_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayerRepeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayerRepeat.CheckedChanged

        SetUserData(103, Int(chkPlayerRepeat.Checked))

    End Sub

#End Region

#Region " chkPlayersCreateCopy_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersCreateCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersCreateCopy.CheckedChanged

        SetUserData(106, Int(chkPlayersCreateCopy.Checked))

    End Sub

#End Region

#Region " chkPlayersTimeDisplayMode_CheckedChanged "

    '=================================================================================================
    Private Sub chkPlayersTimeDisplayMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayersTimeDisplayMode.CheckedChanged

        SetUserData(94, Int(chkPlayersTimeDisplayMode.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerTBHide_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerTBHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerTBHide.CheckedChanged

        ' Slots 150 to 154 hold the sample player toolbar options, in the same order as the player
        ' toolbar boxes use 136 to 139.
        SetUserData(150, Int(chkSamplePlayerTBHide.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerTBKeys_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerTBKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerTBKeys.CheckedChanged

        SetUserData(151, Int(chkSamplePlayerTBKeys.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerTBButtons_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerTBButtons.CheckedChanged

        SetUserData(152, Int(chkSamplePlayerTBButtons.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerTBText_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerTBText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerTBText.CheckedChanged

        SetUserData(153, Int(chkSamplePlayerTBText.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerTBWrap_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerTBWrap.CheckedChanged

        SetUserData(154, Int(chkSamplePlayerTBWrap.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersClearSamples_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersClearSamples_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersClearSamples.CheckedChanged

        ' From here on the handlers convert with Val instead of Int before calling SetUserData.
        ' Slots 65 to 72 belong to the sample player boxes that follow.
        SetUserData(65, Val(chkSamplePlayersClearSamples.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersColumnSelection_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersColumnSelection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersColumnSelection.CheckedChanged

        SetUserData(66, Val(chkSamplePlayersColumnSelection.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersSampleSelection_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersSampleSelection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersSampleSelection.CheckedChanged

        SetUserData(67, Val(chkSamplePlayersSampleSelection.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersRenameSamples_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersRenameSamples_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersRenameSamples.CheckedChanged

        SetUserData(68, Val(chkSamplePlayersRenameSamples.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersLocateMissingMedia_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersLocateMissingMedia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersLocateMissingMedia.CheckedChanged

        SetUserData(69, Val(chkSamplePlayersLocateMissingMedia.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersManualLoad_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersManualLoad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersManualLoad.CheckedChanged

        SetUserData(70, Val(chkSamplePlayersManualLoad.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersChangeDurationMode_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersChangeDurationMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersChangeDurationMode.CheckedChanged

        SetUserData(71, Val(chkSamplePlayersChangeDurationMode.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersDefaultName_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersDefaultName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersDefaultName.CheckedChanged

        SetUserData(72, Val(chkSamplePlayersDefaultName.Checked))

    End Sub

#End Region

#Region " chkSamplesStop_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplesStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplesStop.CheckedChanged

        ' Slots 61 to 64 are written by the four sample boxes that follow.
        SetUserData(61, Val(chkSamplesStop.Checked))

    End Sub

#End Region

#Region " chkSamplesChangeBank_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplesChangeBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplesChangeBank.CheckedChanged

        SetUserData(62, Val(chkSamplesChangeBank.Checked))

    End Sub

#End Region

#Region " chkSamplesPlayMode_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplesPlayMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplesPlayMode.CheckedChanged

        SetUserData(63, Val(chkSamplesPlayMode.Checked))

    End Sub

#End Region

#Region " chkSamplesSettingsTab_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplesSettingsTab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplesSettingsTab.CheckedChanged

        SetUserData(64, Val(chkSamplesSettingsTab.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersFontSize_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersFontSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersFontSize.CheckedChanged

        ' Slots 44 to 53 are written by the remaining sample player boxes, one slot each, ending
        ' with the ID-keys box.
        SetUserData(44, Val(chkSamplePlayersFontSize.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersNew_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersNew.CheckedChanged

        SetUserData(45, Val(chkSamplePlayersNew.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersClose_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersClose.CheckedChanged

        SetUserData(46, Val(chkSamplePlayersClose.Checked))

    End Sub

#End Region

#Region " chkSamplePlayersResize_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayersResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayersResize.CheckedChanged

        SetUserData(47, Val(chkSamplePlayersResize.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerAddBank_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerAddBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerAddBank.CheckedChanged

        SetUserData(48, Val(chkSamplePlayerAddBank.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerRemoveBank_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerRemoveBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerRemoveBank.CheckedChanged

        SetUserData(49, Val(chkSamplePlayerRemoveBank.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerRenameBank_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerRenameBank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerRenameBank.CheckedChanged

        SetUserData(50, Val(chkSamplePlayerRenameBank.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerChangeBankSize_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerChangeBankSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerChangeBankSize.CheckedChanged

        SetUserData(51, Val(chkSamplePlayerChangeBankSize.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerChangeOutPutDevice_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerChangeOutPutDevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerChangeOutPutDevice.CheckedChanged

        SetUserData(52, Val(chkSamplePlayerChangeOutPutDevice.Checked))

    End Sub

#End Region

#Region " chkSamplePlayerChangeSampleIDKeys_CheckedChanged "

    '=================================================================================================
    Private Sub chkSamplePlayerChangeSampleIDKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSamplePlayerChangeSampleIDKeys.CheckedChanged

        ' Slot 53 is the last slot written by this form.
        SetUserData(53, Val(chkSamplePlayerChangeSampleIDKeys.Checked))

    End Sub

#End Region


End Class
