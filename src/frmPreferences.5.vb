' Refreshes database status labels on a timer and handles the history file, unlock password and
' relink options, reading and writing each value through the indexed Setting store. Every password
' or file handler that rejects input exits before it changes Setting. Handlers that store a new
' history path or password write Setting first and then call SetUp, so SetUp sees the new value.
' Password outcomes are reported through Info.QueueMessage rather than dialogs.
Imports System.Math

Imports System.Messaging
Imports System.Web.Mail
Imports System.Configuration.Install
Imports System.IO
Imports System.Text.RegularExpressions

Imports AudioDjStudio
Imports VB = Microsoft.VisualBasic


Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form


    Private Sub tmrDBStats_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDBStats.Tick

        ' The tick does nothing while the form is hidden, so the file-system query below runs only
        ' when someone can see the result.
        If Me.Visible = False Then Exit Sub

        Dim strMessage As String = ""
        ' Only the first matching reason is shown. An unloaded database takes priority over
        ' Setting(171), which takes priority over Setting(104) and Setting(172) both being
        ' non-zero. Only when no reason applies do the labels show Setting(177) and the current
        ' file name.
        If DatabaseLoaded = False Then
            strMessage = "[ Database not loaded ] "
        ElseIf Setting(171) = False Then       ' Disabled constant processing ?
            strMessage = "[ Database maintenance disabled ]"
        ElseIf (Setting(104) <> False) And (Setting(172) <> False) Then
            strMessage = "[ Database maintenance disabled when On Air ]"
        End If

        If Len(strMessage) = 0 Then
            lblCurrentRecord.Text = Format$(Setting(177), "###,###,###")
            lblCurrentFile.Text = DatabaseCurrentFileBeingMaintained
        Else
            lblCurrentRecord.Text = strMessage
            lblCurrentFile.Text = strMessage
        End If


        If DatabaseLoaded = False Then
            lblRecords.Text = "[ Database not loaded ]"
            lblUnsavedChanges.Text = lblRecords.Text

        Else
            Dim Records As Integer = DataBase.NumberOfRecords

            If Records > 0 Then
                lblRecords.Text = Format$(DataBase.NumberOfRecords, "###,###,###")
            Else
                lblRecords.Text = "[ Empty ]"
            End If

            If DatabaseUnsavedChanges > 0 Then
                lblUnsavedChanges.Text = Format$(DatabaseUnsavedChanges, "###,###,###")
            Else
                lblUnsavedChanges.Text = "[ None ]"
            End If
        End If

        ' These are typed as Object so each can hold either a number or a date, or the fallbacks.
        ' FileInfo.Length throws for a missing file, which leads to size 0 and an empty date, so
        ' the labels show "[ Unknown ]" and "[ Never ]".
        Dim DatabaseFileSize As Object = 0
        Dim DatabaseModified As Object = ""
        Try
            Dim FileInfo As New System.IO.FileInfo(DataBaseFile)
            DatabaseFileSize = FileInfo.Length
            DatabaseModified = FileInfo.LastWriteTimeUtc
        Catch ex As Exception
            DatabaseFileSize = 0 : DatabaseModified = ""
        End Try

        ' Sizes below 1048576 bytes are shown in KB and larger ones in MB, rounded to two places.
        ' For example, 524288 bytes gives "512 KB" and 3145728 bytes gives "3 MB". A file of
        ' exactly 1048576 bytes takes the MB branch and shows "1 MB".
        If DatabaseFileSize > 0 Then
            If DatabaseFileSize < 1024 * 1024 Then
                lblDBSize.Text = Math.Round(DatabaseFileSize / 1024, 2) & " KB"
            Else
                lblDBSize.Text = Math.Round(DatabaseFileSize / (1024 * 1024), 2) & " MB"
            End If
        Else
            lblDBSize.Text = "[ Unknown ]"
        End If

        If Len(DatabaseModified) > 0 Then
            lblLastSaved.Text = DatabaseModified
        Else
            lblLastSaved.Text = "[ Never ]"
        End If

    End Sub

    Private Sub chkHistoryEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHistoryEnabled.CheckedChanged
        Setting(176) = Val(chkHistoryEnabled.Checked)
    End Sub
    Private Sub ctmHistoryFileChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmHistoryFileChange.Click

        ' The current history path seeds both the file name and the starting folder. The dialog's
        ' own overwrite and create prompts are turned off because moving or keeping the old file
        ' is decided below.
        sfd1.FileName = Setting(178)
        sfd1.DefaultExt = "txt"
        sfd1.CheckFileExists = False
        sfd1.CreatePrompt = False
        sfd1.InitialDirectory = Setting(178)
        sfd1.OverwritePrompt = False
        sfd1.Title = "Change history file location"

        Dim MyDialogResult As DialogResult
        MyDialogResult = sfd1.ShowDialog()

        ' Cancel button clicked, return without choosing a new filename
        If MyDialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        Dim NewName As String = sfd1.FileName


        ' The comparison ignores case, so choosing the same path with different capitals counts as
        ' no change, and in that case SetUp is not called.
        If Len(NewName) = 0 Or LCase(NewName) = LCase(Setting(178)) Then
            ' No change needed
        Else
            ' If an old history file exists
            If File.Exists(Setting(178)) = True Then
                ' Yes moves the old file, No leaves it where it is and only switches the path, and
                ' Cancel keeps everything unchanged. If no old file exists at the current path,
                ' the question is skipped.
                Dim MyRespose As MsgBoxResult = MsgBox("Do you want the old history file to be moved and renamed to your new location? Click Yes if you want the old file to be moved, click No if you wish to keep the old file intact and create a new file, or Cancel to abort completely", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Create new file")

                If MyRespose = MsgBoxResult.Cancel Then
                    ' Don't update filename if cancelled
                    Exit Sub
                ElseIf MyRespose = MsgBoxResult.Yes Then
                    ' Move file to new name
                    Try
                        ' If the move fails, the error is logged but the setting still switches to
                        ' the new name, so the old file stays at its former location.
                        File.Move(Setting(178), NewName)
                    Catch ex As Exception
                        DebugControl.LogError("File could not be moved", 173)
                    End Try
                End If
            End If

            Setting(178) = NewName
            Call SetUp()

        End If
    End Sub
    Private Sub ctmUnlockPasswordSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUnlockPasswordSet.Click

        ' If password already set ask for current password and check it is correct
        If Len(Setting(179)) > 0 Then

            ' InputBox returns an empty string on Cancel. Trimmed empty input never matches a
            ' non-empty stored password, so cancelling here leaves the password unchanged. When no
            ' password is stored, this check is skipped.
            Dim mypassword As String = InputBox("Type the current unlock password", "Change unlock password")
            mypassword = Trim(mypassword)

            If mypassword <> Setting(179) Then
                Info.QueueMessage("Passwords did not match. Unlock password not changed", MessageCodes.MessUnlockPasswordNotChangedDueToWrongConfirmation)
                Exit Sub
            End If

        End If


        ' New entries are trimmed in the same way as the stored comparison, so leading or trailing
        ' spaces never become part of the password.
        Dim newpassword1 As String = InputBox("Type a password which will be used for unlocking the application", "Set unlock password")
        newpassword1 = Trim(newpassword1)

        If Len(newpassword1) = 0 Then
            Info.QueueMessage("Unlock password not set", MessageCodes.MessUnlockPasswordNotSetEmpty)
            Exit Sub

        End If

        Dim newpassword2 As String = InputBox("Type the password again to verify", "Verify unlock password")
        newpassword2 = Trim(newpassword2)

        If Len(newpassword2) = 0 Then
            Info.QueueMessage("Unlock password not set", MessageCodes.MessUnlockPasswordNotSetEmpty)
            Exit Sub
        End If

        ' A cancelled verify box gives an empty string, which the check above catches.
        If newpassword1 <> newpassword2 Then
            Info.QueueMessage("Passwords did not match. Unlock password not set", MessageCodes.MessUnlockPasswordNotSetDueToConfirmation)
            Exit Sub
        End If

        Setting(179) = newpassword1
        Call SetUp()

        Info.QueueMessage("Unlock password set", MessageCodes.MessUnlockPasswordSet)

    End Sub

    ''' <summary>
    ''' When no password is stored, no prompt appears and Setting(179) is cleared anyway, so the
    ''' "cleared" message is queued even then.
    ''' </summary>
    Private Sub ctmUnlockPasswordClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUnlockPasswordClear.Click


        ' If password already set ask for current password and check it is correct
        If Len(Setting(179)) > 0 Then

            Dim mypassword As String = InputBox("Type the current unlock password to clear", "Clear unlock password")
            mypassword = Trim(mypassword)

            If mypassword <> Setting(179) Then
                Info.QueueMessage("Passwords did not match. Unlock password not cleared", MessageCodes.MessUnlockPasswordNotClearedDueToWrongConfirmation)
                Exit Sub
            End If

        End If

        Setting(179) = ""
        Call SetUp()

        Info.QueueMessage("Unlock password cleared", MessageCodes.MessUnlockPasswordCleared)

    End Sub

    ''' <summary>
    ''' Each relink checkbox writes its own Setting index as soon as it changes. Unlike the history
    ''' and password handlers, these do not call SetUp.
    ''' </summary>
    Private Sub chkOpenReLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOpenReLink.CheckedChanged
        Setting(200) = Val(chkOpenReLink.Checked)
    End Sub
    Private Sub chkCloseReLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCloseReLink.CheckedChanged
        Setting(201) = Val(chkCloseReLink.Checked)
    End Sub
    Private Sub chkRemoveReLink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemoveReLink.CheckedChanged
        Setting(202) = Val(chkRemoveReLink.Checked)
    End Sub


End Class
