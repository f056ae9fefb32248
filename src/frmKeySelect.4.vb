' Presents an on-screen keyboard from which another window picks a key combination, and sends the
' chosen code back to that window. A queued SHOW command is read one per timer tick and sets the
' title, the window to reply to and the key to highlight. It then seeds the modifier check boxes
' from that key and recolours every key button. Clicking a button or typing on the physical
' keyboard routes through ButtonPressed, which combines the key with the current Shift, Control
' and Alt state, sends a RETURNKEY command and hides the form. KCodes is filled on load and is the
' shared map from key code to button that both the colouring code and the selection code rely on,
' while the modifier boxes, status bar panels and key colours are kept in step through their
' CheckStateChanged and Click handlers.
Partial Public Class frmKeySelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recolours every key button, and enables or disables it, for the current modifier state. Each
    ''' non-empty KCodes slot index is combined with the left Control, Shift and Alt boxes into an
    ''' application key code. The code equal to HighlightKey is highlighted, unavailable codes are
    ''' coloured KeyNotAvailable and disabled, reserved codes get their own colour but stay
    ''' clickable, and the rest are normal. This must rerun after any modifier change, because the
    ''' same button stands for a different code under each combination.
    ''' </summary>
    Private Sub DisableReservedKeys(ByVal AppKeyCodeToIgnore As Integer)
        Dim KeyCode As Integer
        Dim VBKeyCodeToIgnore As Integer

        VBKeyCodeToIgnore = KeyControl.GetVBKeyCode(AppKeyCodeToIgnore)

        ' Slots with no button stay Nothing and are skipped, so the loop can run over the whole
        ' array bound rather than only the assigned indexes.
        For I As Integer = 0 To KCodes.GetUpperBound(0)
            If Not KCodes(I) Is Nothing Then

                ' Only the left boxes are read; the Click handlers copy the right boxes onto them,
                ' so either side of the keyboard gives the same code.
                KeyCode = KeyControl.GetAppKeyCode(I, chkControlL.Checked, chkShiftL.Checked, chkAlt.Checked)

                ' The highlight test comes first, so the key currently being edited is shown and
                ' clickable even when it would otherwise count as unavailable or reserved.
                If KeyCode <> HighlightKey Then
                    ' Disabling matters beyond looks: ButtonPressed refuses disabled buttons, so
                    ' an unavailable combination can be neither clicked nor typed.
                    If KeyControl.IsKeyAvailable(KeyCode) = False Then
                        KCodes(I).BackColor = KeyNotAvailable
                        KCodes(I).Enabled = False
                    ElseIf KeyControl.IsKeyReserved(KeyCode) Then
                        KCodes(I).BackColor = KeyReserved
                        KCodes(I).Enabled = True
                    Else
                        KCodes(I).BackColor = KeyNormal
                        KCodes(I).Enabled = True
                    End If
                Else
                    If Not KCodes(I) Is Nothing Then
                        KCodes(I).BackColor = KeyHighlight
                        KCodes(I).Enabled = True
                    End If
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Splits an application key code back into its modifier flags and ticks the matching boxes,
    ''' copying each left value to its right partner. Setting Checked raises CheckStateChanged,
    ''' which refreshes the status bar and box colours. The key buttons are not recoloured here, so
    ''' callers follow with DisableReservedKeys.
    ''' </summary>
    Private Sub SetKey(ByVal AppKeyCode As Integer)

        chkControlL.Checked = KeyControl.IsControl(AppKeyCode)
        chkControlR.Checked = chkControlL.Checked
        chkShiftL.Checked = KeyControl.IsShift(AppKeyCode)
        chkShiftR.Checked = chkShiftL.Checked
        chkAlt.Checked = KeyControl.IsAlt(AppKeyCode)

    End Sub

    ''' <summary>
    ''' Shows each held modifier's name in its own status bar panel (0 Shift, 1 Control, 2 Alt) and
    ''' blanks the panel otherwise. Only the left boxes are tested because the right boxes are
    ''' mirrored onto them.
    ''' </summary>
    Public Sub UpdateStatusBar()

        If chkShiftL.Checked Then
            sb1.Panels(0).Text = "SHIFT"
        Else
            sb1.Panels(0).Text = ""
        End If
        If chkControlL.Checked Then
            sb1.Panels(1).Text = "CONTROL"
        Else
            sb1.Panels(1).Text = ""
        End If
        If chkAlt.Checked Then
            sb1.Panels(2).Text = "ALT"
        Else
            sb1.Panels(2).Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Each of the five modifier boxes refreshes the status bar and the box colours whenever its
    ''' state changes, whether by a user click, by SetKey or by CheckKeyPress. Mirroring in the
    ''' Click handlers changes the partner box too, so one click can run this refresh twice. That is
    ''' harmless, because both calls only repaint from the current state.
    ''' </summary>
    Private Sub chkShiftL_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShiftL.CheckStateChanged

        UpdateStatusBar()
        ColourShiftControlAlt()

    End Sub

    Private Sub chkShiftR_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShiftR.CheckStateChanged

        UpdateStatusBar()
        ColourShiftControlAlt()

    End Sub

    Private Sub chkControlL_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControlL.CheckStateChanged

        UpdateStatusBar()
        ColourShiftControlAlt()

    End Sub

    Private Sub chkControlR_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControlR.CheckStateChanged

        UpdateStatusBar()
        ColourShiftControlAlt()

    End Sub

    ''' <summary>
    ''' Alt has a single box, so there is no partner whose change would trigger a second refresh.
    ''' </summary>
    Private Sub chkAlt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlt.CheckStateChanged

        UpdateStatusBar()
        ColourShiftControlAlt()

    End Sub

    ''' <summary>
    ''' Runs after the box has toggled, so the right box receives the new left state. The key
    ''' colours are then recomputed because every button's combined code has changed. Example:
    ''' ticking left Shift also ticks right Shift and recolours the board for Shift plus whatever
    ''' Control and Alt are set to.
    ''' </summary>
    Private Sub chkShiftL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShiftL.Click

        chkShiftR.Checked = chkShiftL.Checked

        DisableReservedKeys(HighlightKey)
    End Sub

    ''' <summary>
    ''' Copies to the left box, which is the one DisableReservedKeys, UpdateStatusBar and
    ''' ButtonPressed actually read, so this mirror step is what makes a click on the right box take
    ''' effect.
    ''' </summary>
    Private Sub chkShiftR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShiftR.Click

        chkShiftL.Checked = chkShiftR.Checked
        DisableReservedKeys(HighlightKey)

    End Sub

    Private Sub chkControlL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControlL.Click

        chkControlR.Checked = chkControlL.Checked
        DisableReservedKeys(HighlightKey)

    End Sub

    ''' <summary>
    ''' Same pairing as Shift: the left Control box carries the state the rest of the form reads.
    ''' </summary>
    Private Sub chkControlR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControlR.Click

        chkControlL.Checked = chkControlR.Checked
        DisableReservedKeys(HighlightKey)

    End Sub

    ''' <summary>
    ''' Alt has no right-hand box to mirror, so only the key colours are recomputed.
    ''' </summary>
    Private Sub chkAlt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlt.Click

        DisableReservedKeys(HighlightKey)

    End Sub

    ''' <summary>
    ''' Paints a modifier pair with KeyHold when either side is ticked. Left and right therefore
    ''' look alike even between one being toggled and its partner being mirrored.
    ''' </summary>
    Public Sub ColourShiftControlAlt()

        If chkShiftR.Checked Or chkShiftL.Checked Then
            chkShiftR.BackColor = KeyHold
            chkShiftL.BackColor = KeyHold
        Else
            chkShiftR.BackColor = KeyNorm
            chkShiftL.BackColor = KeyNorm
        End If

        If chkControlR.Checked Or chkControlL.Checked Then
            chkControlR.BackColor = KeyHold
            chkControlL.BackColor = KeyHold
        Else
            chkControlR.BackColor = KeyNorm
            chkControlL.BackColor = KeyNorm
        End If

        If chkAlt.Checked Then
            chkAlt.BackColor = KeyHold
        Else
            chkAlt.BackColor = KeyNorm
        End If

    End Sub

    ''' <summary>
    ''' Builds KCodes, the lookup from key code to on-screen button that both DisableReservedKeys
    ''' and ButtonPressed index into. Named virtual key constants are used where they exist. The
    ''' punctuation buttons use literal indexes from 186 to 223, so KCodes must reach at least index
    ''' 223 or loading fails.
    ''' </summary>
    Private Sub frmKeySelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        KCodes(VirtualKeys.VK_BACK) = cmdBackspace
        KCodes(VirtualKeys.VK_RETURN) = cmdEnter
        KCodes(VirtualKeys.VK_PAUSE) = cmdPause
        KCodes(VirtualKeys.VK_ESCAPE) = cmdEscape
        KCodes(VirtualKeys.VK_SPACE) = cmdSpace
        KCodes(VirtualKeys.VK_PRIOR) = cmdPageUp
        KCodes(VirtualKeys.VK_NEXT) = cmdPageDown
        KCodes(VirtualKeys.VK_END) = cmdEnd
        KCodes(VirtualKeys.VK_HOME) = cmdHome
        KCodes(VirtualKeys.VK_INSERT) = cmdInsert
        KCodes(VirtualKeys.VK_DELETE) = cmdDelete
        KCodes(VirtualKeys.VK_0) = cmd0
        KCodes(VirtualKeys.VK_1) = cmd1
        KCodes(VirtualKeys.VK_2) = cmd2
        KCodes(VirtualKeys.VK_3) = cmd3
        KCodes(VirtualKeys.VK_4) = cmd4
        KCodes(VirtualKeys.VK_5) = cmd5
        KCodes(VirtualKeys.VK_6) = cmd6
        KCodes(VirtualKeys.VK_7) = cmd7
        KCodes(VirtualKeys.VK_8) = cmd8
        KCodes(VirtualKeys.VK_9) = cmd9
        KCodes(VirtualKeys.VK_A) = cmdA
        KCodes(VirtualKeys.VK_B) = cmdB
        KCodes(VirtualKeys.VK_C) = cmdC
        KCodes(VirtualKeys.VK_D) = cmdD
        KCodes(VirtualKeys.VK_E) = cmdE
        KCodes(VirtualKeys.VK_F) = cmdF
        KCodes(VirtualKeys.VK_G) = cmdG
        KCodes(VirtualKeys.VK_H) = cmdH
        KCodes(VirtualKeys.VK_I) = cmdI
        KCodes(VirtualKeys.VK_J) = cmdJ
        KCodes(VirtualKeys.VK_K) = cmdK
        KCodes(VirtualKeys.VK_L) = cmdL
        KCodes(VirtualKeys.VK_M) = cmdM
        KCodes(VirtualKeys.VK_N) = cmdN
        KCodes(VirtualKeys.VK_O) = cmdO
        KCodes(VirtualKeys.VK_P) = cmdP
        KCodes(VirtualKeys.VK_Q) = cmdQ
        KCodes(VirtualKeys.VK_R) = cmdR
        KCodes(VirtualKeys.VK_S) = cmdS
        KCodes(VirtualKeys.VK_T) = cmdT
        KCodes(VirtualKeys.VK_U) = cmdU
        KCodes(VirtualKeys.VK_V) = cmdV
        KCodes(VirtualKeys.VK_W) = cmdW
        KCodes(VirtualKeys.VK_X) = cmdX
        KCodes(VirtualKeys.VK_Y) = cmdY
        KCodes(VirtualKeys.VK_Z) = cmdZ
        KCodes(VirtualKeys.VK_NUMPAD0) = cmdKeypad0
        KCodes(VirtualKeys.VK_NUMPAD1) = cmdKeypad1
        KCodes(VirtualKeys.VK_NUMPAD2) = cmdKeypad2
        KCodes(VirtualKeys.VK_NUMPAD3) = cmdKeypad3
        KCodes(VirtualKeys.VK_NUMPAD4) = cmdKeypad4
        KCodes(VirtualKeys.VK_NUMPAD5) = cmdKeypad5
        KCodes(VirtualKeys.VK_NUMPAD6) = cmdKeypad6
        KCodes(VirtualKeys.VK_NUMPAD7) = cmdKeypad7
        KCodes(VirtualKeys.VK_NUMPAD8) = cmdKeypad8
        KCodes(VirtualKeys.VK_NUMPAD9) = cmdKeypad9
        KCodes(VirtualKeys.VK_MULTIPLY) = cmdKeypadMultiply
        KCodes(VirtualKeys.VK_ADD) = cmdKeypadPlus
        KCodes(VirtualKeys.VK_SUBTRACT) = cmdKeypadMinus
        KCodes(VirtualKeys.VK_DECIMAL) = cmdKeypadPeriod
        KCodes(VirtualKeys.VK_DIVIDE) = cmdKeypadDivide
        KCodes(VirtualKeys.VK_F1) = cmdF1
        KCodes(VirtualKeys.VK_F2) = cmdF2
        KCodes(VirtualKeys.VK_F3) = cmdF3
        KCodes(VirtualKeys.VK_F4) = cmdF4
        KCodes(VirtualKeys.VK_F5) = cmdF5
        KCodes(VirtualKeys.VK_F6) = cmdF6
        KCodes(VirtualKeys.VK_F7) = cmdF7
        KCodes(VirtualKeys.VK_F8) = cmdF8
        KCodes(VirtualKeys.VK_F9) = cmdF9
        KCodes(VirtualKeys.VK_F10) = cmdF10
        KCodes(VirtualKeys.VK_F11) = cmdF11
        KCodes(VirtualKeys.VK_F12) = cmdF12
        KCodes(VirtualKeys.VK_F13) = cmdF13
        KCodes(VirtualKeys.VK_F14) = cmdF14
        KCodes(VirtualKeys.VK_F15) = cmdF15
        KCodes(VirtualKeys.VK_F16) = cmdF16
        KCodes(VirtualKeys.VK_F17) = cmdF17
        KCodes(VirtualKeys.VK_F18) = cmdF18
        KCodes(VirtualKeys.VK_F19) = cmdF19
        KCodes(VirtualKeys.VK_F20) = cmdF20
        KCodes(VirtualKeys.VK_F21) = cmdF21
        KCodes(VirtualKeys.VK_F22) = cmdF22
        KCodes(VirtualKeys.VK_F23) = cmdF23
        KCodes(VirtualKeys.VK_F24) = cmdF24
        ' These literal slots pair with the literals in the punctuation click handlers further
        ' down. Changing one without the other leaves a button that is never recoloured, or one
        ' whose click is ignored.
        KCodes(186) = cmdSemicolon
        KCodes(187) = cmdPlus
        KCodes(188) = cmdComma
        KCodes(189) = cmdMinus
        KCodes(190) = cmdPeriod
        KCodes(191) = cmdQuestion
        KCodes(192) = cmdTilde
        KCodes(219) = cmdBracketOpen
        KCodes(220) = cmdPipe
        KCodes(221) = cmdBracketClose
        KCodes(222) = cmdHash
        KCodes(223) = cmdCommand

    End Sub

    ''' <summary>
    ''' Turns one key code into the final selection. The code is accepted only if a button is
    ''' registered for it and that button is enabled, so keys marked unavailable by
    ''' DisableReservedKeys are refused. It must also lie outside the VK_SHIFT to VK_MENU range of
    ''' the modifier keys themselves, so pressing Shift alone changes the boxes through
    ''' CheckKeyPress but never ends the selection.
    ''' </summary>
    Private Sub ButtonPressed(ByVal VBKeyCode As Integer)

        Dim AppKeyCode As Integer

        ' A key code with no registered button, for example a physical key with no on-screen
        ' equivalent, is ignored without any message.
        If Not KCodes(VBKeyCode) Is Nothing Then
            If KCodes(VBKeyCode).Enabled = True And (VBKeyCode < VirtualKeys.VK_SHIFT Or VBKeyCode > VirtualKeys.VK_MENU) Then

                ' The modifier state comes from the left boxes at the moment of the press, so a
                ' typed key is combined with whatever CheckKeyPress has just synchronised from the
                ' keyboard.
                AppKeyCode = KeyControl.GetAppKeyCode(VBKeyCode, chkControlL.Checked, chkShiftL.Checked, chkAlt.Checked)

                ' The reply goes to the window named by the last SHOW command. Str renders a
                ' non-negative number with a leading space, so a code of 65 travels as the text "
                ' 65".
                Command.Send(ReturnWindowType, "RETURNKEY", Str(AppKeyCode), ReturnWindowID)

                ' Hiding rather than closing keeps the form ready for the next SHOW, and the
                ' VisibleChanged handler then clears the key-detection flag.
                Me.Hide()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each on-screen key handler only forwards its fixed key code; combining modifiers, checking
    ''' availability and replying all happen in ButtonPressed.
    ''' </summary>
    Private Sub cmdA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdA.Click

        ButtonPressed(VirtualKeys.VK_A)

    End Sub

    Private Sub cmdB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdB.Click

        ButtonPressed(VirtualKeys.VK_B)

    End Sub

    Private Sub cmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC.Click

        ButtonPressed(VirtualKeys.VK_C)

    End Sub

    Private Sub cmdD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdD.Click

        ButtonPressed(VirtualKeys.VK_D)

    End Sub

    Private Sub cmdE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdE.Click

        ButtonPressed(VirtualKeys.VK_E)

    End Sub

    Private Sub cmdF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF.Click

        ButtonPressed(VirtualKeys.VK_F)

    End Sub

    Private Sub cmdG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdG.Click

        ButtonPressed(VirtualKeys.VK_G)

    End Sub

    Private Sub cmdH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdH.Click

        ButtonPressed(VirtualKeys.VK_H)

    End Sub

    Private Sub cmdI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdI.Click

        ButtonPressed(VirtualKeys.VK_I)

    End Sub

    Private Sub cmdJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJ.Click

        ButtonPressed(VirtualKeys.VK_J)

    End Sub

    Private Sub cmdK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdK.Click

        ButtonPressed(VirtualKeys.VK_K)

    End Sub

    Private Sub cmdL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdL.Click

        ButtonPressed(VirtualKeys.VK_L)

    End Sub

    Private Sub cmdM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdM.Click

        ButtonPressed(VirtualKeys.VK_M)

    End Sub

    Private Sub cmdN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdN.Click

        ButtonPressed(VirtualKeys.VK_N)

    End Sub

    Private Sub cmdO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdO.Click

        ButtonPressed(VirtualKeys.VK_O)

    End Sub

    Private Sub cmdP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdP.Click

        ButtonPressed(VirtualKeys.VK_P)

    End Sub

    Private Sub cmdQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQ.Click

        ButtonPressed(VirtualKeys.VK_Q)

    End Sub

    Private Sub cmdR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdR.Click

        ButtonPressed(VirtualKeys.VK_R)

    End Sub

    Private Sub cmdS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdS.Click

        ButtonPressed(VirtualKeys.VK_S)

    End Sub

    Private Sub cmdT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdT.Click

        ButtonPressed(VirtualKeys.VK_T)

    End Sub

    Private Sub cmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdU.Click

        ButtonPressed(VirtualKeys.VK_U)

    End Sub

    Private Sub cmdV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdV.Click

        ButtonPressed(VirtualKeys.VK_V)

    End Sub

    Private Sub cmdW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdW.Click

        ButtonPressed(VirtualKeys.VK_W)

    End Sub

    Private Sub cmdX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdX.Click

        ButtonPressed(VirtualKeys.VK_X)

    End Sub

    Private Sub cmdY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdY.Click

        ButtonPressed(VirtualKeys.VK_Y)

    End Sub

    Private Sub cmdZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZ.Click

        ButtonPressed(VirtualKeys.VK_Z)

    End Sub

    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click

        ButtonPressed(VirtualKeys.VK_0)

    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click

        ButtonPressed(VirtualKeys.VK_1)

    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click

        ButtonPressed(VirtualKeys.VK_2)

    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click

        ButtonPressed(VirtualKeys.VK_3)

    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click

        ButtonPressed(VirtualKeys.VK_4)

    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click

        ButtonPressed(VirtualKeys.VK_5)

    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click

        ButtonPressed(VirtualKeys.VK_6)

    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click

        ButtonPressed(VirtualKeys.VK_7)

    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click

        ButtonPressed(VirtualKeys.VK_8)

    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click

        ButtonPressed(VirtualKeys.VK_9)

    End Sub

    Private Sub cmdEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnter.Click

        ButtonPressed(VirtualKeys.VK_RETURN)

    End Sub

    Private Sub cmdSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpace.Click

        ButtonPressed(VirtualKeys.VK_SPACE)

    End Sub

    ''' <summary>
    ''' Punctuation handlers pass the same literal indexes that frmKeySelect_Load used to register
    ''' their buttons, so the two places must be kept in step.
    ''' </summary>
    Private Sub cmdMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinus.Click

        ButtonPressed(189)

    End Sub

    Private Sub cmdPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlus.Click

        ButtonPressed(187)

    End Sub

    Private Sub cmdNumlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumlock.Click

        ButtonPressed(VirtualKeys.VK_NUMLOCK)

    End Sub

    Private Sub cmdKeypadPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypadPlus.Click

        ButtonPressed(VirtualKeys.VK_ADD)

    End Sub

    Private Sub cmdKeypadMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypadMinus.Click

        ButtonPressed(VirtualKeys.VK_SUBTRACT)

    End Sub

    Private Sub cmdKeypadDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypadDivide.Click

        ButtonPressed(VirtualKeys.VK_DIVIDE)

    End Sub

    Private Sub cmdKeypadPeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypadPeriod.Click

        ButtonPressed(VirtualKeys.VK_DECIMAL)

    End Sub

    Private Sub cmdKeypadMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypadMultiply.Click

        ButtonPressed(VirtualKeys.VK_MULTIPLY)

    End Sub

    Private Sub cmdKeypad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad0.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD0)

    End Sub

    Private Sub cmdKeypad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad1.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD1)

    End Sub

    Private Sub cmdKeypad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad2.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD2)

    End Sub

    Private Sub cmdKeypad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad3.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD3)

    End Sub

    Private Sub cmdKeypad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad4.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD4)

    End Sub

    Private Sub cmdKeypad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad5.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD5)

    End Sub

    Private Sub cmdKeypad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad6.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD6)

    End Sub

    Private Sub cmdKeypad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad7.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD7)

    End Sub

    Private Sub cmdKeypad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad8.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD8)

    End Sub

    Private Sub cmdKeypad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeypad9.Click

        ButtonPressed(VirtualKeys.VK_NUMPAD9)

    End Sub

    Private Sub cmdScrollLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScrollLock.Click

        ButtonPressed(VirtualKeys.VK_SCROLL)

    End Sub

    Private Sub cmdEscape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEscape.Click

        ButtonPressed(VirtualKeys.VK_ESCAPE)

    End Sub

    Private Sub cmdF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF1.Click

        ButtonPressed(VirtualKeys.VK_F1)

    End Sub

    Private Sub cmdF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF2.Click

        ButtonPressed(VirtualKeys.VK_F2)

    End Sub

    Private Sub cmdF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF3.Click

        ButtonPressed(VirtualKeys.VK_F3)

    End Sub

    Private Sub cmdF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF4.Click

        ButtonPressed(VirtualKeys.VK_F4)

    End Sub

    Private Sub cmdF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF5.Click

        ButtonPressed(VirtualKeys.VK_F5)

    End Sub

    Private Sub cmdF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF6.Click

        ButtonPressed(VirtualKeys.VK_F6)

    End Sub

    Private Sub cmdF7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF7.Click

        ButtonPressed(VirtualKeys.VK_F7)

    End Sub

    Private Sub cmdF8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF8.Click

        ButtonPressed(VirtualKeys.VK_F8)

    End Sub

    Private Sub cmdF9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF9.Click

        ButtonPressed(VirtualKeys.VK_F9)

    End Sub

    Private Sub cmdF10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF10.Click

        ButtonPressed(VirtualKeys.VK_F10)

    End Sub

    Private Sub cmdF11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF11.Click

        ButtonPressed(VirtualKeys.VK_F11)

    End Sub

    Private Sub cmdF12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF12.Click

        ButtonPressed(VirtualKeys.VK_F12)

    End Sub

    Private Sub cmdF13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF13.Click

        ButtonPressed(VirtualKeys.VK_F13)

    End Sub

    Private Sub cmdF14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF14.Click

        ButtonPressed(VirtualKeys.VK_F14)

    End Sub

    Private Sub cmdF15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF15.Click

        ButtonPressed(VirtualKeys.VK_F15)

    End Sub

    Private Sub cmdF16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF16.Click

        ButtonPressed(VirtualKeys.VK_F16)

    End Sub

    Private Sub cmdF17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF17.Click

        ButtonPressed(VirtualKeys.VK_F17)

    End Sub

    Private Sub cmdF18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF18.Click

        ButtonPressed(VirtualKeys.VK_F18)

    End Sub

    Private Sub cmdF19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF19.Click

        ButtonPressed(VirtualKeys.VK_F19)

    End Sub

    Private Sub cmdF20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF20.Click

        ButtonPressed(VirtualKeys.VK_F20)

    End Sub

    Private Sub cmdF21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF21.Click

        ButtonPressed(VirtualKeys.VK_F21)

    End Sub

    Private Sub cmdF22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF22.Click

        ButtonPressed(VirtualKeys.VK_F22)

    End Sub

    Private Sub cmdF23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF23.Click

        ButtonPressed(VirtualKeys.VK_F23)

    End Sub

    Private Sub cmdF24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF24.Click

        ButtonPressed(VirtualKeys.VK_F24)

    End Sub

    ''' <summary>
    ''' This literal must equal the KCodes slot of cmdPipe in the load handler, or the button's
    ''' enabled state is not honoured.
    ''' </summary>
    Private Sub cmdPipe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPipe.Click

        ButtonPressed(220)

    End Sub

    Private Sub cmdComma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdComma.Click

        ButtonPressed(188)

    End Sub

    Private Sub cmdPeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPeriod.Click

        ButtonPressed(190)

    End Sub

    Private Sub cmdQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuestion.Click

        ButtonPressed(191)

    End Sub

    Private Sub cmdSemicolon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSemicolon.Click

        ButtonPressed(186)

    End Sub

    Private Sub cmdTilde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTilde.Click

        ButtonPressed(192)

    End Sub

    Private Sub cmdHash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHash.Click

        ButtonPressed(222)

    End Sub

    Private Sub cmdBracketOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBracketOpen.Click

        ButtonPressed(219)

    End Sub

    Private Sub cmdBracketClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBracketClose.Click

        ButtonPressed(221)

    End Sub

    Private Sub cmdCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommand.Click

        ButtonPressed(223)

    End Sub

    Private Sub cmdPageUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPageUp.Click

        ButtonPressed(VirtualKeys.VK_PRIOR)

    End Sub

    Private Sub cmdPageDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPageDown.Click

        ButtonPressed(VirtualKeys.VK_NEXT)

    End Sub

    Private Sub cmdBackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackspace.Click

        ButtonPressed(VirtualKeys.VK_BACK)

    End Sub

    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPause.Click

        ButtonPressed(VirtualKeys.VK_PAUSE)

    End Sub

    Private Sub cmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click

        ButtonPressed(VirtualKeys.VK_INSERT)

    End Sub

    Private Sub cmdHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHome.Click

        ButtonPressed(VirtualKeys.VK_HOME)

    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click

        ButtonPressed(VirtualKeys.VK_END)

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        ButtonPressed(VirtualKeys.VK_DELETE)

    End Sub

    ''' <summary>
    ''' Mirrors visibility into slot 10 of the shared StopKeyDetection array. The flag is set for as
    ''' long as this form is shown and cleared whenever it is hidden, including after a selection or
    ''' a cancelled close.
    ''' </summary>
    Private Sub frmKeySelect_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        StopKeyDetection(10) = Me.Visible

    End Sub

    ''' <summary>
    ''' Layout is recomputed on every resize, which also covers the size menu items below, since
    ''' setting Width or Height raises Resize.
    ''' </summary>
    Private Sub frmKeySelect_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        PositionAndSizeObjects()

    End Sub

    ''' <summary>
    ''' Brings the three left modifier boxes into line with the modifier state reported by a
    ''' keyboard event, then offers the event's key to ButtonPressed. For each changed box, its
    ''' CheckStateChanged and Click handlers are run by hand, so the right box is mirrored and the
    ''' key colours recomputed as a mouse click would do. Example: holding Control, then pressing K,
    ''' first gives a KeyDown for the Control key, which ticks Control but is rejected as a
    ''' modifier. A KeyDown for K with Control set then sends the Control combination for K and
    ''' hides the form.
    ''' </summary>
    Private Sub CheckKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only changed flags are acted on, so repeated events with the same modifiers do not
        ' recolour the board again.
        If e.Control <> chkControlL.Checked Then
            chkControlL.Checked = e.Control
            chkControlL_CheckStateChanged(sender, e)
            chkControlL_Click(sender, e)
        End If
        If e.Shift <> chkShiftL.Checked Then
            chkShiftL.Checked = e.Shift
            chkShiftL_CheckStateChanged(sender, e)
            chkShiftL_Click(sender, e)
        End If
        If e.Alt <> chkAlt.Checked Then
            chkAlt.Checked = e.Alt
            chkAlt_CheckStateChanged(sender, e)
            chkAlt_Click(sender, e)
        End If
        ' Runs for key up as well as key down. Releasing Shift alone unticks it above, and the
        ' Shift key itself is then refused here by the modifier range test.
        ButtonPressed(e.KeyCode)
    End Sub

    Private Sub frmKeySelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        CheckKeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' Key up goes through the same path so that releasing a modifier clears its box and recolours
    ''' the keys.
    ''' </summary>
    Private Sub frmKeySelect_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        CheckKeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this form instance, its KCodes map and its
    ''' last settings alive for the next SHOW command.
    ''' </summary>
    Private Sub frmKeySelect_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        e.Cancel = True
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Takes at most one queued command per call, so a burst of requests is worked through over
    ''' successive timer ticks in arrival order.
    ''' </summary>
    Private Sub CommandControl()

        If KeySelectQueue.Count > 0 Then
            CommandProcess(KeySelectQueue.Dequeue)
        End If

    End Sub

    ''' <summary>
    ''' Parses a pipe-separated command. After the command name, SHOW reads fields 1 and 2 as
    ''' numbers, field 3 as the window title, field 4 as the reply window type, field 5 as the reply
    ''' window ID and field 6 as the key to highlight. With fewer than seven fields, indexing past
    ''' the end raises an exception. Example: "SHOW|100|50|Choose key|T|3|65" titles the form
    ''' "Choose key", sets ReturnWindowType to T and ReturnWindowID to 3, and highlights code 65.
    ''' </summary>
    Private Sub CommandProcess(ByVal CommandString As String)

        Dim CommandArray() As String

        Dim X As Integer
        Dim Y As Integer
        Dim T As String

        CommandArray = CommandString.Split("|"c)

        If CommandArray.GetLength(0) < 1 Then
            Exit Sub
        End If

        If CommandArray(0) = "SHOW" Then
            ' The form is shown before its fields are set; ButtonPressed later uses whatever reply
            ' target this command leaves behind.
            Me.Show()
            Me.BringToFront()

            X = Val(CommandArray(1))
            Y = Val(CommandArray(2))

            T = CommandArray(3)

            Me.Text = T

            ReturnWindowType = CommandArray(4)
            ' Val reads the leading number and stops at the first non-numeric character, giving 0
            ' when there is none, so a malformed ID does not throw and replies are addressed to
            ' window 0.
            ReturnWindowID = Val(CommandArray(5))

            HighlightKey = CommandArray(6)
            ' SetKey must run before DisableReservedKeys: it sets the modifier boxes from the
            ' highlighted key, and the recolouring reads those boxes to work out which button
            ' combination equals HighlightKey.
            SetKey(HighlightKey)
            DisableReservedKeys(HighlightKey)

            ' The highlight panel shows a readable description of the key being edited.
            panHighlight.Text = KeyControl.GetEnglishDescription(HighlightKey)
        Else
            ' Anything other than SHOW is logged with a fixed error number and otherwise ignored.
            DebugControl.LogError("Key Select: Command " & CommandArray(0) & " is not recognised", 1134)
        End If

    End Sub

    ''' <summary>
    ''' Polling the queue from a form timer means commands are handled on the form's own thread, one
    ''' per tick.
    ''' </summary>
    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
        CommandControl()
    End Sub

    Private Sub ctmKeySelectSmall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmKeySelectSmall.Click

        ' There are three fixed sizes. Medium is 1.5 times Small (408 by 178 becomes 612 by 267),
        ' and Large is exactly twice Small (816 by 356). Each assignment raises Resize and so lays
        ' out the keys again.
        Me.Width = 408
        Me.Height = 178

    End Sub

    Private Sub ctmKeySelectMedium_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmKeySelectMedium.Click

        Me.Width = 612
        Me.Height = 267

    End Sub

    Private Sub ctmKeySelectLarge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmKeySelectLarge.Click

        Me.Width = 816
        Me.Height = 356

    End Sub

    Private Sub ctmKeySelectFullScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmKeySelectFullScreen.Click

        ' Full screen maximises the window instead of setting a size, so Resize again drives the
        ' layout.
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub ctmKeySelectHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmKeySelectHelp.Click

        ' Opens the help entry for this form by its fixed help number.
        UserHelp.ShowHelp(305)

    End Sub

End Class
