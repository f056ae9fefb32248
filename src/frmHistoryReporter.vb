' Filters a pipe-delimited history text file (path in Setting(178)) into a list view of media
' files, by date, time of day, output type, media source, user and air status. Every criterion
' lives in the shared Setting store. SetUp copies the settings into the controls while FormLoading
' is raised, so the change handlers ignore those echoes. Each handler checks access, writes its
' setting, refreshes the status bar and calls RunReport when auto-update (Setting(191)) is
' non-zero. RunReport reads the file line by line, tests each line against the settings and adds
' matching files, whose display text is rebuilt by UpdateSpecificMediaColumn. Closing only hides
' the form, and each time it is shown again the user list and the controls are reloaded.
Option Explicit On 

Imports System.Windows.Forms
Imports System.IO

Public Class frmHistoryReporter
    Inherits System.Windows.Forms.Form

#Region " Vars "

  ''' <summary>
  ''' Raised while SetUp pushes settings into controls, so that the CheckedChanged, ValueChanged and
  ''' SelectedIndexChanged handlers return at once instead of writing settings back, rechecking
  ''' access or rerunning the report. SetUp lowers it as its last step.
  ''' </summary>
  Private FormLoading As Boolean = True
  ''' <summary>
  ''' Number of lines read by the last RunReport, zero before any run. The next run uses it as its
  ''' progress total, and the status bar shows it on the right of the result count.
  ''' </summary>
  Private HistoryLineCount As Integer = 0
  ''' <summary>
  ''' Set for the length of a RunReport call so that a second call, for example one reached through
  ''' Application.DoEvents, is turned away with a message instead of clearing the list mid-read.
  ''' </summary>
  Dim ReportRunning As Boolean = False
  ''' <summary>
  ''' Starts as Nothing, which is SortOrder.None, so the first column click sorts ascending. It is
  ''' one value for all columns, so clicking a different column keeps alternating rather than
  ''' starting over.
  ''' </summary>
  Dim SortOrderMem As SortOrder = Nothing

  ''' <summary>
  ''' Set by the MouseDown and Enter handlers to the topic of the control last clicked, and passed
  ''' to UserHelp.ShowHelp by the generic help menu item. It stays zero until one of those controls
  ''' is clicked.
  ''' </summary>
  Private HelpTopicID As Integer

#End Region

#Region " Methods "

    ''' <summary>
    ''' Rebuilds the user list with AdminUser first, followed by every entry returned by
    ''' User.GetUserList. SetUp can then select the stored user by value. When GetUserList returns
    ''' an empty list, AdminUser is the only item.
    ''' </summary>
    Private Sub PopulateUserCombo()
        Dim UserList As System.Collections.ArrayList
        Dim Count As Integer

        'Populate Users combo with list of users.
        cmbUsers.Items.Clear()
        cmbUsers.Items.Add(AdminUser)
        UserList = User.GetUserList(False)
        If UserList.Count > 0 Then
            For Count = 0 To UserList.Count - 1
                cmbUsers.Items.Add(UserList.Item(Count))
            Next
        End If
    End Sub

  ''' <summary>
  ''' Runs on every show. The combo is refilled before SetUp so that SetUp's assignment of the
  ''' stored user (Setting(189)) can find a matching item, and SetUp leaves FormLoading false again
  ''' at its end.
  ''' </summary>
  Private Sub BecomeVisible()
    ' Raised before the combo is cleared and refilled, so any SelectedIndexChanged this causes is
    ' ignored instead of being saved as the user setting.
    FormLoading = True
        PopulateUserCombo()
    tmrSecond.Enabled = True
    UpdateToolBar()
    UpdateStatusBar()
    SetUp()
  End Sub

    ''' <summary>
    ''' Adds the shared database columns once. Column 2 is relabelled because RunReport writes each
    ''' history line's timestamp text into it. FormLoading stays true until the first SetUp.
    ''' </summary>
    Private Sub frmHistoryReporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoading = True
        ListViewControl.AddDatabaseColumns(lvwList)
        lvwList.Columns(2).Text = "Entry date/time"
    End Sub

  ''' <summary>
  ''' Rebuilds the display text of every row after a path-format setting changes, with a progress
  ''' display because each row goes through Processor.PathFormat. An empty list is skipped and no
  ''' progress is shown.
  ''' </summary>
  Private Sub UpdateMediaColumn()
    Dim Count As Integer
    If lvwList.Items.Count > 0 Then
      Proc.Show("Updating Media column in results list")
      For Count = 0 To lvwList.Items.Count - 1
        Proc.Progress("Updating Media column in results list", lvwList.Items.Count - 1, Count)
        UpdateSpecificMediaColumn(Count)
      Next
      Proc.Hide("Updating Media column in results list")
    End If
  End Sub

  ''' <summary>
  ''' Only the item text (column 0) is rewritten. The full path in sub-item 1 is its source and is
  ''' never changed, so the display can be reformatted any number of times without losing the path.
  ''' The drive, folder-level and extension arguments come from the same settings the results
  ''' context menu toggles.
  ''' </summary>
  Private Sub UpdateSpecificMediaColumn(ByVal RowID As Integer)
    Dim MediaPath As String

    MediaPath = Processor.PathFormat(lvwList.Items(RowID).SubItems(1).Text, CBool(Setting(194)), CInt(Setting(192)), True, CBool(Setting(193)))
    lvwList.Items(RowID).Text = MediaPath
  End Sub

  ''' <summary>
  ''' Builds every panel from the stored settings, except the date and time texts, which come from
  ''' the pickers, and the user name, which comes from the combo's current selection.
  ''' </summary>
  Private Sub UpdateStatusBar()
        Dim AirType As String
    Dim DateRange As String = ""

    'Update Range panel.
    If Setting(180) <> 0 Then
                ' The date part always ends in ", " so the time part can be appended directly,
                ' giving for example "All dates, All times".
                DateRange = dtpDateFrom.Text & " to " & dtpDateTo.Text & ", "
    Else
      DateRange = "All dates, "
    End If
    If Setting(183) <> 0 Then
      DateRange &= dtpTimeFrom.Text & " to " & dtpTimeTo.Text
    Else
      DateRange &= "All times"
    End If
    sbpRange.Text = DateRange

    'Update Output type panel.
    If Setting(186) = 0 Then
      ' Values other than 0 and 1 show as Monitor, matching the way SetUp checks the radio
      ' buttons.
      sbpOutputType.Text = "Any"
    ElseIf Setting(186) = 1 Then
      sbpOutputType.Text = "Air"
    Else
      sbpOutputType.Text = "Monitor"
    End If

    'Update Media filter panel.
    If Setting(187) = 0 Then
      ' As with output type, any value other than 0 or 1 shows as Sample Player.
      sbpMediaSource.Text = "Any"
    ElseIf Setting(187) = 1 Then
      sbpMediaSource.Text = "Player"
    Else
      sbpMediaSource.Text = "Sample Player"
    End If

    'Update User Panel.
    If Setting(188) = 0 Then
      sbpUser.Text = "Any"
    Else
      ' Shows the combo's current item. CStr of Nothing gives an empty panel when no user is
      ' selected.
      sbpUser.Text = CStr(cmbUsers.SelectedItem)
    End If

    'Update Air type panel.
    If Setting(190) = 0 Then
      ' Any value other than 0 or 1 shows as Off Air.
      sbpAirType.Text = "Any"
    ElseIf Setting(190) = 1 Then
      sbpAirType.Text = "On Air"
    Else
      sbpAirType.Text = "Off Air"
    End If

    'Update Result count panel.
    If HistoryLineCount = 0 Then
      ' AirType only holds the right-hand text here. After a run that listed 12 of 340 lines the
      ' panel reads "12 / 340"; before any run with an empty list it reads "[ None ] / [ None ] ".
      AirType = "[ None ] "
    Else
      AirType = CStr(HistoryLineCount)
    End If
    If lvwList.Items.Count > 0 Then
      sbpResultCount.Text = lvwList.Items.Count & " / " & AirType
    Else
      sbpResultCount.Text = "[ None ] / " & AirType
    End If
  End Sub

      ''' <summary>
      ''' Runs on every resize. All criteria group boxes take gbOutputType's size, and the date and
      ''' time boxes split the tab's height between them. Example: a 600 by 500 form with a 22-pixel
      ''' status bar gives tabMain 576 by 384, group boxes 552 by 336, and date and time boxes each
      ''' CInt((384 - 56) / 2) = 164 high.
      ''' </summary>
      Private Sub PositionAndSizeObjects()
        Dim Height1 As Integer

        'Position and size tabctrl object.
        With tabMain
            .Width = Me.Width - 24
            .Height = Me.Height - 94 - sb1.Height
        End With

        'Position and size output type object.
        With gbOutputType
            .Width = tabMain.Width - 24
            .Height = tabMain.Height - 48
        End With

        'Position and size Media source object.
        With gbMediaSource
            .Width = gbOutputType.Width
            .Height = gbOutputType.Height
        End With

        'Position and size user object.
        With gbUser
            .Width = gbOutputType.Width
            .Height = gbOutputType.Height
        End With

        'Position and size Air type object.
        With gbAirType
            .Width = gbOutputType.Width
            .Height = gbOutputType.Height
        End With

        'Position and size results object.
        With gbResults
            .Width = gbOutputType.Width
            .Height = gbOutputType.Height
        End With

        'Set height variable
        Height1 = CInt((tabMain.Height - 56) / 2)

        'Position and size Date range object.
        With gbDateRange
            .Width = gbOutputType.Width
            .Height = Height1
        End With

        'Position and size Time range object.
        With gbTimeRange
            ' The time box starts 8 pixels below the date box, so the two equal halves plus the
            ' gap fit the tab height used to derive them.
            .Top = gbDateRange.Top + gbDateRange.Height + 8
            .Width = gbOutputType.Width
            .Height = gbDateRange.Height
        End With

        'Set radio button object width.
        With radOutputAny
            ' Every radio button and the user combo share one width, 24 pixels narrower than the
            ' group boxes, e.g. 528 for a 552-wide box.
            .Width = gbOutputType.Width - 24
            radOutputAir.Width = radOutputAny.Width
            radOutputMonitor.Width = radOutputAny.Width
            radMediaAny.Width = radOutputAny.Width
            radMediaPlayer.Width = radOutputAny.Width
            radMediaSamplePlayer.Width = radOutputAny.Width
            radUserAny.Width = radOutputAny.Width
            radUserSpecific.Width = radOutputAny.Width
            cmbUsers.Width = radOutputAny.Width
            radAirAny.Width = radOutputAny.Width
            radAirOn.Width = radOutputAny.Width
            radAirOff.Width = radOutputAny.Width
            radDateRangeAll.Width = radOutputAny.Width
            radDateRangeRange.Width = radOutputAny.Width
            radTimeRangeAll.Width = radOutputAny.Width
            radTimeRangeRange.Width = radOutputAny.Width
        End With

        'Position and size listview object.
        lvwList.Width = gbResults.Width - 16
        lvwList.Height = gbResults.Height - 64

        'Set checkbox widths.
        chkPopulateDBColumns.Width = CInt((gbResults.Width - 40) / 2)
        ' The two checkboxes split the results width less 40 between them, e.g. a 552-wide box
        ' gives each box 256. The second box sits 24 pixels to the right of the first.
        chkNoDuplicates.Width = chkPopulateDBColumns.Width
        chkNoDuplicates.Left = chkPopulateDBColumns.Left + chkPopulateDBColumns.Width + 24
    End Sub

    ''' <summary>
    ''' The auto-update button's pushed state follows Setting(191); any non-zero value pushes it.
    ''' </summary>
    Private Sub UpdateToolBar()
        'Selct auto update button if required.
        tbbAutoUpdate.Pushed = Val(Setting(191)) <> 0
    End Sub

    ''' <summary>
    ''' Copies each stored setting into its control. It also serves as the undo step in the
    ''' handlers: after an access refusal, rerunning it puts the controls back to the unchanged
    ''' settings. FormLoading stays raised for the whole body because each assignment below would
    ''' otherwise fire a handler that saves the value, checks access and may rerun the report.
    ''' </summary>
    Private Sub SetUp()
        'Set up controls.

        FormLoading = True

        'Set up Date range radiobuttons.
        If Setting(180) = 0 Then
            ' Pickers are disabled when the whole range is chosen, but they are still filled
            ' below, so switching back to a range shows the stored bounds.
            radDateRangeAll.Checked = True
            dtpDateFrom.Enabled = False
            dtpDateTo.Enabled = False
        Else
            radDateRangeRange.Checked = True
            dtpDateFrom.Enabled = True
            dtpDateTo.Enabled = True
        End If

        'Set up Date from/to controls.
        dtpDateFrom.Value = CDate(Setting(181))
        ' Setting(181) and Setting(182) must convert with CDate. The handlers store picker values
        ' there, so they normally hold DateTimes.
        dtpDateTo.Value = CDate(Setting(182))

        'Set up Time range controls.
        If Setting(183) = 0 Then
            radTimeRangeAll.Checked = True
            dtpTimeFrom.Enabled = False
            dtpTimeTo.Enabled = False
        Else
            radTimeRangeRange.Checked = True
            dtpTimeFrom.Enabled = True
            dtpTimeTo.Enabled = True
        End If

        'Set up Time from/to controls.
        dtpTimeFrom.Value = CDate(Setting(184))
        dtpTimeTo.Value = CDate(Setting(185))

        'Set up Which output type radiobuttons.
        If Setting(186) = 0 Then
            radOutputAny.Checked = True
        ElseIf Setting(186) = 1 Then
            radOutputAir.Checked = True
        Else
            radOutputMonitor.Checked = True
        End If

        'Set up Which media radiobuttons.
        If Setting(187) = 0 Then
            radMediaAny.Checked = True
        ElseIf Setting(187) = 1 Then
            radMediaPlayer.Checked = True
        Else
            radMediaSamplePlayer.Checked = True
        End If

        'Set up User radiobuttons.
        If Setting(188) = 0 Then
            radUserAny.Checked = True
            cmbUsers.Enabled = False
        Else
            radUserSpecific.Checked = True
            cmbUsers.Enabled = True
        End If
        ' Selects by value, so it relies on PopulateUserCombo having filled the list first. The
        ' setting is applied even while the combo is disabled.
        cmbUsers.SelectedItem = Setting(189)

        'Set up Which air radiobuttons.
        If Setting(190) = 0 Then
            radAirAny.Checked = True
        ElseIf Setting(190) = 1 Then
            radAirOn.Checked = True
        Else
            radAirOff.Checked = True
        End If

        'Set up Result file folder levels.
        ctmResultsLevels0.Checked = False
        ' All five items are cleared first so that exactly one ends up ticked. Values 0 to 3 tick
        ' their own item; any other value, including the -1 that the All item stores, ticks All.
        ctmResultsLevels1.Checked = False
        ctmResultsLevels2.Checked = False
        ctmResultsLevels3.Checked = False
        ctmResultsLevelsAll.Checked = False
        If Setting(192) = 0 Then
            ctmResultsLevels0.Checked = True
        ElseIf Setting(192) = 1 Then
            ctmResultsLevels1.Checked = True
        ElseIf Setting(192) = 2 Then
            ctmResultsLevels2.Checked = True
        ElseIf Setting(192) = 3 Then
            ctmResultsLevels3.Checked = True
        Else
            ctmResultsLevelsAll.Checked = True
        End If

        'Set up Show file extension checkbox.
        ctmResultsFileExt.Checked = Val(Setting(193)) <> 0

        'Set up Show drive letter checkbox.
        ctmResultsDrive.Checked = Val(Setting(194)) <> 0

        'Set up Populate database columns checkbox.
        chkPopulateDBColumns.Checked = Val(Setting(195)) <> 0

        'Set up No duplicates checkbox.
      chkNoDuplicates.Checked = Val(Setting(196)) <> 0

    ' Lowered only after every control holds its setting, so user changes made from here on reach
    ' the handlers.
    FormLoading = False
  End Sub

  ''' <summary>
  ''' VisibleChanged also fires when the form is hidden, so the reload runs only on show.
  ''' </summary>
  Private Sub frmHistoryReporter_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
    If Me.Visible = True Then BecomeVisible()
  End Sub

  Private Sub frmHistoryReporter_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
    PositionAndSizeObjects()
  End Sub

    ''' <summary>
    ''' Cancelling keeps this instance and its results alive. Hide then raises VisibleChanged with
    ''' Visible false, which the handler ignores.
    ''' </summary>
    Private Sub frmHistoryReporter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Don't actually close form but just hide it.
        e.Cancel = True
        Me.Hide()
    End Sub

#End Region

#Region " Control Methods "

  ''' <summary>
  ''' Every criteria handler follows this order. It returns while SetUp is running. On refusal,
  ''' SetUp reverts the control. Otherwise it stores the new mode, reruns SetUp to enable or disable
  ''' the dependent controls, refreshes the status bar, and reruns the report when auto-update is
  ''' on.
  ''' </summary>
  Private Sub radDateRangeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDateRangeAll.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(173, "change the date range in the History Reporter") Then
            ' The revert sets the controls back from the unchanged Setting(180). FormLoading stops
            ' that revert from re-entering this handler.
            SetUp()
            Exit Sub
        End If
        Setting(180) = 0
        ' Reruns SetUp to enable or disable the date pickers for the mode just stored.
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radDateRangeRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radDateRangeRange.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(173, "change the date range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(180) = 1
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  ''' <summary>
  ''' Only a value changes here, so SetUp is not rerun on success. The setting receives the picker's
  ''' full DateTime, but RunReport compares only its yyyyMMdd part.
  ''' </summary>
  Private Sub dtpDateFrom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpDateFrom.ValueChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(173, "change the date range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(181) = dtpDateFrom.Value
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  ''' <summary>
  ''' The upper bound is inclusive for the whole day, because RunReport compares dates only and
  ''' ignores the time of day.
  ''' </summary>
  Private Sub dtpDateTo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpDateTo.ValueChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(173, "change the date range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(182) = dtpDateTo.Value
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' Same pattern as the date range handlers, but for the time-of-day mode and the time pickers.
    ''' </summary>
    Private Sub radTimeRangeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTimeRangeAll.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(174, "change the time range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(183) = 0
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radTimeRangeRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radTimeRangeRange.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(174, "change the time range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(183) = 1
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  ''' <summary>
  ''' RunReport compares only the HHmmss part of this value, so the picker's date part has no effect
  ''' on the filter.
  ''' </summary>
  Private Sub dtpTimeFrom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpTimeFrom.ValueChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(174, "change the time range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(184) = dtpTimeFrom.Value
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  Private Sub dtpTimeTo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpTimeTo.ValueChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(174, "change the time range in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(185) = dtpTimeTo.Value
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' Resizes the result columns through ListViewControl.AutoSize while the form is showing.
    ''' BecomeVisible enables the timer.
    ''' </summary>
    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
    'Called every second. Updates objects' periodically.
    If Me.Visible = True Then ListViewControl.AutoSize(lvwList)
    End Sub

    ''' <summary>
    ''' Output-type handlers do not rerun SetUp on success, because no other control's enabled state
    ''' depends on this choice. The stored values 0, 1 and 2 are those SetUp and RunReport read
    ''' back.
    ''' </summary>
    Private Sub radOutputAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOutputAny.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(175, "change the output type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(186) = 0
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radOutputAir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOutputAir.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(175, "change the output type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(186) = 1
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  Private Sub radOutputMonitor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radOutputMonitor.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(175, "change the output type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(186) = 2
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' Media source uses 0 for any, 1 for Player and 2 for Sample Player, matching the tokens
    ''' RunReport searches for.
    ''' </summary>
    Private Sub radMediaAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMediaAny.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(176, "change the media source criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(187) = 0
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radMediaPlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMediaPlayer.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(176, "change the media source criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(187) = 1
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

  Private Sub radMediaSamplePlayer_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radMediaSamplePlayer.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(176, "change the media source criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(187) = 2
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' Stores the selected item itself as the user setting. RunReport, however, builds its match
    ''' token from the combo's live selection rather than from this setting.
    ''' </summary>
    Private Sub cmbUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUsers.SelectedIndexChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(177, "change the user criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(189) = cmbUsers.SelectedItem
    UpdateStatusBar()
    If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' SetUp is rerun so that the combo is disabled while any user is allowed.
    ''' </summary>
    Private Sub radUserAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radUserAny.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(177, "change the user criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(188) = 0
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' SetUp is rerun to enable the combo and reselect the stored user in it.
    ''' </summary>
    Private Sub radUserSpecific_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radUserSpecific.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(177, "change the user criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(188) = 1
        SetUp()
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' Air type uses 0 for any, 1 for on air and 2 for off air; RunReport turns these into the
    ''' "|OnAir|" or "|OffAir|" token.
    ''' </summary>
    Private Sub radAirAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAirAny.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(178, "change the air type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(190) = 0
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radAirOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAirOn.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(178, "change the air type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(190) = 1
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    Private Sub radAirOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAirOff.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(178, "change the air type criteria in the History Reporter") Then
            SetUp()
            Exit Sub
        End If
    Setting(190) = 2
    UpdateStatusBar()
        If Setting(191) <> 0 Then RunReport()
    End Sub

    ''' <summary>
    ''' True enables and False disables. RunReport passes False for the length of a read, so
    ''' criteria, results and toolbar can't change part way through.
    ''' </summary>
    Private Sub ControlLock(ByVal LockState As Boolean)
        chkPopulateDBColumns.Enabled = LockState
        chkNoDuplicates.Enabled = LockState
        tabMain.Enabled = LockState
        lvwList.Enabled = LockState
        tb1.Enabled = LockState
    End Sub

    ''' <summary>
    ''' Lines are read until the first empty line or the end of the file. The text before the first
    ''' pipe is taken as the line's timestamp, and the text after the last pipe as the media file
    ''' path. Filters are applied in a fixed order, and later ones are skipped once a line fails.
    ''' Matching paths are added with their timestamp, coloured by whether the file exists and, if
    ''' chosen, filled from the database.
    ''' </summary>
    Private Sub RunReport()
        ' A missing history file stops the run before the list is cleared, so earlier results stay
        ' on screen.
        If IO.File.Exists(CStr(Setting(178))) = False Then
            Info.QueueMessage("The history file does not exist so the report can't be created", 263)
            Exit Sub
        End If
        If ReportRunning Then
            Info.QueueMessage("The history report is already running", 128)
            Exit Sub
        End If
        ' Set before DoEvents below, so a button or handler that fires while events are pumped is
        ' refused instead of starting a second read.
        ReportRunning = True
        ControlLock(False)

        lvwList.Items.Clear()
        Proc.Show("Creating report results")
        ' Lets the cleared list and the progress display paint before the read, which otherwise
        ' holds the UI thread until it ends.
        Application.DoEvents()

        Dim Histfs As FileStream
        Dim Histsr As StreamReader
        Dim HistLine As String 'The whole line
        Dim MediaFile As String 'Just the file name.
        Dim Count As Integer = 0

    Try
      Histfs = New FileStream(CStr(Setting(178)), FileMode.Open, FileAccess.Read)
      Histsr = New StreamReader(Histfs)
      Do
        'Read history file into text variable line by line.
        HistLine = Histsr.ReadLine
        ' ReadLine returns Nothing at end of file, and Len of Nothing is 0. A blank line in the
        ' middle of the file also ends the read, so lines after it are not examined.
        If Len(HistLine) < 1 Then Exit Do
        Count += 1
        ' Progress is shown only when an earlier run gave a total, and only up to that total,
        ' since the file may have grown since then.
        If HistoryLineCount > 0 And Count <= HistoryLineCount Then
          Proc.Progress("Creating report results", HistoryLineCount, Count)
        End If
        ' A timestamp that CDate can't parse throws. The Catch below then ends the whole read,
        ' keeping any rows added so far.
        Dim LineStartsAt As Integer = InStr(HistLine, "|", CompareMethod.Binary)
        Dim LineStartsAsString As String
        Dim LineStartsAsDate As DateTime
        If LineStartsAt > 0 Then
          LineStartsAsString = Mid(HistLine, 1, LineStartsAt - 1)
          LineStartsAsDate = CDate(LineStartsAsString)
        End If
        ' Date and time become integers so that range checks are plain numeric comparisons. For
        ' example, a time of 14:05:09 formats as "140509" and gives 140509; the date part is
        ' handled the same way as yyyyMMdd.
        Dim LineStartsAsDateInteger As Integer = CInt(Val(Format(LineStartsAsDate, "yyyyMMdd")))
        Dim LineStartsAsTimeInteger As Integer = CInt(Val(Format(LineStartsAsDate, "HHmmss")))

        'Assume the line matches the criteria.
        Dim LineMatches As Boolean = True

        'Test the line to see if the date is within range.
        If LineMatches And Setting(180) > 0 Then
          Dim DateFromInt As Integer = CInt(Val(Format(dtpDateFrom.Value, "yyyyMMdd")))
          Dim DateToInt As Integer = CInt(Val(Format(dtpDateTo.Value, "yyyyMMdd")))
          ' Both bounds are inclusive and compared by day only.
          If (LineStartsAsDateInteger < DateFromInt) Or (LineStartsAsDateInteger > DateToInt) Then LineMatches = False
        End If

        'Test the line to see if the time is within range.
        If LineMatches And Setting(183) > 0 Then
          Dim TimeFromInt As Integer = CInt(Val(Format(dtpTimeFrom.Value, "HHmmss")))
          Dim TimeToInt As Integer = CInt(Val(Format(dtpTimeTo.Value, "HHmmss")))
          ' The time window applies on every day and is inclusive. From 090000 to 170000 keeps
          ' 140509 and drops 083000. A window whose start is later than its end, such as 220000 to
          ' 020000, matches no line at all, because every value is either below the start or above
          ' the end.
          If (LineStartsAsTimeInteger < TimeFromInt) Or (LineStartsAsTimeInteger > TimeToInt) Then LineMatches = False
        End If

        'Test the line to see if the output type is correct.
        If LineMatches And Setting(186) > 0 Then
          Dim Output As String
          If Setting(186) = 1 Then
            Output = "|Air|"
          Else
            Output = "|Monitor|"
          End If
          ' Each criterion is matched as a pipe-enclosed token anywhere in the line, so field
          ' order doesn't matter. The enclosing pipes keep "|Air|" from matching a line that
          ' contains only "|OnAir|".
          If InStr(HistLine, Output) = 0 Then LineMatches = False
        End If

        'Test the line to see if the media source is correct.
        If LineMatches And Setting(187) > 0 Then
          Dim MediaSource As String
          If Setting(187) = 1 Then
            MediaSource = "|Player|"
          Else
            MediaSource = "|Sample Player|"
          End If
          If InStr(HistLine, MediaSource) = 0 Then LineMatches = False
        End If

        'Test the line to see if the user is correct.
        If LineMatches And Setting(188) > 0 Then
          ' Uses the user currently selected in the combo, wrapped in pipes so that one name can't
          ' match inside a longer one.
          Dim UserName As String = "|" & cmbUsers.SelectedItem & "|"
          If InStr(HistLine, UserName) = 0 Then LineMatches = False
        End If

        'Test the line to see if the on air status is correct.
        If LineMatches And Setting(190) > 0 Then
          Dim OnOff As String
          If Setting(190) = 1 Then
            OnOff = "|OnAir|"
          Else
            OnOff = "|OffAir|"
          End If
          If InStr(HistLine, OnOff) = 0 Then LineMatches = False
        End If

        'Strip media file from history line.
        Dim HistLineLen As Integer = Len(HistLine)
        Dim PipeMark As Integer
        ' Scans backwards for the last pipe, and the media file is everything after it. For
        ' "x|y|abc" (length 7) the last pipe is at 5 and Mid gives "abc". With no pipe the loop
        ' leaves PipeMark at 0, so the whole line is taken.
        For PipeMark = HistLineLen To 1 Step -1
          If Mid(HistLine, PipeMark, 1) = "|" Then Exit For
        Next
        MediaFile = Mid(HistLine, PipeMark + 1, Len(HistLine) - PipeMark)

        'Reject duplicates if required.
        If LineMatches Then
          ' Checked only for lines that passed every filter, against the full paths already listed
          ' in column 1. As a result the first matching occurrence in file order is kept.
          If Setting(196) <> 0 Then
            If ListViewControl.IsItemAlreadyInList(lvwList, 1, MediaFile, False) Then
              LineMatches = False
            End If
          End If
        End If

        'Add the last line to the listview if it matches the criteria.
        If LineMatches Then

          'Add the file to the listview.
          ListViewControl.AddBlankRow(lvwList)
          ' The full path goes into sub-item 1, where the display text, drag data and playlist
          ' adds all read it. The raw timestamp text goes into column 2, which was relabelled at
          ' load.
          lvwList.Items(lvwList.Items.Count - 1).SubItems(1).Text = MediaFile
          lvwList.Items(lvwList.Items.Count - 1).SubItems(2).Text = LineStartsAsString
          UpdateSpecificMediaColumn(lvwList.Items.Count - 1)
          ' Rows whose file no longer exists are drawn in red, and the rest in the normal control
          ' text colour.
          If IO.File.Exists(MediaFile) Then
            ListViewControl.RowForeColour(lvwList, lvwList.Items.Count - 1, SystemColors.ControlText)
          Else
            ListViewControl.RowForeColour(lvwList, lvwList.Items.Count - 1, Color.Red)
          End If

          If Setting(195) <> 0 Then
            DataBase.PopulateListViewRow(lvwList, lvwList.Items.Count - 1)
            ' After the database fills the row, column 3's numeric text is passed through
            ' Processor.MSToTime, and Val makes text that isn't numeric count as 0.
            lvwList.Items(lvwList.Items.Count - 1).SubItems(3).Text = Processor.MSToTime(CInt(Val(lvwList.Items(lvwList.Items.Count - 1).SubItems(3).Text)), 1, True)
          End If

        End If

      Loop
            Histsr.Close()

    Catch Ex As Exception
      ' Any failure ends the read, whether the file can't be opened or a line can't be parsed.
      ' Closing the reader also closes its stream, so only one of the two is closed. Execution
      ' then continues after the Try, so the count, status bar and unlocking still happen.
      DebugControl.LogError("An error occurred while generating the history report", 1135)
      If Histsr IsNot Nothing Then
        Histsr.Close()
      ElseIf Histfs IsNot Nothing Then
        Histfs.Close()
      End If
    End Try

    ' Count includes lines that failed the filters, so it records the total lines read for the
    ' status bar and for the next run's progress.
    HistoryLineCount = Count
    UpdateStatusBar()
    Proc.Hide("Creating report results")
    ControlLock(True)
    ' Cleared only after the controls are unlocked and the progress display is hidden.
    ReportRunning = False
    End Sub

    ''' <summary>
    ''' Only button indexes 0 and 2 are handled; clicks on any other button do nothing.
    ''' </summary>
    Private Sub tb1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
    Dim ButtonIndex As Integer = tb1.Buttons.IndexOf(e.Button)
    If ButtonIndex = 0 Then 'Update button
      ' The tab switches to index 5 before the access check, so it changes even when the update is
      ' then refused.
      tabMain.SelectedIndex = 5
            If Not User.CheckAccess(169, "update a History report") Then Exit Sub
            RunReport()
        ElseIf ButtonIndex = 2 Then   'Auto update button
            If Not User.CheckAccess(170, "enable/disable 'auto update' on the History Reporter") Then
                ' On refusal, the pushed state is passed through Processor.ChangeBoolean and
                ' written back before Setting(191) is stored from it, so the stored value follows
                ' whatever state the button ends in.
                tbbAutoUpdate.Pushed = Processor.ChangeBoolean(tbbAutoUpdate.Pushed)
            End If
            Setting(191) = Val(tbbAutoUpdate.Pushed)
        End If

    End Sub

    ''' <summary>
    ''' Column clicks alternate the remembered direction, and ListViewControl.Sort performs the sort
    ''' using the clicked column from the event arguments.
    ''' </summary>
    Private Sub lvwList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwList.ColumnClick
        'Give the listview control the column number clicked.
        'The listview control with will take care of the sort.

        If SortOrderMem = SortOrder.Ascending Then
            SortOrderMem = SortOrder.Descending
        Else
            SortOrderMem = SortOrder.Ascending
        End If

        ListViewControl.Sort(lvwList, SortOrderMem, e)
    End Sub

    Private Sub lvwList_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvwList.ItemDrag
         If Not User.CheckAccess(179, "copy items from the History Reporter to another Window") Then
            SetUp()
            Exit Sub
        End If
    ' The drag payload starts with "historyreporter|-1|" and then adds each selected row's full
    ' path followed by a pipe. Two selected rows give "historyreporter|-1|a|b|". With nothing
    ' selected, only the prefix is dragged.
    Dim dragdata As String = "historyreporter|-1|"
    Dim Count As Integer
        For Count = 0 To lvwList.Items.Count - 1
            If lvwList.Items(Count).Selected = True Then
                dragdata = dragdata & lvwList.Items(Count).SubItems(1).Text & "|"
            End If
        Next
    DoDragDrop(dragdata, DragDropEffects.Copy Or DragDropEffects.Move)
    End Sub

  ''' <summary>
  ''' Stores the choice and reruns the report under auto-update. No status panel shows this option,
  ''' so the status bar is not refreshed.
  ''' </summary>
  Private Sub chkNoDuplicates_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkNoDuplicates.CheckedChanged
    If FormLoading = True Then Exit Sub
        If Not User.CheckAccess(172, "enable/disable 'Don't allow duplicate files in report' on the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(196) = Val(chkNoDuplicates.Checked)
        If Setting(191) <> 0 Then RunReport()
  End Sub

    ''' <summary>
    ''' Like the duplicates option, this affects only what the next RunReport adds. Rows already
    ''' listed are not refilled until a report runs.
    ''' </summary>
    Private Sub chkPopulateDBColumns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPopulateDBColumns.CheckedChanged
    If FormLoading = True Then Exit Sub

        If Not User.CheckAccess(171, "enable/disable 'Populate database columns' on the History Reporter") Then
            SetUp()
            Exit Sub
        End If
        Setting(195) = Val(chkPopulateDBColumns.Checked)
        If Setting(191) <> 0 Then RunReport()

  End Sub

    ''' <summary>
    ''' Refuses when the playlist isn't open, and the message shows the ID plus one, so ID 0 appears
    ''' as "Playlist 1". The selected rows' full paths are joined with a trailing "*" each, e.g.
    ''' "a*b*", and sent through Command.Send. Nothing is sent when no row is selected.
    ''' </summary>
    Private Sub AddSelectedToPlaylist(ByVal PlaylistID As Integer)
        If Not Window.IsPlaylistOpen(PlaylistID) Then
            Info.QueueMessage("Playlist " & PlaylistID + 1 & " is not open", 1071)
            Exit Sub
        End If

        If lvwList.SelectedItems.Count > 0 Then

            Dim Files As String = ""
            Dim Count As Integer
            For Count = 0 To lvwList.Items.Count - 1
                If lvwList.Items.Item(Count).Selected Then
                    Files &= lvwList.Items(Count).SubItems(1).Text & "*"
                End If
            Next

            Command.Send("playlist", "ADDTOPLAYLIST|0", Files, PlaylistID)
        End If
    End Sub

    Private Sub ctmResultsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsAdd.Click
         If Not User.CheckAccess(179, "copy items from the History Reporter to another Window") Then
            SetUp()
            Exit Sub
        End If
    ' A negative Setting(31) is treated as no active playlist; otherwise its value is the playlist
    ' ID used.
    If Setting(31) < 0 Then
            Info.QueueMessage("No Playlists are active to add items to", 1070)
        Else
            AddSelectedToPlaylist(CInt(Setting(31)))
        End If
    End Sub

    ''' <summary>
    ''' Each folder-level item stores its value, reformats every row's display text, and then reruns
    ''' SetUp so that only the matching menu item is ticked.
    ''' </summary>
    Private Sub ctmResultsLevels0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsLevels0.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    Setting(192) = 0
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsLevels1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsLevels1.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    Setting(192) = 1
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsLevels2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsLevels2.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    Setting(192) = 2
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsLevels3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsLevels3.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    Setting(192) = 3
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsLevelsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsLevelsAll.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    ' -1 stands for All here. SetUp ticks All for any value outside 0 to 3.
    Setting(192) = -1
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsFileExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsFileExt.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    ' Flips the extension setting through Processor.ChangeBooleanValue, then rebuilds the display
    ' text and the menu ticks as the level items do.
    Setting(193) = Processor.ChangeBooleanValue(CInt(Setting(193)))
    UpdateMediaColumn()
    SetUp()
  End Sub

    Private Sub ctmResultsDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsDrive.Click
    If Not User.CheckAccess(181, "change the file or folder structure view of the History Report") Then
            SetUp()
            Exit Sub
        End If
    ' Same flow for the drive-letter setting, which UpdateSpecificMediaColumn passes as the first
    ' flag to Processor.PathFormat.
    Setting(194) = Processor.ChangeBooleanValue(CInt(Setting(194)))
    UpdateMediaColumn()
    SetUp()
    End Sub

    ''' <summary>
    ''' The select-all, select-none, invert and find items all check the same access entry before
    ''' acting on the list.
    ''' </summary>
    Private Sub ctmResultsSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsSelectAll.Click
    If Not User.CheckAccess(180, "use the select functions on the History Report") Then
            SetUp()
            Exit Sub
        End If
    ListViewControl.SelectAll(lvwList)
    End Sub

    Private Sub ctmResultsSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsSelectNone.Click
    If Not User.CheckAccess(180, "use the select functions on the History Report") Then
            SetUp()
            Exit Sub
        End If
    ListViewControl.SelectNone(lvwList)
    End Sub

    Private Sub ctmResultsSelectInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsSelectInvert.Click
    If Not User.CheckAccess(180, "use the select functions on the History Report") Then
            SetUp()
            Exit Sub
        End If
    ListViewControl.SelectInvert(lvwList)
    End Sub

    Private Sub ctmResultsSelectFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsSelectFind.Click
         If Not User.CheckAccess(180, "use the select functions on the History Report") Then
            SetUp()
            Exit Sub
        End If
        ' The typed text is searched in the media column only. If Cancel is pressed, InputBox
        ' returns an empty string, which is still passed on to the search.
        Dim TextToFind As String = InputBox("Type in text to find then press Enter. This will search in the media column only.", "Find in History Results")
        ' The user is asked about clearing the selection only when something is already selected;
        ' otherwise found items are simply added to the selection.
        If lvwList.SelectedItems.Count > 0 Then
            Dim Res As MsgBoxResult = MsgBox("Unselect all items before finding text?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unselect all?")
            If Res = MsgBoxResult.Yes Then ListViewControl.SelectNone(lvwList)
        End If
        ListViewControl.SelectFind(lvwList, Processor.SplitSearchString(TextToFind))
    End Sub

    ''' <summary>
    ''' Opens the topic of the control last clicked, as recorded by the MouseDown handlers below.
    ''' </summary>
    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp(HelpTopicID)
    End Sub
    ''' <summary>
    ''' The other help items open fixed topics whatever control was clicked last.
    ''' </summary>
    Private Sub ctmResultsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmResultsHelp.Click
        UserHelp.ShowHelp(131)
    End Sub

    Private Sub ctmHistoryReporterHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmHistoryReporterHelp.Click
        UserHelp.ShowHelp(132)
    End Sub

    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(115)
    End Sub

    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(114)
    End Sub


#End Region

    ''' <summary>
    ''' These handlers record the help topic for the date and time controls. Group boxes, labels,
    ''' radio buttons and pickers in one area share the same topic, so the help item opens the same
    ''' page from anywhere in that area.
    ''' </summary>
    Private Sub gbDateRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDateRange.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub radDateRangeAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radDateRangeAll.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub radDateRangeRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radDateRangeRange.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub dtpDateFrom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpDateFrom.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub dtpDateTo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpDateTo.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub lblDateFrom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDateFrom.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub lblDateTo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDateTo.MouseDown
        HelpTopicID = 116
    End Sub

    ''' <summary>
    ''' Also set when focus enters the time group, not only on a mouse click.
    ''' </summary>
    Private Sub gbTimeRange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbTimeRange.Enter
        HelpTopicID = 116
    End Sub

    Private Sub gbTimeRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbTimeRange.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub radTimeRangeAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radTimeRangeAll.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub radTimeRangeRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radTimeRangeRange.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub lblTimeFrom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTimeFrom.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub lblTimeTo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTimeTo.MouseDown
        HelpTopicID = 116
    End Sub
    Private Sub dtpTimeFrom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpTimeFrom.MouseDown
        HelpTopicID = 116
    End Sub

    Private Sub dtpTimeTo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpTimeTo.MouseDown
        HelpTopicID = 116
    End Sub

    ''' <summary>
    ''' Media source controls share one topic.
    ''' </summary>
    Private Sub gbMediaSource_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbMediaSource.MouseDown
        HelpTopicID = 118
    End Sub

    Private Sub radMediaAny_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radMediaAny.MouseDown
        HelpTopicID = 118
    End Sub

    Private Sub radMediaPlayer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radMediaPlayer.MouseDown
        HelpTopicID = 118
    End Sub

    Private Sub radMediaSamplePlayer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radMediaSamplePlayer.MouseDown
        HelpTopicID = 118
    End Sub

    ''' <summary>
    ''' Output type controls share one topic.
    ''' </summary>
    Private Sub gbOutputType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbOutputType.MouseDown
        HelpTopicID = 119
    End Sub

    Private Sub radOutputAny_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radOutputAny.MouseDown
        HelpTopicID = 119
    End Sub

    Private Sub radOutputAir_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radOutputAir.MouseDown
        HelpTopicID = 119
    End Sub

    Private Sub radOutputMonitor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radOutputMonitor.MouseDown
        HelpTopicID = 119
    End Sub

    ''' <summary>
    ''' User controls, including the combo, share one topic.
    ''' </summary>
    Private Sub gbUser_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbUser.MouseDown
        HelpTopicID = 121
    End Sub

    Private Sub radUserAny_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radUserAny.MouseDown
        HelpTopicID = 121
    End Sub

    Private Sub radUserSpecific_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radUserSpecific.MouseDown
        HelpTopicID = 121
    End Sub

    Private Sub cmbUsers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbUsers.MouseDown
        HelpTopicID = 121
    End Sub

    ''' <summary>
    ''' Air type controls share one topic.
    ''' </summary>
    Private Sub gbAirType_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbAirType.MouseDown
        HelpTopicID = 122
    End Sub

    Private Sub radAirAny_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radAirAny.MouseDown
        HelpTopicID = 122
    End Sub

    Private Sub radAirOn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radAirOn.MouseDown
        HelpTopicID = 122
    End Sub

    Private Sub radAirOff_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles radAirOff.MouseDown
        HelpTopicID = 122
    End Sub

    ''' <summary>
    ''' The results group and each results checkbox have their own topics.
    ''' </summary>
    Private Sub gbResults_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbResults.MouseDown
        HelpTopicID = 131
    End Sub

    Private Sub chkPopulateDBColumns_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkPopulateDBColumns.MouseDown
        HelpTopicID = 124
    End Sub

    Private Sub chkNoDuplicates_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkNoDuplicates.MouseDown
        HelpTopicID = 123
    End Sub
End Class
