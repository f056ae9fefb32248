' Sets up and displays a query window and fills its result list. On load the form finds its own
' slot in the Query array, and that slot (WindowID) selects every per-window setting read through
' QueryData(WindowID, n). It also starts the Media1 sound engine at zero volume. BecomeVisible
' then builds the toolbar, the layout, the locations list and the result list from those settings.
' Row durations come from the database, or else from loading the file into Media1 player 0, and
' are written back. FormLoading stays True during setup, and RefreshingDuration stops the duration
' loop from re-entering while DoEvents runs.
Option Strict Off
Option Explicit On 
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports AudioDjStudio

Partial Public Class frmQuery
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    Private Sub frmQuery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FormLoading = True

        ' The form must already be stored in Query before Load runs; otherwise IndexOf returns -1
        ' and every later QueryData(WindowID, n) lookup uses -1 as the window index.
        WindowID = Array.IndexOf(Query, Me)

        ' Player 0 is used only to load files and read their length, and its volume is set to 0 so
        ' this window's player produces no sound.
        Media1.InitSoundSystem(1, 0, 0, 0, 0, 0)
        Media1.SetPlayerVolume(0, 0)

    End Sub

    ''' <summary>
    ''' Runs setup in an order each step depends on: CheckQuerySettings comes first because every
    ''' later step reads QueryData. UpdateToolBar comes before PositionAndSizeObjects because the
    ''' layout uses tb1.Height. Locations load before the status bar counts them.
    ''' </summary>
    Private Sub BecomeVisible()

        FormLoading = True

        Window.CheckQuerySettings(WindowID)

        SetUp()

        UpdateToolBar()

        PositionAndSizeObjects()

        LoadLocationsFromString()

        ' When no saved locations are restored, the available drives are listed instead, so the
        ' locations list is never left empty after setup.
        If lvwLocations.Items.Count = 0 Then AddAvailableDrives()

        UpdateLocationsStatusBar()

        RefreshListDuration()

        HighLightAndSelectAllRows()

        tmrDisplay.Enabled = True
        tmrSecond.Enabled = True

        ' The stored value is cast to FormWindowState, where 0 is Normal, 1 Minimized and 2
        ' Maximized.
        Me.WindowState = CInt(QueryData(WindowID, 19))

        Me.Width = QueryData(WindowID, 22)
        Setting(38) = WindowID
        ' Setting(32) marks this window as the current one; ActiveText reads it to decide whether
        ' the title gets angle brackets.
        Setting(32) = WindowID
        Me.Height = QueryData(WindowID, 23)

        ' Setting 21 is the left edge (X) and setting 20 is the top edge (Y).
        Me.Location = New Point(QueryData(WindowID, 21), QueryData(WindowID, 20))

        ListViewControl.AddDatabaseColumns(lvwList)

        FormLoading = False

    End Sub

    ''' <summary>
    ''' Loads the file into player 0 and returns its length as reported by GetSoundDuration. A
    ''' length below 1 gives -1. When LoadSound returns a negative value, the function value is
    ''' never assigned and the caller gets 0.
    ''' </summary>
    Private Function GetMediaDuration(ByVal FileName As String) As Integer

        Dim Output As Integer = Media1.LoadSound(0, FileName, True)
        If Output >= 0 Then
            '\\ We all good to go!
            Dim SoundDuration As Integer = Media1.GetSoundDuration(0)

            If SoundDuration >= 1 Then
                GetMediaDuration = SoundDuration
            Else
                GetMediaDuration = -1
            End If

            Exit Function

        End If

    End Function


    ''' <summary>
    ''' Clears all selections first, so that only the rows picked by HighLightAndSelectRow end up
    ''' selected.
    ''' </summary>
    Private Sub HighLightAndSelectAllRows()
        ListViewControl.SelectNone(lvwList)
        Dim I As Integer

        If lvwList.Items.Count > 0 Then
            For I = 0 To lvwList.Items.Count - 1
                HighLightAndSelectRow(I)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Resets the row to the normal text colour first, so a colour left from an earlier pass does
    ''' not stay. Column 1 holds the media path used for the database lookups.
    ''' </summary>
    Private Sub HighLightAndSelectRow(ByVal RowID As Integer)

        ListViewControl.RowForeColour(lvwList, RowID, SystemColors.WindowText)

        If QueryData(WindowID, 89) > 0 Then
            If DataBase.HasMediaPlayedBefore(lvwList.Items(RowID).SubItems(1).Text) Then

                    ListViewControl.RowForeColour(lvwList, RowID, Color.DarkViolet)

                    ' With setting 89 at 2, rows played before are also selected, not only
                    ' coloured; at 1 they are only coloured.
                    If QueryData(WindowID, 89) = 2 Then
                        lvwList.Items(RowID).Selected = True
                    End If


            End If
        End If

        ' This check runs after the played-before check, so a row matching both ends up Olive
        ' rather than DarkViolet.
        If QueryData(WindowID, 88) > 0 Then
            If DataBase.HasMediaPlayedInThisSession(lvwList.Items(RowID).SubItems(1).Text) Then
                ListViewControl.RowForeColour(lvwList, RowID, Color.Olive)
            End If
        End If

    End Sub

    Private Sub PopulateAllDBFields()

        If lvwList.Items.Count > 0 Then
            Proc.Show("Populating fields of Playlist " & WindowID + 1 & " from database")

            Dim I As Integer

            For I = 0 To lvwList.Items.Count - 1
                Proc.Progress("Populating fields of Playlist " & WindowID + 1 & " from database", lvwList.Items.Count - 1, I)
                Application.DoEvents()
                DataBase.PopulateListViewRow(lvwList, I)
            Next

            Proc.Hide("Populating fields of Playlist " & WindowID + 1 & " from database")
        End If

    End Sub

    ''' <summary>
    ''' Formats column 3 as a time, reading the file only when the column has no usable value.
    ''' Val("") is 0, so an empty cell triggers the file read. A raw "215000" is formatted through
    ''' MSToTime, while "3:35" gives Val 3 and, since it contains a colon, is left as it is.
    ''' </summary>
    Private Sub PopulateDuration(ByVal RowID As Integer)

        If Val(lvwList.Items(RowID).SubItems(3).Text) < 1 Then

            Dim Duration As Integer = GetMediaDuration(lvwList.Items(RowID).SubItems(1).Text)
            lvwList.Items(RowID).SubItems(3).Text = Processor.MSToTime(Duration, QueryData(WindowID, 92), QueryData(WindowID, 91))
            ' Str puts a leading space before non-negative numbers, so 215000 is stored as "
            ' 215000". A failed read stores -1 or 0.
            DataBase.Write(lvwList.Items(RowID).SubItems(1).Text, "duration", Str(Duration))

        Else

            If InStr(lvwList.Items(RowID).SubItems(3).Text, ":") = 0 Then
                lvwList.Items(RowID).SubItems(3).Text = Processor.MSToTime(CInt(Val(lvwList.Items(RowID).SubItems(3).Text)), QueryData(WindowID, 92), QueryData(WindowID, 91))
            End If

        End If

    End Sub


    Private Sub RefreshListDuration()

        ' DoEvents inside the loop can let another event call this method again; the flag makes
        ' that nested call return at once.
        If RefreshingDuration Then Exit Sub

        '\\ Update status symbol
        RefreshingDuration = True

        Dim I As Integer

        '\\ Then show progress

        If lvwList.Items.Count > 0 Then
            Proc.Show("Populating duration field of Query " & WindowID + 1)

            For I = 0 To lvwList.Items.Count - 1

                Proc.Progress("Populating duration field of Query " & WindowID + 1, lvwList.Items.Count - 1, I)

                Application.DoEvents()

                ' The cell is blanked so PopulateDuration decides only from the value the database
                ' puts back. When the database has none, the cell stays empty and the file is
                ' read.
                lvwList.Items(I).SubItems(3).Text = ""

                DataBase.PopulateSpecificColumnInListViewRow(lvwList, I, 3)

                PopulateDuration(I)

            Next

            Proc.Hide("Populating duration field of Query " & WindowID + 1)
        End If

        RefreshingDuration = False

    End Sub


    ''' <summary>
    ''' Mode 0 clears the caption, mode 1 keeps it, mode 2 replaces it with the key name, and any
    ''' other value appends the key. With caption "Start" and key text "F5", that gives "Start
    ''' (F5)". The tooltip gets the key appended in every mode, so callers must reset both Text and
    ''' ToolTipText before each call, or the key is repeated.
    ''' </summary>
    Private Sub SetButtonText(ByVal Tbb As System.Windows.Forms.ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)

        Dim ModeSetting As Integer = QueryData(WindowID, ModeSettingID)
        Dim KeySetting As Integer = QueryData(WindowID, KeySettingID)

        Dim KeyEnglish As String = KeyControl.GetEnglishDescription(KeySetting)

        If ModeSetting = 0 Then
            Tbb.Text = vbNullString
        Else
            If ModeSetting = 1 Then
            ElseIf ModeSetting = 2 Then
                Tbb.Text = KeyEnglish
            Else
                If Len(Tbb.Text) > 0 Then
                    Tbb.Text = Tbb.Text & " (" & KeyEnglish & ")"
                Else
                    Tbb.Text = KeyEnglish
                End If
            End If
        End If

        If Len(KeyEnglish) > 0 Then
            Tbb.ToolTipText = Tbb.ToolTipText & " (" & KeyEnglish & ")"
        End If

    End Sub


    ''' <summary>
    ''' The toolbar is hidden while it is rebuilt and stays hidden when setting 94 is 0.
    ''' </summary>
    Private Sub UpdateToolBar()
        '\\ Save size of toolbar before resize
        Dim TbVis As Boolean = tb1.Visible
        Dim TbHgt As Integer = tb1.Height

        tb1.Visible = False

        If QueryData(WindowID, 94) <> 0 Then

            If QueryData(WindowID, 96) = 0 Then
                tb1.Appearance = ToolBarAppearance.Flat
            Else
                tb1.Appearance = ToolBarAppearance.Normal
            End If

            '\\ Note: Code cannot trace dependencies to Query(wndWindowID, 96) if CtmText.IsItemChecked = Not(Query(wndWindowID, 96)) is used
            ctmtb1EditButtonTextMode.Checked = Not (Val(QueryData(WindowID, 96)) = 0)
            tb1.Wrappable = Not (Val(QueryData(WindowID, 80)) = 0)
            ctmtb1Wrappable.Checked = tb1.Wrappable

            tbbStart.ToolTipText = "Start search"
            tbbCancel.ToolTipText = "Cancel search"
            tbbSearchText.ToolTipText = "Show search text"
            tbbSearchMode.ToolTipText = "Search mode"
            tbbSearchIn.ToolTipText = "Search in mode"
            tbbFilter.ToolTipText = "Filter"
            tbbAddMode.ToolTipText = "Add mode"


            tbbStart.Text = "Start"
            SetButtonText(tbbStart, 50, 70)
            tbbCancel.Text = "Cancel"
            SetButtonText(tbbCancel, 51, 71)
            tbbSearchText.Text = "Text"
            SetButtonText(tbbSearchText, 52, 72)

            If QueryData(WindowID, 1) = 0 Then
                tbbSearchMode.Text = "Active"
            Else
                tbbSearchMode.Text = "Manual"
            End If

            SetButtonText(tbbSearchMode, 53, 73)

            If QueryData(WindowID, 8) = 0 Then
                tbbSearchIn.Text = "File"
            ElseIf QueryData(WindowID, 8) = 1 Then
                tbbSearchIn.Text = "Folder"
            ElseIf QueryData(WindowID, 8) = 2 Then
                tbbSearchIn.Text = "File/folder"
            End If

            SetButtonText(tbbSearchIn, 54, 74)

            If QueryData(WindowID, 3) = -1 Then
                tbbFilter.Text = "No filter"
            Else
                ' The filter index is stored from zero and shown from one, so index 0 shows
                ' "Filter 1"; -1 means no filter.
                tbbFilter.Text = "Filter " & QueryData(WindowID, 3) + 1
            End If

            SetButtonText(tbbFilter, 55, 75)

            If QueryData(WindowID, 98) = 0 Then
                tbbAddMode.Text = "Bottom"
            ElseIf QueryData(WindowID, 98) = 1 Then
                tbbAddMode.Text = "Top"
            ElseIf QueryData(WindowID, 98) = 2 Then
                tbbAddMode.Text = "Before"
            ElseIf QueryData(WindowID, 98) = 3 Then
                tbbAddMode.Text = "After"
            ElseIf QueryData(WindowID, 98) = 4 Then
                tbbAddMode.Text = "Random"
            End If

            SetButtonText(tbbAddMode, 56, 76)

            tbbStart.Visible = Not (Val(QueryData(WindowID, 60)) = 0)
            tbbCancel.Visible = Not (Val(QueryData(WindowID, 61)) = 0)
            tbbSearchText.Visible = Not (Val(QueryData(WindowID, 62)) = 0)
            tbbSearchMode.Visible = Not (Val(QueryData(WindowID, 63)) = 0)
            tbbSearchIn.Visible = Not (Val(QueryData(WindowID, 64)) = 0)
            tbbFilter.Visible = Not (Val(QueryData(WindowID, 65)) = 0)
            tbbAddMode.Visible = Not (Val(QueryData(WindowID, 66)) = 0)

            '\\ Note: Code cannot trace dependencies to Query(wndWindowID, x) if CtmItem.IsItemChecked = Not(Query(wndWindowID, x)) is used
            ctmtb1ButtonsStart.Checked = Not (Val(QueryData(WindowID, 60)) = 0)
            ctmtb1ButtonsCancel.Checked = Not (Val(QueryData(WindowID, 61)) = 0)
            ctmtb1ButtonsShowSearchText.Checked = Not (Val(QueryData(WindowID, 62)) = 0)
            ctmtb1ButtonsSearchMode.Checked = Not (Val(QueryData(WindowID, 63)) = 0)
            ctmtb1ButtonsSearchIn.Checked = Not (Val(QueryData(WindowID, 64)) = 0)
            ctmtb1ButtonsFilter.Checked = Not (Val(QueryData(WindowID, 65)) = 0)
            ctmtb1ButtonsAddMode.Checked = Not (Val(QueryData(WindowID, 66)) = 0)

            tb1.Visible = True
        End If

        ' The layout is redone only when the toolbar's height or visibility changed, since
        ' PositionAndSizeObjects places txtSearch from tb1.Height.
        If TbHgt <> tb1.Height Or TbVis <> tb1.Visible Then
            PositionAndSizeObjects()
        End If

    End Sub


    ''' <summary>
    ''' For WindowID 2, the current window gets the title "&lt; 3, Query &gt;" and any other window
    ''' gets "3, Query". The title is assigned only when it differs from the current one.
    ''' </summary>
    Private Sub ActiveText()

        Dim NewText As String

        If Setting(32) = WindowID Then
            NewText = "< " & WindowID + 1 & ", Query >"
        Else
            NewText = WindowID + 1 & ", Query"
        End If

        If NewText <> Me.Text Then
            Me.Text = NewText
        End If

    End Sub

    Private Sub RefreshMediaList()
        If lvwList.Items.Count > 0 Then

            Dim I As Integer

            For I = 0 To lvwList.Items.Count - 1
                ' Rebuilds each row's displayed text from the full path in column 1, using this
                ' window's path-format settings 7, 5 and 6.
                lvwList.Items(I).Text = Processor.PathFormat(lvwList.Items(I).SubItems(1).Text, QueryData(WindowID, 7), QueryData(WindowID, 5), True, QueryData(WindowID, 6))
            Next
        End If
    End Sub


    ''' <summary>
    ''' Returns how many of the five file-type boxes are checked, from 0 to 5. Count is late-bound
    ''' Object arithmetic under Option Strict Off.
    ''' </summary>
    Private Function CountFileTypes()
        Dim Count As Object = 0
        If chkMP3.Checked Then Count = Count + 1
        If chkWAV.Checked Then Count = Count + 1
        If chkOGG.Checked Then Count = Count + 1
        If chkWMA.Checked Then Count = Count + 1
        If chkMOD.Checked Then Count = Count + 1

        CountFileTypes = Count
    End Function


    Private Sub UpdateLocationsStatusBar()
        If lvwLocations.Items.Count() = 0 Then
            sbpLocationCount.Text = "No media locations"
        Else
            sbpLocationCount.Text = lvwLocations.Items.Count() & " media " & Processor.Plural("location", lvwLocations.Items.Count())
        End If

        If CountFileTypes() = 0 Then
            sbpFileTypeCount.Text = "No file types"
        Else
            sbpFileTypeCount.Text = CountFileTypes() & " file " & Processor.Plural("type", CountFileTypes())
        End If
    End Sub

    ''' <summary>
    ''' Horizontal insets add up to 48 pixels: with a form width of 600, tc1 gets 576, and
    ''' txtSearch, lvwList, lvwLocations and lvwRecent each get 552.
    ''' </summary>
    Private Sub PositionAndSizeObjects()

        Const BorderWidth As Integer = 12
        Const BorderHeight As Integer = 8
        Const BorderHeightToSearch As Integer = 8
        Const BorderLeft As Integer = 12
        Const BorderTopBottom As Integer = 6
        Const BorderRight As Integer = 12

        Dim ToolBarHeight As Integer

        ' With the toolbar turned off its height counts as 0, so the search box moves up to the
        ' top border.
        If QueryData(WindowID, 94) <> 0 Then
            ToolBarHeight = tb1.Height
        Else
            ToolBarHeight = 0
        End If

        '.. tc1
        tc1.Width = Me.Width - BorderWidth * 2
        tc1.Height = Me.Height - 46

        '.. txtSearch
        txtSearch.Width = Me.Width - BorderWidth * 2 - BorderLeft - BorderRight
        ' With a 28-pixel toolbar, the search box starts at 34; a 20-pixel-high box then puts
        ' lvwList at 62.
        txtSearch.Top = ToolBarHeight + BorderTopBottom

        '.. lvwList
        lvwList.Top = BorderHeightToSearch + txtSearch.Top + txtSearch.Height
        lvwList.Width = Me.Width - BorderWidth * 2 - BorderLeft - BorderRight
        ' The list fills the space left after the status bar, the search box, its top offset and a
        ' fixed 114 pixels of other chrome, with the progress bar placed 8 pixels below it.
        lvwList.Height = Me.Height - sb1.Height - txtSearch.Height - txtSearch.Top - 114

        '.. prg1
        prg1.Width = tc1.Width
        prg1.Top = lvwList.Top + lvwList.Height + BorderHeight

        '.. lvwLocations
        lvwLocations.Width = Me.Width - BorderWidth * 2 - BorderLeft - BorderRight
        lvwLocations.Height = Me.Height - 260 - sb2.Height

        '.. gbFileTypes
        gbFileTypes.Top = lvwLocations.Top + lvwLocations.Height + 8
        gbFileTypes.Width = lvwLocations.Width

        lblMP3.Width = Me.Width - 144
        lblWAV.Width = lblMP3.Width
        lblOGG.Width = lblMP3.Width
        lblWMA.Width = lblMP3.Width
        lblMOD.Width = lblMP3.Width

        '.. lvwRecent
        lvwRecent.Width = Me.Width - BorderWidth * 2 - BorderLeft - BorderRight
        lvwRecent.Height = Me.Height - 96

        tabSettings.Width = tc1.Width - 24
        tabSettings.Height = tc1.Height - 48

        '.. gbKeyboard
        gbKeyboard.Width = tabSettings.Width - 24
        gbKeyboard.Height = tabSettings.Height - 48

        '.. gbDisplay
        gbDisplay.Width = gbKeyboard.Width
        ' The display, database and error-correction group boxes all take gbKeyboard's size, so
        ' changing gbKeyboard's formula resizes all four boxes.
        gbDisplay.Height = gbKeyboard.Height
        '.. gbDatabase
        gbDatabase.Width = gbKeyboard.Width
        gbDatabase.Height = gbKeyboard.Height
        '.. gbErrorCorrection
        gbErrorCorrection.Width = gbKeyboard.Width
        gbErrorCorrection.Height = gbKeyboard.Height

        chkActiveAssignments.Width = gbKeyboard.Width - 32
        chkShowToolBar.Width = chkActiveAssignments.Width
        chkShowStatusBar.Width = chkActiveAssignments.Width
        chkPopulateOtherDBFields.Width = chkActiveAssignments.Width

        cmbPreviouslyPlayed.Width = chkActiveAssignments.Width
        cmbPlayedInSession.Width = chkActiveAssignments.Width

    End Sub

End Class
