' Stand-in for the KeyPress event of a MaskedTextBox, which Mono's Windows Forms raises only for a
' box without a mask. As on Windows, this box raises it for each typed character before the mask
' takes it, and a handler that sets Handled keeps the character out.
Public Class MaskedTextBoxKeyPress
    Inherits MaskedTextBox

    Public Shadows Event KeyPress As KeyPressEventHandler

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        RaiseEvent KeyPress(Me, e)
        If Not e.Handled Then MyBase.OnKeyPress(e)
    End Sub
End Class
