' Turns media library error numbers into log messages and manages keyboard shortcuts as
' application key codes. An application key code is a base key code plus a fixed offset, with one
' band of 300 codes for each modifier combination. Reservations are kept in one shared string,
' Setting(82), as a run of four-digit codes each followed by "|". ReserveKey appends to it,
' UnreserveKey removes one entry, and IsKeyReserved and HowManyTimesIsKeyReserved search it.
' ReReserveKeys empties the string and rebuilds it from global settings and from the key slots of
' each open window, so keys held only by a closed window become free again. KeyOrder strings use
' the same five-character layout, which GetNextAvailableKey and GetSpecificKeyOrder read by
' position.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Web.HttpUtility
Imports AudioDjStudio
Partial Module modModule1
    Partial Public Class DebugControl
        ''' <summary>
        ''' Maps a negative media error number to a readable message and returns Nothing for zero or
        ''' positive values. Codes -1 to -49 and -98 to -100 have fixed texts. Any other negative
        ''' number, such as -60, gets the generic undefined-error message. No return type is
        ''' declared, so under Option Strict Off the result is an Object.
        ''' </summary>
        Public Shared Function GetMediaError(ByVal ErrorID As Integer)
            If ErrorID < 0 Then
                Dim Message As String
                If ErrorID = -1 Then
                    Message = "The call was made to an invalid player"
                ElseIf ErrorID = -2 Then
                    Message = "Media problem: Not enough memory"
                ElseIf ErrorID = -3 Then
                    Message = "The value of one of the parameters passed to the method was out of range"
                ElseIf ErrorID = -4 Then
                    Message = "Not used by this control"
                ElseIf ErrorID = -5 Then
                    Message = "The sound card chosen as the output device is not a compatible sound card"
                ElseIf ErrorID = -6 Then
                    Message = "Invalid sound file"
                ElseIf ErrorID = -7 Then
                    Message = "Invalid playlist file"
                ElseIf ErrorID = -8 Then
                    Message = "A file create failed"
                ElseIf ErrorID = -9 Then
                    Message = "The source position of a playlist item is invalid (out of range)"
                ElseIf ErrorID = -10 Then
                    Message = "The destination position of a playlist item is out invalid (out of range)"
                ElseIf ErrorID = -11 Then
                    Message = "The selected mixer index is out of range"
                ElseIf ErrorID = -12 Then
                    Message = "The selected special effect is not available"
                ElseIf ErrorID = -13 Then
                    Message = "Error during Internet stream buffering"
                ElseIf ErrorID = -14 Then
                    Message = "The control has already been initialized"
                ElseIf ErrorID = -15 Then
                    Message = "No Internet connection can be established"
                ElseIf ErrorID = -16 Then
                    Message = "Connection timeout"
                ElseIf ErrorID = -17 Then
                    Message = "The EAX effects are not available on the current sound card"
                ElseIf ErrorID = -18 Then
                    Message = "DirectX effects not available"
                ElseIf ErrorID = -19 Then
                    Message = "The DirectX version is older than version 8"
                ElseIf ErrorID = -20 Then
                    Message = "The last operation failed because no sound was loaded"
                ElseIf ErrorID = -21 Then
                    Message = "The last operation failed because the loaded format is not supported"
                ElseIf ErrorID = -22 Then
                    Message = "The sound card chosen as the output device doesn't have a valid driver"
                ElseIf ErrorID = -23 Then
                    Message = "The given song cannot be used for mixing purposes"
                ElseIf ErrorID = -24 Then
                    Message = "Unsupported"
                ElseIf ErrorID = -25 Then
                    Message = "The Tempo change failed"
                ElseIf ErrorID = -26 Then
                    Message = "The Playback rate change failed"
                ElseIf ErrorID = -27 Then
                    Message = "The Pitch change failed"
                ElseIf ErrorID = -28 Then
                    Message = "The given equalizer band is not available"
                ElseIf ErrorID = -29 Then
                    Message = "The visual feedback you are trying to allocate already exists"
                ElseIf ErrorID = -30 Then
                    Message = "You are trying to use a visual feedback that doesn't exist"
                ElseIf ErrorID = -31 Then
                    Message = "It is not possible to perform a fade-in/fade-out using a single player"
                ElseIf ErrorID = -32 Then
                    Message = "The fader is not ready"
                ElseIf ErrorID = -33 Then
                    Message = "A trigger with the given identification number already exists"
                ElseIf ErrorID = -34 Then
                    Message = "The selected trigger doesn't exist"
                ElseIf ErrorID = -35 Then
                    Message = "The specified CD drive is invalid"
                ElseIf ErrorID = -36 Then
                    Message = "The specified drive is not ready"
                ElseIf ErrorID = -37 Then
                    Message = "The specified CD audio track is invalid"
                ElseIf ErrorID = -38 Then
                    Message = "The requested CD action is invalid"
                ElseIf ErrorID = -39 Then
                    Message = "The requested CD identification code is invalid"
                ElseIf ErrorID = -40 Then
                    Message = "The requested CD identification is not available"
                ElseIf ErrorID = -41 Then
                    Message = "The specified track is not an audio track"
                ElseIf ErrorID = -42 Then
                    Message = "The specified CD drive is busy loading another audio track"
                ElseIf ErrorID = -43 Then
                    Message = "Cannot fade on player A"
                ElseIf ErrorID = -44 Then
                    Message = "Cannot fade on player B"
                ElseIf ErrorID = -45 Then
                    Message = "Cannot use the given playlist for fading because all of the contained song duration is shorter than the overall fading time"
                ElseIf ErrorID = -46 Then
                    Message = "Cannot fade two players that are already playing"
                ElseIf ErrorID = -47 Then
                    Message = "Cannot fade songs whose duration is shorter than the overall fading time"
                ElseIf ErrorID = -48 Then
                    Message = "The requested information is currently unavailable"
                ElseIf ErrorID = -49 Then
                    Message = "The component is not initialized"
                ElseIf ErrorID = -98 Then
                    Message = "The current product edition doesn't support this feature"
                ElseIf ErrorID = -99 Then
                    Message = "The current product edition cannot create other players"
                ElseIf ErrorID = -100 Then
                    Message = "An unknown error occurred"
                Else
                    Message = "An undefined error occurred"
                End If
                Return Message
            Else
                Return Nothing
            End If
        End Function
        Public Shared Sub LogMediaError(ByVal ErrorID As Integer, ByVal FormName As String, ByVal SubRoutineName As String)
            ' Len of Nothing is 0 in Visual Basic, so a zero or positive ErrorID logs nothing. A
            ' negative one is logged with log code 187, followed by the form and routine names.
            Dim Message As String = GetMediaError(ErrorID)
            If Len(Message) > 0 Then
                LogError(Message & " (Form:" & FormName & " Sub:" & SubRoutineName & ")", 187)
            End If
        End Sub
    End Class
    Partial Public Class KeyControl
        ''' <summary>
        ''' Key presses are accepted only while every flag in StopKeyDetection is False; any single
        ''' True flag blocks them.
        ''' </summary>
        Public Shared Function CanAcceptKeyPress() As Boolean
            Dim I As Integer
            Dim R As Boolean
            R = True
            For I = 0 To StopKeyDetection.GetUpperBound(0)
                If StopKeyDetection(I) = True Then
                    R = False
                    ' Exit Function returns the function's own value. That value is never
                    ' assigned, so it is False, the same as R.
                    Exit Function
                End If
            Next I
            Return R
        End Function
        'Show the keyselection form
        Public Shared Function Show(ByVal PositionX As Integer, ByVal PositionY As Integer, ByVal Caption As String, ByVal WindowTypeToReturn As String, ByVal WindowIDToReturn As Integer, ByVal AppKeyCodeToHighlight As Integer)
            ' Packs the arguments into one "|"-separated string for the keyselect window. Str puts
            ' a leading space before non-negative numbers, so Str(5) gives " 5". A Caption that
            ' contains "|" shifts every field after it.
            Call Command.Send("keyselect", "SHOW", Str(PositionX) & "|" & Str(PositionY) & "|" & Caption & "|" & WindowTypeToReturn & "|" & Str(WindowIDToReturn) & "|" & Str(AppKeyCodeToHighlight), -1)
        End Function
        'Convert the application key code to a VB key code
        Public Shared Function GetVBKeyCode(ByVal AppKeyCode As Integer) As Integer
            ' Removes the modifier offset, using the same bands that GetAppKeyCode adds. For
            ' example, 1865 lies in 1800 to 2099 (Control+Alt), so the result is 1865 - 1800 = 65.
            ' Codes above 2399 come back unchanged.
            Dim KeyCodeOffset As Integer
            KeyCodeOffset = 0
            If AppKeyCode <= 299 Then
                KeyCodeOffset = 0
            ElseIf AppKeyCode <= 599 Then
                KeyCodeOffset = 300
            ElseIf AppKeyCode <= 899 Then
                KeyCodeOffset = 600
            ElseIf AppKeyCode <= 1199 Then
                KeyCodeOffset = 900
            ElseIf AppKeyCode <= 1499 Then
                KeyCodeOffset = 1200
            ElseIf AppKeyCode <= 1799 Then
                KeyCodeOffset = 1500
            ElseIf AppKeyCode <= 2099 Then
                KeyCodeOffset = 1800
            ElseIf AppKeyCode <= 2399 Then
                KeyCodeOffset = 2100
            End If
            Return AppKeyCode - KeyCodeOffset
        End Function
        'Get the Application keycode based on a regular VB Keycode
        Public Shared Function GetAppKeyCode(ByVal VBKeyCode As Integer, ByVal KeyControl As Boolean, ByVal KeyShift As Boolean, ByVal KeyAlt As Boolean) As Integer
            ' The seven conditions exclude each other, so at most one offset is added, and with no
            ' modifier the code is left as it is. Control+Alt on key 65 gives 65 + 1800 = 1865.
            ' The base code must stay below 300 for GetVBKeyCode and GetEnglishDescription to
            ' recover it.
            Dim AppKeyCode As Integer
            AppKeyCode = VBKeyCode
            If KeyShift = True And KeyAlt = True And KeyControl = True Then AppKeyCode = AppKeyCode + 2100
            If KeyControl = True And KeyAlt = True And KeyShift = False Then AppKeyCode = AppKeyCode + 1800
            If KeyShift = True And KeyControl = True And KeyAlt = False Then AppKeyCode = AppKeyCode + 1500
            If KeyShift = True And KeyAlt = True And KeyControl = False Then AppKeyCode = AppKeyCode + 1200
            If KeyAlt = True And KeyShift = False And KeyControl = False Then AppKeyCode = AppKeyCode + 900
            If KeyControl = True And KeyAlt = False And KeyShift = False Then AppKeyCode = AppKeyCode + 600
            If KeyShift = True And KeyAlt = False And KeyControl = False Then AppKeyCode = AppKeyCode + 300
            GetAppKeyCode = AppKeyCode
        End Function
        'Check if a certain key is available or reserved
        Public Shared Function IsKeyReserved(ByVal AppKeyCode As Integer) As Boolean
            Dim KeyCode As String
            ' Format with "0000" pads the code to four digits, so 65 becomes "0065|". Every "|" in
            ' the list closes a four-digit entry, so this search can only match the entry 0065
            ' itself, as long as every stored code has four digits.
            KeyCode = VB.Format(AppKeyCode, "0000") & "|"
            If InStr(Setting(82), KeyCode) > 0 Then
                Return True
            Else
                Return False
            End If
        End Function
        'Count how many times a certain key is reserved
        Public Shared Function HowManyTimesIsKeyReserved(ByVal AppKeyCode As Integer) As Integer
            Dim KeyCode As String
            ' ReserveKey appends without checking for duplicates, so a key held by several open
            ' windows appears several times. This count gives the number of reservations for that
            ' key.
            KeyCode = VB.Format(AppKeyCode, "0000") & "|"
            Return Processor.CountOccurrences(Setting(82), KeyCode)
        End Function
        'Check if a key is available
        Public Shared Function IsKeyAvailable(ByVal AppKeyCode As Integer) As Boolean
            Dim KeyCode As String
            ' KeyNA uses the same four-digits-plus-"|" layout as Setting(82). A code listed in
            ' KeyNA is reported unavailable whether or not it is reserved.
            KeyCode = VB.Format(AppKeyCode, "0000") & "|"
            If InStr(KeyNA, KeyCode) > 0 Then
                Return False
            Else
                Return True
            End If
        End Function
        'Go thru all the windows and make sure all reserved keys can be pressed and
        'reserve keys in windows that are not closed
        Public Shared Sub ReReserveKeys()
            Dim P As Integer
            ' The list is emptied first and then rebuilt, so keys of closed windows drop out. A
            ' key held by several slots is appended once per slot, which keeps the duplicates that
            ' HowManyTimesIsKeyReserved counts.
            Setting(82) = ""
            'Reserve the app keys that are always available
            For P = 130 To 149
                If Setting(P) > 0 Then
                    ReserveKey(Setting(P))
                End If
            Next P
            'Reserve all the player keys
            For P = 0 To Player.GetUpperBound(0)
                Dim PL As Integer
                ' Only open players contribute, and each one keeps its key assignments in data
                ' slots 80 to 99.
                If Window.IsPlayerOpen(P) = True Then
                    For PL = 80 To 99
                        If PlayerData(P, PL) > 0 Then
                            ReserveKey(PlayerData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            ' Sample players keep keys in three separate slot ranges: 100 to 119, 15 to 34 and 35
            ' to 44. Each range is walked by its own loop over the same open sample players.
            For P = 0 To SamplePlayer.GetUpperBound(0)
                Dim PL As Integer
                If Window.IsSamplePlayerOpen(P) = True Then
                    For PL = 100 To 119
                        If SamplePlayerData(P, PL) > 0 Then
                            ReserveKey(SamplePlayerData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            For P = 0 To SamplePlayer.GetUpperBound(0)
                Dim PL As Integer
                If Window.IsSamplePlayerOpen(P) = True Then
                    For PL = 15 To 34
                        If SamplePlayerData(P, PL) > 0 Then
                            ReserveKey(SamplePlayerData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            For P = 0 To SamplePlayer.GetUpperBound(0)
                Dim PL As Integer
                If Window.IsSamplePlayerOpen(P) = True Then
                    For PL = 35 To 44
                        If SamplePlayerData(P, PL) > 0 Then
                            ReserveKey(SamplePlayerData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            'Reserve all the playlist keys
            For P = 0 To Playlist.GetUpperBound(0)
                Dim PL As Integer
                ' Playlists use slots 90 to 99, and only while the playlist window is open.
                If Window.IsPlaylistOpen(P) = True Then
                    For PL = 90 To 99
                        If PlaylistData(P, PL) > 0 Then
                            ReserveKey(PlaylistData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            'Reserve all the query keys
            For P = 0 To Query.GetUpperBound(0)
                Dim PL As Integer
                ' Queries use slots 70 to 79, mixers 120 to 129 and filters 20 to 29, each only
                ' while its window is open.
                If Window.IsQueryOpen(P) = True Then
                    For PL = 70 To 79
                        If QueryData(P, PL) > 0 Then
                            ReserveKey(QueryData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            'Reserve all the mixer keys
            For P = 0 To Mixer.GetUpperBound(0)
                Dim PL As Integer
                If Window.IsMixerOpen(P) = True Then
                    For PL = 120 To 129
                        If MixerData(P, PL) > 0 Then
                            ReserveKey(MixerData(P, PL))
                        End If
                    Next PL
                End If
            Next P
            'Reserve all the filter keys
            For P = 0 To Filter.GetUpperBound(0)
                Dim PL As Integer
                If Window.IsFilterOpen(P) = True Then
                    For PL = 20 To 29
                        If FilterData(P, PL) > 0 Then
                            ReserveKey(FilterData(P, PL))
                        End If
                    Next PL
                End If
            Next P
        End Sub
        'Reserve a key
        Public Shared Sub ReserveKey(ByVal AppKeyCode As Integer)
            Dim KeyCode As String
            ' A code of zero or less is not stored. It is logged with code 188 and ignored.
            If AppKeyCode <= 0 Then
                DebugControl.LogError("Couldn't reserve key " & CStr(AppKeyCode) & " because the application key code was not valid", 188)
                Exit Sub
            End If
            KeyCode = VB.Format(AppKeyCode, "0000") & "|"
            ' Appends without checking for an existing entry, so the same key can be reserved more
            ' than once.
            Setting(82) = Setting(82) & KeyCode
        End Sub
        'Unreserve a key
        Public Shared Function UnreserveKey(ByVal AppKeyCode As Integer) As Boolean
            Dim KeyCode As String
            ' Returns False when the key is not in the list, which tells the caller that nothing
            ' was removed.
            If IsKeyReserved(AppKeyCode) = False Then Return False
            KeyCode = VB.Format(AppKeyCode, "0000") & "|"
            ' Replace with start 1 and count 1 removes only the first matching entry. A key
            ' reserved twice, for example by two open windows, stays reserved after one call.
            Setting(82) = Replace(Setting(82), KeyCode, "", 1, 1)
            Return True
        End Function
        'Get the application key code based on the key description
        Public Shared Function GetAppKeyCodeFromDescription(ByVal Description As String) As Integer
            Dim I As Integer
            ' Returns -1 when no entry matches. Otherwise the result is the KeyDesc index, which
            ' is a base code without any modifier offset.
            GetAppKeyCodeFromDescription = -1
            For I = 0 To KeyDesc.GetUpperBound(0)
                ' The comparison ignores case. Empty KeyDesc entries are skipped, so a blank
                ' Description never matches one, and the first match wins.
                If LCase(Description) = LCase(KeyDesc(I)) And KeyDesc(I) <> "" Then
                    GetAppKeyCodeFromDescription = I
                    Exit For
                End If
            Next I
        End Function
        'Get the english name/description based on the application keycode
        Public Shared Function GetEnglishDescription(ByVal AppKeyCode As Integer) As String
            ' Modifier names come from KeyShiftStr, KeyControlStr and KeyAltStr. They are always
            ' joined in the order Shift, Control, Alt, each followed by "+", in front of the base
            ' key's KeyDesc text. For example, 1865 lies in the Control+Alt band and reduces to
            ' 65, so the result is the Control and Alt names followed by KeyDesc(65).
            Dim KeyCodeOffset As Integer
            ' Zero or a negative code means no key is assigned and gives an empty string without
            ' reading KeyDesc.
            If AppKeyCode <= 0 Then Return ""
            Dim SH As String = ""
            Dim CT As String = ""
            Dim AL As String = ""
            KeyCodeOffset = 0
            If AppKeyCode <= 299 Then
                KeyCodeOffset = 0
            ElseIf AppKeyCode <= 599 Then
                KeyCodeOffset = 300
                SH = KeyShiftStr & "+"
            ElseIf AppKeyCode <= 899 Then
                KeyCodeOffset = 600
                CT = KeyControlStr & "+"
            ElseIf AppKeyCode <= 1199 Then
                KeyCodeOffset = 900
                AL = KeyAltStr & "+"
            ElseIf AppKeyCode <= 1499 Then
                KeyCodeOffset = 1200
                SH = KeyShiftStr & "+"
                AL = KeyAltStr & "+"
            ElseIf AppKeyCode <= 1799 Then
                KeyCodeOffset = 1500
                SH = KeyShiftStr & "+"
                CT = KeyControlStr & "+"
            ElseIf AppKeyCode <= 2099 Then
                KeyCodeOffset = 1800
                CT = KeyControlStr & "+"
                AL = KeyAltStr & "+"
            ElseIf AppKeyCode <= 2399 Then
                KeyCodeOffset = 2100
                CT = KeyControlStr & "+"
                AL = KeyAltStr & "+"
                SH = KeyShiftStr & "+"
            End If
            ' Above 2399 no offset applies, so KeyDesc is indexed with the full code.
            AppKeyCode = AppKeyCode - KeyCodeOffset
            Return SH & CT & AL & KeyDesc(AppKeyCode)
        End Function
        'Check if the key contains the shift key
        Public Shared Function IsShift(ByVal AppKeyCode) As Boolean
            ' Returns True for the bands that include Shift: 300 to 599, 1200 to 1499 (Shift+Alt),
            ' 1500 to 1799 (Shift+Control) and 2100 to 2399 (all three). The second test reduces
            ' to AppKeyCode > 1199, which skips the Control and Alt bands from 600 to 1199. The
            ' range 1800 to 2099 (Control+Alt) falls through every branch and gives False. The
            ' parameter has no type, so under Option Strict Off these comparisons are late-bound.
            IsShift = False
            If AppKeyCode > 299 Then
                If AppKeyCode <= 599 Then
                    Return True
                ElseIf AppKeyCode > 899 AndAlso AppKeyCode > 1199 Then
                    If AppKeyCode <= 1499 Then
                        Return True
                    ElseIf AppKeyCode <= 1799 Then
                        Return True
                    ElseIf AppKeyCode > 2099 AndAlso AppKeyCode <= 2399 Then
                        Return True
                    End If
                End If
            End If
        End Function
        'Check if the key contains the control key
        Public Shared Function IsControl(ByVal AppKeyCode) As Boolean
            ' Returns True for 600 to 899, 1500 to 1799, 1800 to 2099 and 2100 to 2399, the bands
            ' that include Control. Each compound test reduces to its larger bound. For example,
            ' 1300 passes > 599 but fails both <= 899 and > 1499, so it gives False, as does every
            ' code at or below 599.
            IsControl = False
            If AppKeyCode > 299 And AppKeyCode > 599 Then
                If AppKeyCode <= 899 Then
                    Return True
                ElseIf (AppKeyCode > 1199 And AppKeyCode > 1499) Then
                    If AppKeyCode <= 1799 Then
                        Return True
                    ElseIf AppKeyCode <= 2099 Then
                        Return True
                    ElseIf (AppKeyCode <= 2399) Then
                        Return True
                    End If
                End If
            End If
        End Function
        'Check if the key contains the alt key
        Public Shared Function IsAlt(ByVal AppKeyCode) As Boolean
            ' Returns True for 900 to 1199, 1200 to 1499, 1800 to 2099 and 2100 to 2399, the bands
            ' that include Alt. The first test reduces to AppKeyCode > 899. The range 1500 to 1799
            ' (Shift+Control) matches neither inner branch and gives False.
            IsAlt = False
            If AppKeyCode > 299 And AppKeyCode > 599 And AppKeyCode > 899 Then
                If AppKeyCode <= 1199 Then
                    Return True
                ElseIf AppKeyCode <= 1499 Then
                    Return True
                ElseIf AppKeyCode > 1799 Then
                    If AppKeyCode <= 2099 Then
                        Return True
                    ElseIf AppKeyCode <= 2399 Then
                        Return True
                    End If
                End If
            End If
        End Function
        'Get the next available key based on the current order
        Public Shared Function GetNextAvailableKey(ByVal KeyIndex As Integer) As Integer
            ' KeyOrder(KeyIndex) is read as four-digit codes placed every five characters. The
            ' loop stops at Len - 3 so that each four-character read fits. For "0065|0066|" it
            ' reads 0065 and then 0066 and returns the first one not reserved. A result of 0 means
            ' the list is empty or every code in it is reserved.
            Dim I As Integer
            Dim T As Integer
            T = 0
            For I = 1 To Len(KeyOrder(KeyIndex)) - 3 Step 5
                ' Val turns "0065" into 65, and text that is not a number gives 0.
                T = CInt(Val(Mid(KeyOrder(KeyIndex), I, 4)))
                If IsKeyReserved(T) = False Then
                    Return T
                End If
            Next I
            Return 0
        End Function
        'Get a specific key index from available keypress order
        Public Shared Function GetSpecificKeyOrder(ByVal KeyIndex As Integer, ByVal PositionInIndex As Integer) As Integer
            ' PositionInIndex counts from zero, so position 1 starts at character 6. In
            ' "0065|0066|", position 1 returns 66. Position 2 would start at character 11, past
            ' Len - 3 = 7, so 0 is returned instead of reading a short slice. Unlike
            ' GetNextAvailableKey, this does not check whether the key is reserved.
            Dim MinLengthRequirement As Integer = (PositionInIndex * 5) + 1
            'Make sure that the minimum required key index exists
            If MinLengthRequirement > Len(KeyOrder(KeyIndex)) - 3 Then Return 0
            'Read the sepcific order
            Return CInt(Val(Mid(KeyOrder(KeyIndex), MinLengthRequirement, 4)))
        End Function
    End Class
End Module
