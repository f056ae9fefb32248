''' <summary>
''' Checks keyboard assignment: the Key select window, key codes, key reservation and the main
''' window's key handler. PressKey hands a key straight to the main window's private KeyDown handler
''' through CallPrivate, as a press would. A key code is the key's own code plus 300 times its
''' modifier block, so Ctrl+L is L plus 600. Reservations count each assignment of a key and are
''' rebuilt with ReReserveKeys. Sample Player data changed here is put back from
''' SamplePlayerDataDef.
''' </summary>
Public Class KeyboardTests

    Private Shared Sub PressKey(ByVal Key As Keys)
        CallPrivate(Main, "frmMain_KeyDown", Main, New KeyEventArgs(Key))
    End Sub

    <Fact> Public Sub AKeyChosenInKeySelectStopsTheSamplesOfItsWindow()
        Start()
        Dim Wav As String = MakeWav("drum", 5)
        Dim SP As frmSamplePlayer = Ui(Function() OpenSamplePlayer())
        Dim ID As Integer = Ui(Function() Array.IndexOf(SamplePlayer, SP))
        Dim KS As frmKeySelect = CType(KeySelectForm, frmKeySelect)
        Ui(Sub()
               CallPrivate(SP, "ClickButtonOnToolbar", 2)
               ' Loads the WAV into this Sample Player; the message is 0, the path and an empty
               ' last part, separated by bars.
               Command.Send("sampleplayer", "ADDTOSAMPLEPLAYER", "0|" & Wav & "|", ID)
               ' Tool bar menu > Keys > Stop all opens Key select for that button.
               SP.ctmtb1KeyStopAll.PerformClick()
           End Sub)
        Wait(1)
        Ui(Sub()
               Assert.True(KS.Visible)
               Assert.Equal("Set Keyboard assignment for stop all samples", KS.Text)
               ' While Key select is open, key presses are not accepted.
               Assert.False(KeyControl.CanAcceptKeyPress())
               KS.cmdJ.PerformClick()
           End Sub)
        Wait(0.5)
        Ui(Sub()
               Assert.False(KS.Visible)
               ' J alone is in block 0, so the stored code equals Keys.J, and the Stop button
               ' shows J.
               Assert.Equal(CInt(Keys.J), CInt(SamplePlayerData(ID, 107)))
               Assert.Equal("J", SP.tbbStop.Text)
               Assert.True(KeyControl.IsKeyReserved(Keys.J))
               ' Pressing the first sample button plays it, and slot 60 then holds the file.
               CType(Field(SP, "Sample"), Button())(0).PerformClick()
               Assert.Equal(Wav, SamplePlayerData(ID, 60))
               ' J now stops all samples, which empties slot 60.
               PressKey(Keys.J)
           End Sub)
        Wait(0.5)
        Ui(Sub()
               Assert.Equal("", SamplePlayerData(ID, 60))
               ' Putting back the default stop key and removing the bank leaves both free for
               ' other cases.
               SamplePlayerData(ID, 107) = SamplePlayerDataDef(107)
               CallPrivate(SP, "RemoveBank", CInt(SamplePlayerData(ID, 6)))
               SP.Close()
           End Sub)
    End Sub

    <Fact> Public Sub TheLinkKeysOfTheMainWindowLinkThePlayers()
        Start()
        Ui(Sub()
               Window.CloseAll()
               Main.mnuWindowNewPlayer.PerformClick()
               Main.mnuWindowNewPlayer.PerformClick()
               PlayerData(0, 36) = -1
               PlayerData(1, 36) = -1
               ' Setting(146), Ctrl+L by default, is the Link all Players key.
               Assert.Equal(CInt(Keys.L) + 600, CInt(Setting(146)))
               ' Link all with two Players forms a ring of two, each pointing to the other.
               PressKey(Keys.L Or Keys.Control)
               Assert.Equal(1, CInt(PlayerData(0, 36)))
               Assert.Equal(0, CInt(PlayerData(1, 36)))
               Window.CloseAll()
           End Sub)
    End Sub

    <Fact> Public Sub KeyCodesCarryTheirModifiersInBlocksOf300()
        Start()
        ' Each modifier set has its own block: none, Shift, Ctrl, Alt, Shift+Alt, Shift+Ctrl,
        ' Ctrl+Alt and all three.
        Dim Blocks = {({False, False, False}), ({False, True, False}), ({True, False, False}), ({False, False, True}),
                      ({False, True, True}), ({True, True, False}), ({True, False, True}), ({True, True, True})}
        For b As Integer = 0 To 7
            Dim Ctrl As Boolean = Blocks(b)(0), Shift As Boolean = Blocks(b)(1), Alt As Boolean = Blocks(b)(2)
            Dim Code As Integer = KeyControl.GetAppKeyCode(Keys.K, Ctrl, Shift, Alt)
            ' The code is 300 times block b plus the key code, and GetVBKeyCode strips the block
            ' off again.
            Assert.Equal(CInt(Keys.K) + 300 * b, Code)
            Assert.Equal(CInt(Keys.K), KeyControl.GetVBKeyCode(Code))
            Assert.Equal(Ctrl, KeyControl.IsControl(Code))
            Assert.Equal(Shift, KeyControl.IsShift(Code))
            Assert.Equal(Alt, KeyControl.IsAlt(Code))
        Next
        ' 1875 is 6 × 300 plus 75, the value of Keys.K, in the Ctrl+Alt block.
        Assert.Equal("Ctr+Alt+K", KeyControl.GetEnglishDescription(1875))
        ' 2100 is 7 × 300, the block with all three modifiers.
        Assert.Equal("Shf+Ctr+Alt+F1", KeyControl.GetEnglishDescription(2100 + Keys.F1))
        ' 0, no key, has an empty description.
        Assert.Equal("", KeyControl.GetEnglishDescription(0))
    End Sub

    <Fact> Public Sub AKeyAlreadyTakenIsNotGivenOutAgain()
        Start()
        Ui(Sub()
               Try
                   ' Setting 82 holds the reserved keys, and emptying it starts the count from
                   ' nothing.
                   Setting(82) = ""
                   KeyControl.ReserveKey(Keys.Q)
                   KeyControl.ReserveKey(Keys.Q)
                   ' Auto assignment passes over the taken Q for the next key in its order, W.
                   Assert.Equal(CInt(Keys.W), KeyControl.GetNextAvailableKey(1))
                   Assert.Equal(2, KeyControl.HowManyTimesIsKeyReserved(Keys.Q))
                   ' A key taken by two assignments stays taken until both give it up.
                   Assert.True(KeyControl.UnreserveKey(Keys.Q))
                   Assert.True(KeyControl.IsKeyReserved(Keys.Q))
                   Assert.True(KeyControl.UnreserveKey(Keys.Q))
                   Assert.False(KeyControl.UnreserveKey(Keys.Q))
                   ' Once both reservations are gone, Q is the first key offered again.
                   Assert.Equal(CInt(Keys.Q), KeyControl.GetNextAvailableKey(1))
                   ' No key (0) is never reserved.
                   KeyControl.ReserveKey(0)
                   Assert.Equal("", Setting(82))
               Finally
                   ' ReReserveKeys rebuilds the reservations, so other cases do not see the ones
                   ' made here.
                   KeyControl.ReReserveKeys()
               End Try
           End Sub)
    End Sub

    <Fact> Public Sub KeySelectRefusesAKeyThatIsNotAvailable()
        Start()
        Dim SP As frmSamplePlayer = Ui(Function() OpenSamplePlayer())
        Dim ID As Integer = Ui(Function() Array.IndexOf(SamplePlayer, SP))
        Dim KS As frmKeySelect = CType(KeySelectForm, frmKeySelect)
        Ui(Sub() SP.ctmtb1KeyStopAll.PerformClick())
        Wait(1)
        Ui(Sub()
               ' The Sample Player's own bank key (B) shows as taken; Ctrl+B is not available at all.
               Assert.Equal(Drawing.SystemColors.ControlDarkDark, KS.cmdB.BackColor)
               CallPrivate(KS, "frmKeySelect_KeyDown", KS, New KeyEventArgs(Keys.B Or Keys.Control))
               Assert.False(KS.cmdB.Enabled)
               Assert.True(KS.Visible)
               ' Ctrl+J is free, so it is taken and the window closes.
               CallPrivate(KS, "frmKeySelect_KeyDown", KS, New KeyEventArgs(Keys.J Or Keys.Control))
               Assert.False(KS.Visible)
           End Sub)
        Wait(0.5)
        Ui(Sub()
               ' Ctrl is block 2, so the code is J plus 600, and the button reads Ctr+J.
               Assert.Equal(CInt(Keys.J) + 600, CInt(SamplePlayerData(ID, 107)))
               Assert.Equal("Ctr+J", SP.tbbStop.Text)
               SamplePlayerData(ID, 107) = SamplePlayerDataDef(107)
               SP.Close()
           End Sub)
    End Sub

End Class
