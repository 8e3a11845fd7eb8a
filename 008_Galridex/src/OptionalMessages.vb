''' <summary>
''' A message the user may turn off: the caller sets lblMessage and the title, reads DialogResult
''' and chbDontShow after ShowDialog. SourceRoutine names the routine that raised the message.
''' </summary>
Public Class OptionalMessages

    Public SourceRoutine As String

End Class
