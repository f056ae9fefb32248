Imports System.IO

Partial Module modModule1

    Partial Public Class KeyControl

        ''' <summary>
        ''' Fills KeyDesc with the short labels shown for hotkeys. Each index is a Windows
        ''' virtual-key code, so 65 gives "A" and 112 gives "F1". Indices 0 to 239 are all written,
        ''' so KeyDesc must hold at least 240 entries or this throws. An empty string marks a code
        ''' with no label, and every slot in that range is set so none is left as Nothing.
        ''' </summary>
        Public Shared Function SetKeyDescriptionArray()
            KeyDesc(0) = ""           ' NULL
            KeyDesc(10) = "" ' (not assigned)
            KeyDesc(20) = "" ' (not assigned)
            KeyDesc(30) = "" ' (not assigned)
            KeyDesc(1) = ""           ' (not assigned)
            KeyDesc(11) = "" ' (not assigned)
            KeyDesc(21) = "" ' (not assigned)
            KeyDesc(31) = "" ' (not assigned)
            KeyDesc(2) = ""           ' (not assigned)
            KeyDesc(12) = "" ' (not assigned)
            KeyDesc(22) = "" ' (not assigned)
            KeyDesc(32) = "Spc"       ' SPACE
            KeyDesc(3) = ""           ' (not assigned)
            KeyDesc(13) = "Ent"       ' ENTER
            KeyDesc(23) = "" ' (not assigned)
            KeyDesc(33) = "PgU"       ' PAGE UP
            KeyDesc(4) = ""           ' (not assigned)
            KeyDesc(14) = "" ' (not assigned)
            KeyDesc(24) = "" ' (not assigned)
            KeyDesc(34) = "PgD"       ' PAGE DOWN
            KeyDesc(5) = ""           ' (not assigned)
            KeyDesc(15) = "" ' (not assigned)
            KeyDesc(25) = "" ' (not assigned)
            KeyDesc(35) = "End"       ' END KEY
            KeyDesc(6) = ""           ' (not assigned)
            KeyDesc(16) = "" ' (not assigned)
            KeyDesc(26) = "" ' (not assigned)
            KeyDesc(36) = "Hme"       ' HOME KEY
            KeyDesc(7) = ""           ' (not assigned)
            KeyDesc(17) = "" ' (not assigned)
            KeyDesc(27) = "Esc"       ' ESCAPE KEY
            KeyDesc(37) = "" ' (not assigned)
            KeyDesc(8) = "Bck"        ' BACKSPACE KEY
            KeyDesc(18) = "" ' (not assigned)
            KeyDesc(28) = "" ' (not assigned)
            KeyDesc(38) = "" ' (not assigned)
            KeyDesc(9) = ""           ' (not assigned)
            KeyDesc(19) = "Pse"       ' PAUSE/BREAK KEY
            KeyDesc(29) = "" ' (not assigned)
            KeyDesc(39) = "" ' (not assigned)
            KeyDesc(40) = "" ' (not assigned)
            KeyDesc(50) = "2"         ' Keyboard 2
            KeyDesc(60) = "" ' (not assigned)
            KeyDesc(70) = "F"         ' Keyboard F
            KeyDesc(41) = "" ' (not assigned)
            KeyDesc(51) = "3"         ' Keyboard 3
            KeyDesc(61) = "" ' (not assigned)
            KeyDesc(71) = "G"         ' Keyboard G
            KeyDesc(42) = "" ' (not assigned)
            KeyDesc(52) = "4"         ' Keyboard 4
            KeyDesc(62) = "" ' (not assigned)
            KeyDesc(72) = "H"         ' Keyboard H
            KeyDesc(43) = "" ' (not assigned)
            KeyDesc(53) = "5"         ' Keyboard 5
            KeyDesc(63) = "" ' (not assigned)
            KeyDesc(73) = "I"         ' Keyboard I
            KeyDesc(44) = "" ' (not assigned)
            KeyDesc(54) = "6"         ' Keyboard 6
            KeyDesc(64) = "" ' (not assigned)
            KeyDesc(74) = "J"         ' Keyboard J
            KeyDesc(45) = "Ins"       ' INSERT KEY
            KeyDesc(55) = "7"         ' Keyboard 7
            KeyDesc(65) = "A"         ' Keyboard A
            KeyDesc(75) = "K"         ' Keyboard K
            KeyDesc(46) = "Del"       ' DELETE KEY
            KeyDesc(56) = "8"         ' Keyboard 8
            KeyDesc(66) = "B"         ' Keyboard B
            KeyDesc(76) = "L"         ' Keyboard L
            KeyDesc(47) = "" ' (not assigned)
            KeyDesc(57) = "9"         ' Keyboard 9
            KeyDesc(67) = "C"         ' Keyboard C
            KeyDesc(77) = "M"         ' Keyboard M
            KeyDesc(48) = "0"         ' Keyboard 0
            KeyDesc(58) = "" ' (not assigned)
            KeyDesc(68) = "D"         ' Keyboard D
            KeyDesc(78) = "N"         ' Keyboard N
            KeyDesc(49) = "1"         ' Keyboard 1
            KeyDesc(59) = "" ' (not assigned)
            KeyDesc(69) = "E"         ' Keyboard E
            KeyDesc(79) = "O"         ' Keyboard O
            KeyDesc(80) = "P"         ' Keyboard P
            KeyDesc(90) = "Z"         ' Keyboard Z
            KeyDesc(100) = "Nm4"       ' Numberpad 4
            KeyDesc(110) = "Nm."       ' Numberpad period (decimal)
            KeyDesc(81) = "Q"         ' Keyboard Q
            KeyDesc(91) = "" ' (not assigned)
            KeyDesc(101) = "Nm5"       ' Numberpad 5
            KeyDesc(111) = "Nm/"       ' Numberpad /
            KeyDesc(82) = "R"         ' Keyboard R
            KeyDesc(92) = "" ' (not assigned)
            KeyDesc(102) = "Nm6"       ' Numberpad 6
            KeyDesc(112) = "F1"        ' Function Key F1
            KeyDesc(83) = "S"         ' Keyboard S
            KeyDesc(93) = "" ' (not assigned)
            KeyDesc(103) = "Nm7"       ' Numberpad 7
            KeyDesc(113) = "F2"        ' Function Key F2
            KeyDesc(84) = "T"         ' Keyboard T
            KeyDesc(94) = "" ' (not assigned)
            KeyDesc(104) = "Nm8"       ' Numberpad 8
            KeyDesc(114) = "F3"        ' Function Key F3
            KeyDesc(85) = "U"         ' Keyboard U
            KeyDesc(95) = "" ' (not assigned)
            KeyDesc(105) = "Nm9"       ' Numberpad 9
            KeyDesc(115) = "F4"        ' Function Key F4
            KeyDesc(86) = "V"         ' Keyboard V
            KeyDesc(96) = "Nm0"       ' Numberpad 0
            KeyDesc(106) = "Nm*"       ' Numberpad *
            KeyDesc(116) = "F5"        ' Function Key F5
            KeyDesc(87) = "W"         ' Keyboard W
            KeyDesc(97) = "Nm1"       ' Numberpad 1
            KeyDesc(107) = "Nm+"       ' Numberpad +
            KeyDesc(117) = "F6"        ' Function Key F6
            KeyDesc(88) = "X"         ' Keyboard X
            KeyDesc(98) = "Nm2"       ' Numberpad 2
            KeyDesc(108) = "" ' (not assigned)
            KeyDesc(118) = "F7"        ' Function Key F7
            KeyDesc(89) = "Y"         ' Keyboard Y
            KeyDesc(99) = "Nm3"       ' Numberpad 3
            KeyDesc(109) = "Nm-"       ' Numberpad -
            KeyDesc(119) = "F8"        ' Function Key F8
            KeyDesc(120) = "F9"        ' Function Key F9
            KeyDesc(130) = "F19"       ' Function Key F19 (unable to test)
            KeyDesc(140) = "" ' (not assigned)
            KeyDesc(150) = "" ' (not assigned)
            KeyDesc(121) = "F10"       ' Function Key F10
            KeyDesc(131) = "F20"       ' Function Key F20 (unable to test)
            KeyDesc(141) = "" ' (not assigned)
            KeyDesc(151) = "" ' (not assigned)
            KeyDesc(122) = "F11"       ' Function Key F11
            KeyDesc(132) = "F21"       ' Function Key F21 (unable to test)
            KeyDesc(142) = "" ' (not assigned)
            KeyDesc(152) = "" ' (not assigned)
            KeyDesc(123) = "F12"       ' Function Key F12
            KeyDesc(133) = "F22"       ' Function Key F22 (unable to test)
            KeyDesc(143) = "" ' (not assigned)
            KeyDesc(153) = "" ' (not assigned)
            KeyDesc(124) = "F13"       ' Function Key F13
            KeyDesc(134) = "F23"       ' Function Key F23 (unable to test)
            KeyDesc(144) = "" ' (not assigned)
            KeyDesc(154) = "" ' (not assigned)
            KeyDesc(125) = "F14"       ' Function Key F14
            KeyDesc(135) = "F24"       ' Function Key F24 (unable to test)
            KeyDesc(145) = "" ' (not assigned)
            KeyDesc(155) = "" ' (not assigned)
            KeyDesc(126) = "F15"       ' Function Key F15
            KeyDesc(136) = "" ' (not assigned)
            KeyDesc(146) = "" ' (not assigned)
            KeyDesc(156) = "" ' (not assigned)
            KeyDesc(127) = "F16"       ' Function Key F16
            KeyDesc(137) = "" ' (not assigned)
            KeyDesc(147) = "" ' (not assigned)
            KeyDesc(157) = "" ' (not assigned)
            KeyDesc(128) = "F17"       ' Function Key F17
            KeyDesc(138) = "" ' (not assigned)
            KeyDesc(148) = "" ' (not assigned)
            KeyDesc(158) = "" ' (not assigned)
            KeyDesc(129) = "F18"       ' Function Key F18
            KeyDesc(139) = "" ' (not assigned)
            KeyDesc(149) = "" ' (not assigned)
            KeyDesc(159) = "" ' (not assigned)
            KeyDesc(160) = "" ' (not assigned)
            KeyDesc(170) = "" ' (not assigned)
            KeyDesc(180) = "" ' (not assigned)
            ' The character on these punctuation keys depends on the keyboard layout, so a label
            ' may not match every keyboard.
            KeyDesc(190) = "."        ' Keyboard .
            KeyDesc(161) = "" ' (not assigned)
            KeyDesc(171) = "" ' (not assigned)
            KeyDesc(181) = "" ' (not assigned)
            KeyDesc(191) = "?"        ' Keyboard ?
            KeyDesc(162) = "" ' (not assigned)
            KeyDesc(172) = "" ' (not assigned)
            KeyDesc(182) = "" ' (not assigned)
            KeyDesc(192) = "'"        ' Keyboard '
            KeyDesc(163) = "" ' (not assigned)
            KeyDesc(173) = "" ' (not assigned)
            KeyDesc(183) = "" ' (not assigned)
            KeyDesc(193) = "" ' (not assigned)
            KeyDesc(164) = "" ' (not assigned)
            KeyDesc(174) = "" ' (not assigned)
            KeyDesc(184) = "" ' (not assigned)
            KeyDesc(194) = "" ' (not assigned)
            KeyDesc(165) = "" ' (not assigned)
            KeyDesc(175) = "" ' (not assigned)
            KeyDesc(185) = "" ' (not assigned)
            KeyDesc(195) = "" ' (not assigned)
            KeyDesc(166) = "" ' (not assigned)
            KeyDesc(176) = "" ' (not assigned)
            KeyDesc(186) = ";"        ' Keyboard ;
            KeyDesc(196) = "" ' (not assigned)
            KeyDesc(167) = "" ' (not assigned)
            KeyDesc(177) = "" ' (not assigned)
            KeyDesc(187) = "+"        ' Keyboard +
            KeyDesc(197) = "" ' (not assigned)
            KeyDesc(168) = "" ' (not assigned)
            KeyDesc(178) = "" ' (not assigned)
            KeyDesc(188) = ","        ' Keyboard ,
            KeyDesc(198) = "" ' (not assigned)
            KeyDesc(169) = "" ' (not assigned)
            KeyDesc(179) = "" ' (not assigned)
            KeyDesc(189) = "-"        ' Keyboard -
            KeyDesc(199) = "" ' (not assigned)
            KeyDesc(200) = "" ' (not assigned)
            KeyDesc(210) = "" ' (not assigned)
            KeyDesc(220) = "|"        ' Keyboard |
            KeyDesc(230) = "" ' (not assigned)
            KeyDesc(201) = "" ' (not assigned)
            KeyDesc(211) = "" ' (not assigned)
            KeyDesc(221) = "]"        ' Keyboard ]
            KeyDesc(231) = "" ' (not assigned)
            KeyDesc(202) = "" ' (not assigned)
            KeyDesc(212) = "" ' (not assigned)
            KeyDesc(222) = "#"        ' Keyboard #
            KeyDesc(232) = "" ' (not assigned)
            KeyDesc(203) = "" ' (not assigned)
            KeyDesc(213) = "" ' (not assigned)
            KeyDesc(223) = "`"        ' Keyboard `
            KeyDesc(233) = "" ' (not assigned)
            KeyDesc(204) = "" ' (not assigned)
            KeyDesc(214) = "" ' (not assigned)
            KeyDesc(224) = "" ' (not assigned)
            KeyDesc(234) = "" ' (not assigned)
            KeyDesc(205) = "" ' (not assigned)
            KeyDesc(215) = "" ' (not assigned)
            KeyDesc(225) = "" ' (not assigned)
            KeyDesc(235) = "" ' (not assigned)
            KeyDesc(206) = "" ' (not assigned)
            KeyDesc(216) = "" ' (not assigned)
            KeyDesc(226) = "" ' (not assigned)
            KeyDesc(236) = "" ' (not assigned)
            KeyDesc(207) = "" ' (not assigned)
            KeyDesc(217) = "" ' (not assigned)
            KeyDesc(227) = "" ' (not assigned)
            KeyDesc(237) = "" ' (not assigned)
            KeyDesc(208) = "" ' (not assigned)
            KeyDesc(218) = "" ' (not assigned)
            KeyDesc(228) = "" ' (not assigned)
            KeyDesc(238) = "" ' (not assigned)
            KeyDesc(209) = "" ' (not assigned)
            KeyDesc(219) = "["        ' Keyboard [
            KeyDesc(229) = "" ' (not assigned)
            KeyDesc(239) = "" ' (not assigned)
        End Function


    End Class

    Public Class DataBase

        Public Shared Function HasMediaPlayedInThisSession(ByVal FileName As String) As Boolean
            Dim dteLastPlayed As Date
            Dim lngTimeDiff As Integer

            ' LastPlayed is expected in the form "yyyy-MM-dd HH:mm:ss", which is exactly 19
            ' characters. A missing record, an empty field or any other length counts as not
            ' played this session and is never parsed.
            Dim strLastPlayed As String = Read(FileName, "LastPlayed")
            If Len(strLastPlayed) <> 19 Then Return False
            dteLastPlayed = CDate(Format(strLastPlayed, "yyyy-MM-dd HH:mm:ss"))
            ' The difference is in whole seconds from the date held in Setting(106) to the last
            ' play. It is positive only when the track was last played after that moment, and
            ' equal times count as not played.
            lngTimeDiff = DateDiff(DateInterval.Second, CDate(Setting(106)), dteLastPlayed)

            If lngTimeDiff > 0 Then
                Return True
            Else
                Return False
            End If
        End Function

        Public Shared Function HasMediaPlayedBefore(ByVal FileName As String) As Boolean

            Dim strPlayed As String
            strPlayed = Read(FileName, "Played")
            ' Val reads the leading number and gives 0 for an empty or non-numeric value, so a
            ' missing record or a blank Played field counts as never played.
            If Val(strPlayed) >= 1 Then
                Return True
            Else
                Return False
            End If

        End Function

        Public Shared Function GetColumnNames() As ArrayList
            Dim i As Integer
            Dim actColumnNames As New ArrayList
            ' Returns an empty list rather than Nothing when no database is open, so callers can
            ' always iterate the result.
            If Not DatabaseLoaded Then Return actColumnNames
            For i = 0 To ds.Tables(dsName).Columns.Count - 1
                actColumnNames.Add(ds.Tables(dsName).Columns(i).ColumnName)
            Next i
            Return actColumnNames
        End Function

        Public Shared Sub PopulateListViewRow(ByVal lvw As ListView, ByVal RowID As Integer)
            Dim i As Integer
            Dim fileName As String
            Dim strFieldData As String
            If Not DatabaseLoaded Then Return

            ' Sub-item 1 must hold the file name used as the record key. From index 3 on, each
            ' column header text is used as the database field name. A header that is not a field
            ' is logged by Read and its cell stays blank.
            fileName = lvw.Items(RowID).SubItems(1).Text
            For i = 3 To lvw.Columns.Count - 1
                ' Only blank cells are filled. Values already shown are never overwritten, and a
                ' repeat call only queries the cells that are still empty.
                If Len(lvw.Items(RowID).SubItems(i).Text) = 0 Then
                    strFieldData = DataBase.Read(fileName, lvw.Columns(i).Text)
                    If Len(strFieldData) > 0 Then
                        lvw.Items(RowID).SubItems(i).Text = strFieldData
                    End If
                End If
            Next i
        End Sub

        Public Shared Sub PopulateSpecificColumnInListViewRow(ByVal lvw As ListView, ByVal RowID As Integer, ByVal ColumnID As Integer)
            Dim fileName As String
            Dim strFieldData As String
            If Not DatabaseLoaded Then Return
            fileName = lvw.Items(RowID).SubItems(1).Text
            ' Same rule as PopulateListViewRow for a single column: a cell that already has text
            ' is left as it is.
            If Len(lvw.Items(RowID).SubItems(ColumnID).Text) = 0 Then
                strFieldData = DataBase.Read(fileName, lvw.Columns(ColumnID).Text)
                If Len(strFieldData) > 0 Then
                    lvw.Items(RowID).SubItems(ColumnID).Text = strFieldData
                End If
            End If
        End Sub

        Public Shared Function NumberOfRecords() As Integer
            ' -1 separates "no database open" from an open but empty table, which returns 0.
            If Not DatabaseLoaded Then Return -1
            Return ds.Tables(dsName).Rows.Count
        End Function

        Public Shared Function FileNameFromRow(ByVal RowID As Integer) As String
            If Not DatabaseLoaded Then Return ""
            ' RowID is a position in the FileName-sorted default view, not in the underlying
            ' table. Any position past the end gives an empty string.
            If RowID <= NumberOfRecords() - 1 Then
                FileNameFromRow = CType(ds.Tables(dsName).DefaultView.Item(RowID).Item("FileName"), String)

            Else
                Return ""

            End If
        End Function

        Public Shared Sub AddColumn(ByVal ColumnName As String)
            If Not DatabaseLoaded Then Return
            ' Adds the column to the in-memory table only; the Access table itself is not altered
            ' here.
            ds.Tables(dsName).Columns.Add(ColumnName)
        End Sub

        Public Shared Sub AddColumnIfDoesNotExist(ByVal ColumnName As String)
            If Not DatabaseLoaded Then Return
            ' The check ignores case, so "filename" and "FileName" count as the same column and no
            ' duplicate is added.
            If Not DoesColumnExist(ColumnName) Then
                AddColumn(ColumnName)
            End If
        End Sub

        Public Shared Sub ValidateDatabaseColumns()
            If Not DatabaseLoaded Then Return
            ' Makes sure every field that Write fills for a new row exists, so a table missing one
            ' of them does not make each new record fail.
            AddColumnIfDoesNotExist("FileName")
            AddColumnIfDoesNotExist("Duration")
            AddColumnIfDoesNotExist("LastPlayed")
            AddColumnIfDoesNotExist("FirstPlayed")
            AddColumnIfDoesNotExist("Played")
            AddColumnIfDoesNotExist("PlayedAsSample")
            AddColumnIfDoesNotExist("Rating")
            AddColumnIfDoesNotExist("Loaded")
            AddColumnIfDoesNotExist("Modified")
            AddColumnIfDoesNotExist("StartCue")
            AddColumnIfDoesNotExist("EndCue")
            AddColumnIfDoesNotExist("IntroEnd")
            AddColumnIfDoesNotExist("ExtData")
            AddColumnIfDoesNotExist("Notes")
        End Sub

        Public Shared Function DoesColumnExist(ByVal ColumnName As String) As Boolean
            Dim i As Integer
            If Not DatabaseLoaded Then Return False
            If ds.Tables(dsName).Columns.Count > 0 Then
                For i = 0 To ds.Tables(dsName).Columns.Count - 1
                    If LCase(ColumnName) = LCase(ds.Tables(dsName).Columns(i).ColumnName) Then
                        Return True
                    End If
                Next i
                Return False
            Else
                Return False
            End If
        End Function

        Public Shared Function Open() As Boolean
            If DatabaseLoaded Then
                DebugControl.LogError("Database cannot be opened as it is already open", 189)
            Else
                Try

                    ' DatabaseFile is passed straight through as the Jet data source, so it must
                    ' be the path to the Access file.
                    con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source = " & DatabaseFile

                    con.Open()


                    Dim strGetData As String = "SELECT * FROM tblMedia"


                    da = New OleDbDataAdapter(strGetData, con)

                    ' Loads the whole tblMedia table into memory. Every later read and write works
                    ' on this copy until Update sends the changes back.
                    da.Fill(ds, dsName)

                    Dim dc(0) As DataColumn
                    dc(0) = ds.Tables(dsName).Columns.Item("FileName")

                    ' FileName becomes the primary key, so a second row with the same file name
                    ' cannot be added. If the table already holds duplicate file names, setting
                    ' the key throws and Open returns False.
                    ds.Tables(dsName).PrimaryKey = dc

                    ' Find depends on this sort, because DataView.Find searches the sort key, so
                    ' FileName must stay the only sort column.
                    ds.Tables(dsName).DefaultView.Sort = "FileName"


                    ' Set before the next two calls because both return at once while
                    ' DatabaseLoaded is False.
                    DatabaseLoaded = True
                    DatabaseColumns = GetColumnNames()

                    ValidateDatabaseColumns()

                    Return True
                Catch ex As Exception
                    DebugControl.LogError("Failed to open database with message '" & ex.Message & "'", 190)
                    con.Close()
                    DatabaseLoaded = False
                    Return False
                End Try
            End If
        End Function

        Public Shared Function Update() As Boolean
            If Not DatabaseLoaded Then
                DebugControl.LogError("Database cannot be closed as it is not open", 191)
            Else
                ' DatabaseUpdating is True only while the save runs and is cleared on both the
                ' success and the failure path.
                DatabaseUpdating = True
                Try
                    ' Constructing the command builder attaches it to da, which then generates the
                    ' insert, update and delete commands that da.Update needs. The variable itself
                    ' is not used again.
                    Dim cbr As New OleDbCommandBuilder(da)
                    da.Update(ds, dsName)
                    ' The pending-change count is reset only after a successful save, so a failed
                    ' Update leaves it counting.
                    DatabaseUnsavedChanges = 0
                    DatabaseUpdating = False
                    Return True
                Catch ex As Exception
                    DebugControl.LogError("Failed to close database with message " & ex.Message, 192)
                    DatabaseUpdating = False
                    Return False
                End Try
            End If
        End Function

        Public Shared Sub DeleteByFileName(ByVal FileName As String)
            If Not DatabaseLoaded Then Return
            Dim id As Integer = Find(FileName)
            If id >= 0 Then
                DeleteByRow(id)
            End If
        End Sub

        Public Shared Sub DeleteByRow(ByVal RowID As Integer)
            If Not DatabaseLoaded Then Return
            If RowID < 0 Then Return
            Try
                ' RowID is a default-view position, the same kind Find returns. Delete only marks
                ' the row, and the Update call below removes it from the file.
                ds.Tables(dsName).DefaultView.Item(RowID).Row.Delete()
                ' row positions have shifted, so the cached lookup is no longer valid
                LastDatabaseFoundFile = ""
                LastDatabaseFoundPos = 0
                ' This saves every pending change in the table, not just the deletion.
                Update()
            Catch ex As Exception
                DebugControl.LogError("Failed to delete from database with message " & ex.Message, 193)
            End Try
        End Sub

        Public Shared Function Read(ByVal FileName As String, ByVal FieldName As String) As String
            Dim strTemp As Object
            If DatabaseLoaded Then
                Dim rw As Integer = Find(FileName)
                If rw < 0 Then
                    Return ""
                Else
                    Try
                        ' An unknown FieldName throws here and is logged, and an empty string is
                        ' returned.
                        strTemp = ds.Tables(dsName).DefaultView.Item(rw).Item(FieldName)
                        If IsDBNull(strTemp) = True Then
                            'if database value is DBNull then we return a vbnullstring, becuase none of this checking matters if we do not do it...
                        Else
                            Return CStr(strTemp)
                        End If
                    Catch ex As Exception
                        DebugControl.LogError("Failed to read from database with message " & ex.Message, 194)
                        Return ""
                    End Try
                End If
            End If
        End Function

        Public Shared Sub Write(ByVal FileName As String, ByVal FieldName As String, ByVal NewData As String)
            If Not DatabaseLoaded Then Return
            Dim RowID As Integer = Find(FileName)
            If RowID < 0 Then
                ' create a new row
                Try
                    Dim cbr As New OleDbCommandBuilder(da)
                    ' A new row starts with fixed defaults: counters at 0, Duration and Rating at
                    ' -1, Notes empty, and Modified taken from the file's last write time in UTC.
                    Dim dNewRow As DataRow = ds.Tables(dsName).NewRow
                    dNewRow("FileName") = FileName
                    dNewRow("Duration") = -1
                    dNewRow("Played") = 0
                    dNewRow("PlayedAsSample") = 0
                    dNewRow("Rating") = -1
                    dNewRow("Loaded") = 0
                    dNewRow("Modified") = File.GetLastWriteTimeUtc(FileName)
                    dNewRow("Notes") = ""
                    ' The requested field is set last, so writing one of the defaulted fields
                    ' replaces its default. An unknown field name throws before the row is added,
                    ' so nothing is inserted.
                    dNewRow(FieldName) = NewData
                    ' Adding a row shifts positions in the sorted view, which is why the Find
                    ' cache is cleared next.
                    ds.Tables(dsName).Rows.Add(dNewRow)
                    LastDatabaseFoundFile = ""
                    LastDatabaseFoundPos = 0
                    ' Changes stay in memory only. DatabaseUnsavedChanges counts the edits made
                    ' since the last successful Update.
                    DatabaseUnsavedChanges += 1
                Catch ex As Exception
                    DebugControl.LogError("Failed to write new record to database with message " & ex.Message, 195)
                End Try
            Else
                ' modify an existing row
                Try
                    ' The write goes through the default view, using the position Find returned.
                    ds.Tables(dsName).DefaultView.Item(RowID).Item(FieldName) = NewData
                    DatabaseUnsavedChanges += 1
                Catch ex As Exception
                    DebugControl.LogError("Failed to modify record in database with message " & ex.Message, 196)
                End Try
            End If
        End Sub

        Public Shared Function Find(ByVal FileName As String) As Integer
            Dim idx As New Integer
            idx = -1
            If DatabaseLoaded Then
                ' The last successful lookup is cached, so repeated reads and writes for the same
                ' file skip the search. Any change to row positions must clear
                ' LastDatabaseFoundFile, as DeleteByRow and Write do.
                If LastDatabaseFoundFile = FileName Then
                    Return LastDatabaseFoundPos
                End If
                ' DataView.Find returns -1 when no row matches. A miss is not cached, so the
                ' previous hit stays remembered.
                idx = ds.Tables(dsName).DefaultView.Find(FileName)
                If idx >= 0 Then
                    LastDatabaseFoundPos = idx
                    LastDatabaseFoundFile = FileName
                    Return idx
                End If
            End If
            Return idx
        End Function       ' find a record by filename

    End Class

    Public Class SampleControl

        Public Shared Function CheckForPlayingSamples(ByVal SampleBankID As Integer) As Boolean
            Dim SamplePlayerIndex As Integer
            Dim ColumnID As Integer
            ' SampleFile is indexed (bank, player, column). Every player and column of the given
            ' bank is checked, and the first playing file ends the search.
            For SamplePlayerIndex = 0 To SampleFile.GetUpperBound(1)
                For ColumnID = 0 To SampleFile.GetUpperBound(2)
                    If IsFilePlayingAsSample(SampleFile(SampleBankID, SamplePlayerIndex, ColumnID)) >= 0 Then
                        Return True
                    End If
                Next ColumnID
            Next SamplePlayerIndex
            Return False
        End Function

        Public Shared Function CheckForPlayingSamplesInRow(ByVal SampleBankID As Integer, ByVal RowID As Integer) As Boolean
            Dim SamplePlayerIndex As Integer
            Dim ColumnID As Integer
            For SamplePlayerIndex = 0 To SampleFile.GetUpperBound(1)
                For ColumnID = 0 To SampleFile.GetUpperBound(2)
                    ' RowID is matched against the third index of SampleFile, so only that
                    ' position is checked for each player.
                    If RowID = ColumnID Then
                        If IsFilePlayingAsSample(SampleFile(SampleBankID, SamplePlayerIndex, ColumnID)) >= 0 Then
                            Return True
                        End If
                    End If
                Next ColumnID
            Next SamplePlayerIndex
            Return False
        End Function

        Public Shared Function CheckForPlayingSamplesInColumn(ByVal SampleBankID As Integer, ByVal ColumnID As Integer) As Boolean
            Dim SamplePlayerIndex As Integer
            Dim RowID As Integer
            For SamplePlayerIndex = 0 To SampleFile.GetUpperBound(1)
                For RowID = 0 To SampleFile.GetUpperBound(2)
                    ' ColumnID is matched against the second index of SampleFile, so only that
                    ' player's entries are checked.
                    If ColumnID = SamplePlayerIndex Then
                        If IsFilePlayingAsSample(SampleFile(SampleBankID, SamplePlayerIndex, RowID)) >= 0 Then
                            Return True
                        End If
                    End If
                Next RowID
            Next SamplePlayerIndex
            Return False
        End Function

        Public Shared Function IsFilePlayingAsSample(ByVal FileName As String) As Integer
            ' checks all samples on all players and returns the index of the sample player if found
            Dim SamplePlayerIndex As Integer
            Dim ContentID As Integer
            For SamplePlayerIndex = 0 To SamplePlayerData.GetUpperBound(0)
                ' Slots 60 to 64 of each player's SamplePlayerData hold the files to compare
                ' against. The first player with a match is returned.
                For ContentID = 60 To 64
                    ' An empty file name never matches, and neither does an empty slot.
                    If Len(FileName) > 0 And Len(SamplePlayerData(SamplePlayerIndex, ContentID)) > 0 Then
                        ' The comparison ignores case, as Windows file paths do.
                        If LCase(SamplePlayerData(SamplePlayerIndex, ContentID)) = LCase(FileName) Then
                            Return SamplePlayerIndex
                        End If
                    End If
                Next
            Next SamplePlayerIndex
            ' if we get this far then we have found no match
            Return -1
        End Function

        Public Shared Function IsFilePlayingAsSampleOnSpecific(ByVal FileName As String, ByVal SamplePlayerID As Integer) As Boolean
            ' checks all samples on the given player and returns true if found
            Dim ContentID As Integer
            ' Same comparison as IsFilePlayingAsSample, limited to one player. SamplePlayerID must
            ' be a valid first index of SamplePlayerData.
            For ContentID = 60 To 64
                If Len(FileName) > 0 And Len(SamplePlayerData(SamplePlayerID, ContentID)) > 0 Then
                    If LCase(SamplePlayerData(SamplePlayerID, ContentID)) = LCase(FileName) Then
                        Return True
                    End If
                End If
            Next
            ' if we get this far then we have found no match
            Return False
        End Function

    End Class

End Module
