' Stand-in for System.Data.SqlClient.SqlConnection (SQL Server, which cannot be had here): a database
' is one SQLite file, opened through Mono.Data.Sqlite.
'   AttachDbFilename=<path>            opens that file.
'   Initial Catalog=<name> (Database=)  opens <name>.mdf in the server's data folder: the folder named by
'                                       the environment variable GALRIDEX_SQL_DATA, by default the
'                                       program folder's "SQLData" subfolder. Attaching a database means
'                                       placing its file there.
'   no database, or master              the server's own database: an empty in-memory SQLite database.
' Data Source, Integrated Security, User Instance and the like are taken and not used.
' Compiled into each project that uses it (Friend), so it is preferred to System.Data's own SqlClient types.
Imports System.Data
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlConnection
        Inherits DbConnection

        Private m_ConnectionString As String = ""
        Private m_DataSource As String = ""
        Private m_Database As String = "master"
        Private m_AttachDbFilename As String = ""
        Friend ReadOnly Inner As New SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>The server's data folder: GALRIDEX_SQL_DATA, else the program folder's SQLData.</summary>
        Friend Shared ReadOnly Property DataFolder() As String
            Get
                Dim Folder As String = Environment.GetEnvironmentVariable("GALRIDEX_SQL_DATA")
                If String.IsNullOrEmpty(Folder) Then Folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SQLData")
                Return Folder
            End Get
        End Property

        ''' <summary>The code's Windows paths with the separator of this system.</summary>
        Friend Shared Function LocalPath(ByVal FilePath As String) As String
            Return FilePath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        ''' <summary>
        ''' The file of a database name: "" for master; a name holding a path (a database attached by
        ''' its file) is that file; any other name is name.mdf in the data folder, whose names, as SQL
        ''' Server's, are matched whatever their case.
        ''' </summary>
        Friend Shared Function DatabaseFile(ByVal Name As String) As String
            If String.Equals(Name, "master", StringComparison.OrdinalIgnoreCase) Then Return ""
            If Name.Contains("\") OrElse Name.Contains("/") Then Return LocalPath(Name)
            Dim FileName As String = Path.Combine(DataFolder, Name & ".mdf")
            If Directory.Exists(DataFolder) Then
                For Each Found As String In Directory.GetFiles(DataFolder)
                    If String.Equals(Path.GetFileName(Found), Name & ".mdf", StringComparison.OrdinalIgnoreCase) Then Return Found
                Next
            End If
            Return FileName
        End Function

        ''' <summary>The file this connection opens ("" for master).</summary>
        Friend ReadOnly Property FileName() As String
            Get
                If m_AttachDbFilename <> "" Then Return LocalPath(m_AttachDbFilename)
                Return DatabaseFile(m_Database)
            End Get
        End Property

        ''' <summary>The file of a database named in this connection's SQL (its own name gives its own file).</summary>
        Friend Function FileOf(ByVal Name As String) As String
            If String.Equals(Name, m_Database, StringComparison.OrdinalIgnoreCase) Then Return FileName
            Return DatabaseFile(Name)
        End Function

        Public Overrides Property ConnectionString() As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                Dim Builder As New DbConnectionStringBuilder()
                Builder.ConnectionString = If(value, "")
                m_DataSource = Setting(Builder, "Data Source", "Server")
                m_AttachDbFilename = Setting(Builder, "AttachDbFilename")
                m_Database = Setting(Builder, "Initial Catalog", "Database")
                ' SQL Server names a database attached by its file after the file's path.
                If m_Database = "" Then m_Database = If(m_AttachDbFilename <> "", m_AttachDbFilename, "master")
                m_ConnectionString = If(value, "")
            End Set
        End Property

        Private Shared Function Setting(ByVal Builder As DbConnectionStringBuilder, ByVal ParamArray Keys() As String) As String
            For Each Key As String In Keys
                If Builder.ContainsKey(Key) Then Return CStr(Builder(Key)).Trim()
            Next
            Return ""
        End Function

        Public Overrides ReadOnly Property Database() As String
            Get
                Return m_Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return m_DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If Inner.State <> ConnectionState.Closed Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim DbFile As String = FileName
            If DbFile = "" Then
                Inner.ConnectionString = "Data Source=:memory:;Version=3"
            ElseIf Not File.Exists(DbFile) Then
                If m_AttachDbFilename <> "" Then
                    Throw New SqlException("An attempt to attach an auto-named database for file " & m_AttachDbFilename &
                        " failed. A database with the same name exists, or specified file cannot be opened, or it is located on UNC share.")
                End If
                Throw New SqlException("Cannot open database """ & m_Database & """ requested by the login. The login failed." &
                    ControlChars.CrLf & "Login failed for user '" & Environment.UserName & "'.")
            Else
                Dim Builder As New DbConnectionStringBuilder()
                Builder("Data Source") = DbFile
                Builder("Version") = "3"
                Builder("FailIfMissing") = "True"
                Inner.ConnectionString = Builder.ConnectionString
            End If
            SqlLike.Register()
            Try
                Inner.Open()
                ' A file that is not a database fails here, as SQL Server fails to attach it.
                Using Check As New SqliteCommand("SELECT COUNT(*) FROM sqlite_master", Inner)
                    Check.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                Inner.Close()
                Throw New SqlException("Cannot open database """ & m_Database & """ requested by the login. The login failed." &
                    ControlChars.CrLf & ex.Message, ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Dim WasOpen As Boolean = (State = ConnectionState.Open)
            If WasOpen Then Close()
            m_Database = databaseName
            m_AttachDbFilename = ""
            If WasOpen Then Open()
        End Sub

        Public Shadows Function BeginTransaction() As SqlTransaction
            Return New SqlTransaction(Me, Inner.BeginTransaction())
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Public Shadows Function CreateCommand() As SqlCommand
            Return New SqlCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
