Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsSearch_SQL_500_DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to this dataset's own Products table. The type is nested in
    ''' dsSearch_SQL_500_DataSet, so it is a different type from dsSearch.ProductsDataTable even
    ''' though the names match.
    ''' </summary>
    Private tableProducts As ProductsDataTable
    
    ''' <summary>
    ''' Cached reference to the Reactants table, rebound by name in InitVars after a Clone.
    ''' </summary>
    Private tableReactants As ReactantsDataTable
    
    ''' <summary>
    ''' Cached reference to the Reactions table, rebound in the same way as the other two.
    ''' </summary>
    Private tableReactions As ReactionsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        ' Construction creates an empty base DataSet and then builds the schema between BeginInit
        ' and EndInit. Skipping EndInit would leave the initialization unfinished.
        MyBase.New
        Me.BeginInit
        ' InitClass is the only step here that creates and adds the three tables, so every
        ' property below depends on it.
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products() As ProductsDataTable
        Get
            ' Returns the field directly rather than searching Tables. The reference stays the
            ' same even if a caller removes the table from the collection.
            Return Me.tableProducts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactants() As ReactantsDataTable
        Get
            ' Returns the cached Reactants table on the same terms as Products.
            Return Me.tableReactants
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactions() As ReactionsDataTable
        Get
            ' Returns the cached Reactions table. After a Clone, this is Nothing when no table
            ' named "Reactions" exists.
            Return Me.tableReactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast depends on the base Clone creating an instance of the runtime type. Only
        ' structure is copied, so the new dataset holds no rows.
        Dim cln As dsSearch_SQL_500_DataSet = CType(MyBase.Clone,dsSearch_SQL_500_DataSet)
        ' Rebinding through InitVars makes the clone's typed properties refer to tables in its own
        ' Tables collection instead of leaving them unset.
        cln.InitVars
        ' The explicit copy keeps the clone's schema serialization the same as the source's.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' Tables are found by name, so the lookup depends on each table constructor's TableName. A
        ' missing table gives Nothing and is skipped, while a wrongly typed table makes CType
        ' throw.
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (Not (Me.tableProducts) Is Nothing) Then
            ' Lets the table rebind its column fields so that its column properties work on the
            ' cloned instance.
            Me.tableProducts.InitVars
        End If
        ' The Reactants and Reactions lookups below do not depend on whether Products was found.
        Me.tableReactants = CType(MyBase.Tables("Reactants"),ReactantsDataTable)
        If (Not (Me.tableReactants) Is Nothing) Then
            Me.tableReactants.InitVars
        End If
        Me.tableReactions = CType(MyBase.Tables("Reactions"),ReactionsDataTable)
        If (Not (Me.tableReactions) Is Nothing) Then
            Me.tableReactions.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' This DataSetName and the Namespace below differ from dsSearch's. XML written by one
        ' class therefore carries a different root name and namespace from XML written by the
        ' other.
        Me.DataSetName = "dsSearch_SQL_500_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSearch_SQL_500_DataSet.xsd"
        ' Enforcing constraints makes any row edit that violates a unique or foreign-key
        ' constraint fail immediately with a ConstraintException.
        Me.EnforceConstraints = true
        ' With IncludeSchema, serialized output carries the schema along with the data.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Tables are added in the order Products, Reactants, Reactions, which fixes their index
        ' positions in Tables for any code that reads them by number.
        Me.tableProducts = New ProductsDataTable()
        MyBase.Tables.Add(Me.tableProducts)
        Me.tableReactants = New ReactantsDataTable()
        MyBase.Tables.Add(Me.tableReactants)
        Me.tableReactions = New ReactionsDataTable()
        MyBase.Tables.Add(Me.tableReactions)
    End Sub
    
    Partial Public Class ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name "Products" is assigned before InitClass because InitVars later finds this
            ' table by that name. Renaming it here breaks the Products property after a Clone.
            Me.TableName = "Products"
            ' Column setup is wrapped in BeginInit and EndInit so that it finishes as one
            ' initialization.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the DataColumn itself. Being named PrimaryKey does not by itself place
                ' it in the table's PrimaryKey.
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                ' Column accessors here give the column object for use with a row indexer or in
                ' expressions through ColumnName. They never return a cell value.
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
                ' Returns the column object for this table only. A column from dsSearch's Products
                ' table cannot index rows of this table.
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
                ' A plain accessor with no conversion, so any unit or scale handling of the stored
                ' values happens outside this property.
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
                ' This dataset's InitClass adds no DataRelation, so that method does not tie this
                ' column to the Reactions table.
                Return Me.columnReaction_PrimaryKey
            End Get
        End Property
        
    End Class
    
    ''' <summary>
    ''' Handler signature for this dataset's Products row events. It is separate from the dsSearch
    ''' delegate of the same name.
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
        ''' This field and eventAction are assigned once in the constructor and only read
        ''' afterwards.
        ''' </summary>
        Private eventRow As ProductsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the row and action without validation, so a Nothing row is passed through as
            ' is.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                ' Returns the affected row. After a deletion has been applied, that row's current
                ' values can no longer be read.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The DataRowAction tells a handler whether the row was added, changed, deleted or
                ' otherwise acted on.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for Reactants row events, following the same sender and argument pattern.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactantsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row and action are kept as given, and the read-only properties are the only
            ' access to them.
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
                ' Lets one handler branch on the kind of edit that raised the Reactants event.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for Reactions row events, taking this dataset's ReactionsRowChangeEvent.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Both values are copied into private fields, so the argument stays unchanged for
            ' every handler that receives it.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactionsRow
            Get
                ' Returns the ReactionsRow exactly as passed to the constructor, including
                ' Nothing.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Reports the DataRowAction that caused the Reactions event.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
