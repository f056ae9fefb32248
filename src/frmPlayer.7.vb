' Refreshes the player window's three status bars and lays out its panels from per-window entries
' in PlayerData, indexed by WindowID. UpdateStatusBars reads position, duration and status from
' Media1 and values from the tempo, pitch, rate and volume sliders. It fills a bar only when that
' bar's flag is set and hides it otherwise. PositionAndSizeObjects uses the same three bar flags
' to work out the height left for the volume, slider and visual boxes, so turning a bar on or off
' also changes the layout. Layout calls UpdateVUMeter before placing the VU pictures, then reads
' their visibility.
Option Strict Off
Option Explicit On
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

#End Region

#Region "Window Specific Variables"

#End Region

    ''' <summary>
    ''' Each bar group follows one pattern: when its flag is non-zero its panels are filled and the
    ''' bar is shown, otherwise it is hidden. Visible is written only when it differs from the
    ''' wanted state, so an unchanged bar is left alone.
    ''' </summary>
    Private Sub UpdateStatusBars()

        ' update stats

        ' time info

        If PlayerData(WindowID, 51) <> 0 Then ' time info

            If PlayerData(WindowID, 6) <> 0 Then ' file loaded

                ' A negative position is shown as three dashes rather than formatted; the same
                ' negative check guards the duration and the two stored values below.
                If Media1.GetCurrentPos(0) >= 0 Then

                    ' MSToTime formats milliseconds using entries 66 and 65, passed in the same
                    ' order for all four time panels.
                    sbpTimePosition.Text = Processor.MSToTime(Media1.GetCurrentPos(0), PlayerData(WindowID, 66), PlayerData(WindowID, 65))

                Else

                    sbpTimePosition.Text = "---"

                End If

            Else

                sbpTimePosition.Text = "---"

            End If

            If PlayerData(WindowID, 6) <> 0 Then ' file loaded

                If Media1.GetSoundDuration(0) >= 0 Then

                    sbpDuration.Text = Processor.MSToTime(Media1.GetSoundDuration(0), PlayerData(WindowID, 66), PlayerData(WindowID, 65))


                Else

                    sbpDuration.Text = "---"

                End If

            Else

                sbpDuration.Text = "---"

            End If

            If PlayerData(WindowID, 6) <> 0 Then ' file loaded

                ' Entries 74 and 73 are read from PlayerData rather than queried from Media1.
                If PlayerData(WindowID, 74) >= 0 Then

                    sbpTimeTilEnd.Text = Processor.MSToTime(PlayerData(WindowID, 74), PlayerData(WindowID, 66), PlayerData(WindowID, 65))

                Else

                    sbpTimeTilEnd.Text = "---"

                End If

            Else

                sbpTimeTilEnd.Text = "---"

            End If

            If PlayerData(WindowID, 6) <> 0 Then ' file loaded

                If PlayerData(WindowID, 73) >= 0 Then

                    sbpTimeRemain.Text = Processor.MSToTime(PlayerData(WindowID, 73), PlayerData(WindowID, 66), PlayerData(WindowID, 65))

                Else

                    sbpTimeRemain.Text = "---"

                End If

            Else

                sbpTimeRemain.Text = "---"

            End If


            If Not sb5.Visible Then

                sb5.Visible = True

            End If

        ElseIf sb5.Visible Then

            sb5.Visible = False

        End If


        ' media rate

        If PlayerData(WindowID, 52) <> 0 Then

            ' Slider values are scaled by SliderFactor, e.g. with a factor of 10 a tempo slider at
            ' 1050 shows 105%.
            sbpTempo.Text = CStr(CDbl(tbTempo.Value.ToString.Trim) / SliderFactor) & "%"

            sbpPitch.Text = CStr(CDbl(tbPitch.Value.ToString.Trim) / SliderFactor) & "%"

            sbpRate.Text = CStr(CDbl(tbRate.Value.ToString.Trim) / SliderFactor) & "%"

            Dim intTempMax As Integer

            intTempMax = 0

            ' The panel shows the larger of SampleSuppress and TalkoverSuppress, floored at 0;
            ' e.g. 30 and 45 show 45%, and two negative values show 0%.
            If SampleSuppress > intTempMax Then intTempMax = SampleSuppress

            If TalkoverSuppress > intTempMax Then intTempMax = TalkoverSuppress

            sbpSuppress.Text = intTempMax & "%"


            sbpVolume.Text = tbVolume.Value & "%"

            If Not sb2.Visible Then

                sb2.Visible = True

            End If

        ElseIf sb2.Visible Then

            sb2.Visible = False

        End If

        ' media info

        If PlayerData(WindowID, 53) <> 0 Then

            If PlayerData(WindowID, 6) = True Then

                ' The displayed name is built by Processor.PathFormat from entries 14, 16, 17 and
                ' 15.
                sbpFileName.Text = Processor.PathFormat(PlayerData(WindowID, 14), PlayerData(WindowID, 16), PlayerData(WindowID, 17), True, PlayerData(WindowID, 15))

            Else

                sbpFileName.Text = "No media loaded"

            End If


            ' Checks run in order, so an unloaded window shows Empty without querying the player;
            ' each later branch queries the status again, and any value outside the five named
            ' constants shows Unknown.
            If PlayerData(WindowID, 6) = False Then

                sbpStatus.Text = "Empty"

            ElseIf Media1.GetPlayerStatus(0) = SoundPlaying Then

                sbpStatus.Text = "Playing"

            ElseIf Media1.GetPlayerStatus(0) = SoundPaused Then

                sbpStatus.Text = "Paused"

            ElseIf Media1.GetPlayerStatus(0) = SoundStopped Then

                sbpStatus.Text = "Stopped"

            ElseIf Media1.GetPlayerStatus(0) = SoundBuffering Then

                sbpStatus.Text = "Buff."

            ElseIf Media1.GetPlayerStatus(0) = SoundNone Then

                sbpStatus.Text = "None"

            Else

                sbpStatus.Text = "Unknown"

            End If

            If PlayerData(WindowID, 6) = True Then

                ' Percent is position divided by duration times 100, rounded to one decimal; e.g.
                ' 45000 of 180000 ms gives 25.0%.
                sbpPercent.Text = CStr(Decimal.Round(CDec(Media1.GetCurrentPos(0) / Media1.GetSoundDuration(0) * 100), 1)) & "%"

            Else

                sbpPercent.Text = "---"

            End If

            If Not sb1.Visible Then

                sb1.Visible = True

            End If


        ElseIf sb1.Visible Then

            sb1.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Y1 is the top offset reserved for the toolbar and X is the total height of the visible
    ''' status bars; both are taken off the height given to the playing-tab boxes.
    ''' </summary>
    Private Sub PositionAndSizeObjects()

        Dim Y1 As Integer
        Dim X1 As Integer

        Dim X As Integer

        Dim X2 As Integer


        ' deduct controll space

        Y1 = 0

        If PlayerData(WindowID, 50) <> 0 Then

            Y1 = tb1.Height

        End If

        ' deduct status bar space

        X = 0

        If PlayerData(WindowID, 51) <> 0 Then

            X = X + sb5.Height

        End If

        If PlayerData(WindowID, 52) <> 0 Then

            X = X + sb2.Height

        End If

        If PlayerData(WindowID, 53) <> 0 Then

            X = X + sb1.Height

        End If

        ' tab1 takes the form size less fixed margins of 24 across and 48 down, and the settings
        ' tab sits 24 inside it.
        tab1.Width = Width - 24

        tab1.Height = Height - 48

        tabSettings.Width = tab1.Width - 24

        tabSettings.Height = tab1.Height - 24


        gbVol.Top = Y1

        ' Example: tab1 height 400, toolbar 30 and two bars of 22 give gbVol a height of 400 - 30
        ' - 36 - 44 = 290.
        gbVol.Height = tab1.Height - Y1 - 36 - X


        ' X1 moves leftwards from the right edge. Each shown box (rate, then pitch, then tempo) is
        ' placed 8 pixels left of the previous one, e.g. width 600 and 60-wide boxes put rate at
        ' 524 and pitch at 456. Afterwards X1 is the left edge of the leftmost shown box.
        X1 = tab1.Width - 8

        If PlayerData(WindowID, 72) <> 0 Then

            X1 = X1 - gbRate.Width - 8

            gbRate.Left = X1

            gbRate.Top = gbVol.Top

            gbRate.Height = gbVol.Height

        End If
        If PlayerData(WindowID, 71) <> 0 Then

            X1 = X1 - gbPitch.Width - 8

            gbPitch.Left = X1

            gbPitch.Top = gbVol.Top

            gbPitch.Height = gbVol.Height

        End If

        If PlayerData(WindowID, 70) <> 0 Then

            X1 = X1 - gbTempo.Width - 8

            gbTempo.Left = X1

            gbTempo.Top = gbVol.Top

            gbTempo.Height = gbVol.Height

        End If

        ' Visibility is set after placement; hidden boxes keep their previous positions and take
        ' no space from X1.
        gbVol.Visible = Val(PlayerData(WindowID, 69)) <> 0
        gbTempo.Visible = Val(PlayerData(WindowID, 70)) <> 0
        gbPitch.Visible = Val(PlayerData(WindowID, 71)) <> 0
        gbRate.Visible = Val(PlayerData(WindowID, 72)) <> 0

        'control visibility

        If PlayerData(WindowID, 4) >= 0 AndAlso Setting(94 + PlayerData(WindowID, 4)) <> 0 Then

            picVisualVU.Width = 24

        Else

            picVisualVU.Width = 48

        End If


        ' UpdateVUMeter must run before the VU pictures are placed, because their Visible state,
        ' read below, decides whether gbVisual is shifted past them.
        UpdateVUMeter()


        picNoVU.Width = picVisualVU.Width


        ' X2 is the first free column after the volume box, or 0 when volume is hidden.
        If PlayerData(WindowID, 69) <> 0 Then

            X2 = gbVol.Left + gbVol.Width + 8

        Else

            X2 = 0

        End If

        If picNoVU.Visible = True Or picVisualVU.Visible = True Then

            picNoVU.Left = X2
            picNoVU.Top = gbVol.Top + 5
            picNoVU.Height = gbVol.Height - 5

            picVisualVU.Left = picNoVU.Left
            picVisualVU.Top = picNoVU.Top
            picVisualVU.Height = picNoVU.Height

            gbVisual.Left = picNoVU.Left + picNoVU.Width + 8

        Else

            gbVisual.Left = X2

        End If



        gbVisual.Top = gbVol.Top

        gbVisual.Height = gbVol.Height

        ' tab1.Width cancels out, so gbVisual ends 8 pixels before X1, filling the gap between the
        ' meter and the slider boxes.
        gbVisual.Width = tab1.Width - gbVisual.Left - (tab1.Width - X1) - 8


        ' Display tab pane

        gbDisplay1.Width = tabSettings.Width - 24

        gbDisplay1.Height = tabSettings.Height - 48

        gbDisplay2.Width = gbDisplay1.Width

        gbDisplay2.Height = gbDisplay1.Height

        ' Playlist


        gbAutoAssign.Width = gbDisplay1.Width

        gbAutoAssign.Height = gbDisplay1.Height

        ' Behaviour

        gbBehaviour.Width = gbDisplay1.Width

        gbBehaviour.Height = gbDisplay1.Height

        ' Keyboard

        gbKeyboard.Width = gbDisplay1.Width

        gbKeyboard.Height = gbDisplay1.Height


        ' Controls
        chkShowToolBar.Width = gbDisplay1.Width - 24

        chkActiveAssignments.Width = chkShowToolBar.Width

        chkShowTopStatusBar.Width = chkShowToolBar.Width

        chkShowMiddleStatusBar.Width = chkShowToolBar.Width

        chkShowBottomStatusBar.Width = chkShowToolBar.Width

        chkShowVUMeter.Width = chkShowToolBar.Width

        chkAutoPlaylistAssign.Width = chkShowToolBar.Width

        chkAutoMixerAssign.Width = chkShowToolBar.Width


        chkRemoveDependent.Width = chkShowToolBar.Width

        chkRemoveNotDependent.Width = chkShowToolBar.Width

        chkSampleFade.Width = chkShowToolBar.Width

        ' rate pane

        chkShowVolume.Width = chkShowToolBar.Width

        chkShowTempo.Width = chkShowToolBar.Width

        chkShowRate.Width = chkShowToolBar.Width

        chkShowPitch.Width = chkShowToolBar.Width

        chkRemoveFadeOut.Width = chkShowToolBar.Width

        ' The timeline is 7.5% of gbVisual's height and sits 8 pixels above its bottom; e.g.
        ' height 290 gives 21.75, stored as 22, at top 260.
        lblTimeLinePosition.Height = gbVisual.Height * 0.075

        lblTimeLinePosition.Top = gbVisual.Height - lblTimeLinePosition.Height - 8

        lblTimeLineBack.Top = lblTimeLinePosition.Top

        lblTimeLineBack.Height = lblTimeLinePosition.Height

        lblTimeLineBack.Width = gbVisual.Width - 16

        lblTimeLineBack.Left = 8


        ' Both timeline labels hide together when the box is too short, shown by the top falling
        ' under 8 or the height under 3.
        If lblTimeLinePosition.Top < 8 Or lblTimeLinePosition.Height < 3 Then

            lblTimeLinePosition.Visible = False

            lblTimeLineBack.Visible = False

        Else

            lblTimeLinePosition.Visible = True

            lblTimeLineBack.Visible = True

        End If

        ' The wave picture takes the height above the timeline less 28 and is hidden below 8
        ' pixels; e.g. 290 - 22 - 28 = 240.
        picWave.Height = gbVisual.Height - lblTimeLineBack.Height - 28

        picWave.Width = lblTimeLineBack.Width

        If picWave.Height < 8 Then

            picWave.Visible = False

        Else

            picWave.Visible = True

        End If

    End Sub
End Class
