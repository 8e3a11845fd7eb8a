Option Explicit On
Option Strict On


Public Class SearchRoutinesClass

    ''' <summary>
    ''' Turns each ' into '' so the quote stays text inside a quoted SQL literal.
    ''' </summary>
    Public Function HandleQuotes(ByVal InputString As System.String) As System.String

        '   This routine doubles any single quotes encountered so that SQL recognizes
        ' the single quotes as valid text.

        Return Replace(InputString, "'", "''")     'Replace Functioin take 3 arguments.

    End Function
End Class
