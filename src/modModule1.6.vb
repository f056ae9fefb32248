' Loads the program's settings and data tables from a list of encrypted configuration files that
' are meant to be identical copies. Load first resets everything to defaults, then asks
' VerifyConfigFiles whether all copies agree. It takes the first copy whose header and version
' match, and writes each record into its table after a range check. FillNewSettings finally puts
' defaults back into any setting left empty. The result of the copy check decides whether a few
' settings are adjusted while loading.
Option Strict Off
Option Explicit On
Partial Module modModule1


    Partial Public Class Config

        ''' <summary>
        ''' Any Setting slot whose Len is 0 (an empty string or Nothing) gets the value at the same
        ''' index in Def, so Def must reach at least Setting's upper bound.
        ''' </summary>
        Public Shared Sub FillNewSettings()
            Dim X As Integer

            For X = 0 To Setting.GetUpperBound(0)
                If Len(Setting(X)) = 0 Then Setting(X) = Def(X)
            Next
        End Sub

        ''' <summary>
        ''' Returns True only when every configured file exists and all of them share the first
        ''' file's UTC last-write time and byte length. Each Exit Function returns the default
        ''' False.
        ''' </summary>
        Public Shared Function VerifyConfigFiles() As Boolean
            Dim AnswerSummary As Boolean = False
            Dim ConfigDateModified(ConfigFile.GetUpperBound(0)) As Object
            Dim ConfigFileSize(ConfigFile.GetUpperBound(0)) As Integer

            Dim X As Integer

            ' First pass collects the timestamp and size of each file; a missing file or any error
            ' reading its info ends the check as failed.
            For X = 0 To ConfigFile.GetUpperBound(0)
                Try
                    If System.IO.File.Exists(ConfigFile(X)) Then
                        Dim FileInfo As New System.IO.FileInfo(ConfigFile(X))
                        ConfigDateModified(X) = FileInfo.LastWriteTimeUtc
                        ConfigFileSize(X) = CInt(FileInfo.Length)
                    Else
                        Exit Function ' If one of the configuration files don't exist, exit.
                    End If
                Catch ex As Exception
                    Exit Function
                End Try
            Next

            ' Compares every later copy with copy 0. For example, two 1024-byte files with equal
            ' timestamps pass, but 1024 against 1030 bytes fails.
            For X = 1 To ConfigFile.GetUpperBound(0)
                If ConfigDateModified(X) <> ConfigDateModified(0) Then Exit Function ' If any of the configuration files have a different date modified, exit.
                If ConfigFileSize(X) <> ConfigFileSize(0) Then Exit Function ' If any of the configuration files have a different file size, exit.
            Next

            Return True

        End Function

        ''' <summary>
        ''' Returns the last exception met while reading files, or Nothing. Nothing also comes back
        ''' when files exist but none has a matching header and version, so Nothing alone does not
        ''' prove that data was loaded.
        ''' </summary>
        Public Shared Function Load() As System.Exception
            Dim X As Integer
            Dim FileNumber As Integer
            Dim CFileVariable As String
            Dim CFile As String
            Dim CFileHeader As String
            Dim CFileVersion As Integer
            Dim ConfigFilesValidated As Boolean
            Dim LoadError As System.Exception = Nothing


            ' Defaults are set first, so any table entry that no record covers keeps its default
            ' value.
            SettingsToDefaults()

            ConfigFilesValidated = VerifyConfigFiles()

            Dim Data As Object
            Dim ExistingData As Object
            Dim MyMin As Integer
            Dim MyMax As Integer
            Dim Index1 As Integer
            Dim Index2 As Integer
            Dim Index3 As Integer


            ' Files are tried in order, and the first one with a matching header and version ends
            ' the loop with LoadError cleared. A missing file is skipped, and an exception is kept
            ' in LoadError before the next file is tried.
            For X = 0 To ConfigFile.GetUpperBound(0)
                Try
                    If Not System.IO.File.Exists(ConfigFile(X)) Then
                        ' If it doesn't exist goto the next (and probably last) configuration file.
                    Else
                        Dim FileInfo As New System.IO.FileInfo(ConfigFile(X))
                        Dim FileStream As System.IO.FileStream

                        FileStream = FileInfo.OpenRead
                        Dim FileLength As Long

                        FileLength = FileStream.Length
                        Dim FileContents(CInt(FileLength - 1)) As Byte
                        FileStream.Read(FileContents, 0, CInt(FileLength))
                        FileStream.Close()

                        ' After decryption the text starts with a header line and a version line.
                        ' Both are removed here, so CFile holds only the records.
                        CFile = TripleDES.DecryptDES(FileContents, 0)
                        CFileHeader = Processor.GetNextLine(CFile)
                        CFile = Processor.RemoveNextLine(CFile)

                        ' A version line that is not numeric throws, and the catch below records
                        ' it, so the next file is tried.
                        CFileVersion = CInt(Int(Processor.GetNextLine(CFile)))
                        CFile = Processor.RemoveNextLine(CFile)

                        If CFileHeader = ConfigHeader And CFileVersion = ConfigVersion Then
                            LoadError = Nothing
                            Exit For
                        End If
                    End If
                Catch ex As System.IO.FileNotFoundException
                    LoadError = ex
                Catch ex As Exception
                    LoadError = ex
                End Try

            Next X

            ' This is true only when the loop above stopped on a match, because a mismatch or an
            ' error never leaves both values matching.
            If CFileHeader = ConfigHeader And CFileVersion = ConfigVersion Then
                Dim CFileProcessed() As String = Split(CFile, vbCrLf)


                If CFileProcessed.Length > 0 Then
                    ' Records are five lines each: type name, three indexes, value. Reading stops
                    ' at the footer or when fewer than five lines remain. For example,
                    ' "setting","207","0","0","5000" gives Index1 207 and Data "5000".
                    For FileNumber = 0 To CFileProcessed.Length - 1 Step 5
                        CFileVariable = CFileProcessed(FileNumber)

                        If CFileVariable = ConfigFooter Then Exit For  ' If we read the footer, exit the loop.
                        If FileNumber + 4 > CFileProcessed.Length - 1 Then
                            Exit For
                        End If

                        Index1 = Val(CFileProcessed(FileNumber + 1))
                        Index2 = Val(CFileProcessed(FileNumber + 2))
                        Index3 = Val(CFileProcessed(FileNumber + 3))
                        Data = CFileProcessed(FileNumber + 4)

                        ' Picks the bounds and the fallback value for the record type. Settings
                        ' are indexed by Index1 and the other tables by Index2. The value -99
                        ' marks types with no range check, and those keep Data as the raw string.
                        If CFileVariable = "setting" Then
                            MyMin = MinSetting(Index1)
                            MyMax = MaxSetting(Index1)
                            ExistingData = Def(Index1)
                        ElseIf CFileVariable = "playerdata" Then
                            MyMin = PlayerDataMin(Index2)
                            MyMax = PlayerDataMax(Index2)
                            ExistingData = PlayerDataDef(Index2)
                        ElseIf CFileVariable = "sampleplayerdata" Then
                            MyMin = SamplePlayerDataMin(Index2)
                            MyMax = SamplePlayerDataMax(Index2)
                            ExistingData = SamplePlayerDataDef(Index2)
                        ElseIf CFileVariable = "playlistdata" Then
                            MyMin = PlaylistDataMin(Index2)
                            MyMax = PlaylistDataMax(Index2)
                            ExistingData = PlaylistDataDef(Index2)
                        ElseIf CFileVariable = "querydata" Then
                            MyMin = QueryDataMin(Index2)
                            MyMax = QueryDataMax(Index2)
                            ExistingData = QueryDataDef(Index2)
                        ElseIf CFileVariable = "mixerdata" Then
                            MyMin = MixerDataMin(Index2)
                            MyMax = MixerDataMax(Index2)
                            ExistingData = MixerDataDef(Index2)
                        ElseIf CFileVariable = "filterdata" Then
                            MyMin = FilterDataMin(Index2)
                            MyMax = FilterDataMax(Index2)
                            ExistingData = FilterDataDef(Index2)
                        ElseIf CFileVariable = "samplebankkeys" Then
                            MyMin = KeyDesc.GetLowerBound(0)
                            MyMax = KeyDesc.GetUpperBound(0)
                            ExistingData = 0
                        Else
                            MyMin = -99
                            MyMax = -99
                        End If

                        ' perform range check based on MyMin and Data.. correct here
                        If MyMin <> -99 Then
                            Data = Val(Data)
                            If Data < MyMin Then
                                Data = ExistingData
                                DebugControl.LogError("Data of type '" & CFileVariable & "' at position " & CStr(Index1) & "," & CStr(Index2) & "," & CStr(Index3) & " was lower than the minimum of '" & CStr(MyMin) & "' and has been corrected to the default value of '" & ExistingData & "'", 176)
                            End If
                        End If
                        If MyMax <> -99 Then
                            Data = Val(Data)
                            If Data > MyMax Then
                                Data = ExistingData
                                DebugControl.LogError("Data of type '" & CFileVariable & "' at position " & CStr(Index1) & "," & CStr(Index2) & "," & CStr(Index3) & " was higher than the maximum of '" & CStr(MyMax) & "' and has been corrected to the default value of '" & ExistingData & "'", 177)
                            End If
                        End If

                        If CFileVariable = "setting" Then

                            ' These adjustments happen only when the copies disagree or one is
                            ' missing. Setting 207 is raised to at least LoadLimit, and settings
                            ' 17 and 15 are overwritten whatever the file held.
                            If ConfigFilesValidated = False Then
                                If Index1 = 207 Then
                                    If Data < LoadLimit Then Data = LoadLimit
                                End If
                                If Index1 = 17 Then Data = "" ' reset Bank Path
                                If Index1 = 15 Then Data = 0 ' reset Inputdeviceindex
                            End If
                            Setting(Index1) = Data
                        ElseIf CFileVariable = "playerdata" Then
                            ' Two-index tables use Index1 as the row and Index2 as the column;
                            ' Index3 is used only by the sample file and sample name tables.
                            PlayerData(Index1, Index2) = Data
                        ElseIf CFileVariable = "sampleplayerdata" Then
                            SamplePlayerData(Index1, Index2) = Data
                        ElseIf CFileVariable = "playlistdata" Then
                            PlaylistData(Index1, Index2) = Data
                        ElseIf CFileVariable = "querydata" Then
                            QueryData(Index1, Index2) = Data
                        ElseIf CFileVariable = "mixerdata" Then
                            MixerData(Index1, Index2) = Data
                        ElseIf CFileVariable = "filterdata" Then
                            FilterData(Index1, Index2) = Data
                        ElseIf CFileVariable = "samplebankname" Then
                            SampleBankName(Index1) = Data
                        ElseIf CFileVariable = "samplefile" Then
                            SampleFile(Index1, Index2, Index3) = CStr(Data)
                        ElseIf CFileVariable = "samplename" Then
                            SampleName(Index1, Index2, Index3) = CStr(Data)
                        ElseIf CFileVariable = "samplebankwidth" Then
                            SampleBankWidth(Index1) = CInt(Int(Data))
                        ElseIf CFileVariable = "samplebankheight" Then
                            SampleBankHeight(Index1) = CInt(Int(Data))
                        Else
                            ' Any record type without a storage branch is logged and skipped, and
                            ' reading goes on with the next record.
                            DebugControl.LogError("Unknown datatype '" & CFileVariable & "' in configuration file", 178)
                        End If

                    Next
                End If

                ' Restores defaults into settings that records left empty. For example, setting
                ' 17, blanked above when validation fails, has Len 0 and so gets Def(17) back.
                FillNewSettings()

            End If
            Return LoadError
        End Function

    End Class
End Module
