' Stand-in for the outside FocusedTBox library: a TextBox with the members SwatchAble's designers
' set, written from its callers.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FocusedTBox

    Public Class FocusedTexBox
        Inherits TextBox

        Private leaveColor As Color

        ''' <summary>The BackColor while the box has focus; Color.Empty leaves it as it is.</summary>
        Public Property EnterFocusColor As Color = Color.Empty
        ''' <summary>When True, the box shows MandatoryColor while it is empty.</summary>
        Public Property Mandatory As Boolean
        Public Property MandatoryColor As Color = Color.Empty
        ''' <summary>When True, typing lets only digits and control keys through.</summary>
        Public Property NumbersOnly As Boolean

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            leaveColor = BackColor
            If EnterFocusColor <> Color.Empty Then BackColor = EnterFocusColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            BackColor = leaveColor
            If Mandatory AndAlso Text = "" Then BackColor = MandatoryColor
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If NumbersOnly AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
