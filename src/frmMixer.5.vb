' Keeps one mixer window's fonts, toolbar, caption and layout in step with its row of the shared
' MixerData table, selected by WindowID. SetUp and UpdateToolBar read settings from that row into
' controls and menus, and UpdateGlobalVariables writes the window's geometry and fade values back
' into it. Resize and VisibleChanged lead to PositionAndSizeObjects, which lays every control out
' relative to tab1 and then redraws the fader image. Layout and saving are skipped while the form
' is hidden. Closing is always cancelled; when access is granted the window is hidden, the
' active-player setting is released if it pointed here, and other players are sent MIXERCLOSED.
Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form
#Region " Windows Forms Designer generated code "


#End Region

    ''' <summary>
    ''' Column 1 holds the window state, columns 2 to 5 hold left, top, width and height, and
    ''' columns 7 to 11 hold the five up-down values.
    ''' </summary>
    Private Sub UpdateGlobalVariables()
        'UPDATE VARIABLES FOR SAVING SETTINGS
        'DELAYED UPDATING WHEN RESIZE VARIABLES ARE AVAILABLE TO PREVENT ERRORS WHEN VISIBLE=FALSE

        If Me.Visible = False Then Exit Sub

        MixerData(WindowID, 1) = Int(Me.WindowState)
        ' Bounds are stored only in Normal state, so a minimized or maximized size never replaces
        ' the last restored position and size.
        If Me.WindowState = FormWindowState.Normal Then
            MixerData(WindowID, 3) = Me.Top
            MixerData(WindowID, 2) = Me.Left
            MixerData(WindowID, 4) = Me.Width
            MixerData(WindowID, 5) = Me.Height
        End If
        MixerData(WindowID, 7) = nudFadeOutStart.Value
        MixerData(WindowID, 8) = nudFadeOutTime.Value
        MixerData(WindowID, 9) = nudFadeInStart.Value
        MixerData(WindowID, 10) = nudFadeInTime.Value
        MixerData(WindowID, 11) = nudStartMedia.Value
    End Sub
    Private Sub frmMixer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancelling first keeps the form alive on both paths: a denied request leaves it open,
        ' and a granted one only hides it so it can be shown again.
        e.Cancel = True
        If User.CheckAccess(iAccess.eCloseMixerWindow, "close Mixer Window's") = False Then Exit Sub

        Me.Hide()

        ' If this window was the active player, the setting is cleared to -1 and
        ' Window.SetActiveWindows is left to choose again.
        If Setting(iSetting.ePlayer) = WindowID Then
            Setting(iSetting.ePlayer) = -1
            Window.SetActiveWindows()
        End If

        ' The display timer is stopped while the window is hidden, and keys are then reserved
        ' again.
        tmrDisplay.Enabled = False
        KeyControl.ReReserveKeys()

        Command.SendToAll("player", "MIXERCLOSED", WindowID, -1)
    End Sub
    Private Sub frmMixer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Column 0 records visibility as the integer form of the Boolean, so any nonzero value
        ' means shown.
        MixerData(WindowID, 0) = Int(Me.Visible)
        If Me.Visible Then BecomeVisible()
    End Sub
    Private Sub frmMixer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Outside loading, a resize without access is undone by restoring Normal state and the
        ' last accepted ResizeWidth and ResizeHeight. Those two fields change only after a
        ' permitted resize, which is what lets them serve as the fallback.
        If FormLoading = False Then
            If User.CheckAccess(iAccess.eResizeMaximizeMinimizeMixerWindow, "resize, minimize or maximize a Mixer Window") = False Then
                Me.WindowState = FormWindowState.Normal
                Me.Width = ResizeWidth
                Me.Height = ResizeHeight
                Exit Sub
            End If
        End If
        ResizeWidth = Me.Width
        ResizeHeight = Me.Height
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' The mode column chooses the caption. 0 clears it, 1 leaves it as set, 2 replaces it with the
    ''' key name, and any other value appends the key, so "Auto" with a key named F5 becomes "Auto
    ''' (F5)". The tooltip gains the key in parentheses whenever the key name is not empty.
    ''' </summary>
    Private Sub SetButtonText(ByVal Tbb As ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)
        Dim lMode As Integer
        Dim lKey As Integer
        Dim sKeyName As String

        lMode = MixerData(WindowID, ModeSettingID)
        lKey = MixerData(WindowID, KeySettingID)
        sKeyName = KeyControl.GetEnglishDescription(lKey)

        Select Case lMode
            Case 0 : Tbb.Text = Nothing
            Case 1
            Case 2 : Tbb.Text = sKeyName
            Case Else ' ACTION NAME & KEY
                If Len(Tbb.Text) > 0 Then
                    Tbb.Text = Tbb.Text & " (" & sKeyName & ")"
                Else
                    Tbb.Text = sKeyName
                End If
        End Select
        If Len(sKeyName) > 0 Then Tbb.ToolTipText = Tbb.ToolTipText & " (" & sKeyName & ")"
    End Sub
    Private Sub UpdateToolBar()
        Dim lOldVisible As Boolean
        Dim lOldExists As Boolean

        lOldVisible = tb1.Visible
        ' A toolbar with zero height counts as not yet existing.
        lOldExists = Not (tb1.Height = 0)
        tb1.Visible = False
        ' Column 102 switches the toolbar on. Column 101 selects the text mode, with 0 meaning a
        ' flat appearance, and column 104 controls wrapping.
        If MixerData(WindowID, 102) <> 0 Then
            If MixerData(WindowID, 101) = 0 Then tb1.Appearance = ToolBarAppearance.Flat Else tb1.Appearance = ToolBarAppearance.Normal
            ctmtb1EditButtonTextMode.Checked = MixerData(WindowID, 101)
            tb1.Wrappable = Not (Val(MixerData(WindowID, 104)) = 0)
            ctmtb1Wrappable.Checked = tb1.Wrappable

            ' Tooltips and captions are reset before each SetButtonText call, because that method
            ' appends the key name; without the reset, repeated updates would stack several key
            ' names onto the same button.
            tbbAuto.ToolTipText = "Auto mix"
            tbbMixNow.ToolTipText = "Mix now"
            tbbPreview.ToolTipText = "Preview mix"
            tbbPrefade.ToolTipText = "Prefade"

            ' Button settings come in groups: modes in columns 130 to 133, keys in 120 to 123, and
            ' visibility in 110 to 113.
            tbbAuto.Text = "Auto" : SetButtonText(tbbAuto, 130, 120)
            tbbMixNow.Text = "Mix" : SetButtonText(tbbMixNow, 131, 121)
            tbbPreview.Text = "Preview" : SetButtonText(tbbPreview, 132, 122)
            tbbPrefade.Text = "Prefade" : SetButtonText(tbbPrefade, 133, 123)

            tbbAuto.Visible = Not (Val(MixerData(WindowID, 110)) = 0)
            tbbMixNow.Visible = Not (Val(MixerData(WindowID, 111)) = 0)
            tbbPreview.Visible = Not (Val(MixerData(WindowID, 112)) = 0)
            tbbPrefade.Visible = Not (Val(MixerData(WindowID, 113)) = 0)

            ctmtb1ButtonsAuto.Checked = Not (Val(MixerData(WindowID, 110)) = 0)
            ctmtb1ButtonsMix.Checked = Not (Val(MixerData(WindowID, 111)) = 0)
            ctmtb1ButtonsPreview.Checked = Not (Val(MixerData(WindowID, 112)) = 0)
            ctmtb1ButtonsPrefade.Checked = Not (Val(MixerData(WindowID, 113)) = 0)
            tb1.Visible = True
        End If
        ' The labels are offset by the toolbar height, so the layout is recomputed when the
        ' toolbar's visibility or height state differs from what it was on entry.
        If lOldVisible <> tb1.Visible Or lOldExists <> tb1.Height Then PositionAndSizeObjects()
    End Sub
    Private Sub ActiveText()
        Dim sCaption As String

        If Setting(iSetting.ePlayer) = WindowID Then
            ' The caption shows a 1-based window number, and the brackets mark the active player.
            ' For example, WindowID 0 gives "< 1, Mixer >" when active and "1, Mixer" otherwise.
            ' Text is assigned only when it differs.
            sCaption = "< " & WindowID + 1 & ", Mixer >"
        Else
            sCaption = WindowID + 1 & ", Mixer"
        End If
        If sCaption <> Me.Text Then Me.Text = sCaption
    End Sub
    Private Sub SetUp()
        Dim fntMenus As Font
        Dim fntLabels As Font
        Dim fntStatusBars As Font

        'MENU "SHOW LEGEND"
        ctmImageShowLegend.Checked = MixerData(WindowID, 12)

        'MENU "LABELS FONT"
        fntLabels = New Font("Arial", MixerData(WindowID, 13), MixerData(WindowID, 14), GraphicsUnit.Point)
        lblFadeOutStart.Font = fntLabels
        lblFadeOutTime.Font = fntLabels
        lblFadeInStart.Font = fntLabels
        lblFadeInTime.Font = fntLabels
        lblStartMedia.Font = fntLabels
        ' Each font takes its size and style from a pair of columns: 13 and 14 for labels, 15 and
        ' 16 for up-downs, 17 and 18 for status bars, and 99 and 100 for the toolbar. The Bold
        ' menu item is checked only when the style equals Bold exactly, so Bold with Italic leaves
        ' it unchecked.
        If MixerData(WindowID, 14) = Int(System.Drawing.FontStyle.Bold) Then ctmLabelsFontBold.Checked = True Else ctmLabelsFontBold.Checked = False

        'NUMBERICUPDONS FONT
        fntMenus = New Font("Arial", MixerData(WindowID, 15), MixerData(WindowID, 16), GraphicsUnit.Point)
        nudFadeOutStart.Font = fntMenus
        nudFadeOutTime.Font = fntMenus
        nudFadeInStart.Font = fntMenus
        nudFadeInTime.Font = fntMenus
        nudStartMedia.Font = fntMenus
        If MixerData(WindowID, 16) = Int(System.Drawing.FontStyle.Bold) Then ctmNudsFontBold.Checked = True Else ctmNudsFontBold.Checked = False

        'STATUSBARS FONT
        fntStatusBars = New Font("Arial", MixerData(WindowID, 17), MixerData(WindowID, 18), GraphicsUnit.Point)
        sb1.Font = fntStatusBars
        sb2.Font = fntStatusBars

        ' The status bar height follows the font size plus 10, so size 8 gives 18, and sb2 copies
        ' sb1.
        sb1.Height = MixerData(WindowID, 17) + 10
        sb2.Height = sb1.Height
        If MixerData(WindowID, 18) = Int(System.Drawing.FontStyle.Bold) Then ctmsb1FontBold.Checked = True Else ctmsb1FontBold.Checked = False


        'TOOLBAR
        Dim fntToolBar As Font
        fntToolBar = New Font("Arial", MixerData(WindowID, 99), MixerData(WindowID, 100), GraphicsUnit.Point)
        tb1.Font = fntToolBar
        If MixerData(WindowID, 100) = Int(System.Drawing.FontStyle.Bold) Then ctmtb1FontBold.Checked = True Else ctmtb1FontBold.Checked = False

        'PICTUREBOXS PRESET MENU NAMES
        If Len(MixerData(WindowID, 19)) > 0 Then ctmImagePreset1.Text = MixerData(WindowID, 19)
        ' Columns 19 to 28 supply the names for presets 1 to 10; an empty entry keeps the existing
        ' menu text.
        If Len(MixerData(WindowID, 20)) > 0 Then ctmImagePreset2.Text = MixerData(WindowID, 20)
        If Len(MixerData(WindowID, 21)) > 0 Then ctmImagePreset3.Text = MixerData(WindowID, 21)
        If Len(MixerData(WindowID, 22)) > 0 Then ctmImagePreset4.Text = MixerData(WindowID, 22)
        If Len(MixerData(WindowID, 23)) > 0 Then ctmImagePreset5.Text = MixerData(WindowID, 23)
        If Len(MixerData(WindowID, 24)) > 0 Then ctmImagePreset6.Text = MixerData(WindowID, 24)
        If Len(MixerData(WindowID, 25)) > 0 Then ctmImagePreset7.Text = MixerData(WindowID, 25)
        If Len(MixerData(WindowID, 26)) > 0 Then ctmImagePreset8.Text = MixerData(WindowID, 26)
        If Len(MixerData(WindowID, 27)) > 0 Then ctmImagePreset9.Text = MixerData(WindowID, 27)
        If Len(MixerData(WindowID, 28)) > 0 Then ctmImagePreset10.Text = MixerData(WindowID, 28)

        'PICTUREBOXS AUTO SCALING
        tbbAuto.Pushed = Int(MixerData(WindowID, 98))
        ' The auto scaling state in column 98 drives the pushed toolbar button, and the menu check
        ' mirrors it.
        ctmImageAuto.Checked = tbbAuto.Pushed

        chkActiveAssignments.Checked = Not (Val(MixerData(WindowID, 103)) = 0)
        chkShowToolbar.Checked = Not (Val(MixerData(WindowID, 102)) = 0)
    End Sub
    Private Sub PositionAndSizeObjects()
        Dim lHalfNUDLabelWidth As Integer
        Dim lToolbarHeight As Integer
        Dim lp1 As Integer
        Dim sb2ComponentHeight As Integer

        If Me.Visible = False Then Exit Sub

        ' Every size below is derived from tab1, which fills the form less a 16-pixel width margin
        ' and a 48-pixel height margin.
        tab1.Width = Me.Width - 16
        tab1.Height = Me.Height - 48

        'POSITION AND SIZE NUDLABELS
        If MixerData(WindowID, 102) <> 0 Then lToolbarHeight = tb1.Height Else lToolbarHeight = 0


        lblFadeOutStart.Top = lToolbarHeight : lblFadeOutTime.Top = lblFadeOutStart.Top : lblFadeInStart.Top = lblFadeOutStart.Top : lblFadeInTime.Top = lblFadeOutStart.Top : lblStartMedia.Top = lblFadeOutStart.Top
        ' All five labels share one row under the toolbar, and each is one tenth of tab1's height.
        lblFadeOutStart.Height = Int(tab1.Height * 0.1) : lblFadeOutTime.Height = lblFadeOutStart.Height : lblFadeInStart.Height = lblFadeOutStart.Height : lblFadeInTime.Height = lblFadeOutStart.Height : lblStartMedia.Height = lblFadeOutStart.Height


        'POSITION AND SIZE NUDUPDONS
        nudFadeOutStart.Top = lblFadeOutStart.Top + lblFadeOutStart.Height + 8 : nudFadeOutTime.Top = nudFadeOutStart.Top : nudFadeInStart.Top = nudFadeOutStart.Top : nudFadeInTime.Top = nudFadeOutStart.Top : nudStartMedia.Top = nudFadeOutStart.Top

        lp1 = tab1.Width - 16
        ' The first four up-downs each get a fifth of the usable width, and the last takes
        ' whatever remains. For a form 616 wide, tab1 is 600, lp1 is 584, and 584 / 5 rounds to
        ' 117 on assignment to Integer.
        lHalfNUDLabelWidth = lp1 / 5
        nudFadeOutStart.Width = lHalfNUDLabelWidth : nudFadeOutTime.Left = nudFadeOutStart.Left + lHalfNUDLabelWidth : nudFadeOutTime.Width = lHalfNUDLabelWidth
        nudFadeInStart.Left = nudFadeOutTime.Left + lHalfNUDLabelWidth : nudFadeInStart.Width = lHalfNUDLabelWidth : nudFadeInTime.Left = nudFadeInStart.Left + lHalfNUDLabelWidth : nudFadeInTime.Width = lHalfNUDLabelWidth
        nudStartMedia.Left = nudFadeInTime.Left + lHalfNUDLabelWidth : nudStartMedia.Width = tab1.Width - nudFadeInTime.Left - nudFadeInTime.Width - 16

        ' Each label copies the left edge and width of the up-down beneath it.
        lblFadeOutStart.Width = nudFadeOutStart.Width : lblFadeOutStart.Left = nudFadeOutStart.Left
        lblFadeOutTime.Width = nudFadeOutTime.Width : lblFadeOutTime.Left = nudFadeOutTime.Left
        lblFadeInStart.Width = nudFadeInStart.Width : lblFadeInStart.Left = nudFadeInStart.Left
        lblFadeInTime.Width = nudFadeInTime.Width : lblFadeInTime.Left = nudFadeInTime.Left
        lblStartMedia.Width = nudStartMedia.Width : lblStartMedia.Left = nudStartMedia.Left

        'POSITION AND SIZE picbox/mixbitmap
        pb1.Top = nudFadeOutStart.Top + nudFadeOutStart.Height + 8 ' picbox/mixbitmap
        pb1.Width = tab1.Width - 24
        If sb2.Visible Then sb2ComponentHeight = sb2.Height Else sb2ComponentHeight = 0
        ' The picture box fills the height left under the up-downs after the status bars and a
        ' 44-pixel margin, counting sb2 only when it is visible.
        pb1.Height = tab1.Height - sb1.Height - sb2ComponentHeight - (nudFadeOutStart.Top + nudFadeOutStart.Height) - 44

        lblMixPosition.Top = pb1.Top
        lblMixPosition.Height = pb1.Height

        tabSettings.Width = tab1.Width - 24
        tabSettings.Height = tab1.Height - 40

        gbKeyboard.Width = tabSettings.Width - 24
        gbKeyboard.Height = tabSettings.Height - 48
        gbDisplay.Width = gbKeyboard.Width
        gbDisplay.Height = gbKeyboard.Height
        chkActiveAssignments.Width = gbDisplay.Width - 32
        chkShowToolbar.Width = chkActiveAssignments.Width

        ' Redrawing last makes the fader image match the new size of pb1.
        DrawFaderImage()
    End Sub
End Class
