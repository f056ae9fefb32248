''' <summary>
''' Exercises the trial and edition checks of the Help and File menus against the live main window.
''' It reads the load counter in setting 207, setting 15 (whose 0 brings the EULA back) and setting
''' 17 first, and puts them back so other cases see them unchanged. The trial allows exactly
''' LoadLimit loads, and once that is passed the Log On window gives way to the Activate window.
''' Configuration copies that disagree are read as a used-up trial. The results of activation and
''' purchase actions are read from status text and from Said.
''' </summary>
Public Class EditionTests

    <Fact> Public Sub TrialEndsAfterLoadLimitLoadsAndTheActivateWindowShowsInsteadOfLogOn()
        Start()
        ' Read before the Try so the Finally can put the counter back however the body ends.
        Dim Loads As Object = Ui(Function() Setting(207))
        Try
            Ui(Sub()
                   ' The last load of the trial is still allowed.
                   Setting(207) = LoadLimit
                   ' At LoadLimit no loads remain, yet the trial is not over; only one load more
                   ' passes the limit.
                   Assert.Equal(0, ActivationKey.HowManyLoadsRemaining())
                   Assert.False(ActivationKey.IsTrialOver(False))

                   Setting(207) = LoadLimit + 1
                   Assert.True(ActivationKey.IsTrialOver(False))
                   ' With the trial over, Log on/Log off opens the Activate window in place of Log
                   ' On.
                   Main.mnuMainFileLogOnLogOff.PerformClick()
                   Assert.True(ActivateMe.Visible)
                   ActivateMe.Hide()
                   ' Log On will not stay shown while the trial is over: it hides itself, and the
                   ' Activate window shows again.
                   LogOn.Show()
                   Assert.False(LogOn.Visible)
                   Assert.True(ActivateMe.Visible)
               End Sub)
        Finally
            Ui(Sub()
                   Setting(207) = Loads
                   ActivateMe.Hide()
                   ' Mono misses the VisibleChanged of the next Show of a window that hid itself
                   ' while being shown; one more Show and Hide puts Log On right for other tests.
                   LogOn.Show()
                   LogOn.Hide()
               End Sub)
        End Try
    End Sub

    <Fact> Public Sub ConfigurationCopiesThatDisagreeCountTheTrialAsUsedUp()
        Start()
        Ui(Sub()
               Dim Loads As Object = Setting(207), FirstStart As Object = Setting(15), Key As Object = Setting(17)
               Try
                   Config.Save()
                   ' Backdating one configuration copy by a day makes the copies disagree, which
                   ' VerifyConfigFiles reports as False.
                   File.SetLastWriteTimeUtc(ConfigFile(1), Date.UtcNow.AddDays(-1))
                   Assert.False(Config.VerifyConfigFiles())
                   Config.Load()
                   ' As if the trial had been loaded LoadLimit times, and the EULA is asked for again.
                   Assert.Equal(LoadLimit, CInt(Setting(207)))
                   Assert.Equal(0, CInt(Setting(15)))
               Finally
                   Setting(207) = Loads
                   Setting(15) = FirstStart
                   Setting(17) = Key
                   ' Saving the restored values writes the copies together, so they agree again.
                   Config.Save()
               End Try
               Assert.True(Config.VerifyConfigFiles())
           End Sub)
    End Sub

    <Fact> Public Sub ActivateFromTheHelpMenuRefusesEveryKeyAndClosesAfterThreeTries()
        Start()
        Dim Key As Object = Ui(Function() Setting(17))
        Ui(Sub() Main.mnuHelpActivate.PerformClick())
        Ui(Sub()
               Dim A As frmActivate = ActivateMe
               Assert.True(A.Visible)
               For Attempt As Integer = 1 To 3
                   Assert.True(A.Visible)
                   ' Thirty-two hex digits in mixed case come back in upper case as four
                   ' dash-separated groups of eight.
                   A.txtActivationKey.Text = "0123456789abcdef0123456789ABCDEF"
                   Assert.Equal("01234567-89ABCDEF-01234567-89ABCDEF", A.txtActivationKey.Text)
                   A.cmdActivate.PerformClick()
                   Assert.Equal("Sorry, the key you entered is not valid", A.sbpInfo.Text)
                   ' A refused key leaves EditionCode at 0 and setting 17 as it was, on every one
                   ' of the three tries.
                   Assert.Equal(0, EditionCode)
                   Assert.Equal(Key, Setting(17))
               Next
               ' The third refusal closes the window by itself.
               Assert.False(A.Visible)
           End Sub)
        Assert.True(Said("The Key Activation window has been closed because there have been three failed attempts"))
    End Sub

    <Fact> Public Sub WhichEditionNamesTheEditionNeededAndBuyNowReachesThePurchaseLinks()
        Start()
        Dim Needed As Integer
        Ui(Sub()
               Main.mnuHelpWhichEdition.PerformClick()
               Dim W As frmEditionInformation = WhichEdition
               Assert.True(W.Visible)
               ' The edition needed is the lowest one any single item needs.
               Dim Items As Label() = {W.lblPlayerEdition, W.lblSamplePlayerEdition, W.lblPlaylistEdition, W.lblQueryEdition,
                                       W.lblMixerEdition, W.lblFilterEdition, W.lblUserEdition, W.lblSampleBankEdition}
               ' Editions are compared by their index in EditionNames, so the lowest index is the
               ' lowest edition.
               Needed = Array.IndexOf(EditionNames, W.lblMainEdition.Text)
               Assert.Equal(Items.Min(Function(L) Array.IndexOf(EditionNames, L.Text)), Needed)
               ' OnLinkClicked is protected, so reflection raises a click on the first link just
               ' as a user's click would.
               GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                   .Invoke(W.lblBuyMain, New Object() {New LinkLabelLinkClickedEventArgs(W.lblBuyMain.Links(0))})
               W.Close()
               Assert.False(W.Visible)
               Main.mnuHelpBuyNow.PerformClick()
           End Sub)
        ' No browser can be started here, so the program says which link it could not show.
        Assert.True(Said("The web site '" & EditionPurchaseLink & Needed & "' could not be shown"))
        Assert.True(Said("The web site '" & GenericPurchaseLink & "' could not be shown"))
    End Sub

End Class
