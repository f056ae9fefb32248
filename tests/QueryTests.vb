''' <summary>
''' Tests for the Query window. They build a fresh folder tree of media files with WriteWav and
''' MediaFolder, open windows from the main window's New menu, add the folder as the Query's
''' location through the folder dialog, then run searches and send the finds to Playlists and Sample
''' Players. The helpers are Friend Shared so other test classes can reuse them. Modal dialogs are
''' opened with BeginInvoke and found by polling Application.OpenForms, because a direct call would
''' not return until the dialog closed. Results are compared as sorted file names, and work that
''' finishes later is awaited with Wait or with loops that poll for up to ten seconds.
''' </summary>
Public Class QueryTests

    ''' <summary>Writes a silent 16-bit mono WAV file of the given length.</summary>
    Friend Shared Sub WriteWav(ByVal FileName As String, ByVal Seconds As Integer)
        ' Data size is 8000 samples per second × 2 bytes per 16-bit mono sample × Seconds; for
        ' example, 2 seconds gives 32000 bytes.
        Dim Size As Integer = 8000 * 2 * Seconds
        Using W As New BinaryWriter(File.Create(FileName))
            ' The RIFF size field counts the data plus the 36 header bytes after it, and the fmt
            ' chunk is declared as 16 bytes long.
            W.Write("RIFF".ToCharArray) : W.Write(36 + Size) : W.Write("WAVEfmt ".ToCharArray) : W.Write(16)
            ' The fields are: PCM format 1, one channel, 8000 Hz, 16000 bytes per second and block
            ' align 2, then 16 bits per sample; the byte rate and block align must agree with the
            ' rate and sample width.
            W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(8000) : W.Write(16000) : W.Write(CShort(2)) : W.Write(CShort(16))
            ' The data chunk is Size zero bytes, which is silence in signed 16-bit PCM.
            W.Write("data".ToCharArray) : W.Write(Size) : W.Write(New Byte(Size - 1) {})
        End Using
    End Sub

    ''' <summary>
    ''' A folder of media: intro.wav, rock/beat_it.wav, rock/thunder.mp3, jazz/blue_beat.ogg and
    ''' jazz/take_five.wav.
    ''' </summary>
    Friend Shared Function MediaFolder() As String
        ' A dash-free GUID gives every call its own folder, so tests never see each other's files.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "query" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Folder, "rock"))
        Directory.CreateDirectory(Path.Combine(Folder, "jazz"))
        WriteWav(Path.Combine(Folder, "intro.wav"), 1)
        WriteWav(Path.Combine(Folder, "rock", "beat_it.wav"), 2)
        ' The mp3 and ogg files are 100 zero bytes; only their names and extensions matter to the
        ' searches below.
        File.WriteAllBytes(Path.Combine(Folder, "rock", "thunder.mp3"), New Byte(99) {})
        File.WriteAllBytes(Path.Combine(Folder, "jazz", "blue_beat.ogg"), New Byte(99) {})
        ' The wavs last 1, 2 and 3 seconds, and the Duration check relies on beat_it.wav being 2
        ' seconds long.
        WriteWav(Path.Combine(Folder, "jazz", "take_five.wav"), 3)
        Return Folder
    End Function

    ''' <summary>Clicks a New menu item of the main window and returns the window it showed.</summary>
    Friend Shared Function OpenWindow(ByVal Item As MenuItem, ByVal Windows As Form()) As Form
        Return Ui(Function()
                      ' The forms visible before the click are recorded so the newly shown one can
                      ' be told apart; First throws if the click showed none from Windows.
                      Dim Before As List(Of Form) = Windows.Where(Function(F) F.Visible).ToList()
                      Item.PerformClick()
                      Return Windows.First(Function(F) F.Visible And Not Before.Contains(F))
                  End Function)
    End Function

    ''' <summary>
    ''' Runs Job on the program's thread, where it opens a modal dialog, then lets Answer fill in
    ''' and close that dialog.
    ''' </summary>
    Friend Shared Sub AnswerDialog(ByVal Job As Action, ByVal Answer As Action(Of Form))
        ' This snapshot lets the dialog be found as the first open form that was not open before
        ' Job ran.
        Dim Before As List(Of Form) = Ui(Function() Application.OpenForms.Cast(Of Form).ToList())
        ' BeginInvoke queues Job on Main's thread and returns at once; a synchronous call would
        ' block here until the modal dialog closed.
        Main.BeginInvoke(Job)
        Dim Box As Form = Nothing
        ' Polls every 0.2 seconds for up to 50 tries, about ten seconds; if nothing appears, Box
        ' stays Nothing and is handed to Answer as is.
        For Tries As Integer = 1 To 50
            Wait(0.2)
            Box = Ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) Not Before.Contains(F)))
            If Box IsNot Nothing Then Exit For
        Next
        Ui(Sub() Answer(Box))
        ' The half-second pause gives the dialog's closing and its effects time to land before the
        ' caller checks them.
        Wait(0.5)
    End Sub

    ''' <summary>
    ''' Lets the Players link themselves to a Playlist just opened, then takes them off it, so that
    ''' none takes the media sent to it.
    ''' </summary>
    Friend Shared Function FeedNoPlayer(ByVal P As frmPlaylist) As frmPlaylist
        ' Settle lets the Players link to the new Playlist before Unlink is called with the
        ' Playlist's index in the Playlist array.
        PlaylistTests.Settle()
        Ui(Function() PlayerUse.Unlink(Array.IndexOf(Playlist, P)))
        Return P
    End Function

    ''' <summary>Presses a button of a dialog.</summary>
    Friend Shared Sub Press(ByVal Box As Form, ByVal Text As String)
        ' The button is found by its caption; First throws if the dialog has no button with that
        ' text.
        Box.Controls.OfType(Of Button).First(Function(B) B.Text = Text).PerformClick()
    End Sub

    ''' <summary>A new Query whose only location is Folder, chosen with Add location.</summary>
    Friend Shared Function NewQuery(ByVal Folder As String) As frmQuery
        Dim Q As frmQuery = OpenWindow(Main.mnuWindowNewQuery, Query)
        ' The path is placed in fbd1 before Add location is clicked, so pressing OK in the folder
        ' dialog accepts this folder.
        Ui(Sub() Q.fbd1.SelectedPath = Folder)
        AnswerDialog(Sub() Q.ctmLocationsAdd.PerformClick(), Sub(Box) Press(Box, "OK"))
        Return Q
    End Function

    ''' <summary>The file names the Query lists, sorted.</summary>
    Friend Shared Function Found(ByVal Q As frmQuery) As String()
        ' SubItems(1) holds the full path; only the file name is kept, and the names are sorted so
        ' comparisons don't depend on list order.
        Return Ui(Function() Q.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) Path.GetFileName(I.SubItems(1).Text)).OrderBy(Function(N) N).ToArray())
    End Function

    <Fact> Public Sub QuerySearchesItsLocationsAndSendsTheFindsToAPlaylist()
        Start()
        Dim P As frmPlaylist = FeedNoPlayer(OpenWindow(Main.mnuWindowNewPlaylist, Playlist))
        Dim Q As frmQuery = NewQuery(MediaFolder())
        ' Active search: typing runs the search.
        Ui(Sub() Q.txtSearch.Text = "beat")
        ' "beat" occurs in the file names beat_it.wav and blue_beat.ogg, which Found returns in
        ' sorted order.
        Assert.Equal({"beat_it.wav", "blue_beat.ogg"}, Found(Q))
        ' A drag from the Query adds its file; the Playlist then tells the Query the drop is done.
        Dim M As Integer = Mark()
        ' The drag data is "query|", the Query's index in the Query array, "|", the first row's
        ' full path, then a closing "|".
        Ui(Sub() PlayerTests.Drop(P.lvwList, New DataObject("query|" & Array.IndexOf(Query, Q) & "|" & Q.lvwList.Items(0).SubItems(1).Text & "|")))
        Wait(1.5)
        ' The completion notice must not surface among the messages gathered since the mark.
        Assert.DoesNotContain(Messages(M), Function(S) S.Contains("PLAYLISTDRAGDROPCOMPLETE"))
        Assert.Equal(1, Ui(Function() P.lvwList.Items.Count))
        Ui(Sub()
               Dim Row As ListViewItem = Q.lvwList.Items.Cast(Of ListViewItem).First(Function(I) I.Text = "beat_it")
               Assert.Equal("Duration", Q.lvwList.Columns(3).Text)
               ' The Duration column shows minutes:seconds.milliseconds, so the 2-second file
               ' reads 00:02.000.
               Assert.Equal("00:02.000", Row.SubItems(3).Text)
               ' The database columns fill in from the file's record.
               DataBase.Write(Row.SubItems(1).Text, "Loaded", "7")
               ' Refresh all fields re-reads the database, so the "7" written for Loaded appears;
               ' the column is looked up by its header text rather than by position.
               Q.ctmListRefreshAllFields.PerformClick()
               Dim Loaded As Integer = Q.lvwList.Columns.Cast(Of ColumnHeader).First(Function(C) C.Text = "Loaded").Index
               Assert.Equal("7", Row.SubItems(Loaded).Text)
               ListViewControl.SelectAll(Q.lvwList)
               Q.ctmListAddToActivePlaylist.PerformClick()
           End Sub)
        Wait(1.5)
        Ui(Sub()
               Assert.Equal("2 / 2", Q.sbpItems.Text)
               Assert.Equal("1 media location", Q.sbpLocationCount.Text)
               Assert.Equal({"beat_it.wav", "blue_beat.ogg"}, P.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) Path.GetFileName(I.SubItems(1).Text)).OrderBy(Function(N) N))
               Q.Close()
               P.Close()
           End Sub)
    End Sub

    <Fact> Public Sub SearchInLooksInTheFileNameTheFolderNameOrBoth()
        Start()
        Dim Q As frmQuery = NewQuery(MediaFolder())
        Ui(Sub()
               Q.ctmSearchTextSearchInFileNameOnly.PerformClick()
               ' In file-name-only mode "rock" matches nothing, because it appears only as a
               ' folder name.
               Q.txtSearch.Text = "rock"
           End Sub)
        Assert.Empty(Found(Q))
        Ui(Sub()
               Q.ctmSearchTextSearchInFolderNameOnly.PerformClick()
               Assert.Equal("Folder", Q.tbbSearchIn.Text)
               ' Start search reruns the search in the new mode, and both files under rock are
               ' found.
               Q.ctmListStartSearch.PerformClick()
           End Sub)
        Assert.Equal({"beat_it.wav", "thunder.mp3"}, Found(Q))
        ' Every word must be found; the folder name alone holds no file name.
        Ui(Sub() Q.txtSearch.Text = "rock beat")
        Assert.Empty(Found(Q))
        Ui(Sub()
               ' In file-and-folder mode "rock" matches the folder and "beat" the file name, so
               ' only beat_it.wav qualifies; thunder.mp3 has no "beat".
               Q.ctmSearchTextSearchInFileAndFolderName.PerformClick()
               Q.ctmListStartSearch.PerformClick()
           End Sub)
        Assert.Equal({"beat_it.wav"}, Found(Q))
        Ui(Sub() Q.Close())
    End Sub

    <Fact> Public Sub OnlyTheTickedFileTypesAreFoundAndManualSearchWaitsForStart()
        Start()
        Dim Q As frmQuery = NewQuery(MediaFolder())
        Ui(Sub()
               Q.chkMP3.Checked = False
               Q.chkOGG.Checked = False
               Q.ctmSearchTextSearchModeManual.PerformClick()
               Assert.Equal("Manual", Q.tbbSearchMode.Text)
               ' In manual mode typing doesn't run a search, so the list stays empty until Start
               ' search is clicked.
               Q.txtSearch.Text = "t"
           End Sub)
        Assert.Empty(Found(Q))
        Ui(Sub() Q.ctmListStartSearch.PerformClick())
        ' Worked: with MP3 and OGG unticked, "t" matches beat_it, intro and take_five, all wavs,
        ' while thunder.mp3 is left out by its type; "3 file types" counts the types still ticked.
        Assert.Equal({"beat_it.wav", "intro.wav", "take_five.wav"}, Found(Q))
        Ui(Sub()
               Assert.Equal("3 file types", Q.sbpFileTypeCount.Text)
               Q.Close()
           End Sub)
    End Sub

    <Fact> Public Sub DuplicateRemovalKeepsALocationThatHoldsAnothersPathOutsideIt()
        Start()
        Dim Folder As String = MediaFolder()
        ' A copy kept under another folder holds the first folder's whole path, but lies outside it.
        Dim Backup As String = Path.Combine(Path.GetTempPath(), "backup" & Guid.NewGuid().ToString("N")) & Folder
        Directory.CreateDirectory(Backup)
        Dim Q As frmQuery = NewQuery(Folder)
        Ui(Sub()
               ' Duplicate removal is switched on before the second location is added, and both
               ' locations must remain, each listed with a trailing backslash.
               Q.ctmLocationsDuplicateAll.PerformClick()
               Q.fbd1.SelectedPath = Backup
           End Sub)
        AnswerDialog(Sub() Q.ctmLocationsAdd.PerformClick(), Sub(Box) Press(Box, "OK"))
        Ui(Sub()
               Assert.Equal({Folder & "\", Backup & "\"}, Q.lvwLocations.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
               Q.Close()
           End Sub)
    End Sub

    <Fact> Public Sub TheAddModeButtonStepsThroughTheModesAndTheFindsGoWhereItSays()
        Start()
        Dim P As frmPlaylist = FeedNoPlayer(OpenWindow(Main.mnuWindowNewPlaylist, Playlist))
        Dim Q As frmQuery = NewQuery(MediaFolder())
        ' The playlist entries of the Add to menu start at index 2, so P's entry is 2 plus P's
        ' index in the Playlist array.
        Dim ToPlaylist As MenuItem = Ui(Function() Q.ctmListAddTo.MenuItems(2 + Array.IndexOf(Playlist, P)))
        Ui(Sub()
               Q.txtSearch.Text = "intro"
               ListViewControl.SelectAll(Q.lvwList)
               ' intro goes in under the default Bottom mode; one click on the mode button moves
               ' to Top, so take_five lands above it and the Playlist reads take_five, intro.
               ToPlaylist.PerformClick()
               Assert.Equal("Bottom", Q.tbbAddMode.Text)
               ClickButton(Q.tbbAddMode)
               Assert.Equal("Top", Q.tbbAddMode.Text)
               Assert.True(Q.ctmListAddModeTop.Checked)
               Q.txtSearch.Text = "take"
               ListViewControl.SelectAll(Q.lvwList)
               ToPlaylist.PerformClick()
           End Sub)
        Wait(1.5)
        Ui(Sub()
               Assert.Equal({"take_five.wav", "intro.wav"}, P.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) Path.GetFileName(I.SubItems(1).Text)))
               ' Random is followed by Bottom again.
               For Each Mode In {"Before", "After", "Random", "Bottom"}
                   ClickButton(Q.tbbAddMode)
                   Assert.Equal(Mode, Q.tbbAddMode.Text)
               Next
               Q.Close()
               P.Close()
           End Sub)
    End Sub

    <Fact> Public Sub FindsSentToASamplePlayerFillItsBlankCells()
        Start()
        Dim S As Form = OpenWindow(Main.mnuWindowNewSamplePlayer, SamplePlayer)
        Dim Q As frmQuery = NewQuery(MediaFolder())
        Ui(Sub()
               Q.txtSearch.Text = "take"
               ListViewControl.SelectAll(Q.lvwList)
               ' Same offset of 2 as the Playlist menu, counted here against the SamplePlayer
               ' array.
               Q.ctmListAddToSamplePlayer.MenuItems(2 + Array.IndexOf(SamplePlayer, S)).PerformClick()
           End Sub)
        Wait(1.5)
        Ui(Sub()
               Dim Bank As Integer = SamplePlayerData(Array.IndexOf(SamplePlayer, S), 6)
               ' SampleFile is read as a flat sequence of 200 entries per bank, so
               ' Skip(Bank*200).Take(200) is the current bank; bank 2, for example, covers entries
               ' 400 to 599.
               Assert.Contains(SampleFile.Cast(Of String).Skip(Bank * 200).Take(200), Function(F) F IsNot Nothing AndAlso Path.GetFileName(F) = "take_five.wav")
               Q.Close()
               S.Close()
           End Sub)
    End Sub

    <Fact> Public Sub RenameMovesTheFileAndRenamesItInTheDatabaseAndThePlaylists()
        Start()
        Dim Folder As String = MediaFolder()
        Dim P As frmPlaylist = FeedNoPlayer(OpenWindow(Main.mnuWindowNewPlaylist, Playlist))
        Dim Q As frmQuery = NewQuery(Folder)
        Dim OldName As String = Ui(Function()
                                       Q.txtSearch.Text = "intro"
                                       ListViewControl.SelectAll(Q.lvwList)
                                       Q.ctmListAddTo.MenuItems(2 + Array.IndexOf(Playlist, P)).PerformClick()
                                       Return Q.lvwList.Items(0).SubItems(1).Text
                                   End Function)
        Dim Until As Date = Now.AddSeconds(10)
        ' The add to the Playlist completes later, so this polls every half second, for up to ten
        ' seconds, until a row appears.
        Do While Now < Until And Ui(Function() P.lvwList.Items.Count) = 0
            Wait(0.5)
        Loop
        ' The new name is typed into the rename box.
        AnswerDialog(Sub() Q.ctmListRenameFile.PerformClick(),
                     Sub(Box)
                         ' Single expects exactly one TextBox in the rename box and throws
                         ' otherwise.
                         Box.Controls.OfType(Of TextBox).Single().Text = "opening"
                         Press(Box, "OK")
                     End Sub)
        Until = Now.AddSeconds(10)
        ' Waits up to ten seconds until the Playlist's row no longer shows OldName.
        Do While Now < Until And Ui(Function() P.lvwList.Items(0).SubItems(1).Text = OldName)
            Wait(0.5)
        Loop
        Ui(Sub()
               Dim NewName As String = Q.lvwList.Items(0).SubItems(1).Text
               Assert.Equal("opening", Q.lvwList.Items(0).Text)
               ' The extension is kept: typing "opening" turns intro.wav into opening.wav in the
               ' same folder.
               Assert.True(File.Exists(Path.Combine(Folder, "opening.wav")))
               Assert.False(File.Exists(Path.Combine(Folder, "intro.wav")))
               ' Find gives a nonnegative result for a known path and a negative one otherwise, so
               ' the record now sits under the new name only.
               Assert.True(DataBase.Find(NewName) >= 0)
               Assert.True(DataBase.Find(OldName) < 0)
               Assert.Equal(NewName, P.lvwList.Items(0).SubItems(1).Text)
               Q.Close()
               P.Close()
           End Sub)
    End Sub

    <Fact> Public Sub AFileRenamedElsewhereIsRenamedInTheListAndTheSearchMemory()
        Start()
        Dim Q As frmQuery = NewQuery(MediaFolder())
        Ui(Sub()
               ' Once "take" lists take_five.wav, a FILERENAMED command carries the old path, "|",
               ' then the same path with "five" replaced by "six".
               Q.txtSearch.Text = "take"
               ' A Playlist's rename tells every Query.
               Command.SendToAll("query", "FILERENAMED", Q.lvwList.Items(0).SubItems(1).Text & "|" & Q.lvwList.Items(0).SubItems(1).Text.Replace("five", "six"), -1)
           End Sub)
        Wait(1)
        Ui(Sub()
               ' The first column shows the name without its extension.
               Assert.Equal("take_six", Q.lvwList.Items(0).Text)
               ' The search from memory finds it under its new name.
               Q.txtSearch.Text = "six"
           End Sub)
        ' No take_six.wav exists on disk, so this find comes from the Query's own record of the
        ' rename.
        Assert.Equal({"take_six.wav"}, Found(Q))
        Ui(Sub() Q.Close())
    End Sub

    <Fact> Public Sub AQueryOpenAtTheEndIsShownWithItsSettingsAtTheNextStart()
        Start()
        Dim Folder As String = MediaFolder()
        Dim Q As frmQuery = NewQuery(Folder)
        Ui(Sub()
               Q.txtSearch.Text = "beat"
               Q.ctmToolAddAfter.PerformClick()
               Q.ctmToolSearchInFolderNameOnly.PerformClick()
               Q.chkWAV.Checked = False
               ' Quit saves the settings; the next start reads them and shows the Queries left open.
               Config.Save()
               ' Save, CloseAll, SetDefaults, Load and OpenWindows run in the order of a quit and
               ' the next start without leaving the process; Q is shown again with the loaded
               ' settings.
               Window.CloseAll()
               Config.SetDefaults()
               Config.Load()
               Window.OpenWindows()
               Assert.True(Q.Visible)
               Assert.Equal("beat", Q.txtSearch.Text)
               Assert.Equal("After", Q.tbbAddMode.Text)
               Assert.Equal("Folder", Q.tbbSearchIn.Text)
               Assert.False(Q.chkWAV.Checked)
               ' Only the last folder name is compared, after the trailing backslash the location
               ' is listed with has been trimmed.
               Assert.Equal(Path.GetFileName(Folder), Path.GetFileName(Q.lvwLocations.Items.Cast(Of ListViewItem).Single().Text.TrimEnd("\"c)))
               Q.Close()
           End Sub)
    End Sub

End Class
