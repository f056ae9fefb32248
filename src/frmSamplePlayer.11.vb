' Handles the Sample Player window's context-menu commands: keyboard keys for column IDs, the
' progress-text, VU-meter, duration and font display settings, default-name options, renaming,
' loading, clearing, selecting and locating missing media. Most handlers first ask
' User.CheckAccess with a numbered permission and return when it is refused. Per-window settings
' live in SamplePlayerData(WindowID, slot), and slot 6 chooses which layer of SampleFile and
' SampleName the commands read and write. A clicked menu item is turned into a cell index by
' Processor.GetContextIndex, then into a column and row by BankCol and BankRow. After a change,
' handlers call SetUp and then whichever of UpdateSampleText, UpdateStatusBar,
' PositionAndSizeObjects or the colour routines the change affects.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmSamplePlayer
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Gives a column ID the next free keyboard key, but only when it has none yet. The key for
    ''' column ListIndex is kept at SamplePlayerData slot 35 + ListIndex, so column index 2 uses
    ''' slot 37. Val turns an empty or non-numeric entry into 0, so anything below 1 counts as
    ''' unassigned.
    ''' </summary>
    Private Sub ctmColumnSelectorsKeyboardAssignmentsAutoAssign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmColumnSelectorsKeyboardAssignmentsAutoAssign.Click
        'User wants the column id to be auto-assigned a keyboard key
        If User.CheckAccess(53, "change Column ID keyboard assignments") = False Then Exit Sub
        'Get the clicked context menu index
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Col)
        'Can we auto-assign this?
        If Val(SamplePlayerData(WindowID, 35 + ListIndex)) < 1 Then
            'yes
            Dim NextKey As Integer = KeyControl.GetNextAvailableKey(1)
            ' A result below 1 means no key was handed out, and the handler returns with no
            ' message and no change. Reserving the key after storing it keeps a later auto-assign
            ' from handing out the same key.
            If NextKey < 1 Then Exit Sub
            'Assign this key
            SamplePlayerData(WindowID, 35 + ListIndex) = NextKey
            'Reserve key
            KeyControl.ReserveKey(NextKey)
            'Update column IDs
            UpdateColumnIDs()
            'Redraw the Sample Bank
            DrawSampleBank()
        Else
            ' The message numbers the column from 1, so ListIndex 0 reads as Column ID 1.
            Info.QueueMessage("Column ID " & (ListIndex + 1) & " already has a keyboard assignment", 965)
        End If
    End Sub
	
    Private Sub ctmSampleProgressTextRTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleProgressTextRTime.Click
        ' The four progress-text handlers store 0 to 3 in slot 140 (RTime, ETime, RPercent,
        ' EPercent in that order) and rebuild the display with SetUp. Returning while FormLoading
        ' is True keeps a click raised during loading from changing the stored mode or running
        ' SetUp.
        If FormLoading = True Then Exit Sub
        If User.CheckAccess(195, "change the progress text mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 140) = 0
        SetUp()
    End Sub
	
    Private Sub ctmSampleProgressTextETime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleProgressTextETime.Click
        If FormLoading = True Then Exit Sub
        If User.CheckAccess(195, "change the progress text mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 140) = 1
        SetUp()
    End Sub
	
    Private Sub ctmSampleProgressTextRPercent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleProgressTextRPercent.Click
        If FormLoading = True Then Exit Sub
        If User.CheckAccess(195, "change the progress text mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 140) = 2
        SetUp()
    End Sub
	
    Private Sub ctmSampleProgressTextEPercent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleProgressTextEPercent.Click
        If FormLoading = True Then Exit Sub
        If User.CheckAccess(195, "change the progress text mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 140) = 3
        SetUp()
    End Sub
	
    ''' <summary>
    ''' Follows the same FormLoading and access pattern as the progress-text handlers. Slot 141 is
    ''' replaced by Processor.ChangeBooleanValue of its present value, and SetUp applies the result.
    ''' </summary>
    Private Sub ctmSamplesVUMeters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSamplesVUMeters.Click
        If FormLoading = True Then Exit Sub
        If User.CheckAccess(196, "show/hide the VU meters in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 141) = Processor.ChangeBooleanValue(SamplePlayerData(WindowID, 141))
        SetUp()
    End Sub
	
    ''' <summary>
    ''' Builds one pipe-separated string from every path held in SampleFile. It then tries to find a
    ''' new location for each missing file in the layer chosen by slot 6, counting how many were
    ''' missing and how many were found. Both phases report through the Proc dialog, and the result
    ''' goes out as one queued message.
    ''' </summary>
    Private Sub ctmSampleLocateMissingMedia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleLocateMissingMedia.Click
        If User.CheckAccess(69, "locate missing media in a Sample Player") = False Then Exit Sub
        Dim Total As Integer = 0
        Dim Located As Integer = 0
        Dim MediaLibrary As String
        'Show the progress dialog box
        Proc.Show("Preparing to locate missing media")
        'Get the files in the Media Library
        'Get the library of files to create links to
        For ColID As Integer = 0 To SampleFile.GetUpperBound(0)
            ' Progress is reported once per index of the first dimension, measured against its
            ' upper bound, not once per entry.
            Proc.Progress("Preparing to locate missing media", SampleFile.GetUpperBound(0), ColID)
            For Bn As Integer = 0 To SampleFile.GetUpperBound(1)
                For RowID As Integer = 0 To SampleFile.GetUpperBound(2)
                    If Len(SampleFile(ColID, Bn, RowID)) > 0 Then
                        ' Each non-empty path is added twice, formatted by Processor.PathFormat
                        ' with -1 and then with 0 as its third argument, and each form is followed
                        ' by a pipe. The list covers every entry in the array, not only those of
                        ' the layer picked by slot 6.
                        MediaLibrary = MediaLibrary & Processor.PathFormat(SampleFile(ColID, Bn, RowID), True, -1, False, False) & "|" & Processor.PathFormat(SampleFile(ColID, Bn, RowID), True, 0, False, False) & "|"
                    End If
                Next RowID
            Next Bn
        Next ColID
        'Strip any leading and trailing |'s
        MediaLibrary = FileDir.CleanLocationString(MediaLibrary)
        'Hide progress dialog box while its left justified text is updated
        Proc.Hide("Preparing to locate missing media")
        'Show it with the new text
        Proc.Show("Locating missing media")
        'For every open Sample (blank or not) check if the file exists
        For Bn As Integer = 0 To Sample.GetUpperBound(0)
            'Update progress
            Proc.Progress("Locating missing media", Sample.GetUpperBound(0), Bn)
            'Get x and y co-ord of Sample within Sample Bank
            Dim ColID As Integer = BankCol(Bn)
            ' Only cells inside SampleBankWidth and SampleBankHeight for the slot 6 layer are
            ' examined. Cells outside those bounds are skipped without being counted.
            Dim RowID As Integer = BankRow(Bn)
            'Check this is within bounds of Sample Bank
            If ColID <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1 And RowID <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1 Then
                'Stream source
                Dim S As String = SampleFile(SamplePlayerData(WindowID, 6), ColID, RowID)
                'Does it exist?
                If Len(S) > 0 Then
                    ' Only non-empty paths that no longer exist add to Total. FileDir.FindFile
                    ' searches the library string built above, with slot 49 passed as its third
                    ' argument, and an empty result leaves the entry unchanged.
                    If System.IO.File.Exists(S) = False Then
                        'No
                        Total += 1
                        'Try and locate it
                        Dim NewLocation As String = FileDir.FindFile(MediaLibrary, S, SamplePlayerData(WindowID, 49))
                        'Did we find it?
                        If Len(NewLocation) > 0 Then
                            'Yes - update .Sample holder
                            If Len(SampleFile(SamplePlayerData(WindowID, 6), ColID, RowID)) > 0 Then
                                ' The stored path is replaced in place, and UpdateSampleText runs
                                ' after each successful find, so captions refresh as each file is
                                ' located.
                                SampleFile(SamplePlayerData(WindowID, 6), ColID, RowID) = NewLocation
                                Located = Located + 1
                                'Update text
                                UpdateSampleText()
                            Else
                                Total = Total - 1
                            End If
                        End If
                    End If
                End If
            End If
        Next Bn
        'Display the result
        If Total > 0 Then
            ' The window is shown as WindowID plus one. For example, WindowID 0 with 2 of 3 files
            ' found reports 2 out of 3 located in Sample Player 1. When nothing was missing, Total
            ' stays 0 and the other message is queued.
            Info.QueueMessage(Located & " out of " & Total & Processor.Plural(" file", Total) & " located and updated in Sample Player " & (WindowID + 1), 964)
        Else
            Info.QueueMessage("No missing media in Sample Player " & (WindowID + 1), 963)
        End If
        'Hide dialog box
        Proc.Hide("Locating missing media")
    End Sub
	
    ''' <summary>
    ''' The four selection handlers make no access check and pass the slot 6 layer with a flag.
    ''' ctmSampleSelectBlanks passes False to SamplesSelectBlanks and ctmSampleSelectNonBlanks
    ''' passes True.
    ''' </summary>
    Private Sub ctmSampleSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSelectAll.Click
        SamplesSelectAll(SamplePlayerData(WindowID, 6), True)
    End Sub
	
    Private Sub ctmSampleSelectNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSelectNone.Click
        SamplesSelectAll(SamplePlayerData(WindowID, 6), False)
    End Sub
	
    Private Sub ctmSampleSelectBlanks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSelectBlanks.Click
        SamplesSelectBlanks(SamplePlayerData(WindowID, 6), False)
    End Sub
	
    Private Sub ctmSampleSelectNonBlanks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSelectNonBlanks.Click
        SamplesSelectBlanks(SamplePlayerData(WindowID, 6), True)
    End Sub
	
    ''' <summary>
    ''' Slot 88 holds the duration display mode: 0 for hidden, 1 for seconds and 2 for minutes and
    ''' seconds. After SetUp, both the sample captions and the status bar are redrawn so that each
    ''' picks up the new mode.
    ''' </summary>
    Private Sub ctmSampleSampleDurationsHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSampleDurationsHide.Click
        If User.CheckAccess(71, "change the Sample duration display mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 88) = 0
        SetUp()
        UpdateSampleText()
        UpdateStatusBar()
    End Sub
	
    Private Sub ctmSampleSampleDurationsSeconds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSampleDurationsSeconds.Click
        If User.CheckAccess(71, "change the Sample duration display mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 88) = 1
        SetUp()
        UpdateSampleText()
        UpdateStatusBar()
    End Sub
	
    Private Sub ctmSampleSampleDurationsMinutesAndSeconds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSampleDurationsMinutesAndSeconds.Click
        If User.CheckAccess(71, "change the Sample duration display mode in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 88) = 2
        SetUp()
        UpdateSampleText()
        UpdateStatusBar()
    End Sub
    ''' <summary>
    ''' Fills in the captions of the reset-to-default-name submenu before it opens, naming the
    ''' clicked cell, its row and its column, counted from 1. In "Sample " &amp; ColID + 1 the + is
    ''' evaluated before &amp;, so ColID 2 and RowID 0 give Sample 3, 1, Row 1 and Column 3.
    ''' </summary>
    Private Sub ctmSampleSetToDefaultName_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSetToDefaultName.Popup
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ordinates
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Set caption
        ctmSampleSetToDefaultNameSample.Text = ("Sample " & ColID + 1 & ", " & RowID + 1)
        ctmSampleSetToDefaultNameRow.Text = "Row " & RowID + 1
        ctmSampleSetToDefaultNameColumn.Text = "Column " & ColID + 1
    End Sub

    ''' <summary>
    ''' Resets one cell's name to the name Processor.PathFormat builds from its file path. It uses
    ''' the drive-letter (92), folder-level (90) and extension (91) slots with the same arguments
    ''' LoadSample uses, so a reset name matches the one given on load.
    ''' </summary>
    Private Sub ctmSampleSetToDefaultNameSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSetToDefaultNameSample.Click
        If User.CheckAccess(68, "rename Sample's in a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ords of Sample
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Update name
        SampleName(SamplePlayerData(WindowID, 6), ColID, RowID) = Processor.PathFormat(SampleFile(SamplePlayerData(WindowID, 6), ColID, RowID), SamplePlayerData(WindowID, 92), SamplePlayerData(WindowID, 90), True, SamplePlayerData(WindowID, 91))
        'Update text
        UpdateSampleText()
    End Sub

    ''' <summary>
    ''' Resets every cell in the clicked row. It walks all columns and rows up to BankWidthUBound
    ''' and BankHeightUBound and rewrites only the cells whose row index equals RowID.
    ''' </summary>
    Private Sub ctmSampleSetToDefaultNameRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSetToDefaultNameRow.Click
        If User.CheckAccess(68, "rename Sample's in a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ords of Sample
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        For Bn As Integer = 0 To BankWidthUBound
            For Bn2 As Integer = 0 To BankHeightUBound
                If RowID = Bn2 Then
                    'Update name
                    SampleName(SamplePlayerData(WindowID, 6), Bn, Bn2) = Processor.PathFormat(SampleFile(SamplePlayerData(WindowID, 6), Bn, Bn2), SamplePlayerData(WindowID, 92), SamplePlayerData(WindowID, 90), True, SamplePlayerData(WindowID, 91))
                End If
            Next Bn2
        Next Bn
        'Update text
        UpdateSampleText()
    End Sub

    ''' <summary>
    ''' Mirrors the row reset: every cell is visited, and only those whose column index equals ColID
    ''' get their default name back.
    ''' </summary>
    Private Sub ctmSampleSetToDefaultNameColumn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSetToDefaultNameColumn.Click
        If User.CheckAccess(68, "rename Sample's in a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ord of Sample
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        For Bn As Integer = 0 To BankWidthUBound
            For Bn2 As Integer = 0 To BankHeightUBound
                If ColID = Bn Then
                    'Update name
                    SampleName(SamplePlayerData(WindowID, 6), Bn, Bn2) = Processor.PathFormat(SampleFile(SamplePlayerData(WindowID, 6), Bn, Bn2), SamplePlayerData(WindowID, 92), SamplePlayerData(WindowID, 90), True, SamplePlayerData(WindowID, 91))
                End If
            Next Bn2
        Next Bn
        'Update text
        UpdateSampleText()
    End Sub

    ''' <summary>
    ''' Resets every cell of the slot 6 layer within BankWidthUBound and BankHeightUBound. Captions
    ''' refresh once after the loops, not once per cell.
    ''' </summary>
    Private Sub ctmSampleSetToDefaultNameAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleSetToDefaultNameAll.Click
        If User.CheckAccess(68, "rename Sample's in a Sample Player") = False Then Exit Sub
        For Bn As Integer = 0 To BankWidthUBound
            For Bn2 As Integer = 0 To BankHeightUBound
                'Update name
                SampleName(SamplePlayerData(WindowID, 6), Bn, Bn2) = Processor.PathFormat(SampleFile(SamplePlayerData(WindowID, 6), Bn, Bn2), SamplePlayerData(WindowID, 92), SamplePlayerData(WindowID, 90), True, SamplePlayerData(WindowID, 91))
            Next Bn2
        Next Bn
        'Update text
        UpdateSampleText()
    End Sub

    ''' <summary>
    ''' The folder-level handlers store 0 to 3 in slot 90, or -1 for All, and this value is later
    ''' passed to Processor.PathFormat as its third argument. These handlers only store the option
    ''' and call SetUp.
    ''' </summary>
    Private Sub ctmSampleDefaultNameFolderLevels0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFolderLevels0.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 90) = 0
        SetUp()
    End Sub

    Private Sub ctmSampleDefaultNameFolderLevels1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFolderLevels1.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 90) = 1
        SetUp()
    End Sub

    Private Sub ctmSampleDefaultNameFolderLevels2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFolderLevels2.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 90) = 2
        SetUp()
    End Sub

    Private Sub ctmSampleDefaultNameFolderLevels3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFolderLevels3.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 90) = 3
        SetUp()
    End Sub

    Private Sub ctmSampleDefaultNameFolderLevelsAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFolderLevelsAll.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        SamplePlayerData(WindowID, 90) = -1
        SetUp()
    End Sub

    ''' <summary>
    ''' Int(True) is -1, so slot 91 flips between -1 and 0. Any other stored value, such as 1, fails
    ''' the test and becomes -1.
    ''' </summary>
    Private Sub ctmSampleDefaultNameFileExtension_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameFileExtension.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        If SamplePlayerData(WindowID, 91) = Int(True) Then
            SamplePlayerData(WindowID, 91) = Int(False)
        Else
            SamplePlayerData(WindowID, 91) = Int(True)
        End If
        SetUp()
    End Sub

    Private Sub ctmSampleDefaultNameShowDriveLetter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleDefaultNameShowDriveLetter.Click
        If User.CheckAccess(72, "change the default Sample name options in a Sample Player") = False Then Exit Sub
        ' Makes the same flip as the extension option, for slot 92: -1 becomes 0 and anything else
        ' becomes -1.
        If SamplePlayerData(WindowID, 92) = Int(True) Then
            SamplePlayerData(WindowID, 92) = Int(False)
        Else
            SamplePlayerData(WindowID, 92) = Int(True)
        End If
        SetUp()
    End Sub
	
    ''' <summary>
    ''' Offers the cell's present name in an InputBox. Cancel and an emptied box both return an
    ''' empty string, so the length check leaves the old name in place.
    ''' </summary>
    Private Sub ctmSampleRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleRename.Click
        If User.CheckAccess(68, "rename Sample's in a Sample Player") = False Then Exit Sub
        Dim NeName As String
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ordinates
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Get new Sample name
        NeName = InputBox("Edit the Sample name then press Enter.", "Rename Sample", SampleName(SamplePlayerData(WindowID, 6), ColID, RowID), -1, -1)
        'Update caption
        If Len(NeName) >= 1 Then
            SampleName(SamplePlayerData(WindowID, 6), ColID, RowID) = NeName
            'Update text
            UpdateSampleText()
        End If
    End Sub
	
    ''' <summary>
    ''' Lets the user pick a file with ofd1, filtered by AcceptedFilesPattern, and loads it through
    ''' LoadSample into the clicked cell of the slot 6 layer.
    ''' </summary>
    Private Sub ctmSampleManualLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleManualLoad.Click
        If User.CheckAccess(70, "manually load Sample's into a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ords
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Setup and display the dialog box
        ofd1.Title = "Load media file into Sample Player " & ColID & " " & RowID
        ofd1.Filter = AcceptedFilesPattern
        ' A file is loaded only on DialogResult.OK; Cancel or closing the dialog queues the
        ' no-file message instead.
        Dim dr As DialogResult = (ofd1.ShowDialog())
        'Did we get a file?
        If dr = Windows.Forms.DialogResult.OK Then
            'Yes - load it into the Sample Bank
            Dim R As Boolean = LoadSample(ofd1.FileName, ColID, RowID)
            ' LoadSample returns False for an empty name, a missing file and a non-positive
            ' duration alike, and any of the three leads to the duration message. Only a success
            ' refreshes the captions and sends SAMPLELOADED, with the layer and WindowID, through
            ' Command.SendToAll.
            If R = True Then
                'Update caption
                UpdateSampleText()
                'Broadcast it to network
                Command.SendToAll("sampleplayer", "SAMPLELOADED", SamplePlayerData(WindowID, 6), WindowID)
            Else
                Info.QueueMessage("File duration was not valid. No Sample added to Sample Player", 960)
            End If
        Else
            'No - don't load it
            Info.QueueMessage("No media file loaded into Sample Player", 962)
        End If
    End Sub

    ''' <summary>
    ''' Stores FileName at ColID, RowID in the slot 6 layer and gives it a default name. This
    ''' happens only when the name is non-empty, the file exists and GetMediaDuration reports more
    ''' than 0 seconds. When either of the first two checks fails, the function ends without a
    ''' Return and yields False, the Boolean default. Nothing is written unless it returns True.
    ''' </summary>
    Private Function LoadSample(ByVal FileName As String, ByVal ColID As Integer, ByVal RowID As Integer) As Boolean
        If Len(FileName) > 0 Then
            If System.IO.File.Exists(FileName) = True Then
                'Get the duration of this file
                Dim DurSeconds As Double = GetMediaDuration(FileName)
                ' A duration of exactly 0 is rejected along with negatives, and in that case the
                ' cell is left untouched.
                If DurSeconds > 0 Then
                    'File is playable
                    'Save .Track information
                    SampleFile(SamplePlayerData(WindowID, 6), ColID, RowID) = FileName
                    'Set default name
                    SampleName(SamplePlayerData(WindowID, 6), ColID, RowID) = Processor.PathFormat(FileName, SamplePlayerData(WindowID, 92), SamplePlayerData(WindowID, 90), True, SamplePlayerData(WindowID, 91))
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function
	
    ''' <summary>
    ''' The size in slot 97 moves up by FontMove only while it is below FontMax, and the test comes
    ''' before the step. SetUp applies the font first, and PositionAndSizeObjects then re-lays the
    ''' controls for it.
    ''' </summary>
    Private Sub ctmSampleFontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleFontSizeIncrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        'Go through the font sizes one step at a time
        If SamplePlayerData(WindowID, 97) >= FontMax Then Exit Sub
        SamplePlayerData(WindowID, 97) += FontMove
        'Update the Sample Players TextDisplay
        SetUp()
        'Position and size objects for new font size
        PositionAndSizeObjects()
    End Sub
	
    ''' <summary>
    ''' Mirrors the increase handler: the step down is taken only while slot 97 is above FontMin.
    ''' </summary>
    Private Sub ctmSampleFontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleFontSizeDecrease.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        'Go through the font sizes one step at a time
        If SamplePlayerData(WindowID, 97) <= FontMin Then Exit Sub
        SamplePlayerData(WindowID, 97) -= FontMove
        'Update the Sample Players TextDisplay
        SetUp()
        'Position and size objects for new font size
        PositionAndSizeObjects()
    End Sub
	
    ''' <summary>
    ''' Copies the default from SamplePlayerDataDef(97) instead of stepping, then refreshes the same
    ''' way as the other font handlers.
    ''' </summary>
    Private Sub ctmSampleFontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleFontSizeDefault.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        'revert to the default font size
        SamplePlayerData(WindowID, 97) = SamplePlayerDataDef(97)
        'Update the Sample Players TextDisplay
        SetUp()
        'Position and size objects for new font size
        PositionAndSizeObjects()
    End Sub
	
    ''' <summary>
    ''' Bold in slot 98 is stored as 1 and 0, unlike the -1 and 0 of slots 91 and 92, and any value
    ''' other than 1 becomes 1. It is checked under the same permission number as font size.
    ''' </summary>
    Private Sub ctmSampleFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleFontBold.Click
        If User.CheckAccess(44, "change a Sample Player Window's font size") = False Then Exit Sub
        If SamplePlayerData(WindowID, 98) = Int(1) Then
            SamplePlayerData(WindowID, 98) = Int(0)
        Else
            SamplePlayerData(WindowID, 98) = Int(1)
        End If
        'Update the Sample Players TextDisplay
        SetUp()
        'Position and size objects for new font size
        PositionAndSizeObjects()
    End Sub

    ''' <summary>
    ''' Blanks one cell's file and name, but only when SampleControl.IsFilePlayingAsSample gives a
    ''' negative result for its file; a result of 0 or more blocks the clear with a message. Only
    ''' that cell is recoloured, through ColRowToSampID, and SAMPLECLEARED is broadcast with the
    ''' layer and WindowID.
    ''' </summary>
    Private Sub ctmSampleClearSample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleClearSample.Click
        If User.CheckAccess(65, "clear Sample's from a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ordinates of Sample Bank
        Dim ColId As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        If SampleControl.IsFilePlayingAsSample(SampleFile(SamplePlayerData(WindowID, 6), ColId, RowID)) >= 0 Then
            Info.QueueMessage("You can't clear this Sample until it has finished playing", 959)
            Exit Sub
        End If
        'Clear the Sample file name
        SampleFile(SamplePlayerData(WindowID, 6), ColId, RowID) = ""
        'Clear the Sample name
        SampleName(SamplePlayerData(WindowID, 6), ColId, RowID) = ""
        'Update the Sample Player caption
        UpdateSampleText()
        'Update the colour
        SetSampleColour(ColRowToSampID(ColId, RowID))
        'Broadcast it to network
        Command.SendToAll("sampleplayer", "SAMPLECLEARED", SamplePlayerData(WindowID, 6), WindowID)
    End Sub

    ''' <summary>
    ''' Blocks the whole clear while SampleControl.CheckForPlayingSamplesInRow reports a playing
    ''' sample in the row. The loops run over the column and row extents of SampleFile itself, not
    ''' BankWidthUBound, and blank the file and name of every cell whose row equals RowID. All
    ''' colours are then redone with SetAllSampleColours.
    ''' </summary>
    Private Sub ctmSampleClearRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleClearRow.Click
        If User.CheckAccess(65, "clear Sample's from a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ord of Sample
        Dim ColId As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Check if we can clear this row - are any Sample's in it playing?
        If SampleControl.CheckForPlayingSamplesInRow(SamplePlayerData(WindowID, 6), RowID) = True Then
            Info.QueueMessage("You can't clear this row of the Sample Bank until all Sample's in the row have finished playing", 957)
            Exit Sub
        End If
        For Bn As Integer = 0 To SampleFile.GetUpperBound(1)
            For Bn2 As Integer = 0 To SampleFile.GetUpperBound(2)
                If RowID = Bn2 Then
                    'Clear
                    SampleFile(SamplePlayerData(WindowID, 6), Bn, Bn2) = ""
                    SampleName(SamplePlayerData(WindowID, 6), Bn, Bn2) = ""
                End If
            Next Bn2
        Next Bn
        'Update the Sample Player caption
        UpdateSampleText()
        'Update the colour
        SetAllSampleColours()
    End Sub

    ''' <summary>
    ''' Clears a column the same way the row clear works, guarded by CheckForPlayingSamplesInColumn.
    ''' The loops blank every cell whose column index equals ColID across the full row extent of
    ''' SampleFile, then recolour all cells.
    ''' </summary>
    Private Sub ctmSampleClearColumn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSampleClearColumn.Click
        If User.CheckAccess(65, "clear Sample's from a Sample Player") = False Then Exit Sub
        Dim ListIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), Sample)
        'Get x and y co-ord of Sample
        Dim ColID As Integer = BankCol(ListIndex)
        Dim RowID As Integer = BankRow(ListIndex)
        'Check if we can clear this column - are any Sample's in it playing?
        If SampleControl.CheckForPlayingSamplesInColumn(SamplePlayerData(WindowID, 6), ColID) = True Then
            Info.QueueMessage("You can't clear this column of the Sample Bank until all Sample's in the column have finished playing", 954)
            Exit Sub
        End If
        'Clear all Sample's in this column
        For Cn As Integer = 0 To SampleFile.GetUpperBound(1)
            For Rn As Integer = 0 To SampleFile.GetUpperBound(2)
                If ColID = Cn Then
                    'Clear
                    SampleFile(SamplePlayerData(WindowID, 6), Cn, Rn) = ""
                    SampleName(SamplePlayerData(WindowID, 6), Cn, Rn) = ""
                End If
            Next Rn
        Next Cn
        'Update the Sample Player caption
        UpdateSampleText()
        'Update the colour
        SetAllSampleColours()
    End Sub
End Class
