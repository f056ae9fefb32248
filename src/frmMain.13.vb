' Cycles numbered settings, turns configured hotkeys into toolbar clicks, prepares key
' reassignment, keeps the media database in step with files on disk, and handles several Tools and
' Control menu items. The Setting array holds both the hotkey codes (slots 130 to 149) and the
' database maintenance switches and cursor (170 to 177). MaintainDB is meant to run repeatedly:
' each call checks at most one record through CheckDBFile, whose position in Setting(177) persists
' between calls and wraps to 0. The Control menu handlers use the same access checks and toolbar
' indices as the matching hotkeys.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Processes - commonly used methods"

    ''' <summary>
    ''' Wraps past the maximum back to the minimum, so with Min 0 and Max 2 a value of 2 becomes 3
    ''' and then 0.
    ''' </summary>
    Private Function IncrementSetting(ByVal SettingID As Integer)

        Setting(SettingID) = Setting(SettingID) + 1
        If Setting(SettingID) > MaxSetting(SettingID) Then
            Setting(SettingID) = MinSetting(SettingID)
        End If

    End Function

    Public Sub HandleKeyPress(ByVal AppKeyCode As Integer)

        ' Unassigned hotkey slots hold 0, so rejecting codes of 0 or less keeps them from ever
        ' matching.
        If AppKeyCode <= 0 Then Exit Sub

        Dim Count As Integer

        ' Slots are scanned in order and the first match wins; Count is reused as the button
        ' index, which works only because the loop exits right after.
        For Count = 130 To 149
            If AppKeyCode = Setting(Count) Then
                ' Maps the hotkey slot to a toolbar button index: slot 0 stays 0, slot 1 becomes
                ' 2, slots 2 to 7 become n+2, so Setting(133) (slot 3) clicks button 5, and the
                ' link keys in slots 16 and 17 (Setting(146) and 147) click buttons 11 and 12.
                Count = Count - 130
                If Count = 1 Then
                    Count = 2
                ElseIf Count >= 16 Then
                    Count = Count - 5
                ElseIf Count >= 2 Then
                    Count = Count + 2
                End If
                ' On Air and Talkover flip their pushed state before the click, and a failed
                ' access check exits without clicking at all.
                If Count = 0 Then
                    If Not User.CheckAccess(117, "enable or disable the On Air status") Then Exit Sub
                    tbbOnAir.Pushed = Processor.ChangeBooleanValue(tbbOnAir.Pushed)
                End If
                If Count = 2 Then
                    If Not User.CheckAccess(118, "enable or disable the Talkover status") Then Exit Sub
                    tbbTalkOver.Pushed = Processor.ChangeBooleanValue(tbbTalkOver.Pushed)
                End If
                ClickButtonOnToolBar(Count)
                Exit For
            End If
        Next

    End Sub

    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)

        ' If a key has previously been assigned to the key selection described by the SettingID and TextDescription, 
        'un-reserve this key first.
        KeyControl.UnreserveKey(Setting(SettingID))
        ' The picker opens preloaded with the current key. The slot is then zeroed so the old key
        ' stops matching in HandleKeyPress, and LastIDKey records which setting the selection is
        ' for.
        KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "main", -1, Setting(SettingID))
        Setting(SettingID) = 0
        UpdateToolbar()
        LastIDKey = SettingID

    End Sub

    Private Function GetMediaDuration(ByVal FileName As String) As Integer

        Dim NewFile As Integer = Media1.LoadSound(0, FileName, True)


        ' A failed load exits with the default 0, while a loaded file with no usable duration
        ' returns -1.
        If NewFile < 0 Then Exit Function

        Dim dur As Integer = Media1.GetSoundDuration(0)
        If dur < 1 Then
            Return -1
        Else
            Return dur
        End If

    End Function

    Private Sub MaintainDB()

        ' Saves only after 50 unsaved changes when Setting(170) is on; the single-file check needs
        ' Setting(171), no check in progress, and either Setting(172) off or Setting(104) zero.
        If ((DatabaseUnsavedChanges >= 50) And (Setting(170) <> 0)) Then
            DataBase.Update()
        End If

        If (((Setting(171) <> 0) And (DatabaseFileBeingMaintained = False)) And ((Setting(172) = 0) Or ((Setting(172) <> 0) And (Setting(104) = 0)))) Then CheckDBFile()

    End Sub

    Private Sub CheckDBFile()

        DatabaseFileBeingMaintained = True

        ' A cursor beyond the last record jumps to the advance step, which resets it; with 10
        ' records, 12 becomes 13 and then 0.
        If Setting(177) > DataBase.NumberOfRecords - 1 Then GoTo SkipFile

        Dim F As String = DataBase.FileNameFromRow(Setting(177))

        DatabaseCurrentFileBeingMaintained = F
        ' DoEvents can run other handlers, and the flag set above keeps MaintainDB from starting a
        ' second check meanwhile.
        Application.DoEvents()

        If Len(F) = 0 Then GoTo SkipFile

        If Not IO.File.Exists(F) Then
            ' For a missing file, Setting(174) searches all media locations. A found path replaces
            ' FileName only if no row already uses it; otherwise, with Setting(175) on, the record
            ' is deleted.
            If Setting(174) <> 0 Then
                Dim L As String = Window.GetAllMediaLocations()
                Dim File As String = FileDir.FindFile(L, F, Processor.ChangeBoolean(Setting(109)))
                If Len(File) > 0 Then
                    Dim Row As Integer = DataBase.Find(File)
                    If Row < 0 Then
                        DataBase.Write(F, "FileName", File)
                    End If
                Else
                    If Setting(175) <> 0 Then
                        DataBase.DeleteByFileName(F)
                    End If
                End If
            End If
        Else
            ' Setting(173) compares the stored Modified text with the file's UTC write time as a
            ' string. A mismatch re-reads the duration and stores both, and if FileInfo throws,
            ' the empty date skips the update.
            If Setting(173) <> 0 Then
                Dim DBDate As String = DataBase.Read(F, "Modified")
                Dim ActualDate As String = ""
                Try
                    Dim FI As IO.FileInfo = New IO.FileInfo(F)
                    ActualDate = FI.LastWriteTimeUtc
                Catch ex As Exception
                End Try
                If (Len(ActualDate) > 0) And (ActualDate <> DBDate) Then
                    Dim Duration As Integer = GetMediaDuration(F)
                    DataBase.Write(F, "Duration", Str(Duration))
                    DataBase.Write(F, "Modified", ActualDate)
                End If
            End If

        End If

SkipFile:

        ' Each call moves on exactly one record and wraps to 0 after the last.
        Setting(177) = Setting(177) + 1
        If Setting(177) > DataBase.NumberOfRecords - 1 Then
            Setting(177) = 0
        End If

        DatabaseFileBeingMaintained = False

    End Sub

#End Region

    Private Sub mnuToolsSequenceMaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsSequenceMaker.Click
        ' A new window is created on every click, so several can be open at once, and no access
        ' check applies.
        Dim NewItem As Form = New frmSequenceMaker
        NewItem.Show()
    End Sub

    Private Sub mnuToolsMediaInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsMediaInformation.Click
        If Not User.CheckAccess(133, "open the Media Information Window") Then Exit Sub

        MediaInfo.Show()
    End Sub

    Private Sub mnuToolsHistoryReporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsHistoryReporter.Click
        If Not User.CheckAccess(127, "open the History Reporter") Then Exit Sub

        HistoryReporter.Show()
    End Sub

    Private Sub mnuToolsHistoryImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsHistoryImporter.Click
        HistoryImporter.Show()
    End Sub

    Private Sub mnuControlOnAir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlOnAir.Click
        If Not User.CheckAccess(117, "enable or disable the On Air status") Then Exit Sub

        tbbOnAir.Pushed = Processor.ChangeBoolean(tbbOnAir.Pushed)
        ClickButtonOnToolBar(0)
    End Sub

    Private Sub mnuControlTalk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlTalk.Click
        If Not User.CheckAccess(118, "enable or disable the Talkover status") Then Exit Sub

        tbbTalkOver.Pushed = Processor.ChangeBooleanValue(tbbTalkOver.Pushed)
        ClickButtonOnToolBar(2)
    End Sub

    Private Sub mnuControlLinkAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlLinkAllPlayers.Click
        ' These fixed indices match the ones the link hotkeys reach through HandleKeyPress.
        ClickButtonOnToolBar(11)
    End Sub

    Private Sub mnuControlReLinkPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlReLinkPlayers.Click
        ClickButtonOnToolBar(12)
    End Sub

End Class
