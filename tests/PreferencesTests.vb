''' <summary>
''' Tests for the Preferences window. Each test opens the window from the main window's Settings
''' menu through ShowPreferences, then works its checkboxes, context-menu items and tabs. The
''' assertions read the Setting array and the control texts side by side, so each one checks that a
''' control and the setting behind it agree. Tests that change settings put them back before closing
''' the window. Messages raised by the window are gathered from the point Mark returns and checked
''' after the steps.
''' </summary>
Public Class PreferencesTests

    ''' <summary>
    ''' Returns the form that Preferences refers to after the menu click, cast to frmPreferences so
    ''' its controls can be reached by name.
    ''' </summary>
    Private Function ShowPreferences() As frmPreferences
        Return Ui(Function()
                      Main.mnuSettingsPreferences.PerformClick()
                      Return CType(Preferences, frmPreferences)
                  End Function)
    End Function

    <Fact> Public Sub SettingsPreferencesShowsTheSettingsAndKeepsAChangeAcrossARestart()
        Start()
        Dim P As frmPreferences = ShowPreferences()
        Ui(Sub()
               Assert.True(P.Visible)
               ' Output 1's checkbox caption is the text in Setting(51), and chkDBExtendSearch is
               ' ticked exactly when Setting(109), read as a number, is nonzero.
               Assert.Equal(CStr(Setting(51)), P.chkOutput1.Text)
               Assert.Equal(Val(Setting(109)) <> 0, P.chkDBExtendSearch.Checked)
               ' Setting(107) is captured before the toggle so the next assertion can show that
               ' flipping the checkbox leaves it as it was.
               Dim Was As Boolean = P.chkDBExtendSearch.Checked, Talkover As Object = Setting(107)
               P.chkDBExtendSearch.Checked = Not Was
               ' The extended search of database upkeep is its own setting, not the Talkover flag.
               Assert.Equal(Talkover, Setting(107))
               ' Saved at the quit, read back at the next start.
               Config.Save()
               ' SetDefaults between Save and Load wipes the values in memory, so the next
               ' assertion can only pass if the value came back from the saved configuration.
               Config.SetDefaults()
               Config.Load()
               ' Worked: if the box was ticked (Was = True), the toggle unticked it and 0 is
               ' expected; if it was clear, the toggle ticked it and -1, the numeric value of
               ' True, is expected.
               Assert.Equal(If(Was, 0, -1), CInt(Setting(109)))
               ' The original tick is put back and saved again, so later tests start from the
               ' configuration this one found.
               P.chkDBExtendSearch.Checked = Was
               Config.Save()
               P.Close()
               Assert.False(P.Visible)
           End Sub)
    End Sub

    <Fact> Public Sub UnlockPasswordIsSetChangedWithTheOldOneAndClearedWithItsMessages()
        Start()
        Dim P As frmPreferences = ShowPreferences()
        ' Starting with no password makes the first Set a creation rather than a change.
        Ui(Sub() Setting(179) = "")
        ' The mark is taken before any prompt, so Messages(M) later holds only what this test
        ' caused.
        Dim M As Integer = Mark()
        Dim SetIt As Action = Sub() P.ctmUnlockPasswordSet.PerformClick()
        Dim ClearIt As Action = Sub() P.ctmUnlockPasswordClear.PerformClick()
        ' The strings after SetIt are the replies to the prompts that the click raises, in order;
        ' a reply of spaces only is refused with "Unlock password not set".
        Answer(SetIt, "  ")
        ' Two different entries when creating the password don't match, so Setting(179) stays
        ' empty.
        Answer(SetIt, "one", "two")
        Assert.Equal("", Ui(Function() Setting(179)))
        Answer(SetIt, "one", "one")
        Assert.Equal("one", Ui(Function() Setting(179)))
        Assert.Equal("[ Set - right click to change ]", Ui(Function() P.lblLockPassword.Text))
        ' Once a password is set, a change is expected to ask for the current one first; the lone
        ' wrong reply leaves "one" in place, and the next call gives old, new and a matching
        ' confirmation.
        Answer(SetIt, "wrong")
        Answer(SetIt, "one", "two", "two")
        Assert.Equal("two", Ui(Function() Setting(179)))
        ' Clearing also takes the current password; "one" is no longer it, so the password stays
        ' "two" and a "not cleared" message is expected.
        Answer(ClearIt, "one")
        Assert.Equal("two", Ui(Function() Setting(179)))
        Answer(ClearIt, "two")
        Assert.Equal("", Ui(Function() Setting(179)))
        Assert.Equal("[ Not set - right click to set ]", Ui(Function() P.lblLockPassword.Text))
        Dim Said As List(Of String) = Messages(M)
        ' Each expected message is checked only for presence, in any order, so other messages
        ' raised along the way don't fail the test.
        For Each Message In {"Unlock password not set", "Passwords did not match. Unlock password not set",
                             "Unlock password set", "Passwords did not match. Unlock password not changed",
                             "Passwords did not match. Unlock password not cleared", "Unlock password cleared"}
            Assert.Contains(Message, Said)
        Next
        Ui(Sub() P.Close())
    End Sub

    ''' <summary>Presses the mouse on an output's box, as a right click before its menu does.</summary>
    Private Sub PressOn(ByVal Box As Control)
        ' OnMouseDown is protected on Control, so reflection calls it as a non-public instance
        ' method; a right-button press marks which output box the context menu's Rename or Reset
        ' acts on.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(Box, New Object() {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
    End Sub

    <Fact> Public Sub AnOutputIsRenamedButNotToNothingAndResetToItsDefaultName()
        Start()
        Dim P As frmPreferences = ShowPreferences()
        ' Pressing on chkOutput2 first makes output 2, whose caption is Setting(52), the target of
        ' the menu items below.
        Ui(Sub() PressOn(P.chkOutput2))
        Dim M As Integer = Mark()
        Answer(Sub() P.ctmOutputChecksRename.PerformClick(), "Booth")
        Assert.Equal("Booth", Ui(Function() Setting(52)))
        Assert.Equal("Booth", Ui(Function() P.chkOutput2.Text))
        ' An empty name is refused: the setting and the caption keep "Booth" and "Output not
        ' renamed" is raised.
        Answer(Sub() P.ctmOutputChecksRename.PerformClick(), "")
        Assert.Equal("Booth", Ui(Function() Setting(52)))
        Assert.Contains("Output not renamed", Messages(M))
        Ui(Sub()
               P.ctmOutputChecksReset.PerformClick()
               ' Reset restores Def(52), the default held at the same setting index, to both the
               ' setting and the caption.
               Assert.Equal(Def(52), Setting(52))
               Assert.Equal(CStr(Def(52)), P.chkOutput2.Text)
               P.Close()
           End Sub)
    End Sub

    <Fact> Public Sub OneOutputStaysOnAndOneOutputOnStaysOffTheMonitor()
        Start()
        Dim P As frmPreferences = ShowPreferences()
        Dim M As Integer = Mark()
        Ui(Sub()
               ' Outputs 3 to 10 are unticked, so only outputs 1 and 2 take part in the monitor
               ' and enable rules checked below.
               For Each Box In {P.chkOutput3, P.chkOutput4, P.chkOutput5, P.chkOutput6, P.chkOutput7, P.chkOutput8, P.chkOutput9, P.chkOutput10}
                   Box.Checked = False
               Next
               P.chkOutput1.Checked = True
               P.chkOutput2.Checked = True
               P.chkMonitor1.Checked = False
               P.chkMonitor2.Checked = True
               ' Output 2 monitors, so output 1 can't as well.
               P.chkMonitor1.Checked = True
               ' The form undoes the tick at once, so both the checkbox and Setting(72) read as
               ' off and the monitor message is raised.
               Assert.False(P.chkMonitor1.Checked)
               Assert.Equal(0, CInt(Setting(72)))
               ' Clearing every output turns output 1 back on.
               P.chkOutput2.Checked = False
               ' Unticking output 1 while output 2 is already off would leave no output enabled,
               ' so the box comes back ticked and Setting(61) stays nonzero.
               P.chkOutput1.Checked = False
               Assert.True(P.chkOutput1.Checked)
               Assert.NotEqual(0, CInt(Setting(61)))
               ' Output 2 is turned back on so the window closes with two enabled outputs.
               P.chkOutput2.Checked = True
               P.Close()
           End Sub)
        ' Messages(M) is read after the block has run, so it holds what both refused changes
        ' raised.
        Assert.Contains("At least one enabled output must not be designated as a monitor output", Messages(M))
        Assert.Contains("At least one output must be enabled and assigned to a valid device", Messages(M))
    End Sub

    <Fact> Public Sub DatabaseFiguresShowTheRecordsTheFileSizeAndWhyUpkeepIsIdle()
        Start()
        Dim P As frmPreferences = ShowPreferences()
        ' Settings 104, 171 and 172 are kept first because the test forces them to -1 and later to
        ' 0, and must restore them.
        Dim Kept() As Object = Ui(Function() New Object() {Setting(104), Setting(171), Setting(172)})
        Ui(Sub()
               Setting(104) = -1 : Setting(171) = -1 : Setting(172) = -1
               ' Selecting the database tab and then stepping its inner tabs from index 0 to 1
               ' makes a selection change happen even if index 1 was already current, which brings
               ' up the figures.
               P.tc1.SelectedIndex = 1
               P.tcDatabase.SelectedIndex = 0
               P.tcDatabase.SelectedIndex = 1
           End Sub)
        ' The labels fill in after a delay, so the test waits before reading them.
        Wait(1.5)
        Ui(Sub()
               Dim Records As Integer = DataBase.NumberOfRecords()
               ' Worked: 12345 records show as "12,345" through the "###,###,###" pattern, and
               ' zero records show "[ Empty ]".
               Assert.Equal(If(Records > 0, Format(Records, "###,###,###"), "[ Empty ]"), P.lblRecords.Text)
               ' The size must be digits with dots or commas, one space, then KB or MB.
               Assert.Matches("^[0-9.,]+ (KB|MB)$", P.lblDBSize.Text)
               Assert.Equal("[ Database maintenance disabled when On Air ]", P.lblCurrentRecord.Text)
               ' With all three settings at -1 the label gives the On Air reason; setting 171 to 0
               ' should switch it to the plain "disabled" text after another wait.
               Setting(171) = 0
           End Sub)
        Wait(1.5)
        Ui(Sub()
               Assert.Equal("[ Database maintenance disabled ]", P.lblCurrentRecord.Text)
               ' Restores the kept values and the first tab so later tests see the window as they
               ' found it.
               Setting(104) = Kept(0) : Setting(171) = Kept(1) : Setting(172) = Kept(2)
               P.tc1.SelectedIndex = 0
               P.Close()
           End Sub)
    End Sub

End Class
