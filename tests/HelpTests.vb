''' <summary>
''' Checks the Help and File menu items that reach outside the program: help topics, the web site,
''' the EULA, update checks, About and the tray. Where nothing can open a help file, a page or a
''' document, the outcome is read from the messages through Said. The update check reads a PAD file
''' whose location is pointed at a temporary file for the case and put back afterwards.
''' CheckForUpdates writes or deletes that file before clicking the menu item, and each outcome is
''' read from the dialog or message it raises.
''' </summary>
Public Class HelpTests

    <Fact> Public Sub HelpTopicsWebsiteAndEULAAreOpenedOutsideTheProgram()
        Start()
        Ui(Sub()
               Main.mnuHelpHelpTopics.PerformClick()
               Main.mnuHelpWebsite.PerformClick()
               Main.ctmHelpEULA.PerformClick()
               Assert.True(File.Exists(EULAFile))
           End Sub)
        ' No help file is shipped, and nothing here can open a web page or an .rtf document.
        Assert.True(Said("The help file can't be located"))
        Assert.True(Said("The web site '" & WebSiteLink & "' could not be shown"))
        Assert.True(Said("The End User License Agreement (EULA) document could not be loaded"))
    End Sub

    Private Shared Sub CheckForUpdates(ByVal PADFile As String, ByVal Contents As String)
        ' Passing Nothing deletes the file, so the check meets a missing PAD file.
        If Contents Is Nothing Then File.Delete(PADFile) Else File.WriteAllText(PADFile, Contents)
        Ui(Sub() Main.mnuHelpCheckForUpdates.PerformClick())
    End Sub

    Private Shared Function PAD(ByVal Name As String, ByVal Version As String) As String
        ' A minimal PAD document in which only the program name and version vary.
        Return "<?xml version=""1.0""?><XML_DIZ_INFO><Program_Info><Program_Name>" & Name & "</Program_Name>" &
            "<Program_Version>" & Version & "</Program_Version><Program_Release_Month>12</Program_Release_Month>" &
            "<Program_Release_Day>01</Program_Release_Day><Program_Release_Year>2006</Program_Release_Year>" &
            "</Program_Info></XML_DIZ_INFO>"
    End Function

    <Fact> Public Sub CheckForUpdatesReadsThePADFileAndComparesItsBuildWithThisOne()
        Start()
        Dim PADFile As String = Path.Combine(Path.GetTempPath(), "liveDJpro_pad_test.xml")
        Dim Remote As String = PADFileLocation
        Try
            ' The PAD file is fetched from a local file instead of the vendor's site.
            PADFileLocation = PADFile
            ' The same major, minor and build as this program reads as up to date.
            CheckForUpdates(PADFile, PAD("liveDJpro", AppMajor & "." & AppMinor & "." & AppBuild))
            Answer("Up to date", "OK")
            ' Only the digits of the build part count.
            CheckForUpdates(PADFile, PAD("liveDJpro", "1.0.b" & (AppBuild + 1)))
            Answer("Update available", "No")
            ' Another program's name makes the file count as an error.
            CheckForUpdates(PADFile, PAD("anotherDJ", "9.9.999"))
            ' Wait leaves time for the error message to appear before Said is checked.
            Wait(2)
            Assert.True(Said("Error: Update file contained an error"))
            ' With no file at all, the check offers to try again.
            CheckForUpdates(PADFile, Nothing)
            Answer("Try again", "No")
        Finally
            PADFileLocation = Remote
            File.Delete(PADFile)
        End Try
    End Sub

    <Fact> Public Sub AboutShowsThisBuildAndEdition()
        Start()
        Ui(Sub()
               Main.mnuHelpAbout.PerformClick()
               Dim A As frmAbout = About
               Assert.True(A.Visible)
               Assert.Equal("Version 1.0.526", A.lblVersion.Text)
               Assert.Equal("Trial Edition", A.lblEdition.Text)
               A.cmdClose.PerformClick()
               Assert.False(A.Visible)
           End Sub)
    End Sub

    <Fact> Public Sub MinimiseToTheTrayAndBack()
        Start()
        Try
            Ui(Sub()
                   Main.mnuMainFileTray.PerformClick()
                   Assert.False(Main.Visible)
                   Assert.True(Main.NotifyIcon1.Visible)
                   Main.ctmNotifyIconShow.PerformClick()
                   Assert.True(Main.Visible)
                   Assert.False(Main.NotifyIcon1.Visible)
               End Sub)
        Finally
            ' Showing the main window in the Finally keeps it visible for later cases, even if an
            ' assertion fails while it is in the tray.
            Ui(Sub() Main.Show())
        End Try
    End Sub

End Class
