Imports Microsoft.VisualBasic

''' <summary>
''' Holds only the nested Products and Product types, the twin of ReactantClass.
''' </summary>
Public Class ProductClass

    ''' <summary>
    ''' A list of Product objects built on CollectionBase. Products are added at the end by
    ''' AddNewProduct and taken off the end by RemoveProduct, so the first product added is at index
    ''' 0.
    ''' </summary>
    Public Class Products
        Inherits CollectionBase

        ''' <summary>
        ''' An index outside 0 to Count - 1 gives Nothing instead of an exception. With two
        ''' products, Item(1) is the second one, while Item(2) and Item(-1) are both Nothing, so a
        ''' caller must check the result.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Product
            Get
                If (List.Count <= Index) Or (Index < 0) Then Return Nothing
                Return CType(List.Item(Index), Product)
            End Get
        End Property

        ''' <summary>
        ''' Appends a new Product with every field at its default (numbers 0, strings Nothing,
        ''' ManualMWInput False) and returns that same object for the caller to fill. After the call
        ''' it sits at index Count - 1.
        ''' </summary>
        Public Function AddNewProduct() As Product
            Dim aProduct As New Product
            List.Add(aProduct)
            Return aProduct
        End Function

        ''' <summary>
        ''' Removes the last product. An empty list is left as it is, and a failure in the removal
        ''' goes to GeneralErrorRoutine rather than to the caller.
        ''' </summary>
        Public Sub RemoveProduct()
            If List.Count > 0 Then
                Try
                    ' Count is the base class's count of the same list, so with three products
                    ' this removes index 2.
                    List.RemoveAt(Count - 1)
                Catch ex As Exception
                    GeneralErrorRoutine(ex, "ProductClass: RemoveProduct")
                End Try
            End If
        End Sub

    End Class

    ''' <summary>
    ''' One product's values. Each property reads and writes its own field with no check or
    ''' conversion.
    ''' </summary>
    Public Class Product
        Private m_Name As String
        Private m_Number As Integer
        Private m_MolWeight As Double
        Private m_MolFormula As String
        Private m_MolFormulaRTF As String
        ''' <summary>
        ''' Equivalence and WeightAmount are kept as text, while moles, yield and theoretical yield
        ''' are Single and the molecular weight is Double.
        ''' </summary>
        Private m_Equivalence As String
        Private m_MolesAmount As Single
        Private m_WeightAmount As String
        Private m_Yield As Single
        Private m_TheoYield As Single
        Private m_ManualMWInput As Boolean = False

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                m_Name = Value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return m_Number
            End Get
            Set(ByVal Value As Integer)
                m_Number = Value
            End Set
        End Property

        Public Property MolWeight() As Double
            Get
                Return m_MolWeight
            End Get
            Set(ByVal Value As Double)
                m_MolWeight = Value
            End Set
        End Property

        Public Property MolFormula() As String
            Get
                Return m_MolFormula
            End Get
            Set(ByVal Value As String)
                m_MolFormula = Value
            End Set
        End Property

        Public Property MolFormulaRTF() As String
            Get
                Return m_MolFormulaRTF
            End Get
            Set(ByVal Value As String)
                m_MolFormulaRTF = Value
            End Set
        End Property

        Public Property Equivalence() As String
            Get
                Return m_Equivalence
            End Get
            Set(ByVal Value As String)
                m_Equivalence = Value
            End Set
        End Property

        Public Property MolesAmount() As Single
            Get
                Return m_MolesAmount
            End Get
            Set(ByVal Value As Single)
                m_MolesAmount = Value
            End Set
        End Property

        Public Property WeightAmount() As String
            Get
                Return m_WeightAmount
            End Get
            Set(ByVal Value As String)
                m_WeightAmount = Value
            End Set
        End Property

        Public Property Yield() As Single
            Get
                Return m_Yield
            End Get
            Set(ByVal Value As Single)
                m_Yield = Value
            End Set
        End Property

        Public Property TheoYield() As Single
            Get
                Return m_TheoYield
            End Get
            Set(ByVal Value As Single)
                m_TheoYield = Value
            End Set
        End Property

        Public Property ManualMWInput() As Boolean
            Get
                Return m_ManualMWInput
            End Get
            Set(ByVal Value As Boolean)
                m_ManualMWInput = Value
            End Set
        End Property

    End Class

End Class
