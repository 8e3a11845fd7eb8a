Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsMatListImport
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Holds the dataset's single table. InitClass creates it, and InitVars re-binds it to the copy
    ''' inside a clone.
    ''' </summary>
    Private tableMaterials_List As Materials_ListDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit/EndInit bracket the schema setup in InitClass, so the table and its constraint
        ' are added as one initialisation step.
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
            ' Returns the cached field rather than looking up Tables by name. This is why Clone
            ' must call InitVars to point the field at the clone's own table.
            Return Me.tableMaterials_List
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema without data. InitVars then re-points
        ' tableMaterials_List, so the clone's property does not return the original dataset's
        ' table.
        Dim cln As dsMatListImport = CType(MyBase.Clone,dsMatListImport)
        cln.InitVars
        ' The serialization mode is copied explicitly so the clone writes its schema the same way
        ' as the source.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' The lookup uses the exact table name "Materials List", including the space. If no table
        ' has that name, CType yields Nothing, and the guard below skips binding the columns.
        Me.tableMaterials_List = CType(MyBase.Tables("Materials List"),Materials_ListDataTable)
        If (Not (Me.tableMaterials_List) Is Nothing) Then
            Me.tableMaterials_List.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsMatListImport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsMatListImport.xsd"
        ' With EnforceConstraints True, the unique key on PrimaryKey is checked as rows are added
        ' or changed, not only at the end of a load.
        Me.EnforceConstraints = true
        ' IncludeSchema makes serialization write the full schema alongside the data, so a reader
        ' rebuilds the same columns and constraint.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMaterials_List = New Materials_ListDataTable()
        MyBase.Tables.Add(Me.tableMaterials_List)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Materials_ListDataTable
        Inherits Global.System.Data.TypedTableBase(Of Materials_ListRow)
        
        ''' <summary>
        ''' Each column field caches a DataColumn reference. InitClass fills these fields when the
        ''' table is built, and InitVars refills them after cloning. The code reads them instead of
        ''' searching Columns by name.
        ''' </summary>
        Private columnAlpha_Reactant_Name As Global.System.Data.DataColumn
        
        Private columnBoiling_Point As Global.System.Data.DataColumn
        
        Private columnDens_Conc_Wt As Global.System.Data.DataColumn
        
        Private columnDensity As Global.System.Data.DataColumn
        
        Private columnDensity_of_Solution As Global.System.Data.DataColumn
        
        Private columnEmp_Formula As Global.System.Data.DataColumn
        
        Private columnEmp_FormulaRTF As Global.System.Data.DataColumn
        
        Private columnFormat_Integer As Global.System.Data.DataColumn
        
        Private columnMelting_Point As Global.System.Data.DataColumn
        
        Private columnMiscellaneous_Info As Global.System.Data.DataColumn
        
        Private columnMole_Weight As Global.System.Data.DataColumn
        
        Private columnPressure As Global.System.Data.DataColumn
        
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        Private columnReactant_Name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' TableName is set before InitClass runs. It must match the "Materials List" name that
            ' the dataset's InitVars looks up.
            Me.TableName = "Materials List"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the copy through CreateInstance and copies the columns.
            ' InitVars then re-binds every column field to the copy's own columns.
            Dim cln As Materials_ListDataTable = CType(MyBase.Clone,Materials_ListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this when it needs a fresh table, such as during Clone, so the
            ' copy keeps this typed class.
            Return New Materials_ListDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Every name here must match a name given in InitClass exactly, including spaces. If a
            ' column is renamed in one place only, its field is left as Nothing after a clone.
            Me.columnAlpha_Reactant_Name = MyBase.Columns("Alpha Reactant Name")
            Me.columnBoiling_Point = MyBase.Columns("Boiling Point")
            Me.columnDens_Conc_Wt = MyBase.Columns("Dens Conc Wt")
            Me.columnDensity = MyBase.Columns("Density")
            Me.columnDensity_of_Solution = MyBase.Columns("Density of Solution")
            Me.columnEmp_Formula = MyBase.Columns("Emp Formula")
            Me.columnEmp_FormulaRTF = MyBase.Columns("Emp FormulaRTF")
            Me.columnFormat_Integer = MyBase.Columns("Format Integer")
            Me.columnMelting_Point = MyBase.Columns("Melting Point")
            Me.columnMiscellaneous_Info = MyBase.Columns("Miscellaneous Info")
            Me.columnMole_Weight = MyBase.Columns("Mole Weight")
            Me.columnPressure = MyBase.Columns("Pressure")
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReactant_Name = MyBase.Columns("Reactant Name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The column types set what values are accepted. Boiling Point, Melting Point and
            ' Pressure hold Single; Dens Conc Wt and Format Integer hold Short; Mole Weight holds
            ' Double; PrimaryKey holds Integer; all other columns hold String.
            Me.columnAlpha_Reactant_Name = New Global.System.Data.DataColumn("Alpha Reactant Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlpha_Reactant_Name)
            Me.columnBoiling_Point = New Global.System.Data.DataColumn("Boiling Point", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoiling_Point)
            Me.columnDens_Conc_Wt = New Global.System.Data.DataColumn("Dens Conc Wt", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDens_Conc_Wt)
            Me.columnDensity = New Global.System.Data.DataColumn("Density", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity)
            Me.columnDensity_of_Solution = New Global.System.Data.DataColumn("Density of Solution", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensity_of_Solution)
            Me.columnEmp_Formula = New Global.System.Data.DataColumn("Emp Formula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_Formula)
            Me.columnEmp_FormulaRTF = New Global.System.Data.DataColumn("Emp FormulaRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmp_FormulaRTF)
            Me.columnFormat_Integer = New Global.System.Data.DataColumn("Format Integer", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat_Integer)
            Me.columnMelting_Point = New Global.System.Data.DataColumn("Melting Point", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMelting_Point)
            Me.columnMiscellaneous_Info = New Global.System.Data.DataColumn("Miscellaneous Info", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiscellaneous_Info)
            Me.columnMole_Weight = New Global.System.Data.DataColumn("Mole Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMole_Weight)
            Me.columnPressure = New Global.System.Data.DataColumn("Pressure", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPressure)
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnReactant_Name = New Global.System.Data.DataColumn("Reactant Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReactant_Name)
            ' The final argument, True, makes this unique constraint the table's primary key. For
            ' example, adding a second row with PrimaryKey 3 throws a ConstraintException while
            ' EnforceConstraints is on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            ' A row with no PrimaryKey value is rejected, so every row added must carry a key.
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Overriding this makes NewRow and filled rows come back as Materials_ListRow instead
            ' of a plain DataRow.
            Return New Materials_ListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the base table so that the rows it creates match
            ' NewRowFromBuilder.
            Return GetType(Materials_ListRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Materials_ListRow
        Inherits Global.System.Data.DataRow
        
        Private tableMaterials_List As Materials_ListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table as its typed class. This is valid only because
            ' NewRowFromBuilder creates these rows from a Materials_ListDataTable.
            Me.tableMaterials_List = CType(Me.Table,Materials_ListDataTable)
        End Sub
    End Class
    
End Class
