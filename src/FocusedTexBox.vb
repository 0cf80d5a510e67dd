Namespace FocusedTBox

    ''' <summary>
    ''' The text box of both forms: it takes EnterFocusColor while it has focus, shows
    ''' MandatoryColor when Mandatory and left empty, and with NumbersOnly accepts digits only.
    ''' </summary>
    Public Class FocusedTexBox
        Inherits System.Windows.Forms.TextBox

        Public Property EnterFocusColor As Color
        Public Property Mandatory As Boolean
        Public Property MandatoryColor As Color
        Public Property NumbersOnly As Boolean

        ' The colour the box had before it took focus, put back when focus leaves.
        Private LeaveColor As Color

        Public Sub New()
            ' Mono gives a TextBox a built-in ContextMenu, shown in place of the ContextMenuStrip
            ' the forms set; dropping it lets their Lowercase and Uppercase menu be reached.
            ContextMenu = Nothing
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            LeaveColor = BackColor
            BackColor = EnterFocusColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Mandatory And TextLength = 0 Then BackColor = MandatoryColor Else BackColor = LeaveColor
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control keys such as Backspace still work in a numbers-only box.
            If NumbersOnly And Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
