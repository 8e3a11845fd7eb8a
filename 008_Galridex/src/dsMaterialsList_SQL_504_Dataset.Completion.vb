Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsMaterialsList_SQL_504_Dataset
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle on the dataset's single table. InitClass assigns it during construction,
    ''' InitVars re-points it on a clone, and Materials_List returns it.
    ''' </summary>
    Private tableMaterials_List As Materials_ListDataTable
    
    ''' <summary>
    ''' Runs InitClass between BeginInit and EndInit, so the dataset's set-up is only completed once
    ''' the table and all dataset settings are in place.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Materials_List() As Materials_ListDataTable
        Get
            ' Returns the cached field unchanged; on a cloned dataset it is the clone's own table
            ' only because Clone calls InitVars.
            Return Me.tableMaterials_List
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone builds an instance of the same runtime type with the schema but no rows,
        ' which is why the cast succeeds.
        Dim cln As dsMaterialsList_SQL_504_Dataset = CType(MyBase.Clone,dsMaterialsList_SQL_504_Dataset)
        ' Without this, Materials_List on the copy would not return the table the copy actually
        ' holds.
        cln.InitVars
        ' Copied explicitly so the clone serializes its schema the same way as the source dataset.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' Found by table name, so the string must match the TableName set in the table's
        ' constructor; any mismatch leaves the field Nothing.
        Me.tableMaterials_List = CType(MyBase.Tables("Materials List"),Materials_ListDataTable)
        ' A dataset lacking that table keeps the field Nothing and skips column rebinding instead
        ' of failing.
        If (Not (Me.tableMaterials_List) Is Nothing) Then
            Me.tableMaterials_List.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName and Namespace set the root element name and XML namespace used when the
        ' dataset is written or read as XML.
        Me.DataSetName = "dsMaterialsList_SQL_504_Dataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMaterialsList_SQL_504_Dataset.xsd"
        ' Constraints are checked at once, so a duplicate or missing PrimaryKey fails at the
        ' moment a row is added or changed.
        Me.EnforceConstraints = true
        ' IncludeSchema makes serialization carry the full schema along with the data.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table creates its columns and key constraint in its own constructor, so it is
        ' complete before being added here.
        Me.tableMaterials_List = New Materials_ListDataTable()
        MyBase.Tables.Add(Me.tableMaterials_List)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Materials_ListDataTable
        Inherits Global.System.Data.TypedTableBase(Of Materials_ListRow)
        
        ''' <summary>
        ''' Each column field is created by InitClass, re-fetched by name in InitVars, and exposed
        ''' through a ...Column property that the row's typed accessors use to index the row.
        ''' </summary>
        Private columnReactant_Name As Global.System.Data.DataColumn
        
        Private columnEmp_Formula As Global.System.Data.DataColumn
        
        Private columnEmp_FormulaRTF As Global.System.Data.DataColumn
        
        Private columnDensity As Global.System.Data.DataColumn
        
        Private columnDens_Conc_Wt As Global.System.Data.DataColumn
        
        Private columnMole_Weight As Global.System.Data.DataColumn
        
        Private columnAlpha_Reactant_Name As Global.System.Data.DataColumn
        
        Private columnMiscellaneous_Info As Global.System.Data.DataColumn
        
        Private columnDensity_of_Solution As Global.System.Data.DataColumn
        
        Private columnMelting_Point As Global.System.Data.DataColumn
        
        Private columnBoiling_Point As Global.System.Data.DataColumn
        
        Private columnPressure As Global.System.Data.DataColumn
        
        Private columnFormat_Integer As Global.System.Data.DataColumn
        
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Set before InitClass; the dataset's InitVars finds this table by the exact name
            ' "Materials List".
            Me.TableName = "Materials List"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns its cached field unchanged. After a table clone these
        ''' fields point at the clone's columns only because Clone calls InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReactant_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Emp_FormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmp_Formula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Emp_FormulaRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmp_FormulaRTF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Dens_Conc_WtColumn() As Global.System.Data.DataColumn
            Get
                ' The column holds Short values, so its range is -32768 to 32767.
                Return Me.columnDens_Conc_Wt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Mole_WeightColumn() As Global.System.Data.DataColumn
            Get
                ' The column holds Double values.
                Return Me.columnMole_Weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Alpha_Reactant_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlpha_Reactant_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Miscellaneous_InfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiscellaneous_Info
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Density_of_SolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity_of_Solution
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Melting_PointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMelting_Point
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Boiling_PointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoiling_Point
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PressureColumn() As Global.System.Data.DataColumn
            Get
                ' The column holds Single values, which keep about seven significant digits.
                Return Me.columnPressure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Format_IntegerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat_Integer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                ' The table's key column; it is added last in InitClass, so its ordinal is 13.
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until their changes are accepted; with 5
                ' rows and one deleted, Count is still 5.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Materials_ListRow
            Get
                ' Positional access from 0 to Count - 1; an index outside that range raises
                ' IndexOutOfRangeException, and rows marked Deleted are still returned.
                Return CType(Me.Rows(index),Materials_ListRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMaterials_ListRow(ByVal row As Materials_ListRow)
            ' The row should come from NewMaterials_ListRow on this table. Its PrimaryKey must be
            ' set first, or adding it throws NoNullAllowedException. A key already in the table
            ' raises ConstraintException, and a row that already belongs to a table raises
            ' ArgumentException.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The cast relies on CreateInstance returning this type; InitVars then rebinds every
            ' column field to the columns actually held by the copy.
            Dim cln As Materials_ListDataTable = CType(MyBase.Clone,Materials_ListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Base clone and copy operations call this to create their empty table, so they yield
            ' this typed table rather than a plain DataTable.
            Return New Materials_ListDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each lookup is by column name; a name that differs from the one used in InitClass
            ' leaves that field Nothing and breaks the matching row accessor.
            Me.columnReactant_Name = MyBase.Columns("Reactant Name")
            Me.columnEmp_Formula = MyBase.Columns("Emp Formula")
            Me.columnEmp_FormulaRTF = MyBase.Columns("Emp FormulaRTF")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnDens_Conc_Wt = MyBase.Columns("Dens Conc Wt")
            Me.columnMole_Weight = MyBase.Columns("Mole Weight")
            Me.columnAlpha_Reactant_Name = MyBase.Columns("Alpha Reactant Name")
            Me.columnMiscellaneous_Info = MyBase.Columns("Miscellaneous Info")
            Me.columnDensity_of_Solution = MyBase.Columns("Density of Solution")
            Me.columnMelting_Point = MyBase.Columns("Melting Point")
            Me.columnBoiling_Point = MyBase.Columns("Boiling Point")
            Me.columnPressure = MyBase.Columns("Pressure")
            Me.columnFormat_Integer = MyBase.Columns("Format Integer")
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in this order, so Reactant Name has ordinal 0 and PrimaryKey,
            ' added last, has ordinal 13; ItemArray values and positional loads follow this order.
            Me.columnReactant_Name = New Global.System.Data.DataColumn("Reactant Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Name)
            Me.columnEmp_Formula = New Global.System.Data.DataColumn("Emp Formula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_Formula)
            Me.columnEmp_FormulaRTF = New Global.System.Data.DataColumn("Emp FormulaRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_FormulaRTF)
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            ' Dens Conc Wt is Short, matching the Short row accessor that casts to it.
            Me.columnDens_Conc_Wt = New Global.System.Data.DataColumn("Dens Conc Wt", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDens_Conc_Wt)
            ' Mole Weight is Double; the row accessor casts to Double.
            Me.columnMole_Weight = New Global.System.Data.DataColumn("Mole Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMole_Weight)
            Me.columnAlpha_Reactant_Name = New Global.System.Data.DataColumn("Alpha Reactant Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlpha_Reactant_Name)
            Me.columnMiscellaneous_Info = New Global.System.Data.DataColumn("Miscellaneous Info", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiscellaneous_Info)
            Me.columnDensity_of_Solution = New Global.System.Data.DataColumn("Density of Solution", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_of_Solution)
            ' Melting Point, Boiling Point and Pressure are Single; for example, 1234.5678 is held
            ' as about 1234.568.
            Me.columnMelting_Point = New Global.System.Data.DataColumn("Melting Point", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelting_Point)
            Me.columnBoiling_Point = New Global.System.Data.DataColumn("Boiling Point", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoiling_Point)
            Me.columnPressure = New Global.System.Data.DataColumn("Pressure", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPressure)
            ' Format Integer is Short, range -32768 to 32767.
            Me.columnFormat_Integer = New Global.System.Data.DataColumn("Format Integer", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat_Integer)
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            ' The final True makes PrimaryKey the table's primary key; adding a second row whose
            ' key equals an existing one, for example two rows both holding 42, raises
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            ' Null keys are rejected, so a freshly created row, whose PrimaryKey starts as DBNull,
            ' cannot be added until a key is set.
            Me.columnPrimaryKey.AllowDBNull = false
            ' MaxLength limits only string columns; assigning a 101-character Reactant Name throws
            ' ArgumentException.
            Me.columnReactant_Name.MaxLength = 100
            Me.columnEmp_Formula.MaxLength = 30
            ' 2147483647 is Integer.MaxValue, leaving the RTF text with no practical length limit.
            Me.columnEmp_FormulaRTF.MaxLength = 2147483647
            ' Density is text and may hold up to 50 characters.
            Me.columnDensity.MaxLength = 50
            Me.columnAlpha_Reactant_Name.MaxLength = 110
            Me.columnMiscellaneous_Info.MaxLength = 100
            Me.columnDensity_of_Solution.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewMaterials_ListRow() As Materials_ListRow
            ' The new row is detached and belongs to no table's rows until it is passed to
            ' AddMaterials_ListRow. The cast holds because NewRowFromBuilder creates
            ' Materials_ListRow instances.
            Return CType(Me.NewRow,Materials_ListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow and adapter loads create rows through this method, so every row built by this
            ' table is a Materials_ListRow.
            Return New Materials_ListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Gives the base class the element type used when it builds typed row arrays.
            Return GetType(Materials_ListRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Materials_ListRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, cached by the constructor so each typed accessor can reach its ...Column
        ''' property without casting Table.
        ''' </summary>
        Private tableMaterials_List As Materials_ListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already tied the row to its table; the cast holds for rows created
            ' by this table's NewRowFromBuilder.
            Me.tableMaterials_List = CType(Me.Table,Materials_ListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reactant_Name() As String
            Get
                ' A column holding DBNull fails the cast with InvalidCastException, which is
                ' rethrown as StrongTypingException naming the column. Callers should test the
                ' row's IsNull first when a column may be empty.
                Try 
                    Return CType(Me(Me.tableMaterials_List.Reactant_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reactant Name' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes the row's current value; a string longer than 100 characters throws
                ' ArgumentException, and an unchanged attached row becomes Modified.
                Me(Me.tableMaterials_List.Reactant_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Emp_Formula() As String
            Get
                Try 
                    ' Same DBNull handling as Reactant_Name: an empty column raises
                    ' StrongTypingException instead of returning a value.
                    Return CType(Me(Me.tableMaterials_List.Emp_FormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Emp Formula' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value may hold at most 30 characters; anything longer is rejected by the
                ' column's MaxLength.
                Me(Me.tableMaterials_List.Emp_FormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Emp_FormulaRTF() As String
            Get
                Try 
                    ' Reads the RTF text. It has no practical length limit but still raises
                    ' StrongTypingException when the column is DBNull.
                    Return CType(Me(Me.tableMaterials_List.Emp_FormulaRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Emp FormulaRTF' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterials_List.Emp_FormulaRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Density() As String
            Get
                Try 
                    ' Density comes back as text, not as a number; callers that need a number must
                    ' parse it themselves.
                    Return CType(Me(Me.tableMaterials_List.DensityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value may hold at most 50 characters.
                Me(Me.tableMaterials_List.DensityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dens_Conc_Wt() As Short
            Get
                Try 
                    ' The stored value is a Short, so the cast only fails for DBNull, which
                    ' becomes StrongTypingException.
                    Return CType(Me(Me.tableMaterials_List.Dens_Conc_WtColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dens Conc Wt' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' Value is a Short, so anything outside -32768 to 32767 fails at the caller's
                ' conversion before reaching the row.
                Me(Me.tableMaterials_List.Dens_Conc_WtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mole_Weight() As Double
            Get
                Try 
                    ' Returns the stored Double; DBNull raises StrongTypingException.
                    Return CType(Me(Me.tableMaterials_List.Mole_WeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mole Weight' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterials_List.Mole_WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Alpha_Reactant_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterials_List.Alpha_Reactant_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Alpha Reactant Name' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value may hold at most 110 characters.
                Me(Me.tableMaterials_List.Alpha_Reactant_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Miscellaneous_Info() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterials_List.Miscellaneous_InfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Miscellaneous Info' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value may hold at most 100 characters.
                Me(Me.tableMaterials_List.Miscellaneous_InfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Density_of_Solution() As String
            Get
                Try 
                    Return CType(Me(Me.tableMaterials_List.Density_of_SolutionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density of Solution' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value is text and may hold at most 50 characters.
                Me(Me.tableMaterials_List.Density_of_SolutionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Melting_Point() As Single
            Get
                Try 
                    ' Returns the stored Single, so precision is limited to about seven
                    ' significant digits; DBNull raises StrongTypingException.
                    Return CType(Me(Me.tableMaterials_List.Melting_PointColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Melting Point' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterials_List.Melting_PointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Boiling_Point() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMaterials_List.Boiling_PointColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Boiling Point' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores a Single; a Double passed in by the caller is narrowed to Single
                ' precision first.
                Me(Me.tableMaterials_List.Boiling_PointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pressure() As Single
            Get
                Try 
                    Return CType(Me(Me.tableMaterials_List.PressureColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pressure' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores a Single; a Double passed in by the caller is narrowed to Single
                ' precision first.
                Me(Me.tableMaterials_List.PressureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Format_Integer() As Short
            Get
                Try 
                    ' Returns the stored Short; DBNull raises StrongTypingException.
                    Return CType(Me(Me.tableMaterials_List.Format_IntegerColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Format Integer' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMaterials_List.Format_IntegerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryKey() As Integer
            Get
                Try 
                    ' Once the row is in the table its key cannot be DBNull. A detached row from
                    ' NewMaterials_ListRow with no key set still raises StrongTypingException
                    ' here.
                    Return CType(Me(Me.tableMaterials_List.PrimaryKeyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryKey' in table 'Materials List' is DBNull.", e)
                End Try
            End Get
            Set
                ' Because the key is unique and constraints are enforced, setting a value another
                ' row in the table already holds raises ConstraintException at once.
                Me(Me.tableMaterials_List.PrimaryKeyColumn) = value
            End Set
        End Property
    End Class
    
End Class
