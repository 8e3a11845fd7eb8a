' Stand-in for System.Data.SqlClient.SqlParameterCollection (SQL Server): the parameters of the SQLite
' stand-in's SqlCommand, in their order.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.SqlClient

    Friend NotInheritable Class SqlParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_Items As New List(Of SqlParameter)()

        Public Overloads Function Add(ByVal value As SqlParameter) As SqlParameter
            ' Unlike the real collection, neither Add overload checks its parameter. The real Add
            ' throws ArgumentNullException for Nothing, names an unnamed parameter Parameter1,
            ' Parameter2 and so on, and throws ArgumentException for a parameter that another
            ' collection already holds. This one stores any of these as given.
            m_Items.Add(value)
            Return value
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            m_Items.Add(CType(value, SqlParameter))
            Return m_Items.Count - 1
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType, ByVal size As Integer) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType, size))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType, ByVal size As Integer, ByVal sourceColumn As String) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlParameter
            Return Add(New SqlParameter(parameterName, value))
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each Value As Object In values
                Add(Value)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As SqlParameter
            Get
                Return m_Items(index)
            End Get
            Set(ByVal value As SqlParameter)
                m_Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As SqlParameter
            Get
                Return CType(GetParameter(parameterName), SqlParameter)
            End Get
            Set(ByVal value As SqlParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return CType(m_Items, ICollection).SyncRoot
            End Get
        End Property

        Public Overrides Sub Clear()
            m_Items.Clear()
        End Sub

        Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_Items.Contains(TryCast(value, SqlParameter))
        End Function

        Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_Items.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_Items.IndexOf(TryCast(value, SqlParameter))
        End Function

        ''' <summary>Names are matched whatever their case, with or without the leading @.</summary>
        Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
            ' The real collection compares the names as given, so there "x" does not find "@x".
            Dim Wanted As String = If(parameterName, "").TrimStart("@"c)
            For Index As Integer = 0 To m_Items.Count - 1
                If String.Equals(If(m_Items(Index).ParameterName, "").TrimStart("@"c), Wanted, StringComparison.OrdinalIgnoreCase) Then Return Index
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_Items.Insert(index, CType(value, SqlParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            ' A parameter that is not in the list is ignored here, whereas the real Remove throws
            ' ArgumentException.
            m_Items.Remove(CType(value, SqlParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
            m_Items.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
            m_Items.RemoveAt(CheckedIndex(parameterName))
        End Sub

        Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_Items(index)
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return m_Items(CheckedIndex(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_Items(index) = CType(value, SqlParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            m_Items(CheckedIndex(parameterName)) = CType(value, SqlParameter)
        End Sub

        Private Function CheckedIndex(ByVal parameterName As String) As Integer
            Dim Index As Integer = IndexOf(parameterName)
            If Index < 0 Then
                Throw New IndexOutOfRangeException("An SqlParameter with ParameterName '" & parameterName & "' is not contained by this SqlParameterCollection.")
            End If
            Return Index
        End Function

    End Class

End Namespace
