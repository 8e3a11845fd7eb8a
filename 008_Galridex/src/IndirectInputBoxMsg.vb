''' <summary>
''' Tells the user that a computed box is set through the Solver; OK opens the Solver. The caller
''' reads chbDontShow after ShowDialog.
''' </summary>
Public Class IndirectInputBoxMsg

End Class
