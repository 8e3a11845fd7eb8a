Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class GalridexDB_Ver5_00DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Each of these twelve fields caches one of the set's tables. InitClass creates the tables and
    ''' adds them, InitVars rebinds the fields by table name, and the read-only properties return
    ''' the fields.
    ''' </summary>
    Private tableHeaderFooter As HeaderFooterDataTable
    
    ''' <summary>
    ''' The table behind this field is named "Materials List", with a space. That is the name
    ''' InitVars looks it up by.
    ''' </summary>
    Private tableMaterials_List As Materials_ListDataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Products".
    ''' </summary>
    Private tableProducts As ProductsDataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Reactants".
    ''' </summary>
    Private tableReactants As ReactantsDataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Reactions", the name ReactionsDataTable's
    ''' constructor gives itself.
    ''' </summary>
    Private tableReactions As ReactionsDataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Status".
    ''' </summary>
    Private tableStatus As StatusDataTable
    
    ''' <summary>
    ''' The six fields ending in 1 hold a second group of tables with names of their own,
    ''' "HeaderFooter1" through "Status1", next to the first six.
    ''' </summary>
    Private tableHeaderFooter1 As HeaderFooter1DataTable
    
    ''' <summary>
    ''' This table is named "Materials List1", with a space, like its twin.
    ''' </summary>
    Private tableMaterials_List1 As Materials_List1DataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Products1".
    ''' </summary>
    Private tableProducts1 As Products1DataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Reactants1", the name Reactants1DataTable's
    ''' constructor sets.
    ''' </summary>
    Private tableReactants1 As Reactants1DataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Reactions1".
    ''' </summary>
    Private tableReactions1 As Reactions1DataTable
    
    ''' <summary>
    ''' InitVars finds this table under the name "Status1".
    ''' </summary>
    Private tableStatus1 As Status1DataTable
    
    ''' <summary>
    ''' The constructor wraps InitClass in BeginInit and EndInit, so all twelve tables are built and
    ''' added while the set is in its initializing state, and the set is complete once New returns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The property returns the cached field rather than searching Tables. Browsable(false) keeps
    ''' it out of the property grid, and the Content serialization setting makes a designer write
    ''' out the table's contents rather than the reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HeaderFooter() As HeaderFooterDataTable
        Get
            Return Me.tableHeaderFooter
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the table stored under "Materials List". Callers use this typed
    ''' property in place of Tables with that spaced name.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Materials_List() As Materials_ListDataTable
        Get
            Return Me.tableMaterials_List
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Products table as it was last bound by InitClass or
    ''' InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products() As ProductsDataTable
        Get
            Return Me.tableProducts
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Reactants table. ExportRecords reads the same kind of table
    ''' on its export data set to find the largest key.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactants() As ReactantsDataTable
        Get
            Return Me.tableReactants
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Reactions table, whose typed rows are ReactionsRow.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactions() As ReactionsDataTable
        Get
            Return Me.tableReactions
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Status table, whose typed rows are StatusRow.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Status() As StatusDataTable
        Get
            Return Me.tableStatus
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the first table of the second group, which holds HeaderFooter1Row rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HeaderFooter1() As HeaderFooter1DataTable
        Get
            Return Me.tableHeaderFooter1
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the table stored under "Materials List1", which holds
    ''' Materials_List1Row rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Materials_List1() As Materials_List1DataTable
        Get
            Return Me.tableMaterials_List1
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Products1 table. Its rows keep a reference to it through the
    ''' Products1Row constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products1() As Products1DataTable
        Get
            Return Me.tableProducts1
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Reactants1 table, whose column objects are exposed by the
    ''' Column properties further down.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactants1() As Reactants1DataTable
        Get
            Return Me.tableReactants1
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Reactions1 table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactions1() As Reactions1DataTable
        Get
            Return Me.tableReactions1
        End Get
    End Property
    
    ''' <summary>
    ''' The property returns the cached Status1 table, the last of the twelve in Tables order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Status1() As Status1DataTable
        Get
            Return Me.tableStatus1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' MyBase.Clone copies the set's structure without its rows, and the result is cast back to
        ' this type so that its typed fields can be set.
        Dim cln As GalridexDB_Ver5_00DataSet = CType(MyBase.Clone,GalridexDB_Ver5_00DataSet)
        ' InitVars points the clone's fields at the tables the clone actually holds, found by
        ' name. This way the clone's typed properties return its own tables and not tables from
        ' another set.
        cln.InitVars
        ' The serialization mode is carried over so the clone writes its schema the same way the
        ' original does.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' A table is looked up by its TableName. If no table of that name is present, CType of
        ' Nothing gives Nothing, and the check below skips the table's own InitVars.
        Me.tableHeaderFooter = CType(MyBase.Tables("HeaderFooter"),HeaderFooterDataTable)
        If (Not (Me.tableHeaderFooter) Is Nothing) Then
            Me.tableHeaderFooter.InitVars
        End If
        ' The lookup uses the spaced name "Materials List", while the field and property names use
        ' an underscore.
        Me.tableMaterials_List = CType(MyBase.Tables("Materials List"),Materials_ListDataTable)
        If (Not (Me.tableMaterials_List) Is Nothing) Then
            Me.tableMaterials_List.InitVars
        End If
        ' Each table follows the same pattern: bind the field, then run the table's own InitVars
        ' only when the table was found.
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (Not (Me.tableProducts) Is Nothing) Then
            Me.tableProducts.InitVars
        End If
        Me.tableReactants = CType(MyBase.Tables("Reactants"),ReactantsDataTable)
        If (Not (Me.tableReactants) Is Nothing) Then
            Me.tableReactants.InitVars
        End If
        ' "Reactions" has to match the name the ReactionsDataTable constructor sets, or the field
        ' is left as Nothing.
        Me.tableReactions = CType(MyBase.Tables("Reactions"),ReactionsDataTable)
        If (Not (Me.tableReactions) Is Nothing) Then
            Me.tableReactions.InitVars
        End If
        Me.tableStatus = CType(MyBase.Tables("Status"),StatusDataTable)
        If (Not (Me.tableStatus) Is Nothing) Then
            Me.tableStatus.InitVars
        End If
        ' The second group is rebound the same way, under names that each end in 1.
        Me.tableHeaderFooter1 = CType(MyBase.Tables("HeaderFooter1"),HeaderFooter1DataTable)
        If (Not (Me.tableHeaderFooter1) Is Nothing) Then
            Me.tableHeaderFooter1.InitVars
        End If
        ' The spaced name "Materials List1" is looked up, as for the first group.
        Me.tableMaterials_List1 = CType(MyBase.Tables("Materials List1"),Materials_List1DataTable)
        If (Not (Me.tableMaterials_List1) Is Nothing) Then
            Me.tableMaterials_List1.InitVars
        End If
        Me.tableProducts1 = CType(MyBase.Tables("Products1"),Products1DataTable)
        If (Not (Me.tableProducts1) Is Nothing) Then
            Me.tableProducts1.InitVars
        End If
        ' "Reactants1" matches the TableName set in the Reactants1DataTable constructor.
        Me.tableReactants1 = CType(MyBase.Tables("Reactants1"),Reactants1DataTable)
        If (Not (Me.tableReactants1) Is Nothing) Then
            Me.tableReactants1.InitVars
        End If
        Me.tableReactions1 = CType(MyBase.Tables("Reactions1"),Reactions1DataTable)
        If (Not (Me.tableReactions1) Is Nothing) Then
            Me.tableReactions1.InitVars
        End If
        ' The last lookup. After it, all twelve fields refer to tables in this set or are Nothing.
        Me.tableStatus1 = CType(MyBase.Tables("Status1"),Status1DataTable)
        If (Not (Me.tableStatus1) Is Nothing) Then
            Me.tableStatus1.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' The set's name, an empty prefix and the XML namespace are what the set uses when it is
        ' written to or read from XML.
        Me.DataSetName = "GalridexDB_Ver5_00DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/GalridexDB_Ver5_00DataSet.xsd"
        ' With constraints enforced, a row that breaks a unique or foreign-key constraint raises
        ' an exception when it is put in, instead of being accepted.
        Me.EnforceConstraints = true
        ' IncludeSchema makes a serialized copy of the set carry its schema along with the data.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The order of the adds is the order in Tables. HeaderFooter is index 0, Materials List 1,
        ' Products 2, Reactants 3, Reactions 4 and Status 5.
        Me.tableHeaderFooter = New HeaderFooterDataTable()
        MyBase.Tables.Add(Me.tableHeaderFooter)
        Me.tableMaterials_List = New Materials_ListDataTable()
        MyBase.Tables.Add(Me.tableMaterials_List)
        Me.tableProducts = New ProductsDataTable()
        MyBase.Tables.Add(Me.tableProducts)
        Me.tableReactants = New ReactantsDataTable()
        MyBase.Tables.Add(Me.tableReactants)
        Me.tableReactions = New ReactionsDataTable()
        MyBase.Tables.Add(Me.tableReactions)
        Me.tableStatus = New StatusDataTable()
        MyBase.Tables.Add(Me.tableStatus)
        ' The second group follows at indexes 6 to 11, from HeaderFooter1 to Status1.
        Me.tableHeaderFooter1 = New HeaderFooter1DataTable()
        MyBase.Tables.Add(Me.tableHeaderFooter1)
        Me.tableMaterials_List1 = New Materials_List1DataTable()
        MyBase.Tables.Add(Me.tableMaterials_List1)
        Me.tableProducts1 = New Products1DataTable()
        MyBase.Tables.Add(Me.tableProducts1)
        Me.tableReactants1 = New Reactants1DataTable()
        MyBase.Tables.Add(Me.tableReactants1)
        Me.tableReactions1 = New Reactions1DataTable()
        MyBase.Tables.Add(Me.tableReactions1)
        Me.tableStatus1 = New Status1DataTable()
        MyBase.Tables.Add(Me.tableStatus1)
    End Sub
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReactionsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The row's typed table, set once in the constructor. Typed members of the row can then
        ''' use it without casting Me.Table each time.
        ''' </summary>
        Private tableReactions As ReactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The constructor is Friend and takes a DataRowBuilder, so rows of this type come from
            ' the table itself, as with NewRow or a fill, and not from New in other assemblies.
            MyBase.New(rb)
            ' Me.Table is the table building the row. Casting it here means every ReactionsRow
            ' refers to a ReactionsDataTable.
            Me.tableReactions = CType(Me.Table,ReactionsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class StatusRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed Status table that this row belongs to.
        ''' </summary>
        Private tableStatus As StatusDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The table building the row is cast once and kept for the row's lifetime.
            Me.tableStatus = CType(Me.Table,StatusDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class HeaderFooter1Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed HeaderFooter1 table that this row belongs to.
        ''' </summary>
        Private tableHeaderFooter1 As HeaderFooter1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The same pattern as the other rows: the base class is built from the builder, then
            ' the typed table is cached.
            Me.tableHeaderFooter1 = CType(Me.Table,HeaderFooter1DataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Materials_List1Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed Materials List1 table that this row belongs to.
        ''' </summary>
        Private tableMaterials_List1 As Materials_List1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The row's table is cast to Materials_List1DataTable, since rows are built only by
            ' that table.
            Me.tableMaterials_List1 = CType(Me.Table,Materials_List1DataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Status1Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed Status1 table that this row belongs to.
        ''' </summary>
        Private tableStatus1 As Status1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The Status1 table is cached for the row's typed members.
            Me.tableStatus1 = CType(Me.Table,Status1DataTable)
        End Sub
    End Class
    
    Partial Public Class Reactants1DataTable
        
        ''' <summary>
        ''' The constructor sets TableName to "Reactants1" before InitClass. That name is the key
        ''' the set's InitVars uses to find this table again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Reactants1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Each column field is returned unchanged by its matching Column property below. The
        ''' properties come in a different order from the fields; for example, PrimaryKeyColumn
        ''' comes last.
        ''' </summary>
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backs Reaction_NameColumn.
        ''' </summary>
        Private columnReaction_Name As Global.System.Data.DataColumn
        
        Private columnReactant_Name As Global.System.Data.DataColumn
        
        Private columnEmp_Formula As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backs Emp_FormulaRTFColumn, which sits next to Emp_FormulaColumn.
        ''' </summary>
        Private columnEmp_FormulaRTF As Global.System.Data.DataColumn
        
        Private columnEquivalents As Global.System.Data.DataColumn
        
        Private columnDensity As Global.System.Data.DataColumn
        
        Private columnSolvent_Vol As Global.System.Data.DataColumn
        
        Private columnSolvent_Name As Global.System.Data.DataColumn
        
        Private columnDensity_of_Solution As Global.System.Data.DataColumn
        
        Private columnSolvent_Density As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backs Dens_Conc_WtColumn.
        ''' </summary>
        Private columnDens_Conc_Wt As Global.System.Data.DataColumn
        
        Private columnBind_Solvent As Global.System.Data.DataColumn
        
        Private columnBind_to_Reactant As Global.System.Data.DataColumn
        
        Private columnSolvent_Factor As Global.System.Data.DataColumn
        
        Private columnMole_Weight As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The lower-case column fields (millimoles, milliliters and grams) keep that case in their
        ''' property names, as in millimolesColumn.
        ''' </summary>
        Private columnmillimoles As Global.System.Data.DataColumn
        
        Private columnmilliliters As Global.System.Data.DataColumn
        
        Private columngrams As Global.System.Data.DataColumn
        
        Private columnSolvent_VolWt_of_Sol As Global.System.Data.DataColumn
        
        Private columnVolWt_of_Solution As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The four Include_ fields back the Include_...Column properties of the same names.
        ''' </summary>
        Private columnInclude_Reactant_Volume As Global.System.Data.DataColumn
        
        Private columnInclude_Solvent_Volume As Global.System.Data.DataColumn
        
        Private columnInclude_Reactant_Weight As Global.System.Data.DataColumn
        
        Private columnInclude_Solvent_Weight As Global.System.Data.DataColumn
        
        Private columnReactant_Number As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backs Reaction_PrimaryKeyColumn, which is separate from the table's own
        ''' PrimaryKeyColumn.
        ''' </summary>
        Private columnReaction_PrimaryKey As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The four events take Reactants1RowChangeEventHandler, so handlers get a
        ''' Reactants1RowChangeEvent carrying the typed row and its DataRowAction. The names follow
        ''' DataTable's RowChanging, RowChanged, RowDeleting and RowDeleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Reactants1RowChanging As Reactants1RowChangeEventHandler
        
        ''' <summary>
        ''' This event uses the same handler type as Reactants1RowChanging.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Reactants1RowChanged As Reactants1RowChangeEventHandler
        
        ''' <summary>
        ''' The deleting event shares the row-change handler type. The action it carries tells a
        ''' deletion apart from a change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Reactants1RowDeleting As Reactants1RowChangeEventHandler
        
        ''' <summary>
        ''' The fourth of the table's typed row events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Reactants1RowDeleted As Reactants1RowChangeEventHandler
        
        ''' <summary>
        ''' The Column properties return the column objects themselves. Indexing a row by a
        ''' DataColumn avoids looking the column up by name on each access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReactant_Name
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Emp_Formula column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Emp_FormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmp_Formula
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Emp_FormulaRTF column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Emp_FormulaRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmp_FormulaRTF
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Equivalents column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EquivalentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEquivalents
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Density column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Dens_Conc_Wt column object, named as it stands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Dens_Conc_WtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDens_Conc_Wt
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Solvent_Vol column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_VolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_Vol
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Bind_Solvent column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Bind_SolventColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBind_Solvent
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Bind_to_Reactant column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Bind_to_ReactantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBind_to_Reactant
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Solvent_Name column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_Name
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Solvent_Factor column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_FactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_Factor
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Mole_Weight column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Mole_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMole_Weight
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the millimoles column object. The property keeps the field's
        ''' lower-case start.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property millimolesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmillimoles
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the milliliters column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property millilitersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmilliliters
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the grams column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gramsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrams
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Solvent_VolWt_of_Sol column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_VolWt_of_SolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_VolWt_of_Sol
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Density_of_Solution column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Density_of_SolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity_of_Solution
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the VolWt_of_Solution column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VolWt_of_SolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolWt_of_Solution
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Solvent_Density column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_Density
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Include_Reactant_Volume column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Include_Reactant_VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclude_Reactant_Volume
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Include_Solvent_Volume column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Include_Solvent_VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclude_Solvent_Volume
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Include_Reactant_Weight column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Include_Reactant_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclude_Reactant_Weight
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Include_Solvent_Weight column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Include_Solvent_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInclude_Solvent_Weight
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Reactant_Number column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReactant_Number
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Reaction_PrimaryKey column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_PrimaryKey
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the Reaction_Name column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_Name
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the table's PrimaryKey column object, the last of the Column
        ''' properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
    End Class
    
    Partial Public Class ReactionsDataTable
        
        ''' <summary>
        ''' TableName "Reactions" is set before InitClass and must match the name the set's InitVars
        ''' looks up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Reactions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The typed row events of the Reactions table all use ReactionsRowChangeEventHandler.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' This event uses the same handler and argument types as ReactionsRowChanging.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' The deleting event has the same signature, and its action tells a deletion apart from a
        ''' change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' The last of the four typed events of the Reactions table.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
    End Class
    
    Partial Public Class Products1Row
        
        ''' <summary>
        ''' Rows of Products1 are built by their table from a DataRowBuilder, and each row keeps its
        ''' table cast to Products1DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is stored in tableProducts1 for the row's typed members.
            Me.tableProducts1 = CType(Me.Table,Products1DataTable)
        End Sub
    End Class
    
    ''' <summary>
    ''' The handler signature for HeaderFooter row events is the sender plus a
    ''' HeaderFooterRowChangeEvent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub HeaderFooterRowChangeEventHandler(ByVal sender As Object, ByVal e As HeaderFooterRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class HeaderFooterRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event is about, set only by the constructor.
        ''' </summary>
        Private eventRow As HeaderFooterRow
        
        ''' <summary>
        ''' The DataRowAction, such as Add, Change or Delete, that the event reports.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are fixed at construction. The class has no setters, so handlers cannot
        ''' change them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As HeaderFooterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the typed row given to the constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As HeaderFooterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the action given to the constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Materials List row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Materials_ListRowChangeEventHandler(ByVal sender As Object, ByVal e As Materials_ListRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Materials_ListRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row of the Materials List table that the event reports.
        ''' </summary>
        Private eventRow As Materials_ListRow
        
        ''' <summary>
        ''' What happened to the row, as a DataRowAction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Row and action are stored once here and exposed read-only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Materials_ListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Materials_ListRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Materials_ListRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Products row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ProductsRow that the event concerns.
        ''' </summary>
        Private eventRow As ProductsRow
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The constructor keeps the row and the action for the read-only properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the ProductsRow given at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the DataRowAction given at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Reactants row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ReactantsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReactantsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ReactantsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReactantsRow that the event concerns.
        ''' </summary>
        Private eventRow As ReactantsRow
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are captured here and never reassigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactantsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored ReactantsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactantsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler type for the four typed events of ReactionsDataTable.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ReactionsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReactionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ReactionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The ReactionsRow that the event concerns.
        ''' </summary>
        Private eventRow As ReactionsRow
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are kept as given. Nothing else in the class writes them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the ReactionsRow passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the action passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Status row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub StatusRowChangeEventHandler(ByVal sender As Object, ByVal e As StatusRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class StatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The StatusRow that the event concerns.
        ''' </summary>
        Private eventRow As StatusRow
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are set once for the event's lifetime.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As StatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored StatusRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As StatusRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for HeaderFooter1 row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub HeaderFooter1RowChangeEventHandler(ByVal sender As Object, ByVal e As HeaderFooter1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class HeaderFooter1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The HeaderFooter1Row that the event concerns.
        ''' </summary>
        Private eventRow As HeaderFooter1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are kept as passed in.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As HeaderFooter1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored HeaderFooter1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As HeaderFooter1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Materials List1 row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Materials_List1RowChangeEventHandler(ByVal sender As Object, ByVal e As Materials_List1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Materials_List1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Materials_List1Row that the event concerns.
        ''' </summary>
        Private eventRow As Materials_List1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are stored for the read-only properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Materials_List1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Materials_List1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Materials_List1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Products1 row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Products1RowChangeEventHandler(ByVal sender As Object, ByVal e As Products1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Products1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Products1Row that the event concerns.
        ''' </summary>
        Private eventRow As Products1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are fixed at construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Products1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Products1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Products1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler type used by the four events declared on Reactants1DataTable.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Reactants1RowChangeEventHandler(ByVal sender As Object, ByVal e As Reactants1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Reactants1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Reactants1Row that the event concerns.
        ''' </summary>
        Private eventRow As Reactants1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are stored once and exposed read-only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Reactants1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Reactants1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Reactants1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Reactions1 row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Reactions1RowChangeEventHandler(ByVal sender As Object, ByVal e As Reactions1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Reactions1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Reactions1Row that the event concerns.
        ''' </summary>
        Private eventRow As Reactions1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are kept as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Reactions1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Reactions1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Reactions1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for Status1 row events, the last of the twelve tables.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Status1RowChangeEventHandler(ByVal sender As Object, ByVal e As Status1RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class Status1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The Status1Row that the event concerns.
        ''' </summary>
        Private eventRow As Status1Row
        
        ''' <summary>
        ''' The action carried with the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The row and the action are set once here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Status1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The property returns the stored Status1Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Status1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the stored action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
