Option Strict Off
Option Explicit On

Imports System.DirectoryServices
Imports System.ComponentModel
Imports System.Web
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports AudioDjStudio

Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

#Region "user"
#Region "subroutines"
    Private Sub UpdateStatusBar()

        'update bank count at the bottom left hand corner of the form
        If Int(Setting(71)) = 0 Then
            sbpBankCount.Text = "No Sample Banks"
        Else
            sbpBankCount.Text = Setting(71) & Processor.Plural(" Sample Bank", Setting(71))
        End If

        'update suppress level
        sbpSuppress.Text = CStr(TalkoverSuppress) & "%"

        'update selected count
        SetHowManyPlayersPlaying()

        'update playing / paused count
        If SamplePlayerData(WindowID, 45) = 0 Then
            sbpMedia.Text = "No Sample's playing"
        Else
            sbpMedia.Text = SamplePlayerData(WindowID, 45) & Processor.Plural(" Sample", SamplePlayerData(WindowID, 45)) & " playing"
        End If

        'display selected time
        Dim stext As String = HowManySelectedSamples() & " selected"
        ' The time is shown only when something is selected and the time format in slot 88 is
        ' above 0.
        If (HowManySelectedSamples() > 0) And (SamplePlayerData(WindowID, 88) > 0) Then
            stext &= " (" & Processor.MSToSampleTime(SamplePlayerData(WindowID, 46), SamplePlayerData(WindowID, 88)) & ")"
        End If
        sbpSelected.Text = stext

    End Sub

    Private Sub UpdateSampleBankList()
        Dim ptr As Integer

        'show on the context menu the available sample banks
        For ptr = 0 To SampleBankName.GetUpperBound(0)
            ' Menu item ptr stands for bank ptr + 1. Items past the bank count in Setting(71) are
            ' hidden rather than removed.
            If ptr + 1 <= Setting(71) Then
                ctmtb1Bank.MenuItems(ptr).Text = SampleBankName(ptr) & " (" & CStr(ptr + 1) & ")"
                ctmtb1Bank.MenuItems(ptr).Visible = True
                ' The bank already shown is disabled so it cannot be chosen again.
                If ptr = SamplePlayerData(WindowID, 6) Then
                    ctmtb1Bank.MenuItems(ptr).Enabled = False
                Else
                    ctmtb1Bank.MenuItems(ptr).Enabled = True
                End If
            Else
                ctmtb1Bank.MenuItems(ptr).Visible = False
            End If
        Next
    End Sub

    Private Sub DrawSampleBank()

        'determines appearance of the sample bank for the selected sample bank number
        'draws the sample bank
        'and puts in sample data

        Dim MaxSampleNameHeight As Object

        Dim x1 As Integer
        Dim y1 As Integer
        Dim NewFontFace As Font
        Dim Etext As New Font("Arial", SamplePlayerData(WindowID, 11), SamplePlayerData(WindowID, 12), GraphicsUnit.Point)
        Dim SampleIDWidth As Integer
        Dim SampleWidth As Object
        Dim TransportTop As Integer
        Dim StatusBarBottom As Object
        Dim TrackBarVolumeWidth As Integer
        Dim SampleHeight As Object

        'find out what the longest id description is
        SampleIDWidth = 0
        If Not SamplePlayerData(WindowID, 7) = 0 Then 'if fader rows are shown
            For y1 = 0 To BankHeightUBound
                If (y1 <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1) And Not (SamplePlayerData(WindowID, 7) = 0) Then 'if this row is visible
                    SampleID(y1).Font = Etext 'set font size
                    x1 = Processor.WidthOfLabel(SampleID(y1).Text, SampleID(y1).Font) 'find the width required by this sample label
                    If x1 > SampleIDWidth Then SampleIDWidth = x1 'keep the max width required
                End If
            Next
            ' Adds 6 pixels of padding beyond the widest label.
            SampleIDWidth += 6
        Else
            SampleIDWidth = 0
        End If

        'find volume track bar components width
        If SamplePlayerData(WindowID, 87) = 2 Then
            TrackBarVolumeWidth = 0
        Else
            TrackBarVolumeWidth = tbVolume(0).Width
        End If

        'find the width of each sample
        SampleWidth = ((tab1.Width - SampleIDWidth - TrackBarVolumeWidth) - 8) / SampleBankWidth(SamplePlayerData(WindowID, 6))

        'find the end of the toolbar
        If SamplePlayerData(WindowID, 86) <> 0 Then
            TransportTop = tb1.Height
        Else
            TransportTop = 0
        End If

        'find the start of the status bar
        StatusBarBottom = tab1.Height - TransportTop - sb1.Height - 42

        'draw the name of the columns if they exist starting at top of form to the transport top
        'draw the name of each column
        MaxSampleNameHeight = 0
        NewFontFace = New Font("Arial", SamplePlayerData(WindowID, 13), SamplePlayerData(WindowID, 14), GraphicsUnit.Point)
        If Not SamplePlayerData(WindowID, 8) = 0 Then 'if show column checked
            For x1 = 0 To BankWidthUBound
                Col(x1).Font = NewFontFace
                y1 = Processor.HeightOfLabel(Col(x1).Text, Col(x1).Font)
                ' The tallest column header sets the height of the whole header row.
                If y1 > MaxSampleNameHeight Then MaxSampleNameHeight = y1
            Next
            StatusBarBottom -= MaxSampleNameHeight
        Else
            MaxSampleNameHeight = 0
        End If

        'find the height of each sample
        SampleHeight = StatusBarBottom / SampleBankHeight(SamplePlayerData(WindowID, 6))

        'select which samples and column name to show
        For x1 = 0 To BankWidthUBound
            ' A column header shows only when it falls within the bank width and column headers
            ' are switched on.
            If (x1 <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1) And (Not (SamplePlayerData(WindowID, 8) = 0)) Then 'if this sample is visible
                Col(x1).Width = SampleWidth
                Col(x1).Font = NewFontFace
                Col(x1).Height = MaxSampleNameHeight
                Col(x1).ContextMenu = ctmColumnSelectors
                Col(x1).Top = TransportTop
                Col(x1).Left = (SampleIDWidth) + (SampleWidth * x1)
                Col(x1).TextAlign = ContentAlignment.MiddleCenter
                Col(x1).Appearance = Appearance.Button
                Col(x1).Visible = True
            Else
                Col(x1).Visible = False
            End If
        Next

        'find font for individual samples
        Dim buttonFont As New Font("Arial", SamplePlayerData(WindowID, 97), SamplePlayerData(WindowID, 98), GraphicsUnit.Point)

        'show the samples
        For x1 = 0 To Sample.GetUpperBound(0)
            Dim samcol As Integer = BankCol(x1)
            Dim samrow As Integer = BankRow(x1)

            'if not visible then make it not visible and skip the rest
            If (samcol <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1) And (samrow <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1) Then 'if this sample is visible
                'set sample height and width
                Sample(x1).Width = SampleWidth
                Sample(x1).Height = SampleHeight
                Sample(x1).Font = buttonFont
                ' Rows start below the toolbar and the header row.
                Sample(x1).Top = (SampleHeight * samrow) + (TransportTop + MaxSampleNameHeight)
                Sample(x1).Left = (SampleIDWidth) + (SampleWidth * samcol)
                Sample(x1).Visible = True
            Else
                Sample(x1).Visible = False
            End If
        Next

        'set volume bar 0 height and width
        For x1 = 0 To tbVolume.GetUpperBound(0)
            If (x1 <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1) And Not (SamplePlayerData(WindowID, 87) = 2) Then 'if the trackbar is visible
                'arrange it next to the sample it belongs to
                y1 = ColRowToSampID(0, x1)
                ' Aligned to the right edge of the toolbar.
                tbVolume(x1).Left = tb1.Width - tbVolume(x1).Width
                ' The bar starts 5 above its row and is 10 taller, so it overhangs the row by 5 at
                ' top and bottom. This reads Sample(y1).Top, so the samples must be placed before
                ' this loop.
                tbVolume(x1).Top = Sample(y1).Top - 5
                ' Mode 1 uses a single bar for the whole bank: bar 0 spans every row and the
                ' others are hidden. Mode 2 hides all bars, and any other value gives one bar per
                ' row.
                If SamplePlayerData(WindowID, 87) = 1 Then
                    If x1 > 0 Then
                        tbVolume(x1).Visible = False
                    Else
                        tbVolume(x1).Height = SampleHeight * SampleBankHeight(SamplePlayerData(WindowID, 6))
                        tbVolume(x1).Visible = True
                    End If
                Else
                    tbVolume(x1).Height = Sample(y1).Height + 10
                    tbVolume(x1).Visible = True
                End If
            Else
                tbVolume(x1).Visible = False
            End If
        Next

        'show the duration label if it is visible
        For x1 = 0 To BankHeightUBound
            If (x1 <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1) And Not (SamplePlayerData(WindowID, 7) = 0) Then 'if this sample is visible
                SampleID(x1).Width = SampleIDWidth
                SampleID(x1).Height = SampleHeight
                'arrange it next to the track bar it belongs to
                SampleID(x1).Top = Sample(ColRowToSampID(0, x1)).Top
                SampleID(x1).Left = 0
                SampleID(x1).TextAlign = ContentAlignment.MiddleRight
                SampleID(x1).Visible = True
            Else
                SampleID(x1).Visible = False
            End If
        Next

    End Sub

    Private Sub UpdateSampleIDs()
        Dim x1 As Integer

        'put in sample id heading
        For x1 = 0 To BankHeightUBound
            ' Row keys sit in slots 15 upward and column keys in slots 35 upward, so a
            ' BankHeightUBound above 19 would read column slots.
            SampleID(x1).Text = KeyControl.GetEnglishDescription(CInt(SamplePlayerData(WindowID, 15 + x1)))
            ' Keys without a description show as "[None]".
            If SampleID(x1).Text = "" Then SampleID(x1).Text = "[None]"
        Next
    End Sub

    Private Sub UpdateColumnIDs()
        Dim x1 As Integer

        'label each column if the column is checked to show
        For x1 = 0 To BankWidthUBound
            Col(x1).Text = KeyControl.GetEnglishDescription(CInt(SamplePlayerData(WindowID, 35 + x1)))
            If Col(x1).Text = "" Then Col(x1).Text = "[None]"
        Next

    End Sub

    Private Sub UpdateSampleText()

        Dim TotalTime As Object
        Dim SampleCol As Integer
        Dim SampleRow As Integer
        Dim x1 As Integer
        Dim Slash As String

        'show sample name
        For x1 = 0 To Sample.GetUpperBound(0)
            SampleCol = BankCol(x1)
            SampleRow = BankRow(x1)
            ' Slots outside the current bank's width and height are hidden.
            If (SampleCol <= SampleBankWidth(SamplePlayerData(WindowID, 6)) - 1) And (SampleRow <= SampleBankHeight(SamplePlayerData(WindowID, 6)) - 1) Then 'if this sample is visible
                If Len(SampleName(SamplePlayerData(WindowID, 6), SampleCol, SampleRow)) > 0 Then
                    Dim Duration As Object = GetMediaDuration(SampleFile(SamplePlayerData(WindowID, 6), SampleCol, SampleRow))
                    If SamplePlayerData(WindowID, 88) > 0 Then
                        ' The text reads "(duration) name (queue position)". The duration part
                        ' appears only when the format in slot 88 is above 0, and the queue
                        ' position only when the sample is selected.
                        Slash = "(" & Processor.MSToSampleTime(Duration, SamplePlayerData(WindowID, 88)) & ") "
                    Else
                        Slash = ""
                    End If
                    Slash &= SampleName(SamplePlayerData(WindowID, 6), SampleCol, SampleRow)
                    If IsSampleSelected(SamplePlayerData(WindowID, 6), x1) Then
                        Slash &= " (" & SelectedSampleQueuePosition(SamplePlayerData(WindowID, 6), x1) & ")"
                        TotalTime += Duration
                    End If
                    Sample(x1).Text = Slash
                Else
                    If IsSampleSelected(SamplePlayerData(WindowID, 6), x1) Then
                        ' A selected slot without a sample still shows its queue position.
                        Sample(x1).Text = "<selected (" & SelectedSampleQueuePosition(SamplePlayerData(WindowID, 6), x1) & ")>"
                    Else
                        Sample(x1).Text = ""
                    End If
                End If
                ' Written for every visible sample, so after the loop slot 46 holds the summed
                ' duration of the selected samples that have a name. Selected empty slots add
                ' nothing.
                SamplePlayerData(WindowID, 46) = TotalTime
                Sample(x1).Visible = True
            Else
                Sample(x1).Visible = False
            End If
        Next

    End Sub

    Private Sub ActiveText()
        Dim atext As String
        ' The active window, held in Setting(30), is marked with angle brackets. The number shown
        ' is WindowID + 1.
        If Setting(30) = WindowID Then
            atext = "< " & CStr(WindowID + 1) & ", Sample Player >"
        Else
            atext = CStr(WindowID + 1) & ", Sample Player"
        End If
        ' The caption is only assigned when it changes, since this runs on every display tick.
        If Not atext = Me.Text Then
            Me.Text = atext
        End If
    End Sub

    Private Sub BecomeVisible()
        ' FormLoading stays True while the saved settings, bank and size are applied, and is
        ' cleared only before the final layout.
        FormLoading = True

        Window.CheckSamplePlayerSettings(WindowID)

        UpdateStatusBar()
        UpdateSampleBankList()
        SetUp()
        LoadSampleBank()
        SetVolumeLevels()

        ' State is restored before size and location. Slots 1 to 5 hold state, left, top, width
        ' and height as saved by UpdateGlobalVariables.
        Me.WindowState = SamplePlayerData(WindowID, 1)
        Me.Width = SamplePlayerData(WindowID, 4)
        Me.Height = SamplePlayerData(WindowID, 5)
        Me.Location = New Point(SamplePlayerData(WindowID, 2), SamplePlayerData(WindowID, 3))

        tmrDisplay.Enabled = True
        tmrSecond.Enabled = True

        Setting(36) = WindowID
        Setting(30) = WindowID

        FormLoading = False

        PositionAndSizeObjects()

    End Sub

#End Region
#Region "form event procedures"
    Private Sub frmSamplePlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'this form is loading
        FormLoading = True

        'setup window id
        WindowID = Array.IndexOf(SamplePlayer, Me)

        'load audio dj studio
        Media1.InitSoundSystem(6, 0, 0, 0, 0, 0)

        'set up column checkboxes arrays
        For x As Integer = 0 To Col.GetUpperBound(0)
            Col(x) = New CheckBox
            Me.tpSamplePlayer.Controls.Add(Col(x))
            AddHandler Col(x).Click, AddressOf ColumnCheck_Click
        Next

        'set up sample button arrays
        For x As Integer = 0 To Sample.GetUpperBound(0)
            Sample(x) = New Button
            Sample(x).ContextMenu = ctmSample
            Sample(x).AllowDrop = True
            Me.tpSamplePlayer.Controls.Add(Sample(x))
            AddHandler Sample(x).Click, AddressOf SampleClicked
            AddHandler Sample(x).DragDrop, AddressOf SampleDragDrop
            AddHandler Sample(x).DragEnter, AddressOf SampleDragEnter
        Next

        'set up sample id button array
        For x As Integer = 0 To SampleID.GetUpperBound(0)
            SampleID(x) = New Button
            SampleID(x).ContextMenu = ctmSampleIDs
            Me.tpSamplePlayer.Controls.Add(SampleID(x))
            AddHandler SampleID(x).Click, AddressOf SampleIDClicked
        Next

        'set up bank menu
        For x As Integer = 0 To SampleBankName.GetUpperBound(0)
            ' One item per bank name, added in order so the item index matches the bank index used
            ' by UpdateSampleBankList.
            ctmtb1Bank.MenuItems.Add("", AddressOf SampleBankNameClicked)
        Next

        'set up width menu
        For x As Integer = 0 To BankWidthUBound
            ctmtb1Width.MenuItems.Add("Width: " & CStr(x + 1), AddressOf BankWidthClicked)
        Next

        'set up height menu
        For x As Integer = 0 To BankHeightUBound
            ctmtb1Height.MenuItems.Add("Height: " & CStr(x + 1), AddressOf BankHeightClicked)
        Next

        'set up progress array
        For x As Integer = 0 To Progress.GetUpperBound(0)
            Progress(x).BorderStyle = BorderStyle.FixedSingle
            Progress(x).BackColor = SystemColors.HotTrack
            Progress(x).TextAlign = ContentAlignment.MiddleRight
            Progress(x).ForeColor = SystemColors.ControlLightLight
            Me.tpSamplePlayer.Controls.Add(Progress(x))
            AddHandler Progress(x).Click, AddressOf ProgressClicked
        Next

        'set up picvu array
        For x As Integer = 0 To picVU.GetUpperBound(0)
            picVU(x).BorderStyle = BorderStyle.FixedSingle
            picVU(x).ForeColor = SystemColors.ControlLightLight
            Me.tpSamplePlayer.Controls.Add(picVU(x))
        Next

        'set up volume bar array
        For x As Integer = 0 To tbVolume.GetUpperBound(0)
            ' Volume runs from 0 to 100 with a tick every 10.
            tbVolume(x).Orientation = Orientation.Vertical
            tbVolume(x).ContextMenu = ctmVolume
            tbVolume(x).Minimum = 0
            tbVolume(x).Maximum = 100
            tbVolume(x).TickFrequency = 10
            tbVolume(x).TickStyle = TickStyle.TopLeft
            Me.tpSamplePlayer.Controls.Add(tbVolume(x))
            AddHandler tbVolume(x).ValueChanged, AddressOf VolumeChanged
        Next

        tbbBank.DropDownMenu() = ctmtb1Bank
        tbbBankHeight.DropDownMenu() = ctmtb1Height
        tbbBankWidth.DropDownMenu() = ctmtb1Width

    End Sub

    Private Sub frmSamplePlayer_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        'closed by X on window pressed, or task bar menu or cntrl>W

        'cancel this closure
        e.Cancel = True

        'is this user is not allowed to close the window
        If Not User.CheckAccess(46, "close Sample Player Window's") Then Exit Sub

        'hide the form
        Me.Hide()
        ' Setting(30) = -1 marks no active window before SetActiveWindows runs.
        If Setting(30) = WindowID Then
            Setting(30) = -1
            Window.SetActiveWindows()
        End If

        'stop the display timer
        tmrDisplay.Enabled = False
        tmrSecond.Enabled = False

        'close all the samples
        CloseAllSounds()

        'free up the key used to open this window
        KeyControl.ReReserveKeys()

    End Sub

    Private Sub ctmSamplePlayerActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSamplePlayerActive.Click
        'activate this window
        Setting(30) = WindowID
    End Sub

    Private Sub tmrSecond_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSecond.Tick

        TimeSinceSampleFileCheck += 1
        ' Uses >= so an interval of zero or less checks on every tick.
        If TimeSinceSampleFileCheck >= FileCheckInterval Then 'has the check interval passed since last check
            TimeSinceSampleFileCheck = 0

            'set colour of all samples depending on file present or missing
            If Not SamplePlayerData(WindowID, 59) = 0 Then
                SetAllSampleColours()
            End If

        End If

    End Sub

    Private Sub tmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick

        'see if any sounds need to be told to open high priority
        CommandControl()

        'update global variables to reflect what is happening
        UpdateGlobalVariables()

        'check sounds that need closing
        CheckCloseSound()

        'handles the queue of selected sounds when a sound just finished playing
        QueueControl()

        'update form with current info
        SetHowManyPlayersPlaying()

        'supply the talkover control info the number of people talking
        TalkoverSuppressControl()

        'if this form is hidden then don't update it
        If Not Me.Visible Then Exit Sub

        'displays which window is active
        ActiveText()

        'updates sample progress bar and vu meter and time
        ProgressControl()

    End Sub
#End Region
#Region "subsubroutines"

    Private Sub UpdateGlobalVariables()

        ' Skipped while hidden so a hidden window does not overwrite its saved position and size.
        If Not Me.Visible Then Exit Sub 'keep win size when display off

        'save size and location if window not minimised
        SamplePlayerData(WindowID, 1) = Int(Me.WindowState) 'save if minised, maximized or normal size
        ' Bounds are saved only in the Normal state, so restoring from minimised or maximised
        ' returns to the last normal bounds.
        If Me.WindowState = FormWindowState.Normal Then 'if not minimized or maximised
            SamplePlayerData(WindowID, 3) = Me.Top
            SamplePlayerData(WindowID, 2) = Me.Left
            SamplePlayerData(WindowID, 4) = Me.Width
            SamplePlayerData(WindowID, 5) = Me.Height
        End If

    End Sub

    Private Sub CommandControl()

        If SamplePlayerQueue(WindowID).Count > 0 Then
            ' Only one queued command is handled per tick, so a backlog drains one per tick.
            CommandProcess(SamplePlayerQueue(WindowID).Dequeue)
        End If

    End Sub

#End Region
#End Region

End Class
