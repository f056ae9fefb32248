Option Strict Off
Option Explicit On
Imports System.IO
Imports CrystalDecisions.CrystalReports
Imports DrawFX
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports AudioDjStudio
Partial Module modModule1

Partial Public Class Config
    Public Shared Function Save() As Exception
        ' This function saves the current config to the Config File
        ' It goes through all of the arrays and writes down
        ' values that are not empty to the config file
        ' The config file is written as text, but encrypted.

        Dim Temp As String = ""

        ' The header and version come first and the footer comes last, around the records.
        Temp = Temp & ConfigHeader & vbNewLine
        Temp = Temp & ConfigVersion & vbNewLine

        Dim a, i, j As Integer
        Dim ReturnException As Exception

        ' Sort out the upper bounds, and find which is the max
        a = 0
        ' a is the largest second-dimension bound of all the arrays, so one j loop covers them
        ' all. The j <= bound test on each line keeps smaller arrays in range. For example, with
        ' bounds 90 and 20, j runs 0 to 90 and the second array stops at 20.
        If Setting.GetUpperBound(0) > a Then a = Setting.GetUpperBound(0)
        If PlayerData.GetUpperBound(1) > a Then a = PlayerData.GetUpperBound(1)
        If SamplePlayerData.GetUpperBound(1) > a Then a = SamplePlayerData.GetUpperBound(1)
        If PlaylistData.GetUpperBound(1) > a Then a = PlaylistData.GetUpperBound(1)
        If QueryData.GetUpperBound(1) > a Then a = QueryData.GetUpperBound(1)
        If MixerData.GetUpperBound(1) > a Then a = MixerData.GetUpperBound(1)
        If FilterData.GetUpperBound(1) > a Then a = FilterData.GetUpperBound(1)

        ' Write all values to the Temp string
        For i = 0 To Setting.GetUpperBound(0)
            ' Each record takes five lines: a tag, three indexes and the value. An index of -1
            ' marks an unused dimension. Empty values are not written at all.
            If Len(Setting(i)) > 0 Then
                Temp = Temp & "setting" & vbNewLine
                Temp = Temp & i & vbNewLine
                Temp = Temp & "-1" & vbNewLine ' Second dimention is always -1
                Temp = Temp & "-1" & vbNewLine ' Third dimention is always -1
                Temp = Temp & Setting(i) & vbNewLine
            End If
        Next i
        ' Only rows 0 to 9 of each data array are written.
        For i = 0 To 9
            For j = 0 To a
                ' A row is written only when its marker column is nonzero. That column is 28 for
                ' PlayerData, 5 for PlaylistData and 0 for the others.
                If Not PlayerData(i, 28) = 0 Then If j <= CInt(PlayerData.GetUpperBound(1)) Then If Len(PlayerData(i, j)) > 0 Then Temp = Temp & "playerdata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & PlayerData(i, j) & vbNewLine
                If Not SamplePlayerData(i, 0) = 0 Then If j <= CInt(SamplePlayerData.GetUpperBound(1)) Then If Len(SamplePlayerData(i, j)) > 0 Then Temp = Temp & "sampleplayerdata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & SamplePlayerData(i, j) & vbNewLine
                If Not PlaylistData(i, 5) = 0 Then If j <= CInt(PlaylistData.GetUpperBound(1)) Then If Len(PlaylistData(i, j)) > 0 Then Temp = Temp & "playlistdata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & PlaylistData(i, j) & vbNewLine
                If Not QueryData(i, 0) = 0 Then If j <= CInt(QueryData.GetUpperBound(1)) Then If Len(QueryData(i, j)) > 0 Then Temp = Temp & "querydata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & QueryData(i, j) & vbNewLine
                If Not MixerData(i, 0) = 0 Then If j <= CInt(MixerData.GetUpperBound(1)) Then If Len(MixerData(i, j)) > 0 Then Temp = Temp & "mixerdata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & MixerData(i, j) & vbNewLine
                If Not FilterData(i, 0) = 0 Then If j <= CInt(FilterData.GetUpperBound(1)) Then If Len(FilterData(i, j)) > 0 Then Temp = Temp & "filterdata" & vbNewLine & i & vbNewLine & j & vbNewLine & "-1" & vbNewLine & FilterData(i, j) & vbNewLine
            Next j
        Next i

        Dim h As Integer
        ' SampleName is read with SampleFile's bounds, so it must be at least as large in every
        ' dimension.
        For j = 0 To SampleFile.GetUpperBound(0)
            For i = 0 To SampleFile.GetUpperBound(1)
                For h = 0 To SampleFile.GetUpperBound(2)
                    If Len(SampleFile(j, i, h)) > 0 Then Temp = Temp & "samplefile" & vbNewLine & j & vbNewLine & i & vbNewLine & h & vbNewLine & SampleFile(j, i, h) & vbNewLine
                    If Len(SampleName(j, i, h)) > 0 Then Temp = Temp & "samplename" & vbNewLine & j & vbNewLine & i & vbNewLine & h & vbNewLine & SampleName(j, i, h) & vbNewLine
                Next h
            Next i
        Next j

        ' Width and height are read with SampleBankName's bounds, so they must be at least as
        ' large.
        For i = 0 To SampleBankName.GetUpperBound(0)
            If Len(SampleBankName(i)) > 0 Then Temp = Temp & "samplebankname" & vbNewLine & i & vbNewLine & "-1" & vbNewLine & "-1" & vbNewLine & SampleBankName(i) & vbNewLine
            If Len(SampleBankWidth(i)) > 0 Then Temp = Temp & "samplebankwidth" & vbNewLine & i & vbNewLine & "-1" & vbNewLine & "-1" & vbNewLine & SampleBankWidth(i) & vbNewLine
            If Len(SampleBankHeight(i)) > 0 Then Temp = Temp & "samplebankheight" & vbNewLine & i & vbNewLine & "-1" & vbNewLine & "-1" & vbNewLine & SampleBankHeight(i) & vbNewLine
        Next i

        Temp = Temp & ConfigFooter & vbNewLine

        ' Now save the config file and hide it

        For i = 0 To ConfigFile.GetUpperBound(0)
            ' A hidden file can't be overwritten with FileMode.Create or File.Copy, so every copy
            ' is unhidden first. Errors are ignored because a copy may not exist yet, as on the
            ' first save.
            Try : File.SetAttributes(ConfigFile(i), FileAttributes.Normal) : Catch ex As Exception : End Try
        Next i

        Try
            ' The text is encrypted once, written to the first path, and copied to the others, so
            ' all copies hold the same bytes. If this write fails, no copy is touched and each
            ' keeps its previous content. If one copy fails, the later ones are skipped.
            Using ds As New FileStream(ConfigFile(0), FileMode.Create, FileAccess.Write)
                Dim bytearray As Byte() = TripleDES.EncryptDES(Temp, 0)
                ds.Write(bytearray, 0, bytearray.Length)
                ds.Flush()
                ds.Close()
            End Using
            For i = 1 To ConfigFile.GetUpperBound(0)
                File.Copy(ConfigFile(0), ConfigFile(i), True)
            Next i
        Catch ex As Exception
            ReturnException = ex
        End Try

        For i = 0 To ConfigFile.GetUpperBound(0)
            ' Every copy is hidden again, even when the write or a copy failed.
            Try : File.SetAttributes(ConfigFile(i), FileAttributes.Hidden) : Catch ex As Exception : End Try
        Next i

        ' Failures are returned, not thrown. Nothing means every copy was written.
        Return ReturnException

    End Function


End Class


' ------------------------------------------------------------------
' Info Functions
' ------------------------------------------------------------------
Public Class Info
    ''' <summary>
    ''' Messages already queued or currently shown are dropped. The message queue and the help-ID
    ''' queue advance together, so each Enqueue needs its pair.
    ''' </summary>
    Public Shared Sub QueueMessage(ByVal Message As String, ByVal HelpTopicID As Integer)
        ' This queue's a message in a fifo way so it gets displayed first
        ' and then is even archived in a way.
        If InfoMessages.Contains(Message) Or Message = CurrentInfoMessage Then Exit Sub
        InfoMessages.Enqueue(Message)
        InfoMessagesHelpTopicID.Enqueue(HelpTopicID)
    End Sub
    Public Shared Function GetMessage() As String

        ' On an empty queue this returns Nothing and leaves the current help ID unchanged.
        If InfoMessages.Count <= 0 Then Exit Function
        GetMessage = InfoMessages.Dequeue
        ' Dequeuing the help ID with its message keeps the two queues aligned.
        CurrentInfoMessageHelpTopicID = InfoMessagesHelpTopicID.Dequeue

        InfoArchive.Items.Add(GetMessage) ' Archive the message too
        ' The archive row just added is the last item, and it gets the help ID as its sub item.
        InfoArchive.Items(InfoArchive.Items.Count - 1).SubItems.Add(CurrentInfoMessageHelpTopicID) ' Extra Sub Item for help id

    End Function

End Class

' ------------------------------------------------------------------
' Process Functions
' ------------------------------------------------------------------
Public Class Proc

    ''' <summary>
    ''' Messages live in a fixed bank of slots. A duplicate is found ignoring case. When the bank is
    ''' full, the message is logged and dropped.
    ''' </summary>
    Public Shared Sub Show(ByVal Message As String)
        Dim Place As Integer
        Dim i As Integer

        ' Check wether it's already been Shown
        For i = 0 To ProcessMessage.GetUpperBound(0)
            If LCase(ProcessMessage(i)) = LCase(Message) Then
                DebugControl.LogError("Could not show process message " & Message & " because it is already being shown", 179)
                Exit Sub
            End If
        Next i

        ' Find free spot in the Process Message bank
        Place = -1
        For i = 0 To ProcessMessage.GetUpperBound(0)
            If ProcessMessage(i) = "" Or ProcessMessage(i) = Nothing Then
                Place = i
                Exit For
            End If
        Next i

        If Not Place < 0 Then
            ProcessMessage(Place) = Message
            ' -1 means no percentage is known yet.
            ProcessPercent(Place) = -1
        Else
            DebugControl.LogError("There are no more free spaces for the process message '" & Message & "'", 180)
        End If
        ' DoEvents lets the UI repaint so the message shows at once.
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' The text must match exactly. Only the first matching slot is cleared.
    ''' </summary>
    Public Shared Sub Hide(ByVal Message As String)
        ' Check wether it's already been Hidden
        For i As Integer = 0 To ProcessMessage.GetUpperBound(0)
            If ProcessMessage(i) = Message Then
                ProcessMessage(i) = ""
                ProcessPercent(i) = -1
                Exit Sub
            End If
        Next i
        DebugControl.LogError("Process message '" & Message & "' cannot be hidden because it does not exist", 181)
        Application.DoEvents()
    End Sub


    Public Shared Sub HideAll()
        For i As Integer = 0 To ProcessMessage.GetUpperBound(0)
            ProcessMessage(i) = ""
            ProcessPercent(i) = -1
        Next i
    End Sub


    Public Shared Sub Progress(ByVal Message As String, ByVal MaxValue As Integer, ByVal CurrentValue As Integer)
        Application.DoEvents()
        For i As Integer = 0 To ProcessMessage.GetUpperBound(0)
            If ProcessMessage(i) = Message Then
                ' -1 marks an unknown percentage. The MaxValue = 0 test prevents division by zero.
                If MaxValue = -1 Or CurrentValue = -1 Or MaxValue = 0 Or CurrentValue > MaxValue Then
                    ProcessPercent(i) = -1
                Else
                    ' Int truncates the percentage. For example, 37 of 150 gives Int(24.67) = 24.
                    ProcessPercent(i) = Int(CurrentValue / MaxValue * 100)
                End If
                Exit Sub
            End If
        Next i
        DebugControl.LogError("Cannot change the progress of message '" & Message & "' because it does not exist", 182)
    End Sub

End Class

' ------------------------------------------------------------------
' Window Functions
' ------------------------------------------------------------------

Partial Public Class Window
    Public Shared Function GetAllMediaLocations() As String
        ' This function returns a list of all media currently loaded in all open windows.

        For i As Integer = 0 To Query.GetUpperBound(0)
            ' The QueryData(i, 85) values of the open queries are joined with no separator. With
            ' no query open, this returns Nothing.
            If IsQueryOpen(i) Then GetAllMediaLocations = GetAllMediaLocations & QueryData(i, 85)
        Next i

    End Function


    Public Shared Function IsSoundLoadedInPlayer(ByVal PlayerID As Integer) As Boolean

        ' Simply returns if a sound is loaded in a player

        If Len(PlayerData(PlayerID, 14) = "") > 0 And Not PlayerData(PlayerID, 14) = Nothing Then Return True


    End Function


    Public Shared Sub SetActiveWindows()
        ' This sets all the windows make active that according to the configration
        ' File should be active. Named since that is also what it's used for. ;)

        Dim PlayerID As Integer

        ' A StartID of 0 checks slot 1 first, so slot 0 is only picked if no other slot is open.
        PlayerID = GetNextOpenPlayer(0, False, -1, False)
        ' Setting(29) to Setting(34) each control one window type. The first open window of a type
        ' is focused only when its setting is negative.
        If Setting(29) < 0 And PlayerID >= 0 Then Window.FocusOnPlayer(PlayerID, True)

        PlayerID = GetNextOpenSamplePlayer(0, False, -1, False)
        If Setting(30) < 0 And PlayerID >= 0 Then Window.FocusOnSamplePlayer(PlayerID, True)

        PlayerID = GetNextOpenPlaylist(0, False, -1, False)
        If Setting(31) < 0 And PlayerID >= 0 Then Window.FocusOnPlaylist(PlayerID, True)

        PlayerID = GetNextOpenQuery(0, False, -1, False)
        If Setting(32) < 0 And PlayerID >= 0 Then Window.FocusOnQuery(PlayerID, True)

        PlayerID = GetNextOpenMixer(0, False, -1, False)
        If Setting(33) < 0 And PlayerID >= 0 Then Window.FocusOnMixer(PlayerID, True)

        PlayerID = GetNextOpenFilter(0, False, -1, False)
        If Setting(34) < 0 And PlayerID >= 0 Then Window.FocusOnFilter(PlayerID, True)


    End Sub

    Public Shared Function MaxPlayersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many players are loaded and if the max is reached

        If CountPlayers() > Player.GetUpperBound(0) Then
            MaxPlayersReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & Player.GetUpperBound(0) + 1 & " Players has been reached", 1021)

        Else
            MaxPlayersReached = False
        End If

    End Function

    Public Shared Function MaxSamplePlayersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many players are loaded and if the max is reached

        If CountSamplePlayers() > SamplePlayer.GetUpperBound(0) Then
            MaxSamplePlayersReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & SamplePlayer.GetUpperBound(0) + 1 & " Sample Players has been reached", 1023)

        Else
            MaxSamplePlayersReached = False
        End If

    End Function

    Public Shared Function MaxPlaylistsReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many playlists are loaded and if the max is reached

        If CountPlaylists() > Playlist.GetUpperBound(0) Then
            MaxPlaylistsReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & Playlist.GetUpperBound(0) + 1 & " Playlists has been reached", 1034)

        Else
            MaxPlaylistsReached = False
        End If

    End Function

    Public Shared Function MaxQueriesReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many queries are loaded and if the max is reached

        If CountQueries() > Query.GetUpperBound(0) Then
            MaxQueriesReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & Query.GetUpperBound(0) + 1 & " Query Windows has been reached", 1035)

        Else
            MaxQueriesReached = False
        End If

    End Function

    Public Shared Function MaxMixersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many mixers are loaded and if the max is reached

        If CountMixers() > Mixer.GetUpperBound(0) Then
            MaxMixersReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & Mixer.GetUpperBound(0) + 1 & " Mixers has been reached", 1036)

        Else
            MaxMixersReached = False
        End If

    End Function

    Public Shared Function MaxFiltersReached(ByVal ShowMessageIfMaxReached As Boolean) As Boolean
        ' This function checks how many filters are loaded and if the max is reached

        If CountFilters() > Filter.GetUpperBound(0) Then
            MaxFiltersReached = True
            If ShowMessageIfMaxReached Then Info.QueueMessage("The absolute maximum amount of " & Filter.GetUpperBound(0) + 1 & " Filters has been reached", 1037)

        Else
            MaxFiltersReached = False
        End If

    End Function

    ''' <summary>
    ''' Returns the next visible window after StartID that is not ExcludeID. The search goes
    ''' backwards when GoInReverse is set and wraps at either end. It returns -1 when
    ''' IncludeNoneSelection is set and the walk passes an end, and -2 when a full lap finds
    ''' nothing.
    ''' </summary>
    Public Shared Function GetNextOpenPlayer(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
        ' This function is used to get the next open player after the playerid given
        ' It automatically wraps from the highest open player to the lowest when it uses
        ' all player ID's from the startid

        Dim PlayerID As Integer
        Dim AuxIntegerA As Integer

        If GoInReverse Then
            PlayerID = StartID - 1
        Else
            PlayerID = StartID + 1
        End If

        ' AuxIntegerA counts the slots checked, and the walk stops after UpperBound + 1 of them.
        ' StartID itself is checked last. For example, with bound 9 and StartID 3, the order is 4
        ' to 9, then 0 to 3.
        AuxIntegerA = 0
        Do
            If PlayerID > Player.GetUpperBound(0) Or PlayerID < 0 Then
                If IncludeNoneSelection Then
                    Return -1
                Else
                    If PlayerID < 0 Then PlayerID = Player.GetUpperBound(0) Else PlayerID = 0
                End If
            End If
            If AuxIntegerA > Player.GetUpperBound(0) Then Exit Do
            ' A visible window counts as open.
            If CType(Player(PlayerID), Control).Visible And Not PlayerID = ExcludeID Then Return PlayerID
            If GoInReverse Then
                PlayerID = PlayerID - 1
            Else
                PlayerID = PlayerID + 1
            End If
            AuxIntegerA = AuxIntegerA + 1
        Loop

        Return -2
    End Function

    ''' <summary>
    ''' Walks as GetNextOpenPlayer does, backwards when GoInReverse is set, wrapping at either end.
    ''' </summary>
    Public Shared Function GetNextOpenSamplePlayer(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
        ' This function is used to get the next open player after the playerid given
        ' It automatically wraps from the highest open player to the lowest when it uses
        ' all player ID's from the startid

        Dim PlayerID As Integer
        Dim AuxIntegerA As Integer

        If GoInReverse Then PlayerID = StartID - 1 Else PlayerID = StartID + 1

        AuxIntegerA = 0
        Do
            If PlayerID > SamplePlayer.GetUpperBound(0) Or PlayerID < 0 Then
                If IncludeNoneSelection Then
                    Return -1
                Else
                    If PlayerID < 0 Then PlayerID = SamplePlayer.GetUpperBound(0) Else PlayerID = 0
                End If
            End If
            If AuxIntegerA > SamplePlayer.GetUpperBound(0) Then Exit Do
            If CType(SamplePlayer(PlayerID), Control).Visible And Not PlayerID = ExcludeID Then Return PlayerID
            If GoInReverse Then PlayerID = PlayerID - 1 Else PlayerID = PlayerID + 1
            AuxIntegerA = AuxIntegerA + 1
        Loop

        Return -2
    End Function

    Public Shared Function GetNextOpenPlaylist(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
        ' This function is used to get the next open player after the playerid given
        ' It automatically wraps from the highest open player to the lowest when it uses
        ' all player ID's from the startid

        Dim PlayerID As Integer
        Dim AuxIntegerA As Integer

        If GoInReverse Then PlayerID = StartID - 1 Else PlayerID = StartID + 1

        AuxIntegerA = 0
        Do
            If PlayerID > Playlist.GetUpperBound(0) Or PlayerID < 0 Then
                If IncludeNoneSelection Then
                    Return -1
                Else
                    If PlayerID < 0 Then PlayerID = Playlist.GetUpperBound(0) Else PlayerID = 0
                End If
            End If
            If AuxIntegerA > Playlist.GetUpperBound(0) Then Exit Do
            If CType(Playlist(PlayerID), Control).Visible And Not PlayerID = ExcludeID Then Return PlayerID
            If GoInReverse Then PlayerID = PlayerID - 1 Else PlayerID = PlayerID + 1
            AuxIntegerA = AuxIntegerA + 1
        Loop

        Return -2
    End Function

    Public Shared Function GetNextOpenQuery(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
        ' This function is used to get the next open player after the playerid given
        ' It automatically wraps from the highest open player to the lowest when it uses
        ' all player ID's from the startid

        Dim PlayerID As Integer
        Dim AuxIntegerA As Integer

        If GoInReverse Then PlayerID = StartID - 1 Else PlayerID = StartID + 1

        AuxIntegerA = 0
        Do
            If PlayerID > Query.GetUpperBound(0) Or PlayerID < 0 Then
                If IncludeNoneSelection Then
                    Return -1
                Else
                    If PlayerID < 0 Then PlayerID = Query.GetUpperBound(0) Else PlayerID = 0
                End If
            End If
            If AuxIntegerA > Query.GetUpperBound(0) Then Exit Do
            If CType(Query(PlayerID), Control).Visible And Not PlayerID = ExcludeID Then Return PlayerID
            If GoInReverse Then PlayerID = PlayerID - 1 Else PlayerID = PlayerID + 1
            AuxIntegerA = AuxIntegerA + 1
        Loop

        Return -2
    End Function

    Public Shared Function GetNextOpenMixer(ByVal StartID As Integer, ByVal IncludeNoneSelection As Boolean, ByVal ExcludeID As Integer, ByVal GoInReverse As Boolean) As Integer
        ' This function is used to get the next open player after the playerid given
        ' It automatically wraps from the highest open player to the lowest when it uses
        ' all player ID's from the startid

        Dim PlayerID As Integer
        Dim AuxIntegerA As Integer

        If GoInReverse Then PlayerID = StartID - 1 Else PlayerID = StartID + 1

        AuxIntegerA = 0
        Do
            If PlayerID > Mixer.GetUpperBound(0) Or PlayerID < 0 Then
                If IncludeNoneSelection Then
                    Return -1
                Else
                    If PlayerID < 0 Then PlayerID = Mixer.GetUpperBound(0) Else PlayerID = 0
                End If
            End If
            If AuxIntegerA > Mixer.GetUpperBound(0) Then Exit Do
            If CType(Mixer(PlayerID), Control).Visible And Not PlayerID = ExcludeID Then Return PlayerID
            If GoInReverse Then PlayerID = PlayerID - 1 Else PlayerID = PlayerID + 1
            AuxIntegerA = AuxIntegerA + 1
        Loop

        Return -2
    End Function

End Class


End Module
