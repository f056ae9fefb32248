' Lays out a grid of keyboard-style buttons and check boxes so that it scales with the form's
' current size. PositionAndSizeObjects first sets every width as a fixed fraction of Me.Width and
' every height as a fraction of the height left above sb1, then places controls row by row. Each
' Left or Top is chained from the Left+Width or Top+Height already given to a neighbour, so sizes
' must be set before positions and each row after the one it hangs from. Entries of the KCodes
' array are sized by their index, and null entries are skipped.
Partial Public Class frmKeySelect
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The Object-typed locals make the arithmetic late-bound, so fractions are kept as Double
    ''' until assigned to an Integer property, where VB rounds them. Later rows read back those
    ''' rounded values, so rows abut exactly. For example, with Width 1000 the widths come to 20
    ''' (spacing), 40, 60, 80, 120, 140 and 380.
    ''' </summary>
    Private Sub PositionAndSizeObjects()
        ' do the spacings etc..
        Dim lngSpacing As Object = Me.Width * 0.02 '..2% for spacing between commandbuttons 
        Dim lngButtonWidth1 As Object = Me.Width * 0.04
        Dim lngButtonWidth1ctrl As Object = Me.Width * 0.06
        Dim lngButtonWidth1cap As Object = Me.Width * 0.08
        Dim lngButtonWidth1shift As Object = Me.Width * 0.12
        Dim lngButtonWidth7shift As Object = Me.Width * 0.14
        Dim lngButtonWidthSpace As Object = Me.Width * 0.38

        ' set width first
        Dim lngTmpLoop As Int32
        ' Index 32 gets the widest size, 13 and 96 get the cap size, and 8 gets 12%. Every other
        ' non-null entry gets the 4% base width; the whole array must hold Controls or the CType
        ' fails.
        For lngTmpLoop = 0 To KCodes.GetUpperBound(0)
            If KCodes(lngTmpLoop) Is Nothing Then
                ' do nothing
            Else
                Select Case lngTmpLoop
                    Case 32
                        '...spacebar width: 38%
                        CType(KCodes(lngTmpLoop), Control).Width = lngButtonWidthSpace
                    Case 13, 96
                        '...goes by cap... width: 8%
                        CType(KCodes(lngTmpLoop), Control).Width = lngButtonWidth1cap
                    Case 8
                        CType(KCodes(lngTmpLoop), Control).Width = lngButtonWidth1shift
                    Case Else
                        CType(KCodes(lngTmpLoop), Control).Width = lngButtonWidth1
                End Select
            End If
        Next lngTmpLoop
        ' These run after the loop, so they win over any width the loop gave the same control.
        cmdNumlock.Width = lngButtonWidth1
        cmdTab.Width = lngButtonWidth1ctrl
        chkCaps.Width = lngButtonWidth1cap
        chkShiftL.Width = lngButtonWidth1ctrl
        chkShiftR.Width = lngButtonWidth7shift
        cmdKeypadEnter.Width = lngButtonWidth1
        cmdUp.Width = lngButtonWidth1
        cmdDown.Width = lngButtonWidth1
        cmdLeft.Width = lngButtonWidth1
        cmdRight.Width = lngButtonWidth1
        chkControlL.Width = lngButtonWidth1cap
        chkControlR.Width = lngButtonWidth1cap
        chkAlt.Width = lngButtonWidth1ctrl
        cmdWindows.Width = lngButtonWidth1
        cmdPrintScreen.Width = lngButtonWidth1
        cmdScrollLock.Width = lngButtonWidth1

        ' set height
        Dim lngButtonHeight1, lngButtonHeight7, lngButtonHeight3, lngBaseHeight, lngBottomOffset, lngFirstMentr, lngFirstShift, lngFirstLShiftRshift, lngFirstLCtrlAltRCtrl, lngFirstbSpaceNEnterSpaceDelWin, lngFirstF1 As Object
        ' Height usable for keys, excluding the status bar and a fixed 26-pixel allowance. With
        ' Height 600 and sb1 22 this is 552, giving about 24.84, 64.94 and 129.88 for the three
        ' heights.
        lngBaseHeight = Me.Height - sb1.Height - 26
        lngButtonHeight3 = lngBaseHeight * 0.045
        lngButtonHeight1 = lngBaseHeight * 0.11764
        ' The 0.23529 factor is about twice 0.11764, so a tall key spans two normal rows.
        lngButtonHeight7 = lngBaseHeight * 0.23529
        For lngTmpLoop = 0 To KCodes.GetUpperBound(0)
            If KCodes(lngTmpLoop) Is Nothing Then
                ' do nothing
            Else
                Select Case lngTmpLoop
                    ' Entries 13 and 107 get the double height; all other non-null entries get one
                    ' row's height.
                    Case 13, 107
                        CType(KCodes(lngTmpLoop), Control).Height = lngButtonHeight7
                    Case Else
                        CType(KCodes(lngTmpLoop), Control).Height = lngButtonHeight1
                End Select
            End If
        Next lngTmpLoop
        ' Keypad Enter gets the double height so it covers the keypad-1 row and the keypad-0 row
        ' below it.
        cmdKeypadEnter.Height = lngButtonHeight7
        cmdTab.Height = lngButtonHeight1
        chkCaps.Height = lngButtonHeight1
        chkShiftL.Height = lngButtonHeight1
        chkControlL.Height = lngButtonHeight1
        cmdWindows.Height = lngButtonHeight1
        chkAlt.Height = lngButtonHeight1
        chkShiftR.Height = lngButtonHeight1
        chkControlR.Height = lngButtonHeight1
        cmdPrintScreen.Height = lngButtonHeight1
        cmdScrollLock.Height = lngButtonHeight1
        cmdNumlock.Height = lngButtonHeight1
        cmdUp.Height = lngButtonHeight1
        cmdDown.Height = lngButtonHeight1
        cmdLeft.Height = lngButtonHeight1
        cmdRight.Height = lngButtonHeight1

        ' number key line
        cmdCommand.Left = lngSpacing
        cmd1.Left = cmdCommand.Left + cmdCommand.Width
        cmd2.Left = cmd1.Left + cmd1.Width
        cmd3.Left = cmd2.Left + cmd2.Width
        cmd4.Left = cmd3.Left + cmd3.Width
        cmd5.Left = cmd4.Left + cmd4.Width
        cmd6.Left = cmd5.Left + cmd5.Width
        cmd7.Left = cmd6.Left + cmd6.Width
        cmd8.Left = cmd7.Left + cmd7.Width
        cmd9.Left = cmd8.Left + cmd8.Width
        cmd0.Left = cmd9.Left + cmd9.Width
        cmdMinus.Left = cmd0.Left + cmd0.Width
        cmdPlus.Left = cmdMinus.Left + cmdMinus.Width
        cmdBackspace.Left = cmdPlus.Left + cmdPlus.Width
        ' One spacing gap separates the Insert/Home/PageUp block from Backspace.
        cmdInsert.Left = (cmdBackspace.Left + cmdBackspace.Width) + lngSpacing
        cmdHome.Left = cmdInsert.Left + cmdInsert.Width
        cmdPageUp.Left = cmdHome.Left + cmdHome.Width
        ' Space left after PageUp once four base-width keys and a right margin are reserved.
        ' Adding it to PageUp's right edge puts Numlock at Width - 4*width1 - spacing, which is
        ' 820 for Width 1000, so the four keypad columns end one spacing from the right edge.
        Dim lngLeftOverWidth As Object = Me.Width - ((lngButtonWidth1 * 4) + lngSpacing) - cmdPageUp.Left - cmdPageUp.Width
        cmdNumlock.Left = (cmdPageUp.Left + cmdPageUp.Width) + lngLeftOverWidth
        cmdKeypadDivide.Left = cmdNumlock.Left + cmdNumlock.Width
        cmdKeypadMultiply.Left = cmdKeypadDivide.Left + cmdKeypadDivide.Width
        cmdKeypadMinus.Left = cmdKeypadMultiply.Left + cmdKeypadMultiply.Width

        ' qwerty line
        cmdTab.Left = lngSpacing
        cmdQ.Left = cmdTab.Left + cmdTab.Width
        cmdW.Left = cmdQ.Left + cmdQ.Width
        cmdE.Left = cmdW.Left + cmdW.Width
        cmdR.Left = cmdE.Left + cmdE.Width
        cmdT.Left = cmdR.Left + cmdR.Width
        cmdY.Left = cmdT.Left + cmdT.Width
        cmdU.Left = cmdY.Left + cmdY.Width
        cmdI.Left = cmdU.Left + cmdU.Width
        cmdO.Left = cmdI.Left + cmdI.Width
        cmdP.Left = cmdO.Left + cmdO.Width
        cmdBracketOpen.Left = cmdP.Left + cmdP.Width
        cmdBracketClose.Left = cmdBracketOpen.Left + cmdBracketOpen.Width
        ' Enter is right-aligned to Backspace's right edge instead of following BracketClose, so
        ' the row's right end lines up with the number row.
        cmdEnter.Left = (cmdBackspace.Left + cmdBackspace.Width) - cmdEnter.Width
        cmdDelete.Left = (cmdEnter.Left + cmdEnter.Width) + lngSpacing
        cmdEnd.Left = cmdDelete.Left + cmdDelete.Width
        cmdPageDown.Left = cmdEnd.Left + cmdEnd.Width
        ' Reusing lngLeftOverWidth starts keypad 7 in the same column as Numlock.
        cmdKeypad7.Left = (cmdPageDown.Left + cmdPageDown.Width) + lngLeftOverWidth
        cmdKeypad8.Left = cmdKeypad7.Left + cmdKeypad7.Width
        cmdKeypad9.Left = cmdKeypad8.Left + cmdKeypad8.Width
        cmdKeypadPlus.Left = cmdKeypad9.Left + cmdKeypad9.Width

        ' cap line
        chkCaps.Left = lngSpacing
        cmdA.Left = chkCaps.Left + chkCaps.Width
        cmdS.Left = cmdA.Left + cmdA.Width
        cmdD.Left = cmdS.Left + cmdS.Width
        cmdF.Left = cmdD.Left + cmdD.Width
        cmdG.Left = cmdF.Left + cmdF.Width
        cmdH.Left = cmdG.Left + cmdG.Width
        cmdJ.Left = cmdH.Left + cmdH.Width
        cmdK.Left = cmdJ.Left + cmdJ.Width
        cmdL.Left = cmdK.Left + cmdK.Width
        cmdSemicolon.Left = cmdL.Left + cmdL.Width
        cmdTilde.Left = cmdSemicolon.Left + cmdSemicolon.Width
        cmdHash.Left = cmdTilde.Left + cmdTilde.Width

        ' Keypad 4 to 6 reuse the 7 to 9 columns; the same pattern stacks 1 to 3, 0 and the period
        ' below them.
        cmdKeypad4.Left = cmdKeypad7.Left
        cmdKeypad5.Left = cmdKeypad8.Left
        cmdKeypad6.Left = cmdKeypad9.Left

        ' shift line
        chkShiftL.Left = lngSpacing
        cmdPipe.Left = chkShiftL.Left + chkShiftL.Width
        cmdZ.Left = cmdPipe.Left + cmdPipe.Width
        cmdX.Left = cmdZ.Left + cmdZ.Width
        cmdC.Left = cmdX.Left + cmdX.Width
        cmdV.Left = cmdC.Left + cmdC.Width
        cmdB.Left = cmdV.Left + cmdV.Width
        cmdN.Left = cmdB.Left + cmdB.Width
        cmdM.Left = cmdN.Left + cmdN.Width
        cmdComma.Left = cmdM.Left + cmdM.Width
        cmdPeriod.Left = cmdComma.Left + cmdComma.Width
        cmdQuestion.Left = cmdPeriod.Left + cmdPeriod.Width
        ' Right Shift is right-aligned with Enter, so its extra 14% width grows leftward.
        chkShiftR.Left = (cmdEnter.Left + cmdEnter.Width) - chkShiftR.Width

        ' Up sits in the End column, one row above Down, which shares it, with Left and Right
        ' under Delete and PageDown.
        cmdUp.Left = cmdEnd.Left
        cmdKeypad1.Left = cmdKeypad4.Left
        cmdKeypad2.Left = cmdKeypad5.Left
        cmdKeypad3.Left = cmdKeypad6.Left
        ' Keypad Enter sits in the Plus column, directly under it.
        cmdKeypadEnter.Left = cmdKeypadPlus.Left

        chkControlL.Left = lngSpacing
        cmdWindows.Left = chkControlL.Left + chkControlL.Width
        chkAlt.Left = cmdWindows.Left + cmdWindows.Width
        cmdSpace.Left = chkAlt.Left + chkAlt.Width
        ' Right Control is right-aligned with Right Shift, which in turn aligns with Enter.
        chkControlR.Left = (chkShiftR.Left + chkShiftR.Width) - chkControlR.Width

        cmdLeft.Left = cmdDelete.Left
        cmdDown.Left = cmdUp.Left
        cmdRight.Left = cmdPageDown.Left

        cmdKeypad0.Left = cmdKeypad1.Left
        cmdKeypadPeriod.Left = cmdKeypad3.Left

        ' escape/function key line
        cmdEscape.Left = lngSpacing
        ' An extra base-width gap goes before F1, F5 and F9, splitting F1 to F12 into groups of
        ' four.
        cmdF1.Left = (cmdEscape.Left + cmdEscape.Width) + lngButtonWidth1
        cmdF2.Left = cmdF1.Left + cmdF1.Width
        cmdF3.Left = cmdF2.Left + cmdF2.Width
        cmdF4.Left = cmdF3.Left + cmdF3.Width
        cmdF5.Left = (cmdF4.Left + cmdF4.Width) + lngButtonWidth1
        cmdF6.Left = cmdF5.Left + cmdF5.Width
        cmdF7.Left = cmdF6.Left + cmdF6.Width
        cmdF8.Left = cmdF7.Left + cmdF7.Width
        cmdF9.Left = (cmdF8.Left + cmdF8.Width) + lngButtonWidth1
        cmdF10.Left = cmdF9.Left + cmdF9.Width
        cmdF11.Left = cmdF10.Left + cmdF10.Width
        cmdF12.Left = cmdF11.Left + cmdF11.Width
        cmdPrintScreen.Left = cmdInsert.Left
        cmdScrollLock.Left = cmdHome.Left
        cmdPause.Left = cmdPageUp.Left
        ' F13 to F24 reuse the F1 to F12 columns but sit in the row above them.
        cmdF13.Left = cmdF1.Left
        cmdF14.Left = cmdF2.Left
        cmdF15.Left = cmdF3.Left
        cmdF16.Left = cmdF4.Left
        cmdF17.Left = cmdF5.Left
        cmdF18.Left = cmdF6.Left
        cmdF19.Left = cmdF7.Left
        cmdF20.Left = cmdF8.Left
        cmdF21.Left = cmdF9.Left
        cmdF22.Left = cmdF10.Left
        cmdF23.Left = cmdF11.Left
        cmdF24.Left = cmdF12.Left

        '.. so lets do the F keys
        lngFirstF1 = lngButtonHeight3
        cmdF13.Top = lngFirstF1
        cmdF14.Top = lngFirstF1
        cmdF15.Top = lngFirstF1
        cmdF16.Top = lngFirstF1
        cmdF17.Top = lngFirstF1
        cmdF18.Top = lngFirstF1
        cmdF19.Top = lngFirstF1
        cmdF20.Top = lngFirstF1
        cmdF21.Top = lngFirstF1
        cmdF22.Top = lngFirstF1
        cmdF23.Top = lngFirstF1
        cmdF24.Top = lngFirstF1

        ' The Escape/F1 row starts right at the bottom of the F13 row.
        Dim lngFirstNumLine As Object = cmdF24.Top + cmdF24.Height
        cmdEscape.Top = lngFirstNumLine
        cmdF1.Top = lngFirstNumLine
        cmdF2.Top = lngFirstNumLine
        cmdF3.Top = lngFirstNumLine
        cmdF4.Top = lngFirstNumLine
        cmdF5.Top = lngFirstNumLine
        cmdF6.Top = lngFirstNumLine
        cmdF7.Top = lngFirstNumLine
        cmdF8.Top = lngFirstNumLine
        cmdF9.Top = lngFirstNumLine
        cmdF10.Top = lngFirstNumLine
        cmdF11.Top = lngFirstNumLine
        cmdF12.Top = lngFirstNumLine
        cmdPrintScreen.Top = lngFirstNumLine
        cmdScrollLock.Top = lngFirstNumLine
        cmdPause.Top = lngFirstNumLine
        ' Vertical slack between the Pause row and the five lower rows, measured against Height -
        ' sb1.Height - 24. With Height 600 and sb1 22, 554 - 5*64.94 - 24.84 minus Pause's bottom
        ' is this value.
        Dim lngLeftOverHeight As Object = ((((Me.Height - sb1.Height) - 24) - ((lngButtonHeight1 * 5) + lngFirstF1)) - cmdPause.Top) - cmdPause.Height

        ' line numbers etc..
        lngFirstF1 = (cmdPause.Top + lngLeftOverHeight) + cmdPause.Height
        cmdCommand.Top = lngFirstF1
        cmd1.Top = lngFirstF1
        cmd2.Top = lngFirstF1
        cmd3.Top = lngFirstF1
        cmd4.Top = lngFirstF1
        cmd5.Top = lngFirstF1
        cmd6.Top = lngFirstF1
        cmd7.Top = lngFirstF1
        cmd8.Top = lngFirstF1
        cmd9.Top = lngFirstF1
        cmd0.Top = lngFirstF1
        cmdMinus.Top = lngFirstF1
        cmdPlus.Top = lngFirstF1
        cmdBackspace.Top = lngFirstF1
        cmdInsert.Top = lngFirstF1
        cmdHome.Top = lngFirstF1
        cmdPageUp.Top = lngFirstF1
        cmdNumlock.Top = lngFirstF1
        cmdKeypadDivide.Top = lngFirstF1
        cmdKeypadMultiply.Top = lngFirstF1
        cmdKeypadMinus.Top = lngFirstF1

        ' Each lower row's top is the bottom of a control in the row above, read after rounding,
        ' so rows touch without gaps.
        lngFirstMentr = (cmd0.Top + cmd0.Height)
        cmdTab.Top = lngFirstMentr
        cmdQ.Top = lngFirstMentr
        cmdW.Top = lngFirstMentr
        cmdE.Top = lngFirstMentr
        cmdR.Top = lngFirstMentr
        cmdT.Top = lngFirstMentr
        cmdY.Top = lngFirstMentr
        cmdU.Top = lngFirstMentr
        cmdI.Top = lngFirstMentr
        cmdO.Top = lngFirstMentr
        cmdP.Top = lngFirstMentr
        cmdBracketOpen.Top = lngFirstMentr
        cmdBracketClose.Top = lngFirstMentr
        cmdEnter.Top = lngFirstMentr
        cmdDelete.Top = lngFirstMentr
        cmdEnd.Top = lngFirstMentr
        cmdPageDown.Top = lngFirstMentr
        cmdKeypad7.Top = lngFirstMentr
        cmdKeypad8.Top = lngFirstMentr
        cmdKeypad9.Top = lngFirstMentr
        cmdKeypadPlus.Top = lngFirstMentr
        ' The cap row hangs from cmdP's bottom.
        lngFirstShift = (cmdP.Top + cmdP.Height)
        chkCaps.Top = lngFirstShift
        cmdA.Top = lngFirstShift
        cmdS.Top = lngFirstShift
        cmdD.Top = lngFirstShift
        cmdF.Top = lngFirstShift
        cmdG.Top = lngFirstShift
        cmdH.Top = lngFirstShift
        cmdJ.Top = lngFirstShift
        cmdK.Top = lngFirstShift
        cmdL.Top = lngFirstShift
        cmdSemicolon.Top = lngFirstShift
        cmdTilde.Top = lngFirstShift
        cmdHash.Top = lngFirstShift
        cmdKeypad4.Top = lngFirstShift
        cmdKeypad5.Top = lngFirstShift
        cmdKeypad6.Top = lngFirstShift

        ' The shift row hangs from cmdKeypad6's bottom.
        lngFirstLShiftRshift = (cmdKeypad6.Top + cmdKeypad6.Height)
        chkShiftL.Top = lngFirstLShiftRshift
        cmdPipe.Top = lngFirstLShiftRshift
        cmdZ.Top = lngFirstLShiftRshift
        cmdX.Top = lngFirstLShiftRshift
        cmdC.Top = lngFirstLShiftRshift
        cmdV.Top = lngFirstLShiftRshift
        cmdB.Top = lngFirstLShiftRshift
        cmdN.Top = lngFirstLShiftRshift
        cmdM.Top = lngFirstLShiftRshift
        cmdComma.Top = lngFirstLShiftRshift
        cmdPeriod.Top = lngFirstLShiftRshift
        cmdQuestion.Top = lngFirstLShiftRshift
        chkShiftR.Top = lngFirstLShiftRshift
        cmdUp.Top = lngFirstLShiftRshift
        cmdKeypad1.Top = lngFirstLShiftRshift
        cmdKeypad2.Top = lngFirstLShiftRshift
        cmdKeypad3.Top = lngFirstLShiftRshift
        cmdKeypadEnter.Top = lngFirstLShiftRshift

        ' The bottom row hangs from cmdKeypad3's bottom. Keypad Enter, being double height,
        ' reaches down through this row.
        lngFirstLCtrlAltRCtrl = (cmdKeypad3.Top + cmdKeypad3.Height)
        chkControlL.Top = lngFirstLCtrlAltRCtrl
        cmdWindows.Top = lngFirstLCtrlAltRCtrl
        chkAlt.Top = lngFirstLCtrlAltRCtrl
        cmdSpace.Top = lngFirstLCtrlAltRCtrl
        chkControlR.Top = lngFirstLCtrlAltRCtrl
        cmdLeft.Top = lngFirstLCtrlAltRCtrl
        cmdDown.Top = lngFirstLCtrlAltRCtrl
        cmdRight.Top = lngFirstLCtrlAltRCtrl
        cmdKeypad0.Top = lngFirstLCtrlAltRCtrl
        cmdKeypadPeriod.Top = lngFirstLCtrlAltRCtrl

    End Sub

#End Region

End Class
