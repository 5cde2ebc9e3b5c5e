' Stand-in for the custom text box As_CustomControl.As_TextBox, which is not to be had here:
' a TextBox with the number of decimal places (Keta) the designers set. The program formats and
' reads the text itself.
Namespace Global.As_CustomControl

    Public Class As_TextBox
        Inherits TextBox
        Public Property Keta As Integer = 0
    End Class

End Namespace
