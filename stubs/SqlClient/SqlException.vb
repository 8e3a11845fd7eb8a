' Stand-in for System.Data.SqlClient.SqlException (SQL Server): the error of the SQLite stand-in,
' worded as SQL Server words it where the program reads the message (a missing table gives
' "Invalid object name 'Status'."); other SQLite errors keep SQLite's own text.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlException
        Inherits DbException

        Friend Sub New(ByVal message As String, Optional ByVal innerException As Exception = Nothing)
            MyBase.New(message, innerException)
        End Sub

        ' Mono.Data.Sqlite puts "SQLite error" on the first line and SQLite's text on the last.
        Friend Shared Function FromSqlite(ByVal ex As SqliteException) As SqlException
            Dim Lines() As String = ex.Message.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Dim Text As String = If(Lines.Length = 0, ex.Message, Lines(Lines.Length - 1))
            Dim NoTable As Match = Regex.Match(Text, "no such table: (?:main\.)?(.+)$")
            If NoTable.Success Then Text = "Invalid object name '" & NoTable.Groups(1).Value & "'."
            Return New SqlException(Text, ex)
        End Function

    End Class

End Namespace
