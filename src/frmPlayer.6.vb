' Copies the player window's live playback state, slider settings and window geometry into this
' window's row of the shared PlayerData table, keyed by WindowID. It also builds toolbar button
' captions and tooltips from the key settings stored in that row.
#Region " Imports Statements "

Imports Microsoft.VisualBasic.DateAndTime
Imports AudioDjStudio
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Security.Cryptography

#End Region

Partial Public Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region " Local variables "

#End Region

#Region " Update Properties "

    ''' <summary>
    ''' Returns at once while the form is hidden, so a hidden window keeps its last stored values.
    ''' </summary>
    Private Sub UpdateGlobalVariables()
        'Update status
        If Not Visible Then Return

        PlayerData(WindowID, 3) = Int(Media1.GetPlayerStatus(0))

        ' Column 6 holds -1, VB's True, only when a sound with positive duration is loaded, and 0
        ' otherwise.
        If Media1.GetSoundDuration(0) > 0 Then
            PlayerData(WindowID, 6) = -1
        Else
            PlayerData(WindowID, 6) = 0
        End If

        PlayerData(WindowID, 7) = Media1.GetSoundDuration(0)

        'Update visual objects
        PlayerData(WindowID, 8) = tbVolume.Value
        ' Slider value is scaled down by SliderFactor, as SetUp scales it back up, e.g. value
        ' 250 with SliderFactor 10 stores 25.
        PlayerData(WindowID, 9) = CDbl(tbTempo.Value.ToString.Trim) / SliderFactor
        PlayerData(WindowID, 10) = CDbl(tbPitch.Value.ToString.Trim) / SliderFactor
        PlayerData(WindowID, 11) = CDbl(tbRate.Value.ToString.Trim) / SliderFactor

        PlayerData(WindowID, 29) = Int(Me.WindowState)
        ' Column 74 is the plain remaining time, and column 73 also subtracts column 13. For
        ' example, duration 200, column 13 at 10 and position 50 give 140 and 150.
        PlayerData(WindowID, 73) = Media1.GetSoundDuration(0) - PlayerData(WindowID, 13) - Media1.GetCurrentPos(0)
        PlayerData(WindowID, 74) = Media1.GetSoundDuration(0) - Media1.GetCurrentPos(0)

        ' Bounds are saved only in the Normal state, so minimized or maximized bounds never
        ' overwrite the stored size.
        If Me.WindowState = FormWindowState.Normal Then
            PlayerData(WindowID, 30) = Me.Top
            PlayerData(WindowID, 31) = Me.Left
            PlayerData(WindowID, 32) = Me.Width
            PlayerData(WindowID, 33) = Me.Height
        End If


        PlayerData(WindowID, 40) = Media1.GetCurrentPos(0)
    End Sub

#End Region

    Private Sub SetButtonText(ByVal Tbb As ToolBarButton, ByVal ModeSettingID As Integer, ByVal KeySettingID As Integer)
        Dim KeyCode As Integer
        Dim KeyName As String
        Dim Tag As Integer = CInt(PlayerData(WindowID, ModeSettingID))

        KeyCode = CInt(PlayerData(WindowID, KeySettingID))
        KeyName = KeyControl.GetEnglishDescription(KeyCode)

        ' Mode 0 clears the text and 1 leaves it unchanged. Mode 2 replaces it with the key name.
        ' Any other mode appends the name in parentheses, or uses it alone when the text is empty.
        If Tag = 0 Then
            'Disabled
            Tbb.Text = Nothing
        ElseIf Tag = 1 Then
            'Show keycode
        ElseIf Tag = 2 Then
            'Show key text
            Tbb.Text = KeyName
        Else
            'Text and keycode
            If Len(Tbb.Text) > 0 Then
                Tbb.Text = Tbb.Text & " (" & KeyName & ")"
            Else
                Tbb.Text = KeyName
            End If
        End If

        ' In every mode, the tooltip gets the key name only when that name is non-empty.
        If Len(KeyName) > 0 Then Tbb.ToolTipText = Tbb.ToolTipText & " (" & KeyName & ")"
    End Sub

End Class
