' Stand-in for SQL Server's LIKE operator (part of the SQL Server stand-in): SQLite's own LIKE knows % and _
' but not SQL Server's [ ] character sets ([abc], [a-c], [^abc]), which the code also uses to match %, _
' and [ literally (e.g. '%50[%]%'). It replaces SQLite's like() function on the connections opened after
' SqlConnection.Open registers it, case-insensitive as SQL Server's default collation.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class SqlLike
        Inherits SqliteFunction

        Private Shared m_Registered As Boolean

        ''' <summary>
        ''' Makes the SQLite connections opened from now on use this LIKE. (Mono.Data.Sqlite also binds
        ''' the SqliteFunction classes of the assemblies loaded when it first starts; binding twice is harmless.)
        ''' </summary>
        Friend Shared Sub Register()
            If m_Registered Then Return
            SqliteFunction.RegisterFunction(GetType(SqlLike))
            m_Registered = True
        End Sub

        ''' <summary>SQLite calls like(pattern, value) for "value LIKE pattern".</summary>
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) OrElse args(1) Is Nothing OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim Value As String = Convert.ToString(args(1), CultureInfo.InvariantCulture)
            Dim Pattern As String = Convert.ToString(args(0), CultureInfo.InvariantCulture)
            Return If(Regex.IsMatch(Value, ToRegex(Pattern), RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1L, 0L)
        End Function

        ''' <summary>A SQL Server LIKE pattern as a regular expression over the whole value.</summary>
        Private Shared Function ToRegex(ByVal Pattern As String) As String
            Dim Result As New StringBuilder("^")
            Dim i As Integer = 0
            While i < Pattern.Length
                Dim c As Char = Pattern(i)
                Dim SetEnd As Integer = If(c = "["c AndAlso i + 2 <= Pattern.Length, Pattern.IndexOf("]"c, i + 2), -1)
                If c = "%"c Then
                    Result.Append(".*")
                ElseIf c = "_"c Then
                    Result.Append(".")
                ElseIf SetEnd > 0 Then
                    Dim Members As String = Pattern.Substring(i + 1, SetEnd - i - 1)
                    Result.Append("[")
                    If Members.StartsWith("^") AndAlso Members.Length > 1 Then
                        Result.Append("^")
                        Members = Members.Substring(1)
                    End If
                    For Each m As Char In Members
                        Result.Append(If(m = "-"c, "-", Regex.Escape(m.ToString()).Replace("]", "\]")))
                    Next
                    Result.Append("]")
                    i = SetEnd
                Else
                    Result.Append(Regex.Escape(c.ToString()))
                End If
                i += 1
            End While
            Return Result.Append("$").ToString()
        End Function

    End Class

End Namespace
