' Handles the context-menu and toolbar events of one Player window. Each handler edits this
' window's row of the shared PlayerData table, indexed by WindowID, and then calls the redraw
' routines that read that row back. Most handlers first ask User.CheckAccess or CheckTBAccess and
' return before changing anything if the check fails. Display changes go through SetUp, with
' PositionAndSizeObjects added when a font change alters the layout; toolbar changes go through
' UpdateToolBar; factor changes call UpdateSliders, UpdateToolBar and SetMediaFactors in that
' order. Toolbar clicks are routed by button position through ClickButtonOnToolbar, which either
' steps a numbered setting or performs that button's media action.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Messaging
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Web
Imports AudioDjStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Microsoft.Win32

Partial Public Class frmPlayer
    Inherits Form
#Region "Declarations"

#Region "Events"
#Region "Text Event Handlers"

    ''' <summary>
    ''' Lowers the file-list font size in column 18 by one FontMove step. The bound is checked
    ''' before the step, so a value just above FontMin can end below it: with FontMin 8 and FontMove
    ''' 2, a size of 9 becomes 7, and later clicks then do nothing. SetUp redraws the text, and
    ''' PositionAndSizeObjects must follow because a new font height changes the layout.
    ''' </summary>
    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FontSizeDecrease.Click
        ' change the font size of a player
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        If PlayerData(WindowID, 18) <= FontMin Then Return
        PlayerData(WindowID, 18) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Restores column 18 from the PlayerDataDef default row without consulting FontMin or FontMax.
    ''' The layout is then recomputed the same way as for a single step.
    ''' </summary>
    Private Sub ctmsb1FontSizeDecreaseDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FontSizeDecreaseDefault.Click
        ' change the media file windows to the default font size
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        PlayerData(WindowID, 18) = PlayerDataDef(18)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Mirrors the decrease handler and also checks before stepping. With FontMax 20 and FontMove
    ''' 2, a size of 19 becomes 21, and only then are further increases refused.
    ''' </summary>
    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FontSizeIncrease.Click
        ' change the font size of a player
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        If PlayerData(WindowID, 18) >= FontMax Then Return
        PlayerData(WindowID, 18) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Column 15 is flipped by comparing it with True, so any value that does not compare equal to
    ''' True is switched to True, not only False. Only SetUp is needed because the shown text
    ''' changes but the font does not.
    ''' </summary>
    Private Sub ctmsb1ShowFileExtension_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1ShowFileExtension.Click
        ' turn on/off the display of media file extensions
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        If PlayerData(WindowID, 15) = True Then
            PlayerData(WindowID, 15) = False
        Else
            PlayerData(WindowID, 15) = True
        End If
        SetUp()
    End Sub

    ''' <summary>
    ''' Uses the same toggle pattern as the extension flag, applied to column 16.
    ''' </summary>
    Private Sub ctmsb1ShowDriveLetter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1ShowDriveLetter.Click
        ' turn on/off the display of the drive letter (on windows)
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        If PlayerData(WindowID, 16) = True Then
            PlayerData(WindowID, 16) = False
        Else
            PlayerData(WindowID, 16) = True
        End If
        SetUp()
    End Sub

    ''' <summary>
    ''' Column 17 holds how many folder levels are shown; these menu items write 0, 1, 2 or 3
    ''' directly.
    ''' </summary>
    Private Sub ctmsb1FolderLevels0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FolderLevels0.Click
        ' change the number of folder levels displayed
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        PlayerData(WindowID, 17) = 0
        SetUp()
    End Sub

    Private Sub ctmsb1FolderLevels1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FolderLevels1.Click
        ' change the number of folder levels displayed
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        PlayerData(WindowID, 17) = 1
        SetUp()
    End Sub

    Private Sub ctmsb1FolderLevels2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FolderLevels2.Click
        ' change the number of folder levels displayed
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        PlayerData(WindowID, 17) = 2
        SetUp()
    End Sub

    Private Sub ctmsb1FolderLevels3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FolderLevels3.Click
        ' change the number of folder levels displayed
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        PlayerData(WindowID, 17) = 3
        SetUp()
    End Sub

    ''' <summary>
    ''' Writes -1 instead of a count, which is the value this column uses for the "All" choice.
    ''' </summary>
    Private Sub ctmsb1FolderLevelsAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb1FolderLevelsAll.Click
        ' change the number of folder levels displayed
        If User.CheckAccess(87, "change the file display text mode in a Player") = False Then Return

        PlayerData(WindowID, 17) = -1
        SetUp()
    End Sub
#End Region
#Region "Time Event Handlers"

    ''' <summary>
    ''' Forwards to the sb1 handlers, so a drop on the time bar is handled exactly like a drop on
    ''' sb1.
    ''' </summary>
    Private Sub sb5_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles sb5.DragDrop
        sb1_DragDrop(sender, e)
    End Sub

    Private Sub sb5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles sb5.DragEnter
        sb1_DragEnter(sender, e)
    End Sub

    ''' <summary>
    ''' CInt converts the stored value before the call, and whatever Processor.ChangeBooleanValue
    ''' returns is written back to column 65.
    ''' </summary>
    Private Sub ctmsb5ShowMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5ShowMS.Click
        ' change if the time text displays MS
        If User.CheckAccess(94, "change the time display mode in a Player") = False Then Return

        PlayerData(WindowID, 65) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 65)))
        SetUp()
    End Sub

    ''' <summary>
    ''' Column 66 selects when the hour appears in the time display. The three items write 0 for
    ''' never, 1 for the "60" item and 2 for always.
    ''' </summary>
    Private Sub ctmsb5ShowHourNever_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5ShowHourNever.Click
        ' change if the time display shows the hour
        If User.CheckAccess(94, "change the time display mode in a Player") = False Then Return

        PlayerData(WindowID, 66) = 0
        SetUp()
    End Sub

    Private Sub ctmsb5ShowHour60_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5ShowHour60.Click
        ' change if the time display shows the hour
        If User.CheckAccess(94, "change the time display mode in a Player") = False Then Return

        PlayerData(WindowID, 66) = 1
        SetUp()
    End Sub

    Private Sub ctmsb5ShowHourAlways_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5ShowHourAlways.Click
        ' change if the time display shows the hour
        If User.CheckAccess(94, "change the time display mode in a Player") = False Then Return

        PlayerData(WindowID, 66) = 2
        SetUp()
    End Sub

    ''' <summary>
    ''' Writing 0 to column 51 hides this bar. UpdateStatusBars runs before SetUp, so the bar state
    ''' is already set when the window is laid out again.
    ''' </summary>
    Private Sub ctmsb5HideMe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5HideMe.Click
        ' hide the time and song info bar
        If User.CheckAccess(74, "hide a Status Bar in a Player Window") = False Then Return

        PlayerData(WindowID, 51) = 0
        UpdateStatusBars()
        SetUp()
    End Sub

    ''' <summary>
    ''' Uses the same check-then-step scheme as the file-list font, but on column 27, the time
    ''' display's font size.
    ''' </summary>
    Private Sub ctmsb5FontSizeIncrease_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5FontSizeIncrease.Click
        ' change the font size of a player
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        If PlayerData(WindowID, 27) >= FontMax Then Return
        PlayerData(WindowID, 27) += FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Restores column 27 from PlayerDataDef without any bound check, then recomputes the layout.
    ''' </summary>
    Private Sub ctmsb5FontSizeDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5FontSizeDefault.Click
        ' change the font size of a player
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        PlayerData(WindowID, 27) = PlayerDataDef(27)
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Uses Exit Sub where the sibling handlers use Return; inside a Sub the two behave the same.
    ''' </summary>
    Private Sub ctmsb5FontSizeDecrease_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5FontSizeDecrease.Click
        ' change the font size of a player
        If User.CheckAccess(6, "change a Player's font size") = False Then Return

        If PlayerData(WindowID, 27) <= FontMin Then Exit Sub
        PlayerData(WindowID, 27) -= FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Column 26 goes from exactly 1 to 0, and any other value becomes 1. The layout is recomputed
    ''' because switching bold changes the text's size. The check uses access code 6, the same one
    ''' the font-size items use.
    ''' </summary>
    Private Sub ctmsb5FontBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmsb5FontBold.Click
        ' toggle bold text in the time display
        If User.CheckAccess(6, "change a Player's font style") = False Then Return
        If PlayerData(WindowID, 26) = Int(1) Then
            PlayerData(WindowID, 26) = Int(0)
        Else
            PlayerData(WindowID, 26) = Int(1)
        End If
        SetUp()
        PositionAndSizeObjects()
    End Sub
#End Region
#Region "Other Event Handlers"
    ''' <summary>
    ''' Searches for the first Player slot whose window is not open and turns it into a copy of this
    ''' window. Both the Window limit and the Edition limit are checked first, and either one can
    ''' stop the copy. If every slot is already open, the loop finishes without doing anything.
    ''' </summary>
    Private Sub ctmPlayerCreateCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmPlayerCreateCopy.Click
        ' add a new player to the screen
        If User.CheckAccess(106, "create a copy of a Query Window") = False Then Return
        If Window.MaxPlayersReached(True) = True Then Exit Sub
        If Edition.MaxPlayersReached(True) = True Then Exit Sub
        Dim I, J As Int32

        ' Any exception while copying or showing is logged as a memory failure, and the form at
        ' slot I, the slot being filled, is hidden again.
        Try
            For I = 0 To Player.GetUpperBound(0)
                If Window.IsPlayerOpen(I) = False Then
                    For J = 0 To PlayerData.GetUpperBound(1)
                        PlayerData(I, J) = PlayerData(WindowID, J)
                    Next J
                    Player(I).Show()
                    Player(I).WindowState = FormWindowState.Normal
                    ' Keys are reserved again once the new window exists. When Setting(200) is
                    ' nonzero, MediaControl.LinkPlayers is also called for the new slot.
                    KeyControl.ReReserveKeys()
                    If Setting(200) <> 0 Then
                        MediaControl.LinkPlayers(True, I)
                    End If
                    ' Exiting after the first free slot means one click opens at most one copy.
                    Exit Sub
                End If
            Next I
        Catch ex As Exception
            DebugControl.LogError("Not enough memory to open another Player", 154)
            Player(I).Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form's Width and Height from default columns 32 and 33; the window's position is
    ''' not touched.
    ''' </summary>
    Private Sub ctmPlayerResizeToDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmPlayerResizeToDefault.Click
        ' shrink or expand the window back to the original size
        If User.CheckAccess(13, "resize, minimize or maximize a Player Window") = False Then Return

        Width = PlayerDataDef(32)
        Height = PlayerDataDef(33)
    End Sub

    ''' <summary>
    ''' Stores this window's index in Setting(29). Unlike most handlers here, no access check is
    ''' made.
    ''' </summary>
    Private Sub ctmPlayerActive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmPlayerActive.Click
        ' change if the window is the active window
        Setting(29) = WindowID
    End Sub
#End Region
#Region "Toolbar Event Handlers"
    ''' <summary>
    ''' Forwards toolbar drag events to the sb1 handlers, so dropping onto the toolbar behaves like
    ''' dropping onto sb1.
    ''' </summary>
    Private Sub tb1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles tb1.DragDrop
        sb1_DragDrop(sender, e)
    End Sub

    Private Sub tb1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb1.DragEnter
        sb1_DragEnter(sender, e)
    End Sub

    ''' <summary>
    ''' Column 67 holds the wrap mode. Only the toolbar is rebuilt, not the whole window.
    ''' </summary>
    Private Sub ctmtb1Wrappable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1Wrappable.Click
        ' turn on or off the toolbar wrappable mode
        If User.CheckAccess(138, "enable/disable a Player tool bar wrappable mode") = False Then Return

        PlayerData(WindowID, 67) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 67)))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Columns 100 through 119, twenty entries in all, hold the per-button text modes. Each one is
    ''' copied from PlayerDataDef, and then the toolbar is rebuilt once.
    ''' </summary>
    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        ' reset all the button text modes to default
        If User.CheckAccess(138, "change the tool bar button text mode on a Player tool bar") = False Then Return
        Dim I As Int32

        For I = 100 To 119
            PlayerData(WindowID, I) = PlayerDataDef(I)
        Next I

        UpdateToolBar()
        ' The message numbers players from one, so WindowID 0 is reported as Player 1.
        Info.QueueMessage("All Player " & CStr(WindowID + 1) & " tool bar buttons set to default text mode", 1115)
    End Sub

    ''' <summary>
    ''' Flips column 61 with no access check, unlike the other Buttons items, which go through
    ''' CheckTBAccess(137).
    ''' </summary>
    Private Sub ctmtb1ButtonsRepeat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsRepeat.Click
        ' turns repeat on and off the toolbar
        PlayerData(WindowID, 61) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 61)))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Each Key item gates on CheckTBAccess(136) and passes CallKeySelect its own distinct number
    ''' together with text naming the action.
    ''' </summary>
    Private Sub ctmtb1KeyRepeat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyRepeat.Click
        ' repeat in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(91, "repeat media")
    End Sub

    Private Sub ctmtb1KeyTempo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyTempo.Click
        ' Tempo in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(80, "tempo factor")
    End Sub

    Private Sub ctmtb1KeyPitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyPitch.Click
        ' Pitch in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(81, "pitch factor")
    End Sub

    Private Sub ctmtb1KeyRate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyRate.Click
        ' Rate in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(82, "rate factor")
    End Sub

    Private Sub ctmtb1KeySource_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeySource.Click
        ' Source in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(83, "Player source")
    End Sub

    Private Sub ctmtb1KeyMixer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyMixer.Click
        ' Mixer in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(84, "mixer assignment")
    End Sub

    Private Sub ctmtb1KeyLinkTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyLinkTo.Click
        ' LinkTo in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(85, "Player link")
    End Sub

    Private Sub ctmtb1KeyZero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyZero.Click
        ' Zero in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(86, "Player zero")
    End Sub

    Private Sub ctmtb1KeyPlayPause_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyPlayPause.Click
        ' PlayPause in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(87, "player play/pause")
    End Sub

    Private Sub ctmtb1KeyRewind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyRewind.Click
        ' Rewind in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(88, "Player rewind")
    End Sub

    Private Sub ctmtb1KeyFastForward_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyFastForward.Click
        ' FastForward in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(89, "Player fast forward")
    End Sub

    Private Sub ctmtb1KeyEject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyEject.Click
        ' Eject in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(90, "Player eject")
    End Sub

    Private Sub ctmtb1KeyOutput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1KeyOutput.Click
        ' Output in the Player
        If CheckTBAccess(136) = False Then Return
        CallKeySelect(92, "Player output")
    End Sub

    ''' <summary>
    ''' Writing 0 to column 50 hides the toolbar. UpdateToolBar runs before SetUp, the same order
    ''' the status bar handler uses.
    ''' </summary>
    Private Sub ctmtb1HideMe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1HideMe.Click
        ' hide the toolbar
        If User.CheckAccess(73, "hide the Tool Bar in a Player Window") = False Then Return
        PlayerData(WindowID, 50) = 0
        UpdateToolBar()
        SetUp()
    End Sub

    ''' <summary>
    ''' Each Buttons item flips one column (23, or 41 through 49) through
    ''' Processor.ChangeBooleanValue. Only the toolbar is rebuilt, with no SetUp call.
    ''' </summary>
    Private Sub ctmtb1ButtonsTempo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsTempo.Click
        ' turns tempo on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 23) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 23)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsPitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsPitch.Click
        ' turns pitch on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 41) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 41)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsRate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsRate.Click
        ' turns rate on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 42) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 42)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsSource_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsSource.Click
        ' turns source on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 43) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 43)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsMixer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsMixer.Click
        ' turns mixer on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 44) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 44)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsLinkto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsLinkto.Click
        ' turns link to on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 45) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 45)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsZero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsZero.Click
        ' turns zero on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 46) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 46)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsPlayPause_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsPlayPause.Click
        ' turns play/pause on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 47) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 47)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsEject_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsEject.Click
        ' turns eject on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 48) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 48)))
        UpdateToolBar()
    End Sub

    Private Sub ctmtb1ButtonsOutput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmtb1ButtonsOutput.Click
        ' turns output on and off the toolbar
        If CheckTBAccess(137) = False Then Return
        PlayerData(WindowID, 49) = Processor.ChangeBooleanValue(CInt(PlayerData(WindowID, 49)))
        UpdateToolBar()
    End Sub

    ''' <summary>
    ''' Performs the work for toolbar button position PI. When column 22 is nonzero, no media action
    ''' happens; instead the position is mapped to an IncrementSetting argument from 100 to 112 and
    ''' the toolbar is redrawn. Positions 3, 7 and 14 have no mapping, so the arguments skip them:
    ''' position 4 passes 103 and position 15 passes 112.
    ''' </summary>
    Private Sub ClickButtonOnToolbar(ByVal PI As Int32)
        If PlayerData(WindowID, 22) <> 0 Then
            ' For positions 0 to 2, 100+PI gives 100, 101 and 102. From position 4 on, each
            ' argument is listed separately because the gaps break the simple offset.
            If PI = 0 Or PI = 1 Or PI = 2 Then
                IncrementSetting(100 + PI)
            ElseIf PI = 4 Then
                IncrementSetting(103)
            ElseIf PI = 5 Then
                IncrementSetting(104)
            ElseIf PI = 6 Then
                IncrementSetting(105)
            ElseIf PI = 8 Then
                IncrementSetting(106)
            ElseIf PI = 9 Then
                IncrementSetting(107)
            ElseIf PI = 10 Then
                IncrementSetting(108)
            ElseIf PI = 11 Then
                IncrementSetting(109)
            ElseIf PI = 12 Then
                IncrementSetting(110)
            ElseIf PI = 13 Then
                IncrementSetting(111)
            ElseIf PI = 15 Then
                IncrementSetting(112)
            End If
            ' The redraw runs for every position in this mode, including positions that have no
            ' mapping.
            UpdateToolBar()
        Else
            ' Positions 0, 1 and 2 share one path. PI chooses both the access check and the
            ' PlayerData column, so column 0 is the tempo factor, 1 the pitch factor and 2 the
            ' rate factor, matching the menu items below.
            If PI = 0 Or PI = 1 Or PI = 2 Then
                If PI = 0 Then
                    If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return
                End If
                If PI = 1 Then
                    If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return
                End If
                If PI = 2 Then
                    If User.CheckAccess(11, "change a Player's rate or rate factor") = False Then Return
                End If

                ' Cycles the factor 2, 4, 8, 16, 32, 50 and back to 2. A value outside that list,
                ' such as 10, matches no branch and stays unchanged, but the sliders, toolbar and
                ' media factors are still refreshed.
                If PlayerData(WindowID, PI) = 2 Then
                    PlayerData(WindowID, PI) = 4
                ElseIf PlayerData(WindowID, PI) = 4 Then
                    PlayerData(WindowID, PI) = 8
                ElseIf PlayerData(WindowID, PI) = 8 Then
                    PlayerData(WindowID, PI) = 16
                ElseIf PlayerData(WindowID, PI) = 16 Then
                    PlayerData(WindowID, PI) = 32
                ElseIf PlayerData(WindowID, PI) = 32 Then
                    PlayerData(WindowID, PI) = 50
                ElseIf PlayerData(WindowID, PI) = 50 Then
                    PlayerData(WindowID, PI) = 2
                End If

                UpdateSliders()
                UpdateToolBar()
                SetMediaFactors()
            ElseIf PI = 4 Then
                If User.CheckAccess(83, "change the media source of a Player Window") = False Then Return
                PlayerData(WindowID, 34) = Window.GetNextOpenPlaylist(CInt(PlayerData(WindowID, 34)), True, -1, False)
                UpdateToolBar()
                LoadNextIfEmpty()
            ElseIf PI = 5 Then
                If User.CheckAccess(84, "change the allocated mixer of a Player Window") = False Then Return
                PlayerData(WindowID, 35) = Window.GetNextOpenMixer(CInt(PlayerData(WindowID, 35)), True, -1, False)
                UpdateToolBar()
            ElseIf PI = 6 Then
                ChangePlayerLink(Window.GetNextOpenPlayer(CInt(PlayerData(WindowID, 36)), True, WindowID, False))
            ElseIf PI = 8 Then
                If User.CheckAccess(79, "seek media to the zero position in a Player Window") = False Then Return
                If PlayerData(WindowID, 6) = True Then
                    SeekMedia(0)
                End If
            ElseIf PI = 9 Then
                If User.CheckAccess(78, "play or pause in a Player Window") = False Then Return
                If PlayerData(WindowID, 6) = True Then
                    ' Pauses when Media1 reports SoundPlaying for player 0 and plays for any other
                    ' status, so both paused and stopped lead to PlayMedia.
                    If Media1.GetPlayerStatus(0) = SoundPlaying Then PauseMedia() Else PlayMedia()
                End If
            ElseIf PI = 10 Then
                If User.CheckAccess(75, "rewind in a Player Window") = False Then tbbRewind.Pushed = False
                If PlayerData(WindowID, 6) = 0 Then
                    tbbFF.Pushed = False
                Else
                    If tbbFF.Pushed = True Then tbbFF.Pushed = False
                End If
            ElseIf PI = 11 Then
                If User.CheckAccess(80, "fast forward in a Player Window") = False Then tbbFF.Pushed = False
                If PlayerData(WindowID, 6) = 0 Then
                    tbbRewind.Pushed = False
                Else
                    If tbbRewind.Pushed = True Then tbbRewind.Pushed = False
                End If
            ElseIf PI = 12 Then
                ' Eject is refused while media is playing, with a queued message; otherwise
                ' LoadNext replaces the media.
                If User.CheckAccess(77, "eject media in a Player Window") = False Then Return
                If PlayerData(WindowID, 6) = True Then
                    If Media1.GetPlayerStatus(0) <> SoundPlaying Then
                        LoadNext()
                    Else
                        Info.QueueMessage("The media can't be ejected while it is playing", 969)
                    End If
                End If
            ElseIf PI = 13 Then
                ' Repeat only releases its button when access is denied; nothing else is done
                ' here.
                If User.CheckAccess(103, "enable repeat in a Player Window") = False Then tbbRepeat.Pushed = False
            ElseIf PI = 15 Then
                ' Position 15 moves column 4 to the next output device. SetOutputDevice(True)
                ' applies it before the toolbar is redrawn.
                If User.CheckAccess(76, "change the output device in a Player Window") = False Then Return
                PlayerData(WindowID, 4) = MediaControl.GetNextOutputDevice(CInt(PlayerData(WindowID, 4)), -1)
                SetOutputDevice(True)
                UpdateToolBar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button's index in tb1.Buttons is what is passed on, so reordering or inserting buttons
    ''' changes what each one does. IndexOf gives -1 for a button not in the collection, and -1
    ''' matches no branch.
    ''' </summary>
    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        Dim PI As Int32

        PI = tb1.Buttons.IndexOf(e.Button)
        ClickButtonOnToolbar(PI)
    End Sub

    ''' <summary>
    ''' Sets a fixed tempo factor in column 0, the same column the toolbar cycle uses. The refresh
    ''' order is the same: sliders and toolbar first, then SetMediaFactors applies the value to the
    ''' media.
    ''' </summary>
    Private Sub ctmToolTempo2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolTempo2.Click
        ' change the tempo factor of a player
        If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return

        PlayerData(WindowID, 0) = 2
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolTempo4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolTempo4.Click
        ' change the tempo factor of a player
        If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return

        PlayerData(WindowID, 0) = 4
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolTempo8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolTempo8.Click
        ' change the tempo factor of a player
        If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return

        PlayerData(WindowID, 0) = 8
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolTempo16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolTempo16.Click
        ' change the tempo factor of a player
        If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return

        PlayerData(WindowID, 0) = 16
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolTempo32_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolTempo32.Click
        ' change the tempo factor of a player
        If User.CheckAccess(9, "change a Player's tempo or tempo factor") = False Then Return

        PlayerData(WindowID, 0) = 32
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    ''' <summary>
    ''' The pitch items do the same for column 1, with access code 10.
    ''' </summary>
    Private Sub ctmToolPitch2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolPitch2.Click
        ' change the pitch factor of a player
        If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return

        PlayerData(WindowID, 1) = 2
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolPitch4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolPitch4.Click
        ' change the pitch factor of a player
        If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return

        PlayerData(WindowID, 1) = 4
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolPitch8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolPitch8.Click
        ' change the pitch factor of a player
        If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return

        PlayerData(WindowID, 1) = 8
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolPitch16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolPitch16.Click
        ' change the pitch factor of a player
        If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return

        PlayerData(WindowID, 1) = 16
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolPitch32_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolPitch32.Click
        ' change the pitch factor of a player
        If User.CheckAccess(10, "change a Player's pitch or pitch factor") = False Then Return

        PlayerData(WindowID, 1) = 32
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    ''' <summary>
    ''' The rate items do the same for column 2, with access code 11.
    ''' </summary>
    Private Sub ctmToolRate2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolRate2.Click
        ' change the rate factor of a player
        If User.CheckAccess(11, "change a Player's rate or rate factor") = False Then Return

        PlayerData(WindowID, 2) = 2
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolRate4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolRate4.Click
        ' change the rate factor of a player
        If User.CheckAccess(11, "change a Player's rate or rate factor") = False Then Return

        PlayerData(WindowID, 2) = 4
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolRate8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolRate8.Click
        ' change the rate factor of a player
        If User.CheckAccess(11, "change a Player's rate or rate factor") = False Then Return

        PlayerData(WindowID, 2) = 8
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

    Private Sub ctmToolRate16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmToolRate16.Click
        ' change the rate factor of a player
        If User.CheckAccess(11, "change a Player's rate or rate factor") = False Then Return

        PlayerData(WindowID, 2) = 16
        UpdateSliders()
        UpdateToolBar()
        SetMediaFactors()
    End Sub

#End Region
#End Region
#End Region

End Class
