' Stand-in for System.Data.SqlClient.SqlCommand (SQL Server): runs its SQL on the SQLite file of its
' SqlConnection through Mono.Data.Sqlite. SQLite takes the given SQL's [bracketed names], @name and ?
' parameters as they are; datetime columns compared with quoted dates go through SqlDates. SQL Server's
'   BACKUP DATABASE [name] TO DISK = N'path'    copies the database's file to path;
'   RESTORE DATABASE [name] FROM DISK = N'path' copies path over the database's file
' (the WITH options are taken and not used); a file that is no SQLite database is refused, leaving
' the database as it was. As on SQL Server, a database cannot be restored over
' through a connection that has it open (connect to master for that).
Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlCommand
        Inherits DbCommand

        Private Shared ReadOnly BackupRestore As New Regex(
            "^\s*(?<kind>BACKUP|RESTORE)\s+DATABASE\s+(\[(?<db>[^\]]+)\]|(?<db>[^\s\[]+))\s+(TO|FROM)\s+DISK\s*=\s*N?'(?<path>(''|[^'])*)'",
            RegexOptions.IgnoreCase)

        Private m_CommandText As String = ""
        Private m_Connection As SqlConnection
        Private m_Transaction As SqlTransaction
        Private ReadOnly m_Parameters As New SqlParameterCollection()
        Private m_UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            m_CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection)
            m_CommandText = cmdText
            m_Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection, ByVal transaction As SqlTransaction)
            m_CommandText = cmdText
            m_Connection = connection
            m_Transaction = transaction
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return m_CommandText
            End Get
            Set(ByVal value As String)
                m_CommandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout() As Integer = 30

        Public Overrides Property CommandType() As CommandType = CommandType.Text

        Public Overrides Property DesignTimeVisible() As Boolean = True

        Public Overrides Property UpdatedRowSource() As UpdateRowSource
            Get
                Return m_UpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                m_UpdatedRowSource = value
            End Set
        End Property

        Public Shadows Property Connection() As SqlConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As SqlConnection)
                m_Connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As DbConnection)
                m_Connection = CType(value, SqlConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As SqlParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Shadows Property Transaction() As SqlTransaction
            Get
                Return m_Transaction
            End Get
            Set(ByVal value As SqlTransaction)
                m_Transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return m_Transaction
            End Get
            Set(ByVal value As DbTransaction)
                m_Transaction = CType(value, SqlTransaction)
            End Set
        End Property

        ' Statements run as they are given, so there is nothing to cancel or prepare.
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqlParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            If RunBackupRestore("ExecuteNonQuery") Then Return -1
            Using Inner As SqliteCommand = MakeInner("ExecuteNonQuery")
                Try
                    Return Inner.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw SqlException.FromSqlite(ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            If RunBackupRestore("ExecuteScalar") Then Return Nothing
            Using Inner As SqliteCommand = MakeInner("ExecuteScalar")
                Try
                    Return Inner.ExecuteScalar()
                Catch ex As SqliteException
                    Throw SqlException.FromSqlite(ex)
                End Try
            End Using
        End Function

        Public Shadows Function ExecuteReader() As SqlDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As SqlDataReader
            ' BACKUP and RESTORE return no rows.
            If RunBackupRestore("ExecuteReader") Then Return New SqlDataReader(New DataTable().CreateDataReader())
            ' Disposed while its reader is open, the SQLite command is disposed when the reader closes (not left to the
            ' finalizer thread, which then finalized its statements while the program used the database).
            Using Inner As SqliteCommand = MakeInner("ExecuteReader")
                Try
                    Return New SqlDataReader(Inner.ExecuteReader(behavior))
                Catch ex As SqliteException
                    Throw SqlException.FromSqlite(ex)
                End Try
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ''' <summary>The SQLite command of this command, with its parameters (named ones get SQL Server's @).</summary>
        Private Function MakeInner(ByVal Method As String) As SqliteCommand
            CheckOpen(Method)
            Dim Inner As New SqliteCommand(SqlDates.ForSqlite(m_CommandText, m_Connection.Inner), m_Connection.Inner)
            If m_Transaction IsNot Nothing Then Inner.Transaction = m_Transaction.Inner
            For Each Parameter As SqlParameter In m_Parameters
                Dim Handed As New SqliteParameter()
                Dim Name As String = If(Parameter.ParameterName, "")
                If Name <> "" AndAlso "@:$".IndexOf(Name(0)) < 0 Then Name = "@" & Name
                If Name <> "" Then Handed.ParameterName = Name
                Handed.Value = If(Parameter.Value, DBNull.Value)
                Inner.Parameters.Add(Handed)
            Next
            Return Inner
        End Function

        Private Sub CheckOpen(ByVal Method As String)
            If m_Connection Is Nothing Then
                Throw New InvalidOperationException(Method & ": Connection property has not been initialized.")
            End If
            If m_Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(Method & " requires an open and available Connection. The connection's current state is closed.")
            End If
        End Sub

        ''' <summary>Carries out BACKUP DATABASE / RESTORE DATABASE on the database's file; False for other SQL.</summary>
        Private Function RunBackupRestore(ByVal Method As String) As Boolean
            Dim Statement As Match = BackupRestore.Match(m_CommandText)
            If Not Statement.Success Then Return False
            CheckOpen(Method)
            Dim Kind As String = Statement.Groups("kind").Value.ToUpperInvariant()
            Dim Name As String = Statement.Groups("db").Value
            Dim DbFile As String = m_Connection.FileOf(Name)
            Dim Disk As String = SqlConnection.LocalPath(Statement.Groups("path").Value.Replace("''", "'"))
            Dim Terminating As String = ControlChars.CrLf & Kind & " DATABASE is terminating abnormally."
            If DbFile = "" Then
                Throw New SqlException("The SQL Server stand-in keeps no file for database '" & Name & "'." & Terminating)
            End If
            Try
                If Kind = "BACKUP" Then
                    If Not File.Exists(DbFile) Then
                        Throw New SqlException("Database '" & Name & "' does not exist. Make sure that the name is entered correctly." & Terminating)
                    End If
                    File.Copy(DbFile, Disk, True)
                Else
                    If m_Connection.FileName <> "" AndAlso
                        String.Equals(Path.GetFullPath(m_Connection.FileName), Path.GetFullPath(DbFile), StringComparison.OrdinalIgnoreCase) Then
                        Throw New SqlException("Exclusive access could not be obtained because the database is in use." & Terminating)
                    End If
                    ' Only a file BACKUP could have written (an SQLite database file) is restored.
                    Dim Header(15) As Byte
                    Using Device As FileStream = File.OpenRead(Disk)
                        Device.Read(Header, 0, 16)
                    End Using
                    If Text.Encoding.ASCII.GetString(Header) <> "SQLite format 3" & ControlChars.NullChar Then
                        Throw New SqlException("The media family on device '" & Disk & "' is incorrectly formed. SQL Server cannot process this media family." & Terminating)
                    End If
                    Directory.CreateDirectory(Path.GetDirectoryName(DbFile))
                    File.Copy(Disk, DbFile, True)
                End If
            Catch ex As IOException
                Throw New SqlException("Cannot open backup device '" & Disk & "'. " & ex.Message & Terminating, ex)
            Catch ex As UnauthorizedAccessException
                Throw New SqlException("Cannot open backup device '" & Disk & "'. " & ex.Message & Terminating, ex)
            End Try
            Return True
        End Function

    End Class

End Namespace
