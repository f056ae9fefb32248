' Stand-in for the AudioDjStudio audio component, a third-party library that can't be had, with
' only the members the program calls. It reads each file's real length with TagLibSharp and keeps a
' clock per player for play, pause, seek and stop, at the set tempo or rate; the position stops at
' the end with the Stopped status, a last buffer's time after reaching it. The sound card is a
' plain stand-in: one output device, no sound.
' Error codes are the ones DebugControl.GetMediaError names.
Namespace AudioDjStudio

    Public Enum enumPlayerStatus
        SOUND_NONE = 0
        SOUND_PLAYING = 1
        SOUND_PAUSED = 2
        SOUND_STOPPED = 3
        SOUND_BUFFERING = 4
    End Enum

    Public Enum enumVuBandsMode
        MONO_LED = 0
        MONO_ANALOG = 1
    End Enum

    <Serializable()> Public Class FaderObject
    End Class

    Public Class VuMeter
        Public ColorBackground(15) As Color, ColorBands(15) As Color, ColorPeaks(15) As Color
        Public BandType(15) As enumVuBandsMode
        Private Hwnds(15) As IntPtr, Visible(15) As Boolean
        ''' <summary>
        ''' Create, SetHwnd and Show only store the window handle and the shown flag for each
        ''' player, and nothing is ever drawn from them. The real meter paints the sound levels into
        ''' that window.
        ''' </summary>
        Public Function Create(ByVal Player As Integer, ByVal Hwnd As IntPtr) As Integer
            Hwnds(Player) = Hwnd
            Return 0
        End Function
        Public Function SetHwnd(ByVal Player As Integer, ByVal Hwnd As IntPtr) As Integer
            Hwnds(Player) = Hwnd
            Return 0
        End Function
        Public Function Show(ByVal Player As Integer, ByVal bShow As Boolean) As Integer
            Visible(Player) = bShow
            Return 0
        End Function
    End Class

    Public Class AudioDjStudio
        Inherits System.Windows.Forms.UserControl

        Private Class Sound
            Public FileName As String
            Public Duration As Integer
            Public Status As enumPlayerStatus = enumPlayerStatus.SOUND_NONE
            Public PositionAtStart As Double
            Public Started As Date
            Public Tempo As Double, Rate As Double
            Public Function Speed() As Double
                Return (1 + Tempo / 100) * (1 + Rate / 100)
            End Function
            Public Volume As Integer = 100
            Public OutputDevice As Short, Balance As Integer
        End Class

        Private Players() As Sound
        Public Fader As FaderObject
        Public ReadOnly DisplayVUMeter As New VuMeter

        ' The component has nothing to show on a form while the program runs.
        Public Sub New()
            Visible = False
        End Sub

        Public Function InitSoundSystem(ByVal nPlayers As Integer, ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, Optional ByVal e As Integer = 0) As Integer
            If Not Players Is Nothing Then Return -14
            ReDim Players(nPlayers - 1)
            For I As Integer = 0 To nPlayers - 1
                Players(I) = New Sound
            Next
            Return 0
        End Function

        Public Function GetOutputDevicesCount() As Integer
            Return 1
        End Function

        Public Function GetOutputDeviceDesc(ByVal Device As Integer) As String
            If Device <> 0 Then Return ""
            Return "Default output device (no sound on this machine)"
        End Function

        Private Function Player(ByVal Index As Integer) As Sound
            If Players Is Nothing OrElse Index < 0 OrElse Index > Players.GetUpperBound(0) Then Return Nothing
            Return Players(Index)
        End Function

        Public Function LoadSound(ByVal Index As Integer, ByVal FileName As String, Optional ByVal Preload As Boolean = False, Optional ByVal Mono As Boolean = False) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            CloseSound(Index)
            If Not IO.File.Exists(FileName) Then Return -6
            Try
                Using F As TagLib.File = TagLib.File.Create(FileName)
                    P.Duration = CInt(F.Properties.Duration.TotalMilliseconds)
                End Using
            Catch ex As TagLib.UnsupportedFormatException
                Return -21
            Catch ex As Exception
                Return -6
            End Try
            If P.Duration <= 0 Then Return -6
            P.FileName = FileName
            P.PositionAtStart = 0
            P.Status = enumPlayerStatus.SOUND_STOPPED
            Return 0
        End Function

        Public Function CloseSound(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            P.FileName = Nothing
            P.Duration = 0
            P.PositionAtStart = 0
            P.Status = enumPlayerStatus.SOUND_NONE
            Return 0
        End Function

        ' While playing, the position is the one at the last start plus the time since, at the set speed.
        ' At the end it stays on the duration, still playing, while the card plays its last buffer
        ' (EndBuffer ms), as the Player's repeat needs to see the end before the sound stops.
        Private Const EndBuffer As Integer = 250
        Private Function Position(ByVal P As Sound) As Double
            If P.Status <> enumPlayerStatus.SOUND_PLAYING Then Return P.PositionAtStart
            Dim Pos As Double = P.PositionAtStart + (Now - P.Started).TotalMilliseconds * P.Speed
            If Pos >= P.Duration And Pos < P.Duration + EndBuffer * P.Speed Then Return P.Duration
            If Pos >= P.Duration Then
                P.Status = enumPlayerStatus.SOUND_STOPPED
                P.PositionAtStart = P.Duration
                Return P.Duration
            End If
            Return Pos
        End Function

        Public Function PlaySound(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            If P.Status = enumPlayerStatus.SOUND_PLAYING Then Return 0
            If P.PositionAtStart >= P.Duration Then P.PositionAtStart = 0
            P.Started = Now
            P.Status = enumPlayerStatus.SOUND_PLAYING
            Return 0
        End Function

        Public Function PauseSound(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            P.PositionAtStart = Position(P)
            If P.Status = enumPlayerStatus.SOUND_PLAYING Then P.Status = enumPlayerStatus.SOUND_PAUSED
            Return 0
        End Function

        Public Function StopSound(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            P.PositionAtStart = 0
            P.Status = enumPlayerStatus.SOUND_STOPPED
            Return 0
        End Function

        Public Function SeekSound(ByVal Index As Integer, ByVal Milliseconds As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            If Milliseconds < 0 Or Milliseconds > P.Duration Then Return -3
            P.PositionAtStart = Milliseconds
            P.Started = Now
            Return 0
        End Function

        Public Function GetSoundDuration(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            Return P.Duration
        End Function

        Public Function GetCurrentPos(ByVal Index As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If P.FileName Is Nothing Then Return -20
            Return CInt(Position(P))
        End Function

        Public Function GetPlayerStatus(ByVal Index As Integer) As enumPlayerStatus
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return enumPlayerStatus.SOUND_NONE
            Position(P)
            Return P.Status
        End Function

        Public Function SetPlayerVolume(ByVal Index As Integer, ByVal Volume As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If Volume < 0 Or Volume > 100 Then Return -3
            P.Volume = Volume
            Return 0
        End Function

        Public Function SetPlayerOutputDevice(ByVal Index As Integer, ByVal Device As Short) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If Device < 0 Or Device >= GetOutputDevicesCount() Then Return -5
            P.OutputDevice = Device
            Return 0
        End Function

        Public Function SetPlayerBalance(ByVal Index As Integer, ByVal Balance As Integer) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            If Balance < -100 Or Balance > 100 Then Return -3
            P.Balance = Balance
            Return 0
        End Function

        ' Tempo and rate change the speed the clock runs at; pitch alone leaves it. The position so
        ' far is kept before the speed changes.
        Public Function SetTempoPerc(ByVal Index As Integer, ByVal Percent As Single) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            P.PositionAtStart = Position(P)
            P.Started = Now
            P.Tempo = Percent
            Return 0
        End Function

        Public Function SetRatePerc(ByVal Index As Integer, ByVal Percent As Single) As Integer
            Dim P As Sound = Player(Index)
            If P Is Nothing Then Return -1
            P.PositionAtStart = Position(P)
            P.Started = Now
            P.Rate = Percent
            Return 0
        End Function

        ''' <summary>
        ''' Semitones is thrown away here. No field keeps it, and any value returns 0 for a valid
        ''' player index. The real component changes the pitch of the sound.
        ''' </summary>
        Public Function SetPitch(ByVal Index As Integer, ByVal Semitones As Single) As Integer
            If Player(Index) Is Nothing Then Return -1
            Return 0
        End Function

    End Class

End Namespace
