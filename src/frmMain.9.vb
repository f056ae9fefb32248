Imports System.Configuration
Imports System.Security
Imports System.Runtime.InteropServices
Imports System.Messaging
Imports System.IO
Imports System.Threading
Imports System.Timers
Imports AudioDjStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    Private Function LoadEULA(ByVal EndIfNotFound As Boolean) As Boolean
        ' -------------------------------------------------------------------
        ' LOAD THE EULA DOCUMENT THE USER MUST AGREE TO FIRST TIME USERS USING THE SOFTWARE
        ' -------------------------------------------------------------------
        Try
            rtbEULA.LoadFile(EULAFile)
            LoadEULA = True
        Catch exp As Exception
            ' Exit Function leaves the return value at its default of False.
            If EndIfNotFound Then
                ShowError("The End User License Agreement (EULA) document could not be loaded. This document is required before you can continue to use this application. Please contact the program vendor for more information.", 272)
                Exit Function
            Else
                Info.QueueMessage("The End User License Agreement (EULA) document could not be loaded", 1043)
                LoadEULA = False
            End If
        End Try
    End Function
    Private Sub CheckFirstTimeLoad()
        ' -------------------------------------------------------------------
        ' LOAD THE EULA AND SHOW IT SO THE USER CAN AGREE TO IT
        ' -------------------------------------------------------------------
        Dim ok As Boolean

        ' Passing True makes a missing EULA file an error rather than a queued message. The
        ' agreement screen is then never shown.
        ok = LoadEULA(True)
        If Not ok Then
            Exit Sub
        End If
        ' -------------------------------------------------------------------
        ' SET UP THE FORMAT AND POSITION OF THE EULA DOCUMENT TEXT BOX
        ' -------------------------------------------------------------------
        rtbEULA.Top = Me.Height * 0.1
        rtbEULA.Width = Me.Width * 0.6
        rtbEULA.Left = Me.Width * 0.4 / 2

        ' -------------------------------------------------------------------
        ' SET THE SIZE AND POSITION OF THE OTHER FIRST TIME GRAPHICS - THE YES/REJECT BUTTONS
        ' -------------------------------------------------------------------
        rtbEULA.Height = Me.Height - Me.Height * 0.4
        chkEULAAgree.Left = rtbEULA.Left
        chkEULAAgree.Width = rtbEULA.Width
        chkEULAAgree.Height = Me.Height * 0.08
        chkEULAAgree.Top = rtbEULA.Top + rtbEULA.Height + 8
        ' The buttons sit 8 pixels below the checkbox and split its width in half, side by side.
        ' For the example above, each button is 300 wide at top 640.
        cmdContinue.Top = chkEULAAgree.Top + chkEULAAgree.Height + 8
        cmdContinue.Width = chkEULAAgree.Width / 2
        cmdContinue.Left = chkEULAAgree.Left
        cmdReject.Width = cmdContinue.Width
        cmdReject.Left = cmdContinue.Left + cmdContinue.Width
        cmdReject.Top = cmdContinue.Top
        ' -------------------------------------------------------------------
        EULAGraphics(True)
    End Sub
    Private Function CheckFolders() As Integer
        Dim indx As Integer
        Dim ErrorCount As Integer = -1
        ' -------------------------------------------------------------------
        ' makes sure the necessary folders exist, and if not then tries to create them
        ' the function returns -1 if there were no errors, otherwise the index of the
        ' last folder that could not be created
        ' -------------------------------------------------------------------

        If FolderCheck.GetLength(0) > 0 Then
            For indx = 0 To FolderCheck.GetUpperBound(0)
                If Not Directory.Exists(FolderCheck(indx)) Then

                    Try
                        Directory.CreateDirectory(FolderCheck(indx))
                    Catch exp As Exception
                        ' Only the last failing index is kept. Earlier failures are overwritten,
                        ' and -1 means every folder exists or was created.
                        ErrorCount = indx
                    End Try

                End If
            Next
        End If
        If ErrorCount >= 0 Then
            ShowError("The folder check for " & Application.ProductName & " failed on your system. Please check with the vendor quoting error code " & ErrorCount & ".", 273)
        End If
        Return ErrorCount
    End Function
    Private Function CheckFramework() As Boolean
        ' -------------------------------------------------------------------
        ' CHECK TO SEE IF THE REQUIRED .NET FRAMEWORK IS INSTALLED
        ' OBVIOUSLY IF IT ISN'T INSTALLED THE APPLICATION WON'T EVEN LOAD
        ' BUT THE USER MAY HAVE DELETED THE FOLDER
        ' -------------------------------------------------------------------
        If Not Directory.Exists(FrameworkFolder) Then
            ShowError("This application requires the Microsoft .NET framework v1.1.4322 to be installed and it does not appear to be present on this machine", 162)
            Return False
        End If
        Return True
    End Function
    Private Function LoadingGraphics(ByVal VisibleState As Boolean)
        ' -------------------------------------------------------------------
        ' TOGGLE THE VISIBILITY OF THE PROGRESS DISPLAY CONTROLS IN THE MAIN FORM
        ' STARTUP - THESE CONTROLS KEEP THE USER INFORMED AS TO WHAT STAGE
        ' THE APPLICATION STARTUP IS CURRENTLY AT
        ' THIS IS NEEDED SO WE CAN TURN OFF THE LOADING GRAPHICS ONCE THE PROGRAM HAS BEEN
        ' LOADED OR AT THE START OF THE LOAD PROCESS WE WILL TURN THEM ON
        ' -------------------------------------------------------------------

        lblAppLoad.Visible = VisibleState ' SET THE VISIBLE STATE OF THE APPLICATION 'LOAD' LABEL

        ' -------------------------------------------------------------------
        ' BRING THE GRAPHICS TO THE FRONT OF THE MAIN WINDOW Z ORDER. SOME OF
        ' THE OTHER GRAPHICS ARE HIDDEN BEHIND OTHER OBJECTS AND WE CAN'T JUST
        ' USE THE VISIBILITY OR THE FIRST TIME GRAPHICS WILL DISAPPEAR OR HAVE
        ' OTHER OBJECTS SHOWING INSTEAD
        ' -------------------------------------------------------------------

        lblAppLoad.BringToFront()
        picLogo.Visible = VisibleState
        picLogo.BringToFront()
        lblWarning.Visible = VisibleState
        lblWarning.BringToFront()
        prgAppLoad.Visible = VisibleState
        prgAppLoad.BringToFront()
        lblProgressDesc.Visible = VisibleState
        lblProgressDesc.BringToFront()
    End Function
    Private Sub CheckIfAlreadyRunning()
        ' -------------------------------------------------------------------
        ' CHECK IF ANOTHER VERSION OF THIS PROGRAM IS RUNNING, IN WHICH CASE
        ' WE GIVE A WARNING MESSAGE AND CLOSE THIS APP
        ' -------------------------------------------------------------------
        If Processor.ApplicationAlreadyRunning Then
            ShowError(Application.ProductName & " is already running. You cannot have more than one instance running.", 274)
        End If
    End Sub
    Private Sub CheckBETA()
        ' -------------------------------------------------------------------
        ' IF THE APPLICATION IS A BETA VERSION, CHECK IF IT HAS JUST BEEN INSTALLED OR
        ' REINSTALLED, IN WHICH CASE WE WANT TO RESET THE BETA VARIABLES.
        ' ALSO IF IT IS A BETA VERSION, CHECK IF IT IS AN EXPIRED BETA (YES EXPIRED IF
        ' IT ISN'T A STABLE RELEASE EVEN IF THE ACTIVATION KEY IS VALID)
        ' -------------------------------------------------------------------
        If Not AppBETA Then Exit Sub

        ' -------------------------------------------------------------------
        ' IF WE HAVE JUST UPGRADED (VERSION NUMBER GREATER THAN IT USED TO BE)
        ' THEN RE-ENABLE OLD BETAS
        ' -------------------------------------------------------------------

        If AppBuild > Setting(108) Then

            Setting(18) = 0
            Setting(108) = AppBuild
            Setting(207) = 0

        End If

        ' -------------------------------------------------------------------
        ' IS THE VERSION A BETA BUILD THAT HAS EXPIRED ?
        ' -------------------------------------------------------------------

        If DateDiff("d", ReleaseDate, Now) > 30 Or Setting(18) <> 0 Or DateDiff("d", ReleaseDate, Now) < 0 Then
            ' Saved before the error is shown, so any build reset above is kept.
            Config.Save()
            ShowError("This BETA version of " & Application.ProductName & " has now expired. Please obtain the latest BETA version from the vendor.", 275)
        End If

    End Sub
    Private Sub CreateAllWindows()
        ' -------------------------------------------------------------------
        ' CREATE ALL THE NECESSARY FORMS AT STARTUP IN THE MDI WINDOW
        ' these windows are set as existing MDI windows and Show()n later on
        ' -------------------------------------------------------------------
        Dim Indx As Integer
        Try
            ' Each window created costs one Progress step. With an upper bound of 4, indexes 0 to
            ' 4 report 0, 25, 50, 75 and 100 percent.
            For Indx = 0 To Player.GetUpperBound(0)
                Player(Indx) = New frmPlayer
                Player(Indx).MdiParent = Me
                Progress("Creating Players (" & Int(Indx / Player.GetUpperBound(0) * 100) & "%)")
            Next
            For Indx = 0 To SamplePlayer.GetUpperBound(0)
                SamplePlayer(Indx) = New frmSamplePlayer
                SamplePlayer(Indx).MdiParent = Me
                Progress("Creating Sample Players (" & Int(Indx / SamplePlayer.GetUpperBound(0) * 100) & "%)")
            Next
            For Indx = 0 To Playlist.GetUpperBound(0)
                Playlist(Indx) = New frmPlaylist
                Playlist(Indx).MdiParent = Me
                Progress("Creating Playlists (" & Int(Indx / Playlist.GetUpperBound(0) * 100) & "%)")
            Next
            For Indx = 0 To Query.GetUpperBound(0)
                Query(Indx) = New frmQuery
                Query(Indx).MdiParent = Me
                Progress("Creating Queries (" & Int(Indx / Query.GetUpperBound(0) * 100) & "%)")
            Next
            For Indx = 0 To Mixer.GetUpperBound(0)
                Mixer(Indx) = New frmMixer
                Mixer(Indx).MdiParent = Me
                Progress("Creating Mixers (" & Int(Indx / Mixer.GetUpperBound(0) * 100) & "%)")
            Next
            For Indx = 0 To Filter.GetUpperBound(0)
                Filter(Indx) = New frmFilter
                Filter(Indx).MdiParent = Me
                Progress("Creating Filters (" & Int(Indx / Filter.GetUpperBound(0) * 100) & "%)")
            Next

        Catch exp As Exception
            ' -------------------------------------------------------------------
            ' WE WOULD ONLY GET HERE IF UNABLE TO LOAD ONE OF THESE MINOR FORMS
            ' IN THIS CASE MUST ASSUME THE WINDOW IS AT THIS POINT (MOST LIKELY) MISSING OR CORRUPT
            ' -------------------------------------------------------------------
            Me.Hide()
            ShowError("An error occurred while attempting to initialize the user Windows", 277)

        End Try
    End Sub
    Private Sub CreateAndOpenDatabase()
        ' -------------------------------------------------------------------
        ' OPEN THE MEDIA DATABASE AND LOG AN ERROR IF IT FAILS
        ' -------------------------------------------------------------------
        Dim IsOK As Boolean

        ' -------------------------------------------------------------------
        ' OPEN THE DATABASE
        ' -------------------------------------------------------------------
        IsOK = DataBase.Open
        ' A failed open is only logged. Startup carries on without stopping.
        If Not IsOK Then DebugControl.LogError("Failed to open Media Database", 165)

    End Sub
    Private Sub SetProgressBarPositions()
        ' -------------------------------------------------------------------
        ' BRING THE STATUS BARS TO THE FRONT SO THAT THE PROGRESS BAR CONTROLS
        ' APPEAR AS IF THEY ARE PART OF THE STATUS BAR
        ' -------------------------------------------------------------------
        sb3.BringToFront()
        sb4.BringToFront()
    End Sub
    ''' <summary>
    ''' The MdiParent assignments below require this form to be an MDI container. Windows Forms
    ''' throws if it is not.
    ''' </summary>
    Private Sub SetFormsParent()
        ' -------------------------------------------------------------------
        ' set the parents of the MDI child windows
        ' -------------------------------------------------------------------
        LogOn.MdiParent = Me
        Preferences.MdiParent = Me
        UserControl.MdiParent = Me
        KeySelectForm.MdiParent = Me
        WhichEdition.MdiParent = Me
        About.MdiParent = Me
        HistoryReporter.MdiParent = Me
        HistoryImporter.MdiParent = Me
        MediaInfo.MdiParent = Me
        InfoMessagesForm.MdiParent = Me

    End Sub
    Private Sub ShowBETAMessages()
        ' -------------------------------------------------------------------
        ' SHOW BETA BUILD WARNING MESSAGES
        ' -------------------------------------------------------------------
        If AppBETA And Not ActivationKey.IsTrialOver(False) Then
            Info.QueueMessage("WARNING: This is a BETA version of " & Application.ProductName & " and should only be used for testing purposes", 1044)
            Info.QueueMessage("WARNING: Do not use this BETA version in a live environment", 1045)
            Info.QueueMessage("WARNING: If you have purchased this unstable BETA version, please contact us now", 1055)
        End If

    End Sub
    Private Sub ShowTrialMessages()
        ' -------------------------------------------------------------------
        ' SHOW SESSION TIME AND NUMBER OF LOADS REMAINING INFORMATION
        ' WE ONLY SHOW THIS MESSAGE IF EDITION=STANDARD
        ' IF THE TRIAL IS OVER, SHOW THE ACTIVATION WINDOW INSTEAD
        ' -------------------------------------------------------------------
        If EditionCode = 0 Then ' standard edition
            ' A finished trial replaces the remaining-loads notice with the activation window,
            ' parented to this form.
            If ActivationKey.IsTrialOver(True) Then
                Info.QueueMessage("You have loaded " & Application.ProductName & " " & LoadLimit & " times. Your trial has ended", 1075)
                Info.QueueMessage("Thank you for using " & Application.ProductName, 1065)
                ActivateMe.MdiParent = Me
                ActivateMe.Show()
            Else
                ' SessionLimit is divided by 60 for display, so 1800 shows as 30 minutes. A value
                ' that is not a multiple of 60 shows a fraction, such as 1.5.
                Info.QueueMessage("In this " & EditionNames(0) & " Edition, each session is limited to " & SessionLimit / 60 & " minutes and you have " & ActivationKey.HowManyLoadsRemaining() & Processor.Plural(" load", ActivationKey.HowManyLoadsRemaining()) & " remaining", 1060)
            End If
        End If
    End Sub
    Private Sub DisplayWelcomeGreetings()
        ' -------------------------------------------------------------------
        ' DISPLAY WELCOME GREETING MESSAGE
        ' -------------------------------------------------------------------
        Dim Msg As String
        Dim TimeSegment As Integer

        ' "HH" is the 24-hour clock, 00 to 23. Hours 18-23 give evening, 12-17 afternoon and 0-11
        ' morning.
        TimeSegment = Int(Format(Now, "HH"))
        If TimeSegment >= 18 Then
            Msg = "Good evening"
        ElseIf TimeSegment >= 12 Then
            Msg = "Good afternoon"
        Else
            Msg = "Good morning"
        End If

        Msg = Msg & ", welcome to " & Application.ProductName
        Info.QueueMessage(Msg, 1046)
    End Sub
    Private Sub chkEULAAgree_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEULAAgree.CheckedChanged
        ' -------------------------------------------------------------------
        ' CONTROL THE USER'S OPTION TO LOAD THE APPLICATION AFTER HAVING READ AND AGREED TO ITS
        ' LICENCE AGREEMENT (EULA)
        ' WE DON'T WANT TO ALLOW THEM TO CONTINUE IF THEY HAVEN'T AGREED TO THIS
        ' AGREEMENT, THE CONTINUE BUTTON MUST BE GREYED OUT UNTIL THE USER AGREES
        ' -------------------------------------------------------------------
        cmdContinue.Enabled = chkEULAAgree.Checked

        ' -------------------------------------------------------------------
        ' MAKE THE COLOUR OF THE CONTINUE BUTTON CLEAR (IF ENABLED) OR DARK GREY (IF DISABLED)
        ' -------------------------------------------------------------------

        If chkEULAAgree.Checked Then
            cmdContinue.BackColor = SystemColors.ControlLightLight
        Else
            cmdContinue.BackColor = SystemColors.ControlDarkDark
        End If
    End Sub
    Private Sub cmdContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click
        ' -------------------------------------------------------------------
        ' CONTINUE LOADING THE APPLICATION AFTER HAVING READ AND AGREED TO THE
        ' LICENCE AGREEMENT (EULA)
        ' NOTE: WE ONLY GET HERE IF THE USER HAS SPECIFIED AGREEMENT, THE BUTTON BEING DISABLED
        ' UNTIL THE USER HAS TICKED THE AGREE CHECKBOX
        ' -------------------------------------------------------------------
        ContinueLoad()
    End Sub
    Private Sub cmdReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReject.Click
        ' -------------------------------------------------------------------
        ' THE USER HAS CLICKED THE DO NOT AGREE BUTTON, THEREFORE
        ' THE APPLICATION IS EXITED
        ' -------------------------------------------------------------------

        ' -------------------------------------------------------------------
        ' SO THE USER DOESN'T SEE THE MAIN APPLICATION WHILE THE CLOSE DOWN PROCESSES WORK
        ' -------------------------------------------------------------------
        EULAGraphics(False)

        ' -------------------------------------------------------------------
        ' CLOSE THE APPLICATION BECAUSE THE USER DOESN'T AGREE
        ' -------------------------------------------------------------------
        CloseRequest(True, False)
    End Sub
    Private Sub LockUnlock()
        ' -------------------------------------------------------------------
        ' UNLOCK OR LOCK APPLICATION DEPENDING ON STATUS
        ' NOTE: YOU CAN'T DO ANYTHING WHILE LOCKED
        ' -------------------------------------------------------------------
        Dim NewState As Boolean

        ' NewState is the inverse of Locked. While locked, every listed menu is disabled,
        ' including Close and Log On/Off.
        If Locked Then
            NewState = False
        Else
            NewState = True
        End If

        mnuMainSettings.Enabled = NewState
        mnuMainWindow.Enabled = NewState
        mnuTools.Enabled = NewState
        mnuHelp.Enabled = NewState
        mnuMainFileLogOnLogOff.Enabled = NewState
        mnuControl.Enabled = NewState
        mnuMainFileTray.Enabled = NewState
        mnuMainFileClose.Enabled = NewState
    End Sub
    ''' <summary>
    ''' Fills in a toolbar button's text from two settings: ModeSettingID picks the display mode and
    ''' KeySettingID the assigned key. Both Text and ToolTipText are appended to, so the caller must
    ''' assign them fresh before every call. Otherwise repeated calls stack the key suffix, as in
    ''' "On Air (F1) (F1)".
    ''' </summary>
    Private Sub SetButtonText(ByVal Tbb As ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)
        ' -------------------------------------------------------------------
        ' SET THE TEXT OF THE toolbar BUTTON
        ' AUTOMATICALLY UPDATES FOR KEY CHANGE AND DISPLAY MODE
        ' -------------------------------------------------------------------
        Dim KeyMode As Integer
        Dim KeyCode As Integer
        Dim KeyDesc As String

        KeyMode = Setting(ModeSettingID)
        KeyCode = Setting(KeySettingID)
        KeyDesc = KeyControl.GetEnglishDescription(KeyCode)

        Select Case KeyMode
            Case 0 ' HIDE      IN THIS SCENARIO WE JUST CLEAR THE BUTTON TEXT
                Tbb.Text = Nothing
            Case 1 ' TEXT 
                ' -------------------------------------------------------------------
                ' KEEP BUTTON'S ORIGINAL TEXT
                ' -------------------------------------------------------------------
            Case 2 ' KEY
                Tbb.Text = KeyDesc
            ' Covers mode 3 and any other unlisted value, including negatives. For example, "On
            ' Air" with a key described as "F1" becomes "On Air (F1)". If the text was cleared
            ' beforehand, only the key description is shown.
            Case Else ' TEXT AND KEY   USER-DEFINED ASSIGNABLE KEY BUTTON
                If Len(Tbb.Text) > 0 Then
                    Tbb.Text = Tbb.Text & " (" & KeyDesc & ")"
                Else
                    Tbb.Text = KeyDesc
                End If
        End Select
        ' This runs in every mode, including mode 0. A hidden caption still leaves the key in the
        ' tooltip. An empty description adds nothing.
        If Len(KeyDesc) > 0 Then
            Tbb.ToolTipText = Tbb.ToolTipText & " (" & KeyDesc & ")"
        End If
    End Sub
    Private Sub UpdateToolbar()
        ' -------------------------------------------------------------------
        ' enable, disable, show and hide toolbar and change settings etc as necessary
        ' -------------------------------------------------------------------
        tb1.Hide()
        If Setting(6) <> 0 Then
            If Setting(105) = 0 Then
                tb1.Appearance = ToolBarAppearance.Flat
            Else
                tb1.Appearance = ToolBarAppearance.Normal
            End If
            ' Comparing with False converts False to 0, so any nonzero setting counts as on. The
            ' same test is used for every visibility and checked state below.
            ctmtb1EditButtonTextMode.Checked = (Val(Setting(105)) <> False)
            tb1.Wrappable = (Val(Setting(203)) <> False)
            ctmtb1Wrappable.Checked = tb1.Wrappable
            ' --------------------------------------------------------------------
            ' SET UP THE TOOLTIPS AND TEXT OF THE TOOLBAR BUTTONS, AND THE CONTEXT MENU
            ' FOR THE TOOLBAR SO THE USER CAN HIDE/SHOW BUTTONS
            ' --------------------------------------------------------------------
            tbbOnAir.ToolTipText = "Enable/disable On Air mode"
            tbbTalkOver.ToolTipText = "Enable/disable talkover"
            tbbNewPlayer.ToolTipText = "Open a new Player Window"
            tbbNewSamplePlayer.ToolTipText = "Open a new Sample Player Window"
            tbbNewPlaylist.ToolTipText = "Open a new Playlist Window"
            tbbNewQuery.ToolTipText = "Open a new Query Window"
            tbbNewMixer.ToolTipText = "Open a new Mixer Window"
            tbbNewFilter.ToolTipText = "Open a new Filter Window"
            tbbLinkAllPlayers.ToolTipText = "Link all existing Players together"
            tbbReLinkPlayers.ToolTipText = "Re-link Players with an existing link"

            ' Each caption is reset here because SetButtonText may append to it. This keeps the
            ' toolbar correct when it is rebuilt after a settings change.
            tbbOnAir.Text = "On Air"
            SetButtonText(tbbOnAir, 150, 130)
            tbbTalkOver.Text = "Talk"
            SetButtonText(tbbTalkOver, 151, 131)
            tbbNewPlayer.Text = "New Player"
            SetButtonText(tbbNewPlayer, 152, 132)
            tbbNewSamplePlayer.Text = "New Sample Player"
            SetButtonText(tbbNewSamplePlayer, 153, 133)
            tbbNewPlaylist.Text = "New Playlist"
            SetButtonText(tbbNewPlaylist, 154, 134)
            tbbNewQuery.Text = "New Query"
            SetButtonText(tbbNewQuery, 155, 135)
            tbbNewMixer.Text = "New Mixer"
            SetButtonText(tbbNewMixer, 156, 136)
            tbbNewFilter.Text = "New Filter"
            SetButtonText(tbbNewFilter, 157, 137)
            tbbLinkAllPlayers.Text = "Link all Players"
            SetButtonText(tbbLinkAllPlayers, 166, 146)
            tbbReLinkPlayers.Text = "Re-link Players"
            SetButtonText(tbbReLinkPlayers, 167, 147)

            ' Visibility settings are 110-117 and 126-127. They are in the same button order as
            ' the mode settings (150-157, 166-167) and key settings (130-137, 146-147) above.
            tbbOnAir.Visible = (Val(Setting(110)) <> False)
            tbbTalkOver.Visible = (Val(Setting(111)) <> False)
            tbbNewPlayer.Visible = (Val(Setting(112)) <> False)
            tbbNewSamplePlayer.Visible = (Val(Setting(113)) <> False)
            tbbNewPlaylist.Visible = (Val(Setting(114)) <> False)
            tbbNewQuery.Visible = (Val(Setting(115)) <> False)
            tbbNewMixer.Visible = (Val(Setting(116)) <> False)
            tbbNewFilter.Visible = (Val(Setting(117)) <> False)
            tbbLinkAllPlayers.Visible = (Val(Setting(126)) <> False)
            tbbReLinkPlayers.Visible = (Val(Setting(127)) <> False)

            ctmtb1ButtonsOnAir.Checked = (Val(Setting(110)) <> False)
            ctmtb1ButtonsTalkOver.Checked = (Val(Setting(111)) <> False)
            ctmtb1ButtonsPlayer.Checked = (Val(Setting(112)) <> False)
            ctmtb1ButtonsSamplePlayer.Checked = (Val(Setting(113)) <> False)
            ctmtb1ButtonsPlaylist.Checked = (Val(Setting(114)) <> False)
            ctmtb1ButtonsQuery.Checked = (Val(Setting(115)) <> False)
            ctmtb1ButtonsMixer.Checked = (Val(Setting(116)) <> False)
            ctmtb1ButtonsFilter.Checked = (Val(Setting(117)) <> False)
            ctmtb1ButtonsLinkAllPlayers.Checked = (Val(Setting(126)) <> False)
            ctmtb1ButtonsReLinkPlayers.Checked = (Val(Setting(127)) <> False)
            tbbOnAir.Pushed = (Val(Setting(104)) <> False)
            tbbTalkOver.Pushed = (Val(Setting(107)) <> False)
            tb1.Visible = True

        End If
    End Sub
    Private Sub Progress(ByVal ProcessDescription As String)
        ' -------------------------------------------------------------------
        ' update progress bar and label with text showing process being performed at the given stage
        ' -------------------------------------------------------------------
        If prgAppLoad.Value >= prgAppLoad.Maximum Then
            DebugControl.LogError("Main progress bar value exceeded maximum on '" & ProcessDescription & "'", 166)
            Exit Sub
        End If
        prgAppLoad.Value = prgAppLoad.Value + 1
        lblProgressDesc.Text = ProcessDescription
        ' DoEvents lets the label and bar repaint during a long startup. It also processes any
        ' pending user input, so event handlers can run before loading is finished.
        Windows.Forms.Application.DoEvents()

    End Sub
End Class
