Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tool bar from this Player's PlayerData row. Slot 50 shows it, 22 is the edit
    ''' button text mode (a flat tool bar when 0) and 67 the wrappable mode. The buttons take their
    ''' text modes from slots 100 to 112 and their keys from slots 80 to 92, in button order, as
    ''' ClickButtonOnToolbar and the key menus use them. The layout is redone only when this changes
    ''' the tool bar's height or visibility.
    ''' </summary>
    Private Sub UpdateToolBar()
        Dim PreviousVisible As Boolean = tb1.Visible
        Dim PreviousHeight As Integer = tb1.Height

        ' Hidden first, so a disabled tool bar always ends up hidden.
        tb1.Visible = False

        If PlayerData(WindowID, 50) <> 0 Then
            If PlayerData(WindowID, 22) = 0 Then tb1.Appearance = ToolBarAppearance.Flat Else tb1.Appearance = ToolBarAppearance.Normal
            ctmtb1EditButtonTextMode.Checked = Not (Val(PlayerData(WindowID, 22)) = 0)
            tb1.Wrappable = Not (Val(PlayerData(WindowID, 67)) = 0)
            ctmtb1Wrappable.Checked = tb1.Wrappable

            ' Tooltips and texts are reset on every call because SetButtonText appends the key
            ' name to them.
            tbbTempo.ToolTipText = "Tempo factor"
            tbbPitch.ToolTipText = "Pitch factor"
            tbbRate.ToolTipText = "Rate factor"
            tbbSource.ToolTipText = "Source"
            tbbMixer.ToolTipText = "Mixer"
            tbbPlayer.ToolTipText = "Link to"
            tbbZero.ToolTipText = "Zero"
            tbbPlayPause.ToolTipText = "Play/pause"
            tbbRewind.ToolTipText = "Rewind"
            tbbFF.ToolTipText = "Fast forward"
            tbbEject.ToolTipText = "Eject"
            tbbRepeat.ToolTipText = "Repeat"
            tbbOutput.ToolTipText = "Output"

            ' Slots 0 to 2 hold the tempo, pitch and rate factors, e.g. 32 shows "32x".
            tbbTempo.Text = PlayerData(WindowID, 0) & "x" : SetButtonText(tbbTempo, 100, 80)
            tbbPitch.Text = PlayerData(WindowID, 1) & "x" : SetButtonText(tbbPitch, 101, 81)
            tbbRate.Text = PlayerData(WindowID, 2) & "x" : SetButtonText(tbbRate, 102, 82)

            ' Playlist, mixer and linked player are zero-based and -1 means none, as in the menus.
            If PlayerData(WindowID, 34) < 0 Then tbbSource.Text = "Independent" Else tbbSource.Text = "Playlist " & PlayerData(WindowID, 34) + 1
            SetButtonText(tbbSource, 103, 83)
            If PlayerData(WindowID, 35) < 0 Then tbbMixer.Text = "No mixer" Else tbbMixer.Text = "Mixer " & PlayerData(WindowID, 35) + 1
            SetButtonText(tbbMixer, 104, 84)
            If PlayerData(WindowID, 36) < 0 Then tbbPlayer.Text = "No link" Else tbbPlayer.Text = "Player " & PlayerData(WindowID, 36) + 1
            SetButtonText(tbbPlayer, 105, 85)

            tbbZero.Text = "Zero" : SetButtonText(tbbZero, 106, 86)
            tbbPlayPause.Text = "Play/pause" : SetButtonText(tbbPlayPause, 107, 87)
            tbbRewind.Text = "Rew" : SetButtonText(tbbRewind, 108, 88)
            tbbFF.Text = "FF" : SetButtonText(tbbFF, 109, 89)
            tbbEject.Text = "Eject" : SetButtonText(tbbEject, 110, 90)
            tbbRepeat.Text = "Repeat" : SetButtonText(tbbRepeat, 111, 91)

            ' Slot 4 is the zero-based output; its name is Setting(51) onwards, so output 1 shows
            ' "Monitor [2]" with the default names.
            tbbOutput.Text = Setting(51 + PlayerData(WindowID, 4)) & " [" & PlayerData(WindowID, 4) + 1 & "]"
            SetButtonText(tbbOutput, 112, 92)

            ' The slots the ctmtb1Buttons menus toggle; rewind and fast forward use 57 and 58.
            tbbTempo.Visible = Not (Val(PlayerData(WindowID, 23)) = 0)
            tbbPitch.Visible = Not (Val(PlayerData(WindowID, 41)) = 0)
            tbbRate.Visible = Not (Val(PlayerData(WindowID, 42)) = 0)
            tbbSource.Visible = Not (Val(PlayerData(WindowID, 43)) = 0)
            tbbMixer.Visible = Not (Val(PlayerData(WindowID, 44)) = 0)
            tbbPlayer.Visible = Not (Val(PlayerData(WindowID, 45)) = 0)
            tbbZero.Visible = Not (Val(PlayerData(WindowID, 46)) = 0)
            tbbPlayPause.Visible = Not (Val(PlayerData(WindowID, 47)) = 0)
            tbbRewind.Visible = Not (Val(PlayerData(WindowID, 57)) = 0)
            tbbFF.Visible = Not (Val(PlayerData(WindowID, 58)) = 0)
            tbbEject.Visible = Not (Val(PlayerData(WindowID, 48)) = 0)
            tbbRepeat.Visible = Not (Val(PlayerData(WindowID, 61)) = 0)
            tbbOutput.Visible = Not (Val(PlayerData(WindowID, 49)) = 0)

            ctmtb1ButtonsTempo.Checked = Not (Val(PlayerData(WindowID, 23)) = 0)
            ctmtb1ButtonsPitch.Checked = Not (Val(PlayerData(WindowID, 41)) = 0)
            ctmtb1ButtonsRate.Checked = Not (Val(PlayerData(WindowID, 42)) = 0)
            ctmtb1ButtonsSource.Checked = Not (Val(PlayerData(WindowID, 43)) = 0)
            ctmtb1ButtonsMixer.Checked = Not (Val(PlayerData(WindowID, 44)) = 0)
            ctmtb1ButtonsLinkto.Checked = Not (Val(PlayerData(WindowID, 45)) = 0)
            ctmtb1ButtonsZero.Checked = Not (Val(PlayerData(WindowID, 46)) = 0)
            ctmtb1ButtonsPlayPause.Checked = Not (Val(PlayerData(WindowID, 47)) = 0)
            ctmtb1ButtonsPlayRewind.Checked = Not (Val(PlayerData(WindowID, 57)) = 0)
            ctmtb1ButtonsPlayFastForward.Checked = Not (Val(PlayerData(WindowID, 58)) = 0)
            ctmtb1ButtonsEject.Checked = Not (Val(PlayerData(WindowID, 48)) = 0)
            ctmtb1ButtonsRepeat.Checked = Not (Val(PlayerData(WindowID, 61)) = 0)
            ctmtb1ButtonsOutput.Checked = Not (Val(PlayerData(WindowID, 49)) = 0)

            tb1.Visible = True
        End If

        If tb1.Visible <> PreviousVisible Or tb1.Height <> PreviousHeight Then PositionAndSizeObjects()
    End Sub

End Class
