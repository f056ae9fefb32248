' Main window logic: it applies stored values from the Setting array to status bar fonts, bar
' heights and menu check marks, and it handles tray, lock, log-on, close, key and popup-menu
' actions. Most popup handlers follow one pattern. They check access through User.CheckAccess,
' write one Setting slot, then call SetUp so controls and check marks are rebuilt from Setting
' rather than changed directly. String commands arrive through MainQueue, one per CommandControl
' call, and CommandProcess dispatches them after splitting on "|". Closing from the File menu, the
' tray menu or the window's own close box always goes through CloseRequest, which saves state and
' ends the process.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Main Windows Form Code"
    ''' <summary>
    ''' Rebuilds the form's look from Setting alone, so any handler can call it after changing a
    ''' slot. Slots 20/21, 23/24 and 25/26 are the font size/style pairs for sb3, sb1 and tb1. Slot
    ''' 22 is the dequeue interval, 5 the clock type, 6 the toolbar flag, 8 sb1 visibility and 9 the
    ''' border. Slots 7 and 16 are the two three-way status bar modes.
    ''' </summary>
    Private Sub SetUp()
        Dim TempFont As Font

        ' Each bar's height is its point size plus 12, so size 10 gives a height of 22. The stored
        ' style integer is cast straight to FontStyle.
        TempFont = New System.Drawing.Font("Arial", Setting(20), CType(Setting(21), FontStyle), GraphicsUnit.Point)
        sb3.Font = TempFont
        sb3.Height = Setting(20) + 12
        ' The bold item is checked only when the stored style equals FontStyles.Bold exactly. Any
        ' other value leaves it unchecked.
        If Setting(21) = Int(FontStyles.Bold) Then ctmsb3FontBold.Checked = True Else ctmsb3FontBold.Checked = False

        TempFont = New System.Drawing.Font("Arial", Setting(23), CType(Setting(24), FontStyle), GraphicsUnit.Point)
        sb1.Font = TempFont
        sb1.Height = Setting(23) + 12
        If Setting(24) = Int(FontStyles.Bold) Then ctmsb1FontBold.Checked = True Else ctmsb1FontBold.Checked = False

        TempFont = New System.Drawing.Font("Arial", Setting(25), CType(Setting(26), FontStyle), GraphicsUnit.Point)
        tb1.Font = TempFont
        tb1.Height = Setting(25) + 12
        If Setting(26) = Int(FontStyles.Bold) Then ctmtb1FontBold.Checked = True Else ctmtb1FontBold.Checked = False

        ' Every interval item is cleared first so that exactly one is checked after the chain
        ' below.
        ctmsb3AutoDequeueOff.Checked = False
        ctmsb3AutoDequeue5.Checked = False
        ctmsb3AutoDequeue10.Checked = False
        ctmsb3AutoDequeue15.Checked = False
        ctmsb3AutoDequeue20.Checked = False
        ctmsb3AutoDequeue30.Checked = False
        ctmsb3AutoDequeue60.Checked = False
        ' The chain matches Setting(22) against 0, 5, 10, 15, 20 and 30 in turn.
        If Setting(22) = 0 Then
            ctmsb3AutoDequeueOff.Checked = True
        ElseIf Setting(22) = 5 Then
            ctmsb3AutoDequeue5.Checked = True
        ElseIf Setting(22) = 10 Then
            ctmsb3AutoDequeue10.Checked = True
        ElseIf Setting(22) = 15 Then
            ctmsb3AutoDequeue15.Checked = True
        ElseIf Setting(22) = 20 Then
            ctmsb3AutoDequeue20.Checked = True
        ElseIf Setting(22) = 30 Then
            ctmsb3AutoDequeue30.Checked = True
        Else
            ctmsb3AutoDequeue60.Checked = True
        End If

        ' Zero selects 12-hour; any nonzero value checks the 24-hour item.
        If Setting(5) = 0 Then
            ctmsb1ClockType12Hour.Checked = True
            ctmsb1ClockType24Hour.Checked = False
        Else
            ctmsb1ClockType12Hour.Checked = False
            ctmsb1ClockType24Hour.Checked = True
        End If

        ' Int(False) evaluates to 0, so any nonzero stored value counts as on. The same test
        ' drives sb1's visibility below.
        If Setting(6) = Int(False) Then
            mnuWindowToolBarsNewWindows.Checked = False
        Else
            mnuWindowToolBarsNewWindows.Checked = True
        End If
        If Setting(8) = Int(False) Then
            sb1.Hide()
            mnuWindowStatusBarsApplication.Checked = False
        Else
            sb1.Show()
            mnuWindowStatusBarsApplication.Checked = True
        End If
        ' Zero removes the window border entirely. Any other value gives a sizable frame.
        If Setting(9) = 0 Then
            FormBorderStyle = FormBorderStyle.None
        Else
            FormBorderStyle = FormBorderStyle.Sizable
        End If
        ' Setting(7) and Setting(16) are three-way: 0 checks Never, 1 checks Always and anything
        ' else checks In Use. The sb3 and sb4 Hide handlers write 0 to pick Never.
        mnuWindowStatusBarsProcessAlways.Checked = False
        mnuWindowStatusBarsProcessNever.Checked = False
        mnuWindowStatusBarsProcessInUse.Checked = False
        If Setting(7) = 0 Then
            mnuWindowStatusBarsProcessNever.Checked = True
        ElseIf Setting(7) = 1 Then
            mnuWindowStatusBarsProcessAlways.Checked = True
        Else
            mnuWindowStatusBarsProcessInUse.Checked = True
        End If
        mnuWindowStatusBarsInfoAlways.Checked = False
        mnuWindowStatusBarsInfoNever.Checked = False
        mnuWindowStatusBarsInfoInUse.Checked = False
        If Setting(16) = 0 Then
            mnuWindowStatusBarsInfoNever.Checked = True
        ElseIf Setting(16) = 1 Then
            mnuWindowStatusBarsInfoAlways.Checked = True
        Else
            mnuWindowStatusBarsInfoInUse.Checked = True
        End If


        ' These menu checks copy the toolbar buttons' pushed state as it stands when SetUp runs.
        ' They are not read from Setting.
        mnuControlOnAir.Checked = tbbOnAir.Pushed
        mnuControlTalk.Checked = tbbTalkOver.Pushed

    End Sub

    ''' <summary>
    ''' True enables the listed menus and bars and sets ControlsEnabled to True; False disables them
    ''' all.
    ''' </summary>
    Private Sub LockControls(ByVal Lock As Boolean)

        ControlsEnabled = Lock

        mnuMainFileTray.Enabled = Lock
        mnuMainSettings.Enabled = Lock
        mnuTools.Enabled = Lock
        mnuMainWindow.Enabled = Lock
        mnuControl.Enabled = Lock

        sb1.Enabled = Lock
        tb1.Enabled = Lock
        sb3.Enabled = Lock

    End Sub
#End Region

#Region "System Tray Code"
    ''' <summary>
    ''' Each tray handler first restores the form and hides the icon, so any later dialog, such as
    ''' the close prompt or LogOn, appears with the main window showing.
    ''' </summary>
    Private Sub ctmNotifyIconShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmNotifyIconShow.Click
        HideNotifyIconAndShowMain()
    End Sub
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        HideNotifyIconAndShowMain()
    End Sub
    Private Sub ctmNotifyIconClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmNotifyIconClose.Click
        HideNotifyIconAndShowMain()
        ' Uses the non-forced path, so the user can still answer No to the close prompt after the
        ' window has been restored.
        CloseRequest(False, False)
    End Sub
    Private Sub ctmNotifyIconLogOnLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmNotifyIconLogOnLogOff.Click
        HideNotifyIconAndShowMain()
        ' Calls the File menu handler directly and passes on the same sender and e.
        mnuMainFileLogOnLogOff_Click(sender, e)
    End Sub
    Private Sub HideNotifyIconAndShowMain()
        Me.Show()
        NotifyIcon1.Visible = False
    End Sub
#End Region

#Region "Main Menu Code"

#Region "File sub-menu"
    ''' <summary>
    ''' Toggles the lock state behind access check 121. To unlock, the typed text must match
    ''' Setting(179), with both sides trimmed, so leading or trailing spaces don't matter. Locking
    ''' asks for nothing. Both branches update Locked before calling LockUnlock.
    ''' </summary>
    Private Sub mnuMainLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainLock.Click

        Dim Answer As String
        If Not User.CheckAccess(121, "lock the application") Then Return
        If Locked Then
            Answer = InputBox("Enter password to unlock the application", "Unlock application")
            If Trim(Answer) = Trim(Setting(179)) Then
                Locked = False
                LockUnlock()
                Info.QueueMessage("Application unlocked", 1124)
            Else
                Info.QueueMessage("Unlock password was incorrect", 1125)
            End If
        Else
            Locked = True
            LockUnlock()
            Info.QueueMessage("Application locked", 1123)
        End If
    End Sub
    ''' <summary>
    ''' The checks run in order. An expired trial shows ActivateMe. A nonzero Setting(19) blocks the
    ''' action with a message. Only after that does an empty CurrentUser open LogOn, while a
    ''' logged-on user is asked to confirm logging off.
    ''' </summary>
    Private Sub mnuMainFileLogOnLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainFileLogOnLogOff.Click
        If ActivationKey.IsTrialOver(False) Then
            ActivateMe.Show()
            ActivateMe.BringToFront()
            Exit Sub
        End If
        If Setting(19) <> 0 Then
            Info.QueueMessage("User control is disabled on this machine. Select 'User Control' from the 'Settings' menu if you wish to change this setting", 1047)
            Exit Sub
        End If
        If CurrentUser = "" Then
            LogOn.Show()
            LogOn.BringToFront()
            Exit Sub
        Else
            Dim SayLogOff As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Log off, " & CurrentUser & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Log off")
            If SayLogOff = MsgBoxResult.Yes Then
                Info.QueueMessage(CurrentUser & " logged off", 1048)
                ' CurrentUser is cleared before LogOn opens. From then on frmMain_KeyDown ignores
                ' keys, because it requires Len(CurrentUser) > 0.
                CurrentUser = ""
                UserControl.Hide()
                LogOn.Show()
                LogOn.BringToFront()
            End If
        End If
    End Sub
    Private Sub mnuMainFileTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainFileTray.Click
        If Not User.CheckAccess(16, "minimise this application to the system tray") Then Return
        ' The icon is made visible before the form hides, so the application stays reachable from
        ' the tray.
        NotifyIcon1.Visible = True
        Me.Hide()
    End Sub
    Private Sub mnuMainFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainFileClose.Click
        CloseRequest(False, False)
    End Sub
#End Region

#End Region

#Region "Main Form Event Handlers"

    ''' <summary>
    ''' Handles at most one queued command per call, so several commands take several calls. An
    ''' empty queue does nothing.
    ''' </summary>
    Private Sub CommandControl()
        If MainQueue.Count > 0 Then CommandProcess(CStr(MainQueue.Dequeue))
    End Sub
    Private Sub CommandProcess(ByVal CommandString As String)
        Dim Argument As String()
        ' Commands have the form "NAME|argument". For example, "RETURNKEY|7" reserves key 7,
        ' stores "7" in Setting(LastIDKey) and refreshes the toolbar. RETURNKEY reads a second
        ' field, while SETHELPMENU uses only the name.
        Argument = CommandString.Split(CChar("|"))
        If Argument.GetLength(0) < 1 Then Exit Sub
        If Argument(0) = "RETURNKEY" Then
            KeyControl.ReserveKey(CInt(Argument(1)))
            Setting(LastIDKey) = Argument(1)
            UpdateToolbar()
        ElseIf Argument(0) = "SETHELPMENU" Then
            SetHelpMenu()
        Else
            ' An unrecognised name is logged through DebugControl with its text, and the command
            ' is dropped.
            DebugControl.LogError("Main form: Command " & Argument(0) & " is not recognised", 1134)
        End If
    End Sub
    ''' <summary>
    ''' With Force True, no prompt or access check runs. Without it, the prompt runs only while
    ''' SessionTime &lt; SessionLimit or EditionCode &gt; 0, and only when systemShutdown is False.
    ''' So a session past its limit with EditionCode 0 closes without asking. For a logged-on user,
    ''' access check 17 runs before the Yes/No prompt.
    ''' </summary>
    Private Sub CloseRequest(ByVal Force As Boolean, ByVal ShowSessionEndMessage As Boolean)
        If Not Force Then
            If (SessionTime < SessionLimit) Or (EditionCode > 0) Then
                If Not systemShutdown Then
                    Dim SayClose As Microsoft.VisualBasic.MsgBoxResult
                    If CurrentUser <> "" Then If Not User.CheckAccess(17, "close this application") Then Exit Sub
                    SayClose = MsgBox("Close " & FullProductName & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Close")
                    If SayClose = MsgBoxResult.No Then Exit Sub
                End If
            End If
        End If
        ' The shutdown overlay is shown here. Six Progress calls follow in this method.
        tmrSecond.Enabled = False
        lblAppLoad.Text = Application.ProductName & " closing ..."
        prgAppLoad.Maximum = 6
        prgAppLoad.Value = 0
        LoadingGraphics(True)
        Progress("Refreshing display")
        Me.Refresh()
        ' Sample players are told to stop all and players to pause if playing before anything is
        ' saved.
        Command.SendToAll("sampleplayer", "STOPALL", "", -1)
        Command.SendToAll("player", "PAUSEIFPLAYING", "", -1)
        ' DoEvents keeps messages flowing until Command.TotalCommandsWaiting reaches 0. tmrControl
        ' and tmrDisplay are still enabled during this wait, so their ticks keep running until the
        ' next lines.
        Do
            Application.DoEvents()
        Loop While Command.TotalCommandsWaiting <> 0
        tmrControl.Enabled = False
        tmrDisplay.Enabled = False
        Progress("Updating application usage stats")
        ' The usage counter goes up by one per completed close. It must change before Config.Save
        ' on the next line for the new count to be stored.
        Setting(2) = Setting(2) + 1
        Progress("Saving configuration") : Config.Save()
        Progress("Saving media database") : DataBase.Update()
        Progress("Closing Windows") : Window.CloseAll()
        Progress("Terminating application")
        Me.Hide()
        ' The session-ended notice appears after the main form is hidden. The End statement that
        ' follows stops the process at once, so every save has to happen above it.
        If ShowSessionEndMessage Then
            MsgBox("We're very sorry to inconvenience you but " & FullProductName & " has been closed because your trial session has ended. You may restart the application again after closing this dialog box. Thank you for using " & FullProductName & ".", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Session ended")
        End If
        End
    End Sub
    ''' <summary>
    ''' When access check 18 fails, a minimise becomes a maximise instead. The loading overlay is
    ''' then re-centred: the label sits horizontally centred with its bottom at mid-height. For
    ''' example, width 800 and label width 200 give Left 300. The progress bar goes under the label,
    ''' the description under the bar, the logo above the label and the warning under the
    ''' description.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            If Not User.CheckAccess(18, "minimise the application") Then Me.WindowState = FormWindowState.Maximized
        End If
        lblAppLoad.Left = Me.Width / 2 - lblAppLoad.Width / 2
        lblAppLoad.Top = Me.Height / 2 - lblAppLoad.Height
        prgAppLoad.Left = Me.Width / 2 - prgAppLoad.Width / 2
        prgAppLoad.Top = lblAppLoad.Top + lblAppLoad.Height
        ' The description is placed using the progress bar's width, not its own, so its left edge
        ' lines up with the bar's left edge.
        lblProgressDesc.Left = Me.Width / 2 - prgAppLoad.Width / 2
        lblProgressDesc.Top = prgAppLoad.Top + prgAppLoad.Height
        ' The logo takes the bar's left edge and width, so the two stay the same size on every
        ' resize.
        picLogo.Left = prgAppLoad.Left : picLogo.Width = prgAppLoad.Width
        picLogo.Top = lblAppLoad.Top - picLogo.Height
        lblWarning.Top = lblProgressDesc.Top + lblProgressDesc.Height
        lblWarning.Left = prgAppLoad.Left
    End Sub
    ''' <summary>
    ''' Every close from the window system is cancelled and handed to CloseRequest. If the user
    ''' answers No, the form stays open. If the close goes ahead, CloseRequest ends the process with
    ''' End.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = True
        CloseRequest(False, False)
    End Sub
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim AppKey As Integer
        ' Lone Shift, Ctrl and Alt presses are ignored. Keys are handled only when KeyControl
        ' accepts them and someone is logged on. AppKey is broadcast to all types only when it is
        ' positive, but HandleKeyPress receives any value, including 0.
        If Not (e.KeyCode = Keys.ShiftKey) And Not (e.KeyCode = Keys.ControlKey) And Not (e.KeyCode = Keys.Menu) And KeyControl.CanAcceptKeyPress And Len(CurrentUser) > 0 Then
            AppKey = KeyControl.GetAppKeyCode(CInt(e.KeyCode), e.Control, e.Shift, e.Alt)
            If AppKey > 0 Then Command.SendToAllTypes("KEYPRESS", Str(AppKey))
            HandleKeyPress(AppKey)
        End If
    End Sub
#End Region

#Region "Application Status and Control Bars"

#End Region

#Region "Popup Menu Event Handlers"

    ''' <summary>
    ''' The date display items flip their slot between 0 and -1, and any nonzero value becomes 0.
    ''' SetUp itself does not read slots 11 to 14.
    ''' </summary>
    Private Sub ctmsb1DateDayOfWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1DateDayOfWeek.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        If Setting(11) = 0 Then Setting(11) = -1 Else Setting(11) = 0
        SetUp()
    End Sub
    Private Sub ctmsb1DateShowDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1DateShowDay.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        If Setting(12) = 0 Then Setting(12) = -1 Else Setting(12) = 0
        SetUp()
    End Sub
    Private Sub ctmsb1DateShowMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1DateShowMonth.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        If Setting(13) = 0 Then Setting(13) = -1 Else Setting(13) = 0
        SetUp()
    End Sub
    Private Sub ctmsb1DateShowYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1DateShowYear.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        If Setting(14) = 0 Then Setting(14) = -1 Else Setting(14) = 0
        SetUp()
    End Sub
    ''' <summary>
    ''' Writes 0 to Setting(8). SetUp then hides sb1 and unchecks its Window menu item.
    ''' </summary>
    Private Sub ctmsb1Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Hide.Click
        If Not User.CheckAccess(122, "show/hide any status bar on the Main screen") Then Return
        Setting(8) = 0
        SetUp()
    End Sub
    ''' <summary>
    ''' Slot 5 takes 0 here and 1 in the 24-hour handler, and SetUp redraws both check marks.
    ''' </summary>
    Private Sub ctmsb1ClockType12Hour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ClockType12Hour.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        Setting(5) = 0
        SetUp()
    End Sub
    Private Sub ctmsb1ClockType24Hour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ClockType24Hour.Click
        If Not User.CheckAccess(123, "change the date/time format of the application status bar") Then Return
        Setting(5) = 1
        SetUp()
    End Sub
    ''' <summary>
    ''' The limit test uses the size before the step is added. Setting(23) is sb1's font size.
    ''' </summary>
    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        If Setting(23) >= FontMax Then Exit Sub
        Setting(23) = Setting(23) + FontMove
        SetUp()
    End Sub
    ''' <summary>
    ''' Mirrors the increase: the test against FontMin runs before FontMove is subtracted.
    ''' </summary>
    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        If Setting(23) <= FontMin Then Exit Sub
        Setting(23) = Setting(23) - FontMove
        SetUp()
    End Sub
    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click
        If Not User.CheckAccess(15, "change the style of the fonts on the Main window") Then Return
        ' Flips between Bold and Regular. Any other stored style becomes Bold.
        If Setting(24) = Int(FontStyles.Bold) Then Setting(24) = Int(FontStyles.Regular) Else Setting(24) = Int(FontStyles.Bold)
        SetUp()
    End Sub
    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        ' Def holds defaults with the same index as Setting, so slot 23 resets to Def(23).
        Setting(23) = Def(23)
        SetUp()
    End Sub

    ''' <summary>
    ''' When the info panel is empty, a short message is queued instead of opening help. Otherwise
    ''' help opens at the topic ID kept for the current message.
    ''' </summary>
    Private Sub ctmsb3ShowHelpOnSpecific_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3ShowHelpOnSpecific.Click
        If Len(sbpInfo.Text) = 0 Then
            Info.QueueMessage("There is no message to get help on at this time (except this message!)", 1111)
        Else
            UserHelp.ShowHelp(CurrentInfoMessageHelpTopicID)
        End If
    End Sub
    ''' <summary>
    ''' Writes 0 to Setting(16), which SetUp shows as the Info bar's Never item.
    ''' </summary>
    Private Sub ctmsb3Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3Hide.Click
        If Not User.CheckAccess(122, "show/hide any status bar on the Main screen") Then Return
        Setting(16) = 0
        SetUp()
    End Sub
    ''' <summary>
    ''' Opens the Info Messages window behind access check 124.
    ''' </summary>
    Private Sub ctmsb3OpenInfoWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3OpenInfoWindow.Click
        If Not User.CheckAccess(124, "open the Info Messages Window") Then Return
        InfoMessagesForm.Show()

    End Sub

    ''' <summary>
    ''' These sb3 font handlers work like the sb1 ones above but use slots 20 and 21.
    ''' </summary>
    Private Sub ctmsb3FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeIncrease.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        If Setting(20) >= FontMax Then Exit Sub
        Setting(20) = Setting(20) + FontMove
        SetUp()
    End Sub
    Private Sub ctmsb3FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeDecrease.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        If Setting(20) <= FontMin Then Exit Sub
        Setting(20) = Setting(20) - FontMove
        SetUp()
    End Sub
    Private Sub ctmsb3FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3FontBold.Click
        If Not User.CheckAccess(15, "change the style of the fonts on the Main window") Then Return
        If Setting(21) = Int(FontStyles.Bold) Then Setting(21) = Int(FontStyles.Regular) Else Setting(21) = Int(FontStyles.Bold)
        SetUp()
    End Sub

    ''' <summary>
    ''' Each interval item writes its own number to Setting(22) behind access check 125. SetUp then
    ''' moves the check mark to match.
    ''' </summary>
    Private Sub ctmsb3AutoDequeueOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeueOff.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 0
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue5.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 5
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue10.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 10
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue15.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 15
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue20.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 20
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue30.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 30
        SetUp()
    End Sub
    Private Sub ctmsb3AutoDequeue60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3AutoDequeue60.Click
        If Not User.CheckAccess(125, "change the Info Messages dequeue setting") Then Return
        Setting(22) = 60
        SetUp()
    End Sub

    ''' <summary>
    ''' Only a left click clears the info panel and resets TimeSinceLastMessage to 0. Other buttons
    ''' leave both alone.
    ''' </summary>
    Private Sub sb3_PanelClick(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles sb3.PanelClick
        If e.Button <> MouseButtons.Left Then Exit Sub
        sbpInfo.Text = "" : TimeSinceLastMessage = 0
    End Sub

    ''' <summary>
    ''' Resets sb3's size slot to Def(20).
    ''' </summary>
    Private Sub ctmsb3FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb3FontSizeDefault.Click
        If Not User.CheckAccess(15, "change the size of the fonts on the Main window") Then Return
        Setting(20) = Def(20)
        SetUp()
    End Sub


    Private Sub ctmsb4FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4FontSizeIncrease.Click
    End Sub
    Private Sub ctmsb4FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4FontSizeDecrease.Click
    End Sub
    Private Sub ctmsb4FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4FontSizeDefault.Click
    End Sub
    Private Sub ctmsb4FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4FontBold.Click
    End Sub
    ''' <summary>
    ''' Writes 0 to Setting(7), which SetUp shows as the Process bar's Never item.
    ''' </summary>
    Private Sub ctmsb4Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb4Hide.Click
        If Not User.CheckAccess(122, "show/hide any status bar on the Main screen") Then Return
        Setting(7) = 0
        SetUp()
    End Sub

#End Region

#Region "Help Menu Control Event Handlers"
    ''' <summary>
    ''' The activation, buy, edition and separator items are shown only when EditionCode is 0.
    ''' CommandProcess calls this on a SETHELPMENU command.
    ''' </summary>
    Private Sub SetHelpMenu()
        If EditionCode = 0 Then
            mnuHelpActivate.Visible = True
            mnuHelpBuyNow.Visible = True
            mnuHelpWhichEdition.Visible = True
            mnuHelpSep1.Visible = True
        Else
            mnuHelpActivate.Visible = False
            mnuHelpBuyNow.Visible = False
            mnuHelpWhichEdition.Visible = False
            mnuHelpSep1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Opens help at topic 100.
    ''' </summary>
    Private Sub mnuHelpHelpTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpHelpTopics.Click
        UserHelp.ShowHelp(100)
    End Sub
    ''' <summary>
    ''' Process.Start opens EULAFile with its associated program. Any exception becomes info message
    ''' 1043 instead.
    ''' </summary>
    Private Sub ctmHelpEULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpEULA.Click
        Try
            Process.Start(EULAFile)
        Catch TempEx As Exception
            Info.QueueMessage("The End User License Agreement (EULA) document could not be loaded", 1043)
        End Try
    End Sub
    ''' <summary>
    ''' Shows WhichEdition and brings it to the front.
    ''' </summary>
    Private Sub mnuHelpWhichEdition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpWhichEdition.Click
        WhichEdition.Show()
        WhichEdition.BringToFront()
    End Sub
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        About.Show()
        About.BringToFront()
    End Sub
    Private Sub mnuHelpWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpWebsite.Click
        ' Access check 134 must pass before ShowWebSite is called with WebSiteLink.
        If Not User.CheckAccess(134, "go to the official web site from this application") Then Exit Sub
        Processor.ShowWebSite(WebSiteLink)
    End Sub
#End Region

End Class
