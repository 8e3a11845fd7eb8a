' Stand-in for System.Data.OleDb.OleDbCommand: runs its SQL on the SQLite file of its OleDbConnection
' through Mono.Data.Sqlite. SQLite takes Jet's [bracketed names] and "?" parameters as they are; the
' parameters are handed on in their order (by name where the SQL names them).
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbCommand
        Inherits DbCommand

        Private m_CommandText As String = ""
        Private m_Connection As OleDbConnection
        Private m_Transaction As DbTransaction
        Private ReadOnly m_Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            m_CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_CommandText = cmdText
            m_Connection = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return m_CommandText
            End Get
            Set(ByVal value As String)
                m_CommandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout() As Integer = 30

        Public Overrides Property CommandType() As CommandType = CommandType.Text

        Public Overrides Property DesignTimeVisible() As Boolean = True

        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As OleDbConnection)
                m_Connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As DbConnection)
                m_Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        ''' <summary>
        ''' The transaction is only stored here. It never reaches the SQLite command, and the real
        ''' class's check that it matches the connection's pending transaction is not made.
        ''' </summary>
        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return m_Transaction
            End Get
            Set(ByVal value As DbTransaction)
                m_Transaction = value
            End Set
        End Property

        ''' <summary>
        ''' This stub does nothing here, while the real OleDbCommand tries to cancel a command that
        ''' is running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ' The SQLite command for this command's text, connection and parameter values.
        Private Function SqliteCommandFor() As SqliteCommand
            If m_Connection Is Nothing Then
                Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            End If
            If m_Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim Cmd As New SqliteCommand(m_CommandText, m_Connection.Inner)
            Cmd.CommandTimeout = CommandTimeout
            For Each P As OleDbParameter In m_Parameters
                Dim SP As New SqliteParameter()
                ' The real OLE DB provider binds parameters by position only. Here, a name that
                ' starts with @, : or $ and appears in the SQL is passed to SQLite as a named
                ' parameter; all other parameters stay positional.
                If P.ParameterName <> "" AndAlso "@:$".IndexOf(P.ParameterName(0)) >= 0 AndAlso
                   m_CommandText.IndexOf(P.ParameterName, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    SP.ParameterName = P.ParameterName
                End If
                SP.Value = If(P.Value, DBNull.Value)
                Cmd.Parameters.Add(SP)
            Next
            Return Cmd
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            ' As the SqlClient stand-in's: the SQLite command of a reader is disposed when the reader closes.
            Using Cmd As SqliteCommand = SqliteCommandFor()
                Try
                    Return Cmd.ExecuteReader(behavior)
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using Cmd As SqliteCommand = SqliteCommandFor()
                Try
                    Return Cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using Cmd As SqliteCommand = SqliteCommandFor()
                Try
                    Return Cmd.ExecuteScalar()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

    End Class

End Namespace
