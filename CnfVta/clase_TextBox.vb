Namespace ControlTextBoxEntero
    ''' <summary>
    ''' A TextBox that takes digits only; control keys such as Backspace still work.
    ''' </summary>
    Public Class clase_TextBoxEntero
        Inherits System.Windows.Forms.TextBox

        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class
End Namespace

Namespace ControlTextBoxString
    Public Class clase_TextBoxString
        Inherits System.Windows.Forms.TextBox
    End Class
End Namespace
