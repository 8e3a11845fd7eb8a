' Stand-in for System.Data.SqlClient.SqlDataAdapter (SQL Server): DbDataAdapter's Fill and Update
' over the SQLite stand-in's SqlCommands.
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.SqlClient

    ''' <summary>
    ''' UpdateBatchSize is not overridden in this stub, so DbDataAdapter throws
    ''' NotSupportedException for any value but 1, unlike SqlClient's SqlDataAdapter, which accepts
    ''' larger update batches.
    ''' </summary>
    Friend NotInheritable Class SqlDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As SqlCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            Me.SelectCommand = New SqlCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.SelectCommand = New SqlCommand(selectCommandText, New SqlConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand() As SqlCommand
            Get
                Return CType(MyBase.SelectCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand() As SqlCommand
            Get
                Return CType(MyBase.InsertCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As SqlCommand
            Get
                Return CType(MyBase.UpdateCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As SqlCommand
            Get
                Return CType(MyBase.DeleteCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

    End Class

End Namespace
