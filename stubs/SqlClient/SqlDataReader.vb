' Stand-in for System.Data.SqlClient.SqlDataReader (SQL Server): the rows of the SQLite stand-in's
' SqlCommand, read through the SQLite reader of Mono.Data.Sqlite (or an empty reader for BACKUP/RESTORE).
Imports System.Collections
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlDataReader
        Inherits DbDataReader

        Private ReadOnly Inner As DbDataReader

        Friend Sub New(ByVal inner As DbDataReader)
            Me.Inner = inner
        End Sub

        ''' <summary>
        ''' Only Read and NextResult turn SQLite errors into SqlException in this stub; every getter
        ''' below passes the inner SQLite reader's exceptions through unchanged, whereas code
        ''' written against the real SqlDataReader expects SqlException for database errors.
        ''' </summary>
        Public Overrides Function Read() As Boolean
            Try
                Return Inner.Read()
            Catch ex As SqliteException
                Throw SqlException.FromSqlite(ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            Try
                Return Inner.NextResult()
            Catch ex As SqliteException
                Throw SqlException.FromSqlite(ex)
            End Try
        End Function

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return Inner.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return Inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return Inner.RecordsAffected
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Inner.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Inner.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Inner.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return Inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return Inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Inner.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Inner.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Inner.GetDouble(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return Inner.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Inner.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return Inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Inner.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Inner.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Inner.GetInt64(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return Inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return Inner.GetOrdinal(name)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return Inner.GetSchemaTable()
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return Inner.GetString(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Inner.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return Inner.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Inner.IsDBNull(ordinal)
        End Function

    End Class

End Namespace
