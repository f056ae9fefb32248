''' <summary>
''' Shows stored information for one media file at a time from an in-memory list of paths, and lets
''' the user step through the list, edit a rating, notes and play counts, and write those edits back
''' through DataBase. Files arrive either as ADDFILES commands taken from MediaInfoQueue, one per
''' tick of tmrDisplay, or from an open-file dialog. Each route sets CurrentFile and calls
''' LoadCurrentFile, which fills the fields, updates the status bar and calls SetUp. Edits to
''' editable fields raise UnsavedChanges through SetUnsavedChanges, and every route that changes
''' file except ADDFILES asks CheckUnsavedChanges first. FormLoading mutes the change handlers while
''' the form loads or while a check box is being reverted, and closing only hides the form, so the
''' list and current position survive between showings.
''' </summary>
Public Class frmMediaInfo

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Runs the designer setup only; all run-time setup waits for the Load event in
    ''' frmMediaInfo_Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Variables"
    ''' <summary>
    ''' True from construction until frmMediaInfo_Load finishes, and briefly again while a refused
    ''' check box is flipped back; while it is set, the resize, tab, check box and change handlers
    ''' skip their work, so loading does not count as user edits or overwrite settings.
    ''' </summary>
    Dim FormLoading As Boolean = True
    ''' <summary>
    ''' Raised only for the span in which LoadCurrentFile reads a file's data into the fields, and
    ''' lowered when that finishes.
    ''' </summary>
    Dim FileLoading As Boolean = False
    ''' <summary>
    ''' Never shown as a visible control in this code: it serves as the ordered list of loaded file
    ''' paths, and each item's Text is the full path that DataBase and History are keyed by.
    ''' </summary>
    Dim lvwFiles As New ListView
    ''' <summary>
    ''' Zero-based index into lvwFiles of the file being shown; -1 means no file, and
    ''' UpdateStatusBars and LoadCurrentFile treat any value outside the list the same way.
    ''' </summary>
    Dim CurrentFile As Integer = -1
    ''' <summary>
    ''' Path of the shown file, copied from lvwFiles on load and emptied when the list is cleared.
    ''' </summary>
    Dim CurrentFileName As String
    ''' <summary>
    ''' Set by the change handlers of the editable fields and cleared after a save or a completed
    ''' load; CheckUnsavedChanges reads it before any move to another file.
    ''' </summary>
    Dim UnsavedChanges As Boolean
    ''' <summary>
    ''' Last help topic chosen by a mouse-down on an area of the form; it stays 0 until the first
    ''' such click, and ctmHelpOnlyHelp_Click shows whatever it holds.
    ''' </summary>
    Dim HelpTopicID As Integer  ' Help topic number
#End Region

#Region "Guide To Procedures"
    ' 0 ... Startup
    ' 1 ... Form moving, sizing and positioning
    ' 2 ... Object moving, sizing and positioning
    ' 3 ... Saving and loading
    ' 4 ... Command control
    ' 5 ... Timers
    ' 6 ... Button press handlers
    ' 7 ... Text box change event handlers
    ' 8 ... Check box change event handlers
    ' 9 ... Key press event handlers
    ' 10 ... Got and lost focus handlers
    ' 11 ... Help
    ' 12 ... Other

#End Region

#Region "0 ... Startup"
    ''' <summary>
    ''' Lays every control out from the current form size, and frmMediaInfo_Resize calls it except
    ''' while loading or hidden. For example, a form 800 wide gives a tab 776 wide, group boxes 752
    ''' wide, main fields 608 wide and half-width boxes 304 wide, and each converted box starts
    ''' where its raw box ends.
    ''' </summary>
    Private Sub PositionAndSizeObjects()
        ' ========================
        ' Position and size objects
        ' =========================

        ' Form
        tabMain.Width = Me.Width - 24
        ' Height follows the same pattern with a fixed margin: a form 600 high gives a tab 464
        ' high and group boxes 416 high.
        tabMain.Height = Me.Height - 136
        gbUneditableInformation.Width = tabMain.Width - 24
        gbUneditableInformation.Height = tabMain.Height - 48
        ' The other three group boxes copy the first box's size, so all four stay identical
        ' however the form is resized.
        gbAdditionalInformation.Width = gbUneditableInformation.Width
        gbAdditionalInformation.Height = gbUneditableInformation.Height
        gbApplicationInformation.Width = gbUneditableInformation.Width
        gbApplicationInformation.Height = gbUneditableInformation.Height
        gbHistoryInformation.Width = gbUneditableInformation.Width
        gbHistoryInformation.Height = gbUneditableInformation.Height
        Dim MyMainWidth As Integer
        ' Every full-width field gets the group box width less 144, so they all grow and shrink
        ' together.
        MyMainWidth = gbHistoryInformation.Width - 144
        txtModified.Width = MyMainWidth
        txtPosition.Width = MyMainWidth
        cmbRating.Width = MyMainWidth
        txtNotes.Width = MyMainWidth
        chkEditAdditional.Width = MyMainWidth
        chkEditApplication.Width = MyMainWidth
        txtPlayed.Width = MyMainWidth
        txtPlayedAsSample.Width = MyMainWidth
        txtLoaded.Width = MyMainWidth
        txtEntryCount.Width = MyMainWidth
        lvwHistory.Width = MyMainWidth
        Dim MySubWidth As Integer
        ' Half the history list width, rounded by CInt; an odd width such as 607 gives 303.5,
        ' which rounds to the even 304.
        MySubWidth = CInt(lvwHistory.Width / 2)
        txtDuration.Width = MySubWidth
        txtDurationConv.Width = MySubWidth
        ' Each converted box is moved to butt against the right edge of its raw box, so the pair
        ' together spans the main width.
        txtDurationConv.Left = txtDuration.Left + txtDuration.Width
        txtStartCue.Width = MySubWidth
        txtStartCueConv.Width = MySubWidth
        txtStartCueConv.Left = txtStartCue.Left + txtStartCue.Width
        txtEndCue.Width = MySubWidth
        txtEndCueConv.Width = MySubWidth
        txtEndCueConv.Left = txtEndCue.Left + txtEndCue.Width
        txtIntroEnd.Width = MySubWidth
        txtIntroEndConv.Width = MySubWidth
        txtIntroEndConv.Left = txtIntroEnd.Left + txtIntroEnd.Width

    End Sub

#End Region

#Region "3 ... Saving and loading"
    ''' <summary>
    ''' Writes the file name, its location and "n / total" to the three status bar panels, or "[ No
    ''' files ]" in all three when CurrentFile is outside the list. For the third file of five,
    ''' CurrentFile is 2 and the panel reads "3 / 5".
    ''' </summary>
    Private Sub UpdateStatusBars()
        ' =====================
        ' Update status bars
        ' =====================
        If CurrentFile < 0 Or CurrentFile > lvwFiles.Items.Count - 1 Then
            sbpFileName.Text = "[ No files ]"
            sbpFileLocation.Text = "[ No files ]"
            sbpFileID.Text = "[ No files ]"
        Else
            ' Both panels come from the same CurrentFileName through Processor.PathFormat with
            ' different arguments, so they change together whenever the current file changes.
            sbpFileName.Text = Processor.PathFormat(CurrentFileName, False, 0, True, True)
            sbpFileLocation.Text = Processor.PathFormat(CurrentFileName, True, -1, False, False)
            sbpFileID.Text = CurrentFile + 1 & " / " & lvwFiles.Items.Count
        End If
    End Sub

    ''' <summary>
    ''' Recomputes which edit check boxes are usable and colours the editable fields to match; it is
    ''' called after every load, on form load and after a check box is allowed to change. The
    ''' colours follow the same rule the KeyPress handlers apply: a field shows SystemColors.Window
    ''' only when its check box is both checked and enabled, and otherwise shows HotTrack while
    ''' typing is blocked.
    ''' </summary>
    Private Sub SetUp()
        ' =============================
        ' Set up objects for this file
        ' =============================
        ' Enabled check boxes
        If Len(CurrentFileName) < 0 Or CurrentFile < 0 Then
            chkEditAdditional.Enabled = False
            chkEditApplication.Enabled = False
        Else
            chkEditAdditional.Enabled = True
            chkEditApplication.Enabled = True
        End If
        ' Set background colour of text boxes
        If chkEditAdditional.Checked And chkEditAdditional.Enabled Then
            cmbRating.BackColor = SystemColors.Window
        Else
            cmbRating.BackColor = SystemColors.HotTrack
        End If
        ' Notes takes the rating colour because both are governed by chkEditAdditional.
        txtNotes.BackColor = cmbRating.BackColor

        If chkEditApplication.Checked And chkEditApplication.Enabled Then
            txtPlayed.BackColor = SystemColors.Window
        Else
            txtPlayed.BackColor = SystemColors.HotTrack
        End If
        ' The sample and loaded counts copy the played count colour, since all three are governed
        ' by chkEditApplication.
        txtPlayedAsSample.BackColor = txtPlayed.BackColor
        txtLoaded.BackColor = txtPlayed.BackColor
    End Sub

    ''' <summary>
    ''' Returns True only when the user chose Cancel, meaning the caller must abandon its move. Yes
    ''' saves and No discards, both return False so the caller goes ahead, and its load overwrites
    ''' the fields. With no pending edits it returns False at once without asking.
    ''' </summary>
    Private Function CheckUnsavedChanges() As Boolean
        ' ========================================
        ' Check for unsaved changes and deal with
        ' - Returns the true if user wants to cancel
        ' ========================================
        If UnsavedChanges = False Then
            ' No unsaved changes
            Return False
        End If

        ' Unsaved changes exist for current audio load
        Dim MyMsgBoxResult As MsgBoxResult
        ' Any result other than Yes or No falls to the final branch and counts as Cancel.
        MyMsgBoxResult = MsgBox("There are unsaved changes for this file. " & _
            "Do you want to save the changes before moving to another file?", _
            MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Unsaved changed")
        If MyMsgBoxResult = MsgBoxResult.Yes Then
            ' Save changes
            SaveCurrentFile()
            Return False
        ElseIf MyMsgBoxResult = MsgBoxResult.No Then
            ' Do not save changes
            Return False
        Else
            ' User wants to cancel - do not change load
            Return True
        End If

    End Function

    ''' <summary>
    ''' Writes the five user-editable values for CurrentFileName to DataBase and clears
    ''' UnsavedChanges. It stops early, leaving UnsavedChanges as it was, when there is no current
    ''' file or User.CheckAccess refuses. Duration, modified date and cue points are never written
    ''' here, matching their read-only text boxes.
    ''' </summary>
    Private Sub SaveCurrentFile()
        ' =====================
        ' Save current file
        ' =====================
        If Len(CurrentFileName) < 1 Or CurrentFile < 0 Then
            Info.QueueMessage("There is no file or media information displayed to save", 137)
            Exit Sub
        End If
        If User.CheckAccess(188, "save on the Media Information window") = False Then
            Exit Sub
        End If

        ' Get rating number
        Dim MyRatingNumber As String
        ' Index 0 is the "[ Not set ]" entry and is stored as "-1", so LoadCurrentFile's range
        ' test sends it back to index 0; any other index stores the number shown, e.g. index 26
        ' holds and stores 75.
        If cmbRating.SelectedIndex = 0 Then
            MyRatingNumber = "-1"
        Else
            MyRatingNumber = cmbRating.SelectedItem
        End If

        ' Save data
        DataBase.Write(CurrentFileName, "Rating", MyRatingNumber)
        ' These keys, like "Rating" above, are the same names LoadCurrentFile reads back, so
        ' renaming one on either side loses the value.
        DataBase.Write(CurrentFileName, "Notes", txtNotes.Text)
        DataBase.Write(CurrentFileName, "Played", txtPlayed.Text)
        DataBase.Write(CurrentFileName, "PlayedAsSample", txtPlayedAsSample.Text)
        DataBase.Write(CurrentFileName, "Loaded", txtLoaded.Text)

        ' Assign values
        UnsavedChanges = False
    End Sub

    ''' <summary>
    ''' Fills every field for lvwFiles(CurrentFile) from DataBase and History, or empties them all
    ''' when CurrentFile is outside the list, then calls SetUp in either case. Setting the text
    ''' boxes fires their TextChanged handlers, which both refresh the converted time boxes and mark
    ''' UnsavedChanges, so the flag is cleared only after every field has been written.
    ''' </summary>
    Private Sub LoadCurrentFile()
        ' =====================
        ' Load current file
        ' =====================

        ' Check if any files to work with
        If CurrentFile < 0 Or CurrentFile > lvwFiles.Items.Count - 1 Then
            ' No files
            ' Clear all
            CurrentFileName = ""
            ' Emptying the raw time boxes also empties their converted partners, because the
            ' TextChanged handlers clear the converted text on an empty string.
            txtDuration.Text = ""
            txtModified.Text = ""
            txtPosition.Text = ""

            ' Index 0 is "[ Not set ]", so an empty list shows no rating rather than the last
            ' file's.
            cmbRating.SelectedIndex = 0
            txtPlayed.Text = ""
            txtPlayedAsSample.Text = ""
            txtLoaded.Text = ""

            txtStartCue.Text = ""
            txtEndCue.Text = ""
            txtIntroEnd.Text = ""

            txtEntryCount.Text = ""
            lvwHistory.Items.Clear()
            txtNotes.Text = ""
            ' On this path the caller clears UnsavedChanges itself, as
            ' ctmsb1and2ClearAllFiles_Click does after calling here.
            UpdateStatusBars()

        Else
            ' Yes, there are files
            FileLoading = True
            ' Get file data
            CurrentFileName = lvwFiles.Items.Item(CurrentFile).Text
            ' Values come back as text keyed by the full path; the raw time values are passed on
            ' to Processor.MSToTime by the TextChanged handlers.
            txtDuration.Text = DataBase.Read(CurrentFileName, "Duration")
            txtModified.Text = DataBase.Read(CurrentFileName, "Modified")

            Dim myPosition As Integer
            ' A non-negative result is shown with the record count, e.g. 12 with 340 records reads
            ' "12 / 340"; a negative result means the path has no record and the box says so
            ' instead.
            myPosition = DataBase.Find(CurrentFileName)
            If myPosition >= 0 Then
                ' Yes
                txtPosition.Text = myPosition & " / " & DataBase.NumberOfRecords()
            Else
                txtPosition.Text = " [ Not in database ]"
            End If

            txtNotes.Text = DataBase.Read(CurrentFileName, "Notes")
            Dim MyRating As String
            MyRating = DataBase.Read(CurrentFileName, "Rating")
            ' Any stored rating below 0 or above 100 shows as "[ Not set ]". Other values are
            ' looked up in the list, and a value not found there also shows as not set.
            If Val(MyRating) < 0 Or Val(MyRating) > 100 Then
                ' A "-1" saved by SaveCurrentFile for "[ Not set ]" lands here and reselects index
                ' 0.
                cmbRating.SelectedIndex = 0
            Else
                Dim MyIndex As Integer
                MyIndex = Processor.FindInCombo(cmbRating, MyRating)
                If MyIndex < 0 Or MyIndex > cmbRating.Items.Count - 1 Then
                    cmbRating.SelectedIndex = 0
                Else
                    cmbRating.SelectedIndex = MyIndex
                End If
            End If
            txtPlayed.Text = DataBase.Read(CurrentFileName, "Played")
            txtPlayedAsSample.Text = DataBase.Read(CurrentFileName, "PlayedAsSample")
            txtLoaded.Text = DataBase.Read(CurrentFileName, "Loaded")

            txtStartCue.Text = DataBase.Read(CurrentFileName, "StartCue")
            txtEndCue.Text = DataBase.Read(CurrentFileName, "EndCue")
            txtIntroEnd.Text = DataBase.Read(CurrentFileName, "IntroEnd")

            ' History.GetHistoryData fills lvwHistory directly for this path, and the resulting
            ' item count becomes the entry count shown.
            History.GetHistoryData(CurrentFileName, lvwHistory)
            txtEntryCount.Text = lvwHistory.Items.Count

            UpdateStatusBars()
            ' End of file loading 
            UnsavedChanges = False
            ' UnsavedChanges was cleared just above, after all the text assignments that set it;
            ' moving that line earlier would leave every freshly loaded file marked as changed.
            FileLoading = False
        End If

        ' Set up objects
        SetUp()


    End Sub

#End Region

#Region "4 ... Command control"
    ''' <summary>
    ''' Takes at most one command from MediaInfoQueue per call and passes it to CommandProcess;
    ''' since tmrDisplay calls it each tick, a burst of queued commands is worked off one per tick
    ''' rather than all at once.
    ''' </summary>
    Private Sub CommandControl()
        ' =================================================================================
        ' Command control
        ' - Deals with incoming commands
        ' - Each command cycle processes a single command
        ' =================================================================================

        ' Check queue
        If MediaInfoQueue.Count <= 0 Then
            Exit Sub
        End If

        CommandProcess(MediaInfoQueue.Dequeue)
    End Sub
    ''' <summary>
    ''' Splits a command on "|" and acts on the first field. Only ADDFILES is recognised, and
    ''' anything else is logged through DebugControl.LogError; an empty command string splits into
    ''' one empty field and is logged as unrecognised.
    ''' </summary>
    Private Sub CommandProcess(ByVal CommandString As String)
        ' ====================
        ' Process command
        ' ====================

        ' Split string into components
        Dim MyCommandArray() As String = CommandString.Split("|")
        If MyCommandArray.GetLength(0) < 1 Then
            Exit Sub
        End If

        ' ---------------------------
        ' ADDFILES
        ' ADDFILES | Path 1 | Path 2 | ...
        ' - This replaces the current list of files
        ' ---------------------------
        If MyCommandArray(0) = "ADDFILES" Then
            ' A bare "ADDFILES" with no paths leaves the current list untouched. Each path is
            ' trimmed and kept only if the file exists, so "ADDFILES|a.mp3| missing.wav" gives a
            ' list of one when only the first exists, and the first kept file becomes current. No
            ' unsaved-change prompt is made here, so pending edits to the shown file are replaced
            ' by the load.
            If MyCommandArray.Length > 1 Then
                lvwFiles.Items.Clear()
                Dim MyCount As Integer
                For MyCount = 1 To MyCommandArray.Length - 1
                    Dim MyFileName As String = Trim(MyCommandArray(MyCount))
                    If System.IO.File.Exists(MyFileName) Then
                        lvwFiles.Items.Add(MyFileName)
                    End If
                Next
                If lvwFiles.Items.Count > 0 Then
                    CurrentFile = 0
                Else
                    ' If none of the paths exist, the list ends empty and LoadCurrentFile clears
                    ' every field.
                    CurrentFile = -1
                End If
                LoadCurrentFile()
            End If

        Else
            DebugControl.LogError("MediaInfo: Command " & MyCommandArray(0) & " is not recognised", 1134)
        End If

    End Sub
#End Region

#Region "5 ... Timers"
    ''' <summary>
    ''' Resizes the history list's columns once a second, but only while the form is shown, so the
    ''' columns fit whatever LoadCurrentFile last put in lvwHistory.
    ''' </summary>
    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
        ' =========================================
        ' One second timer
        ' =========================================
        If Me.Visible = False Then
            Exit Sub
        End If
        ListViewControl.AutoSize(lvwHistory)
    End Sub

    ''' <summary>
    ''' Has no visibility check, so ADDFILES commands queued while the form is hidden are still
    ''' applied.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        ' =================================================================================
        ' Display timer
        ' - Deals with incoming commands
        ' =================================================================================

        ' Commands
        CommandControl()

    End Sub

#End Region

#Region "6 ... Button press handlers"
    ''' <summary>
    ''' Fills the rating list and restores the tab and edit check boxes from Setting(197),
    ''' Setting(198) and Setting(199). It runs once from frmMediaInfo_Load while FormLoading is
    ''' True, so the restored values neither trigger access checks nor get written straight back.
    ''' </summary>
    Private Sub SetUpOnce()
        ' ========================
        ' Set up objects once only
        ' - Items which oly need setting up once when the form is loaded
        ' ========================

        ' Comboboxes
        cmbRating.Items.Clear()
        ' Index 0 is the not-set entry and indices 1 to 101 hold 100 down to 0, so an index i
        ' above 0 holds 101 minus i; SaveCurrentFile and LoadCurrentFile both rely on index 0
        ' meaning not set.
        cmbRating.Items.Add("[ Not set ]")
        Dim MyCount As Integer
        For MyCount = 100 To 0 Step -1
            cmbRating.Items.Add(MyCount)
        Next

        ' Tabs
        tabMain.SelectedIndex = Val(Setting(197))

        ' Check boxes
        chkEditAdditional.Checked = (Not (Val(Setting(198)) = 0))
        chkEditApplication.Checked = (Not (Val(Setting(199)) = 0))

    End Sub
    ''' <summary>
    ''' Keeps FormLoading raised for the whole of setup, so handlers fired by SetUpOnce and SetUp do
    ''' nothing, then starts both timers. Clearing the flag last is what lets later user changes be
    ''' saved to settings and marked as edits.
    ''' </summary>
    Private Sub frmMediaInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ============
        ' Form loading
        ' ============
        FormLoading = True

        ' Set up form once
        SetUpOnce()

        ' Set up
        SetUp()

        ' Enable timer
        tmrDisplay.Enabled = True
        tmrSecond.Enabled = True

        FormLoading = False

    End Sub

    ''' <summary>
    ''' Maps toolbar positions to actions: 0 moves back, 1 moves forward, 3 saves, and any other
    ''' position does nothing. Moving wraps round the list, so with five files back from index 0
    ''' goes to 4 and forward from 4 goes to 0. Both moves need a non-empty list and a pass from
    ''' User.CheckAccess(187, ...), and a Cancel in CheckUnsavedChanges keeps the current file.
    ''' </summary>
    Private Sub ClickButtonOnToolbar(ByVal PI As Integer)
        ' ====================================
        ' Click button on toolbar
        ' - PI is the position number of the item
        ' ====================================

        If PI = 0 Then
            ' Move to the previous file
            If lvwFiles.Items.Count <= 0 Then
                Exit Sub
            End If
            If User.CheckAccess(187, "use the previous or next buttons on the Media Information window") = False Then
                Exit Sub
            End If
            Dim myNewFile As Integer = CurrentFile - 1
            If myNewFile < 0 Then
                ' Go to end
                myNewFile = lvwFiles.Items.Count - 1
            End If

            ' Check for unsaved changes and deal with
            If CheckUnsavedChanges() = False Then
                CurrentFile = myNewFile
                LoadCurrentFile()
            End If

        ElseIf PI = 1 Then
            ' Move to the next file
            If lvwFiles.Items.Count <= 0 Then
                Exit Sub
            End If
            If User.CheckAccess(187, "use the previous or next buttons on the Media Information window") = False Then
                Exit Sub
            End If
            Dim myNewFile As Integer = CurrentFile + 1
            If myNewFile > lvwFiles.Items.Count - 1 Then
                ' Go to start
                myNewFile = 0
            End If

            ' Check for unsaved changes and deal with
            If CheckUnsavedChanges() = False Then
                CurrentFile = myNewFile
                LoadCurrentFile()
            End If

        ElseIf PI = 3 Then
            ' Save
            ' Save file
            SaveCurrentFile()
        End If

    End Sub

    ''' <summary>
    ''' Passes the clicked button's index in tb1.Buttons, so reordering or inserting toolbar buttons
    ''' changes which action each one triggers.
    ''' </summary>
    Private Sub tb1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        ' =========================
        ' Deals with toolbar clicks
        ' =========================

        ' Get button position in toolbar
        Dim MyPosition As Integer
        MyPosition = tb1.Buttons.IndexOf(e.Button)
        ' Send to click button control
        ClickButtonOnToolbar(MyPosition)

    End Sub

#End Region

#Region "1 ... Form moving, sizing and positioning"
    ''' <summary>
    ''' Re-lays out the controls on every resize once the form is loaded and visible; resizes during
    ''' loading or while hidden are ignored, so the layout reflects the last visible resize.
    ''' </summary>
    Private Sub frmMediaInfo_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' ===============================
        ' Position and size form objects
        ' ===============================
        ' Quit if disallowed code
        If FormLoading Or Me.Visible = False Then
            Exit Sub
        End If

        ' Re-position visible objects
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Cancels the close and hides the form instead, keeping this instance, its file list, current
    ''' position and unsaved edits for the next showing; the timers are not stopped.
    ''' </summary>
    Private Sub frmMediaInfo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' ===============
        ' Closing event
        ' ===============

        ' Do not close
        e.Cancel = True
        Me.Hide()
    End Sub

#End Region

#Region "7 ... Text box change event handlers"
    ''' <summary>
    ''' Marks the shown file as changed unless the form is still loading. It tests FormLoading, not
    ''' FileLoading, so text set by LoadCurrentFile does mark it, which is why that method clears
    ''' UnsavedChanges at its end.
    ''' </summary>
    Private Sub SetUnsavedChanges()
        ' ===============================================
        ' Set unsaved changes - deals with text boxes, etc
        ' ===============================================
        If FormLoading = False Then
            UnsavedChanges = True
        End If
    End Sub
    ''' <summary>
    ''' A selection change made in code, such as LoadCurrentFile picking the stored rating, also
    ''' passes through here.
    ''' </summary>
    Private Sub cmbRating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRating.SelectedIndexChanged
        SetUnsavedChanges()
    End Sub

    Private Sub txtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged
        SetUnsavedChanges()
    End Sub

    Private Sub txtPlayed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlayed.TextChanged
        SetUnsavedChanges()
    End Sub

    Private Sub txtPlayedAsSample_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlayedAsSample.TextChanged
        SetUnsavedChanges()
    End Sub

    Private Sub txtLoaded_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLoaded.TextChanged
        SetUnsavedChanges()
    End Sub

#End Region

#Region "8 ... Check box change event handlers"
    ''' <summary>
    ''' When User.CheckAccess(191, ...) passes, saves the new state to Setting(198) and refreshes
    ''' SetUp; when it is refused, the box is flipped back. FormLoading is raised around the flip so
    ''' that the second CheckedChanged it fires exits at the first test instead of asking for access
    ''' again.
    ''' </summary>
    Private Sub chkEditAdditional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEditAdditional.CheckedChanged
        ' ===================
        ' Edit additional check box changed
        ' ===================

        ' Check for form loading
        ' --------------------------
        If FormLoading = True Then
            Exit Sub
        End If

        ' Check access
        ' --------------------------
        If User.CheckAccess(191, "edit the additional information on the Media Information window") = False Then
            ' Not allowed
            ' - Reset value

            FormLoading = True
            chkEditAdditional.Checked = (Processor.ChangeBooleanValue(chkEditAdditional.Checked))
            FormLoading = False
            Exit Sub
        End If

        ' Allowed 
        ' --------------------------

        ' Update
        Setting(198) = Val(chkEditAdditional.Checked)

        ' Set up objects
        SetUp()

    End Sub

    ''' <summary>
    ''' Same pattern as the additional box, using User.CheckAccess(192, ...) and Setting(199), for
    ''' the played, played-as-sample and loaded counts.
    ''' </summary>
    Private Sub chkEditApplication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEditApplication.CheckedChanged
        ' ===================
        ' Edit Application check box changed
        ' ===================

        ' Check for form loading
        ' --------------------------
        If FormLoading = True Then
            Exit Sub
        End If

        ' Check access
        ' --------------------------
        If User.CheckAccess(192, "edit the application-generated information on the Media Information window") = False Then
            ' Not allowed
            ' - Reset value

            FormLoading = True
            chkEditApplication.Checked = (Processor.ChangeBooleanValue(chkEditApplication.Checked))
            FormLoading = False
            Exit Sub
        End If

        ' Allowed 
        ' --------------------------

        ' Update
        Setting(199) = Val(chkEditApplication.Checked)

        ' Set up objects
        SetUp()

    End Sub

#End Region

#Region "9 ... Key press event handlers"
    ''' <summary>
    ''' Swallows every typed character unless editing additional information is both checked and
    ''' enabled, so the notes box stays read-only in step with the colour SetUp gives it.
    ''' </summary>
    Private Sub txtNotes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNotes.KeyPress
        If chkEditAdditional.Checked = False Or chkEditAdditional.Enabled = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the application-generated counts, tied to chkEditApplication;
    ''' txtPlayedAsSample and txtLoaded repeat it.
    ''' </summary>
    Private Sub txtPlayed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlayed.KeyPress
        If chkEditApplication.Checked = False Or chkEditApplication.Enabled = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtPlayedAsSample_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlayedAsSample.KeyPress
        If chkEditApplication.Checked = False Or chkEditApplication.Enabled = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtLoaded_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLoaded.KeyPress
        If chkEditApplication.Checked = False Or chkEditApplication.Enabled = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Duration, modified date, database position, entry count and the three cue times always
    ''' reject typed characters, and SaveCurrentFile never writes them back.
    ''' </summary>
    Private Sub txtDuration_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDuration.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtModified_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtModified.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtPosition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPosition.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtEntryCount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEntryCount.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtStartCue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartCue.KeyPress
        e.Handled = True
    End Sub
    Private Sub txtEndCue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndCue.KeyPress
        e.Handled = True
    End Sub
    Private Sub txtIntroEnd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIntroEnd.KeyPress
        e.Handled = True
    End Sub


#End Region

#Region "10 ... Got and lost focus handlers"
    ''' <summary>
    ''' Sets StopKeyDetection(12) while the rating list has focus and is editable, so key capture
    ''' does not take keys meant for it; the flag is always cleared on losing focus, whatever the
    ''' check box says.
    ''' </summary>
    Private Sub cmbRating_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRating.GotFocus
        ' Disallow keys from being captured
        If chkEditAdditional.Checked = True Then
            StopKeyDetection(12) = True
        End If
    End Sub

    Private Sub cmbRating_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRating.LostFocus
        ' Allow keys to be captured
        StopKeyDetection(12) = False
    End Sub

    ''' <summary>
    ''' Same as the rating box, for the notes field.
    ''' </summary>
    Private Sub txtNotes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.GotFocus
        ' Disallow keys from being captured
        If chkEditAdditional.Checked = True Then
            StopKeyDetection(12) = True
        End If
    End Sub
    Private Sub txtNotes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.LostFocus
        ' Allow keys to be captured
        StopKeyDetection(12) = False
    End Sub


#End Region

#Region "1x ... Conversions"
    ''' <summary>
    ''' Shows the stored value converted through Processor.MSToTime beside the raw box. Val reads
    ''' the leading number, so "90500" passes 90500, "12abc" passes 12 and text with no leading
    ''' digits passes 0, while an empty box clears the converted one instead. The start cue, end cue
    ''' and intro end boxes below follow the same rule.
    ''' </summary>
    Private Sub txtDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDuration.TextChanged
        ' Convert value
        If Len(txtDuration.Text) > 0 Then
            txtDurationConv.Text = Processor.MSToTime(CInt(Val(txtDuration.Text)), 1, True)
        Else
            txtDurationConv.Text = ""
        End If
    End Sub

    Private Sub txtStartCue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartCue.TextChanged
        ' Convert value
        If Len(txtStartCue.Text) > 0 Then
            txtStartCueConv.Text = Processor.MSToTime(CInt(Val(txtStartCue.Text)), 1, True)
        Else
            txtStartCueConv.Text = ""
        End If
    End Sub
    Private Sub txtEndCue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndCue.TextChanged
        ' Convert value
        If Len(txtEndCue.Text) > 0 Then
            txtEndCueConv.Text = Processor.MSToTime(CInt(Val(txtEndCue.Text)), 1, True)
        Else
            txtEndCueConv.Text = ""
        End If
    End Sub
    Private Sub txtIntroEnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntroEnd.TextChanged
        ' Convert value
        If Len(txtIntroEnd.Text) > 0 Then
            txtIntroEndConv.Text = Processor.MSToTime(CInt(Val(txtIntroEnd.Text)), 1, True)
        Else
            txtIntroEndConv.Text = ""
        End If
    End Sub

#End Region

#Region "11 ... Help"

    ''' <summary>
    ''' Writes the chosen tab to Setting(197) so SetUpOnce reopens on it; the change is ignored
    ''' during loading, when SetUpOnce itself sets the tab from that setting.
    ''' </summary>
    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        ' ====================
        ' Tab control index changed
        ' ====================
        ' Check for form loading
        If FormLoading = True Then
            Exit Sub
        End If

        ' Save active tab
        Setting(197) = tabMain.SelectedIndex

    End Sub

    ''' <summary>
    ''' These context menu items show fixed help topics; only ctmHelpOnlyHelp_Click uses the topic
    ''' chosen by the last mouse-down.
    ''' </summary>
    Private Sub ctmHistoryListHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHistoryListHelp.Click
        UserHelp.ShowHelp(146)
    End Sub

    Private Sub ctmsb1and2Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1and2Help.Click
        UserHelp.ShowHelp(141)
    End Sub

    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(139)
    End Sub

    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp(HelpTopicID)
    End Sub


    ''' <summary>
    ''' The mouse-down handlers from here on only record which help topic applies to the area
    ''' clicked, and each control shares the topic of the group box it sits under; they do nothing
    ''' else, so the click still reaches the control as normal.
    ''' </summary>
    Private Sub frmMediaInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        HelpTopicID = 136
    End Sub

    Private Sub tabMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabMain.MouseDown
        HelpTopicID = 136
    End Sub

    Private Sub gbUneditableInformation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbUneditableInformation.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub gbAdditionalInformation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbAdditionalInformation.MouseDown
        HelpTopicID = 143
    End Sub
    Private Sub gbApplicationInformation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbApplicationInformation.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub gbHistoryInformation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbHistoryInformation.MouseDown
        HelpTopicID = 145
    End Sub

    Private Sub lblDuration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDuration.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub lblModified_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblModified.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub lblPositionInDB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPositionInDB.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub lblStartCue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblStartCue.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub lblEndCue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEndCue.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub lblIntroEnd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblIntroEnd.MouseDown
        HelpTopicID = 142
    End Sub

    Private Sub txtDuration_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDuration.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtDurationConv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDurationConv.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtModified_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtModified.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPosition.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtStartCue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStartCue.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtStartCueConv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStartCueConv.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtEndCue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEndCue.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtEndCueConv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEndCueConv.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtIntroEnd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtIntroEnd.MouseDown
        HelpTopicID = 142
    End Sub
    Private Sub txtIntroEndConv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtIntroEndConv.MouseDown
        HelpTopicID = 142
    End Sub

    Private Sub chkEditAdditional_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkEditAdditional.MouseDown
        HelpTopicID = 143
    End Sub
    Private Sub lblRating_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRating.MouseDown
        HelpTopicID = 143
    End Sub
    Private Sub cmbRating_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRating.MouseDown
        HelpTopicID = 143
    End Sub
    Private Sub lblNotes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblNotes.MouseDown
        HelpTopicID = 143
    End Sub
    Private Sub txtNotes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNotes.MouseDown
        HelpTopicID = 143
    End Sub

    Private Sub chkEditApplication_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkEditApplication.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub lblPlayed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPlayed.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub txtPlayed_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPlayed.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub lblPlayedAsSample_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPlayedAsSample.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub txtPlayedAsSample_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPlayedAsSample.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub lblLoaded_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblLoaded.MouseDown
        HelpTopicID = 144
    End Sub
    Private Sub txtLoaded_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLoaded.MouseDown
        HelpTopicID = 144
    End Sub

    Private Sub lblEntryCount_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEntryCount.MouseDown
        HelpTopicID = 145
    End Sub
    Private Sub txtEntryCount_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEntryCount.MouseDown
        HelpTopicID = 145
    End Sub
    Private Sub lblEntries_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblEntries.MouseDown
        HelpTopicID = 145
    End Sub

#End Region

#Region "12 ... Other"
    ''' <summary>
    ''' After User.CheckAccess(189, ...) passes and the user has had a chance to cancel over unsaved
    ''' edits, empties the file list and lets LoadCurrentFile blank the fields. UnsavedChanges is
    ''' cleared last because the blanking itself fires the change handlers that set it.
    ''' </summary>
    Private Sub ctmsb1and2ClearAllFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1and2ClearAllFiles.Click
        ' ===========================
        ' Clear all files
        ' ===========================
        If Len(CurrentFileName) < 0 Or CurrentFile < 0 Then
            Exit Sub
        End If
        If User.CheckAccess(189, "clear all files on the Media Information window") = False Then
            ' No access
            Exit Sub
        End If

        ' Has access - check for unsaved changes
        If CheckUnsavedChanges() = True Then
            ' Cancel - do not lose changes
            Exit Sub
        End If

        ' Clear all
        lvwFiles.Items.Clear()
        CurrentFileName = ""
        CurrentFile = -1
        LoadCurrentFile()

        ' Update status bars
        UpdateStatusBars()

        ' Set that current file is saved
        UnsavedChanges = False
    End Sub

    ''' <summary>
    ''' Lets the user pick one file with ofd1, filtered by AcceptedFilesPattern, and appends it to
    ''' the list as the current file. The unsaved-change check comes only after OK, so cancelling
    ''' the dialog leaves everything untouched. There is no duplicate check, so picking a file
    ''' already in the list adds a second entry.
    ''' </summary>
    Private Sub ctmsb1and2AddFileManually_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1and2AddFileManually.Click
        ' ===========================
        ' Add file manually
        ' ===========================

        ' Check access
        If User.CheckAccess(189, "add a file manually on the Media Information window") = False Then
            ' No access
            Exit Sub
        End If

        ' Has access 
        ofd1.Title = "Load audio file"
        ofd1.Filter = AcceptedFilesPattern
        ' Any dialog result other than Cancel or OK matches neither case and does nothing.
        Select Case ofd1.ShowDialog
            Case DialogResult.Cancel
                ' Cancel
                Exit Sub
            Case DialogResult.OK
                ' OK

                ' Check for unsaved changes
                If CheckUnsavedChanges() = True Then
                    ' Cancel - do not lose changes
                    Exit Sub
                End If

                ' Add file and set to that 
                lvwFiles.Items.Add(ofd1.FileName)
                ' The new entry is last, so its index is the item count minus 1.
                CurrentFile = lvwFiles.Items.Count - 1
                LoadCurrentFile()

                ' Update status bars
                UpdateStatusBars()
        End Select


    End Sub
#End Region

End Class
