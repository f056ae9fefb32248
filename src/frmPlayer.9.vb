' Runs one player window's media: it loads, plays, pauses, seeks and closes a single sound through
' Media1. Per-window state lives in PlayerData(WindowID, …), and field 14 holds the loaded path,
' with an empty string meaning nothing is loaded. A display timer runs the per-tick checks in a
' fixed order: the repeat jump, then end-of-media handling (which may close the media or ask the
' linked playlist for the next file), then stepwise sample and talkover volume suppression, then
' redraws if the window is visible. SetMediaFactors is where slider positions and suppression
' reach Media1. A failed load, play, pause or seek closes the media, and load and play counts are
' kept in DataBase keyed by file path.
#Region " Imports "

Imports System
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataFormats
Imports System.Windows.Forms
Imports System.ComponentModel

#End Region

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region " Variables and Subs that must appear here "

#End Region

#Region " Private Functions and Subs that can be copied exactly "

    ''' <summary>
    ''' Applies the output device in PlayerData field 4. Each device index n has a mono flag at
    ''' Setting(94 + n); for example, device 2 reads Setting(96). LoadMedia passes that flag to
    ''' LoadSound, so a change between mono and stereo only takes effect after a reload.
    ''' CheckModeChange is False when LoadMedia calls this, which skips the reload check.
    ''' </summary>
    Private Sub SetOutputDevice(ByVal CheckModeChange As Boolean)

        ' -1 when no device was set before, otherwise 1 for mono and 0 for stereo. Taken from the
        ' device applied on the previous successful call.
        Dim LastMono As Integer
        Dim CurrentMono As Integer 'Holds whether sound is mono or stereo, -1 = N/A, 0 = STEREO, 1 =MONO
        Dim ReloadCurrentSound As Boolean
        Dim CurrentLoadedFile As String
        Dim OKToSet As Boolean

        If LastSetOutputDevice >= 0 Then
            If Setting(94 + LastSetOutputDevice) <> 0 Then 'Mono
                LastMono = 1
            Else
                LastMono = 0
            End If
        Else
            LastMono = -1
        End If

        If PlayerData(WindowID, 4) >= 0 Then
            If Setting(94 + PlayerData(WindowID, 4)) <> 0 Then
                CurrentMono = 1
            Else
                CurrentMono = 0
            End If
        Else
            CurrentMono = -1
        End If

        ReloadCurrentSound = False
        OKToSet = True
        If LastMono <> -1 And CurrentMono <> -1 And CheckModeChange = True Then 'Check if changed from mono to stereo or vice versa
            ' A reload is only needed when a file is loaded and the mono flag differs. For
            ' example, going from mono device 1 to stereo device 0 with a file loaded sets the
            ' reload.
            If LastMono <> CurrentMono AndAlso Len(PlayerData(WindowID, 14)) > 0 Then
                ReloadCurrentSound = True 'If we have a file loaded (ie not just changing output device when nothing is yet loaded) then force reload of current media
                If Media1.GetPlayerStatus(0) = modModule1.SoundPlaying Then
                    Select Case MsgBox("To switch from mono to stereo or vice versa, a reload of the media is required. This requires the media to stop playing. Do you want to stop the media and allow the reload?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Stop playback in Player " & Trim(Str(WindowID + 1)))
                        Case MsgBoxResult.No
                            ' Refusing blocks the device change entirely, not just the reload.
                            OKToSet = False
                    End Select

                End If
            End If
        End If

        If OKToSet Then
            If Window.IsSoundLoadedInPlayer(WindowID) Then
                MediaControl.SetOutputDevice(Me.Media1, PlayerData(WindowID, 4), 0)
            End If
            If ReloadCurrentSound And CheckModeChange Then 'Reload
                ' The path is copied first because CloseMedia clears field 14.
                CurrentLoadedFile = PlayerData(WindowID, 14)
                CloseMedia()
                LoadMedia(CurrentLoadedFile)
            End If

            ' LoadMedia also calls back into this Sub with False during the reload, so this value
            ' gets set there and again here with the same device.
            LastSetOutputDevice = PlayerData(WindowID, 4) 'Remember for use next time
        Else
            If LastSetOutputDevice >= 0 Then
                ' Puts the previous device back in field 4 so the toolbar and later calls keep
                ' matching the device that is actually in use. If no device was ever set, field 4
                ' keeps the refused value.
                PlayerData(WindowID, 4) = LastSetOutputDevice 'Have problem so reset for use next time
            End If
            UpdateToolBar()
        End If
    End Sub

    ''' <summary>
    ''' Decides what happens when playback reaches its end. CausedByFadeOut picks between the fade
    ''' settings (field 68) and the normal end settings (fields 63 and 62). Field 34 is -1 for a
    ''' free player; otherwise it holds the linked playlist window.
    ''' </summary>
    Private Sub MediaEnded(ByVal CausedByFadeOut As Boolean)
        If CausedByFadeOut = True Then
            If PlayerData(WindowID, 68) <> 0 Then 'If set to continue after fading:
                If PlayerData(WindowID, 34) = -1 Then 'and if not part of playlist
                    CloseMedia() 'close the media
                Else 'if part of playlist:
                    LoadNext() 'load the next track
                End If
            Else
                ' After a fade that does not continue, the media stays loaded at position 0. The
                ' volume is restored because the fade brought it down.
                SeekAndPause(0) 'go to beginning of media
                tbVolume.Value = 100 'put volume back to 100 (%)
                SetMediaFactors()
            End If
        Else
            If PlayerData(WindowID, 34) = -1 Then 'Not part of playlist

                If PlayerData(WindowID, 63) <> 0 Then 'If set to close when it finishes:
                    CloseMedia() 'close the media
                Else
                    SeekAndPause(0) 'Go to beginning
                End If

            Else
                If PlayerData(WindowID, 62) <> 0 Then 'If set to continue:
                    LoadNext() 'Load the next media
                Else
                    SeekAndPause(0) 'Go to beginning
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes first, so the playlist's NEXTMEDIAFILE reply finds the player empty. A free player
    ''' (field 34 = -1) just ends up closed.
    ''' </summary>
    Private Sub LoadNext()
        CloseMedia()
        If PlayerData(WindowID, 34) >= 0 Then 'If player is part of playlist then:
            Command.Send("playlist", "NEXTMEDIAFILE", Str(WindowID), PlayerData(WindowID, 34))
        End If
    End Sub
    ''' <summary>
    ''' Asks the playlist for a file only when nothing is loaded, so a loaded track is never
    ''' replaced.
    ''' </summary>
    Private Sub LoadNextIfEmpty()
        If Len(PlayerData(WindowID, 14)) = 0 Then
            LoadNext()
        End If
    End Sub

    ''' <summary>
    ''' The fast-forward and rewind buttons are released even when nothing is loaded. Every close
    ''' result except -20 goes to the media error logger.
    ''' </summary>
    Public Sub CloseMedia()
        Dim ErrorCode As Integer

        'Clear up
        tbbFF.Pushed = False
        tbbRewind.Pushed = False

        If Len(PlayerData(WindowID, 14)) = 0 Then
            Exit Sub
        End If

        ErrorCode = Media1.CloseSound(0)
        If ErrorCode <> -20 Then
            DebugControl.LogMediaError(ErrorCode, "Player " & Trim(Str(WindowID + 1)), "CloseMedia")
        End If

        ' Clearing the path is what every other routine treats as "no media", so it must follow
        ' the close.
        PlayerData(WindowID, 14) = ""

        PositionAndSizeObjects()

    End Sub
    ''' <summary>
    ''' LoadMedia sets the volume slider to 0 before loading. This restores it to 100 after a
    ''' successful load, and leaves any other non-zero value alone.
    ''' </summary>
    Private Sub CheckVolume()
        'Bring volume back up if zero
        '************************
        If tbVolume.Value = 0 Then
            tbVolume.Value = 100
        End If

    End Sub
    ''' <summary>
    ''' Loads FileName into slot 0 of Media1. Success requires both a non-negative load code and a
    ''' duration over 1000 (in the units GetSoundDuration returns). On success the path is stored,
    ''' the media is parked at the start, and the stored duration and load count are updated.
    ''' </summary>
    Private Sub LoadMedia(ByVal FileName As String)

        Dim LoadErrorCode As Integer

        Dim Duration As Integer
        Dim UseSpecialOutputDevice As Boolean
        Dim NumberOfTimesLoaded As Integer

        'Clear buttons that may be left down
        tbbFF.Pushed = False
        tbbRewind.Pushed = False

        If PlayerData(WindowID, 4) >= 0 AndAlso Setting(94 + PlayerData(WindowID, 4)) <> 0 Then
            UseSpecialOutputDevice = True
        Else
            UseSpecialOutputDevice = False
        End If

        ' Setting this fires tbVolume_ValueChanged, so the zero volume reaches Media1 before the
        ' load. On a failed load it stays at 0 until a later successful load runs CheckVolume.
        tbVolume.Value = 0

        LoadErrorCode = Media1.LoadSound(0, FileName, False, UseSpecialOutputDevice)
        DebugControl.LogMediaError(LoadErrorCode, "Player " & Trim(Str(WindowID + 1)), "LoadMedia")

        Duration = Media1.GetSoundDuration(0)

        If LoadErrorCode >= 0 And Duration > 1000 Then

            PlayerData(WindowID, 14) = FileName
            SeekAndPause(0)
            ' SeekAndPause closes the media and clears field 14 if any of its steps fails, so the
            ' counters are skipped for a file that did not survive parking.
            If Len(PlayerData(WindowID, 14)) = 0 Then
                Exit Sub
            End If

            DataBase.Write(FileName, "Duration", CStr(Duration))
            ' Val of a missing or empty value gives 0, so the first load stores 1.
            NumberOfTimesLoaded = Val(DataBase.Read(FileName, "Loaded"))
            NumberOfTimesLoaded = NumberOfTimesLoaded + 1
            DataBase.Write(FileName, "Loaded", CStr(NumberOfTimesLoaded))

            ' Applies the device without the reload check, since the sound was just loaded with
            ' the current mono flag.
            SetOutputDevice(False)

            CheckVolume()

        Else

            ' PlayerData(WindowID, 14) still holds the previously loaded name here, if any. So a
            ' failed load also closes the old sound and clears the name. If the load call itself
            ' succeeded, the name is set first so the new sound is closed too.
            If LoadErrorCode >= 0 Then
                PlayerData(WindowID, 14) = FileName
            End If
            CloseMedia()

            ' The user gets a queued message. The raw error was already logged right after
            ' LoadSound.
            Info.QueueMessage(Processor.PathFormat(FileName, False, 0, True, True) & " couldn't be loaded", 968)

        End If

    End Sub
    ''' <summary>
    ''' Plays the loaded media. Each successful start adds one to the Played count and sets
    ''' LastPlayed. FirstPlayed is written only while it is still empty, and the track is added to
    ''' History along with the output device in field 4.
    ''' </summary>
    Private Sub PlayMedia()

        Dim ErrorCode As Integer
        Dim NumberOfTimesPlayed As Integer
        Dim FirstPlayedValue As String

        If Len(PlayerData(WindowID, 14)) > 0 Then

            ''Clear buttons that may be left down
            tbbFF.Pushed = False
            tbbRewind.Pushed = False

            ' Does nothing when no path is stored, so play requests on an empty player are
            ' ignored.
            ErrorCode = Media1.PlaySound(0)

            If ErrorCode >= 0 Then

                NumberOfTimesPlayed = Val(DataBase.Read(PlayerData(WindowID, 14), "Played"))
                NumberOfTimesPlayed = NumberOfTimesPlayed + 1
                DataBase.Write(PlayerData(WindowID, 14), "Played", CStr(NumberOfTimesPlayed))

                FirstPlayedValue = DataBase.Read(PlayerData(WindowID, 14), "FirstPlayed")
                If Len(FirstPlayedValue) = 0 Then
                    DataBase.Write(PlayerData(WindowID, 14), "FirstPlayed", CDate(Now()))
                End If
                DataBase.Write(PlayerData(WindowID, 14), "LastPlayed", CDate(Now()))

                History.Add(PlayerData(WindowID, 14), "Player", PlayerData(WindowID, 4))

                PositionAndSizeObjects()

            Else

                DebugControl.LogError("Failed to play media in Player " & Trim(Str(WindowID + 1)), 168)
                CloseMedia()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Pauses the loaded media. Each successful pause takes one off the Played count, and Val of a
    ''' missing value is 0, so the count is held at zero rather than going negative.
    ''' </summary>
    Private Sub PauseMedia()

        Dim ErrorCode As Integer
        Dim NumberOfTimesPlayed As Integer

        If Len(PlayerData(WindowID, 14)) > 0 Then

            ''Clear buttons that may be left down
            tbbFF.Pushed = False
            tbbRewind.Pushed = False

            ErrorCode = Media1.PauseSound(0)

            If ErrorCode >= 0 Then

                NumberOfTimesPlayed = Val(DataBase.Read(PlayerData(WindowID, 14), "Played"))
                NumberOfTimesPlayed = NumberOfTimesPlayed - 1
                If NumberOfTimesPlayed < 0 Then
                    NumberOfTimesPlayed = 0
                End If
                DataBase.Write(PlayerData(WindowID, 14), "Played", CStr(NumberOfTimesPlayed))

                PositionAndSizeObjects()

            Else

                DebugControl.LogError("Media failed to pause in Player " & Trim(Str(WindowID + 1)), 169)
                CloseMedia()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Moves the play position to SeekMS without changing the play state. A failure closes the
    ''' media.
    ''' </summary>
    Private Sub SeekMedia(ByVal SeekMS As UInteger)

        Dim ErrorCode As Integer

        ErrorCode = Media1.SeekSound(0, SeekMS)

        If ErrorCode < 0 Then

            DebugControl.LogError("Media failed to seek in Player " & Trim(Str(WindowID + 1)), 170)
            CloseMedia()

        End If

    End Sub

    ''' <summary>
    ''' Parks the media at SeekMS by playing, pausing and then seeking, in that order. Each result
    ''' is logged on its own, and a failure in any of the three closes the media. Callers test field
    ''' 14 afterwards to find out whether the media survived.
    ''' </summary>
    Private Sub SeekAndPause(ByVal SeekMS As UInteger)
        Dim ErrorCode As Integer
        Dim ErrorCode2 As Integer
        Dim ErrorCode3 As Integer

        ErrorCode = Media1.PlaySound(0)
        DebugControl.LogMediaError(ErrorCode, "Player " & Trim(Str(WindowID + 1)), "SeekAndPause")

        ErrorCode2 = Media1.PauseSound(0)
        DebugControl.LogMediaError(ErrorCode2, "Player " & Trim(Str(WindowID + 1)), "SeekAndPause")

        ErrorCode3 = Media1.SeekSound(0, SeekMS)
        DebugControl.LogMediaError(ErrorCode3, "Player " & Trim(Str(WindowID + 1)), "SeekAndPause")

        If ErrorCode < 0 Or ErrorCode3 < 0 Or ErrorCode2 < 0 Then
            DebugControl.LogError("Media failed to seek and pause in Player " & Trim(Str(WindowID + 1)), 171)
            CloseMedia()
        End If

    End Sub

    ''' <summary>
    ''' With repeat pushed, jumps to the loop start in field 12 once the position is within field 13
    ''' of the end. For example, with a duration of 180000 and field 13 = 500, the jump happens at
    ''' 179500. The timer runs this before CheckMediaRestart, so the jump is made before that
    ''' routine's matching end test.
    ''' </summary>
    Private Sub CheckRepeat()
        If tbbRepeat.Pushed And Media1.GetCurrentPos(0) >= (Media1.GetSoundDuration(0) - PlayerData(WindowID, 13)) Then
            SeekMedia(PlayerData(WindowID, 12))
        End If
    End Sub

    Private Sub CheckMediaRestart()
        ' The end is treated as reached either inside the same end margin used by CheckRepeat or
        ' when Media1 reports the sound stopped. Each tick that meets this runs MediaEnded.
        If Len(PlayerData(WindowID, 14)) > 0 And (Media1.GetCurrentPos(0) >= (Media1.GetSoundDuration(0) - PlayerData(WindowID, 13)) Or Media1.GetPlayerStatus(0) = modModule1.SoundStopped) Then
            MediaEnded(False)
        End If
    End Sub

    ''' <summary>
    ''' Moves TalkoverSuppress 5 points per tick toward its target: 50 while Setting(107) is
    ''' non-zero, otherwise 0. For example, going from 0 to 50 takes 10 ticks, which makes the
    ''' volume ramp instead of jumping.
    ''' </summary>
    Private Sub TalkoverSuppressControl()

        Dim LastTalkoverSuppress As Integer

        If Setting(107) <> 0 Then
            TalkoverSuppressTarget = 50
        Else
            TalkoverSuppressTarget = 0
        End If

        If TalkoverSuppressTarget <> TalkoverSuppress Then

            LastTalkoverSuppress = TalkoverSuppress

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

            ' The volume and status bars are only refreshed on a tick that changed the value.
            If LastTalkoverSuppress <> TalkoverSuppress Then
                SetMediaFactors()
                UpdateStatusBars()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Like TalkoverSuppressControl, but the target is 50 only when field 64 enables it and at
    ''' least one sample player has field 45 above zero. The value moves 5 per tick, clamped to
    ''' 0..100.
    ''' </summary>
    Private Sub SampleSuppressControl()

        Dim LastSampleSuppress As Integer
        Dim i As Integer
        Dim SamplePlayerCurrentlyPlaying As Boolean

        If PlayerData(WindowID, 64) = 0 Then
            SampleSuppressTarget = 0
        Else

            SamplePlayerCurrentlyPlaying = False

            ' Stops at the first sample player found with field 45 above zero, since one is enough
            ' to suppress.
            For i = 0 To SamplePlayer.GetUpperBound(0)
                If SamplePlayerData(i, 45) > 0 Then
                    SamplePlayerCurrentlyPlaying = True
                    Exit For
                End If
            Next i

            If SamplePlayerCurrentlyPlaying Then
                SampleSuppressTarget = 50
            Else
                SampleSuppressTarget = 0
            End If

        End If

        If SampleSuppressTarget <> SampleSuppress Then

            LastSampleSuppress = SampleSuppress

            If SampleSuppress > SampleSuppressTarget Then
                SampleSuppress = SampleSuppress - 5
            ElseIf SampleSuppress < SampleSuppressTarget Then
                SampleSuppress = SampleSuppress + 5
            End If

            If SampleSuppress > 100 Then
                SampleSuppress = 100
            End If

            If SampleSuppress < 0 Then
                SampleSuppress = 0
            End If

            If LastSampleSuppress <> SampleSuppress Then
                SetMediaFactors()
                UpdateStatusBars()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The playback checks run on every tick, even while the window is hidden. Only the display
    ''' updates after the visibility test are skipped.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        UpdateGlobalVariables()
        CommandControl()
        ForwardAndRewind()
        CheckRepeat()
        CheckMediaRestart()
        SampleSuppressControl()
        TalkoverSuppressControl()

        ' Fade work is only done while field 37 is positive.
        If PlayerData(WindowID, 37) > 0 Then
            ControlFade()
        End If

        If Not Me.Visible Then
            Exit Sub
        End If

        ' FlashMe flips on every visible tick, giving the status bars a blink state that
        ' alternates each tick.
        If FlashMe Then FlashMe = False Else FlashMe = True
        UpdateStatusBars()
        UpdateTimeLine()
        ActiveText()

    End Sub
    Private Sub ctmVolumeHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmVolumeHide.Click
        ' Clearing field 69 hides the volume slider. The layout and SetUp are then rerun so the
        ' remaining controls fill the space. The tempo, pitch and rate handlers below use fields
        ' 70 to 72 the same way.
        PlayerData(WindowID, 69) = 0
        PositionAndSizeObjects()
        SetUp()
    End Sub
    Private Sub ctmTempoHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmTempoHide.Click
        PlayerData(WindowID, 70) = 0
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmPitchHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmPitchHide.Click
        PlayerData(WindowID, 71) = 0
        PositionAndSizeObjects()
        SetUp()
    End Sub

    Private Sub ctmRateHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRateHide.Click
        PlayerData(WindowID, 72) = 0
        PositionAndSizeObjects()
        SetUp()
    End Sub
    Private Sub tbVolume_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVolume.ValueChanged
        SetMediaFactors()
    End Sub

    ''' <summary>
    ''' If access is refused, the slider snaps back to 100. That change fires ValueChanged, which
    ''' pushes the value to Media1.
    ''' </summary>
    Private Sub tbVolume_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVolume.Scroll
        If Not User.CheckAccess(81, "change a Player's volume") Then
            tbVolume.Value = 100
            Exit Sub
        End If
        SetMediaFactors()
    End Sub
    ''' <summary>
    ''' Resets tempo to its centre and applies it at once. The pitch and rate resets below work the
    ''' same way.
    ''' </summary>
    Private Sub ctmTempoZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmTempoZero.Click
        tbTempo.Value = 0
        SetMediaFactors()
    End Sub

    Private Sub ctmPitchZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmPitchZero.Click
        tbPitch.Value = 0
        SetMediaFactors()
    End Sub

    Private Sub ctmRateZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRateZero.Click
        tbRate.Value = 0
        SetMediaFactors()
    End Sub
    ''' <summary>
    ''' If access is refused, the slider goes back to its centre (0) and no further factors are
    ''' applied.
    ''' </summary>
    Private Sub tbRate_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRate.Scroll
        If Not User.CheckAccess(11, "change a Player's rate or rate factor") Then
            tbRate.Value = 0
            Exit Sub
        End If
        SetMediaFactors()
    End Sub

    Private Sub tbTempo_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTempo.Scroll
        If Not User.CheckAccess(9, "change a Player's tempo or tempo factor") Then
            tbTempo.Value = 0
            Exit Sub
        End If
        SetMediaFactors()
    End Sub
    Private Sub tbPitch_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPitch.Scroll
        If Not User.CheckAccess(10, "change a Player's pitch or pitch factor") Then
            tbPitch.Value = 0
            Exit Sub
        End If
        SetMediaFactors()
    End Sub

    ''' <summary>
    ''' Sends pitch, tempo, rate and volume to Media1. Each slider value is divided by SliderFactor
    ''' and then scaled by its PlayerData field (fields 1, 0 and 2) taken as a percentage. Does
    ''' nothing while the form is loading.
    ''' </summary>
    Private Sub SetMediaFactors()

        Dim VolumeSuppress As Integer

        If FormLoading Then Exit Sub

        Media1.SetPitch(0, (tbPitch.Value / SliderFactor) * (PlayerData(WindowID, 1) / 100))
        Media1.SetTempoPerc(0, (tbTempo.Value / SliderFactor) * (PlayerData(WindowID, 0) / 100))
        Media1.SetRatePerc(0, (tbRate.Value / SliderFactor) * (PlayerData(WindowID, 2) / 100))

        ' Only the larger of the two suppressions is taken off, not their sum. For example, volume
        ' 100 with sample 50 and talkover 25 sends 50.
        VolumeSuppress = 0

        If SampleSuppress > VolumeSuppress Then
            VolumeSuppress = SampleSuppress
        End If

        If TalkoverSuppress > VolumeSuppress Then
            VolumeSuppress = TalkoverSuppress
        End If

        Media1.SetPlayerVolume(0, tbVolume.Value - VolumeSuppress)

    End Sub

    ''' <summary>
    ''' Makes each slider symmetric around 0 with its range taken from the matching PlayerData
    ''' field. For example, field 0 = 20 gives tempo a range of -20×SliderFactor to 20×SliderFactor,
    ''' with a tick mark every quarter of the maximum.
    ''' </summary>
    Private Sub UpdateSliders()

        tbTempo.Minimum = 0 - (PlayerData(WindowID, 0) * SliderFactor)
        tbTempo.Maximum = PlayerData(WindowID, 0) * SliderFactor
        tbTempo.TickFrequency = CInt(tbTempo.Maximum / 4)

        tbPitch.Minimum = 0 - (PlayerData(WindowID, 1) * SliderFactor)
        tbPitch.Maximum = PlayerData(WindowID, 1) * SliderFactor
        tbPitch.TickFrequency = CInt(tbPitch.Maximum / 4)

        tbRate.Minimum = 0 - (PlayerData(WindowID, 2) * SliderFactor)
        tbRate.Maximum = PlayerData(WindowID, 2) * SliderFactor
        tbRate.TickFrequency = CInt(tbRate.Maximum / 4)

    End Sub


    Private Sub frmPlayer_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The close is always cancelled, so the form is only ever hidden and can be shown again
        ' with its WindowID state intact.
        e.Cancel = True

        If Not User.CheckAccess(7, "close a Player") Then
            Exit Sub
        End If

        If Me.Media1.GetPlayerStatus(0) = modModule1.SoundPlaying Then
            Info.QueueMessage("You can't close a Player while it is playing. Stop the media or use minimise instead", 970)
        Else
            Me.Hide()
            tmrDisplay.Enabled = False
            ' Commands still queued are dropped with the window, as Command.Send drops new ones:
            ' the quit waits until every queue is empty.
            PlayerQueue(WindowID).Clear()

            ' Setting(29) holds the active window. If it pointed here, it is cleared and the
            ' active windows are recalculated.
            If Setting(29) = WindowID Then 'If is active window
                Setting(29) = -1
                Window.SetActiveWindows()
            End If

            CloseMedia()
            KeyControl.ReReserveKeys()
            Command.SendToAll("player", "PLAYERCLOSED", Trim(Str(WindowID)), WindowID)

            ' Field 36 of 0 or more together with a non-zero Setting(201) means this player was
            ' linked, so the links are rebuilt without it.
            If PlayerData(WindowID, 36) >= 0 And Not Setting(201) = 0 Then
                MediaControl.LinkPlayers(True, -1)
            End If

        End If

    End Sub

    'Copy and Paste from here...
    '***************************

    Private Sub ctmsb1CopyToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1CopyToPlaylist.Click

        ' Copy and move share access right 193. The Boolean passed on picks move.
        If Not User.CheckAccess(193, "copy/move media from a Player to a Playlist") Then
            Exit Sub
        End If

        CopyMoveToPlaylist(False)

    End Sub
    Private Sub ctmsb1MoveToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1MoveToPlaylist.Click

        If Not User.CheckAccess(193, "copy/move media from a Player to a Playlist") Then
            Exit Sub
        End If

        CopyMoveToPlaylist(True)

    End Sub

    ''' <summary>
    ''' Handles drops on the status bar. Drop data is "app|window|file|file…". Explorer file drops
    ''' are turned into that same shape with app "explorer" and window -1; other drops are read as a
    ''' String in that format. The first file (element 2) is loaded unless the player is playing.
    ''' </summary>
    Private Sub sb1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles sb1.DragDrop

        Dim IntFiles As System.Array
        ' Only the String type of this value is used, to ask the drag data for text.
        Dim DropData As String = "dummy"
        Dim DataList() As String

        Dim SourceApp As String
        Dim SourceWindow As Integer

        Dim i As Integer
        Dim DestinationApp As String
        Dim DestinationWindow As Integer

        Dim OldLoadedFile As String

        Dim NewMediaFiles As String

        IntFiles = e.Data.GetData(FileDrop)

        If (IntFiles Is Nothing) = False Then

            SourceApp = "explorer|-1|"
            For i = 0 To IntFiles.GetUpperBound(0)
                ' Each path is followed by "|", so Split leaves an empty last element. The Len
                ' test below skips it.
                SourceApp = SourceApp & IntFiles(i) & "|"
            Next i

        Else

            SourceApp = e.Data.GetData(DropData.GetType())

        End If

        DataList = Split(SourceApp, "|")

        SourceApp = DataList(0)
        SourceWindow = Val(DataList(1))

        If Media1.GetPlayerStatus(0) = modModule1.SoundPlaying Then
            Info.QueueMessage("Could not drop media file onto Player " & Trim(Str(WindowID + 1)) & " because it is playing", 282)
        Else
            OldLoadedFile = ""
            If Len(PlayerData(WindowID, 14)) > 0 Then
                OldLoadedFile = PlayerData(WindowID, 14)
            End If
            LoadMedia(DataList(2))
            ' The first entry is replaced by the file that was loaded before, or by "" if none
            ' was. So a playlist gets the displaced file rather than the one just loaded. For
            ' example, with A loaded and B, C dropped, B is loaded and "A*C*" is sent.
            DataList(2) = OldLoadedFile
        End If

        DestinationApp = ""
        DestinationWindow = -1

        If PlayerData(WindowID, 34) >= 0 Then 'Part of playlist
            DestinationWindow = PlayerData(WindowID, 34)
            DestinationApp = "playlist"
        Else
            ' A free player forwards to the drop's source. Only a source of "playlist" leads to
            ' anything being sent below, so files dragged from a playlist and displaced here
            ' return to that playlist.
            DestinationWindow = SourceWindow
            DestinationApp = SourceApp
        End If

        If DestinationApp = "playlist" Then
            If DataList.Length > 2 Then
                NewMediaFiles = ""
                For i = 2 To DataList.Length - 1
                    If Len(DataList(i)) > 0 Then
                        NewMediaFiles = NewMediaFiles & DataList(i) & "*"
                    End If
                Next i
                If Len(NewMediaFiles) > 0 Then
                    Command.Send("playlist", "ADDTOPLAYLIST|1", NewMediaFiles, DestinationWindow)
                    ' The source is told the drop finished only when files were actually sent; as
                    ' in the Playlist, Explorer and the History Reporter are not told.
                    If SourceApp <> "explorer" And SourceApp <> "historyreporter" Then Command.Send(SourceApp, "PLAYLISTDRAGDROPCOMPLETE", "", SourceWindow)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Accepts text or file drops as a copy and brings this player to the front. Anything else is
    ''' refused.
    ''' </summary>
    Private Sub sb1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles sb1.DragEnter

        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(FileDrop) Then
            e.Effect = DragDropEffects.Copy

            'Make this window active
            '*******************************

            Me.Focus()
            Me.BringToFront()

        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub ctmsb1MediaInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1MediaInformation.Click

        Dim NoMediaMessage As String

        If Not User.CheckAccess(133, "open the Media Information Window") Then
            Exit Sub
        End If

        ' The Media Information window is only told about the file and shown when a file is
        ' loaded.
        If Len(PlayerData(WindowID, 14)) > 0 Then

            NoMediaMessage = ""

            Command.Send("mediainfo", "ADDFILES", PlayerData(WindowID, 14), -1)
            MediaInfo.Show()

        End If

    End Sub

    Private Sub ctmsb1HideMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1HideMe.Click

        If Not User.CheckAccess(74, "hide a Status Bar in a Player Window") Then
            Exit Sub
        End If

        ' Clearing field 53 hides the status bar, which is then redrawn and laid out again by
        ' SetUp.
        PlayerData(WindowID, 53) = 0
        UpdateStatusBars()
        SetUp()

    End Sub

    Private Sub ctmsb1ManualLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1ManualLoad.Click

        Dim Results As DialogResult

        If Not User.CheckAccess(86, "manually load media into a Player") Then
            Exit Sub
        End If

        ' Loading while playing is refused. Otherwise the dialog's chosen file goes through
        ' LoadMedia, so all its checks and counters apply.
        If Media1.GetPlayerStatus(0) = modModule1.SoundPlaying Then
            Info.QueueMessage("You can't load a file into a Player while it is still playing", 1073)
        Else
            ofd1.Title = "Load audio file"
            ofd1.Filter = modModule1.AcceptedFilesPattern
            Results = ofd1.ShowDialog()
            If Results = DialogResult.OK Then
                LoadMedia(ofd1.FileName)
            End If
        End If

    End Sub

    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click

        If Not User.CheckAccess(6, "change a Player's font style") Then
            Exit Sub
        End If

        ' Any value other than 1 becomes 1, so the field always ends up holding 0 or 1.
        If PlayerData(WindowID, 19) = Int(1) Then
            PlayerData(WindowID, 19) = Int(0)
        Else
            PlayerData(WindowID, 19) = Int(1)
        End If

        SetUp()
        PositionAndSizeObjects()

    End Sub

    '*************************
    'to here...

#End Region

End Class
