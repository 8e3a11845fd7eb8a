Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsExportDB
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' One field per table of the set. InitClass creates each table and keeps it here, and InitVars
    ''' sets the fields again from the set's Tables by name, as it does after Clone.
    ''' </summary>
    Private tableMaterials_List As Materials_ListDataTable
    
    Private tableProducts As ProductsDataTable
    
    Private tableReactants As ReactantsDataTable
    
    Private tableReactions As ReactionsDataTable
    
    ''' <summary>
    ''' Status and HeaderFooter are the fifth and sixth tables, kept like the four before them.
    ''' </summary>
    Private tableStatus As StatusDataTable
    
    Private tableHeaderFooter As HeaderFooterDataTable
    
    ''' <summary>
    ''' Builds an empty set holding its six tables. BeginInit and EndInit wrap InitClass in one
    ''' initialization, so the set finishes setting itself up only after every table has been added.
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
    ''' Gives back the Materials List table object held in the field. Browsable(false) keeps it out
    ''' of the property grid, and Content has the designer serialize the table's contents rather
    ''' than the property itself.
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
    ''' The Products table, returned from its field like the other table properties. None of them
    ''' has a setter, so callers change rows, never the table object.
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
    ''' The Reactants table. It is Nothing only when InitVars found no table of that name in the
    ''' set.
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
    ''' The Reactions table, the one InitVars finds under the name "Reactions".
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
    ''' The Status table, fifth in the order InitClass adds them.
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
    ''' The HeaderFooter table, the last one InitClass adds, so in a new set it is Tables(5).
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
    ''' Copies the set through the base Clone and casts the copy back to dsExportDB. InitVars then
    ''' points the copy's table fields at the tables the copy holds, found by name, and the copy
    ''' keeps this set's schema serialization mode.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsExportDB = CType(MyBase.Clone,dsExportDB)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableMaterials_List = CType(MyBase.Tables("Materials List"),Materials_ListDataTable)
        If (Not (Me.tableMaterials_List) Is Nothing) Then
            Me.tableMaterials_List.InitVars
        End If
        ' The same lookup runs for Products, and then for Reactants, Reactions, Status and
        ' HeaderFooter in turn, each guarded the same way.
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (Not (Me.tableProducts) Is Nothing) Then
            Me.tableProducts.InitVars
        End If
        Me.tableReactants = CType(MyBase.Tables("Reactants"),ReactantsDataTable)
        If (Not (Me.tableReactants) Is Nothing) Then
            Me.tableReactants.InitVars
        End If
        Me.tableReactions = CType(MyBase.Tables("Reactions"),ReactionsDataTable)
        If (Not (Me.tableReactions) Is Nothing) Then
            Me.tableReactions.InitVars
        End If
        Me.tableStatus = CType(MyBase.Tables("Status"),StatusDataTable)
        If (Not (Me.tableStatus) Is Nothing) Then
            Me.tableStatus.InitVars
        End If
        Me.tableHeaderFooter = CType(MyBase.Tables("HeaderFooter"),HeaderFooterDataTable)
        If (Not (Me.tableHeaderFooter) Is Nothing) Then
            Me.tableHeaderFooter.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsExportDB"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsExportDB.xsd"
        ' With constraints on, a row change that breaks a constraint throws at once rather than
        ' waiting until constraints are next switched on.
        Me.EnforceConstraints = true
        ' IncludeSchema writes the whole schema into the serialized set, so a set read back
        ' carries the same tables and columns.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table object is made first and then added, so the field and Tables refer to the
        ' same object.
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
        Me.tableHeaderFooter = New HeaderFooterDataTable()
        MyBase.Tables.Add(Me.tableHeaderFooter)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Materials_ListDataTable
        Inherits Global.System.Data.TypedTableBase(Of Materials_ListRow)
        
        ''' <summary>
        ''' Builds the empty Materials List table. TableName is set before InitClass, and it is the
        ''' name the set's InitVars looks the table up by.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The space in "Materials List" belongs to the table name, while the class and
            ' property names use an underscore in its place.
            Me.TableName = "Materials List"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Each Column property hands back the column object held for that column, for typed use
        ''' such as Row.IsNull(Table.SomeColumn), the way SaveDefaultHeaderFooter tests
        ''' HeaderFooterDescriptionColumn on its own table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Alpha_Reactant_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlpha_Reactant_Name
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
        Public ReadOnly Property Dens_Conc_WtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDens_Conc_Wt
            End Get
        End Property
        
        ''' <summary>
        ''' Density is a column of its own, apart from Dens_Conc_Wt above and Density_of_Solution
        ''' below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity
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
        Public ReadOnly Property Format_IntegerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat_Integer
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
        Public ReadOnly Property Miscellaneous_InfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiscellaneous_Info
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Mole_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMole_Weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PressureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPressure
            End Get
        End Property
        
        ''' <summary>
        ''' PrimaryKey is an ordinary column of the list, read through this property like the
        ''' others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        ''' <summary>
        ''' Reactant_Name and Alpha_Reactant_Name are two separate columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReactant_Name
            End Get
        End Property
        
        ''' <summary>
        ''' Count is Rows.Count, which includes rows marked Deleted until their changes are
        ''' accepted. Loops such as the one in SaveDefaultHeaderFooter therefore skip rows in that
        ''' state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Item goes straight to Rows(index), so an index out of range throws. Products.Item in
        ''' ProductClass returns Nothing in that case instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Materials_ListRow
            Get
                Return CType(Me.Rows(index),Materials_ListRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Materials_ListRowChanging and Materials_ListRowChanged hand their handlers a
        ''' Materials_ListRowChangeEvent carrying the row and the action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Materials_ListRowChanging As Materials_ListRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Materials_ListRowChanged As Materials_ListRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The row's own table, typed, kept once when the row is built.
        ''' </summary>
        Private tableProducts As ProductsDataTable
        
        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so rows are made through their
        ''' table and not by code outside the assembly. The cast of Me.Table succeeds only when that
        ''' table is a ProductsDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProducts = CType(Me.Table,ProductsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReactantsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Built like ProductsRow: the typed Reactants table is taken from Me.Table when the row is
        ''' made.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReactants = CType(Me.Table,ReactantsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class StatusRow
        Inherits Global.System.Data.DataRow
        
        Private tableStatus As StatusDataTable
        
        ''' <summary>
        ''' As with the other rows, Me.Table must be a StatusDataTable for the cast to succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStatus = CType(Me.Table,StatusDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class HeaderFooterRow
        Inherits Global.System.Data.DataRow
        
        Private tableHeaderFooter As HeaderFooterDataTable
        
        ''' <summary>
        ''' HeaderFooter rows are built the same way, and their table is kept typed in
        ''' tableHeaderFooter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHeaderFooter = CType(Me.Table,HeaderFooterDataTable)
        End Sub
    End Class
    
    ''' <summary>
    ''' The handler shape for Materials List row events: the sender and a
    ''' Materials_ListRowChangeEvent.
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
        ''' The row and action are set only in the constructor and read through Row and Action. The
        ''' arguments therefore stay the same for every handler of one event.
        ''' </summary>
        Private eventRow As Materials_ListRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Materials_ListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As Materials_ListRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The Products row events follow the same pattern: a handler delegate, then its argument
    ''' class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ProductsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Holds the ProductsRow and its DataRowAction for one Products row event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler delegate for Reactants row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ReactantsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReactantsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ReactantsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReactantsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the Reactants row and the action exactly as passed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactantsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactantsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler delegate for Reactions row events, taking a ReactionsRowChangeEvent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ReactionsRowChangeEventHandler(ByVal sender As Object, ByVal e As ReactionsRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ReactionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReactionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The Reactions row argument, with the same two read-only values as the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler delegate for Status row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub StatusRowChangeEventHandler(ByVal sender As Object, ByVal e As StatusRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class StatusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As StatusRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The Status row argument, built the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As StatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As StatusRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler delegate for HeaderFooter row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub HeaderFooterRowChangeEventHandler(ByVal sender As Object, ByVal e As HeaderFooterRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class HeaderFooterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As HeaderFooterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' The HeaderFooter row argument: the row and the action, read back through Row and Action
        ''' below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As HeaderFooterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As HeaderFooterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action says which kind of change the event reports. Together with Row, it is all a
        ''' handler receives besides the sender.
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
