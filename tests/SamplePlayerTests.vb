Imports System.Reflection

''' <summary>
''' The Sample Player keeps its buttons, its toolbar click and its bank steps in private members;
''' these reach them the way the form's own handlers do. MakeWav writes a short silent WAV.
''' </summary>
Friend Module PrivateMembers

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Function Field(ByVal Owner As Object, ByVal Name As String) As Object
        Return Owner.GetType().GetField(Name, Flags).GetValue(Owner)
    End Function

    Function CallPrivate(ByVal Owner As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return Owner.GetType().GetMethod(Name, Flags).Invoke(Owner, Args)
    End Function

    Function MakeWav(ByVal Name As String, ByVal Seconds As Integer) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ldjp-samples-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim FileName As String = Path.Combine(Folder, Name & ".wav")
        Dim Rate As Integer = 8000, Bytes As Integer = Rate * 2 * Seconds
        Using W As New BinaryWriter(File.Create(FileName))
            W.Write("RIFF".ToCharArray()) : W.Write(36 + Bytes) : W.Write("WAVEfmt ".ToCharArray())
            W.Write(16) : W.Write(CShort(1)) : W.Write(CShort(1)) : W.Write(Rate) : W.Write(Rate * 2)
            W.Write(CShort(2)) : W.Write(CShort(16)) : W.Write("data".ToCharArray()) : W.Write(Bytes)
            W.Write(New Byte(Bytes - 1) {})
        End Using
        Return FileName
    End Function

    ''' <summary>Opens the next Sample Player through Window > New > Sample Player.</summary>
    Function OpenSamplePlayer() As frmSamplePlayer
        Dim i As Integer = 0
        Do While Window.IsSamplePlayerOpen(i)
            i += 1
        Loop
        Main.mnuWindowNewSamplePlayer.PerformClick()
        Return SamplePlayer(i)
    End Function

End Module

Public Class SamplePlayerTests

    <Fact> Public Sub AFileSentToACellIsNamedPlaysAndStops()
        Start()
        Dim Wav As String = MakeWav("bell", 3)
        Dim SP As frmSamplePlayer = Ui(Function() OpenSamplePlayer())
        Dim ID As Integer = Ui(Function() Array.IndexOf(SamplePlayer, SP))
        ' A new, empty bank through the toolbar's Add button, then the file as the Query sends it.
        Ui(Sub()
               Assert.True(SP.Visible)
               CallPrivate(SP, "ClickButtonOnToolbar", 2)
               Command.Send("sampleplayer", "ADDTOSAMPLEPLAYER", "0|" & Wav & "|", ID)
           End Sub)
        Wait(1)
        Dim Bank As Integer = Ui(Function() CInt(SamplePlayerData(ID, 6)))
        Dim Cell As Button = Ui(Function() CType(Field(SP, "Sample"), Button())(0))
        Ui(Sub()
               Assert.Equal(Bank, CInt(Setting(71)) - 1)
               Assert.Equal("Sample Bank " & CStr(Setting(71)), SP.tbbBank.Text)
               Assert.Equal(Wav, SampleFile(Bank, 0, 0))
               Assert.Equal("bell", SampleName(Bank, 0, 0))
               Assert.Contains("bell", Cell.Text)
               Cell.PerformClick()
               Assert.Equal(Wav, SamplePlayerData(ID, 60))
           End Sub)
        Wait(0.5)
        Ui(Sub()
               Assert.Equal("1 Sample playing", SP.sbpMedia.Text)
               Cell.PerformClick()
           End Sub)
        Wait(0.5)
        ' A file that doesn't load is passed over, and the next file goes in the next blank cell.
        Dim Hum As String = Path.Combine(Path.GetDirectoryName(Wav), "hum.mp3")
        File.WriteAllText(Hum, "not audio")
        Dim Chime As String = MakeWav("chime", 2)
        Ui(Sub() Command.Send("sampleplayer", "ADDTOSAMPLEPLAYER", "0|" & Hum & "|" & Chime & "|", ID))
        Wait(1)
        Ui(Sub()
               Assert.Equal(Chime, SampleFile(Bank, 0, 2))
               Assert.Equal("", SamplePlayerData(ID, 60))
               CallPrivate(SP, "RemoveBank", Bank)
               SP.Close()
           End Sub)
    End Sub

    <Fact> Public Sub BankSizeStepsWrapAndShowThatManyCells()
        Start()
        Dim SP As frmSamplePlayer = Ui(Function() OpenSamplePlayer())
        Ui(Sub()
               Dim ID As Integer = Array.IndexOf(SamplePlayer, SP)
               Dim Bank As Integer = SamplePlayerData(ID, 6)
               Dim Cells As Button() = CType(Field(SP, "Sample"), Button())
               ' Width steps 1 to 10 and height 1 to 20, each wrapping back to 1.
               SampleBankWidth(Bank) = 10
               SampleBankHeight(Bank) = 20
               CallPrivate(SP, "ClickButtonOnToolbar", 6)
               CallPrivate(SP, "ClickButtonOnToolbar", 7)
               Assert.Equal(1, SampleBankWidth(Bank))
               Assert.Equal(1, SampleBankHeight(Bank))
               CallPrivate(SP, "ClickButtonOnToolbar", 6)
               CallPrivate(SP, "ClickButtonOnToolbar", 7)
               Assert.Equal("Width: 2", SP.tbbBankWidth.Text)
               Assert.Equal("Height: 2", SP.tbbBankHeight.Text)
               ' The Height menu's third item gives three rows.
               CType(Field(SP, "ctmtb1Height"), ContextMenu).MenuItems(2).PerformClick()
               Assert.Equal(3, SampleBankHeight(Bank))
               ' Cells run ten to a row: cell 1 is row 0 column 1, cell 21 row 2 column 1.
               Assert.True(Cells(1).Visible)
               Assert.True(Cells(21).Visible)
               Assert.False(Cells(2).Visible)
               Assert.False(Cells(30).Visible)
               SampleBankWidth(Bank) = SampleBankWidthDefault
               SampleBankHeight(Bank) = SampleBankHeightDefault
               SP.Close()
           End Sub)
    End Sub

    <Fact> Public Sub BanksAreAddedChangedAndRemovedInTheirSlots()
        Start()
        Dim SP As frmSamplePlayer = Ui(Function() OpenSamplePlayer())
        Ui(Sub()
               Dim ID As Integer = Array.IndexOf(SamplePlayer, SP)
               Dim Banks As Integer = Setting(71)
               CallPrivate(SP, "ClickButtonOnToolbar", 2)
               CallPrivate(SP, "ClickButtonOnToolbar", 2)
               Assert.Equal(Banks + 2, CInt(Setting(71)))
               Assert.Equal(Banks + 1, CInt(SamplePlayerData(ID, 6)))
               SampleFile(Banks + 1, 0, 0) = "last.wav"
               ' Bank change steps to the next bank and wraps from the last to the first.
               CallPrivate(SP, "ClickButtonOnToolbar", 0)
               Assert.Equal(0, CInt(SamplePlayerData(ID, 6)))
               ' No bank is added past the most there can be.
               Setting(71) = MaxSetting(71)
               CallPrivate(SP, "ClickButtonOnToolbar", 2)
               Assert.Equal(MaxSetting(71), CInt(Setting(71)))
               Setting(71) = Banks + 2
               ' Removing a bank moves the later ones down a slot and clears the old last slot.
               SamplePlayerData(ID, 6) = Banks
               CallPrivate(SP, "RemoveBank", Banks)
               Assert.Equal(Banks + 1, CInt(Setting(71)))
               Assert.Equal("Sample Bank " & CStr(Banks + 2), SampleBankName(Banks))
               Assert.Equal("last.wav", SampleFile(Banks, 0, 0))
               Assert.Equal("", SampleBankName(Banks + 1))
               Assert.Equal("", SampleFile(Banks + 1, 0, 0))
               CallPrivate(SP, "RemoveBank", Banks)
               Assert.Equal(Banks, CInt(Setting(71)))
               SP.Close()
           End Sub)
    End Sub

    <Fact> Public Sub TheEditionLimitsTheBanksOnlyWhereItHasALimit()
        Start()
        Ui(Sub()
               Dim Banks As Integer = Setting(71)
               Window.CloseAll()
               Try
                   ' The Trial edition has no bank limit (-1).
                   Setting(71) = 12
                   Edition.LimitEdition()
                   Assert.Equal(12, CInt(Setting(71)))
                   EditionCode = 5
                   Edition.LimitEdition()
                   Assert.Equal(EditionSampleBanks(5), CInt(Setting(71)))
               Finally
                   EditionCode = 0
                   Setting(71) = Banks
               End Try
           End Sub)
    End Sub

End Class
