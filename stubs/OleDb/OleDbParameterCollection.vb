' Stand-in for System.Data.OleDb.OleDbParameterCollection: the ordered parameters of an OleDbCommand
' stand-in (Jet's "?" parameters are taken in this order).
Imports System.Data
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Friend Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_List As New List(Of OleDbParameter)

        ''' <summary>
        ''' Neither Add overload checks its argument. Nothing and a parameter already held by
        ''' another collection are both accepted, where the real class throws ArgumentNullException
        ''' or ArgumentException.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            m_List.Add(value)
            Return value
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            m_List.Add(CType(value, OleDbParameter))
            Return m_List.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each Value As Object In values
                Add(Value)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_List.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_List.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_List, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_List.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_List(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' If no parameter has this name, IndexOf gives -1 and the list throws
            ' ArgumentOutOfRangeException, where the real class throws IndexOutOfRangeException.
            ' The same holds for RemoveAt and SetParameter by name.
            Return m_List(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_List.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_List.FindIndex(Function(P) String.Equals(P.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_List.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_List.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_List.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            m_List.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_List(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            m_List(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return CType(m_List, ICollection).SyncRoot
            End Get
        End Property

    End Class

End Namespace
