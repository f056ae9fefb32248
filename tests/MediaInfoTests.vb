''' <summary>
''' Opens the Media information window with short generated WAV files and checks the fields it
''' shows, what its Save writes to the database, and how it steps through a list of files. The first
''' test plays a file in a Player so that play counts, history and a start cue exist. It then edits
''' and saves fields and reopens the database to show the values survive a reload. The second test
''' feeds a file list that includes a missing file, and checks that the window's navigation and Save
''' leave that file out.
''' </summary>
Public Class MediaInfoTests
    Inherits PlayerUse

    <Fact> Public Sub MediaInformationShowsEditsSavesAndKeepsAFilesFieldsAndHistory()
        Start()
        ' The tick count makes the name unique per run. At 1.5 s the window should show 1500 ms,
        ' and the 250 ms start cue written below as 00:00.250.
        Dim F As String = Wav("info-" & Now.Ticks, 1.5)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, F)
        Ui(Sub()
               DataBase.Write(F, "StartCue", "250")
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
        ' Two seconds outlasts the 1.5 s file, so one play is recorded before the window reads the
        ' counts.
        Wait(2)
        Dim M As frmMediaInfo = MediaInfo
        ' Both edit settings are kept because the test ticks both boxes to make the fields
        ' editable; Finally turns the kept values back into ticks.
        Dim Edit As Object() = Ui(Function() New Object() {Setting(198), Setting(199)})
        Try
            ' Media information from the Player's file name bar shows the Player's file.
            Ui(Sub() P.ctmsb1MediaInformation.PerformClick())
            Wait(0.5)
            Ui(Sub()
                   Assert.True(M.Visible)
                   Assert.Equal("info-", Left(M.sbpFileName.Text, 5))
                   Assert.Equal("1500", M.txtDuration.Text)
                   Assert.Equal("00:01.500", M.txtDurationConv.Text)
                   Assert.Equal("00:00.250", M.txtStartCueConv.Text)
                   Assert.Equal("1", M.txtPlayed.Text)
                   Assert.Equal("1", M.txtLoaded.Text)
                   Assert.Equal("1", M.txtEntryCount.Text)
                   Assert.Equal(AdminUser, M.lvwHistory.Items(0).SubItems(1).Text)
                   Assert.Equal("Player", M.lvwHistory.Items(0).SubItems(2).Text)
                   M.chkEditAdditional.Checked = True
                   M.chkEditApplication.Checked = True
                   M.cmbRating.SelectedIndex = Processor.FindInCombo(M.cmbRating, "80")
                   M.txtNotes.Text = "Opener"
                   M.txtPlayed.Text = "5"
                   Click(M.tb1, M.tbbSave)
                   Assert.Equal("80", DataBase.Read(F, "Rating"))
                   Assert.Equal("Opener", DataBase.Read(F, "Notes"))
                   Assert.Equal("5", DataBase.Read(F, "Played"))
                   ' Saved to the database file and read back at the next start.
                   Assert.True(DataBase.Update())
                   ' Dropping the loaded flag, DataSet, connection and last-found file makes Open
                   ' read the file afresh instead of reusing what is in memory.
                   DatabaseLoaded = False
                   ds = New DataSet
                   con = New OleDbConnection
                   LastDatabaseFoundFile = ""
                   Assert.True(DataBase.Open())
                   ' Blanking the fields first means the values asserted after ADDFILES can only
                   ' come from the reopened database.
                   M.cmbRating.SelectedIndex = 0
                   M.txtNotes.Text = ""
                   ' Sending the same file again makes the window fill its fields once more.
                   Command.Send("mediainfo", "ADDFILES", F, -1)
               End Sub)
            Wait(0.5)
            Ui(Sub()
                   Assert.Equal("80", M.cmbRating.Text)
                   Assert.Equal("Opener", M.txtNotes.Text)
                   Assert.Equal("5", M.txtPlayed.Text)
                   ' A stored rating of 0 is shown as 0, not as not set.
                   DataBase.Write(F, "Rating", "0")
                   Command.Send("mediainfo", "ADDFILES", F, -1)
               End Sub)
            Wait(0.5)
            Assert.Equal("0", Ui(Function() M.cmbRating.Text))
        Finally
            Ui(Sub()
                   ' Edit holds the settings as objects, and comparing each with 0 turns it back
                   ' into a tick state.
                   M.chkEditAdditional.Checked = Edit(0) <> 0
                   M.chkEditApplication.Checked = Edit(1) <> 0
                   M.Close()
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub NextAndPreviousGoRoundTheFilesAndMissingFilesAreLeftOut()
        Start()
        Dim A As String = Wav("infoA-" & Now.Ticks, 1.5), B As String = Wav("infoB-" & Now.Ticks, 1.5)
        Dim M As frmMediaInfo = MediaInfo
        Ui(Sub()
               Main.mnuToolsMediaInformation.PerformClick()
               ' The three names are joined with "|". The middle one doesn't exist, so the window
               ' should count only two files.
               Command.Send("mediainfo", "ADDFILES", A & "|" & Path.Combine(Path.GetTempPath(), "ldjp-gone.wav") & "|" & B, -1)
           End Sub)
        Wait(0.5)
        Ui(Sub()
               Assert.Equal("1 / 2", M.sbpFileID.Text)
               Assert.Equal(" [ Not in database ]", M.txtPosition.Text)
               ' Previous from the first file wraps round to the last, and Next from there wraps
               ' back to the first.
               Click(M.tb1, M.tbbPrevious)
               Assert.Equal(Path.GetFileName(B), M.sbpFileName.Text)
               Click(M.tb1, M.tbbNext)
               Assert.Equal(Path.GetFileName(A), M.sbpFileName.Text)
               Assert.Equal("1 / 2", M.sbpFileID.Text)
               ' A list of files that are all missing leaves nothing shown, and nothing to save.
               Command.Send("mediainfo", "ADDFILES", Path.Combine(Path.GetTempPath(), "ldjp-gone.wav"), -1)
           End Sub)
        Wait(0.5)
        Ui(Sub()
               ' With no file shown, Save refuses with a message instead of writing anything.
               Assert.Equal("[ No files ]", M.sbpFileName.Text)
               Click(M.tb1, M.tbbSave)
               Assert.True(InfoShown("There is no file or media information displayed to save"))
               M.Close()
           End Sub)
    End Sub

End Class
