' Handles the Help and Window menus of the main MDI form: an update check, purchase and activation
' links, per-kind window focus lists, tool bar, status bar and border options, and commands that
' act on every child window. The update check runs on its own thread, started by the Help menu
' handler. It downloads a PAD file to a local path and reads it back through Processor. It then
' checks the product name and the three-part version, compares only the build part with AppBuild,
' and either reports up to date or offers the download page. Each Window submenu popup recomputes
' which of its ten items are visible by asking Window whether the instance at each zero-based
' index is open, and each numbered click handler passes that same index to the matching
' Window.FocusOn method. The option handlers gate on User.CheckAccess first, then write one entry
' of the shared Setting array and call SetUp so the change takes effect.
Option Explicit On 

Imports System.IO
Imports AudioDjStudio

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' *
    ' * Update code
    ' *
    Private Sub CheckForUpdates()
        ' Runs on the worker thread that mnuHelpCheckForUpdates_Click starts. It shows the
        ' "Checking for updates" process first, and every Exit Sub path hides that same process
        ' once before leaving or prompting, so Proc.Show and Proc.Hide stay paired. The steps run
        ' in a fixed order: download, read back, product name, version shape, then build
        ' comparison. Each failed step ends the method before the next one runs, so later steps
        ' can rely on the earlier ones having passed.
        Dim FileContents As String
        Dim ProgramName As String
        ' Receives the dot-separated parts of Program_Version; the method only goes on when
        ' exactly three parts are present, so Version(2) below always exists.
        Dim Version() As String
        Dim VersionString As String
        ' Build number taken from the third version part only; it is the sole value compared with
        ' AppBuild to decide whether an update is offered.
        Dim VersionNumber As Integer
        ' Text shown to the user, built from three separate PAD tags; it is never parsed or
        ' checked, so whatever the tags hold is joined as it stands.
        Dim ReleaseDate As String
        Dim ReleaseDay As String
        Dim ReleaseMonth As String
        Dim ReleaseYear As String
        ' Answer to the retry prompt, shared by the download-failure branch and the empty-file
        ' branch, which ask the same question.
        Dim DoCheck As MsgBoxResult

        ' Display the running process
        Proc.Show("Checking for updates")

        ' Attempt to download the PAD file
        Try
            ' The PAD file is written to LocalPADFileLocation and then read back, so once this
            ' succeeds the parsing below works on the copy fetched by this very call. Any
            ' exception from the download, not only a lost connection, lands in the Catch and is
            ' reported to the user as a missing Internet connection.
            Dim wcDownload As New System.Net.WebClient
            wcDownload.DownloadFile(PADFileLocation, LocalPADFileLocation)
        Catch ex As Exception
            ' Remove the running process
            Proc.Hide("Checking for updates")
            ' The process indicator is hidden before this modal prompt, so it is not left showing
            ' while the user decides whether to try again.
            DoCheck = MsgBox("It does not appear that this device is connected to the Internet. Do you want to try again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Try again")
            ' Retrying calls this method again on the same thread, so the indicator is shown
            ' afresh and the whole check, download included, starts over. Each further Yes nests
            ' one more call, and every level exits as soon as its inner call returns.
            If DoCheck = MsgBoxResult.Yes Then CheckForUpdates()
            Exit Sub
        End Try

        ' Get the file contents
        FileContents = Processor.LoadFile(LocalPADFileLocation)
        ' An empty read is handled exactly like a failed download, with the same prompt and retry,
        ' since an empty file carries none of the tags read below.
        If FileContents = "" Then
            ' Remove the running process
            Proc.Hide("Checking for updates")
            DoCheck = MsgBox("It does not appear that this device is connected to the Internet. Do you want to try again?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Try again")
            ' Same nested retry as after a failed download: on Yes the check restarts from the
            ' download, and this level exits once that call returns.
            If DoCheck = MsgBoxResult.Yes Then CheckForUpdates()
            Exit Sub
        End If

        ' See if this is the correct product
        ProgramName = Processor.XMLRead(FileContents, "Program_Name")
        ' Rejects a PAD file whose Program_Name tag does not equal liveDJpro, so a file describing
        ' another product can never lead to an update offer. The error is logged under code 1030
        ' and no message box is shown.
        If ProgramName <> "liveDJpro" Then
            ' Log the error
            DebugControl.LogError("Update file contained an error", 1030)

            ' Remove the running process
            Proc.Hide("Checking for updates")
            ' Leaves after hiding the indicator without any message, so from the user's side the
            ' check simply ends with no result.
            Exit Sub
        End If

        ' Get the product version number
        VersionString = Processor.XMLRead(FileContents, "Program_Version")

        ' Separate the product version
        Version = Split(VersionString, ".")

        ' Failsafe
        If UBound(Version) <> 2 Then
            ' Log the error
            DebugControl.LogError("Update file contained an error", 1030)

            ' Remove the running process
            Proc.Hide("Checking for updates")
            Exit Sub
        End If

        ' Convert the version to a usable number
        Version(2) = Processor.FilterExceptNumeric(Version(2))
        ' Only the third dot-separated part, the build number, is compared with AppBuild. The
        ' first two parts are never looked at. Only its digits are kept, so "4.2.b317" compares
        ' 317, and a third part without digits counts as build 0 and reports "up to date".
        VersionNumber = CInt(Val(Version(2)))

        ' Get the release schedule
        ReleaseDay = Processor.XMLRead(FileContents, "Program_Release_Day")
        ReleaseMonth = Processor.XMLRead(FileContents, "Program_Release_Month")
        ReleaseYear = Processor.XMLRead(FileContents, "Program_Release_Year")
        ' Joined with slashes in day, month, year order regardless of the machine's date format,
        ' and used only inside the update message below.
        ReleaseDate = ReleaseDay & "/" & ReleaseMonth & "/" & ReleaseYear

        ' See if the version is newer than the one that is installed
        If VersionNumber <= AppBuild Then
            ' Remove the running process
            Proc.Hide("Checking for updates")

            ' Report that the version is "up-to-date"
            MsgBox("Your version of " & Me.ProductName & " is up to date", MsgBoxStyle.Information, "Up to date")
            ' A build equal to AppBuild counts as up to date, just as an older one does: with
            ' AppBuild 317, a PAD build of 317 ends here, and only 318 or higher reaches the offer
            ' below.
            Exit Sub
        Else
            ' Remove the running process
            Proc.Hide("Checking for updates")

            ' Report that the version is "out of date"
            Dim DoUpdate As MsgBoxResult
            ' The message quotes the full Program_Version text even though only its third part was
            ' compared, so the user sees the version as published in the PAD file.
            DoUpdate = MsgBox("Version " & VersionString & " of " & Application.ProductName & " is available to download," &
                " released on " & ReleaseDate & ". Do you want to visit the download page to obtain the update now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Update available")
            ' Only Yes opens the download page through Processor.ShowWebSite; No simply ends the
            ' check, and this code neither downloads nor installs anything.
            If DoUpdate = MsgBoxResult.Yes Then Processor.ShowWebSite(WebSiteDownload)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Access right 135 is checked on the calling thread before any worker thread exists, so a
    ''' refused user never starts a download.
    ''' </summary>
    Private Sub mnuHelpCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpCheckForUpdates.Click
        ' Check access
        If User.CheckAccess(135, "check for updates from this application") = False Then Exit Sub

        ' Check for updates
        Dim UpdateThread As New System.Threading.Thread(AddressOf Me.CheckForUpdates)
        ' The check runs on a new thread, and the handler returns right after Start without
        ' waiting, so the click does not block while the PAD file downloads. Each click that
        ' passes the access check starts its own thread.
        UpdateThread.Start()
    End Sub

    ''' <summary>
    ''' Opens the first entry of Purchase.EditionLink; this handler applies no access check of its
    ''' own.
    ''' </summary>
    Private Sub mnuHelpBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpBuyNow.Click
        ' Open the Purchase link
        Processor.ShowWebSite(Purchase.EditionLink(0))
    End Sub

    ''' <summary>
    ''' ActivateMe is made an MDI child of this form before Show, so the activation window opens
    ''' inside the main window rather than as a separate top-level window.
    ''' </summary>
    Private Sub mnuHelpActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpActivate.Click
        ' Display the Activation form
        ActivateMe.MdiParent = Me
        ActivateMe.Show()
    End Sub

    ' *
    ' * Window menu
    ' *
    Private Sub mnuWindowRestoreAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowRestoreAll.Click
        ' Restore all MDI child forms
        Window.WindowStateAll(FormWindowState.Normal)
    End Sub

    ''' <summary>
    ''' Runs each time the submenu opens, so visibility matches the playlists open at that moment.
    ''' Item N is tied to zero-based index N-1, and only these ten slots are covered.
    ''' </summary>
    Private Sub mnuWindowFocusPlaylist_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist.Popup
        ' Control the availability of the Playlist objects
        mnuWindowFocusPlaylist1.Visible = Window.IsPlaylistOpen(0)
        ' The remaining items follow the same offset of one between menu number and index, up to
        ' item 10 at index 9.
        mnuWindowFocusPlaylist2.Visible = Window.IsPlaylistOpen(1)
        mnuWindowFocusPlaylist3.Visible = Window.IsPlaylistOpen(2)
        mnuWindowFocusPlaylist4.Visible = Window.IsPlaylistOpen(3)
        mnuWindowFocusPlaylist5.Visible = Window.IsPlaylistOpen(4)
        mnuWindowFocusPlaylist6.Visible = Window.IsPlaylistOpen(5)
        mnuWindowFocusPlaylist7.Visible = Window.IsPlaylistOpen(6)
        mnuWindowFocusPlaylist8.Visible = Window.IsPlaylistOpen(7)
        mnuWindowFocusPlaylist9.Visible = Window.IsPlaylistOpen(8)
        mnuWindowFocusPlaylist10.Visible = Window.IsPlaylistOpen(9)
    End Sub

    ''' <summary>
    ''' Same scheme for Players: the visible items are exactly the open Player indexes 0 to 9,
    ''' recomputed on every popup. The Active Player submenu further down asks the same
    ''' Window.IsPlayerOpen questions.
    ''' </summary>
    Private Sub mnuWindowFocusPlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer.Popup
        ' Control the availability of the Player objects
        mnuWindowFocusPlayer1.Visible = Window.IsPlayerOpen(0)
        mnuWindowFocusPlayer2.Visible = Window.IsPlayerOpen(1)
        mnuWindowFocusPlayer3.Visible = Window.IsPlayerOpen(2)
        mnuWindowFocusPlayer4.Visible = Window.IsPlayerOpen(3)
        mnuWindowFocusPlayer5.Visible = Window.IsPlayerOpen(4)
        mnuWindowFocusPlayer6.Visible = Window.IsPlayerOpen(5)
        mnuWindowFocusPlayer7.Visible = Window.IsPlayerOpen(6)
        mnuWindowFocusPlayer8.Visible = Window.IsPlayerOpen(7)
        mnuWindowFocusPlayer9.Visible = Window.IsPlayerOpen(8)
        mnuWindowFocusPlayer10.Visible = Window.IsPlayerOpen(9)
    End Sub

    ''' <summary>
    ''' Sample Player items are shown or hidden by Window.IsSamplePlayerOpen at indexes 0 to 9,
    ''' evaluated afresh each time this submenu pops up.
    ''' </summary>
    Private Sub mnuWindowFocusSamplePlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer.Popup
        ' Control the availability of the Sample Player objects
        mnuWindowFocusSamplePlayer1.Visible = Window.IsSamplePlayerOpen(0)
        mnuWindowFocusSamplePlayer2.Visible = Window.IsSamplePlayerOpen(1)
        mnuWindowFocusSamplePlayer3.Visible = Window.IsSamplePlayerOpen(2)
        mnuWindowFocusSamplePlayer4.Visible = Window.IsSamplePlayerOpen(3)
        mnuWindowFocusSamplePlayer5.Visible = Window.IsSamplePlayerOpen(4)
        mnuWindowFocusSamplePlayer6.Visible = Window.IsSamplePlayerOpen(5)
        mnuWindowFocusSamplePlayer7.Visible = Window.IsSamplePlayerOpen(6)
        mnuWindowFocusSamplePlayer8.Visible = Window.IsSamplePlayerOpen(7)
        mnuWindowFocusSamplePlayer9.Visible = Window.IsSamplePlayerOpen(8)
        mnuWindowFocusSamplePlayer10.Visible = Window.IsSamplePlayerOpen(9)
    End Sub

    ''' <summary>
    ''' Mixer items follow the same rule through Window.IsMixerOpen; a hidden item cannot be
    ''' clicked, so its focus handler is only reachable while that mixer is open.
    ''' </summary>
    Private Sub mnuWindowFocusMixer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer.Popup
        ' Control the availability of the Mixer objects
        mnuWindowFocusMixer1.Visible = Window.IsMixerOpen(0)
        mnuWindowFocusMixer2.Visible = Window.IsMixerOpen(1)
        mnuWindowFocusMixer3.Visible = Window.IsMixerOpen(2)
        mnuWindowFocusMixer4.Visible = Window.IsMixerOpen(3)
        mnuWindowFocusMixer5.Visible = Window.IsMixerOpen(4)
        mnuWindowFocusMixer6.Visible = Window.IsMixerOpen(5)
        mnuWindowFocusMixer7.Visible = Window.IsMixerOpen(6)
        mnuWindowFocusMixer8.Visible = Window.IsMixerOpen(7)
        mnuWindowFocusMixer9.Visible = Window.IsMixerOpen(8)
        mnuWindowFocusMixer10.Visible = Window.IsMixerOpen(9)
    End Sub

    ''' <summary>
    ''' Query items follow the same rule through Window.IsQueryOpen for indexes 0 to 9.
    ''' </summary>
    Private Sub mnuWindowFocusQuery_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery.Popup
        ' Control the availability of the Query objects
        mnuWindowFocusQuery1.Visible = Window.IsQueryOpen(0)
        mnuWindowFocusQuery2.Visible = Window.IsQueryOpen(1)
        mnuWindowFocusQuery3.Visible = Window.IsQueryOpen(2)
        mnuWindowFocusQuery4.Visible = Window.IsQueryOpen(3)
        mnuWindowFocusQuery5.Visible = Window.IsQueryOpen(4)
        mnuWindowFocusQuery6.Visible = Window.IsQueryOpen(5)
        mnuWindowFocusQuery7.Visible = Window.IsQueryOpen(6)
        mnuWindowFocusQuery8.Visible = Window.IsQueryOpen(7)
        mnuWindowFocusQuery9.Visible = Window.IsQueryOpen(8)
        mnuWindowFocusQuery10.Visible = Window.IsQueryOpen(9)
    End Sub

    ''' <summary>
    ''' Filter items follow the same rule through Window.IsFilterOpen for indexes 0 to 9.
    ''' </summary>
    Private Sub mnuWindowFocusFilter_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter.Popup
        ' Control the availability of the Filter objects
        mnuWindowFocusFilter1.Visible = Window.IsFilterOpen(0)
        mnuWindowFocusFilter2.Visible = Window.IsFilterOpen(1)
        mnuWindowFocusFilter3.Visible = Window.IsFilterOpen(2)
        mnuWindowFocusFilter4.Visible = Window.IsFilterOpen(3)
        mnuWindowFocusFilter5.Visible = Window.IsFilterOpen(4)
        mnuWindowFocusFilter6.Visible = Window.IsFilterOpen(5)
        mnuWindowFocusFilter7.Visible = Window.IsFilterOpen(6)
        mnuWindowFocusFilter8.Visible = Window.IsFilterOpen(7)
        mnuWindowFocusFilter9.Visible = Window.IsFilterOpen(8)
        mnuWindowFocusFilter10.Visible = Window.IsFilterOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Player popup with the same Window.IsPlayerOpen calls, so both submenus
    ''' list the same players whenever each one is opened.
    ''' </summary>
    Private Sub mnuWindowActivePlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlayer.Popup
        ' Control the availability of the Player objects
        mnuWindowActivePlayer1.Visible = Window.IsPlayerOpen(0)
        mnuWindowActivePlayer2.Visible = Window.IsPlayerOpen(1)
        mnuWindowActivePlayer3.Visible = Window.IsPlayerOpen(2)
        mnuWindowActivePlayer4.Visible = Window.IsPlayerOpen(3)
        mnuWindowActivePlayer5.Visible = Window.IsPlayerOpen(4)
        mnuWindowActivePlayer6.Visible = Window.IsPlayerOpen(5)
        mnuWindowActivePlayer7.Visible = Window.IsPlayerOpen(6)
        mnuWindowActivePlayer8.Visible = Window.IsPlayerOpen(7)
        mnuWindowActivePlayer9.Visible = Window.IsPlayerOpen(8)
        mnuWindowActivePlayer10.Visible = Window.IsPlayerOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Sample Player popup, using the same Window.IsSamplePlayerOpen test for
    ''' each of the ten slots.
    ''' </summary>
    Private Sub mnuWindowActiveSamplePlayer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActiveSamplePlayer.Popup
        ' Control the availability of the Sample Player objects
        mnuWindowActiveSamplePlayer1.Visible = Window.IsSamplePlayerOpen(0)
        mnuWindowActiveSamplePlayer2.Visible = Window.IsSamplePlayerOpen(1)
        mnuWindowActiveSamplePlayer3.Visible = Window.IsSamplePlayerOpen(2)
        mnuWindowActiveSamplePlayer4.Visible = Window.IsSamplePlayerOpen(3)
        mnuWindowActiveSamplePlayer5.Visible = Window.IsSamplePlayerOpen(4)
        mnuWindowActiveSamplePlayer6.Visible = Window.IsSamplePlayerOpen(5)
        mnuWindowActiveSamplePlayer7.Visible = Window.IsSamplePlayerOpen(6)
        mnuWindowActiveSamplePlayer8.Visible = Window.IsSamplePlayerOpen(7)
        mnuWindowActiveSamplePlayer9.Visible = Window.IsSamplePlayerOpen(8)
        mnuWindowActiveSamplePlayer10.Visible = Window.IsSamplePlayerOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Playlist popup; both read Window.IsPlaylistOpen with the same zero-based
    ''' indexes.
    ''' </summary>
    Private Sub mnuWindowActivePlaylist_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActivePlaylist.Popup
        ' Control the availability of the Playlist objects
        mnuWindowActivePlaylist1.Visible = Window.IsPlaylistOpen(0)
        mnuWindowActivePlaylist2.Visible = Window.IsPlaylistOpen(1)
        mnuWindowActivePlaylist3.Visible = Window.IsPlaylistOpen(2)
        mnuWindowActivePlaylist4.Visible = Window.IsPlaylistOpen(3)
        mnuWindowActivePlaylist5.Visible = Window.IsPlaylistOpen(4)
        mnuWindowActivePlaylist6.Visible = Window.IsPlaylistOpen(5)
        mnuWindowActivePlaylist7.Visible = Window.IsPlaylistOpen(6)
        mnuWindowActivePlaylist8.Visible = Window.IsPlaylistOpen(7)
        mnuWindowActivePlaylist9.Visible = Window.IsPlaylistOpen(8)
        mnuWindowActivePlaylist10.Visible = Window.IsPlaylistOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Query popup, using the same Window.IsQueryOpen test for each of the ten
    ''' slots.
    ''' </summary>
    Private Sub mnuWindowActiveQuery_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActiveQuery.Popup
        ' Control the availability of the Query objects
        mnuWindowActiveQuery1.Visible = Window.IsQueryOpen(0)
        mnuWindowActiveQuery2.Visible = Window.IsQueryOpen(1)
        mnuWindowActiveQuery3.Visible = Window.IsQueryOpen(2)
        mnuWindowActiveQuery4.Visible = Window.IsQueryOpen(3)
        mnuWindowActiveQuery5.Visible = Window.IsQueryOpen(4)
        mnuWindowActiveQuery6.Visible = Window.IsQueryOpen(5)
        mnuWindowActiveQuery7.Visible = Window.IsQueryOpen(6)
        mnuWindowActiveQuery8.Visible = Window.IsQueryOpen(7)
        mnuWindowActiveQuery9.Visible = Window.IsQueryOpen(8)
        mnuWindowActiveQuery10.Visible = Window.IsQueryOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Mixer popup, using the same Window.IsMixerOpen test for each of the ten
    ''' slots.
    ''' </summary>
    Private Sub mnuWindowActiveMixer_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActiveMixer.Popup
        ' Control the availability of the Mixer objects
        mnuWindowActiveMixer1.Visible = Window.IsMixerOpen(0)
        mnuWindowActiveMixer2.Visible = Window.IsMixerOpen(1)
        mnuWindowActiveMixer3.Visible = Window.IsMixerOpen(2)
        mnuWindowActiveMixer4.Visible = Window.IsMixerOpen(3)
        mnuWindowActiveMixer5.Visible = Window.IsMixerOpen(4)
        mnuWindowActiveMixer6.Visible = Window.IsMixerOpen(5)
        mnuWindowActiveMixer7.Visible = Window.IsMixerOpen(6)
        mnuWindowActiveMixer8.Visible = Window.IsMixerOpen(7)
        mnuWindowActiveMixer9.Visible = Window.IsMixerOpen(8)
        mnuWindowActiveMixer10.Visible = Window.IsMixerOpen(9)
    End Sub

    ''' <summary>
    ''' Mirrors the Focus Filter popup, using the same Window.IsFilterOpen test for each of the ten
    ''' slots.
    ''' </summary>
    Private Sub mnuWindowActiveFilter_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowActiveFilter.Popup
        ' Control the availability of the Filter objects
        mnuWindowActiveFilter1.Visible = Window.IsFilterOpen(0)
        mnuWindowActiveFilter2.Visible = Window.IsFilterOpen(1)
        mnuWindowActiveFilter3.Visible = Window.IsFilterOpen(2)
        mnuWindowActiveFilter4.Visible = Window.IsFilterOpen(3)
        mnuWindowActiveFilter5.Visible = Window.IsFilterOpen(4)
        mnuWindowActiveFilter6.Visible = Window.IsFilterOpen(5)
        mnuWindowActiveFilter7.Visible = Window.IsFilterOpen(6)
        mnuWindowActiveFilter8.Visible = Window.IsFilterOpen(7)
        mnuWindowActiveFilter9.Visible = Window.IsFilterOpen(8)
        mnuWindowActiveFilter10.Visible = Window.IsFilterOpen(9)
    End Sub

    ''' <summary>
    ''' Access right 131 is checked first, so a refused user leaves Setting(6) untouched. After the
    ''' change, SetUp applies it and UpdateToolbar refreshes the tool bar; this is the only option
    ''' handler here that also refreshes the tool bar.
    ''' </summary>
    Private Sub mnuWindowToolBarsNewWindows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowToolBarsNewWindows.Click
        ' Check access
        If User.CheckAccess(131, "show/hide the Main tool bar") = False Then Exit Sub
        ' Toggles between 0 and -1, the Integer value of True. Only 0 turns on; any other stored
        ' value, such as a stray 1, is read as on and becomes 0.
        If Setting(6) = 0 Then
            Setting(6) = -1

        Else
            Setting(6) = 0
        End If

        ' Set the program up
        SetUp()

        ' Refresh the toolbar
        UpdateToolbar()
    End Sub

    ''' <summary>
    ''' Access right 122 guards this handler and all six process and info status bar choices below,
    ''' so one permission controls every status bar item.
    ''' </summary>
    Private Sub mnuWindowStatusBarsApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsApplication.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        ' Same 0 and -1 toggle as the tool bar, here on Setting(8); any nonzero value is switched
        ' to 0. SetUp then applies the change.
        If Setting(8) = 0 Then
            Setting(8) = -1

        Else
            Setting(8) = 0
        End If

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' The process status bar mode lives in Setting(7) as one of three values set by these
    ''' handlers: 1 for Always, 0 for Never and 2 for In Use.
    ''' </summary>
    Private Sub mnuWindowStatusBarsProcessAlways_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsProcessAlways.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(7) = 1

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Writes 0, the Never value, whatever the current mode. Unlike the toggles above this is a
    ''' plain assignment, so clicking it twice changes nothing further.
    ''' </summary>
    Private Sub mnuWindowStatusBarsProcessNever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsProcessNever.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(7) = 0

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Writes 2, the In Use value, then lets SetUp decide how that mode is shown.
    ''' </summary>
    Private Sub mnuWindowStatusBarsProcessInUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsProcessInUse.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(7) = 2

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' The info status bar mode uses Setting(16) with the same coding as Setting(7): 1 Always, 0
    ''' Never, 2 In Use.
    ''' </summary>
    Private Sub mnuWindowStatusBarsInfoAlways_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsInfoAlways.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(16) = 1

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Plain assignment of the Never value 0 to Setting(16), so repeating the click leaves the mode
    ''' unchanged.
    ''' </summary>
    Private Sub mnuWindowStatusBarsInfoNever_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsInfoNever.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(16) = 0

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Plain assignment of the In Use value 2 to Setting(16), then SetUp applies it.
    ''' </summary>
    Private Sub mnuWindowStatusBarsInfoInUse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowStatusBarsInfoInUse.Click
        ' Check access
        If User.CheckAccess(122, "show/hide any status bar on the Main screen") = False Then Exit Sub
        Setting(16) = 2

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Access right 126 guards the border option. Setting(9) uses the same 0 and -1 toggle as the
    ''' tool bar, where only 0 turns on and any other value becomes 0, and SetUp applies the result.
    ''' </summary>
    Private Sub mnuWindowShowBorder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWindowShowBorder.Click
        ' Check access
        If User.CheckAccess(126, "show/hide the application border") = False Then Exit Sub

        ' Toggle the border
        If Setting(9) = 0 Then
            Setting(9) = -1

        Else
            Setting(9) = 0
        End If

        ' Set the program up
        SetUp()
    End Sub

    ''' <summary>
    ''' Which Player slot is opened is left entirely to OpenNextAvailablePlayer; this handler
    ''' applies no access check of its own.
    ''' </summary>
    Private Sub mnuWindowNewPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewPlayer.Click
        ' Open the next available Player object
        OpenNextAvailablePlayer()
    End Sub

    ''' <summary>
    ''' Slot choice is left to OpenNextAvailableSamplePlayer, with no access check in this handler.
    ''' </summary>
    Private Sub mnuWindowNewSamplePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewSamplePlayer.Click
        ' Open the next available Sample Player object
        OpenNextAvailableSamplePlayer()
    End Sub

    ''' <summary>
    ''' Slot choice is left to OpenNextAvailablePlaylist, with no access check in this handler.
    ''' </summary>
    Private Sub mnuWindowNewPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewPlaylist.Click
        ' Open the next available Playlist object
        OpenNextAvailablePlaylist()
    End Sub

    ''' <summary>
    ''' Passes FormWindowState.Minimized to Window.WindowStateAll, the counterpart of Restore All,
    ''' which passes Normal.
    ''' </summary>
    Private Sub mnuWindowMinimiseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowMinimiseAll.Click
        ' Minimise all MDI child forms
        Window.WindowStateAll(FormWindowState.Minimized)
    End Sub

    ''' <summary>
    ''' Delegates to Window.CloseAll; this handler asks for no confirmation and applies no access
    ''' check.
    ''' </summary>
    Private Sub mnuWindowCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCloseAll.Click
        ' Close all windows
        Window.CloseAll()
    End Sub

    ''' <summary>
    ''' Slot choice is left to OpenNextAvailableQuery, with no access check in this handler.
    ''' </summary>
    Private Sub mnuWindowNewQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowNewQuery.Click
        ' Open the next available Query object
        OpenNextAvailableQuery()
    End Sub

    ''' <summary>
    ''' Menu items count from 1 but Window counts from 0, so Player 1 maps to index 0. The second
    ''' argument is False in every FocusOn call in this file.
    ''' </summary>
    Private Sub mnuWindowFocusPlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer1.Click
        ' Focus on Player 1
        Window.FocusOnPlayer(0, False)
    End Sub

    Private Sub mnuWindowFocusPlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer2.Click
        ' Focus on Player 2
        Window.FocusOnPlayer(1, False)
    End Sub

    Private Sub mnuWindowFocusPlayer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer3.Click
        ' Focus on Player 3
        Window.FocusOnPlayer(2, False)
    End Sub

    Private Sub mnuWindowFocusPlayer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer4.Click
        ' Focus on Player 4
        Window.FocusOnPlayer(3, False)
    End Sub

    Private Sub mnuWindowFocusPlayer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer5.Click
        ' Focus on Player 5
        Window.FocusOnPlayer(4, False)
    End Sub

    Private Sub mnuWindowFocusPlayer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer6.Click
        ' Focus on Player 6
        Window.FocusOnPlayer(5, False)
    End Sub

    Private Sub mnuWindowFocusPlayer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer7.Click
        ' Focus on Player 7
        Window.FocusOnPlayer(6, False)
    End Sub

    Private Sub mnuWindowFocusPlayer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer8.Click
        ' Focus on Player 8
        Window.FocusOnPlayer(7, False)
    End Sub

    Private Sub mnuWindowFocusPlayer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer9.Click
        ' Focus on Player 9
        Window.FocusOnPlayer(8, False)
    End Sub

    ''' <summary>
    ''' Player 10 is the last slot, index 9, matching the ten items the popup can show.
    ''' </summary>
    Private Sub mnuWindowFocusPlayer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayer10.Click
        ' Focus on Player 10
        Window.FocusOnPlayer(9, False)
    End Sub

    ''' <summary>
    ''' Next and Previous share FocusOnNextPlayer: this one passes False as the second argument,
    ''' while the Previous handler passes True. Both pass False as the first argument.
    ''' </summary>
    Private Sub mnuWindowFocusPlayerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayerNext.Click
        ' Focus on the next Player
        Window.FocusOnNextPlayer(False, False)
    End Sub

    Private Sub mnuWindowFocusPlayerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlayerPrevious.Click
        ' Focus on the previous Player
        Window.FocusOnNextPlayer(False, True)
    End Sub

    ''' <summary>
    ''' Sample Player 1 maps to index 0, following the same offset of one as the Player items.
    ''' </summary>
    Private Sub mnuWindowFocusSamplePlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer1.Click
        ' Focus on Sample Player 1
        Window.FocusOnSamplePlayer(0, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer2.Click
        ' Focus on Sample Player 2
        Window.FocusOnSamplePlayer(1, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer3.Click
        ' Focus on Sample Player 3
        Window.FocusOnSamplePlayer(2, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer4.Click
        ' Focus on Sample Player 4
        Window.FocusOnSamplePlayer(3, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer5.Click
        ' Focus on Sample Player 5
        Window.FocusOnSamplePlayer(4, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer6.Click
        ' Focus on Sample Player 6
        Window.FocusOnSamplePlayer(5, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer7.Click
        ' Focus on Sample Player 7
        Window.FocusOnSamplePlayer(6, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer8.Click
        ' Focus on Sample Player 8
        Window.FocusOnSamplePlayer(7, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer9.Click
        ' Focus on Sample Player 9
        Window.FocusOnSamplePlayer(8, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayer10.Click
        ' Focus on Sample Player 10
        Window.FocusOnSamplePlayer(9, False)
    End Sub

    ''' <summary>
    ''' Same pairing as for Players: a second argument of False here, True in the Previous handler,
    ''' and False first in both.
    ''' </summary>
    Private Sub mnuWindowFocusSamplePlayerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayerNext.Click
        ' Focus on the next Sample Player
        Window.FocusOnNextSamplePlayer(False, False)
    End Sub

    Private Sub mnuWindowFocusSamplePlayerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusSamplePlayerPrevious.Click
        ' Focus on the previous Sample Player
        Window.FocusOnNextSamplePlayer(False, True)
    End Sub

    ''' <summary>
    ''' Playlist 1 maps to index 0; items 2 to 10 follow at indexes 1 to 9.
    ''' </summary>
    Private Sub mnuWindowFocusPlaylist1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist1.Click
        ' Focus on Playlist 1
        Window.FocusOnPlaylist(0, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist2.Click
        ' Focus on Playlist 2
        Window.FocusOnPlaylist(1, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist3.Click
        ' Focus on Playlist 3
        Window.FocusOnPlaylist(2, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist4.Click
        ' Focus on Playlist 4
        Window.FocusOnPlaylist(3, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist5.Click
        ' Focus on Playlist 5
        Window.FocusOnPlaylist(4, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist6.Click
        ' Focus on Playlist 6
        Window.FocusOnPlaylist(5, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist7.Click
        ' Focus on Playlist 7
        Window.FocusOnPlaylist(6, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist8.Click
        ' Focus on Playlist 8
        Window.FocusOnPlaylist(7, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist9.Click
        ' Focus on Playlist 9
        Window.FocusOnPlaylist(8, False)
    End Sub

    Private Sub mnuWindowFocusPlaylist10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylist10.Click
        ' Focus on Playlist 10
        Window.FocusOnPlaylist(9, False)
    End Sub

    ''' <summary>
    ''' Next passes False and Previous passes True as the second argument to FocusOnNextPlaylist,
    ''' with False first in both.
    ''' </summary>
    Private Sub mnuWindowFocusPlaylistNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylistNext.Click
        ' Focus on the next Playlist
        Window.FocusOnNextPlaylist(False, False)
    End Sub

    Private Sub mnuWindowFocusPlaylistPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusPlaylistPrevious.Click
        ' Focus on the previous Playlist
        Window.FocusOnNextPlaylist(False, True)
    End Sub

    ''' <summary>
    ''' Query 1 maps to index 0; items 2 to 10 follow at indexes 1 to 9.
    ''' </summary>
    Private Sub mnuWindowFocusQuery1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery1.Click
        ' Focus on Query 1
        Window.FocusOnQuery(0, False)
    End Sub

    Private Sub mnuWindowFocusQuery2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery2.Click
        ' Focus on Query 2
        Window.FocusOnQuery(1, False)
    End Sub

    Private Sub mnuWindowFocusQuery3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery3.Click
        ' Focus on Query 3
        Window.FocusOnQuery(2, False)
    End Sub

    Private Sub mnuWindowFocusQuery4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery4.Click
        ' Focus on Query 4
        Window.FocusOnQuery(3, False)
    End Sub

    Private Sub mnuWindowFocusQuery5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery5.Click
        ' Focus on Query 5
        Window.FocusOnQuery(4, False)
    End Sub

    Private Sub mnuWindowFocusQuery6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery6.Click
        ' Focus on Query 6
        Window.FocusOnQuery(5, False)
    End Sub

    Private Sub mnuWindowFocusQuery7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery7.Click
        ' Focus on Query 7
        Window.FocusOnQuery(6, False)
    End Sub

    Private Sub mnuWindowFocusQuery8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery8.Click
        ' Focus on Query 8
        Window.FocusOnQuery(7, False)
    End Sub

    Private Sub mnuWindowFocusQuery9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery9.Click
        ' Focus on Query 9
        Window.FocusOnQuery(8, False)
    End Sub

    Private Sub mnuWindowFocusQuery10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQuery10.Click
        ' Focus on Query 10
        Window.FocusOnQuery(9, False)
    End Sub

    ''' <summary>
    ''' Next passes False and Previous passes True as the second argument to FocusOnNextQuery, with
    ''' False first in both.
    ''' </summary>
    Private Sub mnuWindowFocusQueryNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQueryNext.Click
        ' Focus on the next Query
        Window.FocusOnNextQuery(False, False)
    End Sub

    Private Sub mnuWindowFocusQueryPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusQueryPrevious.Click
        ' Focus on the previous Query
        Window.FocusOnNextQuery(False, True)
    End Sub


    ''' <summary>
    ''' Mixer 1 maps to index 0; items 2 to 10 follow at indexes 1 to 9.
    ''' </summary>
    Private Sub mnuWindowFocusMixer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer1.Click
        ' Focus on Mixer 1
        Window.FocusOnMixer(0, False)
    End Sub

    Private Sub mnuWindowFocusMixer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer2.Click
        ' Focus on Mixer 2
        Window.FocusOnMixer(1, False)
    End Sub

    Private Sub mnuWindowFocusMixer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer3.Click
        ' Focus on Mixer 3
        Window.FocusOnMixer(2, False)
    End Sub

    Private Sub mnuWindowFocusMixer4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer4.Click
        ' Focus on Mixer 4
        Window.FocusOnMixer(3, False)
    End Sub

    Private Sub mnuWindowFocusMixer5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer5.Click
        ' Focus on Mixer 5
        Window.FocusOnMixer(4, False)
    End Sub

    Private Sub mnuWindowFocusMixer6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer6.Click
        ' Focus on Mixer 6
        Window.FocusOnMixer(5, False)
    End Sub

    Private Sub mnuWindowFocusMixer7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer7.Click
        ' Focus on Mixer 7
        Window.FocusOnMixer(6, False)
    End Sub

    Private Sub mnuWindowFocusMixer8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer8.Click
        ' Focus on Mixer 8
        Window.FocusOnMixer(7, False)
    End Sub

    Private Sub mnuWindowFocusMixer9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer9.Click
        ' Focus on Mixer 9
        Window.FocusOnMixer(8, False)
    End Sub

    Private Sub mnuWindowFocusMixer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixer10.Click
        ' Focus on Mixer 10
        Window.FocusOnMixer(9, False)
    End Sub

    ''' <summary>
    ''' Next passes False and Previous passes True as the second argument to FocusOnNextMixer, with
    ''' False first in both.
    ''' </summary>
    Private Sub mnuWindowFocusMixerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixerNext.Click
        ' Focus on the next Mixer
        Window.FocusOnNextMixer(False, False)
    End Sub

    Private Sub mnuWindowFocusMixerPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusMixerPrevious.Click
        ' Focus on the previous Mixer
        Window.FocusOnNextMixer(False, True)
    End Sub


    ''' <summary>
    ''' Filter 1 maps to index 0, with the same offset of one as the other kinds and the same False
    ''' second argument.
    ''' </summary>
    Private Sub mnuWindowFocusFilter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowFocusFilter1.Click
        ' Focus on Filter 1
        Window.FocusOnFilter(0, False)
    End Sub

End Class
