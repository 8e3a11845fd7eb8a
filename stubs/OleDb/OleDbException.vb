' Stand-in for System.Data.OleDb.OleDbException: the error the OleDb stand-in raises (for SQLite's errors
' and a missing database file), so the callers' "Catch ... As OleDbException" still catch them.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Friend Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

End Namespace
