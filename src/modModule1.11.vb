Imports System.Threading
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.IO

Partial Module modModule1

    Partial Public Class MediaControl


        ''' <summary>
        ''' Link players together so they sync to each other.
        ''' </summary>
        Public Shared Sub LinkPlayers(ByVal OnlyChangeLinkedPlayers As Boolean, _
            ByVal ForcePlayerID As Integer)
            Dim i As Integer
            Dim scan As Integer
            Dim k As Integer
            Dim p As Integer
            Dim OpenCount As Integer

            ' With exactly two players open, linked-only mode is dropped, so the two players are
            ' always linked to each other whatever their current link state.
            If Window.CountPlayers = 2 And OnlyChangeLinkedPlayers = True Then OnlyChangeLinkedPlayers = False

            OpenCount = 0
            For i = 0 To Player.GetUpperBound(0)
                If Window.IsPlayerOpen(i) Then
                    If OnlyChangeLinkedPlayers Then
                        ' Slot 36 holds the index of the next player in the chain, and a negative
                        ' value means unlinked.
                        If PlayerData(i, 36) >= 0 Then
                            OpenCount = OpenCount + 1
                        End If
                    Else
                        OpenCount = OpenCount + 1
                    End If
                End If
            Next
            ' With fewer than two candidates there is nobody to hand over to, and the search below
            ' would only come back round to the player itself.
            If OpenCount <= 1 Then Exit Sub

            For i = 0 To Player.GetUpperBound(0)
                If Window.IsPlayerOpen(i) Then

                    If (OnlyChangeLinkedPlayers = False Or (ForcePlayerID = i)) Or _
                                (OnlyChangeLinkedPlayers = True And PlayerData(i, 36) >= 0) Then

                        ' The scan starts at the next index and wraps to 0 past the last player,
                        ' so the chain forms a ring. For example, with players 0, 2 and 3 open,
                        ' the links are 0 to 2, 2 to 3 and 3 to 0.
                        p = i + 1
                        Do
                            If p > Player.GetUpperBound(0) Then p = 0
                            If Window.IsPlayerOpen(p) Then
                                ' In linked-only mode, unlinked players (negative slot 36) are
                                ' skipped and stay out of the ring. ForcePlayerID is the exception
                                ' and is pulled in.
                                If OnlyChangeLinkedPlayers = False OrElse (PlayerData(p, 36) >= 0 Or ForcePlayerID = p) Then
                                    Exit Do
                                End If
                            End If
                            p = p + 1
                        Loop
                        PlayerData(i, 36) = p
                    End If
                End If
            Next

            ' Player windows are told to refresh their toolbars once the links have changed.
            Command.SendToAll("player", "UPDATETOOLBAR", "", -1)

        End Sub
        ''' <summary>
        ''' Determine whether an output device is being used for monitor listening only
        ''' </summary>
        Public Shared Function IsOutputUsedToMonitorOnly(ByVal OutputID As Integer) As Boolean
            ' A nonzero Setting(72 + OutputID) marks the output as monitor-only. History.Add reads
            ' the same flag to label an entry Monitor or Air.
            If Setting(72 + OutputID) <> 0 Then Return True
            Return False
        End Function
        ''' <summary>
        ''' Find the ID of the next output device in the chain
        ''' </summary>
        Public Shared Function GetNextOutputDevice(ByVal StartID As Integer, _
            ByVal ExcludeID As Integer)
            Dim i As Integer
            Dim j As Integer

            i = StartID + 1

            ' do the search in a loop
            ' the loop helps so we don't skip output device #0 (which can happen if you use it as a normal counter)
            j = 0
            Do
                If i > 9 Then i = 0
                ' Eleven checks cover all ten outputs (0 to 9), with StartID itself checked last.
                ' With StartID 9, the checks run 0 through 9. ExcludeID is never returned.
                If j > 10 Then
                    ' no available devices
                    Return -1
                End If

                ' if the device is active and we're not excluding it specifically, then return the ID
                If Setting(61 + i) <> 0 And Not i = ExcludeID Then Return i
                i = i + 1
                j = j + 1
            Loop


        End Function
        ''' <summary>
        ''' Direct audio playback to a specific output device
        ''' </summary>
        Public Shared Sub SetOutputDevice(ByVal Player As AudioDjStudio.AudioDjStudio, _
    ByVal OutputID As Integer, ByVal nPlayerIndex As Short)
            Dim ReturnCode As Integer

            ' Setting(41 + OutputID) holds the sound-card device number for this output and must
            ' fit in a Short.
            ReturnCode = Player.SetPlayerOutputDevice(nPlayerIndex, CShort(Setting(41 + OutputID)))
            DebugControl.LogMediaError(ReturnCode, "Module1", "SetOutputDevice")

            ' Setting(83 + OutputID) selects the channel: 1 is left, 2 is right, and any other
            ' value is centre.
            If Setting(83 + OutputID) = 1 Then
                ' play left channel only
                ' mono output on stereo soundcard = fade to left
                ReturnCode = Player.SetPlayerBalance(nPlayerIndex, -50)
            ElseIf Setting(83 + OutputID) = 2 Then
                ' play right channel only
                ReturnCode = Player.SetPlayerBalance(nPlayerIndex, 50)
            Else
                ' The balance is reset explicitly, so a player moved off a one-channel output does
                ' not stay panned.
                ReturnCode = Player.SetPlayerBalance(nPlayerIndex, 0)
            End If
            DebugControl.LogMediaError(ReturnCode, "Module1", "SetOutputDevice")
        End Sub

    End Class

    Public Class FileDir

        ''' <summary>
        ''' Remove invalid characters from location name
        ''' </summary>
        Public Shared Function CleanLocationString(ByVal LocationString As String) As String
            Dim i As Integer
            Dim Locations() As String
            Dim NewString As String
            Dim LocationView As New ListView

            Locations = Split(LocationString, "|")

            NewString = ""

            If Locations.GetLength(0) > 0 Then
                For i = 0 To Locations.GetUpperBound(0)
                    Locations(i) = Replace(Locations(i), "|", "")
                    If Len(Locations(i)) > 0 Then
                        LocationView.Items.Add(Locations(i))
                    End If
                Next
            End If

            ListViewControl.RemoveDuplicates(LocationView, 0, False)

            If LocationView.Items.Count > 0 Then
                For i = 0 To LocationView.Items.Count - 1
                    If Len(LocationView.Items.Item(i).Text) > 0 Then
                        NewString = NewString & LocationView.Items.Item(i).Text & "|"
                    End If
                Next
            End If

            ' Every kept entry is followed by "|", including the last one, and empty entries are
            ' dropped. For example, "C:\a||D:\" gives "C:\a|D:\|", and empty input gives "".
            Return NewString
        End Function

        ''' <summary>
        ''' Get the root directories available on the computer
        ''' </summary>
        Public Shared Function GetAvailableDrives() As ArrayList
            Dim strDrive As String
            Dim nDriveNum As Integer
            Dim Drives As New ArrayList

            ' Loop through possible drive letters
            ' The error trapping is necessary - the computer could hang when accessing removable drives with nothing in
            For nDriveNum = 67 To 90
                ' Character codes 67 to 90 are "C" to "Z", so A: and B: are never probed.
                strDrive = Chr(nDriveNum) & ":\"
                Try
                    ' See if directory exists
                    If System.IO.Directory.Exists(strDrive) Then
                        ' Exists, so add to collection
                        Drives.Add(strDrive)
                    End If
                Catch ex As Exception

                End Try
            Next

            Return Drives
        End Function

        ''' <summary>
        ''' Locate a file within a specific location.
        ''' </summary>
        ''' <param name="LocationToSearch">The location to look in</param>
        ''' <param name="FileToFind">The file to look for</param>
        ''' <param name="RecurseDirectories">TRUE to recurse directories</param>
        Public Shared Function FindFileInSpecificLocation(ByVal LocationToSearch As String, _
                                  ByVal FileToFind As String, _
                                  ByVal RecurseDirectories As Boolean) As String
            Dim Files() As String
            Dim f As String
            Dim SubFolders() As String
            Dim sf As String
            Dim i As Integer

            Dim LocationView As New ListView

            FileToFind = LCase(Processor.PathFormat(FileToFind, False, 0, True, True))

            LocationView.Items.Add(LocationToSearch)

            ' The list view works as a queue: folders are taken from the front and subfolders are
            ' added at the back, so the search goes breadth-first, nearest folders first.
            Do While 1
                Application.DoEvents()
                ' The queue has emptied without a match, so the function returns Nothing.
                If LocationView.Items.Count = 0 Then Exit Function
                LocationToSearch = LocationView.Items.Item(0).Text
                LocationView.Items.RemoveAt(0)
                ' skip system folders, but always look in drive roots
                If (File.GetAttributes(LocationToSearch) And FileAttributes.System) <> 4 Or Len(LocationToSearch) = 3 Then


                    Application.DoEvents()

                    Try
                        ' check files
                        Files = Directory.GetFiles(LocationToSearch, "*.*")
                        For Each f In Files
                            Application.DoEvents()
                            ' Both names go through the same PathFormat call and LCase, so the match
                            ' ignores case.
                            If FileToFind = LCase(Processor.PathFormat(f, False, 0, True, True)) Then Return f
                        Next

                        ' add the other folders to our list
                        If RecurseDirectories = True Then
                            Application.DoEvents()
                            SubFolders = Directory.GetDirectories(LocationToSearch)
                            For Each sf In SubFolders
                                Application.DoEvents()
                                Application.DoEvents()
                                LocationView.Items.Add(Processor.ValidatePath(sf))
                            Next
                        End If
                    Catch ex As UnauthorizedAccessException
                        ' folder cannot be read, so skip it
                    End Try
                End If
            Loop

        End Function

        ''' <summary>
        ''' Locate a file filtered by a list of priority locations.
        ''' </summary>
        ''' <param name="PriorityLocations">The list of priority locations to look in first in pipe ("|") delimited format</param>
        ''' <param name="FileToFind">The file to look for</param>
        ''' <param name="OnlyLookInPriorityLocations">TRUE to disable drive search</param>
        Public Shared Function FindFile(ByVal PriorityLocations As String, _
                                        ByVal FileToFind As String, _
                                        ByVal OnlyLookInPriorityLocations As Boolean) As String
            Dim i As Integer
            Dim DrivesTolookIn() As String
            Dim FoundLocation As String
            Dim LocationView As New ListView
            Dim DriveList As ArrayList

            FileToFind = Processor.PathFormat(FileToFind, False, 0, True, True)

            ' first, add all the priority locations to our search
            If Len(PriorityLocations) > 0 Then
                ' search for all other folders in PriorityLocations
                DrivesTolookIn = Processor.CreateStringArrayFromString(PriorityLocations)
                If DrivesTolookIn.GetLength(0) > 0 Then
                    For i = 0 To DrivesTolookIn.GetUpperBound(0)
                        Application.DoEvents()
                        ' Exists, so add to the search list
                        If Len(DrivesTolookIn(i)) > 0 Then
                            If System.IO.Directory.Exists(DrivesTolookIn(i)) Then LocationView.Items.Add(DrivesTolookIn(i))
                        End If
                    Next
                End If
            End If

            ' Priority locations are added first, and the first location that yields the file
            ' wins, so they are searched before whole drives.
            If OnlyLookInPriorityLocations = False Then
                ' now search the drives
                DriveList = GetAvailableDrives()

                ' add all drives
                ' search for all other folders in drives
                If DriveList.Count > 0 Then
                    For i = 0 To DriveList.Count - 1
                        Application.DoEvents()
                        If Len(DriveList.Item(i)) > 0 Then
                            If System.IO.Directory.Exists(CStr(DriveList.Item(i))) Then LocationView.Items.Add(DriveList.Item(i))
                        End If
                    Next
                End If
            End If

            ListViewControl.RemoveDuplicates(LocationView, 0, False)

            If LocationView.Items.Count > 0 Then
                For i = 0 To LocationView.Items.Count - 1
                    Application.DoEvents()
                    ' Every location is searched recursively, so a drive entry covers the whole
                    ' drive. A priority folder that failed is scanned again as part of its drive.
                    FoundLocation = FindFileInSpecificLocation(LocationView.Items.Item(i).Text, FileToFind, True)
                    If Len(FoundLocation) > 0 Then Return FoundLocation
                Next
            End If
            Return Nothing
        End Function


    End Class

    Public Class UserHelp

        ''' <summary>
        ''' Show help within liveDJ
        ''' </summary>
        Public Shared Sub ShowHelp(ByVal HelpID As Integer)
            Dim f As New Form
            Dim h As String

            If HelpID = -1 Then
                Info.QueueMessage("Sorry, Help is not yet available on the topic you selected", InfoEventID.CannotShowHelp)
                Exit Sub
            End If

            ' Any ID below 100 other than -1 opens topic hs100.
            If HelpID < 100 Then HelpID = 100

            If Not File.Exists(HelpFile) Then
                Info.QueueMessage("The help file can't be located", InfoEventID.HelpFileNotFound)
                Exit Sub
            End If

            ' Str puts a leading space before positive numbers, and Trim removes it; HelpID 245
            ' becomes "html\hs245.htm".
            h = "html\hs" & Trim(Str(HelpID)) & ".htm"
            Help.ShowHelp(f, HelpFile, HelpNavigator.Topic, h)
        End Sub
    End Class

    Public Class History

        ''' <summary>
        ''' Add a record to the history file
        ''' </summary>
        Public Shared Sub Add(ByVal FileName As String, ByVal WindowType As String, _
            ByVal OutputID As String)
            Dim Entry As String
            Dim LogFile As System.IO.FileStream
            Dim LogWriter As System.IO.StreamWriter
            Dim OutputLabel As String
            Dim OnAirLabel As String

            ' A zero in Setting(176) turns history logging off.
            If Setting(176) = 0 Then Exit Sub

            Try


                ' Setting(178) is the log path. Append mode creates the file if it is missing and
                ' adds to its end.
                LogFile = New FileStream(Setting(178), FileMode.Append, FileAccess.Write)
                LogWriter = New StreamWriter(LogFile)

                ' OutputID arrives as a String, so 72 + OutputID converts it to a number before
                ' adding; an OutputID of "3" reads Setting(75), the same monitor-only flag that
                ' IsOutputUsedToMonitorOnly checks.
                If Setting(72 + OutputID) <> 0 Then
                    OutputLabel = "Monitor"
                Else
                    OutputLabel = "Air"
                End If
                If Setting(104) <> 0 Then
                    OnAirLabel = "OnAir"
                Else
                    OnAirLabel = "OffAir"
                End If

                ' Line layout is date/time|user|window type|Monitor or Air|OnAir or OffAir|file
                ' name. GetHistoryData relies on the first four fields being in this order.
                Entry = CStr(Now) & "|" & CurrentUser & "|" & WindowType & "|" & OutputLabel & "|" & _
                    OnAirLabel & "|" & FileName

                LogWriter.WriteLine(Entry)

                LogWriter.Close()

            Catch ex As Exception
                Try : LogFile.Close() : Catch Err As Exception : End Try
                DebugControl.LogError("Unable to add data to history file", ErrorEventID.HistoryFileWriteFailed)
            End Try

        End Sub
        ''' <summary>
        ''' returns a list of history info for a given file
        ''' </summary>
        Public Shared Sub GetHistoryData(ByVal FileName As String, ByVal lvw As ListView)
            Dim LogFile As System.IO.FileStream
            Dim LogReader As System.IO.StreamReader
            Dim Temp As String
            Dim Entries() As String

            lvw.Clear()
            lvw.View = Windows.Forms.View.Details

            lvw.Columns.Add("Entry date/time", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("User", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("Media source", 100, HorizontalAlignment.Left)
            lvw.Columns.Add("Air type", 100, HorizontalAlignment.Left)


            Try


                LogFile = New FileStream(Setting(178), FileMode.Open, FileAccess.Read)
                LogReader = New StreamReader(LogFile)

                Do
                    Temp = LogReader.ReadLine
                    ' ReadLine gives Nothing at end of file, and Len of Nothing is 0. A blank line
                    ' in the middle of the log also stops reading there.
                    If Len(Temp) < 1 Then
                        Exit Do
                    End If

                    ' check the name of the file in this log line against the one passed
                    If InStr(LCase(Temp), LCase(FileName)) > 0 Then
                        Entries = Split(Temp, "|")
                        ' Only the first four fields are shown (date/time, user, window type and
                        ' output label). The on-air state and the file name are not displayed.
                        If Entries.Length >= 4 Then
                            ListViewControl.AddBlankRow(lvw)
                            lvw.Items(lvw.Items.Count - 1).Text = Entries(0)
                            lvw.Items(lvw.Items.Count - 1).SubItems(1).Text = Entries(1)
                            lvw.Items(lvw.Items.Count - 1).SubItems(2).Text = Entries(2)
                            lvw.Items(lvw.Items.Count - 1).SubItems(3).Text = Entries(3)
                        End If

                    End If
                Loop

                LogReader.Close()

            Catch ex As Exception
                DebugControl.LogError("Error getting history data for file '" & FileName & "'", ErrorEventID.HistoryFileReadFailed)
            End Try
        End Sub
    End Class

    Public Class FilterControl

        ''' <summary>
        ''' Check whether the FileName has a FileField that matches the FilterCriteria and FilterValue
        ''' </summary>
        Public Shared Function MatchLine(ByVal FilterField As String, ByVal FilterCriteria As Integer, _
            ByVal FilterValue As String, ByVal FileName As String) As Boolean
            Dim RecordValue As String
            Dim TempStore1, TempStore2 As Object

            RecordValue = DataBase.Read(FileName, FilterField)
            ' An empty or missing record value fails every criterion, including "<>" and "doesn't
            ' contain".
            If RecordValue = Nothing Or Len(RecordValue) < 1 Then Return False

            TempStore1 = 0
            FilterValue = LCase(FilterValue)
            TempStore2 = 0
            FilterField = LCase(FilterField)
            RecordValue = LCase(RecordValue)

            ' The numbers are only used by criteria 2 to 5. Criteria 0 and 1 compare the
            ' lowercased text, so "5" and "5.0" are not equal.
            TempStore1 = Val(RecordValue)

            If FilterCriteria < 6 Then
                ' this search is numeric or date based
                ' parse the FilterValue accordingly
                If FilterField = "duration" Or FilterField = "startcue" Or _
                    FilterField = "endcue" Or FilterField = "introend" Then
                    TempStore2 = Processor.TimeToMS(FilterValue, True)
                ElseIf FilterField = "lastplayed" Or FilterField = "firstplayed" Or _
                    FilterField = "modified" Then

                    ' filtering with a date format
                    ' convert a valid date into a number
                    ' this is used to compare respective dates via their equivalent number
                    Try
                        Dim dTempVal1 As Date
                        Dim dTempVal2 As Date

                        dTempVal1 = CDate(RecordValue)
                        dTempVal2 = CDate(FilterValue)

                        ' A 14-digit year-to-second number sorts in the same order as the times
                        ' themselves, so the ordered comparisons work on dates.
                        TempStore1 = Val(Format(dTempVal1, "yyyyMMddHHmmss"))
                        TempStore2 = Val(Format(dTempVal2, "yyyyMMddHHmmss"))
                    Catch ex As Exception
                        ' bad date conversion
                        ' there is no way this track will match
                        MatchLine = False
                        ' An unparseable date on either side fails every criterion below 6,
                        ' including = and <>.
                        Exit Function
                    End Try

                    ' cast both our value and the item's value to numbers and compare them
                ElseIf FilterField = "rating" Or FilterField = "played" Or  _
                    FilterField = "playedassample" Or FilterField = "loaded" Then
                    TempStore2 = Val(FilterValue)
                Else
                    ' not any of the above cases
                    TempStore2 = Val(FilterValue)
                End If
            End If

            ' check the track values based on the FilterCriteria
            If FilterCriteria = 0 Then
                ' =
                If RecordValue = FilterValue Then Return True
            ElseIf FilterCriteria = 1 Then
                ' <>
                If Not RecordValue = FilterValue Then Return True
            ElseIf FilterCriteria = 2 Then
                ' >
                If TempStore1 > TempStore2 Then Return True
            ElseIf FilterCriteria = 3 Then
                ' <
                If TempStore1 < TempStore2 Then Return True
            ElseIf FilterCriteria = 4 Then
                ' >=
                If TempStore1 >= TempStore2 Then Return True
            ElseIf FilterCriteria = 5 Then
                ' <=
                If TempStore1 <= TempStore2 Then Return True
            ElseIf FilterCriteria = 6 Then
                ' contains
                If InStr(RecordValue, FilterValue) > 0 Then Return True
            ElseIf FilterCriteria = 7 Then
                ' doesn't contain
                If InStr(RecordValue, FilterValue) = 0 Then Return True
            End If


            Return False
        End Function
        ''' <summary>
        ''' Check whether a given FileName matches the filter parameters
        ''' </summary>
        Public Shared Function Match(ByVal FilterID As Integer, ByVal FileName As String) As Boolean
            Dim OR_Mode As Boolean
            Dim FieldCriteria As Integer
            Dim FieldOperatorValue1, FieldOperatorValue2 As Integer
            Dim MatchLine1, MatchLine2 As Boolean
            Dim FieldName1, FieldName2 As String
            Dim FieldValue1, FieldValue2 As String
            Dim BaseDataItem As Integer

            ' this routine checks whether a given data item matches the filter
            ' the data Is compared With the filter criteria And returns a boolean (True/False) response

            If FilterID < 0 Or FilterID > Filter.GetUpperBound(0) Then Exit Function


            ' The result starts True, so a filter with no active rows matches every file. An
            ' out-of-range FilterID has already left with False, and a row whose field names are
            ' both blank always fails.
            OR_Mode = True

            ' Slots 40 to 59 are 20 criteria rows, and a nonzero slot marks the row active. Active
            ' rows combine with AND: every active row must pass. Within a row, the two field lines
            ' combine with OR, and the second line is only tested when the first fails.
            For BaseDataItem = 40 To 59
                If FilterData(FilterID, BaseDataItem) <> 0 Then

                    FieldCriteria = BaseDataItem - 40

                    ' check the first criteria line
                    MatchLine2 = False
                    ' Layout for row n (0 to 19): the first line's field, operator and value are
                    ' at 60+n, 100+n and 140+n; the second line's are at 80+n, 120+n and 160+n.
                    ' Save and Load write and read these slots as one block.
                    FieldName2 = FilterData(FilterID, FieldCriteria + 60)
                    If Len(FieldName2) < 2 Or FieldName2 = "[ Not selected ]" Then FieldName2 = ""

                    MatchLine1 = False
                    If Not FieldName2 = "" Then
                        FieldOperatorValue1 = FilterData(FilterID, FieldCriteria + 100)
                        FieldValue1 = FilterData(FilterID, FieldCriteria + 140)

                        ' if the filed exists, And the values are equal, then match = true
                        MatchLine1 = MatchLine(FieldName2, FieldOperatorValue1, FieldValue1, FileName)
                    End If

                    ' check that the first line Is valid
                    If Not MatchLine1 Then


                        FieldName1 = FilterData(FilterID, FieldCriteria + 80)
                        If Len(FieldName1) < 2 Or FieldName1 = "[ Not selected ]" Then FieldName1 = ""
                        If Not FieldName1 = "" Then

                            FieldOperatorValue2 = FilterData(FilterID, FieldCriteria + 120)
                            FieldValue2 = FilterData(FilterID, FieldCriteria + 160)

                            MatchLine2 = MatchLine(FieldName1, FieldOperatorValue2, FieldValue2, FileName)

                        End If
                    End If

                    ' if the fields do not match the criteria (or they are both blank) then...
                    If Not ((Not FieldName2 = "") And MatchLine1 Or (Not FieldName1 = "") And MatchLine2) Then
                        ' the AND condition applies to the filters criteria and it Is failed
                        OR_Mode = False
                    End If
                End If
            Next

            Return OR_Mode
        End Function

        ''' <summary>
        ''' Save filter settings to a file
        ''' </summary>
        Public Shared Function Save(ByVal FilterID As Integer, ByVal FileName As String) As String
            Dim FilterFile As FileStream
            Dim FilterWriter As StreamWriter
            Dim i As Integer

            If Window.IsFilterOpen(FilterID) = False Then
                DebugControl.LogError("Filter " & FilterID + 1 & " could not be saved because it is not open", ErrorEventID.LogFilterSaveFailed)
                Return "Filter " & (FilterID + 1) & " is not open"
            End If

            Try


                ' FileMode.Create replaces any existing file of that name.
                FilterFile = New FileStream(FileName, FileMode.Create, FileAccess.Write)
                FilterWriter = New StreamWriter(FilterFile)

                ' File layout is "Filter", the version "1", the row count (slot 6), the column
                ' count (slot 7), then 140 lines for slots 40 to 179. Load reads the lines in
                ' exactly this order.
                FilterWriter.WriteLine("Filter")
                FilterWriter.WriteLine("1") ' line format version (in case we add something else in the future)
                FilterWriter.WriteLine(FilterData(FilterID, 6))
                FilterWriter.WriteLine(FilterData(FilterID, 7))

                ' save the filter data from 40 to 179 inclusive
                For i = 40 To 179
                    FilterWriter.WriteLine(FilterData(FilterID, i))
                Next

                FilterWriter.Close()

                Return ""

            Catch ex As Exception
                Try : FilterFile.Close() : Catch Err As Exception : End Try
                Return ex.Message
            End Try

        End Function

        ''' <summary>
        ''' Load filter settings from disk into specific filter
        ''' </summary>
        Public Shared Function Load(ByVal FilterID As Integer, ByVal FileName As String) As String
            Dim FilterFile As FileStream
            Dim FilterReader As StreamReader
            Dim Row, Col As Integer
            Dim TempStore, TempStore2 As String
            Dim i As Integer

            If Window.IsFilterOpen(FilterID) = False Then
                DebugControl.LogError("Filter " & FilterID + 1 & " could not be loaded because it is not open", ErrorEventID.LogFilterLoadFailed)
                Return "Filter " & (FilterID + 1) & " is not open"
            End If

            Try


                FilterFile = New FileStream(FileName, FileMode.Open, FileAccess.Read)
                FilterReader = New StreamReader(FilterFile)

                TempStore = FilterReader.ReadLine
                TempStore2 = FilterReader.ReadLine
                ' Both header counts are read before any check. Rows must be 1 to 20 and columns 1
                ' to 2, and slots 6 and 7 are only written after all 140 data lines have been
                ' read.
                Row = Val(FilterReader.ReadLine)
                Col = Val(FilterReader.ReadLine)

                If Not TempStore = "Filter" Then
                    FilterReader.Close()
                    Return "Not a valid Filter file"
                End If

                If Not TempStore2 = "1" Then
                    FilterReader.Close()
                    Return "Incorrect file version"
                End If

                ' check row count and col count
                If Row < 1 Or Row > 20 Then
                    FilterReader.Close()
                    Return "Invalid row count"
                End If
                If Col < 1 Or Col > 2 Then
                    FilterReader.Close()
                    Return "Invalid column count"
                End If


                ' file is now validated, so load it

                ' read 40 to 179 inclusive

                For i = 40 To 179
                    ' If the file ends early, ReadLine returns Nothing and that is stored in the
                    ' slot as is.
                    TempStore = FilterReader.ReadLine
                    FilterData(FilterID, i) = TempStore
                Next
                FilterData(FilterID, 6) = Row
                FilterData(FilterID, 7) = Col


                FilterReader.Close()
                Return ""

            Catch ex As Exception
                Return ex.Message
            End Try

        End Function

    End Class

End Module
