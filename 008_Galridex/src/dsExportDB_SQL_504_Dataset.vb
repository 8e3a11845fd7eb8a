' A typed ADO.NET DataSet with strongly typed tables for reactants and reactions. Each table class
' defines its columns in InitClass, re-fetches its column fields by name in InitVars after a
' clone, and wraps the base row-change notifications in typed events. Reactant rows are added,
' found by their unique integer PrimaryKey, and removed through typed helpers. Each reactant row
' also carries a Reaction PrimaryKey integer. For XML serialization, GetTypedTableSchema builds a
' schema type for a table and adds the dataset's schema to the caller's schema set unless a
' byte-identical copy is already registered.
Partial Public Class dsExportDB_SQL_504_Dataset
    Inherits DataSet
    
    Partial Public Class ReactantsDataTable
        Inherits TypedTableBase(Of ReactantsRow)
        
        ''' <summary>
        ''' Raised from OnRowChanging before a reactant row's proposed change is applied, and only
        ''' when at least one handler is attached.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowChanging As ReactantsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after a reactant row change has been applied, with the same
        ''' typed row and action the base event carries.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowChanged As ReactantsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting while the row can still be read normally.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowDeleting As ReactantsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the row's state is Deleted, so current-version column
        ''' values can no longer be read from it.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactantsRowDeleted As ReactantsRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table's NewReactantsRow or NewRow and be detached. Rows.Add
        ''' throws if the row belongs to another table or is already in this one, and raises
        ''' ConstraintException if its PrimaryKey is null or duplicates an existing row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactantsRow(ByVal row As ReactantsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and attaches a row in one call. The parameters follow the column order
        ''' set up in InitClass, because the values are assigned positionally through ItemArray.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddReactantsRow( _
                    ByVal PrimaryKey As Integer,  _
                    ByVal Reaction_Name As String,  _
                    ByVal Reactant_Name As String,  _
                    ByVal Emp_Formula As String,  _
                    ByVal Emp_FormulaRTF As String,  _
                    ByVal Equivalents As String,  _
                    ByVal Density As String,  _
                    ByVal Dens_Conc_Wt As Integer,  _
                    ByVal Solvent_Vol As String,  _
                    ByVal Bind_Solvent As Integer,  _
                    ByVal Bind_to_Reactant As Integer,  _
                    ByVal Solvent_Name As String,  _
                    ByVal Solvent_Factor As Decimal,  _
                    ByVal Mole_Weight As Decimal,  _
                    ByVal millimoles As Decimal,  _
                    ByVal milliliters As Decimal,  _
                    ByVal grams As Decimal,  _
                    ByVal Solvent_VolWt_of_Sol As Integer,  _
                    ByVal Density_of_Solution As String,  _
                    ByVal VolWt_of_Solution As Decimal,  _
                    ByVal Solvent_Density As String,  _
                    ByVal Include_Reactant_Volume As Integer,  _
                    ByVal Include_Solvent_Volume As Integer,  _
                    ByVal Include_Reactant_Weight As Integer,  _
                    ByVal Include_Solvent_Weight As Integer,  _
                    ByVal Reactant_Number As Integer,  _
                    ByVal Reaction_PrimaryKey As Integer) As ReactantsRow
            ' NewRow is routed through NewRowFromBuilder, so the object it returns is a
            ' ReactantsRow and this cast does not fail.
            Dim rowReactantsRow As ReactantsRow = CType(Me.NewRow,ReactantsRow)
            ' Holds 27 values, one per column, in InitClass order: PrimaryKey is at index 0, grams
            ' at index 16 and Reaction_PrimaryKey at index 26. Reordering either list would place
            ' values under the wrong columns, or fail conversion when a string lands in a Decimal
            ' column.
            Dim columnValuesArray() As Object = New Object() {PrimaryKey, Reaction_Name, Reactant_Name, Emp_Formula, Emp_FormulaRTF, Equivalents, Density, Dens_Conc_Wt, Solvent_Vol, Bind_Solvent, Bind_to_Reactant, Solvent_Name, Solvent_Factor, Mole_Weight, millimoles, milliliters, grams, Solvent_VolWt_of_Sol, Density_of_Solution, VolWt_of_Solution, Solvent_Density, Include_Reactant_Volume, Include_Solvent_Volume, Include_Reactant_Weight, Include_Solvent_Weight, Reactant_Number, Reaction_PrimaryKey}
            ' Assigning ItemArray converts each value to its column's type and enforces MaxLength,
            ' so a Reaction_Name of 31 characters is rejected here, before the row is added.
            rowReactantsRow.ItemArray = columnValuesArray
            ' Adding enforces Constraint1. If a row with PrimaryKey 5 already exists, a second row
            ' with PrimaryKey 5 throws ConstraintException and is not added.
            Me.Rows.Add(rowReactantsRow)
            ' The returned row is already attached to the table, with RowState Added.
            Return rowReactantsRow
        End Function
        
        ''' <summary>
        ''' Lookup uses the primary key established by Constraint1 in InitClass. Returns Nothing
        ''' when no row has that key.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As ReactantsRow
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),ReactantsRow)
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema but not the rows, producing the new table through
        ''' CreateInstance. InitVars then looks each column up by name on the clone, so the clone's
        ''' column fields refer to its own columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As DataTable
            Dim cln As ReactantsDataTable = CType(MyBase.Clone,ReactantsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base Clone and Copy produce a ReactantsDataTable instead of a plain DataTable; the
        ''' CType in Clone relies on this.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As DataTable
            Return New ReactantsDataTable
        End Function
        
        ''' <summary>
        ''' Binds every column field by its display name, spaces included. DataColumnCollection
        ''' returns Nothing for an unknown name, so a name here that differs from InitClass leaves
        ''' that field Nothing. Rename a column in both places together.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnReactant_Name = MyBase.Columns("Reactant Name")
            Me.columnEmp_Formula = MyBase.Columns("Emp Formula")
            Me.columnEmp_FormulaRTF = MyBase.Columns("Emp FormulaRTF")
            Me.columnEquivalents = MyBase.Columns("Equivalents")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnDens_Conc_Wt = MyBase.Columns("Dens Conc Wt")
            Me.columnSolvent_Vol = MyBase.Columns("Solvent Vol")
            Me.columnBind_Solvent = MyBase.Columns("Bind Solvent")
            Me.columnBind_to_Reactant = MyBase.Columns("Bind to Reactant")
            Me.columnSolvent_Name = MyBase.Columns("Solvent Name")
            Me.columnSolvent_Factor = MyBase.Columns("Solvent Factor")
            Me.columnMole_Weight = MyBase.Columns("Mole Weight")
            Me.columnmillimoles = MyBase.Columns("millimoles")
            Me.columnmilliliters = MyBase.Columns("milliliters")
            Me.columngrams = MyBase.Columns("grams")
            Me.columnSolvent_VolWt_of_Sol = MyBase.Columns("Solvent VolWt of Sol")
            Me.columnDensity_of_Solution = MyBase.Columns("Density of Solution")
            Me.columnVolWt_of_Solution = MyBase.Columns("VolWt of Solution")
            Me.columnSolvent_Density = MyBase.Columns("Solvent Density")
            Me.columnInclude_Reactant_Volume = MyBase.Columns("Include Reactant Volume")
            Me.columnInclude_Solvent_Volume = MyBase.Columns("Include Solvent Volume")
            Me.columnInclude_Reactant_Weight = MyBase.Columns("Include Reactant Weight")
            Me.columnInclude_Solvent_Weight = MyBase.Columns("Include Solvent Weight")
            Me.columnReactant_Number = MyBase.Columns("Reactant Number")
            Me.columnReaction_PrimaryKey = MyBase.Columns("Reaction PrimaryKey")
        End Sub
        
        ''' <summary>
        ''' Builds the table's 27 columns. The order in which they are added fixes their ItemArray
        ''' positions, which AddReactantsRow depends on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Each column is built with no expression and MappingType.Element, so its value is
            ' written as a child element when the table is serialized to XML.
            Me.columnPrimaryKey = New DataColumn("PrimaryKey", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnReaction_Name = New DataColumn("Reaction Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_Name)
            Me.columnReactant_Name = New DataColumn("Reactant Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Name)
            Me.columnEmp_Formula = New DataColumn("Emp Formula", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_Formula)
            Me.columnEmp_FormulaRTF = New DataColumn("Emp FormulaRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_FormulaRTF)
            Me.columnEquivalents = New DataColumn("Equivalents", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalents)
            Me.columnDensity = New DataColumn("Density", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnDens_Conc_Wt = New DataColumn("Dens Conc Wt", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDens_Conc_Wt)
            Me.columnSolvent_Vol = New DataColumn("Solvent Vol", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Vol)
            Me.columnBind_Solvent = New DataColumn("Bind Solvent", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBind_Solvent)
            Me.columnBind_to_Reactant = New DataColumn("Bind to Reactant", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBind_to_Reactant)
            Me.columnSolvent_Name = New DataColumn("Solvent Name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Name)
            Me.columnSolvent_Factor = New DataColumn("Solvent Factor", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Factor)
            Me.columnMole_Weight = New DataColumn("Mole Weight", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMole_Weight)
            Me.columnmillimoles = New DataColumn("millimoles", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmillimoles)
            Me.columnmilliliters = New DataColumn("milliliters", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmilliliters)
            Me.columngrams = New DataColumn("grams", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrams)
            Me.columnSolvent_VolWt_of_Sol = New DataColumn("Solvent VolWt of Sol", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_VolWt_of_Sol)
            Me.columnDensity_of_Solution = New DataColumn("Density of Solution", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_of_Solution)
            Me.columnVolWt_of_Solution = New DataColumn("VolWt of Solution", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolWt_of_Solution)
            Me.columnSolvent_Density = New DataColumn("Solvent Density", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolvent_Density)
            Me.columnInclude_Reactant_Volume = New DataColumn("Include Reactant Volume", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Reactant_Volume)
            Me.columnInclude_Solvent_Volume = New DataColumn("Include Solvent Volume", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Solvent_Volume)
            Me.columnInclude_Reactant_Weight = New DataColumn("Include Reactant Weight", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Reactant_Weight)
            Me.columnInclude_Solvent_Weight = New DataColumn("Include Solvent Weight", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInclude_Solvent_Weight)
            Me.columnReactant_Number = New DataColumn("Reactant Number", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Number)
            Me.columnReaction_PrimaryKey = New DataColumn("Reaction PrimaryKey", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReaction_PrimaryKey)
            ' The final true argument makes this unique constraint the table's primary key.
            ' Rows.Find in FindByPrimaryKey requires that key.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnPrimaryKey}, true))
            ' PrimaryKey may be neither null nor duplicated; both rules are checked when a row is
            ' added or changed.
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
            ' MaxLength caps string values, and a longer value is rejected when assigned. Reaction
            ' Name allows 30 characters and Reactant Name allows 100.
            Me.columnReaction_Name.MaxLength = 30
            Me.columnReactant_Name.MaxLength = 100
            Me.columnEmp_Formula.MaxLength = 30
            ' 2147483647 is Int32.MaxValue, which places no practical length cap on the RTF text
            ' column.
            Me.columnEmp_FormulaRTF.MaxLength = 2147483647
            Me.columnEquivalents.MaxLength = 50
            Me.columnDensity.MaxLength = 50
            Me.columnSolvent_Vol.MaxLength = 50
            Me.columnSolvent_Name.MaxLength = 255
            Me.columnDensity_of_Solution.MaxLength = 50
            Me.columnSolvent_Density.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached, empty row. The caller fills it and passes it to AddReactantsRow;
        ''' until then it is neither in Rows nor checked against Constraint1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewReactantsRow() As ReactantsRow
            Return CType(Me.NewRow,ReactantsRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, which is why every row this table creates is a ReactantsRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ReactantsRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ReactantsRow to the base table as the row class for this table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ReactantsRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first and raises the untyped RowChanged. ReactantsRowChangedEvent
        ''' is the event's hidden backing field and is Nothing when no handler is attached, so no
        ''' typed argument object is built in that case.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReactantsRowChangedEvent) Is Nothing) Then
                RaiseEvent ReactantsRowChanged(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is committed. An exception thrown by a handler of the typed event
        ''' propagates out of the operation that triggered it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReactantsRowChangingEvent) Is Nothing) Then
                RaiseEvent ReactantsRowChanging(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The base handler runs first, then the typed ReactantsRowDeleted fires with the
        ''' now-deleted row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReactantsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReactantsRowDeleted(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before the delete takes effect, so handlers can still read the row's current
        ''' values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReactantsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReactantsRowDeleting(Me, New ReactantsRowChangeEvent(CType(e.Row,ReactantsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once, so no Deleted row remains
        ''' to be reported as a pending change.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveReactantsRow(ByVal row As ReactantsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type for this table. The type accepts any XML Schema content
        ''' followed by one diffgram element, and its fixed attributes name the dataset namespace
        ''' and the table class. It also adds the dataset's schema to xs, unless an identical copy
        ''' is already there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            ' This dataset instance is used only to read its Namespace and serializable schema.
            Dim ds As dsExportDB_SQL_504_Dataset = New dsExportDB_SQL_504_Dataset
            ' The first wildcard accepts zero or more elements from the XML Schema namespace and
            ' validates them laxly.
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires one diffgram element. MaxOccurs is left at its default
            ' of 1.
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed attribute values let a reader match the type back to this dataset
            ' namespace and the ReactantsDataTable class.
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReactantsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' When xs already holds schemas for this target namespace, they are compared
            ' byte-for-byte against the dataset schema to avoid registering a duplicate.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1 and reused for each
                    ' comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate schema is written, so its length
                        ' reflects only that schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different length cannot match, so the byte scan runs only for
                        ' candidates of equal length.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per step until a mismatch or the end
                            ' of s1. With two 10-byte streams that differ at byte 3, the loop
                            ' stops with s1.Position at 4, not 10.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the existing
                            ' schema is reused and xs is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams whether the method returns early or
                    ' throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no registered schema matched exactly. In the
            ' second case xs ends up holding another schema for the same namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReactionsDataTable
        Inherits TypedTableBase(Of ReactionsRow)
        
        ''' <summary>
        ''' These fields hold references to this table's DataColumn objects, so typed accessors
        ''' reach a column without a lookup by name.
        ''' </summary>
        Private columnPrimaryKey As DataColumn
        
        Private columnReaction_Name As DataColumn
        
        Private columnDate As DataColumn
        
        Private columnInput_Grams As DataColumn
        
        Private columnNo_of_Reactants As DataColumn
        
        Private columnInputGrams_Index As DataColumn
        
        Private columnInput_mLs_not_Grms As DataColumn
        
        Private columnNo_of_Products As DataColumn
        
        Private columnReactant_SigFig As DataColumn
        
        Private columnSolvent_SigFig As DataColumn
        
        Private columnDensity_SigFig As DataColumn
        
        Private columnWeight_Label As DataColumn
        
        Private columnVolume_Label As DataColumn
        
        Private columnMoles_Label As DataColumn
        
        Private columnReaction_No As DataColumn
        
        Private columnFind_No As DataColumn
        
        Private columnExperimental As DataColumn
        
        Private columnExperimentalRTF As DataColumn
        
        Private columnNotebook_Number As DataColumn
        
        Private columnPage_Number As DataColumn
        
        Private columnSubject As DataColumn
        
        Private columnProject_Number As DataColumn
        
        Private columnFormat_String2 As DataColumn
        
        Private columnGraphic As DataColumn
        
        Private columnGraphic_Picture As DataColumn
        
        Private columnPrintPageBreakAfterReactants As DataColumn
        
        Private columnPrintPageBreakAfterProducts As DataColumn
        
        Private columnPrintPageBreakAfterGraphic As DataColumn
        
        Private columnPrintPageBreakAfterGraphic_Picture As DataColumn
        
        Private columnPrintPageBreakAfterExperimental As DataColumn
        
        Private columnHeightForExpGraphic As DataColumn
        
        Private columnFind_List1_No As DataColumn
        
        Private columnFind_List2_No As DataColumn
        
        Private columnFind_List3_No As DataColumn
        
        Private columnFind_List4_No As DataColumn
        
        ''' <summary>
        ''' Sets the table name before the columns are built. BeginInit and EndInit bracket
        ''' InitClass, so the table does not finish initializing until the schema is complete.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The table name is what the dataset and XML serialization use to identify this table.
            Me.TableName = "Reactions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Reactions row events follow the same pattern as the Reactants events: each is raised
        ''' only when a handler is attached.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
    End Class
    
End Class
