' Defines two strongly typed in-memory tables inside a typed DataSet. One is a materials list. The
' other holds reaction products in thirteen columns (names, formulas, molecular weight, amounts,
' millimoles and yields) keyed by an integer primary key. Each table overrides the DataTable
' row-factory hooks so that every row it creates is its own typed row class, and
' Materials_List1DataTable re-raises the base row-change and row-delete notifications as typed
' events. Products1DataTable builds its columns in InitClass when constructed, while its clone and
' deserialization paths rebind the cached column fields through InitVars. GetTypedTableSchema
' supplies the XML schema used when the table is serialized, adding the owning DataSet's schema to
' the caller's set unless an identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class GalridexDB_Ver5_00DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Materials_List1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Materials_List1Row)
        
        ''' <summary>
        ''' Returns a detached row shaped by this table's columns. The cast holds because
        ''' NewRowFromBuilder makes every row a Materials_List1Row. The row is not in Rows until it
        ''' is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMaterials_List1Row() As Materials_List1Row
            Return CType(Me.NewRow,Materials_List1Row)
        End Function
        
        ''' <summary>
        ''' DataTable calls this hook whenever it materializes a row, whether through NewRow,
        ''' loading or merging. That makes it the single place that decides the row class, and every
        ''' CType to Materials_List1Row in this table depends on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Materials_List1Row(builder)
        End Function
        
        ''' <summary>
        ''' Reports the row class to the base table. It must agree with the type NewRowFromBuilder
        ''' returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Materials_List1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first so ordinary RowChanged handlers see the change before the
            ' typed event fires.
            MyBase.OnRowChanged(e)
            ' Materials_List1RowChangedEvent is the hidden delegate field Visual Basic creates for
            ' the event. Testing it for Nothing skips building the typed event arguments when no
            ' handler is attached.
            If (Not (Me.Materials_List1RowChangedEvent) Is Nothing) Then
                RaiseEvent Materials_List1RowChanged(Me, New Materials_List1RowChangeEvent(CType(e.Row,Materials_List1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before a proposed add or change is applied; e.Action tells which kind it is.
            ' The typed event passes the same row and action on to its handlers.
            MyBase.OnRowChanging(e)
            If (Not (Me.Materials_List1RowChangingEvent) Is Nothing) Then
                RaiseEvent Materials_List1RowChanging(Me, New Materials_List1RowChangeEvent(CType(e.Row,Materials_List1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs, the row is in the Deleted state, so handlers of the typed
            ' event cannot read its current column values.
            MyBase.OnRowDeleted(e)
            If (Not (Me.Materials_List1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Materials_List1RowDeleted(Me, New Materials_List1RowChangeEvent(CType(e.Row,Materials_List1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the row is marked deleted, while its values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.Materials_List1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Materials_List1RowDeleting(Me, New Materials_List1RowChangeEvent(CType(e.Row,Materials_List1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveMaterials_List1Row(ByVal row As Materials_List1Row)
            ' Rows.Remove takes the row out of the collection outright, rather than marking it
            ' Deleted. As a result, no pending deletion remains for a later data-adapter update to
            ' send.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the schema type the XML serializer uses for this table. It is a sequence of any
        ''' number of schema-namespace elements followed by one diffgram element. Two fixed
        ''' attributes carry the DataSet namespace and the table type name so the reader can rebuild
        ''' the typed table. As a side effect, the whole DataSet schema is registered in xs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway DataSet instance, used only to read its Namespace and its serializable
            ' schema.
            Dim ds As GalridexDB_Ver5_00DataSet = New GalridexDB_Ver5_00DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits zero or more elements from the XML Schema namespace. This
            ' leaves room for an inline schema, and lax processing validates them only where a
            ' declaration is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs means the element may repeat without bound.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires exactly one element from the diffgram namespace
            ' (MinOccurs 1, MaxOccurs left at its default of 1), which holds the row data.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' This fixed value must match the class name exactly, because it identifies which
            ' typed table the serialized data belongs to.
            attribute2.FixedValue = "Materials_List1DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for this target namespace, each one is compared byte
            ' for byte with the DataSet schema. Only an exact match counts as already present.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once into s1. Each candidate is written into
                    ' s2 in turn.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 lets one stream be reused for every candidate without
                        ' leftover bytes from the previous one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot match, so the byte
                        ' comparison is skipped for them.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because the Write calls left their
                            ' positions at the end.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams one byte at a time while the bytes agree. It
                            ' stops either at the end of s1 or just past the first differing byte.
                            ' For example, with two 500-byte schemas that first differ at byte
                            ' 120, the loop stops with s1.Position at 121, so the candidate is
                            ' rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' s1 can only reach its end if every byte matched. Returning here
                            ' leaves xs unchanged, so the same schema is not added twice.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has nothing under this namespace or no candidate was byte-identical.
            ' The DataSet schema is added, and the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Products1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Products1Row)
        
        ''' <summary>
        ''' The column fields are set either by InitClass, which creates the columns, or by
        ''' InitVars, which finds existing columns by name. The Column properties below return these
        ''' fields directly.
        ''' </summary>
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        Private columnReaction_Name As Global.System.Data.DataColumn
        
        Private columnProd_Name As Global.System.Data.DataColumn
        
        Private columnProd_EmpFormula As Global.System.Data.DataColumn
        
        Private columnProd_EmpFormulaRTF As Global.System.Data.DataColumn
        
        Private columnProd_Mol_Wt As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnEquivalents As Global.System.Data.DataColumn
        
        Private columnProd_mmoles As Global.System.Data.DataColumn
        
        Private columnYield As Global.System.Data.DataColumn
        
        Private columnTheo_Yield As Global.System.Data.DataColumn
        
        Private columnProduct_Number As Global.System.Data.DataColumn
        
        Private columnReaction_PrimaryKey As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before InitClass so the columns and constraint are created under
            ' the final name. BeginInit and EndInit bracket that setup as one initialization.
            Me.TableName = "Products1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. Otherwise the typed table keeps inheriting them from whichever
            ' DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string form, so two equal cultures that are
            ' different objects do not count as an override.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from the serialized data. InitVars then
            ' binds the cached fields to those restored columns by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_EmpFormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_EmpFormula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_EmpFormulaRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_EmpFormulaRTF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_Mol_WtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_Mol_Wt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EquivalentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEquivalents
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_mmolesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProd_mmoles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Theo_YieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTheo_Yield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Product_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_PrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count. Browsable(false) hides it from designer property
                ' grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Products1Row
            Get
                ' An index outside 0 to Count - 1 throws from the Rows collection. The cast holds
                ' because NewRowFromBuilder creates only Products1Row objects.
                Return CType(Me.Rows(index),Products1Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Products1RowChanging As Products1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Products1RowChanged As Products1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Products1RowDeleting As Products1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Products1RowDeleted As Products1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddProducts1Row(ByVal row As Products1Row)
            ' The row must come from NewProducts1Row on this table and must not already belong to
            ' a table. A PrimaryKey value already present in the table violates the unique
            ' constraint, and Rows.Add throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddProducts1Row( _
                    ByVal PrimaryKey As Integer,  _
                    ByVal Reaction_Name As String,  _
                    ByVal Prod_Name As String,  _
                    ByVal Prod_EmpFormula As String,  _
                    ByVal Prod_EmpFormulaRTF As String,  _
                    ByVal Prod_Mol_Wt As Decimal,  _
                    ByVal Amount As String,  _
                    ByVal Equivalents As String,  _
                    ByVal Prod_mmoles As Decimal,  _
                    ByVal Yield As Decimal,  _
                    ByVal Theo_Yield As Decimal,  _
                    ByVal Product_Number As Integer,  _
                    ByVal Reaction_PrimaryKey As Integer) As Products1Row
            ' The values are placed by position, so the array order must match the column order in
            ' InitClass. For example, PrimaryKey 7 fills column 0 and Reaction_Name fills column
            ' 1. A string longer than its column's MaxLength, such as a 31-character Amount,
            ' throws before the row is added. A duplicate PrimaryKey throws at Rows.Add.
            Dim row As Products1Row = CType(Me.NewRow,Products1Row)
            Dim columnValuesArray() As Object = New Object() {PrimaryKey, Reaction_Name, Prod_Name, Prod_EmpFormula, Prod_EmpFormulaRTF, Prod_Mol_Wt, Amount, Equivalents, Prod_mmoles, Yield, Theo_Yield, Product_Number, Reaction_PrimaryKey}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As Products1Row
            ' Rows.Find works only because InitClass marks the PrimaryKey column as the table's
            ' primary key. It returns Nothing when no row has that key.
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),Products1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Rebinding by name after the base copy makes the column accessors point at the
            ' clone's own columns rather than at objects of another table.
            Dim cln As Products1DataTable = CType(MyBase.Clone,Products1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base table calls this hook whenever it needs a new table of the same kind, for
            ' example when cloning, so copies stay Products1DataTable instances.
            Return New Products1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' The lookups use the exact column names from InitClass, including their spaces. A
            ' name that does not match leaves its field Nothing, because the string indexer of the
            ' column collection returns Nothing for an unknown name.
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnProd_Name = MyBase.Columns("Prod Name")
            Me.columnProd_EmpFormula = MyBase.Columns("Prod EmpFormula")
            Me.columnProd_EmpFormulaRTF = MyBase.Columns("Prod EmpFormulaRTF")
            Me.columnProd_Mol_Wt = MyBase.Columns("Prod Mol Wt")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnEquivalents = MyBase.Columns("Equivalents")
            Me.columnProd_mmoles = MyBase.Columns("Prod mmoles")
            Me.columnYield = MyBase.Columns("Yield")
            Me.columnTheo_Yield = MyBase.Columns("Theo Yield")
            Me.columnProduct_Number = MyBase.Columns("Product Number")
            Me.columnReaction_PrimaryKey = MyBase.Columns("Reaction PrimaryKey")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The order of the Columns.Add calls fixes the ItemArray order that AddProducts1Row
            ' relies on. Reordering these calls changes which value lands in which column.
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnReaction_Name = New Global.System.Data.DataColumn("Reaction Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_Name)
            Me.columnProd_Name = New Global.System.Data.DataColumn("Prod Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_Name)
            Me.columnProd_EmpFormula = New Global.System.Data.DataColumn("Prod EmpFormula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_EmpFormula)
            Me.columnProd_EmpFormulaRTF = New Global.System.Data.DataColumn("Prod EmpFormulaRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_EmpFormulaRTF)
            Me.columnProd_Mol_Wt = New Global.System.Data.DataColumn("Prod Mol Wt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_Mol_Wt)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnEquivalents = New Global.System.Data.DataColumn("Equivalents", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalents)
            Me.columnProd_mmoles = New Global.System.Data.DataColumn("Prod mmoles", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProd_mmoles)
            Me.columnYield = New Global.System.Data.DataColumn("Yield", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYield)
            Me.columnTheo_Yield = New Global.System.Data.DataColumn("Theo Yield", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTheo_Yield)
            Me.columnProduct_Number = New Global.System.Data.DataColumn("Product Number", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduct_Number)
            Me.columnReaction_PrimaryKey = New Global.System.Data.DataColumn("Reaction PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_PrimaryKey)
            ' Passing True makes this constraint the table's primary key, which FindByPrimaryKey
            ' depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            ' PrimaryKey is the only column that rejects DBNull and duplicate values. Every other
            ' column keeps the default and accepts DBNull.
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
            ' These limits apply only to String columns. Assigning a longer value throws, so a
            ' 31-character reaction name is refused while a 30-character one is stored.
            Me.columnReaction_Name.MaxLength = 30
            Me.columnProd_Name.MaxLength = 100
            Me.columnProd_EmpFormula.MaxLength = 30
            ' 2147483647 is Integer.MaxValue, so the RTF formula text has no practical length
            ' limit.
            Me.columnProd_EmpFormulaRTF.MaxLength = 2147483647
            Me.columnAmount.MaxLength = 30
            Me.columnEquivalents.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewProducts1Row() As Products1Row
            ' The row is detached. Set its fields, then pass it to AddProducts1Row to put it in
            ' the table.
            Return CType(Me.NewRow,Products1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes every row this table creates a Products1Row, which the casts in Item,
            ' FindByPrimaryKey and NewProducts1Row rely on.
            Return New Products1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Must name the same class that NewRowFromBuilder constructs.
            Return GetType(Products1Row)
        End Function
        
    End Class
    
End Class
