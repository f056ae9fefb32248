' Shared helpers for a Windows Forms program, built mostly from VB string functions. ValidateField
' strips a typed value down to its digits with FilterExceptNumeric, then rebuilds it as a clamped
' time, date or number, depending on the field. MSToTime and TimeToMS convert between milliseconds
' and colon-separated text in matching layouts, and MSToSampleTime uses the GetXFromSeconds
' family. CreateStringFromStringArray and CreateStringArrayFromString pack and unpack arrays with
' "|". PathFormat, IsAcceptedFileName and IsAcceptedFileExt all rely on FileExtension, and the
' last also reads AcceptedFiles. The remaining members work on controls, processes or files and
' keep no state of their own.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine


Partial Module modModule1

#Region "Processor"
    Partial Public Class Processor

        ''' <summary>
        ''' Rebuilds a typed value for the named field (matched case-insensitively) from its digits
        ''' only. Digits are taken from the right in fixed-width slots, and each part missing from
        ''' the input gets a default. Fields it does not recognise are returned exactly as given.
        ''' </summary>
        Public Shared Function ValidateField(ByVal FieldName As String, ByVal Data As String) As String
            Dim TempString As String
            Dim TempString2 As String
            Dim Value As Object
            Dim Part As String

            FieldName = LCase(FieldName)
            ' Every non-digit is dropped here, so separators, spaces and minus signs never reach
            ' the slot logic; Value is only used by the numeric branches.
            TempString = FilterExceptNumeric(Data)
            Value = Val(TempString)
            TempString2 = ""

            ' Slots are milliseconds (3 digits), seconds (2), minutes (2) and hours (1). Too few
            ' digits for a slot makes that slot take its default, and the digits stay for the next
            ' slot. For example, "45" gives ".000", then ":45", ":00" and "0", so the result is
            ' "0:00:45.000". For "1234567", 567 becomes the milliseconds, 34 the seconds and 12
            ' the minutes, which leaves nothing for the hours slot: "0:12:34.567".
            If FieldName = "duration" Or FieldName = "startcue" Or FieldName = "endcue" Or FieldName = "introend" Then
                'milliseconds
                If Len(TempString) >= 3 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 3)
                    TempString2 = "." & Part
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 3)
                Else
                    TempString2 = ".000"
                End If
                'seconds
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 59 Then Part = "59"
                    TempString2 = ":" & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = ":00" & TempString2
                End If
                'minutes
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 59 Then Part = "59"
                    TempString2 = ":" & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = ":00" & TempString2
                End If
                'hours
                If Len(TempString) >= 1 Then
                    ' Only one hour digit is taken, and any digits to its left are dropped.
                    Part = Microsoft.VisualBasic.Right(TempString, 1)
                    TempString2 = Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 1)
                Else
                    TempString2 = "0" & TempString2
                End If
            ElseIf FieldName = "lastplayed" Or FieldName = "firstplayed" Or FieldName = "modified" Then
                'seconds
                If Len(TempString) >= 2 Then
                    ' Digits are read right to left as ss, mm, HH, yyyy, MM and dd, giving
                    ' "dd/MM/yyyy HH:mm:ss". For example, "25122023143059" becomes "25/12/2023
                    ' 14:30:59".
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 59 Then Part = "59"
                    TempString2 = ":" & Part
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    ' Any part the input is too short for is filled from the current clock, so ""
                    ' yields the present date and time.
                    TempString2 = ":" & Microsoft.VisualBasic.Format(Now, "ss")
                End If

                'minutes
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 59 Then Part = "59"
                    TempString2 = ":" & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = ":" & Microsoft.VisualBasic.Format(Now, "mm") & TempString2
                End If

                'hours
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 23 Then Part = "23"
                    TempString2 = " " & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = " " & Microsoft.VisualBasic.Format(Now, "HH") & TempString2
                End If

                'year
                If Len(TempString) >= 4 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 4)
                    ' The year is clamped between 1800 and the current year.
                    If Val(Part) > Val(Microsoft.VisualBasic.Format(Now, "yyyy")) Then Part = Microsoft.VisualBasic.Format(Now, "yyyy")
                    If Val(Part) < 1800 Then Part = "1800"
                    TempString2 = "/" & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 4)
                Else
                    TempString2 = "/" & Microsoft.VisualBasic.Format(Now, "yyyy") & TempString2
                End If
                'month
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 12 Then Part = "12"
                    ' Month is held to 1–12, and day (below) to 1–31 whatever the month.
                    If Val(Part) < Val(1) Then Part = "01"
                    TempString2 = "/" & Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = "/" & Microsoft.VisualBasic.Format(Now, "MM") & TempString2
                End If
                'day
                If Len(TempString) >= 2 Then
                    Part = Microsoft.VisualBasic.Right(TempString, 2)
                    If Val(Part) > 31 Then Part = "31"
                    If Val(Part) < Val(1) Then Part = "01"
                    TempString2 = Part & TempString2
                    TempString = Microsoft.VisualBasic.Left(TempString, Len(TempString) - 2)
                Else
                    TempString2 = Microsoft.VisualBasic.Format(Now, "dd") & TempString2
                End If
            ElseIf FieldName = "rating" Then
                ' Rating is clamped to 0–100. Str adds a leading space for positive numbers, and
                ' Trim removes it.
                If Value < 0 Then Value = 0
                If Value > 100 Then Value = 100
                TempString2 = Trim(Str(Value))
                'played, playedassample, loaded
            ElseIf FieldName = "played" Or FieldName = "playedassample" Or FieldName = "loaded" Then
                If Value < 0 Then Value = 0
                ' Counts above 99999 are reset to 0, not capped.
                If Value > 99999 Then Value = 0
                TempString2 = Trim(Str(Value))
                'all else
            Else
                TempString2 = Data
            End If
            Return TempString2
        End Function

        ''' <summary>
        ''' UCase runs first, so lower-case hex digits survive as upper case. Every character Chr
        ''' gives for codes 0–255 that is not 0–9 or A–F is then removed.
        ''' </summary>
        Public Shared Function FilterExceptHex(ByVal Text As String) As String
            Dim A As Integer
            Dim B As Boolean

            Text = UCase(Text)
            B = False
            For A = 0 To 255
                If InStr("ABCDEF0123456789", Chr(A)) = 0 Then
                    Text = Replace(Text, Chr(A), "")
                    B = True
                End If
            Next
            Return Text
        End Function

        ''' <summary>
        ''' Works like FilterExceptHex with only 0–9 allowed. For example, "12:34.5" becomes
        ''' "12345".
        ''' </summary>
        Public Shared Function FilterExceptNumeric(ByVal Text As String) As String
            Dim A As Integer
            Dim B As Boolean

            Text = UCase(Text)
            B = False
            For A = 0 To 255
                If InStr("0123456789", Chr(A)) = 0 Then
                    Text = Replace(Text, Chr(A), "")
                    B = True
                End If
            Next
            Return Text
        End Function

        ''' <summary>
        ''' Hands the URL to the shell through Process.Start. If that throws, it queues a system
        ''' message naming the URL and returns False.
        ''' </summary>
        Public Shared Function ShowWebSite(ByVal URL As String) As Boolean
            Try
                Process.Start(URL)
                Return True
            Catch ex As Exception
                Info.QueueMessage("The web site '" & URL & "' could not be shown", Processor.eMessageClass.sysSystemMessage)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Counts matches at every start position, so overlaps count: "aa" occurs twice in "aaa".
        ''' It returns 0 when either string is empty or the text is shorter than what is sought.
        ''' </summary>
        Public Shared Function CountOccurrences(ByVal StringToLookIn As String, ByVal StringToFind As String) As Integer
            Dim A As Integer
            Dim B As Integer

            If Len(StringToLookIn) > 0 And Len(StringToFind) > 0 Then
                If Len(StringToLookIn) >= Len(StringToFind) Then
                    B = 0
                    For A = 1 To Len(StringToLookIn) - Len(StringToFind) + 1
                        If Mid(StringToLookIn, A, Len(StringToFind)) = StringToFind Then
                            B = B + 1
                        End If
                    Next
                    Return B
                End If
            End If
        End Function

        ''' <summary>
        ''' Sets the state of every CheckBox under parent, recursing only into controls that are not
        ''' checkboxes and have children. The type test needs an exact match, so classes derived
        ''' from CheckBox are skipped.
        ''' </summary>
        Public Shared Sub SetChecks(ByVal parent As Control, ByVal [checked] As Boolean)
            Dim c As Control
            Dim Box As New CheckBox

            For Each c In parent.Controls
                If c.[GetType]() Is Box.[GetType]() Then
                    Box = CType(c, CheckBox)
                    Box.[Checked] = [checked]
                ElseIf c.Controls.Count > 0 Then
                    SetChecks(c, [checked])
                End If
            Next
        End Sub

        Public Shared Function GetContextIndex(ByVal ContextMenuItem As System.Windows.Forms.MenuItem, ByVal ControlArray As Object) As Integer
            Dim A As Object
            Dim B As ContextMenu

            ' Uses the control the context menu was opened on, and accepts it only if it is one of
            ' five plain control types.
            B = ContextMenuItem.GetContextMenu
            If B.SourceControl.GetType Is GetType(Label) Or _
                B.SourceControl.GetType Is GetType(CheckBox) Or _
                B.SourceControl.GetType Is GetType(Button) Or _
                B.SourceControl.GetType Is GetType(ComboBox) Or _
                B.SourceControl.GetType Is GetType(TextBox) Then
                A = B.SourceControl
                ' Gives the control's position in ControlArray; Array.IndexOf yields -1 when it is
                ' not there.
                Return System.Array.IndexOf(ControlArray, A)
            End If
        End Function

        ''' <summary>
        ''' Measures text by setting it on a label that is never displayed and reading the width
        ''' AutoSize gives it.
        ''' </summary>
        Public Shared Function WidthOfLabel(ByVal Text As String, ByVal Font As System.Drawing.Font) As Integer
            Dim A As New System.Windows.Forms.Label()

            A.Font = Font
            A.Text = Text
            A.AutoSize = True
            A.TextAlign = ContentAlignment.MiddleCenter
            Return A.Width
        End Function

        ''' <summary>
        ''' Same as WidthOfLabel, but reads the height.
        ''' </summary>
        Public Shared Function HeightOfLabel(ByVal Text As String, ByVal Font As System.Drawing.Font) As Integer
            Dim A As New System.Windows.Forms.Label()

            A.Font = Font
            A.Text = Text
            A.AutoSize = True
            A.TextAlign = ContentAlignment.MiddleCenter
            Return A.Height
        End Function

        ''' <summary>
        ''' Joins the elements with "|", for example {"a","b"} becomes "a|b".
        ''' CreateStringArrayFromString reverses this, which only round-trips if no element contains
        ''' "|".
        ''' </summary>
        Public Shared Function CreateStringFromStringArray(ByVal StringArray() As String) As String
            Dim A As Integer
            Dim B As String

            B = ""
            If StringArray.GetLength(0) > 0 Then
                For A = 0 To StringArray.GetUpperBound(0)
                    B = B & StringArray(A)
                    If A < StringArray.GetUpperBound(0) Then
                        B = B & "|"
                    End If
                Next
                Return B
            End If
        End Function

        Public Shared Function CreateStringArrayFromString(ByVal StringData As String) As String()
            Dim String1() As String

            ' An empty string splits into one empty element.
            String1 = Microsoft.VisualBasic.Split(StringData, "|")
            Return String1
        End Function


        ''' <summary>
        ''' Finds the first "&lt;FieldName&gt;" and returns the text up to the next "&lt;". For
        ''' "&lt;title&gt;Song&lt;/title&gt;" that is "Song". It returns "" if the tag is absent or
        ''' if another tag follows straight after it. No entities are decoded.
        ''' </summary>
        Public Shared Function XMLRead(ByVal XMLFile As String, ByVal FieldName As String) As String
            Dim A As Integer
            Dim B As Integer
            Dim TempString As String

            TempString = "<" & FieldName & ">"
            A = InStr(XMLFile, TempString)
            If A Then
                A = A + Len(TempString)
                B = InStr(A, XMLFile, "<")
                ' B equals A when "<" directly follows the opening tag, meaning the element has no
                ' text.
                If B = 0 Or B <= A Then
                Else
                    Return Mid(XMLFile, A, B - A)
                End If
            End If
            Return ""
        End Function

        ''' <summary>
        ''' Reads the whole file as text; any exception while opening or reading makes the result
        ''' "".
        ''' </summary>
        Public Shared Function LoadFile(ByVal FileLocation As String) As String
            Dim FS As FileStream
            Dim SR As StreamReader
            Dim Result As String

            Result = ""
            Try
                FS = New FileStream(FileLocation, FileMode.Open, FileAccess.Read)
                SR = New StreamReader(FS)
                Result = SR.ReadToEnd
                SR.Close()
            Catch ex As Exception
                Result = ""
            End Try
            Return Result
        End Function

        Public Shared Function ApplicationAlreadyRunning() As Boolean
            Dim processes() As System.Diagnostics.Process
            Dim currentProcess As System.Diagnostics.Process

            ' Returns a list of all the processes running with the same name as this
            ' process. If more than one process is returned, another instance of this
            ' process is already running.
            currentProcess = System.Diagnostics.Process.GetCurrentProcess()
            processes = System.Diagnostics.Process.GetProcessesByName(currentProcess.ProcessName)
            If processes.Length > 1 Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Returns True only if every term appears somewhere in SearchIn, ignoring case. An empty
        ''' term always matches, because InStr finds "" at position 1, and an empty array also gives
        ''' True.
        ''' </summary>
        Public Shared Function CompareSearchString(ByVal SearchIn As String, ByVal SplitSearchString() As String) As Boolean
            Dim A As Integer
            Dim B As Boolean

            SearchIn = LCase(SearchIn)
            B = True
            For A = 0 To SplitSearchString.GetUpperBound(0)
                If InStr(SearchIn, LCase(SplitSearchString(A))) = 0 Then
                    B = False
                    Exit For
                End If
            Next
            Return B
        End Function

        Public Shared Function SplitSearchString(ByVal SearchString As String) As String()
            Dim A() As String
            Dim B As Integer

            ' Consecutive spaces produce empty terms, which CompareSearchString treats as matches.
            A = SearchString.Split(" "c)
            If A.Length > 0 Then
                For B = 0 To A.GetUpperBound(0)
                    ' "+" lets a term hold a space, so "rock+roll" searches for the phrase "rock
                    ' roll".
                    A(B) = Replace(A(B), "+", " ")
                Next
            End If
            Return A
        End Function

        ''' <summary>
        ''' ShowHoursMode 2 always shows hours and 1 shows them only from one hour up. Any other
        ''' value leaves minutes unbounded. For 3723456 ms, mode 1 gives "1:02:03.456", while mode 0
        ''' gives "62:03.456". Hours are not zero-padded.
        ''' </summary>
        Public Shared Function MSToTime(ByVal Time As Integer, ByVal ShowHoursMode As Integer, ByVal ShowMS As Boolean) As String
            Dim Hours As Integer
            Dim Minutes As Integer
            Dim Seconds As Integer
            Dim TempString As String

            TempString = ""
            If ShowHoursMode = 2 Or (ShowHoursMode = 1 And Time >= 3600000) Then
                Hours = Int(Time / 3600000)
                Time = Time - (Hours * 3600000)
                TempString = Hours & ":"
            End If
            Minutes = Int(Time / 60000)
            Time = Time - (Minutes * 60000)
            TempString = TempString & Format(Minutes, "00") & ":"
            Seconds = Int(Time / 1000)
            Time = Time - (Seconds * 1000)
            TempString = TempString & Format(Seconds, "00")
            If ShowMS Then
                Dim MS As String

                MS = Trim(Str(Time))
                If Len(MS) > 3 Then MS = Mid(MS, 1, 3)
                ' The leftover is under 1000, so "000" pads it to three digits: 5 ms becomes
                ' "005".
                TempString = TempString & "." & Format(Val(MS), "000")
            End If
            Return TempString
        End Function

        Public Shared Function MSToSampleTime(ByVal Time As Integer, ByVal DisplayMode As Integer) As String
            Dim Result As Object
            Dim Minutes As Object

            ' Rounds to tenths of a second, for example 12345 ms gives 12.3.
            Result = Math.Round(Time / 1000, 1)
            If DisplayMode = 0 Then
                Return ""
            ElseIf DisplayMode = 1 Then
                Return Result & "s"
            Else
                ' Passing Result to the Integer parameters rounds it to whole seconds. For
                ' example, 75600 ms gives 75.6, which rounds to 76 and displays as "1:16".
                Minutes = GetMinutesFromSeconds(Result)
                Return Minutes & ":" & Format(GetSecondsFromSeconds(Result), "00")
            End If
        End Function

        Public Shared Function TimeToMS(ByVal Time As String, ByVal HasMS As Boolean) As Integer
            'Time format is expected to be in the following format
            '[[ Hours. ]Minutes.] Seconds [.MS]
            'eg 5:12.123 = 5 minutes 12 seconds and 123 milliseconds
            'eg N:NN.NNN = 59 minutes and 59 seconds and 999 milliseconds maximum
            Dim A() As String
            Dim B As Integer
            Dim Hours As Integer
            Dim Minutes As Integer
            Dim Seconds As Integer
            Dim MS As Integer

            ' With exactly two colons, the text before the first colon is the hours, and parsing
            ' continues after that colon.
            A = Microsoft.VisualBasic.Split(Time, ":")
            If A.Length = 3 Then
                B = InStr(Time, ":") + 1
                Hours = Val(Mid(Time, 1, B - 1))
            Else
                B = 1
                Hours = 0
            End If
            ' The fields are read at fixed offsets, so minutes and seconds must be two digits, as
            ' MSToTime writes them. For example, "1:02:03.456" gives 3600000 + 120000 + 3000 + 456
            ' = 3723456.
            Minutes = Val(Mid(Time, B, 2))
            Seconds = Val(Mid(Time, B + 3, 2))
            If HasMS Then
                MS = Val(Mid(Time, B + 6, 3))
            Else
                MS = 0
            End If
            Return (Hours * 3600000) + (Minutes * 60000) + (Seconds * 1000) + MS
        End Function


        Public Shared Function GetDaysFromSeconds(ByVal Seconds As Integer) As Long
            Dim Days As Long

            ' Int floors the quotient. The sibling functions below strip the larger units the same
            ' way, so 90061 s gives 1 day, 1 hour, 1 minute and 1 second.
            Days = Int(Seconds / 86400)
            Return Days
        End Function

        Public Shared Function GetHoursFromSeconds(ByVal Seconds As Integer) As Long
            Dim Days As Integer
            Dim Hours As Long

            Days = Int(Seconds / 86400)
            Seconds = Seconds - (Days * 86400)
            ' Hours within the day, 0–23.
            Hours = Int(Seconds / 3600)
            Return Hours
        End Function

        Public Shared Function GetMinutesFromSeconds(ByVal Seconds As Integer) As Long
            Dim Days As Integer
            Dim Hours As Integer
            Dim Minutes As Long

            Days = Int(Seconds / 86400)
            Seconds = Seconds - (Days * 86400)
            Hours = Int(Seconds / 3600)
            Seconds = Seconds - (Hours * 3600)
            ' Minutes within the hour, 0–59.
            Minutes = Int(Seconds / 60)
            Return Minutes
        End Function

        Public Shared Function GetSecondsFromSeconds(ByVal Seconds As Integer) As Long
            Dim Days As Integer
            Dim Hours As Integer
            Dim Minutes As Integer
            Dim Second As Long

            Days = Int(Seconds / 86400)
            Seconds = Seconds - (Days * 86400)
            Hours = Int(Seconds / 3600)
            Seconds = Seconds - (Hours * 3600)
            Minutes = Int(Seconds / 60)
            ' Seconds within the minute, 0–59.
            Second = Seconds - (Minutes * 60)
            Return Second
        End Function

        Public Shared Function ReverseString(ByVal StringToReverse As String) As String
            Dim A As Integer

            For A = Len(StringToReverse) To 1 Step -1
                ' Builds the result in the function's own return variable, adding one character at
                ' a time from the end.
                ReverseString = ReverseString + Mid(StringToReverse, A, 1)
            Next
        End Function

        ''' <summary>
        ''' Returns the text before the first "|", or "" if there is none.
        ''' </summary>
        Public Shared Function GetCommandLine(ByVal StringToProcess As String) As String
            Dim A As Integer

            A = InStr(StringToProcess, "|")
            If A < 1 Then
                Return ""
            Else
                Return Left(StringToProcess, A - 1)
            End If
        End Function

        ''' <summary>
        ''' Returns the text before the first line break. Text with no line break at all gives "",
        ''' so a final line without a trailing newline is never returned.
        ''' </summary>
        Public Shared Function GetNextLine(ByVal StringToProcess As String) As String
            Dim A As Integer

            A = InStr(StringToProcess, vbNewLine)
            If A < 1 Then
                Return ""
            Else
                Return Left(StringToProcess, A - 1)
            End If
        End Function

        Public Shared Function RemoveNextLine(ByVal StringToProcess As String) As String
            Dim A As Integer

            A = InStr(StringToProcess, vbNewLine)
            If A < 1 Then
                Return ""
            Else
                ' Skips the two characters of vbNewLine. For example, "ab" + CRLF + "cd" gives A =
                ' 3 and Right(…, 6 - 3 - 1) = "cd".
                Return Right(StringToProcess, Len(StringToProcess) - A - 1)
            End If
        End Function

        ''' <summary>
        ''' 0 becomes -1, the integer form of VB True; any non-zero value becomes 0.
        ''' </summary>
        Public Shared Function ChangeBooleanValue(ByVal State As Integer) As Integer
            If State = 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function

        Public Shared Function ChangeBoolean(ByVal State As Boolean) As Boolean
            If State Then
                Return False
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Rejects text containing any of / \ : * ? &lt; &gt; | or a double quote.
        ''' </summary>
        Public Shared Function IsStringFileFriendly(ByVal Text As String) As Boolean
            Dim Valid As Boolean

            Valid = True
            If InStr(Text, "/") > 0 Then Valid = False
            If InStr(Text, "\") > 0 Then Valid = False
            If InStr(Text, ":") > 0 Then Valid = False
            If InStr(Text, "*") > 0 Then Valid = False
            If InStr(Text, "?") > 0 Then Valid = False
            If InStr(Text, "<") > 0 Then Valid = False
            If InStr(Text, ">") > 0 Then Valid = False
            If InStr(Text, "|") > 0 Then Valid = False
            If InStr(Text, Chr(34)) > 0 Then Valid = False
            Return Valid
        End Function

        ''' <summary>
        ''' Splits a path into drive, folders, file name and extension, then reassembles the chosen
        ''' parts. For "C:\Music\Rock\Band\song.mp3" with all parts shown and 2 levels, the result
        ''' is "C:\Rock\Band\song.mp3". A value of 0 hides the folders, and a negative value keeps
        ''' all of them.
        ''' </summary>
        Public Shared Function PathFormat(ByVal PathName As String, ByVal ShowDrive As Boolean, ByVal NumberOfPathLevels As Integer, ByVal ShowFile As Boolean, ByVal ShowExtension As Boolean) As Object
            Dim A As Integer
            Dim B As Integer
            Dim Drive As String
            Dim Extension As String
            Dim FileName As String
            Dim Result As Object

            Drive = ""
            Extension = ""
            FileName = ""
            ' A drive is recognised only by ":\", and it is kept with its backslash, for example
            ' "C:\".
            A = InStr(PathName, ":\")
            If A > 0 Then
                Drive = Microsoft.VisualBasic.Left(PathName, A + 1)
                PathName = Microsoft.VisualBasic.Right(PathName, Len(PathName) - Len(Drive))
            End If
            ' The extension is taken from the last dot in the file name only, not from the
            ' folder part.
            Extension = FileExtension(PathName)
            If Len(Extension) > 0 Then
                Extension = "." & Extension
                PathName = Microsoft.VisualBasic.Left(PathName, Len(PathName) - Len(Extension))
            End If
            A = 0
            If Len(PathName) > 0 Then
                For A = Len(PathName) To 1 Step -1
                    If Mid(PathName, A, 1) = "\" Or Mid(PathName, A, 1) = "/" Then
                        Exit For
                    End If
                Next
                ' A marks the last separator, so FileName is what follows it and PathName keeps
                ' its trailing separator.
                FileName = Microsoft.VisualBasic.Right(PathName, Len(PathName) - A)
                If Len(FileName) < Len(PathName) Then
                    PathName = Microsoft.VisualBasic.Left(PathName, Len(PathName) - Len(FileName))
                End If
                ' With no backslash or slash, the loop ends at 0 and the whole text becomes the file name,
                ' so no folder part remains.
                If FileName = PathName Then PathName = ""
            End If
            'Show only so many directory levels
            A = -1
            ' Walks back over the separators; the folder part is cut just after the separator that
            ' ends the wanted number of levels.
            If Len(PathName) > 0 And NumberOfPathLevels > 0 Then
                For B = Len(PathName) To 1 Step -1
                    If (Mid(PathName, B, 1)) = "\" Or Mid(PathName, B, 1) = "/" Then
                        A = A + 1
                    End If
                    If A = NumberOfPathLevels Then Exit For
                Next
                ' If the path has no more levels than asked for, the loop runs out and the whole
                ' folder part is kept.
                If B > 1 Then PathName = Microsoft.VisualBasic.Right(PathName, Len(PathName) - B)
            End If

            If ShowDrive Then
                Result = Drive
            Else
                Result = ""
            End If
            If NumberOfPathLevels = 0 Then 'don't show any path at all
            Else
                Result = Result & PathName
            End If
            If ShowFile Then Result = Result & FileName
            If ShowExtension Then Result = Result & Extension
            Return Result
        End Function


        Public Shared Function Plural(ByVal Word As String, ByVal Quantity As Integer) As String
            ' Any quantity except 1, including 0 and negatives, gets "s".
            If Quantity = 1 Then
                Return Word
            Else
                Return Word & "s"
            End If
        End Function

        Public Shared Function IsAcceptedFileExt(ByVal FileExt As String) As Boolean
            ' The lowercased extension must appear whole in AcceptedFiles, as ".ext|".
            FileExt = LCase(FileExt & "|")
            If InStr("|" & AcceptedFiles, "|." & FileExt) > 0 Then
                Return True
            Else
                Return False
            End If
        End Function

        Public Shared Function IsAcceptedFileName(ByVal FileName As String) As Boolean
            Dim Data As Object

            Data = FileExtension(FileName)
            Return IsAcceptedFileExt(Data)
        End Function

        ''' <summary>
        ''' Returns the text after the last dot of the final path segment, without the dot:
        ''' "a.tar.gz" gives "gz". A separator stops the search, so a dot in a folder name is
        ''' ignored, and a name without a dot gives "".
        ''' </summary>
        Public Shared Function FileExtension(ByVal FileName As String) As String
            Dim A As Integer

            FileExtension = ""
            If Len(FileName) > 0 Then
                For A = Len(FileName) To 1 Step -1
                    If Mid(FileName, A, 1) = "\" Or Mid(FileName, A, 1) = "/" Then Exit For
                    If Mid(FileName, A, 1) = "." Then
                        Return Microsoft.VisualBasic.Right(FileName, Len(FileName) - A)
                    End If
                Next
            End If
        End Function

    End Class


#End Region


End Module
