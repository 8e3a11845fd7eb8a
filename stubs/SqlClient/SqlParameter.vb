' Stand-in for System.Data.SqlClient.SqlParameter (SQL Server): a parameter of the SQLite stand-in's
' SqlCommand. Its value is handed on to SQLite; DbDataAdapter.Update fills it from SourceColumn and
' SourceVersion. SqlDbType and DbType go together as on SQL Server (System.Data.SqlDbType).
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlParameter
        Inherits DbParameter

        ' SqlDbType, DbType and the value type that go together; the first match is the one taken.
        Private Shared ReadOnly Types(,) As Object = {
            {SqlDbType.NVarChar, DbType.String, GetType(String)},
            {SqlDbType.Int, DbType.Int32, GetType(Integer)},
            {SqlDbType.BigInt, DbType.Int64, GetType(Long)},
            {SqlDbType.SmallInt, DbType.Int16, GetType(Short)},
            {SqlDbType.TinyInt, DbType.Byte, GetType(Byte)},
            {SqlDbType.Bit, DbType.Boolean, GetType(Boolean)},
            {SqlDbType.Decimal, DbType.Decimal, GetType(Decimal)},
            {SqlDbType.Float, DbType.Double, GetType(Double)},
            {SqlDbType.Real, DbType.Single, GetType(Single)},
            {SqlDbType.DateTime, DbType.DateTime, GetType(Date)},
            {SqlDbType.VarBinary, DbType.Binary, GetType(Byte())},
            {SqlDbType.UniqueIdentifier, DbType.Guid, GetType(Guid)},
            {SqlDbType.VarChar, DbType.AnsiString, GetType(String)},
            {SqlDbType.Char, DbType.AnsiStringFixedLength, GetType(String)},
            {SqlDbType.NChar, DbType.StringFixedLength, GetType(String)},
            {SqlDbType.NText, DbType.String, GetType(String)},
            {SqlDbType.Text, DbType.AnsiString, GetType(String)},
            {SqlDbType.Money, DbType.Currency, GetType(Decimal)},
            {SqlDbType.SmallMoney, DbType.Currency, GetType(Decimal)},
            {SqlDbType.SmallDateTime, DbType.DateTime, GetType(Date)},
            {SqlDbType.Image, DbType.Binary, GetType(Byte())},
            {SqlDbType.Binary, DbType.Binary, GetType(Byte())},
            {SqlDbType.Timestamp, DbType.Binary, GetType(Byte())},
            {SqlDbType.Variant, DbType.Object, GetType(Object)},
            {SqlDbType.Xml, DbType.Xml, GetType(String)},
            {SqlDbType.Date, DbType.Date, GetType(Date)},
            {SqlDbType.Time, DbType.Time, GetType(TimeSpan)},
            {SqlDbType.DateTime2, DbType.DateTime2, GetType(Date)},
            {SqlDbType.DateTimeOffset, DbType.DateTimeOffset, GetType(DateTimeOffset)}}

        Private m_SqlDbType As SqlDbType = SqlDbType.NVarChar
        Private m_TypeSet As Boolean
        Private m_Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType)
            Me.ParameterName = parameterName
            SqlDbType = dbType
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer)
            Me.New(parameterName, dbType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.New(parameterName, dbType, size)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer,
                       ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte,
                       ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion,
                       ByVal value As Object)
            Me.New(parameterName, dbType, size, sourceColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            Me.SourceVersion = sourceVersion
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer,
                       ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte,
                       ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion,
                       ByVal sourceColumnNullMapping As Boolean, ByVal value As Object,
                       ByVal xmlSchemaCollectionDatabase As String, ByVal xmlSchemaCollectionOwningSchema As String,
                       ByVal xmlSchemaCollectionName As String)
            ' The three xmlSchemaCollection arguments are ignored here, whereas the real
            ' SqlParameter keeps them in its XmlSchemaCollection properties.
            Me.New(parameterName, dbType, size, sourceColumn)
            Me.Direction = direction
            Me.Precision = precision
            Me.Scale = scale
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        ''' <summary>The type set, else the one its value implies (NVarChar without either).</summary>
        Public Property SqlDbType() As SqlDbType
            Get
                ' A value whose type is not in Types falls through to NVarChar here, whereas the
                ' real SqlParameter throws ArgumentException when the SqlDbType of such a value is
                ' read.
                If Not m_TypeSet AndAlso m_Value IsNot Nothing AndAlso Not TypeOf m_Value Is DBNull Then
                    For Row As Integer = 0 To Types.GetLength(0) - 1
                        If Types(Row, 2).Equals(m_Value.GetType()) Then Return CType(Types(Row, 0), SqlDbType)
                    Next
                End If
                Return m_SqlDbType
            End Get
            Set(ByVal value As SqlDbType)
                m_SqlDbType = value
                m_TypeSet = True
            End Set
        End Property

        Public Overrides Property DbType() As DbType
            Get
                Dim Current As SqlDbType = SqlDbType
                For Row As Integer = 0 To Types.GetLength(0) - 1
                    If CType(Types(Row, 0), SqlDbType) = Current Then Return CType(Types(Row, 1), DbType)
                Next
                Return DbType.Object
            End Get
            Set(ByVal value As DbType)
                For Row As Integer = 0 To Types.GetLength(0) - 1
                    If CType(Types(Row, 1), DbType) = value Then
                        SqlDbType = CType(Types(Row, 0), SqlDbType)
                        Exit Property
                    End If
                Next
                Throw New ArgumentException("No mapping exists from DbType " & value.ToString() & " to a known SqlDbType.")
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            m_SqlDbType = SqlDbType.NVarChar
            m_TypeSet = False
        End Sub

        Public Overrides Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                m_Value = value
            End Set
        End Property

        Public Overrides Property ParameterName() As String = ""

        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input

        Public Overrides Property IsNullable() As Boolean

        Public Overrides Property Size() As Integer

        Public Overrides Property Precision() As Byte

        Public Overrides Property Scale() As Byte

        Public Overrides Property SourceColumn() As String = ""

        Public Overrides Property SourceColumnNullMapping() As Boolean

        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current

    End Class

End Namespace
