Imports System.Reflection

''' <summary>
''' What the Player, Media information and Control tests do as a user does: open a Player, make short
''' audio files, click tool bar buttons and drop files. The tests inherit it, so its names come first.
''' </summary>
Public Class PlayerUse

    ''' <summary>A silent 16-bit mono WAV file of the given length in a temp folder.</summary>
    Public Shared Function Wav(ByVal Name As String, ByVal Seconds As Double) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ldjp-player-tests")
        Directory.CreateDirectory(Folder)
        Dim FileName As String = Path.Combine(Folder, Name & ".wav")
        Dim Data As Integer = CInt(8000 * Seconds) * 2
        Using W As New BinaryWriter(File.Create(FileName))
            W.Write("RIFF".ToCharArray()) : W.Write(36 + Data) : W.Write("WAVEfmt ".ToCharArray())
            W.Write(16) : W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(8000) : W.Write(16000)
            W.Write(CShort(2)) : W.Write(CShort(16)) : W.Write("data".ToCharArray()) : W.Write(Data)
            W.Write(New Byte(Data - 1) {})
        End Using
        Return FileName
    End Function

    ''' <summary>
    ''' The first open Player (opened from the Window menu when none is), on its own: no Playlist or
    ''' Mixer; called on the UI thread.
    ''' </summary>
    Public Shared Function OpenPlayer() As frmPlayer
        If Window.CountPlayers() = 0 Then Main.mnuWindowNewPlayer.PerformClick()
        For I As Integer = 0 To Player.GetUpperBound(0)
            If Window.IsPlayerOpen(I) Then
                Dim P As frmPlayer = Player(I)
                P.ctmToolPlaylistNone.PerformClick()
                P.ctmToolMixerNone.PerformClick()
                Return P
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>A click on a tool bar button: a toggle button changes state first, as with the mouse.</summary>
    Public Shared Sub Click(ByVal Bar As ToolBar, ByVal Button As ToolBarButton)
        If Button.Style = ToolBarButtonStyle.ToggleButton Then Button.Pushed = Not Button.Pushed
        Raise(Bar, "OnButtonClick", New ToolBarButtonClickEventArgs(Button))
    End Sub

    ''' <summary>
    ''' Drops on a control what a drag from a Playlist or Query carries (the text "query|0|file|")
    ''' or, from the file manager, files.
    ''' </summary>
    Public Shared Sub Drop(ByVal Target As Control, ByVal Data As DataObject)
        Raise(Target, "OnDragDrop", New DragEventArgs(Data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>
    ''' The first open Playlist (opened from the Window menu when none is), emptied through its
    ''' Remove menu; called on the UI thread.
    ''' </summary>
    Public Shared Function EmptyPlaylist() As Integer
        If Window.CountPlaylists() = 0 Then Main.mnuWindowNewPlaylist.PerformClick()
        Dim L As frmPlaylist = Playlist(Window.GetNextOpenPlaylist(-1, False, -1, False))
        For Each Item As ListViewItem In L.lvwList.Items
            Item.Selected = True
        Next
        L.ctmListRemove.PerformClick()
        Return Array.IndexOf(Playlist, L)
    End Function

    ''' <summary>
    ''' Takes the Players fed by Playlist L off it (an empty one left linked by another test would
    ''' take its media first) and returns them, to be linked again afterwards; on the UI thread.
    ''' </summary>
    Public Shared Function Unlink(ByVal L As Integer) As Integer()
        Dim Fed As Integer() = Enumerable.Range(0, Player.Length).Where(Function(I) PlayerData(I, 34) = L).ToArray()
        For Each I In Fed
            PlayerData(I, 34) = -1
        Next
        Return Fed
    End Function

    ''' <summary>Takes Player P off its Playlist and links the Players Unlink took off L to it again; on the UI thread.</summary>
    Public Shared Sub Relink(ByVal P As frmPlayer, ByVal Fed As Integer(), ByVal L As Integer)
        P.ctmToolPlaylistNone.PerformClick()
        For Each I In Fed
            PlayerData(I, 34) = L
        Next
    End Sub

    Public Shared Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, New Object() {Args})
    End Sub

    ''' <summary>Loads a file as a drag from a Query does; empties the Player first.</summary>
    Public Shared Sub LoadByDrop(ByVal P As frmPlayer, ByVal FileName As String)
        Ui(Sub()
               If P.Media1.GetPlayerStatus(0) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then Click(P.tb1, P.tbbPlayPause)
               P.CloseMedia()
               Drop(P.sb1, New DataObject("query|0|" & FileName & "|"))
           End Sub)
        Wait(0.3)
    End Sub

    ''' <summary>True once a message Like the pattern is queued, shown or archived in the main window.</summary>
    Public Shared Function InfoShown(ByVal Pattern As String) As Boolean
        For Each Message As String In InfoMessages.ToArray().Concat({CurrentInfoMessage}).Concat(InfoArchive.Items.Cast(Of ListViewItem).Select(Function(I) I.Text))
            If Message Like Pattern Then Return True
        Next
        Return False
    End Function

End Class

Public Class PlayerTests
    Inherits PlayerUse

    <Fact> Public Sub LoadPlaySeekPauseAndEndRecordThePlay()
        Start()
        Dim F As String = Wav("play-" & Now.Ticks, 3)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, F)
        Ui(Sub()
               Assert.Equal("00:03.000", P.sbpDuration.Text)
               Assert.Equal("Paused", P.sbpStatus.Text)
               Assert.Equal("3000", DataBase.Read(F, "Duration"))
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
        Wait(1)
        Ui(Sub()
               Assert.Equal("Playing", P.sbpStatus.Text)
               Assert.True(P.Media1.GetCurrentPos(0) >= 700)
               Assert.Equal("1", DataBase.Read(F, "Played"))
               Assert.Equal(19, Len(DataBase.Read(F, "LastPlayed")))
               Raise(P.lblTimeLineBack, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, P.lblTimeLineBack.Width \ 2, 1, 0))
               Assert.InRange(P.Media1.GetCurrentPos(0), 1450, 1650)
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
        Wait(0.3)
        Ui(Sub()
               Assert.Equal("Paused", P.sbpStatus.Text)
               Assert.InRange(P.Media1.GetCurrentPos(0), 1450, 1700)
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
        ' Left alone the media plays to its end; not in a Playlist, it goes back to the start, paused.
        Wait(2)
        Ui(Sub()
               Assert.Equal("Paused", P.sbpStatus.Text)
               Assert.Equal("00:00.000", P.sbpTimePosition.Text)
               Assert.Equal(F, PlayerData(Array.IndexOf(Player, P), 14))
           End Sub)
        Dim Played As String() = File.ReadAllLines(Setting(178)).Where(Function(L) L.EndsWith("|" & F)).ToArray()
        Assert.Equal(2, Played.Length)
        Assert.Contains("|" & AdminUser & "|Player|Air|", Played(0))
    End Sub

    <Fact> Public Sub MissingOrNonAudioFilesAreRefusedWithTheProgramsMessage()
        Start()
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        Dim Text As String = Path.Combine(Path.GetTempPath(), "ldjp-not-audio.mp3")
        File.WriteAllText(Text, "not audio")
        For Each F In {Text, Path.Combine(Path.GetTempPath(), "ldjp-missing.wav")}
            LoadByDrop(P, F)
            Ui(Sub()
                   Assert.True(InfoShown(Path.GetFileName(F) & " couldn't be loaded"))
                   Assert.Equal("No media loaded", P.sbpFileName.Text)
                   Assert.Equal("Empty", P.sbpStatus.Text)
               End Sub)
        Next
    End Sub

    <Fact> Public Sub TheLinkedPlaylistFeedsThePlayerAtTheEndOfEachMedia()
        Start()
        Dim Files As String() = {Wav("list1-" & Now.Ticks, 1.5), Wav("list2-" & Now.Ticks, 1.5)}
        Dim L As Integer = Ui(Function() EmptyPlaylist())
        Wait(0.5)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        Dim ID As Integer = Array.IndexOf(Player, P)
        Dim Fed As Integer() = Ui(Function() Unlink(L))
        Ui(Sub()
               P.CloseMedia()
               Command.Send("playlist", "ADDTOPLAYLIST|0", Files(0) & "*" & Files(1) & "*", L)
           End Sub)
        Wait(1)
        Try
            ' Choosing the Playlist in the Source menu loads one of its media into the empty Player.
            Ui(Sub()
                   Dim Items As MenuItem() = {P.ctmToolPlaylist1, P.ctmToolPlaylist2, P.ctmToolPlaylist3, P.ctmToolPlaylist4, P.ctmToolPlaylist5,
                       P.ctmToolPlaylist6, P.ctmToolPlaylist7, P.ctmToolPlaylist8, P.ctmToolPlaylist9, P.ctmToolPlaylist10}
                   Items(L).PerformClick()
               End Sub)
            Wait(1)
            Dim First As String = PlayerData(ID, 14)
            Assert.Contains(First, Files)
            Ui(Sub()
                   Assert.Equal("Playlist " & (L + 1), P.tbbSource.Text)
                   Click(P.tb1, P.tbbPlayPause)
               End Sub)
            ' At its end the Player takes the other one from the Playlist.
            Wait(2.5)
            Ui(Sub()
                   Assert.Equal(Files.Single(Function(F) F <> First), PlayerData(ID, 14))
                   Assert.Equal("Paused", P.sbpStatus.Text)
               End Sub)
        Finally
            Ui(Sub() Relink(P, Fed, L))
        End Try
    End Sub

    <Fact> Public Sub FilesDroppedFromTheFileManagerLoadTheFirstAndSendTheRestToTheLinkedPlaylist()
        Start()
        Dim Files As String() = {Wav("drop1-" & Now.Ticks, 1.5), Wav("drop2-" & Now.Ticks, 1.5)}
        Dim L As Integer = Ui(Function() EmptyPlaylist())
        Wait(0.5)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        Dim List As ListView = CType(Playlist(L), frmPlaylist).lvwList
        Dim Fed As Integer() = Ui(Function() Unlink(L))
        Try
            Ui(Sub()
                   P.CloseMedia()
                   PlayerData(Array.IndexOf(Player, P), 34) = L
                   Drop(P.tb1, New DataObject(DataFormats.FileDrop, Files))
               End Sub)
            Wait(1)
            Ui(Sub()
                   Assert.Equal(Files(0), PlayerData(Array.IndexOf(Player, P), 14))
                   Assert.Contains(Files(1), List.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text))
                   Assert.False(InfoShown("Error: Command.Send*"))
               End Sub)
        Finally
            Ui(Sub() Relink(P, Fed, L))
        End Try
    End Sub

    <Fact> Public Sub APlayingPlayerRefusesEjectCloseAndDropWithTheProgramsMessages()
        Start()
        Dim F As String = Wav("busy-" & Now.Ticks, 3), Other As String = Wav("other-" & Now.Ticks, 2)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        Dim N As String = CStr(Array.IndexOf(Player, P) + 1)
        LoadByDrop(P, F)
        Ui(Sub()
               Click(P.tb1, P.tbbPlayPause)
               Click(P.tb1, P.tbbEject)
               P.Close()
               Drop(P.sb1, New DataObject("query|0|" & Other & "|"))
               Assert.True(InfoShown("The media can't be ejected while it is playing"))
               Assert.True(InfoShown("You can't close a Player while it is playing. Stop the media or use minimise instead"))
               Assert.True(InfoShown("Could not drop media file onto Player " & N & " because it is playing"))
               Assert.True(P.Visible)
               Assert.Equal(F, PlayerData(CInt(N) - 1, 14))
               ' Paused, eject empties it.
               Click(P.tb1, P.tbbPlayPause)
               Click(P.tb1, P.tbbEject)
               Assert.Equal("", PlayerData(CInt(N) - 1, 14))
           End Sub)
    End Sub

    <Fact> Public Sub FadeOutLowersTheVolumeThenClosesTheMediaAndFadeInRaisesIt()
        Start()
        Dim F As String = Wav("fade-" & Now.Ticks, 6)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        Dim ID As Integer = Array.IndexOf(Player, P)
        LoadByDrop(P, F)
        Ui(Sub()
               Click(P.tb1, P.tbbPlayPause)
               Command.Send("player", "FADEOUT", "1", ID)
           End Sub)
        Wait(0.6)
        Ui(Sub() Assert.InRange(P.tbVolume.Value, 1, 80))
        Wait(1)
        Ui(Sub()
               Assert.Equal("No media loaded", P.sbpFileName.Text)
               Command.Send("player", "FADEIN", "1", ID)
           End Sub)
        Wait(0.6)
        Ui(Sub() Assert.InRange(P.tbVolume.Value, 20, 99))
        Wait(1)
        Ui(Sub() Assert.Equal(100, P.tbVolume.Value))
    End Sub

    <Fact> Public Sub FastForwardRewindAndRepeatMoveThePosition()
        Start()
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, Wav("ffrew-" & Now.Ticks, 4))
        Ui(Sub() Click(P.tb1, P.tbbFF))
        Wait(1)
        Assert.InRange(Ui(Function() P.Media1.GetCurrentPos(0)), 1000, 2400)
        ' Rewind releases fast forward and runs back to the start, where it lets go by itself.
        Ui(Sub() Click(P.tb1, P.tbbRewind))
        Wait(1.5)
        Ui(Sub()
               Assert.False(P.tbbFF.Pushed)
               Assert.False(P.tbbRewind.Pushed)
               Assert.Equal(0, P.Media1.GetCurrentPos(0))
           End Sub)
        ' With repeat on, the end goes back to the start and keeps playing.
        LoadByDrop(P, Wav("repeat-" & Now.Ticks, 1.5))
        Ui(Sub()
               Click(P.tb1, P.tbbRepeat)
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
        Wait(2)
        Ui(Sub()
               Assert.Equal("Playing", P.sbpStatus.Text)
               Assert.InRange(P.Media1.GetCurrentPos(0), 300, 1000)
               Click(P.tb1, P.tbbRepeat)
               Click(P.tb1, P.tbbPlayPause)
           End Sub)
    End Sub

    <Fact> Public Sub TempoPitchRateAndVolumeReachTheMediaAndStayWhenTheWindowIsSetUpAgain()
        Start()
        Dim F As String = Wav("tempo-" & Now.Ticks, 4)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, F)
        Try
            Ui(Sub()
                   P.tbTempo.Value = P.tbTempo.Maximum
                   Raise(P.tbTempo, "OnScroll", EventArgs.Empty)
                   P.tbVolume.Value = 40
                   Raise(P.tbVolume, "OnScroll", EventArgs.Empty)
                   Click(P.tb1, P.tbbPlayPause)
               End Sub)
            Wait(1)
            Ui(Sub()
                   ' Tempo factor 32 at the slider's top: 32% of 32, the clock runs 10% fast.
                   Assert.InRange(P.Media1.GetCurrentPos(0), 1080, 1300)
                   Assert.Equal("32%", P.sbpTempo.Text)
                   Assert.Equal("40%", P.sbpVolume.Text)
                   ' Bold on the file name bar sets the window up again from its settings.
                   P.ctmsb1FontBold.PerformClick()
                   Assert.Equal(P.tbTempo.Maximum, P.tbTempo.Value)
                   Assert.Equal(40, P.tbVolume.Value)
               End Sub)
        Finally
            Ui(Sub()
                   P.ctmsb1FontBold.PerformClick()
                   P.ctmTempoZero.PerformClick()
                   P.tbVolume.Value = 100
                   Click(P.tb1, P.tbbPlayPause)
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub TheOutputButtonMovesToTheMonitorOutputAndTheHistorySaysSo()
        Start()
        Dim F As String = Wav("output-" & Now.Ticks, 2)
        Dim P As frmPlayer = Ui(Function() OpenPlayer())
        LoadByDrop(P, F)
        Try
            Ui(Sub()
                   Click(P.tb1, P.tbbOutput)
                   Assert.Equal(Setting(52) & " [2]", P.tbbOutput.Text)
                   Click(P.tb1, P.tbbPlayPause)
                   Click(P.tb1, P.tbbPlayPause)
               End Sub)
            Assert.Contains("|Player|Monitor|", File.ReadAllLines(Setting(178)).Last(Function(L) L.EndsWith("|" & F)))
        Finally
            Ui(Sub() P.ctmToolOutput1.PerformClick())
        End Try
    End Sub

End Class
