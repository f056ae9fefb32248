Option Strict Off
Option Explicit On 

Partial Public Class frmEditionInformation
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Each lblBuy label has an Enter/Leave handler pair that writes only its own MouseOver slot,
    ''' using the digit in the label's name as the index, so label 4 owns MouseOver(4).
    ''' </summary>
    Private Sub lblBuy4_MouseLeave(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblBuy4.MouseLeave

        ' Update the flag before calling SetMouseOvers so the refresh sees the new state.
        MouseOver(4) = False
        SetMouseOvers()

    End Sub
    ''' <summary>
    ''' Enter sets the slot True and the matching Leave handler sets it back to False, so the flag
    ''' tracks whether the pointer is over label 5.
    ''' </summary>
    Private Sub lblBuy5_MouseEnter(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblBuy5.MouseEnter

        MouseOver(5) = True
        SetMouseOvers()

    End Sub
    Private Sub lblBuy5_MouseLeave(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblBuy5.MouseLeave

        MouseOver(5) = False
        SetMouseOvers()

    End Sub
    ''' <summary>
    ''' Label 6 follows the same pattern; another Buy label would need its own handler pair and a
    ''' MouseOver slot at its index.
    ''' </summary>
    Private Sub lblBuy6_MouseEnter(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblBuy6.MouseEnter

        MouseOver(6) = True
        SetMouseOvers()

    End Sub
    Private Sub lblBuy6_MouseLeave(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblBuy6.MouseLeave

        MouseOver(6) = False
        SetMouseOvers()

    End Sub
#End Region
End Class
