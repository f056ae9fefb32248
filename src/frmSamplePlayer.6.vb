' Runs a sample player window: a grid of sample buttons for the current bank, a set of media
' player slots that play them, and the colours, progress bars and VU meters that show their state.
' Settings sit in SamplePlayerData(WindowID, n): 6 is the current bank, 48 the selection string,
' 60 onward each slot's filename, 87 the volume mode, 93 the output device, 99 the selected
' column, and 140 and 141 the progress options. A non-empty slot filename marks a slot that the
' stop, close, volume and device routines act on. PlaySample fills a free slot and records it in
' the Playing arrays, CheckCloseSound empties stopped slots, and the colour and progress routines
' repaint from those arrays.
Imports System.IO

Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the selection as one string of 7-character entries: bank and sample, each zero-padded
    ''' to three digits, then a bar. Bank 2, sample 15 is stored as "002015|". Selecting appends
    ''' only when the entry is absent and deselecting removes only when it is present, so no entry
    ''' is duplicated and the button is recoloured only on a real change.
    ''' </summary>
    Private Sub SetSampleSelectState(ByVal SampleBankID As Integer, ByVal SampleID As Integer, ByVal State As Boolean)
        Dim SampleIdent As String
        SampleIdent = Format(SampleBankID, "000") & Format(SampleID, "000") & "|"
        If State = True Then
            If IsSampleSelected(SampleBankID, SampleID) = False Then
                SamplePlayerData(WindowID, 48) = SamplePlayerData(WindowID, 48) & SampleIdent
                SetSampleColour(SampleID)
            End If
        Else
            If IsSampleSelected(SampleBankID, SampleID) = True Then
                SamplePlayerData(WindowID, 48) = Replace(SamplePlayerData(WindowID, 48), SampleIdent, "")
                SetSampleColour(SampleID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tests membership by searching the selection string for the exact 7-character entry; the
    ''' result stays False when it is not found.
    ''' </summary>
    Private Function IsSampleSelected(ByVal SampleBankID As Integer, ByVal SampleID As Integer) As Boolean
        Dim SampleIdent As String
        SampleIdent = Format(SampleBankID, "000") & Format(SampleID, "000") & "|"
        If InStr(SamplePlayerData(WindowID, 48), SampleIdent) > 0 Then
            IsSampleSelected = True
        End If
    End Function

    ''' <summary>
    ''' Turns the 1-based character offset of the entry into its 1-based place in the queue. Entries
    ''' start at offsets 1, 8 and 15, so offset 8 gives 8 / 7 + 1 = 2.14, which the Integer result
    ''' rounds to 2.
    ''' </summary>
    Private Function SelectedSampleQueuePosition(ByVal SampleBankID As Integer, ByVal SampleID As Integer) As Integer
        'Return -1 if the sample record is not in the selected list.
        Dim Position As Object
        Dim SampleIdent As String
        SampleIdent = Format(SampleBankID, "000") & Format(SampleID, "000") & "|"
        Position = InStr(SamplePlayerData(WindowID, 48), SampleIdent)
        If Position > 0 Then
            SelectedSampleQueuePosition = ((Position / 7) + 1)
        Else
            SelectedSampleQueuePosition = -1
        End If
    End Function

    ''' <summary>
    ''' A string longer than six characters holds at least one full entry. The first three
    ''' characters of the first entry are its bank, and -1 is returned when nothing is selected.
    ''' </summary>
    Private Function FirstSelectedSampleBankID() As Integer
        If Len(SamplePlayerData(WindowID, 48)) > 6 Then
            FirstSelectedSampleBankID = Val(Mid$(SamplePlayerData(WindowID, 48), 1, 3))
        Else
            FirstSelectedSampleBankID = -1
        End If
    End Function

    Private Function FirstSelectedSampleID() As Integer
        ' Same test as FirstSelectedSampleBankID, but reads characters 4 to 6 of the first entry
        ' as the sample number.
        If Len(SamplePlayerData(WindowID, 48)) > 6 Then
            FirstSelectedSampleID = Val(Mid$(SamplePlayerData(WindowID, 48), 4, 3))
        Else
            FirstSelectedSampleID = -1
        End If
    End Function

    ''' <summary>
    ''' Moves TalkoverSuppress toward its target by 5 per call instead of jumping, so going from 0
    ''' to 50 takes ten calls and volumes ramp down and back up. The target is 50 while Setting(107)
    ''' is non-zero and 0 otherwise.
    ''' </summary>
    Private Sub TalkoverSuppressControl()
        Dim Temp As Integer
        If Setting(107) <> 0 Then
            TalkoverSuppressTarget = 50
        Else
            TalkoverSuppressTarget = 0
        End If
        If TalkoverSuppressTarget <> TalkoverSuppress Then
            Temp = TalkoverSuppress
            If TalkoverSuppress > TalkoverSuppressTarget Then
                TalkoverSuppress = TalkoverSuppress - 5
            ElseIf TalkoverSuppress < TalkoverSuppressTarget Then
                TalkoverSuppress = TalkoverSuppress + 5
            End If
            If TalkoverSuppress > 100 Then
                TalkoverSuppress = 100
            End If
            If TalkoverSuppress < 0 Then
                TalkoverSuppress = 0
            End If
            ' Volumes and the status bar are refreshed only when the value actually moved.
            If Temp <> TalkoverSuppress Then
                SetVolumeLevels()
                UpdateStatusBar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-applies the window's output device (index 93) to every slot that currently holds a file,
    ''' so a device change reaches sounds that are already loaded.
    ''' </summary>
    Private Sub SetOutputDevice()
        Dim P As Integer
        Dim Filename As String
        For P = 0 To MediaPlayerUBound
            Filename = SamplePlayerData(WindowID, P + 60)
            If Len(Filename) > 0 Then
                MediaControl.SetOutputDevice(Media1, SamplePlayerData(WindowID, 93), CShort(P))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets each loaded slot's volume by the mode in index 87. Mode 0 uses the volume slider of the
    ''' row the playing sample sits in, mode 1 uses the single slider tbVolume(0), and any other
    ''' value uses 100. TalkoverSuppress is subtracted in every mode, so a slider at 80 with
    ''' suppression at 50 gives 30.
    ''' </summary>
    Private Sub SetVolumeLevels()
        Dim A As Integer
        Dim Filename As String
        Dim R As Integer
        Dim P As Integer
        Dim PlayerRef As Short
        If SamplePlayerData(WindowID, 87) = 0 Then
            For A = 0 To MediaPlayerUBound
                Filename = SamplePlayerData(WindowID, A + 60)
                If Len(Filename) > 0 Then
                    P = BankRow(PlayingID(A))
                    PlayerRef = A
                    R = Media1.SetPlayerVolume(PlayerRef, tbVolume(P).Value - TalkoverSuppress)
                    DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "SetVolumeLevels")
                End If
            Next
        ElseIf SamplePlayerData(WindowID, 87) = 1 Then
            For A = 0 To MediaPlayerUBound
                Filename = SamplePlayerData(WindowID, A + 60)
                If Len(Filename) > 0 Then
                    PlayerRef = A
                    R = Media1.SetPlayerVolume(PlayerRef, tbVolume(0).Value - TalkoverSuppress)
                    DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "SetVolumeLevels")
                End If
            Next
        Else
            For A = 0 To MediaPlayerUBound
                Filename = SamplePlayerData(WindowID, A + 60)
                If Len(Filename) > 0 Then
                    PlayerRef = A
                    R = Media1.SetPlayerVolume(PlayerRef, 100 - TalkoverSuppress)
                    DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "SetVolumeLevels")
                End If
            Next
        End If
    End Sub

    Private Sub StopSample(ByVal SampleID As Integer)
        Dim Result As Integer
        Dim VBPlayerID As Integer
        ' MediaIDOfPlayingSample gives the slot playing this sample, or a negative number when
        ' none does, in which case nothing is stopped.
        VBPlayerID = MediaIDOfPlayingSample(SampleID)
        If VBPlayerID >= 0 Then
            Result = Media1.StopSound(VBPlayerID)
            DebugControl.LogMediaError(Result, "Sample Player " & WindowID + 1, "StopSample")
        End If
    End Sub

    ''' <summary>
    ''' Stops every slot that has a filename but leaves the filename in place. CheckCloseSound is
    ''' what closes slots whose status is not playing and clears their entries.
    ''' </summary>
    Private Sub StopAllMedia()
        Dim R As Integer
        Dim A As Integer
        Dim Filename As String
        For A = 0 To MediaPlayerUBound
            Filename = SamplePlayerData(WindowID, A + 60)
            If Len(Filename) > 0 Then
                R = Media1.StopSound(CShort(A))
                DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "StopAllMedia")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Draws random cells of the current bank until it finds one that has a file and is not already
    ''' playing. When any samples are selected, only selected ones qualify. Rnd() is below 1, so the
    ''' column and row stay inside the bank's width and height.
    ''' </summary>
    Private Sub RandomPlay()
        Dim SX As Integer
        Dim SY As Integer
        Dim SampID As Integer
        Dim A As Integer
        Do
            SX = Int(Rnd() * SampleBankWidth(SamplePlayerData(WindowID, 6)))
            SY = Int(Rnd() * SampleBankHeight(SamplePlayerData(WindowID, 6)))
            SampID = ColRowToSampID(SX, SY)
            If HowManySelectedSamples() > 0 Then
                If Len(SampleFile(SamplePlayerData(WindowID, 6), SX, SY)) > 0 And IsSampleSelected(SamplePlayerData(WindowID, 6), SampID) = True And MediaIDOfPlayingSample(SampID) < 0 Then
                    PlaySample(SamplePlayerData(WindowID, 6), SampID)
                    Exit Sub
                End If
            Else
                If Len(SampleFile(SamplePlayerData(WindowID, 6), SX, SY)) > 0 And MediaIDOfPlayingSample(SampID) < 0 Then
                    PlaySample(SamplePlayerData(WindowID, 6), SampID)
                    Exit Sub
                End If
            End If
            ' A starts at 0 and is checked before it is incremented, so the loop gives up after
            ' 202 draws, for example when every eligible sample is already playing or no cell has
            ' a file.
            If A > 200 Then
                DebugControl.LogError("Random Sample play attempts exceeded 200", 174)
                Exit Do
            End If
            A = A + 1
        Loop
    End Sub

    ''' <summary>
    ''' Returns the duration cached in DataBase under the file's "Duration" key when it is positive.
    ''' Otherwise it measures the file by loading it into slot 5 at zero volume, and caches the
    ''' result only if it is positive. Any exception yields 0.
    ''' </summary>
    Private Function GetMediaDuration(ByVal FileName As String) As Double
        Dim R As Integer
        Dim Duration As Double
        Dim SampleDuration As String
        Try
            SampleDuration = DataBase.Read(FileName, "Duration")
            If Val(SampleDuration) > 0 Then
                GetMediaDuration = Val(SampleDuration)
            Else
                'Prepare real duration
                R = Media1.LoadSound(5, FileName)
                DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "GetMediaDuration")
                ' Volume is set only when the load reported success, meaning a non-negative
                ' result, which is the success test used throughout.
                If R >= 0 Then
                    R = Media1.SetPlayerVolume(5, 0)
                    DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "GetMediaDuration")
                End If
                Duration = Media1.GetSoundDuration(5)
                If Duration > 0 Then
                    DataBase.Write(FileName, "Duration", Str(Duration))
                End If
                GetMediaDuration = Duration
            End If
        Catch ex As Exception
            GetMediaDuration = 0
        End Try
    End Function

    ''' <summary>
    ''' Frees slots whose filename is set but whose player is not playing. The sound is closed, the
    ''' filename is emptied so the other routines skip the slot, and the status bar and the sample's
    ''' button are refreshed.
    ''' </summary>
    Private Sub CheckCloseSound()
        Dim A As Integer
        Dim R As Integer
        For A = 0 To MediaPlayerUBound
            If Len(SamplePlayerData(WindowID, A + 60)) > 0 And (Media1.GetPlayerStatus(A) <> SoundPlaying) Then
                R = Media1.CloseSound(A)
                DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "CheckCloseSound")
                SamplePlayerData(WindowID, A + 60) = ""
                UpdateStatusBar()
                SetSampleColour(PlayingID(A))
            End If
        Next
    End Sub

    Private Sub UpdateAllVUMeters()
        Dim VBPlayerID As Integer
        ' Places a VU meter on each slot that is currently playing, walking the slot numbers by
        ' the bounds of picVU.
        For VBPlayerID = 0 To picVU.GetUpperBound(0)
            If Media1.GetPlayerStatus(VBPlayerID) = SoundPlaying Then
                ActivateVU(VBPlayerID)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lays the slot's 20-pixel-wide VU picture over the right edge of the playing sample's button:
    ''' a button at Left 100 with Width 150 puts the meter at Left 230. It then attaches the meter
    ''' to that picture's window handle, using system colours.
    ''' </summary>
    Private Sub ActivateVU(ByVal VUID As Integer)
        picVU(VUID).Top = Sample(PlayingID(VUID)).Top
        picVU(VUID).Height = Sample(PlayingID(VUID)).Height
        picVU(VUID).Width = 20
        picVU(VUID).Left = Sample(PlayingID(VUID)).Left + Sample(PlayingID(VUID)).Width - picVU(VUID).Width
        Media1.DisplayVUMeter.Create(VUID, picVU(VUID).Handle)
        Media1.DisplayVUMeter.ColorBackground(VUID) = System.Drawing.SystemColors.Control
        Media1.DisplayVUMeter.ColorBands(VUID) = System.Drawing.SystemColors.HotTrack
        Media1.DisplayVUMeter.ColorPeaks(VUID) = System.Drawing.SystemColors.Highlight
        Media1.DisplayVUMeter.SetHwnd(VUID, picVU(VUID).Handle)
        Media1.DisplayVUMeter.Show(VUID, True)
    End Sub

    ''' <summary>
    ''' Plays from a row. If a column is selected (index 99 is non-negative) and that cell has a
    ''' file and is not playing, that cell is played. Otherwise the row is scanned left to right,
    ''' and the first cell inside the bank's width that has a file and is idle is played.
    ''' </summary>
    Private Sub PlayRow(ByVal RowID As Integer)
        Dim SampID As Integer
        Dim X As Integer
        SampID = ColRowToSampID(SamplePlayerData(WindowID, 99), RowID)
        If (SamplePlayerData(WindowID, 99) >= 0) AndAlso Len(SampleFile(SamplePlayerData(WindowID, 6), SamplePlayerData(WindowID, 99), RowID)) > 0 AndAlso MediaIDOfPlayingSample(SampID) = -1 Then
            PlaySample(SamplePlayerData(WindowID, 6), SampID)
        Else
            For X = 0 To BankWidthUBound
                SampID = ColRowToSampID(X, RowID)
                If Len(SampleFile(SamplePlayerData(WindowID, 6), X, RowID)) > 0 And X < SampleBankWidth(SamplePlayerData(WindowID, 6)) And MediaIDOfPlayingSample(SampID) = -1 Then
                    PlaySample(SamplePlayerData(WindowID, 6), SampID)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Starts a sample in the first slot not reporting SoundPlaying. A missing file is reported and
    ''' nothing plays. A slot whose load or play returns a negative result is skipped and the search
    ''' goes on; if no slot succeeds, the window reports that it is busy.
    ''' </summary>
    Private Sub PlaySample(ByVal SampleBankID As Integer, ByVal SampleID As Integer)
        Dim X As Integer
        Dim W As Integer
        Dim R As Integer
        Dim SampX As Integer
        Dim SampY As Integer
        Dim Filename As Object
        Dim Count As Integer
        Dim FirstPlayed As String
        SampX = BankCol(SampleID)
        SampY = BankRow(SampleID)
        Filename = SampleFile(SampleBankID, SampX, SampY)
        If File.Exists(Filename) = False Then
            Info.QueueMessage("File '" & Processor.PathFormat(Filename, False, 0, True, True) & "' not found. Couldn't play Sample", 1072)
            Exit Sub
        End If

        For X = 0 To MediaPlayerUBound
            If Media1.GetPlayerStatus(X) <> SoundPlaying Then
                'Load the sound.
                R = Media1.LoadSound(X, Filename)
                DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "PlaySample")

                MediaControl.SetOutputDevice(Media1, SamplePlayerData(WindowID, 93), CShort(X))

                'Play it.
                W = Media1.PlaySound(X)
                DebugControl.LogMediaError(W, "Sample Player " & WindowID + 1, "PlaySample")

                If R >= 0 And W >= 0 Then
                    'Update the Media ID array.
                    SamplePlayerData(WindowID, X + 60) = Filename
                    PlayingID(X) = SampleID
                    PlayingXID(X) = SampX
                    PlayingYID(X) = SampY
                    PlayingBank(X) = SampleBankID
                    UpdateStatusBar()
                    SetVolumeLevels()
                    SetSampleColour(SampleID)
                    ActivateVU(X)
                    UpdateStatusBar()
                    ' Keeps per-file statistics in DataBase: a play count incremented from its
                    ' stored value, FirstPlayed written only when empty, and LastPlayed on every
                    ' play.
                    Count = Val(DataBase.Read(Filename, "PlayedAsSample"))
                    Count += 1
                    DataBase.Write(Filename, "PlayedAsSample", Str(Count))
                    FirstPlayed = DataBase.Read(Filename, "FirstPlayed")
                    If Len(FirstPlayed) = 0 Then
                        DataBase.Write(Filename, "FirstPlayed", Now)
                    End If
                    DataBase.Write(Filename, "LastPlayed", Now)
                    History.Add(Filename, "Sample Player", SamplePlayerData(WindowID, 93))
                    Exit Sub
                End If
            End If
        Next
        Info.QueueMessage("Sample Player " & WindowID + 1 & " is busy and can't play any more Sample's", 1074)
    End Sub

    ''' <summary>
    ''' Closes each slot that has a filename; unlike CheckCloseSound, it does not empty the slot
    ''' entries.
    ''' </summary>
    Private Sub CloseAllSounds()
        Dim A As Integer
        Dim R As Integer
        For A = 0 To MediaPlayerUBound
            If Len(SamplePlayerData(WindowID, A + 60)) > 0 Then
                R = Media1.CloseSound(A)
                DebugControl.LogMediaError(R, "Sample Player " & WindowID + 1, "CloseAllSounds")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recolours every cell of the current bank, column by column.
    ''' </summary>
    Private Sub SetAllSampleColours()
        Dim Row As Integer
        Dim Col As Integer
        Dim SampID As Integer
        For Col = 0 To SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1
            For Row = 0 To SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1
                SampID = ColRowToSampID(Col, Row)
                SetSampleColour(SampID)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets one button's colours. A cell naming a file that no longer exists shows ErrorColour.
    ''' Otherwise it shows PlayingColour only when a slot is playing this ID from the current bank,
    ''' since slots keep the bank they were started from and the same ID can belong to another bank.
    ''' Failing that, a cell in the selected column gets ColumnSelectColour.
    ''' </summary>
    Private Sub SetSampleColour(ByVal SampID As Integer)
        Dim SampX As Integer
        Dim SampY As Integer
        Dim X As Integer
        Dim ID As Integer
        Dim SameRow As Boolean
        Dim Index As Integer

        SampX = BankCol(SampID)
        SampY = BankRow(SampID)

        If Len(SampleFile(SamplePlayerData(WindowID, 6), SampX, SampY)) > 0 And File.Exists(SampleFile(SamplePlayerData(WindowID, 6), SampX, SampY)) = False Then
            Sample(SampID).BackColor = ErrorColour
        Else
            Dim Playing As Boolean
            Index = MediaIDOfPlayingSample(SampID)
            If Index >= 0 Then
                If PlayingBank(Index) = SamplePlayerData(WindowID, 6) Then
                    Playing = True
                Else
                    Playing = False
                End If
            Else
                Playing = False
            End If
            If Playing = True Then
                Sample(SampID).BackColor = PlayingColour
                SampleID(SampY).BackColor = PlayingColour
            ElseIf SampX = SamplePlayerData(WindowID, 99) Then
                Sample(SampID).BackColor = ColumnSelectColour
            Else
                Sample(SampID).BackColor = NormalColour
            End If
        End If

        ' The row header is then recomputed from the whole row, so it stays PlayingColour while
        ' any cell in that row is playing. This overrides the header colour set above.
        SameRow = False
        For X = 0 To BankWidthUBound
            If X < SampleBankWidth(SamplePlayerData(WindowID, 6)) Then
                ID = ColRowToSampID(X, SampY)
                Index = MediaIDOfPlayingSample(ID)
                If Index >= 0 Then
                    If PlayingBank(Index) = SamplePlayerData(WindowID, 6) Then
                        SameRow = True
                        Exit For
                    End If
                End If
            End If
        Next

        If SameRow = True Then
            SampleID(SampY).BackColor = PlayingColour
        Else
            SampleID(SampY).BackColor = NormalColour
        End If

        ' Text colour marks selection in the current bank, independent of the background colour.
        If IsSampleSelected(SamplePlayerData(WindowID, 6), SampID) = True Then
            Sample(SampID).ForeColor = SelectedColour
        Else
            Sample(SampID).ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Checks and highlights only the column button matching index 99 and clears the rest, then
    ''' recolours every sample button so the column highlight follows.
    ''' </summary>
    Private Sub SetColumn()
        Dim X As Integer
        Dim SampX As Integer
        Dim SampY As Integer
        For X = 0 To Col.GetUpperBound(0)
            If X <> SamplePlayerData(WindowID, 99) Then
                Col(X).Checked = False
                Col(X).BackColor = NormalColour
            Else
                Col(X).Checked = True
                Col(X).BackColor = ColumnSelectColour
            End If
        Next
        For X = 0 To Sample.GetUpperBound(0)
            SampX = BankCol(X)
            SampY = BankRow(X)
            SetSampleColour(X)
        Next
    End Sub

    ''' <summary>
    ''' Overlays a progress label on each sample playing from the current bank, and hides the label
    ''' and VU meter for every other slot.
    ''' </summary>
    Private Sub ProgressControl()
        Dim Position As String
        Dim W As Integer
        Dim I As Integer
        For I = 0 To Progress.GetUpperBound(0)
            If Media1.GetPlayerStatus(I) = SoundPlaying And (PlayingBank(I) = SamplePlayerData(WindowID, 6)) Then
                Progress(I).Font = Sample(PlayingID(I)).Font
                Progress(I).Left = Sample(PlayingID(I)).Left
                Progress(I).Top = Sample(PlayingID(I)).Top
                Progress(I).Height = Sample(PlayingID(I)).Height
                If SamplePlayerData(WindowID, 141) <> 0 Then
                    W = picVU(I).Width
                Else
                    W = 0
                End If
                ' Width is the played fraction of the button width, minus the VU meter's width
                ' when the meter is shown (index 141). Position 30000 of 120000 on a 200-wide
                ' button with a 20-wide meter gives 0.25 × 180 = 45.
                Progress(I).Width = (Media1.GetCurrentPos(I) / Media1.GetSoundDuration(I)) * (Sample(PlayingID(I)).Width - W)
                ' Index 140 picks the text: 0 shows remaining time, 1 elapsed time, 2 remaining
                ' percent, and anything else elapsed percent. At 30000 of 120000, the percentages
                ' read 75% and 25%.
                If SamplePlayerData(WindowID, 140) = 0 Then
                    'Remaining
                    Position = Processor.MSToSampleTime(Media1.GetSoundDuration(I) - Media1.GetCurrentPos(I), 1)
                ElseIf SamplePlayerData(WindowID, 140) = 1 Then
                    'Elapsed
                    Position = Processor.MSToSampleTime(Media1.GetCurrentPos(I), 1)
                ElseIf SamplePlayerData(WindowID, 140) = 2 Then
                    'Remaining %
                    Position = (100 - Int((Media1.GetCurrentPos(I) / Media1.GetSoundDuration(I)) * 100)) & "%"
                Else
                    'Elapsed %
                    Position = Int((Media1.GetCurrentPos(I) / Media1.GetSoundDuration(I)) * 100) & "%"
                End If
                Progress(I).Text = Position
                ' Brought to the front so the label covers the sample button; the VU meter is
                ' raised after it so the meter stays on top.
                Progress(I).BringToFront()
                Progress(I).Visible = True
                If SamplePlayerData(WindowID, 141) <> 0 Then
                    picVU(I).Visible = True
                    picVU(I).BringToFront()
                End If
            Else
                Progress(I).Visible = False
                picVU(I).Visible = False
            End If

        Next
    End Sub

End Class
