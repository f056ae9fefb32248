''' <summary>
''' Covers Query filters from both ends. It builds rows straight into FilterData, matches media
''' files with FilterControl, saves and loads filter files, and uses a Filter from a Query window
''' opened through the QueryTests helpers. SetRow writes a row's use flag plus one column's field,
''' criterion and value into FilterData. Record makes a temporary WAV file whose database record
''' holds the given fields. A Filter passes a file when every used row passes, and a row passes when
''' either of its columns does; Load checks the file's four header lines and leaves the criteria
''' untouched when it refuses.
''' </summary>
Public Class FilterTests

    ''' <summary>Sets row Row of a Filter: its use check, then field, criterion and value of column Col.</summary>
    Private Shared Sub SetRow(ByVal ID As Integer, ByVal Row As Integer, ByVal Col As Integer, ByVal Field As String, ByVal Criterion As Integer, ByVal Value As String)
        ' -1, the Visual Basic True, marks the row in use; the use flags sit at slot 40 onward,
        ' one slot per row.
        FilterData(ID, 40 + Row) = -1
        ' Fields, criteria and values each take a band of 40 slots, 20 per column, so row 1 of
        ' column 1 puts its field at 81, its criterion at 121 and its value at 161.
        FilterData(ID, 60 + Col * 20 + Row) = Field
        FilterData(ID, 100 + Col * 20 + Row) = Criterion
        FilterData(ID, 140 + Col * 20 + Row) = Value
    End Sub

    ''' <summary>A new media file with a database record holding the given fields.</summary>
    Private Shared Function Record(ByVal ParamArray Fields() As String) As String
        ' A new GUID name gives each record a file of its own.
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".wav")
        QueryTests.WriteWav(FileName, 1)
        ' Fields must come in name and value pairs; an odd count would read past the end at
        ' Fields(I + 1).
        For I As Integer = 0 To Fields.Length - 1 Step 2
            DataBase.Write(FileName, Fields(I), Fields(I + 1))
        Next
        Return FileName
    End Function

    <Fact> Public Sub AFilterSavedAndLoadedAgainPicksTheQuerysFinds()
        Start()
        Dim Folder As String = QueryTests.MediaFolder()
        Dim FilterFile As String = Path.Combine(Folder, "long" & FilterFilesExt)
        Dim F As frmFilter = QueryTests.OpenWindow(Main.mnuWindowNewQueryFilter, Filter)
        Dim ID As Integer = Array.IndexOf(Filter, F)
        Ui(Sub() SetRow(ID, 0, 0, "Duration", 2, "0:00:02.500"))
        QueryTests.AnswerDialog(Sub() ClickButton(F.tbbSave),
                                Sub(Box)
                                    ' The last ComboBox of exactly that type, with derived combo
                                    ' types passed over, takes the file name.
                                    Box.Controls.OfType(Of ComboBox).Last(Function(C) C.GetType() Is GetType(ComboBox)).Text = FilterFile
                                    QueryTests.Press(Box, "Save")
                                End Sub)
        Ui(Sub()
               Assert.Equal("long", F.sbpFilterName.Text)
               ' Clearing the row's use flag and value shows that Load, not the screen, brings
               ' them back.
               FilterData(ID, 40) = 0
               FilterData(ID, 140) = ""
           End Sub)
        ' Load offers the file last saved.
        QueryTests.AnswerDialog(Sub() ClickButton(F.tbbLoad), Sub(Box) QueryTests.Press(Box, "Open"))
        Ui(Sub()
               Assert.Equal(-1, CInt(FilterData(ID, 40)))
               Assert.Equal("0:00:02.500", FilterData(ID, 140))
           End Sub)
        ' The first search puts the durations in the database, the filtered one reads them.
        Dim Q As frmQuery = QueryTests.NewQuery(Folder)
        Ui(Sub() Q.txtSearch.Text = ".")
        ' A search for "." finds all five files of the media folder before any filter applies.
        Assert.Equal(5, QueryTests.Found(Q).Length)
        Ui(Sub()
               ' The Filter menu's items sit one place after the Filter IDs, and the button names
               ' the Filter numbered from one.
               Q.ctmToolFilter.MenuItems(ID + 1).PerformClick()
               Assert.Equal("Filter " & ID + 1, Q.tbbFilter.Text)
               Q.ctmListStartSearch.PerformClick()
           End Sub)
        ' Only take_five.wav meets the loaded duration row.
        Assert.Equal({"take_five.wav"}, QueryTests.Found(Q))
        ' Check none takes the row out of what is saved, not only off the screen.
        Ui(Sub()
               F.ctmUseChecksCheckNone.PerformClick()
               Assert.Equal(0, CInt(FilterData(ID, 40)))
           End Sub)
        ' A closed Filter is taken off the Queries using it.
        Ui(Sub() F.Close())
        ' Wait gives the closed Filter time to be taken off the Query.
        Wait(1)
        Ui(Sub()
               Assert.Equal("No filter", Q.tbbFilter.Text)
               Q.Close()
           End Sub)
    End Sub

    <Fact> Public Sub EachCriterionComparesTimesDatesNumbersOrTextAsTheFieldNeeds()
        Start()
        Ui(Sub()
               ' Duration is stored in milliseconds and compared with a time value: 2000 ms is 2
               ' s, which is above 1.5 s, so criterion 2 accepts it and criterion 3 rejects it.
               Dim Media As String = Record("Duration", "2000", "Rating", "4", "LastPlayed", "2026-01-02 10:00:00", "Notes", "Great Tune")
               Assert.True(FilterControl.MatchLine("Duration", 2, "0:00:01.500", Media))
               Assert.False(FilterControl.MatchLine("Duration", 3, "0:00:01.500", Media))
               Assert.True(FilterControl.MatchLine("Rating", 4, "4", Media))
               Assert.False(FilterControl.MatchLine("Rating", 5, "3", Media))
               ' Dates compare the same way, with the stored time a day after the value; a value
               ' that is no date fails the criterion rather than throwing.
               Assert.True(FilterControl.MatchLine("LastPlayed", 2, "2026-01-01", Media))
               Assert.False(FilterControl.MatchLine("LastPlayed", 3, "2026-01-01", Media))
               Assert.False(FilterControl.MatchLine("LastPlayed", 1, "not a date", Media))
               ' Text ignores case; = and <> compare the whole text.
               Assert.True(FilterControl.MatchLine("Notes", 0, "great tune", Media))
               Assert.True(FilterControl.MatchLine("Notes", 6, "GREAT", Media))
               Assert.False(FilterControl.MatchLine("Notes", 7, "great", Media))
               Assert.True(FilterControl.MatchLine("Notes", 1, "great", Media))
               ' A file the database doesn't know passes no criterion.
               Dim Unknown As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".wav")
               Assert.False(FilterControl.MatchLine("Notes", 1, "x", Unknown))
               Assert.False(FilterControl.MatchLine("Notes", 7, "x", Unknown))
           End Sub)
    End Sub

    <Fact> Public Sub EveryUsedRowMustPassAndEitherColumnPassesARow()
        Start()
        Dim F As Form = QueryTests.OpenWindow(Main.mnuWindowNewQueryFilter, Filter)
        Dim ID As Integer = Array.IndexOf(Filter, F)
        Ui(Sub()
               Dim Media As String = Record("Rating", "4", "Notes", "great tune")
               ' No row in use: every file passes.
               Assert.True(FilterControl.Match(ID, Media))
               ' Rating 4 fails criterion 0 against 1, so the only used row fails and with it the
               ' whole match.
               SetRow(ID, 0, 0, "Rating", 0, "1")
               Assert.False(FilterControl.Match(ID, Media))
               ' Column 1's text criterion passes, and either passing column is enough for the
               ' row.
               SetRow(ID, 0, 1, "Notes", 6, "great")
               Assert.True(FilterControl.Match(ID, Media))
               ' A second used row that fails sinks the match again, and clearing its flag at slot
               ' 41 lifts it.
               SetRow(ID, 1, 0, "Duration", 2, "0:05:00.000")
               Assert.False(FilterControl.Match(ID, Media))
               FilterData(ID, 41) = 0
               Assert.True(FilterControl.Match(ID, Media))
               ' An ID of -1 names no Filter and matches nothing.
               Assert.False(FilterControl.Match(-1, Media))
               F.Close()
           End Sub)
    End Sub

    <Fact> Public Sub LoadRefusesAFileThatIsNoFilterAndKeepsTheCriteria()
        Start()
        Dim F As Form = QueryTests.OpenWindow(Main.mnuWindowNewQueryFilter, Filter)
        Dim ID As Integer = Array.IndexOf(Filter, F)
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & FilterFilesExt)
        Ui(Sub()
               SetRow(ID, 0, 0, "Rating", 4, "3")
               ' Slot 6 is written as the file's third line, which Load checks as the row count.
               FilterData(ID, 6) = 7
               ' Save returns an empty string on success, and the file opens with type, version,
               ' row count and column count, 144 lines in all.
               Assert.Equal("", FilterControl.Save(ID, FileName))
               Dim Lines() As String = File.ReadAllLines(FileName)
               Assert.Equal({"Filter", "1", "7", "1"}, Lines.Take(4))
               Assert.Equal(144, Lines.Length)
               For Each Bad In {({"Playlist", "1", "5", "1"}, "Not a valid Filter file"),
                                ({"Filter", "2", "5", "1"}, "Incorrect file version"),
                                ({"Filter", "1", "21", "1"}, "Invalid row count"),
                                ({"Filter", "1", "5", "3"}, "Invalid column count")}
                   ' Each bad file keeps the right length but has one wrong header line, with
                   ' empty lines after it.
                   File.WriteAllLines(FileName, Bad.Item1.Concat(Lines.Skip(4).Select(Function(L) "")))
                   Assert.Equal(Bad.Item2, FilterControl.Load(ID, FileName))
               Next
               ' The refused loads changed nothing: the row's value and slot 6 are still as set.
               Assert.Equal("3", CStr(FilterData(ID, 140)))
               Assert.Equal(7, CInt(FilterData(ID, 6)))
               F.Close()
               ' A closed Filter can't load, and the message numbers it from one.
               Assert.Equal("Filter " & ID + 1 & " is not open", FilterControl.Load(ID, FileName))
           End Sub)
    End Sub

End Class
