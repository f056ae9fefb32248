' Handles one sample player window's grid of sample buttons. It converts flat sample indices to
' bank columns and rows and back, and routes clicks, hotkeys and drag-and-drop into play, stop,
' select and load actions. It also maintains the list of sample banks. Per-window state lives in
' SamplePlayerData(WindowID, n): slot 6 is the displayed bank, 89 the click mode and 99 the
' selected column, while 15 to 44 and 100 to 119 hold key assignments. Setting(71) holds the bank
' count. Event handlers identify the firing control by its position in its control array, check
' user access, then call the shared helpers; changes to a bank finish with a redraw and usually a
' Command.SendToAll broadcast so other windows can follow.
Imports AudioDjStudio


Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

    'Dynamically created array of samples

    Private Function BankCol(ByVal SampleIndex As Integer) As Integer
        Dim BankRowTrack As Integer
        Dim BankColTrack As Integer
        ' Column is whatever remains of the flat index after removing whole rows of
        ' BankWidthUBound + 1 slots. For example, with BankWidthUBound 9 and index 23, the row is
        ' 2, so the column is 23 - 20 = 3.
        BankRowTrack = BankRow(SampleIndex)
        BankColTrack = BankRowTrack * (BankWidthUBound + 1)
        BankCol = SampleIndex - BankColTrack
    End Function
    Private Function BankRow(ByVal SampleIndex As Integer) As Integer
        ' Rows are counted against the maximum grid width (BankWidthUBound + 1), not the current
        ' bank's width, so indices stay fixed when a bank is resized; Int floors the quotient,
        ' e.g. 23 / 10 gives row 2.
        BankRow = Int(CInt(SampleIndex) / CInt(BankWidthUBound + 1))
    End Function
    Private Function ColRowToSampID(ByVal Column As Integer, ByVal Row As Integer) As Integer
        ' Inverse of BankCol and BankRow: column 3, row 2 with BankWidthUBound 9 gives 2 * 10 + 3
        ' = 23.
        ColRowToSampID = (Row * (BankWidthUBound + 1)) + Column
    End Function
    Private Function MediaIDOfPlayingSample(ByVal SampleID As Integer) As Integer
        Dim ObjectID As Integer
        ' Scans the playing slots and returns the first one whose slot data at 60 + slot is
        ' non-empty and whose PlayingID matches, so an idle slot with a stale PlayingID is never
        ' reported; -1 means nothing from this sample is playing.
        For ObjectID = 0 To PlayingID.GetUpperBound(0) Step 1
            If Len(SamplePlayerData(WindowID, ObjectID + 60)) > 0 And PlayingID(ObjectID) = SampleID Then
                MediaIDOfPlayingSample = ObjectID
                Exit Function
            End If
        Next
        'If no playing sample found with that Sample ID then...
        MediaIDOfPlayingSample = -1
    End Function
    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
        ' The current key is released before the dialog opens so the dialog does not count it as
        ' taken by this setting; the setting is then zeroed and LastIDKey records which setting
        ' slot the dialog was opened for.
        KeyControl.UnreserveKey(SamplePlayerData(WindowID, SettingID))
        KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "sampleplayer", WindowID, SamplePlayerData(WindowID, SettingID))
        SamplePlayerData(WindowID, SettingID) = 0
        UpdateToolBar()
        LastIDKey = SettingID
    End Sub
    Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)
        ' Zero or negative codes mean no key, and would otherwise match every unassigned setting,
        ' which holds 0.
        If AppKeyCode <= 0 Then
            Exit Sub
        End If
        Dim KeyCount As Integer
        ' The reservation count decides whether a key shared by several windows should act here.
        KeyCount = KeyControl.HowManyTimesIsKeyReserved(AppKeyCode)
        Dim SettingID As Integer
        For SettingID = 100 To 119 Step 1
            If SamplePlayerData(WindowID, SettingID) = AppKeyCode Then
                ' The key acts if it is reserved fewer than twice, or if option 94 is off, or if
                ' option 94 is on and Setting(30) names this window, so with 94 on a shared key
                ' drives only that one window. Settings 100 to 108 map to fixed toolbar button
                ' indices; 109 to 119 are scanned but trigger nothing, and the loop does not stop,
                ' so several settings sharing one key all fire.
                If ((KeyCount < 2) Or (SamplePlayerData(WindowID, 94) = 0)) Or ((SamplePlayerData(WindowID, 94) <> 0) And (Setting(30) = WindowID)) Then
                    Select Case SettingID
                        Case 100
                            ClickButtonOnToolbar(0)
                        Case 101
                            ClickButtonOnToolbar(2)
                        Case 102
                            ClickButtonOnToolbar(3)
                        Case 103
                            ClickButtonOnToolbar(4)
                        Case 104
                            ClickButtonOnToolbar(6)
                        Case 105
                            ClickButtonOnToolbar(7)
                        Case 106
                            ClickButtonOnToolbar(9)
                        Case 107
                            ClickButtonOnToolbar(10)
                        Case 108
                            ClickButtonOnToolbar(12)
                    End Select
                End If
            End If
        Next
        For SettingID = 15 To 44 Step 1
            If SamplePlayerData(WindowID, SettingID) = AppKeyCode Then
                If ((KeyCount < 2) Or (SamplePlayerData(WindowID, 94) = 0)) Or ((SamplePlayerData(WindowID, 94) <> 0) And (Setting(30) = WindowID)) Then
                    ' Settings 15 to 34 play rows 0 to 19; settings 35 to 44 select columns 0 to
                    ' 9, e.g. setting 37 selects column 2.
                    If SettingID >= 15 And SettingID <= 34 Then
                        Dim RowID As Integer
                        RowID = SettingID - 15
                        PlayRow(RowID)
                    Else
                        Dim ColID As Integer
                        ColID = SettingID - 35
                        ' A column beyond the current bank's width is ignored, and reselecting the
                        ' already selected column does nothing.
                        If ColID <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 Then
                            If SamplePlayerData(WindowID, 99) <> ColID Then
                                SamplePlayerData(WindowID, 99) = ColID
                                SetColumn()
                                ' Leaves the scan once the column changes so a second setting with
                                ' the same key cannot change it again.
                                Exit For
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub RemoveBank(ByVal BankID As Integer)
        ' With only one bank left it is reset to an empty default instead of being removed, so the
        ' count never drops to zero.
        If Setting(71) = 1 Then
            'There are no Banks
            SetDefaultBank()
            Exit Sub
        End If
        Dim BankIDTrack As Integer
        Dim ColTrack As Integer
        ' Shifts every bank after the one currently shown in this window down one place,
        ' overwriting it, together with its name, size and every file and name entry.
        For BankIDTrack = SamplePlayerData(WindowID, 6) To SampleBankName.GetUpperBound(0) - 1
            If (BankIDTrack + 1) <= SampleBankName.GetUpperBound(0) Then
                SampleBankName(BankIDTrack) = SampleBankName(BankIDTrack + 1)
                SampleBankWidth(BankIDTrack) = SampleBankWidth(BankIDTrack + 1)
                SampleBankHeight(BankIDTrack) = SampleBankHeight(BankIDTrack + 1)
                Dim MediaID As Integer
                For MediaID = 0 To SampleFile.GetUpperBound(2) Step 1
                    For ColTrack = 0 To SampleFile.GetUpperBound(1) Step 1
                        SampleFile(BankIDTrack, ColTrack, MediaID) = SampleFile(BankIDTrack + 1, ColTrack, MediaID)
                        SampleName(BankIDTrack, ColTrack, MediaID) = SampleName(BankIDTrack + 1, ColTrack, MediaID)
                    Next
                Next
            End If
        Next
        ' After the shift the old last bank sits duplicated at index count - 1; decrementing the
        ' count and clearing that index blanks the duplicate. Clamping then keeps the displayed
        ' bank in range if the last bank was removed.
        Setting(71) -= 1
        ClearBank(Setting(71))
        ValidateCurrentSampleID()
    End Sub
    Private Sub ValidateCurrentSampleID()
        ' Clamps the displayed bank index (slot 6) to the last existing bank; with 3 banks an
        ' index of 3 becomes 2.
        If SamplePlayerData(WindowID, 6) > Setting(71) - 1 Then
            SamplePlayerData(WindowID, 6) = Setting(71) - 1
        End If
    End Sub
    Private Sub SetDefaultBank()
        ' Clears slot 0 first, then names it and makes it the only and displayed bank.
        ClearBank(0)
        Setting(71) = 1
        SampleBankName(0) = "Sample Bank 1"
        SampleBankHeight(0) = SampleBankHeightDefault
        SampleBankWidth(0) = SampleBankWidthDefault
        SamplePlayerData(WindowID, 6) = 0
    End Sub
    Private Sub ClearBank(ByVal BankID As Integer)
        SampleBankName(BankID) = ""
        SampleBankWidth(BankID) = SampleBankWidthDefault
        SampleBankHeight(BankID) = SampleBankHeightDefault
        Dim RowID As Integer
        Dim ColID As Integer
        ' Blanks every file and name entry of the bank across both grid dimensions, not just the
        ' cells inside its current size.
        For RowID = 0 To SampleName.GetUpperBound(1) Step 1
            For ColID = 0 To SampleName.GetUpperBound(2) Step 1
                SampleFile(BankID, RowID, ColID) = ""
                SampleName(BankID, RowID, ColID) = ""
            Next
        Next
    End Sub
    Private Sub LoadSampleBank()
        ' Clamping runs first so every following refresh indexes an existing bank.
        ValidateCurrentSampleID()
        UpdateSampleIDs()
        UpdateColumnIDs()
        DrawSampleBank()
        UpdateSampleText()
        SetColumn()
        UpdateToolBar()
        UpdateStatusBar()
    End Sub
    Private Sub BankWidthClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If User.CheckAccess(AccessControlOption.SamplePlayerBankResize, "change the size of a Sample Bank") = False Then
            Exit Sub
        End If
        Dim Item As MenuItem = CType(sender, MenuItem)
        Dim i As Integer = ctmtb1Width.MenuItems.IndexOf(Item)
        ' Menu items are listed in size order starting at one, so item index 0 gives width 1 and
        ' index 4 gives width 5.
        SampleBankWidth(SamplePlayerData(WindowID, 6)) = i + 1
        LoadSampleBank()
        ' Other windows are told which bank changed size, and by which window, so any showing the
        ' same bank can refresh.
        Command.SendToAll("sampleplayer", "BANKSIZECHANGED", SamplePlayerData(WindowID, 6), WindowID)
    End Sub
    Private Sub BankHeightClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If User.CheckAccess(AccessControlOption.SamplePlayerBankResize, "change the size of a Sample Bank") = False Then
            Exit Sub
        End If
        Dim Item As MenuItem = CType(sender, MenuItem)
        Dim i As Integer = ctmtb1Height.MenuItems.IndexOf(Item)
        ' Same mapping as width: item index i sets height i + 1.
        SampleBankHeight(SamplePlayerData(WindowID, 6)) = i + 1
        LoadSampleBank()
        Command.SendToAll("sampleplayer", "BANKSIZECHANGED", SamplePlayerData(WindowID, 6), WindowID)
    End Sub
    Private Sub SampleBankNameClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
        If User.CheckAccess(AccessControlOption.SamplePlayerBankGoto, "change the currently displayed Sample Bank") = False Then
            Exit Sub
        End If
        Dim Item As MenuItem = CType(sender, MenuItem)
        Dim i As Integer = ctmtb1Bank.MenuItems.IndexOf(Item)
        ' Bank menu items are in bank order, so the item index is the bank index.
        SamplePlayerData(WindowID, 6) = i
        LoadSampleBank()
        UpdateSampleBankList()
    End Sub
    Private Sub ColumnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
        If User.CheckAccess(AccessControlOption.SamplePlayerColumnChangeSelected, "change the selected column in a Sample Player") = False Then
            Exit Sub
        End If
        Dim Item As CheckBox = CType(sender, CheckBox)
        ' The checkbox's position in the Col array is the column number stored as the selected
        ' column.
        SamplePlayerData(WindowID, 99) = Array.IndexOf(Col, Item)
        SetColumn()
    End Sub
    Private Sub ProgressClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
        Dim Item As Label = CType(sender, Label)
        Dim SampleIndex As Integer
        ' A progress label's index is a playing slot; PlayingID turns it into the sample it plays,
        ' so clicking a progress bar acts like clicking that sample.
        SampleIndex = Array.IndexOf(Progress, Item)
        SampleClickedControl(PlayingID(SampleIndex))
    End Sub
    Private Sub SampleClickedControl(ByVal SampleID)
        Dim Column As Integer
        ' SampleID arrives untyped, so it is converted to Integer at each use.
        Column = BankCol(CInt(SampleID))
        Dim Row As Integer
        Row = BankRow(CInt(SampleID))
        ' Slot 89 is the click mode: 0 toggles play and stop, 1 toggles selection without an
        ' access check, 2 combines play, stop and random play, and 3 toggles selection with an
        ' access check. Blank cells do nothing in modes 0 and 2.
        If SamplePlayerData(WindowID, 89) = 0 Then
            ' Toggle Play or Stop on click.
            If Len(SampleFile(SamplePlayerData(WindowID, 6), Column, Row)) > 0 Then
                If MediaIDOfPlayingSample(CInt(SampleID)) < 0 Then
                    ' No Samples playing from this ID. We should start playing one.
                    If User.CheckAccess(AccessControlOption.SamplePlayerPlay, "play Sample's") = False Then
                        Exit Sub
                    End If
                    PlaySample(SamplePlayerData(WindowID, 6), CInt(SampleID))
                Else
                    ' At least one Sample playing from this ID. Stop it/them.
                    If User.CheckAccess(AccessControlOption.SamplePlayerStop, "stop Sample's") = False Then
                        Exit Sub
                    End If
                    ' Ask each Sample data track object to stop if it's playing
                    ' if one is playing, StopSample will give it the stop command.
                    StopSample(CInt(SampleID))
                End If
            End If
        ElseIf SamplePlayerData(WindowID, 89) = 1 Then
            ' Toggle Select State on click.
            ToggleSampleSelectState(SamplePlayerData(WindowID, 6), CInt(SampleID))
            ' Setting of 2 means toggle functions of play and select
        ElseIf SamplePlayerData(WindowID, 89) = 2 Then
            If Len(SampleFile(SamplePlayerData(WindowID, 6), Column, Row)) > 0 Then
                ' A playing sample is always stopped first. Otherwise a click on a selected sample
                ' starts RandomPlay rather than playing the clicked one, and a click on an
                ' unselected sample plays it directly.
                If MediaIDOfPlayingSample(CInt(SampleID)) >= 0 Then
                    ' At least one Sample playing from this ID. Stop it/them.
                    If User.CheckAccess(AccessControlOption.SamplePlayerStop, "stop Sample's") = False Then
                        Exit Sub
                    End If
                    ' Ask each Sample data track object to stop if it's playing
                    ' if one is playing, StopSample will give it the stop command.
                    StopSample(CInt(SampleID))
                ElseIf IsSampleSelected(SamplePlayerData(WindowID, 6), CInt(SampleID)) = True Then
                    ' No Samples playing from this ID. We should start playing one.
                    If User.CheckAccess(AccessControlOption.SamplePlayerPlay, "play Sample's") = False Then
                        Exit Sub
                    End If
                    RandomPlay()
                Else
                    ' No Samples playing from this ID. We should start playing one.
                    If User.CheckAccess(AccessControlOption.SamplePlayerPlay, "play Sample's") = False Then
                        Exit Sub
                    End If
                    PlaySample(SamplePlayerData(WindowID, 6), CInt(SampleID))
                End If
            End If
            ' Setting of 3 means click to select mode.
        ElseIf SamplePlayerData(WindowID, 89) = 3 Then
            If User.CheckAccess(AccessControlOption.SamplePlayerSelect, "select or deselect Sample's in a Sample Player") = False Then
                Exit Sub
            End If
            ToggleSampleSelectState(SamplePlayerData(WindowID, 6), CInt(SampleID))
        End If
    End Sub
    Private Sub SampleIDClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
        If User.CheckAccess(AccessControlOption.SamplePlayerPlay, "play Sample's") = False Then
            Exit Sub
        End If
        Dim Item As Button = CType(sender, Button)
        Dim SampleIndex As Integer
        ' Row buttons are in row order, so the button's index is the row to play.
        SampleIndex = Array.IndexOf(SampleID, Item)
        PlayRow(SampleIndex)
    End Sub


    Private Sub VolumeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipped while the form loads, so setting the trackbars' initial values does not write
        ' back into the settings or change volumes.
        If FormLoading = True Then
            Exit Sub
        End If
        Dim Item As TrackBar = CType(sender, TrackBar)
        Dim i As Integer
        i = Array.IndexOf(tbVolume, Item)
        ' Each trackbar's value is stored at 65 + its index, e.g. tbVolume(2) goes to slot 67.
        SamplePlayerData(WindowID, i + 65) = tbVolume(i).Value

        SetVolumeLevels()
    End Sub
    Private Sub SampleClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each time a Sample is clicked on, find out which one by matching
        ' it's pointer with the pointer of the one clicked on.
        Me.Focus()
        Dim Item As Button = CType(sender, Button)
        ' The button's index in the Sample array is the flat sample index used by BankCol and
        ' BankRow.
        SampleClickedControl(Array.IndexOf(Sample, Item))
    End Sub
    '
    ' Drag and Drop Functions
    '
    Private Sub SampleDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only the String type of this variable is used, to fetch text-format drag data; its value
        ' is irrelevant.
        Dim Dummy As String = "dummy"

        ' If the object dragged is a file
        Dim Data As System.Array = e.Data.GetData(DataFormats.FileDrop)
        Dim ImportString As String
        If Not Data Is Nothing Then
            'loop through the list
            ImportString = "explorer|-1|"
            Dim ID As Integer
            For ID = 0 To Data.GetUpperBound(0) Step 1
                ImportString = ImportString & Data(ID) & "|"
            Next
        Else
            ' Object is an internal object - Sample Player, Playlist, or Internet
            ImportString = e.Data.GetData(Dummy.GetType())
        End If
        Dim Commands As String()
        Commands = Split(ImportString, "|")
        Dim WindowTypeID As String
        WindowTypeID = Commands(0)
        Dim WindowNumber As Integer
        ' Element 0 is the source type and element 1 the source window number; the paths start at
        ' element 2.
        WindowNumber = Val(Commands(1))
        Dim tb As Button
        tb = CType(sender, Button)
        Dim SamplePlayerX As Integer
        SamplePlayerX = Array.IndexOf(Sample, tb)
        ' Only acts when at least one path element exists. Element 1 is then overwritten with "0",
        ' which AddToSamplePlayer reads as the add mode, so drops always fill column by column
        ' starting at the button dropped on.
        If Commands.Length > 2 Then
            Commands(1) = "0"
            AddToSamplePlayer(Commands, SamplePlayerX)
        End If
    End Sub
    Private Sub SampleDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only text or file lists are accepted, as a copy; anything else shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.Text) Or e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            Me.Focus()
            Me.BringToFront()
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    '
    ' End Drag and Drop Functions
    '
    Private Sub AddToSamplePlayer(ByVal Commands As String(), ByVal StartID As Integer)
        'check access
        If User.CheckAccess(AccessControlOption.SamplePlayerAdd, "add Sample's to a Sample Bank") = False Then
            Exit Sub
        End If
        Dim AddMode As Integer
        AddMode = Val(Commands(1))
        Dim SearchID As Integer
        Dim SampleCount As Integer
        Dim MediaPointer As Integer
        ' Commands(0) and Commands(1) are header fields, so the media pointer starts at the first
        ' path.
        MediaPointer = 2
        SampleCount = 0
        Dim SampleFailCount As Integer
        SampleFailCount = 0

        Dim LoadResult As Boolean

        Dim FilesToTryCount As Integer
        Dim FailCount As Integer

        Dim SearchBegunYet As Boolean
        SearchBegunYet = False
        ' A negative StartID means filling starts at the first empty cell instead of waiting for a
        ' given cell.
        If StartID < 0 Then
            SearchBegunYet = True
        End If

        Proc.Show("Adding media to Sample Player " + CStr(WindowID + 1))
        FilesToTryCount = 0
        Dim X As Integer
        ' The total counts only non-empty entries that exist on disk; it feeds the progress bar
        ' and the final "n of m" message.
        For X = MediaPointer To Commands.GetUpperBound(0)
            If Len(Commands(X)) > 0 Then
                If System.IO.File.Exists(Commands(X)) = True Then
                    'File exists
                    FilesToTryCount = FilesToTryCount + 1
                End If
            End If
        Next

        If AddMode = 0 Then
            Dim Col As Integer
            Dim Row As Integer
            ' Mode 0 walks column by column, top to bottom. Cells before StartID in that order are
            ' passed over, so with BankWidthUBound 9 and StartID 23 filling begins at column 3,
            ' row 2, and rows 0 and 1 of column 3 stay untouched.
            For Col = 0 To SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1
                For Row = 0 To SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1
                    Proc.Progress("Adding media to Sample Player " + CStr(WindowID + 1), FilesToTryCount, SampleCount)
                    ' DoEvents lets the progress display repaint during a long load, but also lets
                    ' other events run mid-loop.
                    Application.DoEvents()
                    If SearchBegunYet = False And StartID >= 0 Then
                        'Determine if the current sampleID is that of the sample clicked on
                        'If so, begin loading Samples from that sampleID
                        Dim CurrentSampleID As Integer
                        CurrentSampleID = ColRowToSampID(Col, Row)
                        ' Continue if the current sampleID equals the start sampleID
                        If CurrentSampleID = StartID Then
                            SearchBegunYet = True
                        End If
                    End If
                    If (Len(SampleFile(SamplePlayerData(WindowID, 6), Col, Row))) < 1 And SearchBegunYet = True Then
                        ' A failed load also moves MediaPointer on, so the next empty slot tries
                        ' the next file.
                        LoadResult = LoadSample(Commands(MediaPointer), Col, Row)
                        If LoadResult = True Then
                            SampleCount = SampleCount + 1
                            'Increase variables by 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                'Exit all Samples have been fed in
                                Exit For
                            End If
                        Else
                            SampleFailCount = SampleFailCount + 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                Exit For
                            End If
                        End If
                    End If
                Next
                If MediaPointer > Commands.GetUpperBound(0) Then
                    Exit For
                End If
            Next
        ElseIf AddMode = 1 Then
            Dim Col As Integer
            Dim Row As Integer
            ' Mode 1 is the same fill as mode 0 but walks row by row, left to right.
            For Row = 0 To SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1
                For Col = 0 To SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1
                    Proc.Progress("Adding media to Sample Player " + CStr(WindowID + 1), FilesToTryCount, SampleCount)
                    Application.DoEvents()
                    If SearchBegunYet = False And StartID >= 0 Then
                        'Determine if the current sampleID is that of the sample clicked on
                        'If so, begin loading Samples from that sampleID
                        Dim CurrentSampleID As Integer
                        CurrentSampleID = ColRowToSampID(Col, Row)
                        ' Continue if the current sampleID equals the start sampleID
                        If CurrentSampleID = StartID Then
                            SearchBegunYet = True
                        End If
                    End If
                    If (Len(SampleFile(SamplePlayerData(WindowID, 6), Col, Row))) < 1 And SearchBegunYet = True Then
                        LoadResult = LoadSample(Commands(MediaPointer), Col, Row)
                        If LoadResult = True Then
                            SampleCount = SampleCount + 1
                            'Increase variables by 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                'Exit all Samples have been fed in
                                Exit For
                            End If
                        Else
                            SampleFailCount = SampleFailCount + 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                Exit For
                            End If
                        End If
                    End If
                Next
                If MediaPointer > Commands.GetUpperBound(0) Then
                    Exit For
                End If
            Next
        ElseIf AddMode = 2 Then
            'Add samples to selected
            Dim NewColPos, NewRowPos As Integer
            ' Mode 2 needs at least one selection, and at least one selected blank cell in the
            ' current bank; otherwise it reports why, hides the progress display and stops.
            If HowManySelectedSamples() < 1 Then
                Info.QueueMessage("There are no selected Samples. Select some blank Samples or change the Sample Add Mode", 1076)
                Proc.Hide("Adding media to Sample Player " + CStr(WindowID + 1))
                Exit Sub
            End If
            If HowManySelectedBlankSamples(SamplePlayerData(WindowID, 6)) < 1 Then
                Info.QueueMessage("There are no selected blank Samples. Select some blank Samples or change the Sample Add Mode", 1077)
                Proc.Hide("Adding media to Sample Player " + CStr(WindowID + 1))
                Exit Sub
            End If
            ' Selected cells are visited in flat index order. Filled selections are passed over,
            ' and only blank ones take the next path.
            For SearchID = 0 To Sample.GetUpperBound(0) Step 1
                If IsSampleSelected(SamplePlayerData(WindowID, 6), SearchID) = True Then
                    Proc.Progress("Adding media to Sample Player " + CStr(WindowID + 1), FilesToTryCount, SampleCount)
                    Application.DoEvents()
                    NewColPos = BankCol(SearchID)
                    NewRowPos = BankRow(SearchID)
                    If SearchBegunYet = False And StartID >= 0 Then
                        'Determine if the current sampleID is that of the sample clicked on
                        'If so, begin loading Samples from that sampleID
                        Dim CurrentSampleID As Integer
                        CurrentSampleID = ColRowToSampID(NewColPos, NewRowPos)
                        ' Continue if the current sampleID equals the start sampleID
                        If CurrentSampleID = StartID Then
                            SearchBegunYet = True
                        End If
                    End If
                    If (Len(SampleFile(SamplePlayerData(WindowID, 6), NewColPos, NewRowPos))) = 0 And SearchBegunYet = True Then
                        LoadResult = LoadSample(Commands(MediaPointer), NewColPos, NewRowPos)
                        If LoadResult = True Then
                            SampleCount = SampleCount + 1
                            'Increase variables by 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                'Exit all Samples have been fed in
                                Exit For
                            End If
                        Else
                            SampleFailCount = SampleFailCount + 1
                            MediaPointer = MediaPointer + 1
                            If MediaPointer > Commands.GetUpperBound(0) Then
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End If

        ' If one ore more Samples were loaded
        If SampleCount > 0 Then
            UpdateSampleText()
            Command.SendToAll("sampleplayer", "SAMPLELOADED", SamplePlayerData(WindowID, 6), WindowID)
        End If

        ' All done...
        Proc.Hide("Adding media to Sample Player " + CStr(WindowID + 1))
        ' Send back the number of Samples loaded
        FailCount = FilesToTryCount - SampleCount
        Info.QueueMessage(CStr(SampleCount) + " of " + CStr(FilesToTryCount) + Processor.Plural(" Sample", FilesToTryCount) + " added to Sample Player", 1078)
        ' The shortfall message differs by mode: too few selected blanks in mode 2, too little
        ' room otherwise.
        If SampleCount < FilesToTryCount Then
            If AddMode = 2 Then
                Info.QueueMessage("There are not enough selected blank Samples in Sample Player " + CStr(WindowID + 1) + " to add all of the selected Samples. " + CStr(FailCount) + Processor.Plural(" Sample", FailCount) + " not added", 1079)
            Else
                'send back the error message "nnn Samples failed to add"
                Info.QueueMessage("There is not enough room in Sample Player " + CStr(WindowID + 1) + " to add all of the selected Samples. " + CStr(FailCount) + Processor.Plural(" Sample", FailCount) + " not added", 1089)
            End If
        End If
    End Sub
    Private Function SamplesSelectAll(ByVal SampleBankID As Integer, ByVal SampleState As Boolean)
        Dim SearchID As Integer
        For SearchID = 0 To Sample.GetUpperBound(0) Step 1
            Dim Col As Integer
            Dim Row As Integer
            Col = BankCol(SearchID)
            Row = BankRow(SearchID)
            ' Bounds use the current bank's size, so flat indices whose column or row fall outside
            ' it are skipped; with BankWidthUBound 9 and width 4, index 6 (column 6) is not
            ' touched.
            If Col <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 And Row <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1 Then
                SetSampleSelectState(SampleBankID, SearchID, SampleState)
            End If
        Next
        UpdateSampleText()
        UpdateStatusBar()
    End Function
    Private Function SamplesSelectBlanks(ByVal SampleBankID As Integer, ByVal NonBlanks As Boolean)
        Dim SearchID As Integer
        For SearchID = 0 To Sample.GetUpperBound(0) Step 1
            Dim Col As Integer
            Dim Row As Integer
            Col = BankCol(SearchID)
            Row = BankRow(SearchID)
            If Col <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 And Row <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1 Then
                ' Every in-bounds cell has its selection set explicitly, so the previous selection
                ' is replaced: blanks are selected and filled cells deselected, or the reverse
                ' when NonBlanks is True.
                If NonBlanks = False Then
                    If (Len(SampleFile(SamplePlayerData(WindowID, 6), Col, Row))) = 0 Then
                        SetSampleSelectState(SampleBankID, SearchID, True)
                    Else
                        SetSampleSelectState(SampleBankID, SearchID, False)
                    End If
                Else
                    If (Len(SampleFile(SamplePlayerData(WindowID, 6), Col, Row))) > 0 Then
                        SetSampleSelectState(SampleBankID, SearchID, True)
                    Else
                        SetSampleSelectState(SampleBankID, SearchID, False)
                    End If
                End If
            End If
        Next
        UpdateSampleText()
        UpdateStatusBar()
    End Function
    Private Function HowManySelectedBlankSamples(ByVal SampleBankID As Integer) As Integer
        ' returns the number of selected blank Samples
        HowManySelectedBlankSamples = 0
        Dim SearchID As Integer
        ' Counts selected cells that are blank in the displayed bank; unlike the select helpers it
        ' does not limit the scan to the bank's current size.
        For SearchID = 0 To Sample.GetUpperBound(0) Step 1
            Dim Col As Integer
            Dim Row As Integer
            Col = BankCol(SearchID)
            Row = BankRow(SearchID)
            If IsSampleSelected(SampleBankID, SearchID) = True And Len(SampleFile(SamplePlayerData(WindowID, 6), Col, Row)) = 0 Then
                HowManySelectedBlankSamples = HowManySelectedBlankSamples + 1
            End If
        Next
    End Function
    Private Function HowManySelectedSamples() As Integer
        ' The count is the text length of slot 48 divided by seven, so 21 characters gives 3
        ' selections.
        HowManySelectedSamples = Len(SamplePlayerData(WindowID, 48)) / 7
    End Function
    Private Sub ToggleSampleSelectState(ByVal SampleBankID As Integer, ByVal SampleID As Integer)
        ' After flipping one cell, the cell text and status bar are refreshed so the highlight and
        ' selection count stay current.
        If IsSampleSelected(SampleBankID, SampleID) = False Then
            SetSampleSelectState(SampleBankID, SampleID, True)
        Else
            SetSampleSelectState(SampleBankID, SampleID, False)
        End If
        UpdateSampleText()
        UpdateStatusBar()
    End Sub

End Class
