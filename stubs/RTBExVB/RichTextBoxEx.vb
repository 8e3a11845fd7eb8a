' Stand-in for the RichTextBoxEx library (RTBExVB), which can't be had here: a RichTextBox with the
' members the program calls (today only its constructor).
Public Class RichTextBoxEx
    Inherits RichTextBox

    Public Sub New()
        MyBase.New()
    End Sub

End Class
