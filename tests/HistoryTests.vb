''' <summary>
''' Checks the play history and its reporter window. Each case runs inside WithHistoryFile, which
''' points setting 178 at a new temporary file and afterwards puts back settings 176 to 196 together
''' with 73 and 104. History written here therefore lands in that temporary file. History.Add writes
''' one bar-separated line per play, and GetHistoryData reads a file's lines back. The reporter
''' lists the lines that meet its criteria, read through Listed and sorted through ClickColumn, and
''' a missing history file leaves a message instead of a report.
''' </summary>
Public Class HistoryTests

    Private Shared ReadOnly Property Reporter As frmHistoryReporter
        Get
            Return HistoryReporter
        End Get
    End Property

    ''' <summary>Clicks a column header of a list.</summary>
    Private Shared Sub ClickColumn(ByVal List As ListView, ByVal Column As Integer)
        ' OnColumnClick is protected, so reflection raises the header click the way the mouse
        ' would.
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(List, {New ColumnClickEventArgs(Column)})
    End Sub

    ''' <summary>
    ''' Runs Job with the history kept in a file of its own, then puts back the settings it may
    ''' change: the history and reporter settings, output 1's monitor flag and On Air.
    ''' </summary>
    Private Shared Sub WithHistoryFile(ByVal Job As Action(Of String))
        ' Settings 176 to 196, 21 in all, plus 73 and 104: 23 values snapshotted before the job
        ' runs.
        Dim Changed As Integer() = Enumerable.Range(176, 21).Concat({73, 104}).ToArray()
        Dim Kept As Object() = Changed.Select(Function(I) Setting(I)).ToArray()
        ' The file is only named here, not created, so a job that writes nothing finds no history
        ' file.
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Try
            Setting(178) = FileName
            Job(FileName)
        Finally
            For I As Integer = 0 To Changed.Length - 1
                Setting(Changed(I)) = Kept(I)
            Next
        End Try
    End Sub

    ''' <summary>The file names the report lists, in its order.</summary>
    Private Shared Function Listed() As String()
        ' The path sits in sub-item 1, and only its file name is compared.
        Return Reporter.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) Path.GetFileName(I.SubItems(1).Text)).ToArray()
    End Function

    <Fact> Public Sub TheReporterListsThePlaysAndMarksTheMediaThatIsGone()
        Start()
        Ui(Sub() WithHistoryFile(
            Sub(HistoryFile)
                ' The zulu prefix makes this file's name sort after alpha.wav.
                Dim Played As String = Path.Combine(Path.GetTempPath(), "zulu" & Guid.NewGuid().ToString("N") & ".wav")
                QueryTests.WriteWav(Played, 1)
                ' A Player and a Sample Player write their plays to the history file.
                History.Add(Played, "Player", "0")
                ' /nowhere/alpha.wav is not on disk, and that is what turns its row red.
                History.Add("/nowhere/alpha.wav", "Sample Player", "0")
                DataBase.Write(Played, "Duration", "1000")
                Main.mnuToolsHistoryReporter.PerformClick()
                ClickButton(Reporter.tbbUpdate)
                ' Update brings the list tab, at index 5, to the front.
                Assert.Equal(5, Reporter.tabMain.SelectedIndex)
                Assert.Equal({Path.GetFileName(Played), "alpha.wav"}, Listed())
                Assert.Equal(Drawing.Color.Red, Reporter.lvwList.Items(1).ForeColor)
                Assert.NotEqual(Drawing.Color.Red, Reporter.lvwList.Items(0).ForeColor)
                Assert.True(IsDate(Reporter.lvwList.Items(0).SubItems(2).Text))
                ' The database columns fill in, the duration as a time.
                Assert.Equal("00:01.000", Reporter.lvwList.Items(0).SubItems(3).Text)
                ' The count reads listed lines over lines in the file.
                Assert.Equal("2 / 2", Reporter.sbpResultCount.Text)
                ' A column click sorts by it, the next click the other way round.
                ClickColumn(Reporter.lvwList, 0)
                Assert.Equal({"alpha.wav", Path.GetFileName(Played)}, Listed())
                ClickColumn(Reporter.lvwList, 0)
                Assert.Equal({Path.GetFileName(Played), "alpha.wav"}, Listed())
                Reporter.Close()
            End Sub))
    End Sub

    <Fact> Public Sub AHistoryLineHoldsTheTimeUserSourceOutputAirStateAndFile()
        Start()
        Ui(Sub() WithHistoryFile(
            Sub(HistoryFile)
                ' With On Air (104) and output 1's monitor flag (73) both at -1, a play on output
                ' 1 is written as Monitor and OnAir.
                Setting(104) = -1
                Setting(73) = -1
                History.Add("/music/One.wav", "Player", "1")
                ' Setting 176 at 0 stops History.Add from writing, so the second play leaves no
                ' line and Single holds.
                Setting(176) = 0
                History.Add("/music/Two.wav", "Player", "0")
                Dim Fields() As String = File.ReadAllLines(HistoryFile).Single().Split("|"c)
                Assert.True(IsDate(Fields(0)))
                Assert.Equal({CurrentUser, "Player", "Monitor", "OnAir", "/music/One.wav"}, Fields.Skip(1))
                ' Media information lists a file's lines, whatever the case of its name.
                Dim Lines As New ListView
                ' The upper-case path still finds the line written for /music/One.wav.
                History.GetHistoryData("/MUSIC/one.wav", Lines)
                Assert.Equal(4, Lines.Columns.Count)
                Assert.Equal("Monitor", Lines.Items.Cast(Of ListViewItem).Single().SubItems(3).Text)
            End Sub))
    End Sub

    <Fact> Public Sub TheReportKeepsTheLinesThatMeetItsCriteria()
        Start()
        Ui(Sub() WithHistoryFile(
            Sub(HistoryFile)
                ' Lines in the form History.Add writes: time, user, source, output, air state and
                ' file.
                File.WriteAllLines(HistoryFile, {
                    CStr(#1/10/2026 9:00:00 AM#) & "|Administrator|Player|Air|OnAir|/music/a.wav",
                    CStr(#1/11/2026 9:00:00 AM#) & "|Administrator|Sample Player|Monitor|OffAir|/music/b.wav",
                    CStr(#1/12/2026 9:00:00 AM#) & "|dj|Player|Monitor|OnAir|/music/a.wav",
                    CStr(#1/13/2026 9:00:00 AM#) & "|Administrator|Player|Air|OffAir|/music/c.wav"})
                Main.mnuToolsHistoryReporter.PerformClick()
                ' With auto update on, each change of the criteria runs the report.
                Setting(191) = -1
                Reporter.radMediaPlayer.Checked = True
                ' The Player source drops the Sample Player line; Monitor then keeps only the
                ' third line, and Off Air with any output keeps only the fourth.
                Assert.Equal({"a.wav", "a.wav", "c.wav"}, Listed())
                Reporter.radOutputMonitor.Checked = True
                Assert.Equal({"a.wav"}, Listed())
                Reporter.radOutputAny.Checked = True
                Reporter.radAirOff.Checked = True
                Assert.Equal({"c.wav"}, Listed())
                Reporter.radAirAny.Checked = True
                Reporter.chkNoDuplicates.Checked = True
                ' No duplicates keeps the first of the two a.wav lines.
                Assert.Equal({"a.wav", "c.wav"}, Listed())
                ' A user without the right has the box put back as it was.
                Dim Right As Object = UserData(172)
                ' Setting UserData(172) to 0 while dj is the current user takes away the right to
                ' change the box.
                CurrentUser = "dj" : UserData(172) = 0
                Try
                    Reporter.chkNoDuplicates.Checked = False
                Finally
                    CurrentUser = AdminUser : UserData(172) = Right
                End Try
                Assert.True(Reporter.chkNoDuplicates.Checked)
                ' The range takes in the second and third lines, and the second is a Sample Player
                ' line, so a.wav alone is left out of the four.
                Reporter.radDateRangeRange.Checked = True
                Reporter.dtpDateFrom.Value = #1/11/2026#
                Reporter.dtpDateTo.Value = #1/12/2026#
                Assert.Equal({"a.wav"}, Listed())
                Assert.Equal("1 / 4", Reporter.sbpResultCount.Text)
                Reporter.Close()
            End Sub))
    End Sub

    <Fact> Public Sub WithoutAHistoryFileTheReportSaysSoAndListsNothing()
        Start()
        Ui(Sub() WithHistoryFile(
            Sub(HistoryFile)
                Main.mnuToolsHistoryReporter.PerformClick()
                ClickButton(Reporter.tbbUpdate)
                ' The message may still be the current one or may already have moved to
                ' InfoMessages, so both are searched.
                Assert.Contains("The history file does not exist so the report can't be created", InfoMessages.Cast(Of String).Concat({CurrentInfoMessage}))
                ' The list stays enabled even though nothing was reported.
                Assert.True(Reporter.lvwList.Enabled)
                Reporter.Close()
            End Sub))
    End Sub

End Class
