' Edits one filter window's set of conditions: up to 20 rows in one or two columns, where each row
' has a use check and each cell has a field combo, a comparison combo and a value box. Every
' setting lives in this window's row of the shared FilterData table, chosen by WindowID. Load
' builds the controls and hooks their handlers. Each time the form is shown, BecomeVisible copies
' that row into the controls, and the change handlers write edits back to it.
' PositionAndSizeObjects and DrawFilter lay the controls out. tmrDisplay runs queued commands from
' FilterQueue and records the window's position and size, while tmrSecond moves focus off an idle
' value box. FormLoading and FilterLoading stop the handlers from writing back while the code
' itself fills the controls.
Option Explicit On 

Imports System.ComponentModel

''' <summary>
''' All state is kept in FilterData(WindowID, n), using these slots: 1 to 5 window state and bounds,
''' 6 row count, 7 column count, 8 filter file name, 9 active-assignment flag, 40+row use checks,
''' 60+i field names, 100+i criteria indexes, 140+i values, 180 to 193 toolbar and font options, 200
''' to 209 key assignments, and 210 to 219 button text modes.
''' </summary>
Public Class frmFilter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts True and stays True until the end of BecomeVisible. While it is set, every change
    ''' handler and PositionAndSizeObjects return at once, so filling the controls neither writes
    ''' into FilterData nor lays out half-built controls.
    ''' </summary>
    Private FormLoading As Boolean = True
    ''' <summary>
    ''' Set only for the length of LoadFilterFromFilterData, so the combo events raised while the
    ''' stored values are applied do not copy partial state back into FilterData.
    ''' </summary>
    Private FilterLoading As Boolean = False
    ''' <summary>
    ''' This form's position in the Filter array, set in Load. It picks the FilterData row, the
    ''' FilterQueue entry and the StopKeyDetection slot 14 + WindowID.
    ''' </summary>
    Private WindowID As Integer
    ''' <summary>
    ''' Counts tmrSecond ticks since the last edit of a value box, or since a value box last took
    ''' focus.
    ''' </summary>
    Private TimeSinceEdit As Integer = 0
    ''' <summary>
    ''' False while a value box is being edited; tmrSecond uses it so it moves focus away only once
    ''' per edit.
    ''' </summary>
    Private ToolbarGotFocus As Boolean = True

    ''' <summary>
    ''' There are 20 rows. Control index i from 0 to 19 is column 0, row i, and index 20 to 39 is
    ''' column 1, row i - 20, so both columns of a row share one use check.
    ''' </summary>
    Private chkUse(19) As System.Windows.Forms.CheckBox
    Private cmbField(39) As System.Windows.Forms.ComboBox
    Private cmbCriteria(39) As System.Windows.Forms.ComboBox
    Private txtValue(39) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Both toolbar drop-down menus are filled in Load. An item's position plus one is the row or
    ''' column count it selects.
    ''' </summary>
    Private ctmtb1RowCount As New ContextMenu()
    Private ctmtb1ColumnCount As New ContextMenu()
    ''' <summary>
    ''' Set by the MouseDown handlers on the settings tab and read by the Help item of the shared
    ''' help menu; it is 0 until one of them runs.
    ''' </summary>
    Private HelpTopicID As Integer
    ''' <summary>
    ''' The FilterData slot whose key is being reassigned. CallKeySelect sets it, and the RETURNKEY
    ''' command stores the chosen key there.
    ''' </summary>
    Private LastIDKey As Integer
    ''' <summary>
    ''' The last size the Resize handler accepted, restored when a resize is refused.
    ''' </summary>
    Private ResizeWidth As Integer
    Private ResizeHeight As Integer
#Region "Global variable updating: FilterData"
    ''' <summary>
    ''' Called on every tmrDisplay tick. The window state always goes to slot 1, but the bounds are
    ''' stored only in the normal state (0), so minimizing or maximizing keeps the last restored
    ''' bounds for BecomeVisible to reapply.
    ''' </summary>
    Private Sub UpdateGlobalVariables()
        If Not Visible Then Exit Sub

        FilterData(WindowID, 1) = Int(WindowState)
        If WindowState = 0 Then
            FilterData(WindowID, 3) = Top
            FilterData(WindowID, 2) = Left
            FilterData(WindowID, 4) = Width
            FilterData(WindowID, 5) = Height
        End If
    End Sub

#End Region
#Region "Loading and saving a filter"
    ''' <summary>
    ''' RowID is the index of the control whose context menu was used; 0 to 19 acts on column 0 and
    ''' anything higher on column 1. Only rows whose use check is ticked change. Setting
    ''' SelectedIndex raises SelectedIndexChanged, so CriteriaComboChanged stores each new index.
    ''' Example: RowID 25 loops over 20 to 39, and control 27 changes only if chkUse(7) is ticked.
    ''' </summary>
    Private Sub SetAllColCriteria(ByVal RowID As Integer, ByVal CriteriaID As Integer)
        If RowID <= 19 Then
            Dim iCount As Integer
            For iCount = 0 To 19
                If chkUse(iCount).Checked Then cmbCriteria(iCount).SelectedIndex = CriteriaID
            Next
        Else
            Dim iCount As Integer
            For iCount = 20 To 39
                If chkUse(RowFromFieldID(iCount)).Checked Then cmbCriteria(iCount).SelectedIndex = CriteriaID
            Next
        End If
    End Sub
    ''' <summary>
    ''' FilterControl.Load fills this window's FilterData row from the chosen file. It returns an
    ''' empty string on success and error text otherwise. The dialog opens on the file last used,
    ''' held in slot 8.
    ''' </summary>
    Private Sub LoadFilter()
        If Not User.CheckAccess(198, "load a Filter") Then Exit Sub

        'Settings
        ofd1.Filter = AcceptedFiltersPattern
        ofd1.FileName = FilterData(WindowID, 8)
        ofd1.DefaultExt = FilterFilesExt
        ofd1.Title = "Load Filter"

        Dim Result As Windows.Forms.DialogResult = ofd1.ShowDialog()
        If Result <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim FileName As String = ofd1.FileName
        Dim LoadResult As String = FilterControl.Load(WindowID, FileName)

        ' The controls are refreshed from the row only after a successful load. A failure clears
        ' slot 8, so the status bar shows "[ None ]".
        If LoadResult = "" Then
            'Set out the existing settings
            LoadFilterFromFilterData()
            FilterData(WindowID, 8) = FileName
            UpdateStatusBar()
            Info.QueueMessage("'" & Processor.PathFormat(FileName, False, 0, True, False) & "' Filter loaded successfully", 262)
        Else
            Info.QueueMessage("An error occurred while attempting to load Filter file '" & Processor.PathFormat(FileName, False, 0, True, True) & "'", 261)
            Info.QueueMessage("The error message was '" & LoadResult & "'", 1006)
            FilterData(WindowID, 8) = ""
            UpdateStatusBar()
        End If
    End Sub
    ''' <summary>
    ''' Writes this window's FilterData row through FilterControl.Save, with Proc.Show and Proc.Hide
    ''' bracketing the save under the same label. An empty result means success, and the saved path
    ''' becomes slot 8.
    ''' </summary>
    Private Sub SaveFilter()
        If Not User.CheckAccess(199, "save a Filter") Then Exit Sub

        'Settings
        sfd1.Filter = "Filter file|*.ldjpfilter;*.ldjpfilter"
        sfd1.Title = "Save Filter"
        sfd1.DefaultExt = FilterFilesExt
        sfd1.FileName = FilterData(WindowID, 8)

        Dim Result As Windows.Forms.DialogResult = sfd1.ShowDialog()
        If Result <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim FileName As String = sfd1.FileName()
        Proc.Show("Saving Filter")
        Dim SaveResult As String = _
         FilterControl.Save(WindowID, FileName)
        Proc.Hide("Saving Filter")

        If SaveResult = "" Then 'No error
            Info.QueueMessage("'" & Processor.PathFormat(FileName, False, 0, True, False) & "' Filter saved successfully", 268)
            FilterData(WindowID, 8) = FileName
            UpdateStatusBar()
        Else 'Error
            Info.QueueMessage("An error occurred while attempting to save Filter file '" & Processor.PathFormat(FileName, False, 0, True, True) & "'", 267)
            Info.QueueMessage("The error message was '" & SaveResult & "'", 1006)
            FilterData(WindowID, 8) = ""
            UpdateStatusBar()
        End If
    End Sub
    ''' <summary>
    ''' Copies the FilterData row into the controls, using the slot layout 40+row, 60+i, 100+i and
    ''' 140+i. FilterLoading stops the change handlers from echoing the values back while they are
    ''' set.
    ''' </summary>
    Private Sub LoadFilterFromFilterData()
        FilterLoading = True

        'Use
        Dim iLoop As Integer
        For iLoop = 0 To chkUse.GetUpperBound(0)
            ' Any value whose Val is zero, including an empty string, leaves the row unticked.
            chkUse(iLoop).Checked = (Val(FilterData(WindowID, iLoop + 40)) <> 0)
        Next
        'Fields
        For iLoop = 0 To cmbField.GetUpperBound(0)
            ' Fields are stored by name. When the stored name is not one of the combo's items, the
            ' combo ends with no selection and falls back to index 0, the "[ Not selected ]"
            ' entry, which keeps later code from reading index -1.
            cmbField(iLoop).SelectedItem = FilterData(WindowID, iLoop + 60)
            If cmbField(iLoop).SelectedIndex < 0 Then cmbField(iLoop).SelectedIndex = 0
        Next
        'Criteria
        For iLoop = 0 To cmbCriteria.GetUpperBound(0)
            ' Criteria are stored as the combo index (0 to 7, in the order Load adds the
            ' operators).
            cmbCriteria(iLoop).SelectedIndex = Val(FilterData(WindowID, iLoop + 100))
        Next
        'Values
        For iLoop = 0 To txtValue.GetUpperBound(0)
            txtValue(iLoop).Text = FilterData(WindowID, iLoop + 140)
        Next

        ' Enable states, toolbar, status bar and layout are rebuilt only after all 40 cells hold
        ' their values, because UpdateUseChecks and DrawFilter read the field selections and the
        ' value text.
        UpdateUseChecks()
        UpdateToolbar()
        UpdateStatusBar()
        PositionAndSizeObjects()

        FilterLoading = False
    End Sub
#End Region
#Region "Row and column count choosing"
    ''' <summary>
    ''' Maps a control index 0 to 39 to its row; for example, 27 gives row 7.
    ''' </summary>
    Private Function RowFromFieldID(ByVal FieldID As Integer) As Integer
        If FieldID <= 19 Then
            Return FieldID
        Else
            Return FieldID - 20
        End If
    End Function
    ''' <summary>
    ''' Maps a control index to its column: 0 to 19 give 0, and 20 to 39 give 1.
    ''' </summary>
    Private Function ColFromFieldID(ByVal FieldID As Integer) As Integer
        If FieldID <= 19 Then
            Return 0
        Else
            Return 1
        End If
    End Function
    ''' <summary>
    ''' The clicked item's position in the drop-down becomes the row count. For example, the third
    ''' item "Rows: 3" has index 2, so slot 6 becomes 3. Rows that are now hidden then lose their
    ''' use checks.
    ''' </summary>
    Private Sub RowCountClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not User.CheckAccess(201, "change the row count on a Filter") Then Exit Sub

        Dim ctm As Windows.Forms.MenuItem = CType(sender, Windows.Forms.MenuItem)
        Dim ContextMenuIndex As Integer = ctmtb1RowCount.MenuItems.IndexOf(ctm)
        Dim RowCountIndex As Integer = ContextMenuIndex + 1
        FilterData(WindowID, 6) = RowCountIndex

        'Reset row checks which are out of bounds
        DisableOutOfViewChecks()

        UpdateToolbar()
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Rows from the row count up to 19 are off screen. They are unticked and their slots in 40+row
    ''' are rewritten. For example, with 5 rows the test 4 &lt; 19 passes and rows 5 to 19 are
    ''' cleared; with 20 rows nothing happens. Setting Checked from code does not raise Click, so
    ''' UseCheckChanged is not involved.
    ''' </summary>
    Private Sub DisableOutOfViewChecks()
        If FilterData(WindowID, 6) - 1 < chkUse.GetUpperBound(0) Then
            For iCount As Integer = FilterData(WindowID, 6) To chkUse.GetUpperBound(0)
                chkUse(iCount).Checked = False
                FilterData(WindowID, iCount + 40) = Val(chkUse(iCount).Checked)
            Next
            UpdateUseChecks()
        End If
    End Sub
    ''' <summary>
    ''' The column count is 1 or 2, from the item position plus one. Use checks are per row, so
    ''' nothing is cleared here.
    ''' </summary>
    Private Sub ColumnCountClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not User.CheckAccess(202, "change the column count on a Filter") Then Exit Sub

        Dim ctm As Windows.Forms.MenuItem = CType(sender, Windows.Forms.MenuItem)
        Dim ContextMenuIndex As Integer = ctmtb1ColumnCount.MenuItems.IndexOf(ctm)
        Dim RowCountIndex As Integer = ContextMenuIndex + 1
        FilterData(WindowID, 7) = RowCountIndex

        UpdateToolbar()
        PositionAndSizeObjects()
    End Sub
#End Region
#Region "Changing stuff"
    ''' <summary>
    ''' Stores the field name rather than its index, which is what LoadFilterFromFilterData matches
    ''' on. When a real field (index above 0) is chosen and the operator is one of the first six (=
    ''' to &lt;=), the existing value is reformatted by Processor.ValidateField for that field; "!"
    ''' and "&lt;&gt;!" (indexes 6 and 7) leave the text as typed.
    ''' </summary>
    Private Sub FieldComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormLoading Or FilterLoading Then Exit Sub

        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim iID As Integer = Array.IndexOf(cmbField, cmb)
        FilterData(WindowID, iID + 60) = cmb.SelectedItem
        Dim FieldText As String = CType(cmb.SelectedItem, String)
        UpdateUseChecks()
        If cmb.SelectedIndex > 0 And cmbCriteria(iID).SelectedIndex < 6 Then
            txtValue(iID).Text = Processor.ValidateField(FieldText, txtValue(iID).Text)
        End If
    End Sub
    ''' <summary>
    ''' Stores the operator index at 100+i. A change to one of the six comparison operators
    ''' revalidates the value against the cell's field, in the same way FieldComboChanged does.
    ''' </summary>
    Private Sub CriteriaComboChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormLoading Or FilterLoading Then Exit Sub

        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim iID As Integer = Array.IndexOf(cmbCriteria, cmb)
        FilterData(WindowID, iID + 100) = cmb.SelectedIndex
        If cmb.SelectedIndex < 6 Then
            txtValue(iID).Text = Processor.ValidateField(CType(cmbField(iID).SelectedItem, String), txtValue(iID).Text)
        End If
    End Sub
    ''' <summary>
    ''' Hooked to Click rather than CheckedChanged, so only user clicks arrive here; code that sets
    ''' Checked writes slot 40+row itself.
    ''' </summary>
    Private Sub UseCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormLoading Or FilterLoading Then Exit Sub

        Dim chk As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Dim iID As Integer = Array.IndexOf(chkUse, chk)
        UpdateUseChecks()
        FilterData(WindowID, iID + 40) = Val(chk.Checked)
    End Sub
    ''' <summary>
    ''' The layout is redone on every keystroke, because in auto-size mode the width of the value
    ''' boxes follows their widest text. The caret is then moved to 0 and back, leaving it at the
    ''' typing position. The text itself is not stored here.
    ''' </summary>
    Private Sub ValueTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormLoading Or FilterLoading Then Exit Sub

        PositionAndSizeObjects()
        Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim iID As Integer = Array.IndexOf(txtValue, txt)
        Dim iPosition As Integer = txt.SelectionStart
        txt.SelectionStart = 0
        txt.SelectionStart = iPosition

        TimeSinceEdit = 0
        ToolbarGotFocus = False
    End Sub
    ''' <summary>
    ''' Raised by Leave. The value is revalidated for operators 0 to 5 before it is stored, then key
    ''' detection for this window is released and the idle timer stops waiting.
    ''' </summary>
    Private Sub ValueTextLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormLoading Or FilterLoading Then Exit Sub

        Dim txt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim iID As Integer = Array.IndexOf(txtValue, txt)
        Dim FieldText As String = cmbField(iID).SelectedItem
        If cmbCriteria(iID).SelectedIndex < 6 Then txt.Text = Processor.ValidateField(FieldText, txt.Text)
        ' Typed values reach FilterData only here, after validation, not on each keystroke.
        FilterData(WindowID, iID + 140) = txt.Text
        StopKeyDetection(14 + WindowID) = False
        ToolbarGotFocus = True
    End Sub
    ''' <summary>
    ''' StopKeyDetection(14 + WindowID) stays True only while a value box has focus;
    ''' ValueTextLostFocus clears it.
    ''' </summary>
    Private Sub ValueTextGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        StopKeyDetection(14 + WindowID) = True
        TimeSinceEdit = 0
        ToolbarGotFocus = False
    End Sub
    ''' <summary>
    ''' The mode in slot ModeSettingID decides the caption: 0 clears it, 1 keeps the caption the
    ''' caller set, 2 shows only the key description, and any other value appends it. For example,
    ''' with caption "Load", description "K" and mode 3, the result is "Load (K)". The tooltip
    ''' always gets the description appended when it is not empty, so callers must reset both Text
    ''' and ToolTipText before each call.
    ''' </summary>
    Private Sub SetButtonText(ByVal Tbb As ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)
        Dim ButtonMode As Integer = FilterData(WindowID, ModeSettingID)
        Dim ButtonKey As Integer = FilterData(WindowID, KeySettingID)
        Dim ButtonText As String = KeyControl.GetEnglishDescription(ButtonKey)

        If ButtonMode = 0 Then
            Tbb.Text = Nothing
        ElseIf ButtonMode = 1 Then
            'Keep the button's own text
        ElseIf ButtonMode = 2 Then
            Tbb.Text = ButtonText
        Else
            If Len(Tbb.Text) > 0 Then Tbb.Text = Tbb.Text & " (" & ButtonText & ")" Else Tbb.Text = ButtonText
        End If
        If Len(ButtonText) > 0 Then Tbb.ToolTipText = Tbb.ToolTipText & " (" & ButtonText & ")"

    End Sub
    ''' <summary>
    ''' The toolbar is hidden while it is rebuilt and stays hidden when slot 180 is 0. The
    ''' visibility and height are captured first and compared at the end, because DrawFilter places
    ''' the rows below tb1.Height, so a layout is needed only when either one changed.
    ''' </summary>
    Private Sub UpdateToolbar()
        Dim Visible As Boolean = tb1.Visible
        Dim Height As Integer = tb1.Height

        tb1.Visible = False
        If FilterData(WindowID, 180) <> 0 Then
            ' Slot 187 also switches button clicks into text-mode cycling in ClickButtonOnToolbar,
            ' and the Normal appearance marks that mode.
            If FilterData(WindowID, 187) = 0 Then tb1.Appearance = ToolBarAppearance.Flat Else tb1.Appearance = ToolBarAppearance.Normal
            ctmtb1EditButtonTextMode.Checked = (Val(FilterData(WindowID, 187)) <> 0)
            tb1.Wrappable = (Val(FilterData(WindowID, 186)) <> 0)
            ctmtb1Wrappable.Checked = tb1.Wrappable

            ' Captions and tooltips are reset on every call, because SetButtonText appends to both
            ' of them. Each button pairs a text-mode slot (210 to 213) with a key slot (200 to
            ' 203).
            tbbLoad.ToolTipText = "Load Filter"
            tbbSave.ToolTipText = "Save Filter"
            tbbRowCount.ToolTipText = "Number of rows"
            tbbColumnCount.ToolTipText = "Number of columns"
            tbbLoad.Text = "Load"
            SetButtonText(tbbLoad, 210, 200)
            tbbSave.Text = "Save"
            SetButtonText(tbbSave, 211, 201)
            tbbRowCount.Text = "Rows: " & FilterData(WindowID, 6)
            SetButtonText(tbbRowCount, 212, 202)
            tbbColumnCount.Text = "Cols: " & FilterData(WindowID, 7)
            SetButtonText(tbbColumnCount, 213, 203)

            ' Slots 190 to 193 drive both the button visibility and the ticks on the matching menu
            ' items.
            tbbLoad.Visible = (Val(FilterData(WindowID, 190)) <> 0)
            tbbSave.Visible = (Val(FilterData(WindowID, 191)) <> 0)
            tbbRowCount.Visible = (Val(FilterData(WindowID, 192)) <> 0)
            tbbColumnCount.Visible = (Val(FilterData(WindowID, 193)) <> 0)
            ctmtb1ButtonsLoad.Checked = (Val(FilterData(WindowID, 190)) <> 0)
            ctmtb1ButtonsSave.Checked = (Val(FilterData(WindowID, 191)) <> 0)
            ctmtb1ButtonsRows.Checked = (Val(FilterData(WindowID, 192)) <> 0)
            ctmtb1ButtonsColumns.Checked = (Val(FilterData(WindowID, 193)) <> 0)

            tb1.Visible = True
        End If

        If Visible <> tb1.Visible Or Height <> tb1.Height Then PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Shows the formatted name of the file in slot 8, or "[ None ]" when that slot is empty.
    ''' </summary>
    Private Sub UpdateStatusBar()
        If Len(FilterData(WindowID, 8)) > 0 Then
            sbpFilterName.Text = Processor.PathFormat(FilterData(WindowID, 8), False, 0, True, False)
        Else
            sbpFilterName.Text = "[ None ]"
        End If
    End Sub
    ''' <summary>
    ''' A field combo is enabled with its row's use check. Its criteria combo and value box are
    ''' enabled only when the field combo is enabled and a real field (index above 0) is chosen.
    ''' Both columns of a row follow the same check.
    ''' </summary>
    Private Sub UpdateUseChecks()
        For iCount As Integer = 0 To cmbField.GetUpperBound(0)
            cmbField(iCount).Enabled = chkUse(RowFromFieldID(iCount)).Checked
            If cmbField(iCount).Enabled And cmbField(iCount).SelectedIndex > 0 Then
                cmbCriteria(iCount).Enabled = True
                txtValue(iCount).Enabled = True
            Else
                cmbCriteria(iCount).Enabled = False
                txtValue(iCount).Enabled = False
            End If
        Next
    End Sub
#End Region
#Region "Positioning and sizing of objects"
    ''' <summary>
    ''' Does nothing while FormLoading is set. On the filter tab in auto-size mode (slot 181),
    ''' DrawFilter sizes the controls to their content, then the tab grows to fit them and the form
    ''' is the tab plus 24 wide and 48 high. Otherwise the tab fills the form and DrawFilter runs
    ''' again, so the row heights use the new tab size. Setting the form's Width or Height raises
    ''' Resize, which calls this method again.
    ''' </summary>
    Private Sub PositionAndSizeObjects()
        If FormLoading Then Exit Sub

        If tab1.SelectedIndex = 0 Then
            'Autosize Window when filter contents changes
            DrawFilter()

            If FilterData(WindowID, 181) <> 0 Then
                ' rows - 1 is the last visible row, and (cols - 1) * 20 is row 0 of the last
                ' column. For example, with 5 rows and 2 columns the height is the bottom of
                ' cmbField(4) plus 56, and the width is the right edge of txtValue(20) plus 8. All
                ' value boxes in a column share one width, so row 0 stands for the whole column.
                tab1.Height = cmbField(FilterData(WindowID, 6) - 1).Top + cmbField(FilterData(WindowID, 6) - 1).Height + 56
                tab1.Width = txtValue((FilterData(WindowID, 7) - 1) * 20).Left + txtValue((FilterData(WindowID, 7) - 1) * 20).Width + 8

                Height = tab1.Height + 48
                Width = tab1.Width + 24
            Else
                tab1.Width = Width - 24
                tab1.Height = Height - 48
                DrawFilter()
            End If
        ElseIf tab1.SelectedIndex = 1 Then
            ' On the settings tab each nested container shrinks by fixed margins from its parent,
            ' and the check boxes take the group width minus 32.
            tab1.Height = Height - 48
            tab1.Width = Width - 24
            tabSettings.Width = tab1.Width - 24
            tabSettings.Height = tab1.Height - 48
            gbKeyboard.Width = tabSettings.Width - 24
            gbKeyboard.Height = tabSettings.Height - 48
            gbDisplay.Width = gbKeyboard.Width
            gbDisplay.Height = gbKeyboard.Height
            chkShowToolbar.Width = gbKeyboard.Width - 32
            chkAutoSize.Width = chkShowToolbar.Width
            chkActiveAssignments.Width = chkShowToolbar.Width
            chkAutoNonFocus.Width = chkShowToolbar.Width
        End If
    End Sub
    ''' <summary>
    ''' Lays out the controls for the current row and column counts. The widths come either from the
    ''' tab width (fit mode) or from the measured text (auto-size mode). The checks go down the left
    ''' edge, and each visible cell is placed as field, criteria, value from left to right.
    ''' </summary>
    Private Sub DrawFilter()
        Dim LabWidthOne As Integer
        Dim LabWidthTwo As Integer
        Dim LabHeight As Integer

        Dim ValWidthOne As Integer
        Dim ValWidthTwo As Integer
        ' In fit mode, the space left after the check, 39 pixels of criteria per column and an 8
        ' pixel margin is split equally between the field and the value of each column. For
        ' example, with a tab width of 600, a check width of 16 and 2 columns: (600 - 16 - 78 - 8)
        ' / 4 = 124.5, which is stored in the Integer as 124.
        Dim ValWidth As Integer = tab1.Width - chkUse(0).Width - (39 * FilterData(WindowID, 7)) - 8
        ValWidth = ValWidth / (FilterData(WindowID, 7) * 2)

        If FilterData(WindowID, 181) = 0 Then
            'Size objects so they fit into window
            LabWidthOne = ValWidth
            LabWidthTwo = 39
            ValWidthOne = ValWidth
            ValWidthTwo = ValWidth
            ' The height left after the toolbar, the status bar and a 48 pixel margin is divided
            ' by the row count. For example, (400 - 28 - 20 - 48) / 5 = 60.8 gives 61.
            LabHeight = (tab1.Height - tb1.Height - sb1.Height - 48) / FilterData(WindowID, 6)
        Else
            LabHeight = 24 'Arial 8 height ignoring display profile settings
            'Size objects so they are big enough to contain their text
            Dim ComboBoxTextWidth As Integer
            ' All field combos and all criteria combos hold the same items, so measuring the
            ' combos at index 0 gives the width for every row. The widest item plus 22 pixels
            ' becomes the combo width.
            For iLoop As Integer = 0 To cmbField(0).Items.Count - 1
                ComboBoxTextWidth = Processor.WidthOfLabel(CType(cmbField(0).Items(iLoop), String), cmbField(0).Font)
                If ComboBoxTextWidth > LabWidthOne Then LabWidthOne = ComboBoxTextWidth
            Next
            LabWidthOne = LabWidthOne + 22
            For iLoop As Integer = 0 To cmbCriteria(0).Items.Count - 1
                ComboBoxTextWidth = Processor.WidthOfLabel(CType(cmbCriteria(0).Items(iLoop), String), cmbCriteria(0).Font)
                If ComboBoxTextWidth > LabWidthTwo Then LabWidthTwo = ComboBoxTextWidth
            Next
            LabWidthTwo = LabWidthTwo + 22
            Dim TextBoxWidth As Integer
            ' Each column's value boxes take its widest text plus 16 pixels, with at least 48,
            ' measured over all 20 rows of the column whether or not they are visible.
            For iLoop As Integer = 0 To 19
                TextBoxWidth = Processor.WidthOfLabel(txtValue(iLoop).Text, txtValue(iLoop).Font)
                If TextBoxWidth > ValWidthOne Then ValWidthOne = TextBoxWidth
            Next
            ValWidthOne = ValWidthOne + 16
            If ValWidthOne < 48 Then ValWidthOne = 48
            For iLoop As Integer = 20 To 39
                TextBoxWidth = Processor.WidthOfLabel(txtValue(iLoop).Text, txtValue(iLoop).Font)
                If TextBoxWidth > ValWidthTwo Then ValWidthTwo = TextBoxWidth
            Next
            ValWidthTwo = ValWidthTwo + 16
            If ValWidthTwo < 48 Then ValWidthTwo = 48
        End If

        Dim HorizontalPosition As Integer
        ' Rows at or beyond the row count are hidden. Row 0's height is set to LabHeight on the
        ' first pass, so each row's top is the toolbar height plus row * LabHeight. For example,
        ' with a toolbar of 28 and LabHeight 24, row 3 is at 100.
        For iLoop As Integer = 0 To chkUse.GetUpperBound(0)
            If iLoop <= (FilterData(WindowID, 6) - 1) Then
                chkUse(iLoop).Left = 0
                chkUse(iLoop).Height = LabHeight
                chkUse(iLoop).Top = tb1.Height + iLoop * chkUse(0).Height
                chkUse(iLoop).Width = 16
                chkUse(iLoop).Text = ""
                chkUse(iLoop).CheckAlign = Drawing.ContentAlignment.MiddleLeft
                chkUse(iLoop).Visible = True
            Else
                chkUse(iLoop).Visible = False
            End If
        Next

        Dim RowID As Integer
        Dim ColID As Integer
        For iLoop As Integer = 0 To cmbField.GetUpperBound(0)
            RowID = RowFromFieldID(iLoop)
            ColID = ColFromFieldID(iLoop)
            ' A cell is shown only when both its row and its column are within the counts in slots
            ' 6 and 7.
            If RowID <= (FilterData(WindowID, 6) - 1) And ColID <= (FilterData(WindowID, 7) - 1) Then
                If ColID = 0 Then
                    HorizontalPosition = chkUse(RowID).Left + chkUse(RowID).Width
                Else
                    ' Column 1 starts at the right edge of row 0's column-0 value box. Every
                    ' column-0 value box has the same left edge and width, so this position holds
                    ' for all rows.
                    HorizontalPosition = txtValue(0).Left + txtValue(0).Width
                End If

                cmbField(iLoop).Left = HorizontalPosition
                ' Each control is centred 12 pixels above the middle of its row's check.
                cmbField(iLoop).Top = chkUse(RowID).Top + chkUse(RowID).Height / 2 - 12
                cmbField(iLoop).Height = LabHeight
                cmbField(iLoop).Width = LabWidthOne
                cmbField(iLoop).DropDownStyle = ComboBoxStyle.DropDownList
                cmbField(iLoop).Visible = True

                cmbCriteria(iLoop).Left = cmbField(iLoop).Left + cmbField(iLoop).Width
                cmbCriteria(iLoop).Top = chkUse(RowID).Top + chkUse(RowID).Height / 2 - 12
                cmbCriteria(iLoop).Width = LabWidthTwo
                cmbCriteria(iLoop).Height = LabHeight
                cmbCriteria(iLoop).DropDownStyle = ComboBoxStyle.DropDownList
                cmbCriteria(iLoop).Visible = True

                txtValue(iLoop).Left = cmbCriteria(iLoop).Left + cmbCriteria(iLoop).Width
                txtValue(iLoop).Top = chkUse(RowID).Top + chkUse(RowID).Height / 2 - 12
                txtValue(iLoop).Height = LabHeight
                If ColID = 0 Then txtValue(iLoop).Width = ValWidthOne Else txtValue(iLoop).Width = ValWidthTwo
                txtValue(iLoop).Visible = True
            Else
                cmbField(iLoop).Visible = False
                cmbCriteria(iLoop).Visible = False
                txtValue(iLoop).Visible = False
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Every one of the 40 field combos gets the "[ Not selected ]" entry at index 0 and then
    ''' DatabaseColumns in order. Index 0 means no field everywhere else in this form. BecomeVisible
    ''' runs this before LoadFilterFromFilterData, so the stored names can be matched against the
    ''' items.
    ''' </summary>
    Private Sub PopulateFieldCombos()
        For FilterCount As Integer = 0 To cmbField.GetUpperBound(0)
            cmbField(FilterCount).Items.Clear()
            cmbField(FilterCount).Items.Add("[ Not selected ]")

            If DatabaseColumns.Count > 0 Then
                For iCount As Integer = 0 To DatabaseColumns.Count - 1
                    cmbField(FilterCount).Items.Add(DatabaseColumns(iCount))
                Next
            End If
            cmbField(FilterCount).SelectedIndex = 0
        Next
    End Sub
    ''' <summary>
    ''' The title shows the one-based window number, and is wrapped in angle brackets when
    ''' Setting(34) names this window. It runs on every display tick, so the title is assigned only
    ''' when the text differs.
    ''' </summary>
    Private Sub ActiveText()
        Dim NewText As String
        If Setting(34) = WindowID Then
            NewText = "< " & WindowID + 1 & ", Filter >"
        Else
            NewText = CType(WindowID + 1, String) & ", Filter"
        End If

        If NewText <> Me.Text Then Me.Text = NewText
    End Sub
    ''' <summary>
    ''' Copies the settings-tab flags and the two fonts from FilterData. The status bar height
    ''' follows its font size plus 12; for example, size 8 gives 20. The bold menu items are ticked
    ''' only when the stored style equals FontStyle.Bold. Outside loading, setting the checks here
    ''' raises their CheckedChanged handlers, which store the same values again.
    ''' </summary>
    Private Sub SetUp()
        chkActiveAssignments.Checked = (Val(FilterData(WindowID, 9)) <> 0)
        chkAutoNonFocus.Checked = (Val(FilterData(WindowID, 188)) <> 0)
        chkShowToolbar.Checked = (Val(FilterData(WindowID, 180)) <> 0)
        chkAutoSize.Checked = (Val(FilterData(WindowID, 181)) <> 0)

        Dim FontObjStatus As New Font("Arial", FilterData(WindowID, 182), FilterData(WindowID, 183), GraphicsUnit.Point)
        sb1.Font = FontObjStatus
        sb1.Height = FilterData(WindowID, 182) + 12
        If FilterData(WindowID, 183) = Int(FontStyle.Bold) Then ctmsb1FontBold.Checked = True Else ctmsb1FontBold.Checked = False

        Dim FontObjToolbar As New Font("Arial", FilterData(WindowID, 184), FilterData(WindowID, 185), GraphicsUnit.Point)
        tb1.Font = FontObjToolbar
        If FilterData(WindowID, 185) = Int(FontStyle.Bold) Then ctmtb1FontBold.Checked = True Else ctmtb1FontBold.Checked = False
    End Sub
    ''' <summary>
    ''' The order matters: the settings are checked and the fonts applied, the combos are filled
    ''' before the stored field names are matched, and the geometry is restored while FormLoading
    ''' still makes Resize skip its access check and layout. Only then is this window marked in
    ''' Setting(34) and Setting(40), the timers started and one layout run.
    ''' </summary>
    Private Sub BecomeVisible()
        'Called to initialise it while it's being set to visible

        FormLoading = True
        Window.CheckFilterSettings(WindowID)
        SetUp()
        PopulateFieldCombos()
        LoadFilterFromFilterData()

        WindowState = FilterData(WindowID, 1)
        Width = FilterData(WindowID, 4)
        Height = FilterData(WindowID, 5)
        Location = New Point(FilterData(WindowID, 2), FilterData(WindowID, 3))

        Setting(40) = WindowID
        Setting(34) = WindowID
        tmrDisplay.Enabled = True
        tmrSecond.Enabled = True


        FormLoading = False
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' The form must already be in the global Filter array for WindowID to select its row. Forty
    ''' field, criteria and value controls and 20 checks are built and added to tpFilter, with their
    ''' handlers attached.
    ''' </summary>
    Private Sub frmFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoading = True
        WindowID = Array.IndexOf(Filter, Me)

        'Create checkboxes, fields, criteria and values
        For iCount As Integer = 0 To cmbField.GetUpperBound(0)
            cmbField(iCount) = New System.Windows.Forms.ComboBox
            cmbField(iCount).ContextMenu = ctmFields
            tpFilter.Controls.Add(cmbField(iCount))
            AddHandler cmbField(iCount).SelectedIndexChanged, AddressOf FieldComboChanged

            cmbCriteria(iCount) = New System.Windows.Forms.ComboBox
            cmbCriteria(iCount).Items.Clear()
            ' The order of these items fixes the criteria indexes: 0 to 5 are the comparisons that
            ' get validated, and 6 and 7 are "!" and "<>!". SelectedIndex is set before the
            ' handler is attached, so no event fires.
            cmbCriteria(iCount).Items.Add("=")
            cmbCriteria(iCount).Items.Add("<>")
            cmbCriteria(iCount).Items.Add(">")
            cmbCriteria(iCount).Items.Add("<")
            cmbCriteria(iCount).Items.Add(">=")
            cmbCriteria(iCount).Items.Add("<=")
            cmbCriteria(iCount).Items.Add("!")
            cmbCriteria(iCount).Items.Add("<>!")
            cmbCriteria(iCount).SelectedIndex = 0
            cmbCriteria(iCount).ContextMenu = ctmCriteria
            tpFilter.Controls.Add(cmbCriteria(iCount))
            AddHandler cmbCriteria(iCount).SelectedIndexChanged, AddressOf CriteriaComboChanged

            txtValue(iCount) = New System.Windows.Forms.TextBox
            txtValue(iCount).ContextMenu = ctmValues
            tpFilter.Controls.Add(txtValue(iCount))
            AddHandler txtValue(iCount).TextChanged, AddressOf ValueTextChanged
            AddHandler txtValue(iCount).Leave, AddressOf ValueTextLostFocus
            AddHandler txtValue(iCount).Enter, AddressOf ValueTextGotFocus
        Next
        For iCount As Integer = 0 To chkUse.GetUpperBound(0)
            chkUse(iCount) = New System.Windows.Forms.CheckBox
            chkUse(iCount).ContextMenu = ctmUseChecks
            tpFilter.Controls.Add(chkUse(iCount))
            AddHandler chkUse(iCount).Click, AddressOf UseCheckChanged
        Next

        'Autogenerate row count button context menu
        For iCount As Integer = 0 To chkUse.GetUpperBound(0)
            ' One item per check row, so the menu offers 1 to 20 rows; the two column items offer
            ' 1 or 2 columns.
            ctmtb1RowCount.MenuItems.Add("Rows: " & CType(iCount + 1, String), AddressOf RowCountClicked)
        Next
        tbbRowCount.DropDownMenu = ctmtb1RowCount
        'Autogenerate column count button context menu
        For iCount As Integer = 0 To 1
            ctmtb1ColumnCount.MenuItems.Add("Cols: " & CType(iCount + 1, String), AddressOf ColumnCountClicked)
        Next
        tbbColumnCount.DropDownMenu = ctmtb1ColumnCount
    End Sub
    ''' <summary>
    ''' When the form loses focus, focus goes to the toolbar and the idle flag is set, so tmrSecond
    ''' does not act on this window.
    ''' </summary>
    Private Sub frmFilter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ToolbarGotFocus = True
        tb1.Focus()
    End Sub
    ''' <summary>
    ''' Slot 0 records whether the window is shown. Every time it becomes visible, its whole state
    ''' is reloaded from FilterData.
    ''' </summary>
    Private Sub frmFilter_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        FilterData(WindowID, 0) = Int(Visible)
        If Visible Then BecomeVisible()
    End Sub
    ''' <summary>
    ''' Once loaded, a refused resize returns the form to the normal state and the last accepted
    ''' size. Accepted sizes are remembered for the next refusal.
    ''' </summary>
    Private Sub frmFilter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Not FormLoading Then
            If Not User.CheckAccess(168, "resize, minimize or maximize a Filter Window") Then
                WindowState = 0
                Width = ResizeWidth
                Height = ResizeHeight
                Exit Sub
            End If
        End If

        ResizeWidth = Width
        ResizeHeight = Height
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' When slot 188 is set and a value box has been idle for 5 ticks, focus moves to the status
    ''' bar once. Leaving the box raises ValueTextLostFocus, which validates and stores its value.
    ''' </summary>
    Private Sub tmrSecond_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick
        TimeSinceEdit = TimeSinceEdit + 1
        If TimeSinceEdit >= 5 And FilterData(WindowID, 188) <> 0 And Not ToolbarGotFocus Then
            sb1.Focus()
            ToolbarGotFocus = True
        End If
    End Sub
    ''' <summary>
    ''' Each tick runs at most one queued command, records the window geometry, and refreshes the
    ''' title only while the form is shown.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        CommandControl()
        UpdateGlobalVariables()
        If Not Visible Then Exit Sub

        ActiveText()
    End Sub

#Region "Command control"
    Private Sub CommandControl()
        'Purpose: Sends commands to the command processor from the filterqueue

        If FilterQueue(WindowID).Count > 0 Then
            ' Only one command is taken from this window's FilterQueue per tmrDisplay tick.
            CommandProcess(CType(FilterQueue(WindowID).Dequeue, String))
        End If
    End Sub
    ''' <summary>
    ''' Commands have the form NAME|argument. "KEYPRESS|code" goes to HandleKeyPress.
    ''' "RETURNKEY|code" reserves the key, stores it in the slot remembered in LastIDKey and redraws
    ''' the captions. Any other name is logged.
    ''' </summary>
    Private Sub CommandProcess(ByVal CommandString As String)
        'Purpose: Executes passed user commands

        Dim SpaceArray As String() = CommandString.Split("|"c)
        If SpaceArray.GetLength(0) < 1 Then Exit Sub

        If SpaceArray(0) = "KEYPRESS" Then
            HandleKeyPress(CType(SpaceArray(1), Integer))
        ElseIf SpaceArray(0) = "RETURNKEY" Then
            KeyControl.ReserveKey(CType(SpaceArray(1), Integer))
            FilterData(WindowID, LastIDKey) = SpaceArray(1)
            UpdateToolbar()
        Else
            DebugControl.LogError("Filter " & WindowID + 1 & ": Command " & SpaceArray(0) & " is not recognised", 1134)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Closing is always cancelled and the form is hidden instead, so the same instance can be
    ''' shown again later. If this was the active window, Setting(34) becomes -1 and
    ''' Window.SetActiveWindows is called. The other windows are sent FILTERCLOSED with this
    ''' window's ID, the timers stop and the keys are reserved again. Refused access leaves the
    ''' window open.
    ''' </summary>
    Private Sub frmFilter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        If Not User.CheckAccess(167, "close Filter Window's") Then Exit Sub

        Me.Hide()
        If Setting(34) = WindowID Then
            Setting(34) = -1
            Window.SetActiveWindows()
        End If

        Command.SendToAll("query", "FILTERCLOSED", CType(WindowID, String), -1)
        Me.tmrDisplay.Enabled = False
        Me.tmrSecond.Enabled = False
        KeyControl.ReReserveKeys()
    End Sub
#Region "Help"
    Private Sub ctmHelpOnlyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmHelpOnlyHelp.Click
        UserHelp.ShowHelp(HelpTopicID)
    End Sub
    Private Sub ctmsb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1Help.Click
        UserHelp.ShowHelp(293)
    End Sub
    Private Sub ctmtb1Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Help.Click
        UserHelp.ShowHelp(294)
    End Sub
    Private Sub ctmUseChecksHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmUseChecksHelp.Click
        UserHelp.ShowHelp(299)
    End Sub
    Private Sub ctmFieldsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFieldsHelp.Click
        UserHelp.ShowHelp(295)
    End Sub
    Private Sub ctmCriteriaHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaHelp.Click
        UserHelp.ShowHelp(296)
    End Sub
    Private Sub ctmValuesHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmValuesHelp.Click
        UserHelp.ShowHelp(297)
    End Sub
    ''' <summary>
    ''' The MouseDown handlers in this region only record which topic the shared Help item will
    ''' show; the settings groups and their checks map to 300 or 302.
    ''' </summary>
    Private Sub tabSettings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabSettings.MouseDown
        HelpTopicID = 298
    End Sub
#Region "Help: Settings tab"
    Private Sub gbKeyboard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbKeyboard.MouseDown
        HelpTopicID = 300
    End Sub
    Private Sub chkActiveAssignments_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkActiveAssignments.MouseDown
        HelpTopicID = 300
    End Sub
    Private Sub chkAutoNonFocus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkAutoNonFocus.MouseDown
        HelpTopicID = 300
    End Sub

    Private Sub gbDisplay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbDisplay.MouseDown
        HelpTopicID = 302
    End Sub
    Private Sub chkShowToolbar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkShowToolbar.MouseDown
        HelpTopicID = 302
    End Sub
    Private Sub chkAutoSize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkAutoSize.MouseDown
        HelpTopicID = 302
    End Sub
#End Region
#End Region
#Region "Filter context menu"
    ''' <summary>
    ''' Only rows within the row count are ticked, but every row's slot is rewritten from its
    ''' current state. Setting Checked from code does not raise Click, so the slots are written
    ''' here.
    ''' </summary>
    Private Sub ctmUseChecksCheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUseChecksCheckAll.Click
        For iCount As Integer = 0 To chkUse.GetUpperBound(0)
            If iCount <= FilterData(WindowID, 6) - 1 Then chkUse(iCount).Checked = True
            FilterData(WindowID, iCount + 40) = Val(chkUse(iCount).Checked)
        Next
        UpdateUseChecks()
    End Sub
    ''' <summary>
    ''' Unticks the visible rows and rewrites all 20 slots, in the same way as Check All.
    ''' </summary>
    Private Sub ctmUseChecksCheckNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUseChecksCheckNone.Click
        For iCount As Integer = 0 To chkUse.GetUpperBound(0)
            If iCount <= FilterData(WindowID, 6) - 1 Then chkUse(iCount).Checked = False
            FilterData(WindowID, iCount + 40) = Val(chkUse(iCount).Checked)
        Next
        UpdateUseChecks()
    End Sub
    ''' <summary>
    ''' Inverts only the visible rows and rewrites only their slots.
    ''' </summary>
    Private Sub ctmUseChecksInvertChecks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUseChecksInvertChecks.Click
        For iCount As Integer = 0 To chkUse.GetUpperBound(0)
            If iCount <= FilterData(WindowID, 6) - 1 Then
                If chkUse(iCount).Checked Then chkUse(iCount).Checked = False Else chkUse(iCount).Checked = True
                FilterData(WindowID, iCount + 40) = Val(chkUse(iCount).Checked)
            End If
        Next
        UpdateUseChecks()
    End Sub
#Region "Tool bar button text mode"
    ''' <summary>
    ''' Slots 210 to 219 are restored from FilterDataDef, and the toolbar is rebuilt so the captions
    ''' follow.
    ''' </summary>
    Private Sub ctmtb1SetAllButtonTextModesToDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1SetAllButtonTextModesToDefaults.Click
        If Not User.CheckAccess(163, "change the tool bar button text mode on a Filter tool bar") Then Exit Sub
        For iCount As Integer = 210 To 219
            FilterData(WindowID, iCount) = FilterDataDef(iCount)
        Next
        UpdateToolbar()
        Info.QueueMessage("All Filter " & WindowID + 1 & " tool bar buttons set to default text mode", 1133)
    End Sub
    ''' <summary>
    ''' Toggles slot 187, which switches toolbar clicks between running the button's action and
    ''' cycling its text mode.
    ''' </summary>
    Private Sub ctmtb1EditButtonTextMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1EditButtonTextMode.Click
        If Not User.CheckAccess(163, "change the tool bar button text mode on a Filter tool bar") Then Exit Sub
        FilterData(WindowID, 187) = Processor.ChangeBooleanValue(FilterData(WindowID, 187))
        UpdateToolbar()
    End Sub
#End Region
    ''' <summary>
    ''' Clearing slot 180 makes UpdateToolbar leave the toolbar hidden; the Show Toolbar check on
    ''' the settings tab sets it again.
    ''' </summary>
    Private Sub ctmtb1Hide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1Hide.Click
        If Not User.CheckAccess(160, "hide the Tool Bar in a Filter Window") Then Exit Sub
        FilterData(WindowID, 180) = 0
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1Wrappable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1Wrappable.Click
        If Not User.CheckAccess(164, "enable/disable a Filter tool bar wrappable mode") Then Exit Sub
        FilterData(WindowID, 186) = Processor.ChangeBooleanValue(FilterData(WindowID, 186))
        UpdateToolbar()
    End Sub
    ''' <summary>
    ''' Maps the two toolbar access IDs, 161 and 162, to the prompt text for User.CheckAccess.
    ''' </summary>
    Private Function CheckTBAccess(ByVal AccessID As Integer) As Boolean
        If AccessID = 161 Then
            Return User.CheckAccess(AccessID, "change the keyboard assignments on the Filter tool bar")
        ElseIf AccessID = 162 Then
            Return User.CheckAccess(AccessID, "show/hide the tool bar buttons on the Filter tool bar")
        End If
    End Function
#Region "Keyboard assignments"
    ''' <summary>
    ''' For each key slot from 200 to 209, the current key is released and the default reserved, so
    ''' KeyControl's reservation counts stay matched. Keys of 0 or less are neither released nor
    ''' reserved.
    ''' </summary>
    Private Sub ctmtb1KeyDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyDefaults.Click
        If Not CheckTBAccess(161) Then Exit Sub

        For iCount As Integer = 200 To 209
            If FilterData(WindowID, iCount) > 0 Then KeyControl.UnreserveKey(FilterData(WindowID, iCount))
            FilterData(WindowID, iCount) = FilterDataDef(iCount)
            If FilterDataDef(iCount) > 0 Then KeyControl.ReserveKey(FilterDataDef(iCount))
        Next
        UpdateToolbar()
        Info.QueueMessage("Filter " & WindowID + 1 & " keyboard assignments reset to defaults", 1132)
    End Sub
    ''' <summary>
    ''' Slots 200 to 203 hold the keys for load, save, rows and columns, which HandleKeyPress maps
    ''' to toolbar buttons 0, 1, 3 and 4.
    ''' </summary>
    Private Sub ctmtb1KeyLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyLoad.Click
        If Not CheckTBAccess(161) Then Exit Sub
        CallKeySelect(200, "load Filter")
    End Sub
    Private Sub ctmtb1KeySave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeySave.Click
        If Not CheckTBAccess(161) Then Exit Sub
        CallKeySelect(201, "save Filter")
    End Sub
    Private Sub ctmtb1KeyRows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyRows.Click
        If Not CheckTBAccess(161) Then Exit Sub
        CallKeySelect(202, "Filter row count")
    End Sub
    Private Sub ctmtb1KeyColumns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1KeyColumns.Click
        If Not CheckTBAccess(161) Then Exit Sub
        CallKeySelect(203, "Filter column count")
    End Sub
#End Region
#Region "Toolbar buttons"
    ''' <summary>
    ''' Slots 190 to 193 hold the visibility of the load, save, rows and columns buttons;
    ''' UpdateToolbar applies them along with the menu ticks.
    ''' </summary>
    Private Sub ctmtb1ButtonsLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsLoad.Click
        If Not CheckTBAccess(162) Then Exit Sub
        FilterData(WindowID, 190) = Processor.ChangeBooleanValue(FilterData(WindowID, 190))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsSave.Click
        If Not CheckTBAccess(162) Then Exit Sub
        FilterData(WindowID, 191) = Processor.ChangeBooleanValue(FilterData(WindowID, 191))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsRows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsRows.Click
        If Not CheckTBAccess(162) Then Exit Sub
        FilterData(WindowID, 192) = Processor.ChangeBooleanValue(FilterData(WindowID, 192))
        UpdateToolbar()
    End Sub
    Private Sub ctmtb1ButtonsColumns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1ButtonsColumns.Click
        If Not CheckTBAccess(162) Then Exit Sub
        FilterData(WindowID, 193) = Processor.ChangeBooleanValue(FilterData(WindowID, 193))
        UpdateToolbar()
    End Sub
#End Region
#Region "Tool bar font size"
    ''' <summary>
    ''' The toolbar font size moves by FontMove and stops at FontMax. The layout runs before SetUp
    ''' applies the new font.
    ''' </summary>
    Private Sub ctmtb1FontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeIncrease.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        If FilterData(WindowID, 184) >= FontMax Then Exit Sub

        FilterData(WindowID, 184) = FilterData(WindowID, 184) + FontMove
        PositionAndSizeObjects()
        SetUp()
    End Sub
    ''' <summary>
    ''' The toolbar font size moves down by FontMove and stops at FontMin.
    ''' </summary>
    Private Sub ctmtb1FontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDecrease.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        If FilterData(WindowID, 184) <= FontMin Then Exit Sub

        FilterData(WindowID, 184) = FilterData(WindowID, 184) - FontMove
        PositionAndSizeObjects()
        SetUp()
    End Sub
    Private Sub ctmtb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmtb1FontSizeDefault.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        FilterData(WindowID, 184) = FilterDataDef(184)
        PositionAndSizeObjects()
        SetUp()
    End Sub
#End Region
#Region "Tool bar font bold"
    ''' <summary>
    ''' Any stored style other than Bold becomes Bold, and Bold becomes Regular.
    ''' </summary>
    Private Sub ctmtb1FontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmtb1FontBold.Click
        If Not User.CheckAccess(165, " change the style of fonts on a Mixer Window") Then Exit Sub
        If FilterData(WindowID, 185) = Int(FontStyle.Bold) Then FilterData(WindowID, 185) = Int(FontStyle.Regular) Else FilterData(WindowID, 185) = Int(FontStyle.Bold)
        PositionAndSizeObjects()
        SetUp()
    End Sub
#End Region
#Region "Tool bar buttons"
    ''' <summary>
    ''' PI is the button's position in tb1.Buttons, and position 2 has no action here. With slot 187
    ''' set, a click cycles that button's text mode (210 to 213) instead of acting. Otherwise the
    ''' rows wrap from 20 to 1 (for example, 20 + 1 = 21 becomes 1) and the columns alternate
    ''' between 1 and 2.
    ''' </summary>
    Private Sub ClickButtonOnToolbar(ByVal PI As Integer)
        'Purpose: Simulates user pressing button, can be used by code or user
        If FilterData(WindowID, 187) <> 0 Then
            If PI = 0 Then
                IncrementSetting(210)
            ElseIf PI = 1 Then
                IncrementSetting(211)
            ElseIf PI = 3 Then
                IncrementSetting(212)
            ElseIf PI = 4 Then
                IncrementSetting(213)
            End If
            UpdateToolbar()
        Else
            If PI = 0 Then
                LoadFilter()
            ElseIf PI = 1 Then
                SaveFilter()
            ElseIf PI = 3 Then 'Row Count
                If Not User.CheckAccess(201, "change the row count on a Filter") Then Exit Sub

                FilterData(WindowID, 6) = FilterData(WindowID, 6) + 1
                If FilterData(WindowID, 6) > chkUse.Length Then FilterData(WindowID, 6) = 1

                'Reset row checks which are out of bounds
                DisableOutOfViewChecks()

                UpdateToolbar()
                PositionAndSizeObjects()
            ElseIf PI = 4 Then 'Column Count
                If Not User.CheckAccess(202, "change the column count on a Filter") Then Exit Sub

                FilterData(WindowID, 7) = FilterData(WindowID, 7) + 1
                If FilterData(WindowID, 7) > 2 Then FilterData(WindowID, 7) = 1

                'Reset row checks which are out of bounds
                DisableOutOfViewChecks()

                UpdateToolbar()
                PositionAndSizeObjects()
            End If
        End If
    End Sub
    ''' <summary>
    ''' IndexOf counts hidden buttons too, so each button keeps its position whatever the visibility
    ''' flags are.
    ''' </summary>
    Private Sub tb1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb1.ButtonClick
        Dim IntPos As Integer = tb1.Buttons.IndexOf(e.Button)
        ClickButtonOnToolbar(IntPos)
    End Sub
#End Region
#Region "Filter dropdown menu"
    ''' <summary>
    ''' Makes this the active window; ActiveText shows the change on the next display tick.
    ''' </summary>
    Private Sub ctmFilterActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFilterActive.Click
        Setting(34) = WindowID
    End Sub
    ''' <summary>
    ''' After the access check and both window limits, the first filter slot that is not open
    ''' receives a copy of this whole FilterData row, including the file name and geometry. Showing
    ''' it runs its BecomeVisible on the copied row. The keys are reserved again because the copied
    ''' assignments now exist twice. On an exception the error is logged and that slot is hidden.
    ''' </summary>
    Private Sub ctmFilterCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFilterCopy.Click
        If Not User.CheckAccess(186, "create a copy of a Filter") Then Exit Sub
        If Window.MaxFiltersReached(True) Then Exit Sub
        If Edition.MaxFiltersReached(True) Then Exit Sub

        'Open another Filter Window
        Dim iCount As Integer
        Try
            For iCount = 0 To Filter.GetUpperBound(0)
                If Not Window.IsFilterOpen(iCount) Then
                    For iLoopTwo As Integer = 0 To FilterData.GetUpperBound(1)
                        FilterData(iCount, iLoopTwo) = FilterData(WindowID, iLoopTwo)
                    Next
                    Filter(iCount).Show()
                    Filter(iCount).WindowState = 0
                    KeyControl.ReReserveKeys()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            DebugControl.LogError("Not enough memory to open another Filter Window", 159)
            Filter(iCount).Hide()
        End Try
    End Sub
    ''' <summary>
    ''' In auto-size mode on the filter tab, PositionAndSizeObjects would override a default size,
    ''' so it is applied only on the settings tab or when auto-size is off.
    ''' </summary>
    Private Sub ctmFilterDefaultSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFilterDefaultSize.Click
        If tab1.SelectedIndex = 1 Or FilterData(WindowID, 181) = 0 Then
            Width = FilterDataDef(4)
            Height = FilterDataDef(5)
        Else
            Info.QueueMessage("The Filter window can't be set to the default size if auto-size is enabled", 303)
        End If
    End Sub
    Private Sub ctmFilterHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmFilterHelp.Click
        UserHelp.ShowHelp(901)
    End Sub
#End Region
#Region "Filter fields context menu"
    ''' <summary>
    ''' Resets every field combo in the column of the combo that opened the menu. Each change raises
    ''' FieldComboChanged, which stores the placeholder and disables that row's criteria and value.
    ''' </summary>
    Private Sub ctmFieldsClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmFieldsClearAll.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbField)
        If StartIndex <= 19 Then
            For iCount As Integer = 0 To 19
                cmbField(iCount).SelectedIndex = 0
            Next
        Else
            For iCount As Integer = 20 To 39
                cmbField(iCount).SelectedIndex = 0
            Next
        End If
    End Sub
#End Region
#Region "Filter criteria context menu"
    ''' <summary>
    ''' The criteria menu items in this region set indexes 0 to 6 across the clicked column, for
    ''' ticked rows only.
    ''' </summary>
    Private Sub ctmCriteriaEquals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaEquals.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 0)
    End Sub
    Private Sub ctmCriteriaDifferent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaDifferent.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 1)
    End Sub
    Private Sub ctmCriteriaGreater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaGreater.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 2)
    End Sub
    Private Sub ctmCriteriaLess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaLess.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 3)
    End Sub
    Private Sub ctmCriteriaGreaterEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaGreaterEqual.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 4)
    End Sub
    Private Sub ctmCriteriaLessEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaLessEqual.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 5)
    End Sub
    Private Sub ctmCriteriaContains_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmCriteriaContains.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), cmbCriteria)
        SetAllColCriteria(StartIndex, 6)
    End Sub
#End Region
#Region "Filter values context menu"
    ''' <summary>
    ''' Values are stored only when their box loses focus, so both the text and the slot are cleared
    ''' here, for all 20 rows of the clicked column.
    ''' </summary>
    Private Sub ctmValuesClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmValuesClearAll.Click
        Dim StartIndex As Integer = Processor.GetContextIndex(CType(sender, MenuItem), txtValue)
        If StartIndex <= 19 Then
            For iCount As Integer = 0 To 19
                txtValue(iCount).Text = ""
                FilterData(WindowID, iCount + 140) = ""
            Next
        Else
            For iCount As Integer = 20 To 39
                txtValue(iCount).Text = ""
                FilterData(WindowID, iCount + 140) = ""
            Next
        End If
    End Sub
#End Region
#Region "Settings tab"
    ''' <summary>
    ''' BecomeVisible sets these checks through SetUp while FormLoading is set, so the handlers
    ''' store only user changes.
    ''' </summary>
    Private Sub chkActiveAssignments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveAssignments.CheckedChanged
        If Not FormLoading Then FilterData(WindowID, 9) = Val(chkActiveAssignments.Checked)
    End Sub
    Private Sub chkShowToolbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowToolbar.CheckedChanged
        If Not FormLoading Then
            FilterData(WindowID, 180) = Val(chkShowToolbar.Checked)
            UpdateToolbar()
        End If
    End Sub
    Private Sub chkAutoSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSize.CheckedChanged
        If Not FormLoading Then FilterData(WindowID, 181) = Val(chkAutoSize.Checked)
    End Sub
    Private Sub chkAutoNonFocus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoNonFocus.CheckedChanged
        If Not FormLoading Then FilterData(WindowID, 188) = Val(chkAutoNonFocus.Checked)
    End Sub
    ''' <summary>
    ''' The settings tab needs access 197. A refusal switches back to tab 0, which raises this
    ''' handler again to lay out the filter tab. Opening the settings tab resets the form to its
    ''' default size.
    ''' </summary>
    Private Sub tab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab1.SelectedIndexChanged
        If FormLoading Then Exit Sub

        If tab1.SelectedIndex = 1 Then
            If Not User.CheckAccess(197, "view the Settings tab on a Filter") Then
                tab1.SelectedIndex = 0
                Exit Sub
            End If
            Width = FilterDataDef(4)
            Height = FilterDataDef(5)
        End If
        PositionAndSizeObjects()
    End Sub
#End Region
#Region "Status bar font size"
    ''' <summary>
    ''' The status bar font size moves by FontMove within FontMin and FontMax. SetUp then applies
    ''' the size and recalculates the bar's height.
    ''' </summary>
    Private Sub ctmsb1FontSizeIncrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeIncrease.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        If FilterData(WindowID, 182) >= FontMax Then Exit Sub

        FilterData(WindowID, 182) = FilterData(WindowID, 182) + FontMove
        PositionAndSizeObjects()
        SetUp()
    End Sub
    Private Sub ctmsb1FontSizeDecrease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDecrease.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        If FilterData(WindowID, 182) <= FontMin Then Exit Sub

        FilterData(WindowID, 182) = FilterData(WindowID, 182) - FontMove
        PositionAndSizeObjects()
        SetUp()
    End Sub
    Private Sub ctmsb1FontSizeDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontSizeDefault.Click
        If Not User.CheckAccess(165, " change the size of fonts on a Filter Window") Then Exit Sub
        FilterData(WindowID, 182) = FilterDataDef(182)
        PositionAndSizeObjects()
        SetUp()
    End Sub
#End Region
#Region "Status bar font bold"
    ''' <summary>
    ''' Toggles the status bar style between Bold and Regular, as the toolbar version does.
    ''' </summary>
    Private Sub ctmsb1FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmsb1FontBold.Click
        If Not User.CheckAccess(165, " change the style of fonts on a Mixer Window") Then Exit Sub
        If FilterData(WindowID, 183) = Int(FontStyle.Bold) Then FilterData(WindowID, 183) = Int(FontStyle.Regular) Else FilterData(WindowID, 183) = Int(FontStyle.Bold)
        PositionAndSizeObjects()
        SetUp()
    End Sub
#End Region
#Region "Keyboard keypress interpreting"
    ''' <summary>
    ''' Codes of 0 or less are ignored. The first slot from 200 to 209 that holds the code acts when
    ''' the key is reserved fewer than two times, when slot 9 is off, or when slot 9 is on and this
    ''' window is active; so with slot 9 on, a shared key fires only in the active window. The slot
    ''' offset skips button 2: 200 maps to 0, 201 to 1, 202 to 3 and 203 to 4.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal AppKeyCode As Integer)
        If AppKeyCode <= 0 Then Exit Sub

        Dim ReservedCount As Integer = KeyControl.HowManyTimesIsKeyReserved(AppKeyCode)
        For iCount As Integer = 200 To 209
            If AppKeyCode = FilterData(WindowID, iCount) Then
                If ReservedCount < 2 Or FilterData(WindowID, 9) = 0 _
                 Or (FilterData(WindowID, 9) <> 0 And Setting(34) = WindowID) Then
                    iCount = iCount - 200
                    If iCount >= 2 Then iCount = iCount + 1
                    ClickButtonOnToolbar(iCount)
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The slot's current key is released and the slot is cleared, so the toolbar shows no key
    ''' while KeyControl's selection is open. The slot is remembered in LastIDKey, where a later
    ''' RETURNKEY command stores the chosen key.
    ''' </summary>
    Private Sub CallKeySelect(ByVal SettingID As Integer, ByVal TextDescription As String)
        KeyControl.UnreserveKey(FilterData(WindowID, SettingID))
        KeyControl.Show(0, 0, "Set Keyboard assignment for " & TextDescription, "filter", WindowID, FilterData(WindowID, SettingID))
        FilterData(WindowID, SettingID) = 0
        UpdateToolbar()
        LastIDKey = SettingID
    End Sub
    ''' <summary>
    ''' The setting is raised by one and wraps to FilterDataMin when it passes FilterDataMax. For
    ''' example, with a minimum of 0 and a maximum of 3, the value 3 becomes 0.
    ''' </summary>
    Private Function IncrementSetting(ByVal SettingID As Integer)
        'Purpose: The setting specified becomes the next item on its list.

        FilterData(WindowID, SettingID) = FilterData(WindowID, SettingID) + 1
        If FilterData(WindowID, SettingID) > FilterDataMax(SettingID) Then
            FilterData(WindowID, SettingID) = FilterDataMin(SettingID)
        End If
    End Function
#End Region
#End Region
End Class 'frmFilter
