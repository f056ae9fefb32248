''' <summary>
''' Drives a Playlist window through its menus, file dialogs and commands, then checks the rows,
''' saved files, row colours and info messages that result. Each test hands its body to
''' WithPlaylist, which prepares Playlist 1 and restores its settings afterwards. Test media comes
''' from Media, which writes small WAV files into one temp folder shared by the whole run. Files
''' reach the list through Command.Send in AddIn, and AddIn, ClickAndAnswer and NextFor each end
''' with Settle, which polls until every Playlist and Player queue is empty so that later reads see
''' finished work. Results are read back with Rows, Colours and Said.
''' </summary>
Public Class PlaylistTests

    ''' <summary>
    ''' Created on the first call to Media and reused by every later call in the run, so all test
    ''' files share one directory.
    ''' </summary>
    Private Shared Folder As String

    ''' <summary>A short WAV file of the given name in a temp folder of this run.</summary>
    Friend Shared Function Media(ByVal Name As String) As String
        ' The GUID in the folder name keeps runs from sharing or overwriting each other's files.
        If Folder Is Nothing Then
            Folder = Path.Combine(Path.GetTempPath(), "ldjp-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Folder)
        End If
        Dim F As String = Path.Combine(Folder, Name & ".wav")
        ' A name already written in this run is returned as it is, so calling Media("alpha") in
        ' several tests gives the same path.
        If File.Exists(F) Then Return F
        ' At 8000 samples a second for 3 seconds, the data holds 24000 samples of 2 bytes each,
        ' which is 48000 bytes.
        Const Rate As Integer = 8000, Seconds As Integer = 3
        Using W As New BinaryWriter(File.Create(F))
            ' This is a standard RIFF/WAVE header. The RIFF size is 36 header bytes plus the data,
            ' so 36 + 48000 = 48036.
            W.Write("RIFF".ToCharArray()) : W.Write(36 + Rate * Seconds * 2) : W.Write("WAVEfmt ".ToCharArray())
            ' The fmt chunk is 16 bytes long and describes PCM (format 1) with 1 channel at 8000
            ' Hz. The byte rate is 8000 * 2 = 16000.
            W.Write(16) : W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(Rate) : W.Write(Rate * 2)
            ' A block align of 2 and 16 bits per sample match the mono 16-bit samples, followed by
            ' the data chunk size of 48000.
            W.Write(CShort(2)) : W.Write(CShort(16)) : W.Write("data".ToCharArray()) : W.Write(Rate * Seconds * 2)
            For I As Integer = 0 To Rate * Seconds - 1
                ' The wave advances 0.1 radian per sample, which is about 127 Hz at this rate. An
                ' amplitude of 8000 stays well inside the Int16 range.
                W.Write(CShort(Math.Sin(I / 10.0) * 8000))
            Next
        End Using
        Return F
    End Function

    ''' <summary>
    ''' Runs a test on Playlist 1 (opened from the Window menu if it isn't open), emptied, with no
    ''' Player fed by it and the Info messages emptied; its settings and the Players' links are put
    ''' back afterwards.
    ''' </summary>
    Friend Shared Sub WithPlaylist(ByVal Test As Action(Of frmPlaylist))
        ' Start is called before anything touches the main window or the playlist arrays.
        Start()
        Dim P As frmPlaylist = Ui(Function()
                                      ' Playlist(0) is read only after the menu click, so a
                                      ' Playlist that was opened just now is the one returned.
                                      If Not Window.IsPlaylistOpen(0) Then Main.mnuWindowNewPlaylist.PerformClick()
                                      Return DirectCast(Playlist(0), frmPlaylist)
                                  End Function)
        ' Players link themselves to a Playlist just opened; that is let happen first.
        Settle()
        ' One slot for each column of Playlist 1's row in PlaylistData, so the whole row can be
        ' copied back in the Finally block.
        Dim Saved(PlaylistData.GetUpperBound(1)) As Object
        Dim Linked As New List(Of Integer)
        Ui(Sub()
               For I = 0 To Saved.Length - 1
                   Saved(I) = PlaylistData(0, I)
               Next
               For I = 0 To Player.GetUpperBound(0)
                   ' Each Player whose entry 34 is 0 is recorded and set to -1. Only those
                   ' recorded Players are set back to 0 afterwards, so entries that held other
                   ' values are left alone.
                   If PlayerData(I, 34) = 0 Then Linked.Add(I) : PlayerData(I, 34) = -1
               Next
               P.lvwList.Items.Clear()
               ' All three stores that Said searches, except the archive list, are emptied, so
               ' messages from earlier tests can't satisfy its checks.
               InfoMessages.Clear() : InfoMessagesHelpTopicID.Clear() : CurrentInfoMessage = ""
           End Sub)
        Try
            Test(P)
        Finally
            Ui(Sub()
                   P.lvwList.Items.Clear()
                   For I = 0 To Saved.Length - 1
                       PlaylistData(0, I) = Saved(I)
                   Next
                   For Each I In Linked
                       PlayerData(I, 34) = 0
                   Next
               End Sub)
        End Try
    End Sub

    ''' <summary>Adds files the way a Query or the History reporter sends them, and waits for them.</summary>
    Friend Shared Sub Add(ByVal ParamArray Files() As String)
        AddIn(0, Files)
    End Sub

    Private Shared Sub AddIn(ByVal AddMode As Integer, ByVal ParamArray Files() As String)
        ' The files are joined with "*", and a trailing "*" ends the last one, so {a, b} becomes
        ' "a*b*". The mode travels after the "|" in the command, and the final 0 goes with
        ' Playlist 1.
        Ui(Sub() Command.Send("playlist", "ADDTOPLAYLIST|" & AddMode, String.Join("*", Files) & "*", 0))
        ' Without this wait, the command could still be queued when the caller reads the rows.
        Settle()
    End Sub

    ''' <summary>
    ''' Waits, 20 seconds at most, until the Playlists' and Players' queues are empty and the UI
    ''' thread has done its work.
    ''' </summary>
    Friend Shared Sub Settle()
        Dim Until As Date = Now.AddSeconds(20)
        Do
            Wait(0.3)
            ' The deadline is checked on each pass before the queues are polled again. If the
            ' queues are still busy 20 seconds after the call, the test fails with this message.
            Assert.True(Now < Until, "Commands are still waiting in a Playlist's or Player's queue")
        Loop While Ui(Function() Enumerable.Range(0, 10).Any(Function(I) PlaylistQueue(I).Count > 0 Or PlayerQueue(I).Count > 0))
        ' A last pause after the queues empty leaves time for work that was taken off a queue but
        ' may not have finished.
        Wait(0.3)
    End Sub

    Friend Shared Function Rows(ByVal P As frmPlaylist) As String()
        ' Column 1 of each row holds the full path of the file, which is what the tests compare
        ' with Media's paths.
        Return Ui(Function() P.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text).ToArray())
    End Function

    ''' <summary>
    ''' Used to check how a mode change has marked the rows, for example blue for duplicates.
    ''' </summary>
    Friend Shared Function Colours(ByVal P As frmPlaylist) As Drawing.Color()
        Return Ui(Function() P.lvwList.Items.Cast(Of ListViewItem).Select(Function(I) I.ForeColor).ToArray())
    End Function

    Friend Shared Function Said(ByVal Message As String) As Boolean
        ' A message counts as said if it is still waiting, is the current one, or is in the
        ' archive list. The text must match exactly.
        Return Ui(Function() InfoMessages.Contains(Message) Or CurrentInfoMessage = Message Or
                      InfoArchive.Items.Cast(Of ListViewItem).Any(Function(I) I.Text = Message))
    End Function

    ''' <summary>
    ''' Clicks a menu item that opens a file dialog, and answers Mono's dialog as a user does: the
    ''' name typed in its File name box, then Open or Save.
    ''' </summary>
    Friend Shared Sub ClickAndAnswer(ByVal Item As MenuItem, ByVal Dialog As FileDialog, ByVal FileName As String)
        ' Looks up private instance fields of the dialog object by name, the way Mono's FileDialog
        ' stores them.
        Dim Field = Function(Name As String) GetType(FileDialog).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
        ' The dialog's Form is fetched before the click, so the loop below can watch it become
        ' visible.
        Dim Form As Form = GetType(CommonDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
        ' The click is posted with BeginInvoke rather than run directly, because showing the
        ' dialog blocks until it is answered.
        Main.BeginInvoke(New Action(Sub() Item.PerformClick()))
        Dim Until As Date = Now.AddSeconds(20)
        ' Polls every 0.2 until the dialog's form shows, failing after 20 seconds with the
        ' dialog's title in the message.
        Do Until Ui(Function() Form.Visible)
            Assert.True(Now < Until, Dialog.Title & " didn't open")
            Wait(0.2)
        Loop
        Ui(Sub()
               ' Typing into the File name box and then pressing the Open/Save button takes the
               ' same path a user's answer would.
               DirectCast(Field("fileNameComboBox"), ComboBox).Text = FileName
               DirectCast(Field("openSaveButton"), Button).PerformClick()
           End Sub)
        Settle()
    End Sub

    Private Shared Sub Save(ByVal P As frmPlaylist, ByVal FileName As String)
        ' Save as puts the chosen name in the Playlist's file name slot, then saves.
        Ui(Sub()
               ' Setting the slot directly skips the Save dialog. A name whose type can't be
               ' written is refused, as the PLS test shows.
               PlaylistData(0, PlayListArrayPosition.SavedFilename) = FileName
               P.ctmListSave.PerformClick()
           End Sub)
    End Sub

    Private Shared Sub Clear(ByVal P As frmPlaylist)
        Ui(Sub()
               ' This slot is cleared before the click, and the tests expect the list to be empty
               ' right after the click without answering anything.
               PlaylistData(0, PlayListArrayPosition.ConfirmClearList) = 0
               P.ctmListClear.PerformClick()
           End Sub)
    End Sub

    <Fact> Public Sub FilesAddedAreSavedAsM3UClearedAndLoadedBack()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo"), C = Media("charlie")
                         Add(A, B, C)
                         Assert.Equal({A, B, C}, Rows(P))
                         ' The status panel reads "0 / 3" once three rows have been added.
                         Assert.Equal("0 / 3", Ui(Function() P.sbpItems.Text))
                         ' A file without an extension isn't taken.
                         Dim Readme = Path.Combine(Path.GetDirectoryName(A), "readme")
                         File.WriteAllText(Readme, "")
                         Add(Readme)
                         Assert.Equal({A, B, C}, Rows(P))

                         Dim M3U = Path.Combine(Path.GetDirectoryName(A), "set.m3u")
                         ClickAndAnswer(P.ctmListSaveAs, P.sfd1, M3U)
                         ' The saved M3U holds an #EXTM3U header line followed by one full path
                         ' per row, in row order.
                         Assert.Equal({"#EXTM3U", A, B, C}, File.ReadAllLines(M3U))
                         Clear(P)
                         Assert.Empty(Rows(P))

                         ClickAndAnswer(P.ctmListLoad, P.ofd1, M3U)
                         Assert.Equal({A, B, C}, Rows(P))
                         ' The message names only the file name, not its folder.
                         Assert.True(Said("3 items added to Playlist from file 'set.m3u'"))
                     End Sub)
    End Sub

    <Fact> Public Sub EachAddModePutsTheFilesInTheirOrder()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo"), C = Media("charlie"), D = Media("delta")
                         ' Remove mode 2 is chosen so the repeated files added below are kept as
                         ' duplicates.
                         Ui(Sub() P.cmbRemoveMode.SelectedIndex = 2)
                         AddIn(1, C, D)
                         ' Mode 1 puts the files at the top in the order given, so adding C, D and
                         ' then A, B gives A, B, C, D.
                         AddIn(1, A, B)
                         Assert.Equal({A, B, C, D}, Rows(P))
                         ' Before the first and after the last selected row.
                         Ui(Sub() P.lvwList.Items(1).Selected = True)
                         AddIn(2, D, C)
                         ' Mode 2 inserts D, C before the selected B at row 1. B is now at row 3
                         ' and stays selected.
                         Assert.Equal({A, D, C, B, C, D}, Rows(P))
                         AddIn(3, A, B)
                         ' Mode 3 inserts A, B after the selected B, which is now at row 3, giving
                         ' A D C B A B C D.
                         Assert.Equal({A, D, C, B, A, B, C, D}, Rows(P))
                     End Sub)
    End Sub

    <Fact> Public Sub PlsIsWrittenNumberedAndReadBackInOrder()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo")
                         Add(B, A)
                         Dim PLS = Path.Combine(Path.GetDirectoryName(A), "set.pls")
                         Save(P, PLS)
                         ' Entries are numbered from 1 in row order, and the entry count and
                         ' version come after them.
                         Assert.Equal({"[playlist]", "File1=" & B, "File2=" & A, "NumberOfEntries=2", "Version=2"}, File.ReadAllLines(PLS))
                         ' A type it can't write is refused, and the next Save asks for a name again.
                         Save(P, Path.Combine(Path.GetDirectoryName(A), "set.xyz"))
                         Assert.True(Said("The error message was File type not supported"))
                         ' After the refusal, the file name slot is empty, so the next Save would
                         ' ask for a name.
                         Assert.Equal("", Ui(Function() PlaylistData(0, PlayListArrayPosition.SavedFilename)))
                         Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(A), "set.xyz")))
                         Clear(P)
                         ClickAndAnswer(P.ctmListLoad, P.ofd1, PLS)
                         Assert.Equal({B, A}, Rows(P))
                     End Sub)
    End Sub

    <Fact> Public Sub PlaylistFilesFromOtherProgramsLoadOnlyTheirMedia()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo"), C = Media("charlie")
                         Dim Dir = Path.GetDirectoryName(A)
                         Dim M3U = Path.Combine(Dir, "other.m3u")
                         ' #EXTINF lines carry only a duration and a title. The list gets just the
                         ' path lines, A and C.
                         File.WriteAllLines(M3U, {"#EXTM3U", "#EXTINF:3,Alpha", A, "#EXTINF:3,Charlie", C})
                         Dim PLS = Path.Combine(Dir, "other.pls")
                         ' Title and Length keys are skipped. The FileN entries give B, A in
                         ' number order.
                         File.WriteAllLines(PLS, {"[playlist]", "File1=" & B, "Title1=Bravo", "Length1=3", "File2=" & A, "Title2=Alpha", "Length2=3", "NumberOfEntries=2", "Version=2"})

                         ClickAndAnswer(P.ctmListLoad, P.ofd1, M3U)
                         Assert.Equal({A, C}, Rows(P))
                         ' A loaded list is added after the rows already there.
                         ClickAndAnswer(P.ctmListLoad, P.ofd1, PLS)
                         Assert.Equal({A, C, B, A}, Rows(P))
                     End Sub)
    End Sub

    <Fact> Public Sub DuplicateAndMissingMediaAreMarkedOrRemovedByTheirModes()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo")
                         Dim Gone = Path.Combine(Path.GetDirectoryName(A), "gone.wav")
                         ' Gone starts as a real copy, so it can be added, and is deleted
                         ' afterwards to become missing media.
                         File.Copy(A, Gone, True)
                         Ui(Sub()
                                ' Index 0 of both modes keeps duplicates and missing files in the
                                ' list, which is why the second A is added.
                                P.cmbRemoveMode.SelectedIndex = 0
                                P.cmbMissingMediaMode.SelectedIndex = 0
                            End Sub)
                         Add(A, B, Gone, A)
                         File.Delete(Gone)
                         ' A file that isn't there is not added at all.
                         Add(Gone)
                         ' The four rows are A, B, Gone and the second A. The second Add(Gone)
                         ' added nothing.
                         Assert.Equal(4, Rows(P).Length)
                         ' Any change of a mode marks the list again: duplicates blue, missing media red.
                         Ui(Sub() P.cmbMissingMediaMode.SelectedIndex = 2)
                         ' With missing mode 2, Gone keeps the normal text colour. Only the two
                         ' copies of A, rows 0 and 3, are blue.
                         Assert.Equal({Drawing.Color.Blue, Drawing.SystemColors.WindowText, Drawing.SystemColors.WindowText, Drawing.Color.Blue}, Colours(P))
                         Ui(Sub() P.cmbMissingMediaMode.SelectedIndex = 0)
                         ' Back on missing mode 0, Gone at row 2 turns red.
                         Assert.Equal({Drawing.Color.Blue, Drawing.SystemColors.WindowText, Drawing.Color.Red, Drawing.Color.Blue}, Colours(P))

                         ' Removal keeps the first copy of a duplicate and drops the missing file.
                         Ui(Sub() P.cmbRemoveMode.SelectedIndex = 1)
                         ' Remove mode 1 drops the second A at row 3, leaving the first copy at
                         ' row 0.
                         Assert.Equal({A, B, Gone}, Rows(P))
                         Assert.True(Said("1 duplicate item removed from Playlist 1"))
                         Ui(Sub() P.cmbMissingMediaMode.SelectedIndex = 1)
                         Assert.Equal({A, B}, Rows(P))
                         Assert.True(Said("1 missing item removed from Playlist 1"))
                     End Sub)
    End Sub

    <Fact> Public Sub AColumnClickSortsAndTheNextClickReversesTheOrder()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo"), C = Media("charlie")
                         Add(B, C, A)
                         ' OnColumnClick is protected on ListView, so it is called through
                         ' reflection to raise the same event a header click raises.
                         Dim ClickColumn = Sub(Column As Integer) Ui(Sub() GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(P.lvwList, {New ColumnClickEventArgs(Column)}))
                         ClickColumn(1)
                         Dim First = Rows(P)
                         ClickColumn(1)
                         Dim Second = Rows(P)
                         ' Either direction is accepted for the first sort. Only the reversal on
                         ' the next click is fixed.
                         Assert.True(First.SequenceEqual({A, B, C}) Or First.SequenceEqual({C, B, A}))
                         Assert.Equal(First.Reverse(), Second)
                         ' The order flips on a click of another column too.
                         ClickColumn(0)
                         ' With these rows, sorting on column 0 must come out in the same order as
                         ' First, and the assertion depends on that.
                         Assert.Equal(First, Rows(P))
                     End Sub)
    End Sub

    <Fact> Public Sub MoveRemoveAndShuffleActOnTheSelectedRows()
        WithPlaylist(Sub(P)
                         Dim F = {"alpha", "bravo", "charlie", "delta", "echo", "foxtrot"}.Select(Function(N) Media(N)).ToArray()
                         Add(F)
                         Dim SelectRows = Sub(Indexes As Integer()) Ui(Sub()
                                                                           For I = 0 To P.lvwList.Items.Count - 1
                                                                               P.lvwList.Items(I).Selected = Indexes.Contains(I)
                                                                           Next
                                                                       End Sub)
                         SelectRows({1, 3})
                         Ui(Sub() P.ctmListMoveTop.PerformClick())
                         ' The selected rows 1 and 3 move to the top together, keeping their
                         ' relative order.
                         Assert.Equal({F(1), F(3), F(0), F(2), F(4), F(5)}, Rows(P))
                         SelectRows({0})
                         Ui(Sub() P.ctmListMoveBottom.PerformClick())
                         ' F(1), now at row 0, goes to the bottom.
                         Assert.Equal({F(3), F(0), F(2), F(4), F(5), F(1)}, Rows(P))
                         SelectRows({2})
                         Ui(Sub() P.ctmListMoveUp.PerformClick())
                         Ui(Sub() P.ctmListMoveDown.PerformClick())
                         Ui(Sub() P.ctmListMoveDown.PerformClick())
                         ' F(2) at row 2 goes up to row 1 and then down twice to row 3. The
                         ' selection follows the row each time, so the result is 3 0 4 2 5 1.
                         Assert.Equal({F(3), F(0), F(4), F(2), F(5), F(1)}, Rows(P))
                         ' Rows selected at the top or the bottom keep their order.
                         SelectRows({0, 1})
                         Ui(Sub() P.ctmListMoveUp.PerformClick())
                         SelectRows({4, 5})
                         Ui(Sub() P.ctmListMoveDown.PerformClick())
                         ' The order is unchanged, because rows already at the edge don't move.
                         Assert.Equal({F(3), F(0), F(4), F(2), F(5), F(1)}, Rows(P))

                         ' Shuffling the selected rows leaves the others where they are.
                         SelectRows({0, 2, 4, 5})
                         Dim Before = Rows(P)
                         Ui(Sub() P.ctmListShuffleSelected.PerformClick())
                         Dim After = Rows(P)
                         ' Rows 1 and 3 were not selected, so they must hold the same files after
                         ' the shuffle.
                         Assert.Equal({Before(1), Before(3)}, {After(1), After(3)})
                         ' Sorting both lists shows that the shuffle moved rows without adding or
                         ' losing any.
                         Assert.Equal(Before.OrderBy(Function(S) S), After.OrderBy(Function(S) S))

                         SelectRows({1, 3})
                         Ui(Sub() P.ctmListRemove.PerformClick())
                         ' Removing rows 1 and 3 leaves the four rows that were not selected, and
                         ' the status drops to "0 / 4".
                         Assert.Equal({After(0), After(2), After(4), After(5)}, Rows(P))
                         Assert.Equal("0 / 4", Ui(Function() P.sbpItems.Text))
                     End Sub)
    End Sub

    ''' <summary>Plays the linked Player's part: it empties itself and asks the Playlist for the next file.</summary>
    Private Shared Function NextFor(ByVal PlayerID As Integer) As String
        Ui(Sub()
               ' Closing the media first leaves the Player empty, so the file it reads back
               ' afterwards is the one the Playlist sent.
               DirectCast(Player(PlayerID), frmPlayer).CloseMedia()
               Command.Send("player", "PLAYLISTNOTEMPTY", "", PlayerID)
           End Sub)
        Settle()
        ' Entry 14 of the Player's PlayerData row is read as the file it was given.
        Return Ui(Function() CStr(PlayerData(PlayerID, 14)))
    End Function

    <Fact> Public Sub EachAdvanceStyleFeedsTheLinkedPlayerItsItem()
        WithPlaylist(Sub(P)
                         Dim A = Media("alpha"), B = Media("bravo"), C = Media("charlie")
                         ' Player 0 is used, opened from the Window menu if it isn't open yet.
                         Dim Id As Integer = Ui(Function()
                                                    If Not Window.IsPlayerOpen(0) Then Main.mnuWindowNewPlayer.PerformClick()
                                                    Return 0
                                                End Function)
                         Dim Style = Sub(Item As MenuItem) Ui(Sub() Item.PerformClick())
                         ' WithPlaylist set every such entry to -1, so only this Player has 0
                         ' here. The Finally block sets it back to -1 before WithPlaylist restores
                         ' its own list.
                         Ui(Sub() PlayerData(Id, 34) = 0)
                         Try
                             Style(P.ctmAdvanceStyleTop)
                             Add(A, B, C)
                             ' The Top style hands over the first row and leaves the list as it
                             ' was.
                             Assert.Equal(A, NextFor(Id))
                             Assert.Equal({A, B, C}, Rows(P))
                             Style(P.ctmAdvanceStyleBottomRemove)
                             ' BottomRemove hands over the last row, C, and removes it from the
                             ' list.
                             Assert.Equal(C, NextFor(Id))
                             Assert.Equal({A, B}, Rows(P))
                             Style(P.ctmAdvanceStyleSelectedRemove)
                             Ui(Sub() P.lvwList.Items(1).Selected = True)
                             ' SelectedRemove hands over the selected row 1, which is B.
                             Assert.Equal(B, NextFor(Id))
                             Assert.Equal({A}, Rows(P))
                             Style(P.ctmAdvanceStyleTopRemove)
                             Assert.Equal(A, NextFor(Id))
                             Assert.Empty(Rows(P))
                             ' The toolbar button text shows the style chosen last.
                             Assert.StartsWith("Top / remove", Ui(Function() P.tbbAdvanceStyle.Text))

                             ' Adding to an empty Playlist feeds an empty linked Player at once.
                             Ui(Sub() DirectCast(Player(Id), frmPlayer).CloseMedia())
                             ' The style is still TopRemove, so B is sent at once and removed,
                             ' leaving only C.
                             Add(B, C)
                             Assert.Equal(B, Ui(Function() CStr(PlayerData(Id, 14))))
                             Assert.Equal({C}, Rows(P))
                         Finally
                             Ui(Sub()
                                    DirectCast(Player(Id), frmPlayer).CloseMedia()
                                    PlayerData(Id, 34) = -1
                                End Sub)
                         End Try
                     End Sub)
    End Sub

End Class
