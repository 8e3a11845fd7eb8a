Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsRxnReaPro_SQL_500_DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Holds the Products table for this set. InitClass sets it on construction, and InitVars sets
    ''' it again after Clone, so the typed Products property returns the instance actually held in
    ''' this set's Tables collection.
    ''' </summary>
    Private tableProducts As ProductsDataTable
    
    ''' <summary>
    ''' Holds the Reactants table. It follows the same rule as tableProducts: InitClass assigns it,
    ''' and InitVars reassigns it on a cloned copy so it does not keep pointing at the source set's
    ''' table.
    ''' </summary>
    Private tableReactants As ReactantsDataTable
    
    ''' <summary>
    ''' Holds the Reactions table. InitVars reassigns it after Clone. If a copy has no table named
    ''' "Reactions", the field becomes Nothing.
    ''' </summary>
    Private tableReactions As ReactionsDataTable
    
    ''' <summary>
    ''' Builds an empty set holding the three tables. BeginInit and EndInit wrap InitClass so the
    ''' set stays in initialization mode while its tables are created and attached. EndInit then
    ''' completes any work deferred during that window.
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
    ''' Returns the cached table reference rather than looking it up by name on each call.
    ''' Browsable(false) hides the property from the designer's property grid.
    ''' DesignerSerializationVisibility.Content tells designer serialization to write the table's
    ''' contents rather than assign the property, which has no setter.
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
    ''' Returns the cached Reactants table, which is Nothing only on a copy whose Tables collection
    ''' lacked a table with that name when InitVars ran.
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
    ''' Returns the cached Reactions table. Code that reads rows or columns through it depends on
    ''' InitVars having run on any cloned set.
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
    ''' Makes a structural copy of the set and then fixes up the copy's typed state. The base Clone
    ''' duplicates tables, columns and constraints without rows. The copy's cached table fields
    ''' still have to be pointed at the copy's own tables. SchemaSerializationMode is set on the
    ''' copy explicitly so that it serializes its schema the same way as the source.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast assumes the base Clone returns an instance of this same runtime type. If it did
        ' not, CType would throw InvalidCastException before InitVars runs.
        Dim cln As dsRxnReaPro_SQL_500_DataSet = CType(MyBase.Clone,dsRxnReaPro_SQL_500_DataSet)
        ' Without this call, the Products, Reactants and Reactions properties on the copy would
        ' not reflect the copy's Tables collection. Code writing through them could then touch the
        ' wrong set's tables.
        cln.InitVars
        ' Copying the mode keeps a clone of a set that writes its schema alongside the data
        ' writing it the same way.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Looks up each of the three tables by name and caches it. It then has each present table
    ''' rebind its own column fields. A missing table leaves its field Nothing instead of throwing,
    ''' because the collection's name indexer returns Nothing when no table matches. The Nothing
    ''' checks then skip the nested InitVars calls. Friend scope limits callers to this assembly,
    ''' such as Clone.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' The lookup key must match the TableName set in the ProductsDataTable constructor, which
        ' is "Products". Renaming either side alone would leave this field Nothing after a clone.
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        ' "Not (x) Is Nothing" binds as "(Not x) Is Nothing" only in appearance. VB parses it as a
        ' negated Is test, so the body runs only when the table was found.
        If (Not (Me.tableProducts) Is Nothing) Then
            Me.tableProducts.InitVars
        End If
        ' This must stay in step with the name the Reactants table is given when it is created. A
        ' mismatch makes the Reactants property return Nothing on clones only, not on freshly
        ' constructed sets.
        Me.tableReactants = CType(MyBase.Tables("Reactants"),ReactantsDataTable)
        If (Not (Me.tableReactants) Is Nothing) Then
            Me.tableReactants.InitVars
        End If
        ' The same name-based rebinding as above. The ReactionsDataTable InitVars below then
        ' caches each of its columns from the table found here.
        Me.tableReactions = CType(MyBase.Tables("Reactions"),ReactionsDataTable)
        If (Not (Me.tableReactions) Is Nothing) Then
            Me.tableReactions.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the set-level identity, validation and serialization settings, then creates and
    ''' attaches the three tables. Tables are added in the order Products, Reactants, Reactions, so
    ''' they sit at Tables indexes 0, 1 and 2 for code that reads the collection by position.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName becomes the root element name when the set is written as XML, so changing it
        ' changes the shape of saved files.
        Me.DataSetName = "dsRxnReaPro_SQL_500_DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsRxnReaPro_SQL_500_DataSet.xsd"
        ' With constraints enforced, unique and foreign-key constraints are checked on every
        ' change. A violating edit throws ConstraintException. Setting this to false would defer
        ' those checks until it is set back to true.
        Me.EnforceConstraints = true
        ' IncludeSchema makes binary or XML serialization carry the full schema with the data, so
        ' a reader rebuilds the table structure from the stream itself.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProducts = New ProductsDataTable()
        ' Adding the table attaches it to this set. A DataTable can belong to only one DataSet at
        ' a time, so adding one already owned by another set throws ArgumentException.
        MyBase.Tables.Add(Me.tableProducts)
        Me.tableReactants = New ReactantsDataTable()
        ' Each table is created and attached before the next, so the fields and the Tables
        ' collection agree after each pair of lines.
        MyBase.Tables.Add(Me.tableReactants)
        Me.tableReactions = New ReactionsDataTable()
        MyBase.Tables.Add(Me.tableReactions)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ProductsRow)
        
        ''' <summary>
        ''' Creates a Products table. TableName is set before initialization so the table already
        ''' carries the name that the owning set's InitVars looks up. BeginInit and EndInit bracket
        ''' InitClass in the same way as the DataSet constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Products"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Column accessors return the DataColumn cached in a field rather than searching Columns
        ''' by name on each call. They are useful for building filters, sort expressions, or
        ''' indexing rows by column without hard-coding the column's string name.
        ''' </summary>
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
                ' The accessor name uses an underscore, but the underlying column may carry a
                ' different, spaced name in the Columns collection. Code indexing by string must
                ' use the column's actual ColumnName.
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
                ' Returns the column object itself, not a value. Reading an amount for a given row
                ' means indexing that row with this column.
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
        
        ''' <summary>
        ''' Returns only the DataColumn reference. Whatever values it holds, nothing in this
        ''' accessor checks them against the Reactions table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_PrimaryKey
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every DataRow in Rows. Rows marked Deleted stay in the collection until
        ''' AcceptChanges, so they are included in this number. Browsable(false) keeps it off the
        ''' designer's property grid.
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
        ''' Zero-based positional access into Rows. An index below 0 or at or above Count throws
        ''' IndexOutOfRangeException. The CType cast relies on every row in this table being a
        ''' ProductsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductsRow
            Get
                Return CType(Me.Rows(index),ProductsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers receive a ProductsRowChangeEvent carrying the affected row and the
        ''' DataRowAction involved.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowChanging As ProductsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowChanged As ProductsRowChangeEventHandler
        
        ''' <summary>
        ''' Declared alongside the changing and changed events, with the same handler type. A
        ''' handler therefore distinguishes the case by which event it subscribed to, not by the
        ''' argument type.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowDeleting As ProductsRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
        ''' <summary>
        ''' Returns the cached column for the Reactions primary-key field. The field is assigned in
        ''' InitVars below from the column named "PrimaryKey".
        ''' </summary>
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
                ' Backed by the column whose ColumnName is "Reaction Name", with a space. InitVars
                ' maps the two by that exact string.
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                ' Backed by the column named "Date". Nothing in this accessor constrains the
                ' column's data type.
                Return Me.columnDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_GramsColumn() As Global.System.Data.DataColumn
            Get
                ' The field comes from the column "Input Grams". If that column is absent when
                ' InitVars runs, this returns Nothing.
                Return Me.columnInput_Grams
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ReactantsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Reactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InputGrams_IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInputGrams_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_mLs_not_GrmsColumn() As Global.System.Data.DataColumn
            Get
                ' Maps to the column named "Input mLs not Grms", whose spelling InitVars must
                ' reproduce exactly for the lookup to succeed.
                Return Me.columnInput_mLs_not_Grms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_of_Products
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_SigFigColumn() As Global.System.Data.DataColumn
            Get
                ' One of three sibling accessors, with Solvent_SigFigColumn and
                ' Density_SigFigColumn. Each maps to its own spaced column name in InitVars.
                Return Me.columnReactant_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolvent_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Density_SigFigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensity_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Weight_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Volume_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolume_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Moles_LabelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoles_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Maps to the column named "Reaction No". This is a separate column from
                ' PrimaryKey, and InitVars binds the two independently.
                Return Me.columnReaction_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFind_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalRTFColumn() As Global.System.Data.DataColumn
            Get
                ' Maps to "ExperimentalRTF", a name with no space. By contrast, most other columns
                ' in InitVars use spaced names.
                Return Me.columnExperimentalRTF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Notebook_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotebook_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Page_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPage_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Project_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProject_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Format_String2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat_String2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GraphicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Graphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                ' Maps to "Graphic_Picture". Here the underscore is part of the actual column name
                ' and is not a replacement for a space.
                Return Me.columnGraphic_Picture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterReactantsColumn() As Global.System.Data.DataColumn
            Get
                ' Maps to the column of the same name in InitVars. The four sibling
                ' PrintPageBreakAfter accessors below follow the same one-to-one mapping.
                Return Me.columnPrintPageBreakAfterReactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterGraphic_Picture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterExperimentalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintPageBreakAfterExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeightForExpGraphicColumn() As Global.System.Data.DataColumn
            Get
                ' The last column that InitVars binds. Adding a column to the table needs a
                ' matching field, accessor and InitVars line, or the accessor returns a stale or
                ' Nothing reference after Clone.
                Return Me.columnHeightForExpGraphic
            End Get
        End Property
        
        ''' <summary>
        ''' Includes rows in the Deleted state, because those remain in Rows until AcceptChanges
        ''' removes them.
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
        ''' Gives zero-based access into Rows. An out-of-range index throws IndexOutOfRangeException
        ''' before the cast. A row that is not a ReactionsRow would make CType throw
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReactionsRow
            Get
                Return CType(Me.Rows(index),ReactionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers for this event and the three below receive a ReactionsRowChangeEvent carrying
        ''' the row and the DataRowAction involved.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Declared with the same handler type as the other three Reactions events. Only the event
        ''' subscribed to tells the handler that a deletion has completed.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Appends a row that the caller has already built. Rows.Add throws ArgumentException if
        ''' the row belongs to another table or is already in this one. It throws
        ''' ConstraintException or NoNullAllowedException if the row violates this table's
        ''' constraints or a non-null column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactionsRow(ByVal row As ReactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' The base DataTable.Clone creates the new table through CreateInstance, copies columns
        ''' and constraints without rows, and returns it. InitVars then points each cached column
        ''' field at the copy's own Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The cast succeeds because CreateInstance below returns a ReactionsDataTable, which
            ' the base Clone uses for the copy.
            Dim cln As ReactionsDataTable = CType(MyBase.Clone,ReactionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Overriding this makes base-class operations that need a fresh table of the same kind,
        ''' such as Clone and Copy, produce a ReactionsDataTable instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReactionsDataTable()
        End Function
        
        ''' <summary>
        ''' Caches each column by looking it up through its ColumnName. The DataColumnCollection
        ''' name indexer returns Nothing when no column matches. A renamed or missing column
        ''' therefore leaves its field Nothing without an error here, and the failure appears later
        ''' at the accessor's caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' The string keys are column names as stored in the table, often with spaces. For
            ' example, the accessor Reaction_NameColumn reads the field set from "Reaction Name"
            ' on the next line.
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnInput_Grams = MyBase.Columns("Input Grams")
            Me.columnNo_of_Reactants = MyBase.Columns("No of Reactants")
            Me.columnInputGrams_Index = MyBase.Columns("InputGrams Index")
            ' The key must match "Input mLs not Grms" character for character, including the
            ' abbreviation, or Input_mLs_not_GrmsColumn returns Nothing.
            Me.columnInput_mLs_not_Grms = MyBase.Columns("Input mLs not Grms")
            Me.columnNo_of_Products = MyBase.Columns("No of Products")
            Me.columnReactant_SigFig = MyBase.Columns("Reactant SigFig")
            Me.columnSolvent_SigFig = MyBase.Columns("Solvent SigFig")
            Me.columnDensity_SigFig = MyBase.Columns("Density SigFig")
            Me.columnWeight_Label = MyBase.Columns("Weight Label")
            Me.columnVolume_Label = MyBase.Columns("Volume Label")
            Me.columnMoles_Label = MyBase.Columns("Moles Label")
            Me.columnReaction_No = MyBase.Columns("Reaction No")
            Me.columnFind_No = MyBase.Columns("Find No")
            ' "Experimental" and "ExperimentalRTF" are two distinct columns, and each is looked up
            ' and cached on its own.
            Me.columnExperimental = MyBase.Columns("Experimental")
            Me.columnExperimentalRTF = MyBase.Columns("ExperimentalRTF")
            Me.columnNotebook_Number = MyBase.Columns("Notebook Number")
            Me.columnPage_Number = MyBase.Columns("Page Number")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnProject_Number = MyBase.Columns("Project Number")
            Me.columnFormat_String2 = MyBase.Columns("Format String2")
            Me.columnGraphic = MyBase.Columns("Graphic")
            ' "Graphic_Picture" keeps its underscore in the real column name, unlike the spaced
            ' names above.
            Me.columnGraphic_Picture = MyBase.Columns("Graphic_Picture")
            Me.columnPrintPageBreakAfterReactants = MyBase.Columns("PrintPageBreakAfterReactants")
            Me.columnPrintPageBreakAfterProducts = MyBase.Columns("PrintPageBreakAfterProducts")
            Me.columnPrintPageBreakAfterGraphic = MyBase.Columns("PrintPageBreakAfterGraphic")
            Me.columnPrintPageBreakAfterGraphic_Picture = MyBase.Columns("PrintPageBreakAfterGraphic_Picture")
            Me.columnPrintPageBreakAfterExperimental = MyBase.Columns("PrintPageBreakAfterExperimental")
            ' This is the final binding. Columns bound here must match the accessors one for one,
            ' because each accessor only returns its field.
            Me.columnHeightForExpGraphic = MyBase.Columns("HeightForExpGraphic")
        End Sub
    End Class
    
    ''' <summary>
    ''' The handler signature for the Products row events: the raising object, then an argument
    ''' holding the row and action.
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
        ''' The argument type has no setters, so once built, the row and action it reports cannot be
        ''' changed by any handler.
        ''' </summary>
        Private eventRow As ProductsRow
        
        ''' <summary>
        ''' Holds which DataRowAction the event concerns, such as Add, Change, Delete, Commit or
        ''' Rollback, as supplied by whoever constructs the argument.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values as given, with no checks. A Nothing row is kept and later returned by
        ''' Row unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored reference to the row itself, not a snapshot. Edits a handler makes
        ''' through it apply directly to that row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action value captured at construction. Because it is a value type, later
        ''' reads always see that same value.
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
    ''' The handler signature for Reactants row events, parallel to the Products and Reactions
    ''' delegates but typed on ReactantsRowChangeEvent.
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
        ''' The Reactants row the event concerns, fixed at construction and exposed read-only
        ''' through Row.
        ''' </summary>
        Private eventRow As ReactantsRow
        
        ''' <summary>
        ''' Records which change the event reports. Handlers can branch on it, for example to skip
        ''' Commit notifications.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the row and action verbatim. Nothing here validates that the action matches
        ''' what actually happened to the row.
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
                ' Gives handlers the live ReactantsRow, so reading its values during a changing
                ' notification shows the row as it stands at that moment.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Lets a handler tell apart the kinds of change that share this one argument type.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The handler signature for the four Reactions row events, with sender first and the typed
    ''' argument second.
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
        ''' The Reactions row reported by the event. Since the field is private and has no setter,
        ''' only the constructor assigns it.
        ''' </summary>
        Private eventRow As ReactionsRow
        
        ''' <summary>
        ''' The DataRowAction for this notification, kept alongside the row so one handler type can
        ''' serve every Reactions event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action unchanged. Callers decide which action to pass, and the
        ''' argument object simply carries it to handlers.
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
                ' Returns the same ReactionsRow reference given to the constructor, which may be
                ' Nothing if that is what was passed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored action. Handlers on the Reactions events use it to decide how
                ' to react to the row they receive.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
