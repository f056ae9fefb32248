' Shows and edits the audio output and general preferences stored in the shared Setting array,
' using the Media1 player to find the sound devices. On load, the sound system is started first;
' if that fails, the window closes. Otherwise empty output names are filled from Def, each device
' combo gets the list of detected devices, and setup copies stored values into the checkboxes and
' combos. The shared DeviceUpperBound is set while the device lists are filled, and setup reads it
' to check saved device indexes. The monitor checkbox handlers write changes straight back into
' Setting.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form

#Region "Form Load"
    ''' <summary>
    ''' Runs the load steps in a fixed order: start sound, fill missing names, list devices, then
    ''' copy settings into the controls.
    ''' </summary>
    Private Sub frmPreferences_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' If the player cannot start there are no devices to list, so the whole window is
            ' dropped rather than shown half filled.
            Media1.InitSoundSystem(1, 0, 0, 0, 0, 0)
        Catch eL As Exception
            Info.QueueMessage("Couldn't open Preferences Window", 1063)
            DebugControl.LogError("Preferences Window could not be opened because the Media Player failed to initialise", 172)
            ' Exit Sub is needed after Close so the device and setup steps below never run against
            ' a player that failed to start.
            Me.Close()
            Exit Sub
        End Try

        ' Must run before setup, which puts Setting(51) to Setting(60) on the output checkboxes,
        ' so no checkbox gets a blank caption.
        CheckOutputNames()
        Call LoadOutputDeviceNames()

        Call setup()
    End Sub
#End Region

#Region "Check Names"
    ''' <summary>
    ''' Entries 51 to 60 hold the ten output names, one per output checkbox.
    ''' </summary>
    Private Sub CheckOutputNames()
        Dim cnt As Integer

        For cnt = 51 To 60 'checks list names
            ' An empty stored name is replaced by its entry in Def with the same index, so a
            ' cleared name for output 3 falls back to Def(53).
            If Len(Setting(cnt)) < 1 Then Setting(cnt) = Def(cnt)
        Next cnt

    End Sub
#End Region

#Region "Load device names to combobox"
    ''' <summary>
    ''' Each of the ten output combos gets the same list, in the same order, so a combo's item index
    ''' equals the device number used by Media1.
    ''' </summary>
    Private Sub LoadOutputDeviceNames()
        Dim Ct As Integer
        Dim NoDev As String

        ' DeviceUpperBound is the highest valid device index, so with 3 devices it is 2, and with
        ' none it is -1, which selects the branch below.
        DeviceUpperBound = Media1.GetOutputDevicesCount() - 1
        If DeviceUpperBound >= 0 Then
            For Ct = 0 To DeviceUpperBound
                ' Adding in loop order keeps item Ct at position Ct, which lets setup use a stored
                ' device number directly as SelectedIndex.
                cmbOutput1.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput2.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput3.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput4.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput5.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput6.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput7.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput8.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput9.Items.Add(Media1.GetOutputDeviceDesc(Ct))
                cmbOutput10.Items.Add(Media1.GetOutputDeviceDesc(Ct))
            Next Ct
        Else
            'IT WILL USE DEFAULT DEVICE, SO DO NOT CHANGE IT
            NoDev = "No output devices detected!"
            ' With no devices, this message is the only item, at index 0, which is what setup
            ' selects when a stored device is out of range.
            cmbOutput1.Items.Add(NoDev)
            cmbOutput2.Items.Add(NoDev)
            cmbOutput3.Items.Add(NoDev)
            cmbOutput4.Items.Add(NoDev)
            cmbOutput5.Items.Add(NoDev)
            cmbOutput6.Items.Add(NoDev)
            cmbOutput7.Items.Add(NoDev)
            cmbOutput8.Items.Add(NoDev)
            cmbOutput9.Items.Add(NoDev)
            cmbOutput10.Items.Add(NoDev)
        End If
    End Sub
#End Region

#Region "Set up window"
    ''' <summary>
    ''' Copies stored values into the controls, so it must run after the combos have items and after
    ''' DeviceUpperBound is set.
    ''' </summary>
    Private Sub setup()

        ' With Option Strict Off, the number is converted to Boolean, so any nonzero value checks
        ' the box and 0 leaves it clear.
        chkOutput1.Checked = Int(Setting(61))
        chkOutput2.Checked = Int(Setting(62))
        chkOutput3.Checked = Int(Setting(63))
        chkOutput4.Checked = Int(Setting(64))
        chkOutput5.Checked = Int(Setting(65))
        chkOutput6.Checked = Int(Setting(66))
        chkOutput7.Checked = Int(Setting(67))
        chkOutput8.Checked = Int(Setting(68))
        chkOutput9.Checked = Int(Setting(69))
        chkOutput10.Checked = Int(Setting(70))

        ' Changing these Checked values raises the chkMonitor CheckedChanged handlers, so setup
        ' itself writes back to Setting(72) onward and runs ValidateMonitorBoxes.
        chkMonitor1.Checked = Int(Setting(72))
        chkMonitor2.Checked = Int(Setting(73))
        chkMonitor3.Checked = Int(Setting(74))
        chkMonitor4.Checked = Int(Setting(75))
        chkMonitor5.Checked = Int(Setting(76))
        chkMonitor6.Checked = Int(Setting(77))
        chkMonitor7.Checked = Int(Setting(78))
        chkMonitor8.Checked = Int(Setting(79))
        chkMonitor9.Checked = Int(Setting(80))
        chkMonitor10.Checked = Int(Setting(81))

        ' A disabled output greys out its device, channel, monitor and mono controls; this is set
        ' only here, from the stored state at load.
        cmbOutput1.Enabled = chkOutput1.Checked
        cmbOutput2.Enabled = chkOutput2.Checked
        cmbOutput3.Enabled = chkOutput3.Checked
        cmbOutput4.Enabled = chkOutput4.Checked
        cmbOutput5.Enabled = chkOutput5.Checked
        cmbOutput6.Enabled = chkOutput6.Checked
        cmbOutput7.Enabled = chkOutput7.Checked
        cmbOutput8.Enabled = chkOutput8.Checked
        cmbOutput9.Enabled = chkOutput9.Checked
        cmbOutput10.Enabled = chkOutput10.Checked

        cmbOutputChannel1.Enabled = chkOutput1.Checked
        cmbOutputChannel2.Enabled = chkOutput2.Checked
        cmbOutputChannel3.Enabled = chkOutput3.Checked
        cmbOutputChannel4.Enabled = chkOutput4.Checked
        cmbOutputChannel5.Enabled = chkOutput5.Checked
        cmbOutputChannel6.Enabled = chkOutput6.Checked
        cmbOutputChannel7.Enabled = chkOutput7.Checked
        cmbOutputChannel8.Enabled = chkOutput8.Checked
        cmbOutputChannel9.Enabled = chkOutput9.Checked
        cmbOutputChannel10.Enabled = chkOutput10.Checked

        chkMonitor1.Enabled = chkOutput1.Checked
        chkMonitor2.Enabled = chkOutput2.Checked
        chkMonitor3.Enabled = chkOutput3.Checked
        chkMonitor4.Enabled = chkOutput4.Checked
        chkMonitor5.Enabled = chkOutput5.Checked
        chkMonitor6.Enabled = chkOutput6.Checked
        chkMonitor7.Enabled = chkOutput7.Checked
        chkMonitor8.Enabled = chkOutput8.Checked
        chkMonitor9.Enabled = chkOutput9.Checked
        chkMonitor10.Enabled = chkOutput10.Checked

        chkMono1.Enabled = chkOutput1.Checked
        chkMono2.Enabled = chkOutput2.Checked
        chkMono3.Enabled = chkOutput3.Checked
        chkMono4.Enabled = chkOutput4.Checked
        chkMono5.Enabled = chkOutput5.Checked
        chkMono6.Enabled = chkOutput6.Checked
        chkMono7.Enabled = chkOutput7.Checked
        chkMono8.Enabled = chkOutput8.Checked
        chkMono9.Enabled = chkOutput9.Checked
        chkMono10.Enabled = chkOutput10.Checked

        ' Captions come from the names that CheckOutputNames has already filled in.
        chkOutput1.Text = CStr(Setting(51))
        chkOutput2.Text = CStr(Setting(52))
        chkOutput3.Text = CStr(Setting(53))
        chkOutput4.Text = CStr(Setting(54))
        chkOutput5.Text = CStr(Setting(55))
        chkOutput6.Text = CStr(Setting(56))
        chkOutput7.Text = CStr(Setting(57))
        chkOutput8.Text = CStr(Setting(58))
        chkOutput9.Text = CStr(Setting(59))
        chkOutput10.Text = CStr(Setting(60))


        cmbOutputChannel1.SelectedIndex = CInt(Setting(83))
        cmbOutputChannel2.SelectedIndex = CInt(Setting(84))
        cmbOutputChannel3.SelectedIndex = CInt(Setting(85))
        cmbOutputChannel4.SelectedIndex = CInt(Setting(86))
        cmbOutputChannel5.SelectedIndex = CInt(Setting(87))
        cmbOutputChannel6.SelectedIndex = CInt(Setting(88))
        cmbOutputChannel7.SelectedIndex = CInt(Setting(89))
        cmbOutputChannel8.SelectedIndex = CInt(Setting(90))
        cmbOutputChannel9.SelectedIndex = CInt(Setting(91))
        cmbOutputChannel10.SelectedIndex = CInt(Setting(92))

        ' Any saved device outside 0 to DeviceUpperBound falls back to the first item; with 3
        ' devices a saved 5 selects 0, and with no devices every value fails, selecting the
        ' placeholder.
        If Setting(41) < 0 Or Setting(41) > DeviceUpperBound Then
            cmbOutput1.SelectedIndex = 0
        Else
            cmbOutput1.SelectedIndex = CInt(Setting(41))
        End If
        If Setting(42) < 0 Or Setting(42) > DeviceUpperBound Then
            cmbOutput2.SelectedIndex = 0
        Else
            cmbOutput2.SelectedIndex = CInt(Setting(42))
        End If
        If Setting(43) < 0 Or Setting(43) > DeviceUpperBound Then
            cmbOutput3.SelectedIndex = 0
        Else
            cmbOutput3.SelectedIndex = CInt(Setting(43))
        End If
        If Setting(44) < 0 Or Setting(44) > DeviceUpperBound Then
            cmbOutput4.SelectedIndex = 0
        Else
            cmbOutput4.SelectedIndex = CInt(Setting(44))
        End If
        If Setting(45) < 0 Or Setting(45) > DeviceUpperBound Then
            cmbOutput5.SelectedIndex = 0
        Else
            cmbOutput5.SelectedIndex = CInt(Setting(45))
        End If
        If Setting(46) < 0 Or Setting(46) > DeviceUpperBound Then
            cmbOutput6.SelectedIndex = 0
        Else
            cmbOutput6.SelectedIndex = CInt(Setting(46))
        End If
        If Setting(47) < 0 Or Setting(47) > DeviceUpperBound Then
            cmbOutput7.SelectedIndex = 0
        Else
            cmbOutput7.SelectedIndex = CInt(Setting(47))
        End If
        If Setting(48) < 0 Or Setting(48) > DeviceUpperBound Then
            cmbOutput8.SelectedIndex = 0
        Else
            cmbOutput8.SelectedIndex = CInt(Setting(48))
        End If
        If Setting(49) < 0 Or Setting(49) > DeviceUpperBound Then
            cmbOutput9.SelectedIndex = 0
        Else
            cmbOutput9.SelectedIndex = CInt(Setting(49))
        End If
        If Setting(50) < 0 Or Setting(50) > DeviceUpperBound Then
            cmbOutput10.SelectedIndex = 0
        Else
            cmbOutput10.SelectedIndex = CInt(Setting(50))
        End If

        ' Set after the Enabled lines above, so a mono box for a disabled output can be checked
        ' but stay greyed out.
        chkMono1.Checked = Int(Setting(94))
        chkMono2.Checked = Int(Setting(95))
        chkMono3.Checked = Int(Setting(96))
        chkMono4.Checked = Int(Setting(97))
        chkMono5.Checked = Int(Setting(98))
        chkMono6.Checked = Int(Setting(99))
        chkMono7.Checked = Int(Setting(100))
        chkMono8.Checked = Int(Setting(101))
        chkMono9.Checked = Int(Setting(102))
        chkMono10.Checked = Int(Setting(103))


        'load settings tab
        chkDBAutoSave.Checked = (Val(Setting(170)) <> 0)
        chkDBMaintain.Checked = (Val(Setting(171)) <> 0)
        chkDBOffAir.Checked = (Val(Setting(172)) <> 0)
        chkDBModified.Checked = (Val(Setting(173)) <> 0)
        chkDBLocate.Checked = (Val(Setting(174)) <> 0)
        chkDBRemoveMissing.Checked = (Val(Setting(175)) <> 0)
        chkDBExtendSearch.Checked = (Val(Setting(109)) <> 0)

        ' Maintain gates the other four options it disables, and Locate further gates ExtendSearch
        ' and RemoveMissing, so those two are enabled only when both Maintain and Locate are
        ' checked.
        If chkDBMaintain.Checked = False Then
            chkDBOffAir.Enabled = False
            chkDBModified.Enabled = False
            chkDBLocate.Enabled = False
            chkDBRemoveMissing.Enabled = False
            chkDBExtendSearch.Enabled = False
        Else
            chkDBOffAir.Enabled = True
            chkDBModified.Enabled = True
            If chkDBLocate.Checked = True Then
                chkDBExtendSearch.Enabled = True
                chkDBRemoveMissing.Enabled = True
            Else
                chkDBExtendSearch.Enabled = False
                chkDBRemoveMissing.Enabled = False
            End If
        End If

        chkHistoryEnabled.Checked = (Val(Setting(176)) <> 0)
        lblHistoryFile.Text = Setting(178)
        ' Only whether a password is stored is shown; the label never shows the password text.
        If Len(Setting(179)) > 0 Then
            lblLockPassword.Text = "[ Set - right click to change ]"
        Else
            lblLockPassword.Text = "[ Not set - right click to set ]"
        End If

        chkOpenReLink.Checked = (Val(Setting(200)) <> 0)
        chkCloseReLink.Checked = (Val(Setting(201)) <> 0)
        chkRemoveReLink.Checked = (Val(Setting(202)) <> 0)

    End Sub
#End Region

    ''' <summary>
    ''' Saves the new state at once, then passes that entry's index to ValidateMonitorBoxes;
    ''' handlers 2 to 5 follow the same pattern for entries 73 to 76.
    ''' </summary>
    Private Sub chkMonitor1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMonitor1.CheckedChanged
        Setting(72) = Int(chkMonitor1.Checked)
        ' The extra parentheses make the argument an expression, so VB passes a copy even if the
        ' parameter is ByRef.
        ValidateMonitorBoxes((72))
    End Sub

    Private Sub chkMonitor2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMonitor2.CheckedChanged
        Setting(73) = Int(chkMonitor2.Checked)
        ValidateMonitorBoxes((73))
    End Sub

    Private Sub chkMonitor3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMonitor3.CheckedChanged
        Setting(74) = Int(chkMonitor3.Checked)
        ValidateMonitorBoxes((74))
    End Sub

    Private Sub chkMonitor4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMonitor4.CheckedChanged
        Setting(75) = Int(chkMonitor4.Checked)
        ValidateMonitorBoxes((75))
    End Sub

    Private Sub chkMonitor5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMonitor5.CheckedChanged
        Setting(76) = Int(chkMonitor5.Checked)
        ValidateMonitorBoxes((76))
    End Sub
End Class
