Imports liveDJpro.modModule1
Imports Microsoft.VisualBasic.Compatibility
Imports AudioDjStudio
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports System.Messaging
Imports System.Configuration
Imports System.IO
Imports System.Security.Cryptography
Imports System.Web
Imports System.Web.Mail


Partial Module modModule1

#Region "User Profiles"
    Partial Public Class User

        ''' <summary>
        ''' Access rights by name. Each value is the UserData slot that User control sets for the
        ''' right and CheckAccess reads.
        ''' </summary>
        Public Enum Access
            FileLoadPlaylist = 61
            FileSavePlaylist = 62
            PlaylistReorder = 88
            PlaylistDelete = 89
            PlaylistClear = 90
            PlaylistSort = 91
            PlaylistSelect = 92
            PlaylistRenameFile = 95
            PlaylistFileView = 96
            OpenMediaInfo = 133
        End Enum

        ''' <summary>
        ''' Lists the profile names found in the UserFiles folder, using the config-file extension
        ''' when GetConfigFilesOnly is True and the user-file extension otherwise. Each name is
        ''' whatever Processor.PathFormat returns for the file's path.
        ''' </summary>
        Public Shared Function GetUserList(ByVal GetConfigFilesOnly As Boolean) As ArrayList

            Dim UserFileExt As String
            Dim UserList As New ArrayList
            Dim FileNames() As String
            If GetConfigFilesOnly Then
                UserFileExt = UserConfigFilesExt
            Else
                UserFileExt = UserFilesExt
            End If

            ' An edition whose user limit is 0 gets an empty list without the folder being read.
            If EditionUser(EditionCode) = 0 Then Return UserList

            Try

                '  default file
                FileNames = Directory.GetFiles(UserFiles, "*" & UserFileExt)

                Dim Counter As Integer = 0

                If FileNames.GetLength(0) > 0 Then
                    For Index As Integer = 0 To FileNames.GetUpperBound(0)
                        Dim Name As String = CStr(Processor.PathFormat(FileNames(Index), False, 0, True, False))
                        If Name <> "" And Name <> Nothing Then
                            UserList.Add(Name)
                            Counter += 1
                        End If
                        ' A positive limit caps the list: with a limit of 3 and five matching
                        ' files, only the first three names returned by GetFiles are kept.
                        If EditionUser(EditionCode) > 0 And UserList.Count >= EditionUser(EditionCode) Then Exit For
                    Next
                End If

                Return UserList

            Catch ex As Exception
                ' Any error, such as a missing folder, returns the names gathered so far instead
                ' of throwing.
                Return UserList
            End Try

        End Function


        ''' <summary>
        ''' Reads an encrypted profile into UserData and returns True, or returns False with
        ''' UserData(0) cleared when the file can't be read or lacks the header.
        ''' </summary>
        Public Shared Function Load(ByVal FileName As String, ByVal IsUserConfigFile As Boolean) As Boolean

            Dim ThisInfoItemValue As Object
            Dim UserFileContents, ThisLine As String
            Dim Counter, ThisInfoItemName As Integer

            Try
                Dim UserFileINFO As New FileInfo(FileName)
                Dim UserFileStream As FileStream
                UserFileStream = UserFileINFO.OpenRead()
                Dim UserFileSize As Long = UserFileStream.Length
                ' The buffer is sized to the whole file, so a zero-length file gives an empty
                ' array.
                Dim UserFileContentsBin(UserFileSize - 1) As Byte
                UserFileStream.Read(UserFileContentsBin, 0, UserFileSize)
                UserFileStream.Close()
                ' Decrypted with the same second argument that Save passes to EncryptDES, so only
                ' files written by Save read back correctly.
                UserFileContents = TripleDES.DecryptDES(UserFileContentsBin, 1)
            Catch Problem As FileNotFoundException
                UserData(0) = ""
                Return False
            Catch Problem As Exception
                UserData(0) = ""
                Return False
            End Try

            ThisLine = Processor.GetNextLine(UserFileContents)          ' Extract from the document the very first line
            UserFileContents = Processor.RemoveNextLine(UserFileContents)     ' Now remove the first line
            ' The first decrypted line must equal UserFileHeader, which Save writes first.
            If ThisLine <> UserFileHeader Then
                UserData(0) = ""
                Return False ' Not a valid user file
            End If

            Counter = 0
            ' The rest of the file is pairs of lines, a slot number and then its value, so "12"
            ' followed by "1" sets UserData(12) to "1". Reading stops when no text is left.
            Do
                If Len(UserFileContents) < 1 Then Exit Do
                ' A slot line that isn't a number makes CInt throw here, outside the Try, so the
                ' exception reaches the caller.
                ThisInfoItemName = CInt(Processor.GetNextLine(UserFileContents))
                UserFileContents = Processor.RemoveNextLine(UserFileContents)
                ThisInfoItemValue = Processor.GetNextLine(UserFileContents)
                UserFileContents = Processor.RemoveNextLine(UserFileContents)
                ' When a config file is loaded, slots 5 and below keep their current values, so
                ' slot 0, which names the profile file, isn't replaced.
                If ((IsUserConfigFile) And (ThisInfoItemName <= 5 Or Counter = 200)) Then
                Else
                    UserData(ThisInfoItemName) = ThisInfoItemValue
                End If
            Loop

            Return True

        End Function

        ''' <summary>
        ''' Writes UserData as an encrypted profile named after UserData(0), in the config or user
        ''' format chosen by IsUserConfigFile.
        ''' </summary>
        Public Shared Function Save(ByVal IsUserConfigFile As Boolean) As Boolean
            Dim UserFileString, UserFileExt As String

            ' The Administrator profile is never written; the function then returns False.
            If UserData(0) = AdminUser Then Exit Function

            If IsUserConfigFile Then
                UserFileExt = UserConfigFilesExt
            Else
                UserFileExt = UserFilesExt
            End If

            ' The text mirrors what Load expects: the header line, then a number line and a value
            ' line for each slot written.
            UserFileString = UserFileHeader & vbCrLf
            For Index As Integer = 0 To UserData.GetUpperBound(0)
                If UserData(Index) <> Nothing Or Val(UserData(Index)) = 0 Then
                    UserFileString = UserFileString & CStr(Index) & vbCrLf       ' User setting number
                    UserFileString = UserFileString & UserData(Index) & vbCrLf ' User setting value
                End If
            Next

            '  default file
            Dim ExistingFileName As String = CStr(UserData(0)), FileName As String = UserFiles & ExistingFileName & UserFileExt
            Try
                ' A hidden file can't be opened with FileMode.Create, so its attributes are
                ' cleared first; the error when no file exists yet is ignored.
                File.SetAttributes(FileName, FileAttributes.Normal) ' So that an existing file can be saved again
            Catch Err As Exception
            End Try
            Try
                Using UserFileDirectory As New FileStream(FileName, FileMode.Create, FileAccess.Write)
                    Dim ByteContents() As Byte = TripleDES.EncryptDES(UserFileString, 1)
                    UserFileDirectory.Write(ByteContents, 0, ByteContents.Length)
                    UserFileDirectory.Flush()
                    UserFileDirectory.Close()
                End Using
                ' The file is written before it is hidden again; GetFiles still lists hidden
                ' files, so GetUserList and Load find it.
                File.SetAttributes(FileName, FileAttributes.Hidden) ' Hide the file to avoid deletion
                Return True
            Catch Err As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Sets every UserData slot to 0 for a new user, so no right is granted until one is ticked
        ''' in User control. The caller then fills in the name and password.
        ''' </summary>
        Public Shared Sub SetDefaults()

            For Index As Integer = 0 To UserData.GetUpperBound(0)
                UserData(Index) = 0
            Next

        End Sub

        ''' <summary>
        ''' Returns True when the current user may use the right in UserSetting. A non-empty Message
        ''' makes a refusal show a notice.
        ''' </summary>
        Public Shared Function CheckAccess(ByVal UserSetting As Integer, ByVal Message As String) As Boolean

            Dim Results As Boolean = False

            ' During start-up every check returns False with no message.
            If ApplicationStarting = True Then Exit Function

            ' While the application is locked, only setting 121 goes on to the normal check.
            If Locked = True And UserSetting <> 121 Then
                Info.QueueMessage("The application is locked. It must be unlocked before any actions can be performed", 1122)
                Exit Function
            End If

            ' A first start (Setting 15 still 0) opens its windows before anyone can log on.
            If CurrentUser = AdminUser Or Setting(15) = 0 Then
                Results = True
            ElseIf CurrentUser = "" Then
                Results = False
            Else
                ' Any value whose Val is non-zero grants the right: "1" passes, while "0" or an
                ' empty slot refuses.
                Results = Val(UserData(UserSetting)) <> 0
            End If

            If Results = False And Message <> "" Then
                If CurrentUser = "" Then
                    Info.QueueMessage("A user or Administrator must be logged in before any actions can be performed", 1098)
                    ' With nobody logged on, the log-on window is brought forward so a user can
                    ' sign in.
                    CType(LogOn, Control).Show()
                    CType(LogOn, Control).BringToFront()
                Else
                    Info.QueueMessage("Your profile doesn't allow you to " & Message, 1099)
                End If
            End If

            Return Results
        End Function

    End Class
#End Region

    Partial Public Class Config

        ''' <summary>
        ''' Copies each default in Def into Setting at the same index, so Setting needs at least as
        ''' many slots as Def.
        ''' </summary>
        Public Shared Sub SettingsToDefaults()
            Dim Index As Integer
            For Index = 0 To Def.GetUpperBound(0)
                Setting(Index) = Def(Index)
            Next

        End Sub

    End Class

End Module
