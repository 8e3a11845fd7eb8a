' Stand-in for System.Data.SqlClient.SqlTransaction (SQL Server): a transaction of the SQLite
' stand-in's connection (Mono.Data.Sqlite).
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlTransaction
        Inherits DbTransaction

        Private ReadOnly m_Connection As SqlConnection
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal connection As SqlConnection, ByVal inner As SqliteTransaction)
            m_Connection = connection
            Me.Inner = inner
        End Sub

        Public Shadows ReadOnly Property Connection() As SqlConnection
            Get
                ' After Commit or Rollback this still gives the connection, whereas the real
                ' SqlTransaction then gives Nothing.
                Return m_Connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection() As DbConnection
            Get
                Return m_Connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub

    End Class

End Namespace
