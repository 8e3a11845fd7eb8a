' Part of the SQL Server stand-in: SQL Server turns a quoted date compared with a datetime column into
' a date ([Date] >= '5/20/2011'), while SQLite keeps datetime values as text (Mono.Data.Sqlite writes
' them as ISO 8601) and would compare the two as strings. Before a command runs, each comparison,
' BETWEEN and IN of a datetime column with quoted dates is made to compare julianday() values, the
' quoted text read as a date of the current culture. Text that is not a date is left as it is.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlDates

        Private Const Quoted As String = "'(?:''|[^'])*'"

        Private Sub New()
        End Sub

        ''' <summary>The SQL to hand to SQLite: its datetime columns compared with quoted dates as dates.</summary>
        Friend Shared Function ForSqlite(ByVal Sql As String, ByVal Connection As SqliteConnection) As String
            If Sql.IndexOf("'"c) < 0 Then Return Sql
            Dim Columns As List(Of String) = DateColumns(Connection)
            If Columns.Count = 0 Then Return Sql
            Dim Names As New List(Of String)
            For Each Column As String In Columns
                Names.Add("\[" & Regex.Escape(Column) & "\]")
                If Regex.IsMatch(Column, "^\w+$") Then Names.Add("\b" & Column & "\b")
            Next
            Dim ColumnRef As String = "(?<col>(?:(?:\[[^\]]+\]|\w+)\.)?(?:" & String.Join("|", Names) & "))"
            Dim Options As RegexOptions = RegexOptions.IgnoreCase
            Sql = Regex.Replace(Sql, ColumnRef & "\s*(?<op><>|!=|>=|<=|=|<|>)\s*(?<a>" & Quoted & ")",
                Function(m) Rewrite(m, "julianday(" & m.Groups("col").Value & ") " & m.Groups("op").Value & " {a}"), Options)
            Sql = Regex.Replace(Sql, ColumnRef & "\s+(?<not>NOT\s+)?BETWEEN\s+(?<a>" & Quoted & ")\s+AND\s+(?<b>" & Quoted & ")",
                Function(m) Rewrite(m, "julianday(" & m.Groups("col").Value & ") " & m.Groups("not").Value & "BETWEEN {a} AND {b}"), Options)
            Sql = Regex.Replace(Sql, ColumnRef & "\s+(?<not>NOT\s+)?IN\s*\(\s*(?<a>" & Quoted & ")(?:\s*,\s*(?<a>" & Quoted & "))*\s*\)",
                Function(m) Rewrite(m, "julianday(" & m.Groups("col").Value & ") " & m.Groups("not").Value & "IN ({a})"), Options)
            Return Sql
        End Function

        ''' <summary>The template with {a} and {b} given the quoted dates as julianday() values; the match itself if one is not a date.</summary>
        Private Shared Function Rewrite(ByVal m As Match, ByVal Template As String) As String
            For Each Group As String In New String() {"a", "b"}
                If Not m.Groups(Group).Success Then Continue For
                Dim Days As New List(Of String)
                For Each Capture As Capture In m.Groups(Group).Captures
                    Dim Value As Date
                    Dim Text As String = Capture.Value.Substring(1, Capture.Value.Length - 2).Replace("''", "'")
                    If Not Date.TryParse(Text, CultureInfo.CurrentCulture, DateTimeStyles.None, Value) Then Return m.Value
                    Days.Add("julianday('" & Value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "')")
                Next
                Template = Template.Replace("{" & Group & "}", String.Join(", ", Days))
            Next
            Return Template
        End Function

        ''' <summary>The names of the columns declared as date or time in the connection's tables.</summary>
        Private Shared Function DateColumns(ByVal Connection As SqliteConnection) As List(Of String)
            Dim Columns As New List(Of String)
            Dim Tables As New List(Of String)
            Using Command As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", Connection)
                Using Reader As SqliteDataReader = Command.ExecuteReader()
                    While Reader.Read()
                        Tables.Add(Reader.GetString(0))
                    End While
                End Using
            End Using
            For Each Table As String In Tables
                Using Command As New SqliteCommand("PRAGMA table_info(""" & Table.Replace("""", """""") & """)", Connection)
                    Using Reader As SqliteDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            Dim Declared As String = Convert.ToString(Reader("type")).ToLowerInvariant()
                            Dim Name As String = Convert.ToString(Reader("name"))
                            If (Declared.Contains("date") OrElse Declared.Contains("time")) AndAlso Not Columns.Contains(Name) Then Columns.Add(Name)
                        End While
                    End Using
                End Using
            Next
            Return Columns
        End Function

    End Class

End Namespace
