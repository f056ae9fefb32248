''' <summary>
''' Tests how the configuration is saved, loaded and checked. Each test starts the shared program
''' with Start and runs its steps on the program's thread through Ui. The tests change settings or
''' write encrypted copies of the file with WriteConfig, call Config.Load or Save, and check what
''' comes back. Each test puts back the settings it changed, so the next test finds the program as
''' before. The media database test polls through Ui, against a deadline, while the program's
''' background upkeep catches up.
''' </summary>
Public Class ConfigTests

    <Fact> Public Sub SettingsAreSavedEncryptedInEveryCopyAndReadBackAtTheNextStart()
        Start()
        Ui(Sub()
               Dim Was As Object = Setting(53)
               Setting(53) = "Studio three"
               Assert.Null(Config.Save())
               ' Copy 0 is the reference, and every other copy must match it byte for byte.
               Dim Saved() As Byte = File.ReadAllBytes(ConfigFile(0))
               For Each Copy In ConfigFile
                   Assert.Equal(Saved, File.ReadAllBytes(Copy))
               Next
               ' Both the value and the header must be missing from the raw UTF-8 text, which
               ' shows the bytes on disk are encrypted.
               Assert.DoesNotContain("Studio three", Text.Encoding.UTF8.GetString(Saved))
               Assert.DoesNotContain(ConfigHeader, Text.Encoding.UTF8.GetString(Saved))
               Assert.True(Config.VerifyConfigFiles())
               ' The value in memory is put back and then overwritten by the defaults, so the
               ' assertion after Load can pass only if "Studio three" is read from the file.
               Setting(53) = Was
               Config.SetDefaults()
               Config.Load()
               Assert.Equal("Studio three", Setting(53))
               ' The file still holds the test value, so the old value is saved again for the
               ' tests that follow.
               Setting(53) = Was
               Config.Save()
           End Sub)
    End Sub

    ''' <summary>Writes the records, five lines each, as every copy of the configuration file, all with one date.</summary>
    Private Sub WriteConfig(ByVal ParamArray Records() As String)
        ' The whole text goes through keyset 0, which is the configuration file's keyset, with
        ' CRLF after every line, the footer included.
        Dim Bytes() As Byte = TripleDES.EncryptDES(ConfigHeader & vbCrLf & ConfigVersion & vbCrLf & String.Join(vbCrLf, Records) & vbCrLf & ConfigFooter & vbCrLf, 0)
        ' One timestamp is taken for all copies, because a copy with a different write time fails
        ' VerifyConfigFiles.
        Dim Written As Date = Date.UtcNow
        For Each Copy In ConfigFile
            File.WriteAllBytes(Copy, Bytes)
            File.SetLastWriteTimeUtc(Copy, Written)
        Next
    End Sub

    <Fact> Public Sub LoadPutsValuesOutsideTheirRangeBackToTheDefault()
        Start()
        Ui(Sub()
               ' The settings array is cloned so it can be copied back into the same array at the
               ' end.
               Dim Kept() As Object = CType(Setting.Clone(), Object())
               Dim KeptPlayer As Object = PlayerData(0, 104)
               ' Each record is a kind, an index, two -1 fields and a value. Setting 105 with 1 is
               ' expected to stay, and the other three are expected to fall back to their
               ' defaults.
               WriteConfig("setting", "104", "-1", "-1", "5",
                           "setting", "177", "-1", "-1", "-3",
                           "setting", "105", "-1", "-1", "1",
                           "playerdata", "0", "104", "-1", "9")
               Assert.True(Config.VerifyConfigFiles())
               Config.Load()
               Assert.Equal(Def(104), Setting(104))
               Assert.Equal(Def(177), Setting(177))
               Assert.Equal(1, CInt(Setting(105)))
               Assert.Equal(PlayerDataDef(104), PlayerData(0, 104))
               ' What the file lacks takes its default.
               Assert.Equal(Def(10), Setting(10))
               ' Array.Copy refills the existing Setting array in place rather than replacing it
               ' with the clone.
               Array.Copy(Kept, Setting, Kept.Length)
               PlayerData(0, 104) = KeptPlayer
               Config.Save()
           End Sub)
    End Sub

    <Fact> Public Sub CopiesThatDifferResetTheTrialCountTheKeyAndTheFirstStartFlag()
        Start()
        Ui(Sub()
               Dim Kept() As Object = CType(Setting.Clone(), Object())
               Setting(207) = 3 : Setting(17) = "0123" : Setting(15) = -1 : Setting(53) = "Kept"
               Config.Save()
               ' While all copies match, Load keeps the trial count, the key and Setting(15).
               Config.Load()
               Assert.Equal(3, CInt(Setting(207)))
               Assert.Equal("0123", Setting(17))
               Assert.Equal(-1, CInt(Setting(15)))
               ' A copy written at another time than the rest.
               File.SetLastWriteTimeUtc(ConfigFile(ConfigFile.GetUpperBound(0)), Date.UtcNow.AddDays(-2))
               ' Only the last copy's write time is changed, and that alone is enough to fail
               ' verification.
               Assert.False(Config.VerifyConfigFiles())
               Config.Load()
               ' The count becomes LoadLimit, so HowManyLoadsRemaining gives LoadLimit - LoadLimit
               ' = 0.
               Assert.Equal(LoadLimit, CInt(Setting(207)))
               Assert.Equal("", Setting(17))
               Assert.Equal(0, CInt(Setting(15)))
               ' An unreadable first copy: the next one is read, and the resets apply.
               Setting(207) = 3 : Setting(15) = -1
               Config.Save()
               ' These eight bytes were not written with keyset 0, so copy 0 cannot be decrypted.
               File.WriteAllBytes(ConfigFile(0), New Byte() {1, 2, 3, 4, 5, 6, 7, 8})
               Config.Load()
               ' "Kept" can only come from another copy, which shows that Load moved on past copy
               ' 0.
               Assert.Equal("Kept", Setting(53))
               Assert.Equal(LoadLimit, CInt(Setting(207)))
               ' A missing copy.
               Config.Save()
               ' Deleting copy 1 leaves the copies unequal, and VerifyConfigFiles reports false.
               File.Delete(ConfigFile(1))
               Assert.False(Config.VerifyConfigFiles())
               Array.Copy(Kept, Setting, Kept.Length)
               ' Save writes every copy again, so the deleted one comes back and verification
               ' passes.
               Config.Save()
               Assert.True(Config.VerifyConfigFiles())
           End Sub)
    End Sub

    Private Sub WriteWav(ByVal FileName As String)
        ' This is mono 8-bit PCM at 8000 Hz, so the byte rate is 8000 and the block align is 1.
        ' The 8000 data bytes therefore last 8000 / 8000 = 1 s, which is the 1000 ms that the test
        ' reads back as Duration.
        Dim Rate As Integer = 8000
        Using W As New BinaryWriter(File.Create(FileName))
            ' The RIFF size is 36 header bytes after the size field plus the 8000 data bytes.
            W.Write("RIFF".ToCharArray()) : W.Write(36 + Rate) : W.Write("WAVEfmt ".ToCharArray()) : W.Write(16)
            W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(Rate) : W.Write(Rate) : W.Write(CShort(1)) : W.Write(CShort(8))
            W.Write("data".ToCharArray()) : W.Write(Rate) : W.Write(New Byte(Rate - 1) {})
        End Using
    End Sub

    <Fact> Public Sub TheMediaDatabaseIsKeptUpToDateInTheBackground()
        Start()
        ' A random folder in the temp path keeps these files apart from the program's own media.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        ' "gone.wav" is never created, so only the upkeep can remove its record.
        Dim Changed As String = Path.Combine(Folder, "changed.wav"), Gone As String = Path.Combine(Folder, "gone.wav")
        WriteWav(Changed)
        Dim Kept() As Object = Ui(Function() New Object() {Setting(109), Setting(171), Setting(172), Setting(173), Setting(174), Setting(175)})
        Ui(Sub()
               DataBase.Write(Changed, "Notes", "changed")
               DataBase.Write(Gone, "Notes", "gone")
               ' Upkeep on the air too, locating missing files in known places only and dropping them.
               Setting(109) = 0 : Setting(171) = -1 : Setting(172) = 0 : Setting(173) = -1 : Setting(174) = -1 : Setting(175) = -1
           End Sub)
        ' The date is set back after the record is written, so the stored Modified is out of date
        ' until the upkeep reads the file again.
        File.SetLastWriteTimeUtc(Changed, Date.UtcNow.AddDays(-1))
        Dim Modified As String = CStr(File.GetLastWriteTimeUtc(Changed))
        ' The deadline allows 2 s per record plus 20 s. With 10 records, for example, that is 40
        ' s.
        Dim Until As Date = Now.AddSeconds(2 * Ui(Function() DataBase.NumberOfRecords()) + 20)
        ' The loop exits early once both changes have been seen, and the assertions below then
        ' report whichever change did not happen.
        Do While Now < Until And Not Ui(Function() DataBase.Read(Changed, "Modified") = Modified And DataBase.Find(Gone) < 0)
            Wait(0.5)
        Loop
        Ui(Sub()
               Assert.Equal(Modified, DataBase.Read(Changed, "Modified"))
               Assert.Equal(1000, CInt(DataBase.Read(Changed, "Duration")))
               Assert.True(DataBase.Find(Gone) < 0)
               Setting(109) = Kept(0) : Setting(171) = Kept(1) : Setting(172) = Kept(2) : Setting(173) = Kept(3) : Setting(174) = Kept(4) : Setting(175) = Kept(5)
               DataBase.DeleteByFileName(Changed)
           End Sub)
        Directory.Delete(Folder, True)
    End Sub

End Class
