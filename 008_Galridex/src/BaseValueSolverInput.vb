''' <summary>
''' Asked when a box other than the base value is clicked: Yes opens the Solver, No moves the base
''' value to the clicked box, Cancel does nothing.
''' </summary>
Public Class BaseValueSolverInput

End Class
