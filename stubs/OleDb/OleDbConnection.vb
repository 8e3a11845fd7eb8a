' Stand-in for System.Data.OleDb.OleDbConnection (MS Access / Jet), which Mono does not implement:
' the Jet connection string's "Data Source=<file>" is opened as an SQLite database through Mono.Data.Sqlite.
' Compiled into each project that uses it (Friend), so it is preferred to System.Data's own OleDb types.
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Inherits DbConnection

        Private m_ConnectionString As String = ""
        Private m_DataSource As String = ""
        Friend ReadOnly Inner As New SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                ' Only Data Source is taken from the connection string. Every other keyword,
                ' Provider included, is ignored here and never checked.
                Dim Builder As New DbConnectionStringBuilder()
                Builder.ConnectionString = If(value, "")
                m_DataSource = ""
                If Builder.ContainsKey("Data Source") Then
                    m_DataSource = CStr(Builder("Data Source")).Trim()
                End If
                m_ConnectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return m_DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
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
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            If m_DataSource = "" Then
                Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            End If
            ' Jet opens existing files only; SQLite would make an empty one.
            Dim FileName As String = m_DataSource.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(FileName) Then
                Throw New OleDbException("Could not find file '" & m_DataSource & "'.", Nothing)
            End If
            Inner.ConnectionString = "Data Source=" & FileName & ";Version=3"
            Try
                Inner.Open()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Inner.ChangeDatabase(databaseName)
        End Sub

        ''' <summary>
        ''' This gives back SQLite's own transaction object, where the real class returns an
        ''' OleDbTransaction, so casting the result to that type fails.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
