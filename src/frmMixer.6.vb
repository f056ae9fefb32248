Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Code added to the Mixer form "
    ' setting changes
    ' memory of the form controls

    ' these get filled with the last values in the controls when changes are carried out
    Dim FadeOutStartMem As Object

    ''' <summary>
    ''' Redraws the fade diagram from the five fade controls. It also writes MixerData(WindowID, 6),
    ''' 91, 93, 83 and 84 and sets PPS and MixStartX, which UpdateStatusBars and DrawMixPosition
    ''' read, so it must run before them.
    ''' </summary>
    Private Sub DrawFaderImage()
        ' draw the images of the faders
        If Me.Visible = False Then Exit Sub
        ' A picture box under 10 pixels is hidden rather than drawn, so no bitmap is made from a
        ' zero or near-zero size.
        If pb1.Width < 10 Or pb1.Height < 10 Then
            pb1.Visible = False
            Exit Sub
        End If
        pb1.Visible = True

        ' get image dimensions
        Dim canvas As New Bitmap(pb1.Width, pb1.Height)
        Dim gr As Graphics = Graphics.FromImage(canvas)

        Dim ShadowFadeLength As Object = 0.25
        Dim ShadowTriggerLength As Object = 0.25

        Dim FO, FI, MedStaP As Object ' position where fades end
        ' The fades use the middle 80% of the height. For example, a height of 200 gives TopY 20
        ' and BottomY 180.
        Dim TopY As Integer = pb1.Height * 0.1
        Dim BottomY As Integer = pb1.Height - pb1.Height * 0.1
        Dim FadeHeight As Object = BottomY - TopY

        ' create pens
        Dim FadeOutPen As Pen = New Pen(Color.Green, 2)
        Dim FadeInPen As Pen = New Pen(Color.Blue, 2)
        Dim TriggerPen As Pen = New Pen(Color.Red, 1)
        Dim StartMediaPen As Pen = New Pen(Color.Yellow)
        Dim PositionPen As Pen = New Pen(Color.White, 1)
        ' draw in view
        ' first locate the end of the 2 fades
        FO = nudFadeOutStart.Value + nudFadeOutTime.Value
        FI = nudFadeInStart.Value + nudFadeInTime.Value
        MedStaP = nudFadeInStart.Value + nudStartMedia.Value
        ' find the lowest start time
        Dim StartP As Object = 0
        If nudFadeOutStart.Value < StartP Then StartP = nudFadeOutStart.Value
        If nudFadeInStart.Value < StartP Then StartP = nudFadeInStart.Value
        If FO < StartP Then StartP = FO
        If FI < StartP Then StartP = FI
        If MedStaP < StartP Then StartP = MedStaP
        ' find the highest time
        Dim EndP As Object = 0
        If nudFadeOutStart.Value > EndP Then EndP = nudFadeOutStart.Value
        If nudFadeInStart.Value > EndP Then EndP = nudFadeInStart.Value
        If FO > EndP Then EndP = FO
        If FI > EndP Then EndP = FI
        If MedStaP > EndP Then EndP = MedStaP
        ' Example: fade out start -1 and time 3 give FO 2. Fade in start 0 and time 4 give FI 4.
        ' Media 1 gives MedStaP 1. So StartP is -1, EndP is 4 and Total is 5.
        Dim Total As Object = EndP - StartP
        MixerData(WindowID, 6) = Total
        ' add the shadow triggering length (time for the person to SEE the trigger
        ' and press it) and the shadow fade length to the total time (test video
        ' length) we get the time for one bar
        Dim TotalPlusShadows As Object = Total + ShadowFadeLength + ShadowTriggerLength

        'and, the pixels to scroll per second;
        'DONT decide the speed!, based on the form width for the given track
        'length calulated
        PPS = pb1.Width / TotalPlusShadows
        Dim HighestNegat As Object = 0
        If nudFadeOutStart.Value < HighestNegat Then
            HighestNegat = nudFadeOutStart.Value
        End If
        If nudFadeInStart.Value < HighestNegat Then
            HighestNegat = nudFadeInStart.Value
        End If
        ' if everything is > 0 then make highest negat a negative value for the font
        ' colour
        HighestNegat = ShadowFadeLength + Math.Abs(HighestNegat)
        MixerData(WindowID, 91) = HighestNegat - ShadowFadeLength
        ' The large starting value only sets up a minimum. Slot 93 ends up holding the smaller of
        ' the two start times.
        Dim PosShadowLast As Object = 10000000
        If nudFadeOutStart.Value < PosShadowLast Then
            PosShadowLast = nudFadeOutStart.Value
        End If
        If nudFadeInStart.Value < PosShadowLast Then
            PosShadowLast = nudFadeInStart.Value
        End If
        MixerData(WindowID, 93) = PosShadowLast
        MixStartX = ShadowFadeLength * PPS
        'the total width of the fadeout and fadeout bar
        Dim FadeOutInWidth As Integer = pb1.Width - (ShadowTriggerLength * PPS)
        ' With PPS 100 and a shift of 1.25 s this is 125 pixels, the trigger line's x position.
        Dim HighestNegatstart As Integer = HighestNegat * PPS
        Dim WidthOffset As Integer = nudFadeOutStart.Value * PPS
        'work out the width and x positions of the 4 lines
        ' fade 1 out/start play of other file
        Dim X1 As Integer = HighestNegatstart + WidthOffset
        Dim width1 As Integer = nudFadeOutTime.Value * PPS
        ' The outgoing fade is drawn with FadeInPen (blue) to match the blue "Out Player" legend.
        ' The incoming fade uses FadeOutPen (green), matching "In Player".
        gr.DrawLine(FadeInPen, X1, TopY, X1 + width1, BottomY)
        ' fade 2 in/end play of other file
        Dim X2 As Integer = HighestNegatstart + CInt(nudFadeInStart.Value * PPS)
        Dim width2 As Integer = nudFadeInTime.Value * PPS
        gr.DrawLine(FadeOutPen, X2, BottomY, X2 + width2, TopY)
        ' fade-out other part
        gr.DrawLine(FadeInPen, 0, TopY, X1, TopY)
        ' fade-in this part
        gr.DrawLine(FadeOutPen, 0, BottomY, X2, BottomY)
        ' fade-in other part
        gr.DrawLine(FadeOutPen, X2 + width2, TopY, pb1.Width, TopY)
        ' fade-out other part 
        gr.DrawLine(FadeInPen, X1 + width1, BottomY, pb1.Width, BottomY)
        ' after audio start position arrow
        Dim X3 As Integer = X2 + (nudStartMedia.Value * PPS)

        ' The legend is drawn only when slot 12 is non-zero. Its text sits 60 pixels in from the
        ' right edge at 10-pixel steps.
        If MixerData(WindowID, 12) <> 0 Then
            ' vertical indicating lines
            Dim InfoFont As Font = New Font("Arial", 7, FontStyle.Regular, GraphicsUnit.Point)
            Dim v1 As Object = TopY
            gr.DrawString("Out Player", InfoFont, Brushes.Blue, pb1.Width - 60, v1)
            v1 = v1 + 10
            gr.DrawString("In Player", InfoFont, Brushes.Green, pb1.Width - 60, v1)
            v1 = v1 + 10
            gr.DrawString("Mix start/end", InfoFont, Brushes.White, pb1.Width - 60, v1)
            v1 = v1 + 10
            gr.DrawString("Trigger", InfoFont, Brushes.Red, pb1.Width - 60, v1)
            v1 = v1 + 10
            gr.DrawString("Media start", InfoFont, Brushes.Yellow, pb1.Width - 60, v1)
            v1 = v1 + 10
            gr.DrawString("Progress", InfoFont, Brushes.Black, pb1.Width - 60, v1)
            InfoFont.Dispose()
        End If

        ' draw the shadow triggers
        ' allow a single pixel difference between the shadow trigs and faders
        ' if they are too close together (ensure 1 pixel width) alter the fade values
        ' because if they are the same value then one is not visible
        ' AUDIO FADE START TIME (and the INDICATOR line when MEDIA())
        ' starts playing (ensure at least one pixel displayed)
        If FadeOutInWidth = MixStartX Or FadeOutInWidth = HighestNegatstart Or FadeOutInWidth = X3 Then FadeOutInWidth = FadeOutInWidth + 1
        ' START MIX
        If MixStartX = FadeOutInWidth Or MixStartX = HighestNegatstart Or MixStartX = X3 Then MixStartX = MixStartX + 1
        ' MIX COMPLETELY
        If HighestNegatstart = FadeOutInWidth Or HighestNegatstart = MixStartX Or HighestNegatstart = X3 Then HighestNegatstart = HighestNegatstart + 1
        ' MEDIA START POINT
        If X3 = FadeOutInWidth Or X3 = MixStartX Or X3 = HighestNegatstart Then X3 = X3 + 1
        ' draw lines from the faders to the shadow triggers
        gr.DrawLine(PositionPen, FadeOutInWidth, 0, FadeOutInWidth, pb1.Height)
        gr.DrawLine(PositionPen, MixStartX, 0, MixStartX, pb1.Height)
        gr.DrawLine(TriggerPen, HighestNegatstart, 0, HighestNegatstart, pb1.Height)
        gr.DrawLine(StartMediaPen, X3, 0, X3, pb1.Height)
        MixerData(WindowID, 83) = MixerData(WindowID, 91) + nudFadeOutStart.Value
        MixerData(WindowID, 84) = MixerData(WindowID, 91) + nudFadeInStart.Value
        gr.Dispose()
        FadeOutPen.Dispose()
        FadeInPen.Dispose()
        TriggerPen.Dispose()
        StartMediaPen.Dispose()
        PositionPen.Dispose()
        Dim OldImage As Image = pb1.Image
        pb1.Image = canvas
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub
    Private Sub UpdateStatusBars()
        ' provides info in the status bars of the window
        sbpMixTime.Text = Math.Round(MixerData(WindowID, 6), 2) & "s"
        sbpFadeName.Text = MixerData(WindowID, 29)
        If MixerData(WindowID, 80) <> 0 Then
            If MixerData(WindowID, 81) <> 0 Then
                sbpStatus.Text = "Previewing"
            Else
                sbpStatus.Text = "Mixing"
            End If
            ' Slot 82 is the mix position in seconds. It is compared against slots 83 and 84,
            ' which use the same shifted zero.
            sbpMixPosition.Text = Int(MixerData(WindowID, 82) / MixerData(WindowID, 6) * 100) & "% (" & Math.Round(MixerData(WindowID, 82), 2) & "s)"
            ' if the current mixer position is between the start and end of the fade then
            ' display it in the panel
            If MixerData(WindowID, 82) >= MixerData(WindowID, 83) And MixerData(WindowID, 82) < (MixerData(WindowID, 83) + nudFadeOutTime.Value) Then
                sbpOutVol.Text = "Fading out (" & Math.Round(MixerData(WindowID, 86)) & "%)"
            ElseIf MixerData(WindowID, 82) < MixerData(WindowID, 83) Then
                sbpOutVol.Text = "Before fade out (" & Math.Round(MixerData(WindowID, 85), 2) & "s)"
            Else
                sbpOutVol.Text = "Fully faded out"
            End If
            If MixerData(WindowID, 82) >= MixerData(WindowID, 84) And MixerData(WindowID, 82) < (MixerData(WindowID, 84) + nudFadeInTime.Value) Then
                sbpInVol.Text = "Fading in(" & Math.Round(MixerData(WindowID, 88)) & "%)"
            ElseIf MixerData(WindowID, 82) < MixerData(WindowID, 84) Then
                sbpInVol.Text = "Before fade in (" & Math.Round(MixerData(WindowID, 87), 2) & "s)"
            Else
                sbpInVol.Text = "Fully faded in"
            End If
        Else
            sbpStatus.Text = "Idle"
        End If
        ' Player slots 92 and 94 hold zero-based indexes, shown one-based. Any negative value is
        ' shown as "None".
        If MixerData(WindowID, 92) >= 0 Then
            sbpOutPlayer.Text = CStr(MixerData(WindowID, 92) + 1)
        Else
            sbpOutPlayer.Text = "None"
        End If

        If MixerData(WindowID, 94) >= 0 Then
            sbpInPlayer.Text = CStr(MixerData(WindowID, 94) + 1)
        Else
            sbpInPlayer.Text = "None"
        End If
    End Sub
    Private Sub DrawMixPosition()
        ' update the mix position marker is this is being displayed
        If lblMixPosition.Visible = False Then lblMixPosition.Visible = True
        Dim NewLeft As Integer
        ' Uses PPS and MixStartX from the last DrawFaderImage. MixStartX may have been nudged one
        ' pixel there.
        NewLeft = (MixerData(WindowID, 82) * PPS) + MixStartX
        lblMixPosition.Left = NewLeft
    End Sub
    Private Sub BecomeVisible()
        ' FORM CLASS MAIN WINDOW VISIBLE PROCEDURE
        FormLoading = True
        ' The mixer settings are checked before any MixerData slot is read into the form.
        Call Window.CheckMixerSettings(WindowID)
        SetUp()
        UpdateToolBar()
        PositionAndSizeObjects()
        WindowState = MixerData(WindowID, 1)
        Width = MixerData(WindowID, 4)
        Height = MixerData(WindowID, 5)
        Location = New System.Drawing.Point(MixerData(WindowID, 2), MixerData(WindowID, 3))
        ' Val turns the stored values into numbers. A NumericUpDown throws
        ' ArgumentOutOfRangeException if a value lies outside its Minimum or Maximum.
        nudFadeOutStart.Value = Val(MixerData(WindowID, 7))
        nudFadeOutTime.Value = Val(MixerData(WindowID, 8))
        nudFadeInStart.Value = Val(MixerData(WindowID, 9))
        nudFadeInTime.Value = Val(MixerData(WindowID, 10))
        nudStartMedia.Value = Val(MixerData(WindowID, 11))
        lblMixPosition.Width = 4
        Setting(39) = WindowID
        Setting(33) = WindowID
        tmrDisplay.Enabled = True
        FormLoading = False
    End Sub
    Private Sub frmMixer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FORM CLASS.LOAD PROCEDURE
        FormLoading = True
        ' Array.IndexOf returns -1 when this form is not in Mixer.
        WindowID = Array.IndexOf(Mixer, Me)
    End Sub


    ' fade name is changed to custom when user modifies fade times
    Private Sub FadeNameToCustom()
        ' sets mixer fade name to custom
        MixerData(WindowID, 29) = "Custom"
    End Sub
    ''' <summary>
    ''' The name becomes "Custom" on any click or key press, including one later refused by the
    ''' access check in ValueChanged.
    ''' </summary>
    Private Sub nudFadeOutStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFadeOutStart.KeyDown
        Call FadeNameToCustom()
    End Sub

    Private Sub nudFadeOutStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeOutStart.Click
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeOutTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeOutTime.Click
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeOutTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFadeOutTime.KeyDown
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeInStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeInStart.Click
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeInStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFadeInStart.KeyDown
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeInTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeInTime.Click
        Call FadeNameToCustom()
    End Sub
    Private Sub nudFadeInTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudFadeInTime.KeyDown
        Call FadeNameToCustom()
    End Sub
    Private Sub nudStartMedia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStartMedia.Click
        Call FadeNameToCustom()
    End Sub
    Private Sub nudStartMedia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudStartMedia.KeyDown
        Call FadeNameToCustom()
    End Sub

    Private Sub ctmNudsFontSizeIncrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmNudsFontSizeIncrease.Click
        If User.CheckAccess(UserAction.ChangeGUIFont, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        If MixerData(WindowID, 15) >= FontMax Then Exit Sub
        MixerData(WindowID, 15) = MixerData(WindowID, 15) + FontMove
        ' reset font descriptors
        SetUp()
        PositionAndSizeObjects()
    End Sub
    Private Sub ctmNudsFontSizeDecrease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmNudsFontSizeDecrease.Click
        If User.CheckAccess(UserAction.ChangeGUIFont, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        If MixerData(WindowID, 15) <= FontMin Then Exit Sub
        MixerData(WindowID, 15) = MixerData(WindowID, 15) - FontMove
        SetUp()
        PositionAndSizeObjects()
    End Sub
    Private Sub ctmNudsFontSizeDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmNudsFontSizeDefault.Click
        If User.CheckAccess(UserAction.ChangeGUIFont, " change the size of fonts on a Mixer Window") = False Then Exit Sub
        MixerData(WindowID, 15) = MixerDataDef(15)
        SetUp()
        PositionAndSizeObjects()
    End Sub
    ''' <summary>
    ''' Bold only changes font descriptors, so there is no PositionAndSizeObjects call as after a
    ''' size change.
    ''' </summary>
    Private Sub ctmNudsFontBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmNudsFontBold.Click
        If User.CheckAccess(UserAction.ChangeGUIFont, " change the style of fonts on a Mixer Window") = False Then Exit Sub
        ' bold
        If MixerData(WindowID, 16) = Int(1) Then
            MixerData(WindowID, 16) = Int(0)
        Else
            MixerData(WindowID, 16) = Int(1)
        End If
        SetUp()
    End Sub

    Private Sub nudFadeOutStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeOutStart.ValueChanged
        If FormLoading = False Then
            If User.CheckAccess(UserAction.ChangeMixerValues, "change the Mixer values") = False Then
                ' Restoring the old value raises ValueChanged again. That call finds the value
                ' already equal to the Mem value, so a further restore raises no event.
                nudFadeOutStart.Value = FadeOutStartMem
                Exit Sub
            End If
        End If
        DrawFaderImage()
        ' The Mem value is updated only after an accepted change, so a refusal always restores the
        ' last accepted value.
        FadeOutStartMem = nudFadeOutStart.Value
    End Sub
    Private Sub nudFadeOutTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeOutTime.ValueChanged
        If FormLoading = False Then
            If User.CheckAccess(UserAction.ChangeMixerValues, "change the Mixer values") = False Then
                nudFadeOutTime.Value = FadeOutTimeMem
                Exit Sub
            End If
        End If
        DrawFaderImage()
        FadeOutTimeMem = nudFadeOutTime.Value
    End Sub
    Private Sub nudFadeInStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeInStart.ValueChanged
        If FormLoading = False Then
            If User.CheckAccess(UserAction.ChangeMixerValues, "change the Mixer values") = False Then
                nudFadeInStart.Value = FadeInStartMem
                Exit Sub
            End If
        End If
        DrawFaderImage()
        FadeInStartMem = nudFadeInStart.Value
    End Sub
    Private Sub nudFadeInTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFadeInTime.ValueChanged
        If FormLoading = False Then
            If User.CheckAccess(UserAction.ChangeMixerValues, "change the Mixer values") = False Then
                nudFadeInTime.Value = FadeInTimeMem
                Exit Sub
            End If
        End If
        DrawFaderImage()
        FadeInTimeMem = nudFadeInTime.Value
    End Sub
#End Region
End Class
