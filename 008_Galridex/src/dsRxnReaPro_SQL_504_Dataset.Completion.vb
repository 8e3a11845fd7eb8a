Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsRxnReaPro_SQL_504_Dataset
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle to the Products table. InitClass creates it, and InitVars rebinds it by name
    ''' after a clone, so it is Nothing if the Tables collection holds no table called "Products".
    ''' </summary>
    Private tableProducts As ProductsDataTable
    
    ''' <summary>
    ''' Typed handle to the Reactants table. It is the child side of the Reactions_Reactants foreign
    ''' key through its Reaction_PrimaryKey column.
    ''' </summary>
    Private tableReactants As ReactantsDataTable
    
    ''' <summary>
    ''' Typed handle to the Reactions table, the parent whose PrimaryKey column both child tables
    ''' point at.
    ''' </summary>
    Private tableReactions As ReactionsDataTable
    
    ''' <summary>
    ''' Cached relation from Reactions to Reactants. ReactionsRow.GetReactantsRows does not use this
    ''' field; it looks the relation up by its name in the table's ChildRelations, so the name
    ''' "Reactions_Reactants" must stay as it is.
    ''' </summary>
    Private relationReactions_Reactants As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Cached relation from Reactions to Products, set the same way as relationReactions_Reactants
    ''' and looked up by name in the same way in GetProductsRows.
    ''' </summary>
    Private relationReactions_Products As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass, so the tables, foreign keys and relations it
        ' adds are set up as one initialisation pass. The typed table fields stay Nothing until
        ' InitClass has run, so nothing may use the table properties before this constructor
        ' finishes.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products() As ProductsDataTable
        Get
            ' Returns the live table instance, so rows added through it belong to this dataset and
            ' come under its foreign key constraints.
            Return Me.tableProducts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactants() As ReactantsDataTable
        Get
            ' Same pattern as Products. The value is the Reactants table held in this dataset's
            ' Tables collection, or Nothing after InitVars if no table of that name exists.
            Return Me.tableReactants
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reactions() As ReactionsDataTable
        Get
            ' Reactions is the parent of both relations. Deleting or re-keying one of its rows
            ' here cascades into matching Reactants and Products rows.
            Return Me.tableReactions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' MyBase.Clone returns an instance of this same class carrying the schema (tables,
        ' constraints, relations) without any rows. The CType relies on that runtime type.
        Dim cln As dsRxnReaPro_SQL_504_Dataset = CType(MyBase.Clone,dsRxnReaPro_SQL_504_Dataset)
        ' Rebinds the clone's typed fields by name from its own Tables and Relations collections.
        ' Without this, the Products, Reactants and Reactions properties of the clone would not be
        ' guaranteed to return the tables the clone actually holds.
        cln.InitVars
        ' The serialisation mode is carried over explicitly, so a clone writes its schema the same
        ' way as the source. That is IncludeSchema unless a caller changed it.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' Tables(name) yields Nothing for an absent name, and CType of Nothing stays Nothing,
        ' hence the check before calling into the table. For example, a clone without a "Products"
        ' table leaves tableProducts as Nothing and skips the column rebinding.
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (Not (Me.tableProducts) Is Nothing) Then
            ' The table's own InitVars re-reads its column fields by column name. Its typed column
            ' properties are only usable after this.
            Me.tableProducts.InitVars
        End If
        ' Same guarded rebind for Reactants. A missing table leaves the field Nothing and is not
        ' an error here.
        Me.tableReactants = CType(MyBase.Tables("Reactants"),ReactantsDataTable)
        If (Not (Me.tableReactants) Is Nothing) Then
            Me.tableReactants.InitVars
        End If
        ' Same guarded rebind for Reactions. Its InitVars maps names with spaces, for example
        ' "Reaction Name" to columnReaction_Name.
        Me.tableReactions = CType(MyBase.Tables("Reactions"),ReactionsDataTable)
        If (Not (Me.tableReactions) Is Nothing) Then
            Me.tableReactions.InitVars
        End If
        ' Relations(name) gives Nothing for an unknown name. Nothing is called on these fields
        ' here, so no check is needed, but later users of the fields must expect Nothing.
        Me.relationReactions_Reactants = Me.Relations("Reactions_Reactants")
        Me.relationReactions_Products = Me.Relations("Reactions_Products")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' The DataSetName becomes the root element name when the dataset is written as XML.
        Me.DataSetName = "dsRxnReaPro_SQL_504_Dataset"
        Me.Prefix = ""
        ' XML namespace applied to the dataset's elements and schema when it is written or read as
        ' XML. Changing it changes the namespace of the XML the dataset produces.
        Me.Namespace = "http://tempuri.org/dsRxnReaPro_SQL_504_Dataset.xsd"
        ' With constraints enforced, the foreign keys below are checked as rows change. A
        ' Reactants or Products row whose non-null Reaction_PrimaryKey has no matching
        ' Reactions.PrimaryKey makes the change throw, while a null Reaction_PrimaryKey is
        ' accepted.
        Me.EnforceConstraints = true
        ' IncludeSchema makes the serialised form carry the full schema, so a reader can rebuild
        ' the tables, constraints and relations from the data alone.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Tables are created and added in the order Products, Reactants, Reactions. This order
        ' fixes their index positions, for example Tables(2) is Reactions, and all three must
        ' exist before the foreign keys can reference their columns.
        Me.tableProducts = New ProductsDataTable()
        MyBase.Tables.Add(Me.tableProducts)
        Me.tableReactants = New ReactantsDataTable()
        MyBase.Tables.Add(Me.tableReactants)
        Me.tableReactions = New ReactionsDataTable()
        MyBase.Tables.Add(Me.tableReactions)
        ' One variable is reused for both constraints. Each constraint is added to its child table
        ' first, and its rules are set on the same object afterwards.
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        ' Parent column Reactions.PrimaryKey, child column Reactants.Reaction_PrimaryKey. The
        ' constraint is named like the relation added later, and it lives in the child table's
        ' Constraints collection.
        fkc = New Global.System.Data.ForeignKeyConstraint("Reactions_Reactants", New Global.System.Data.DataColumn() {Me.tableReactions.PrimaryKeyColumn}, New Global.System.Data.DataColumn() {Me.tableReactants.Reaction_PrimaryKeyColumn})
        Me.tableReactants.Constraints.Add(fkc)
        ' AcceptRejectRule None means AcceptChanges or RejectChanges on a Reactions row is not
        ' passed on to its reactant rows. Each row's pending changes are committed or rolled back
        ' on their own.
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        ' Cascade delete. Deleting the Reactions row whose PrimaryKey is 7 also deletes every
        ' Reactants row whose Reaction_PrimaryKey is 7, instead of throwing for orphaned children.
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        ' Cascade update. Changing a Reactions PrimaryKey from 7 to 9 rewrites Reaction_PrimaryKey
        ' from 7 to 9 in each matching Reactants row, so the link survives a key change.
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        ' Second foreign key, built the same way as the first: Reactions.PrimaryKey is the parent
        ' and Products.Reaction_PrimaryKey is the child.
        fkc = New Global.System.Data.ForeignKeyConstraint("Reactions_Products", New Global.System.Data.DataColumn() {Me.tableReactions.PrimaryKeyColumn}, New Global.System.Data.DataColumn() {Me.tableProducts.Reaction_PrimaryKeyColumn})
        Me.tableProducts.Constraints.Add(fkc)
        ' Same rule choice as for Reactants. Accepting or rejecting a reaction's changes leaves
        ' its product rows' pending changes untouched.
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        ' Deleting a reaction removes its product rows too. For example, a reaction with two
        ' products loses both product rows in the same delete.
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        ' Re-keying a reaction carries its product rows along, the same as its reactant rows.
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        ' The final False stops the relation from creating constraints of its own. The foreign key
        ' added above, with its cascade rules, is what enforces this link; the relation supplies
        ' parent-to-child navigation under the same name.
        Me.relationReactions_Reactants = New Global.System.Data.DataRelation("Reactions_Reactants", New Global.System.Data.DataColumn() {Me.tableReactions.PrimaryKeyColumn}, New Global.System.Data.DataColumn() {Me.tableReactants.Reaction_PrimaryKeyColumn}, false)
        ' The relation is registered under "Reactions_Reactants", the name GetReactantsRows looks
        ' up. If that name changes, the method silently returns an empty array.
        Me.Relations.Add(Me.relationReactions_Reactants)
        ' Same navigation relation for products, again without new constraints because the
        ' Reactions_Products foreign key already exists on the Products table.
        Me.relationReactions_Products = New Global.System.Data.DataRelation("Reactions_Products", New Global.System.Data.DataColumn() {Me.tableReactions.PrimaryKeyColumn}, New Global.System.Data.DataColumn() {Me.tableProducts.Reaction_PrimaryKeyColumn}, false)
        ' Registered under "Reactions_Products", the name GetProductsRows depends on.
        Me.Relations.Add(Me.relationReactions_Products)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ProductsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ProductsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' TableName is set before initialisation and before the table joins a dataset, because
            ' the dataset's InitVars finds the table by the name "Products".
            MyBase.New
            Me.TableName = "Products"
            Me.BeginInit
            ' InitClass runs inside BeginInit/EndInit, like the dataset constructor, so the
            ' columns are set up in one initialisation pass before the table is used.
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                ' Column handles are returned exactly as stored. They stay Nothing until the
                ' table's initialisation, or InitVars after a clone, assigns them.
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                ' Products keeps its own reaction name column next to the one in Reactions.
                ' Nothing in this class keeps the two values in step.
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_NameColumn() As Global.System.Data.DataColumn
            Get
                ' The typed row reads and writes this column by handle, so renaming the column
                ' needs a matching change in the table's InitVars.
                Return Me.columnProd_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_EmpFormulaColumn() As Global.System.Data.DataColumn
            Get
                ' The plain and RTF formula values are separate columns. Setting one does not
                ' update the other anywhere in this class.
                Return Me.columnProd_EmpFormula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_EmpFormulaRTFColumn() As Global.System.Data.DataColumn
            Get
                ' The RTF variant is stored alongside the plain variant and is read and written
                ' independently of it.
                Return Me.columnProd_EmpFormulaRTF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_Mol_WtColumn() As Global.System.Data.DataColumn
            Get
                ' The value is stored as given. Nothing here calculates it from other columns.
                Return Me.columnProd_Mol_Wt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                ' Amount, Equivalents, Prod_mmoles, Yield and Theo_Yield are independent columns.
                ' This class performs no arithmetic between them.
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EquivalentsColumn() As Global.System.Data.DataColumn
            Get
                ' Returned handle for the equivalents column. Its value is not derived from Amount
                ' or mmoles in this class.
                Return Me.columnEquivalents
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Prod_mmolesColumn() As Global.System.Data.DataColumn
            Get
                ' Handle to the mmoles column, stored on the row rather than computed here.
                Return Me.columnProd_mmoles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YieldColumn() As Global.System.Data.DataColumn
            Get
                ' Yield and Theo_Yield are separate stored columns. Any ratio between them is left
                ' to callers.
                Return Me.columnYield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Theo_YieldColumn() As Global.System.Data.DataColumn
            Get
                ' Handle for the theoretical yield column, read alongside YieldColumn by callers
                ' that need both.
                Return Me.columnTheo_Yield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Product_NumberColumn() As Global.System.Data.DataColumn
            Get
                ' Product_Number is stored per row. No uniqueness or sequence is imposed on it by
                ' this class.
                Return Me.columnProduct_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                ' Child column of the Reactions_Products foreign key. With constraints enforced, a
                ' non-null value must equal some Reactions.PrimaryKey, and cascades rewrite or
                ' delete rows through it.
                Return Me.columnReaction_PrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Equals Rows.Count, which still includes rows marked Deleted until AcceptChanges
                ' removes them.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductsRow
            Get
                ' Valid indexes run from 0 to Count - 1, and anything else throws from the Rows
                ' collection. The CType assumes the row at that index is a ProductsRow.
                Return CType(Me.Rows(index),ProductsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers receive a ProductsRowChangeEvent carrying the typed row and the DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowChanging As ProductsRowChangeEventHandler
        
        ''' <summary>
        ''' Same handler type as ProductsRowChanging, declared for notifications after a change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowChanged As ProductsRowChangeEventHandler
        
        ''' <summary>
        ''' Declared for notifications before a row is deleted. Products declares only these three
        ''' row events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductsRowDeleting As ProductsRowChangeEventHandler
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ReactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReactionsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name "Reactions" is what the dataset's InitVars and the foreign keys rely on to
            ' find this table.
            Me.TableName = "Reactions"
            Me.BeginInit
            ' Columns are set up between BeginInit and EndInit, so the column fields are assigned
            ' before any row is created.
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                ' Parent key of both relations. Its values are what Reactants and Products rows
                ' store in Reaction_PrimaryKey, and what FindByPrimaryKey searches.
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                ' Column stored under the name "Reaction Name", with a space. InitVars maps it to
                ' this field.
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                ' Column named "Date". The row exposes it as _Date because Date is a Visual Basic
                ' keyword.
                Return Me.columnDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_GramsColumn() As Global.System.Data.DataColumn
            Get
                ' The row reads this column as String, so no numeric conversion happens when it is
                ' read.
                Return Me.columnInput_Grams
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ReactantsColumn() As Global.System.Data.DataColumn
            Get
                ' No_of_Reactants is a stored number. Nothing here compares it with
                ' GetReactantsRows().Length, so the two can differ.
                Return Me.columnNo_of_Reactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InputGrams_IndexColumn() As Global.System.Data.DataColumn
            Get
                ' Index column kept as Integer. Its meaning is not used anywhere in this class.
                Return Me.columnInputGrams_Index
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_mLs_not_GrmsColumn() As Global.System.Data.DataColumn
            Get
                ' Stored as Integer and read as Integer, with no Boolean conversion applied here.
                Return Me.columnInput_mLs_not_Grms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property No_of_ProductsColumn() As Global.System.Data.DataColumn
            Get
                ' No_of_Products is stored, not counted. It can disagree with the number of linked
                ' Products rows.
                Return Me.columnNo_of_Products
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reactant_SigFigColumn() As Global.System.Data.DataColumn
            Get
                ' Reactant, solvent and density significant-figure settings are three separate
                ' Integer columns.
                Return Me.columnReactant_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Solvent_SigFigColumn() As Global.System.Data.DataColumn
            Get
                ' Solvent setting, read and written independently of the reactant and density
                ' settings.
                Return Me.columnSolvent_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Density_SigFigColumn() As Global.System.Data.DataColumn
            Get
                ' Density setting, kept in its own column like the other two.
                Return Me.columnDensity_SigFig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Weight_LabelColumn() As Global.System.Data.DataColumn
            Get
                ' Weight, volume and moles labels are held as Integer values in the row, not as
                ' text.
                Return Me.columnWeight_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Volume_LabelColumn() As Global.System.Data.DataColumn
            Get
                ' Integer column read through ReactionsRow.Volume_Label.
                Return Me.columnVolume_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Moles_LabelColumn() As Global.System.Data.DataColumn
            Get
                ' Integer column read through ReactionsRow.Moles_Label.
                Return Me.columnMoles_Label
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Reaction_No is typed Long on the row and is separate from the Integer
                ' PrimaryKey. The foreign keys use PrimaryKey, not this column.
                Return Me.columnReaction_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Find_No is an Integer column independent of the four Find List columns below.
                Return Me.columnFind_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalColumn() As Global.System.Data.DataColumn
            Get
                ' Experimental text and its RTF form live in two columns that are not synchronised
                ' here.
                Return Me.columnExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalRTFColumn() As Global.System.Data.DataColumn
            Get
                ' RTF version of the experimental text, read as String.
                Return Me.columnExperimentalRTF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Notebook_NumberColumn() As Global.System.Data.DataColumn
            Get
                ' Notebook_Number is read as String, while Page_Number is read as Long.
                Return Me.columnNotebook_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Page_NumberColumn() As Global.System.Data.DataColumn
            Get
                ' Page number column, typed Long on the row.
                Return Me.columnPage_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                ' Subject column, read as String.
                Return Me.columnSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Project_NumberColumn() As Global.System.Data.DataColumn
            Get
                ' Project_Number is read as String even though its name mentions a number.
                Return Me.columnProject_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Format_String2Column() As Global.System.Data.DataColumn
            Get
                ' Column named "Format String2", read as String.
                Return Me.columnFormat_String2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GraphicColumn() As Global.System.Data.DataColumn
            Get
                ' Graphic and Graphic_Picture both hold byte arrays. The row returns them as
                ' Byte() with no decoding here.
                Return Me.columnGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Graphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                ' The stored column name keeps its underscore, "Graphic_Picture", unlike the names
                ' with spaces.
                Return Me.columnGraphic_Picture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterReactantsColumn() As Global.System.Data.DataColumn
            Get
                ' The five page-break columns are Integer values on the row. This class attaches
                ' no printing behaviour to them.
                Return Me.columnPrintPageBreakAfterReactants
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterProductsColumn() As Global.System.Data.DataColumn
            Get
                ' Page-break setting after products, one of the five Integer flags.
                Return Me.columnPrintPageBreakAfterProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphicColumn() As Global.System.Data.DataColumn
            Get
                ' Page-break setting after the graphic.
                Return Me.columnPrintPageBreakAfterGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterGraphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                ' Page-break setting after the graphic picture.
                Return Me.columnPrintPageBreakAfterGraphic_Picture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterExperimentalColumn() As Global.System.Data.DataColumn
            Get
                ' Page-break setting after the experimental text.
                Return Me.columnPrintPageBreakAfterExperimental
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeightForExpGraphicColumn() As Global.System.Data.DataColumn
            Get
                ' Integer height value stored per reaction. No unit or range is enforced here.
                Return Me.columnHeightForExpGraphic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List1_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Find List1 to Find List4 are four parallel Integer columns, each mapped by its
                ' own spaced name in InitVars.
                Return Me.columnFind_List1_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List2_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Second of the four find-list columns.
                Return Me.columnFind_List2_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List3_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Third of the four find-list columns.
                Return Me.columnFind_List3_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Find_List4_NoColumn() As Global.System.Data.DataColumn
            Get
                ' Fourth of the four find-list columns.
                Return Me.columnFind_List4_No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted but not yet
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReactionsRow
            Get
                ' Index must lie from 0 to Count - 1. The cast relies on this table creating
                ' ReactionsRow rows.
                Return CType(Me.Rows(index),ReactionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Reactions declares four row events, Changing, Changed, Deleting and Deleted, all using
        ''' the typed handler.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Handlers get the ReactionsRow involved and the DataRowAction describing the change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Fires-before-delete notification. A delete here also cascades to child rows through the
        ''' foreign keys.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' The only Deleted event declared among these tables.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddReactionsRow(ByVal row As ReactionsRow)
            ' The row should come from this table's NewRow. A row that already belongs to a table
            ' makes Rows.Add throw, and so does a row that breaks one of this table's constraints.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPrimaryKey(ByVal PrimaryKey As Integer) As ReactionsRow
            ' The key is wrapped in a one-element array for Rows.Find. It returns Nothing when no
            ' row has that key, so FindByPrimaryKey(7) on a table without key 7 gives Nothing.
            ' Rows.Find needs the table to have a primary key defined.
            Return CType(Me.Rows.Find(New Object() {PrimaryKey}),ReactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance below and copies the columns.
            ' InitVars then points the column fields at the copy's own columns.
            Dim cln As ReactionsDataTable = CType(MyBase.Clone,ReactionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Overriding CreateInstance makes clones and copies of this table ReactionsDataTable
            ' instances, which the CType in Clone depends on.
            Return New ReactionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each field is looked up by exact column name. An absent name leaves that field
            ' Nothing without an error here, and the matching row property fails later when used.
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            ' Stored names use spaces, and field names swap them for underscores. A rename must
            ' change both the string here and the column definition.
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnInput_Grams = MyBase.Columns("Input Grams")
            Me.columnNo_of_Reactants = MyBase.Columns("No of Reactants")
            ' "InputGrams Index" mixes a joined word with a space. The lookup string must match it
            ' exactly.
            Me.columnInputGrams_Index = MyBase.Columns("InputGrams Index")
            ' "Input mLs not Grms" is matched case-insensitively by the Columns collection only
            ' when no other column differs just by case.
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
            Me.columnExperimental = MyBase.Columns("Experimental")
            Me.columnExperimentalRTF = MyBase.Columns("ExperimentalRTF")
            Me.columnNotebook_Number = MyBase.Columns("Notebook Number")
            Me.columnPage_Number = MyBase.Columns("Page Number")
            Me.columnSubject = MyBase.Columns("Subject")
            Me.columnProject_Number = MyBase.Columns("Project Number")
            Me.columnFormat_String2 = MyBase.Columns("Format String2")
            Me.columnGraphic = MyBase.Columns("Graphic")
            ' This name keeps its underscore because the stored column name has one.
            Me.columnGraphic_Picture = MyBase.Columns("Graphic_Picture")
            Me.columnPrintPageBreakAfterReactants = MyBase.Columns("PrintPageBreakAfterReactants")
            Me.columnPrintPageBreakAfterProducts = MyBase.Columns("PrintPageBreakAfterProducts")
            Me.columnPrintPageBreakAfterGraphic = MyBase.Columns("PrintPageBreakAfterGraphic")
            Me.columnPrintPageBreakAfterGraphic_Picture = MyBase.Columns("PrintPageBreakAfterGraphic_Picture")
            Me.columnPrintPageBreakAfterExperimental = MyBase.Columns("PrintPageBreakAfterExperimental")
            Me.columnHeightForExpGraphic = MyBase.Columns("HeightForExpGraphic")
            ' The four find-list columns are bound in order List1 to List4, each by its own name.
            Me.columnFind_List1_No = MyBase.Columns("Find List1 No")
            Me.columnFind_List2_No = MyBase.Columns("Find List2 No")
            Me.columnFind_List3_No = MyBase.Columns("Find List3 No")
            Me.columnFind_List4_No = MyBase.Columns("Find List4 No")
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReactionsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, kept so each property reaches its column handle
        ''' without casting Me.Table every time.
        ''' </summary>
        Private tableReactions As ReactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Rows are built by the table through a DataRowBuilder, which is why the constructor
            ' is Friend rather than Public.
            MyBase.New(rb)
            ' The cast assumes the owning table is a ReactionsDataTable. A row built by any other
            ' table type would fail here.
            Me.tableReactions = CType(Me.Table,ReactionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryKey() As Integer
            Get
                ' PrimaryKey has no Try block. A DBNull key surfaces as a plain
                ' InvalidCastException rather than a StrongTypingException.
                Return CType(Me(Me.tableReactions.PrimaryKeyColumn),Integer)
            End Get
            Set
                ' Setting a new key cascades to children through the UpdateRule. For example,
                ' changing 7 to 9 rewrites Reaction_PrimaryKey to 9 in the matching Reactants and
                ' Products rows.
                Me(Me.tableReactions.PrimaryKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reaction_Name() As String
            Get
                Try 
                    ' A DBNull value cannot be cast to String. The InvalidCastException is
                    ' rethrown as StrongTypingException with the original as inner exception, so
                    ' callers must be ready for it on empty columns.
                    Return CType(Me(Me.tableReactions.Reaction_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reaction Name' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value goes through the DataRow indexer, which checks it against the column's
                ' data type and raises column change events.
                Me(Me.tableReactions.Reaction_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Date() As Date
            Get
                Try 
                    ' The leading underscore in _Date keeps the property name apart from the Date
                    ' keyword. An empty date column raises StrongTypingException here.
                    Return CType(Me(Me.tableReactions.DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Date stores it in the column named "Date".
                Me(Me.tableReactions.DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Input_Grams() As String
            Get
                Try 
                    ' Read as String, so a value such as "1.25" comes back as text and any numeric
                    ' parsing is left to callers.
                    Return CType(Me(Me.tableReactions.Input_GramsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Input Grams' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Input_GramsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property No_of_Reactants() As Integer
            Get
                Try 
                    ' With Option Strict Off, the CType from Object uses the runtime's conversion.
                    ' A DBNull value raises InvalidCastException, which is what the Catch relies
                    ' on.
                    Return CType(Me(Me.tableReactions.No_of_ReactantsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No of Reactants' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing this stored count does not add or remove Reactants rows.
                Me(Me.tableReactions.No_of_ReactantsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InputGrams_Index() As Integer
            Get
                Try 
                    ' Same guard as the other Integer columns: an empty InputGrams Index column
                    ' throws StrongTypingException on read.
                    Return CType(Me(Me.tableReactions.InputGrams_IndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InputGrams Index' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.InputGrams_IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Input_mLs_not_Grms() As Integer
            Get
                Try 
                    ' Read as Integer. An empty column throws StrongTypingException, not a default
                    ' of 0.
                    Return CType(Me(Me.tableReactions.Input_mLs_not_GrmsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Input mLs not Grms' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Input_mLs_not_GrmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property No_of_Products() As Integer
            Get
                Try 
                    ' Reading an empty No of Products column throws StrongTypingException, even
                    ' when the reaction has linked product rows.
                    Return CType(Me(Me.tableReactions.No_of_ProductsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No of Products' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.No_of_ProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reactant_SigFig() As Integer
            Get
                Try 
                    ' Each significant-figure property reads its own column. An empty one throws
                    ' StrongTypingException rather than falling back to another setting.
                    Return CType(Me(Me.tableReactions.Reactant_SigFigColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reactant SigFig' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Reactant_SigFigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Solvent_SigFig() As Integer
            Get
                Try 
                    ' Same conversion and DBNull handling as Reactant_SigFig.
                    Return CType(Me(Me.tableReactions.Solvent_SigFigColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Solvent SigFig' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Solvent_SigFigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Density_SigFig() As Integer
            Get
                Try 
                    ' Same conversion and DBNull handling as the other significant-figure columns.
                    Return CType(Me(Me.tableReactions.Density_SigFigColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Density SigFig' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Density_SigFigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Weight_Label() As Integer
            Get
                Try 
                    ' The label value is converted to Integer, and a DBNull value throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableReactions.Weight_LabelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight Label' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Weight_LabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Volume_Label() As Integer
            Get
                Try 
                    ' Integer read with the same DBNull-to-StrongTypingException rule.
                    Return CType(Me(Me.tableReactions.Volume_LabelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Volume Label' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Volume_LabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Moles_Label() As Integer
            Get
                Try 
                    ' Integer read with the same DBNull-to-StrongTypingException rule.
                    Return CType(Me(Me.tableReactions.Moles_LabelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Moles Label' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Moles_LabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reaction_No() As Long
            Get
                Try 
                    ' Converted to Long, so values beyond the Integer range are kept. An empty
                    ' column throws StrongTypingException.
                    Return CType(Me(Me.tableReactions.Reaction_NoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reaction No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing Reaction_No does not touch PrimaryKey or any child rows. Only PrimaryKey
                ' drives the cascades.
                Me(Me.tableReactions.Reaction_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Find_No() As Integer
            Get
                Try 
                    ' Integer read of "Find No". DBNull throws StrongTypingException.
                    Return CType(Me(Me.tableReactions.Find_NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Find No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Find_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Experimental() As String
            Get
                Try 
                    ' Experimental text read as String. An empty column throws rather than
                    ' returning an empty string.
                    Return CType(Me(Me.tableReactions.ExperimentalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Experimental' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.ExperimentalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExperimentalRTF() As String
            Get
                Try 
                    ' RTF text is returned as stored, with no conversion to or from the plain
                    ' Experimental column.
                    Return CType(Me(Me.tableReactions.ExperimentalRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExperimentalRTF' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.ExperimentalRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notebook_Number() As String
            Get
                Try 
                    ' Read as String. An empty column throws StrongTypingException.
                    Return CType(Me(Me.tableReactions.Notebook_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notebook Number' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Notebook_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Page_Number() As Long
            Get
                Try 
                    ' Converted to Long. An empty Page Number throws StrongTypingException.
                    Return CType(Me(Me.tableReactions.Page_NumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Page Number' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Page_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Subject() As String
            Get
                Try 
                    ' String read with the same DBNull rule as the other text columns.
                    Return CType(Me(Me.tableReactions.SubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subject' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.SubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Project_Number() As String
            Get
                Try 
                    ' Returned as String, so a value with leading zeros keeps them.
                    Return CType(Me(Me.tableReactions.Project_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Project Number' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Project_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Format_String2() As String
            Get
                Try 
                    ' String read of "Format String2". Empty values throw StrongTypingException.
                    Return CType(Me(Me.tableReactions.Format_String2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Format String2' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Format_String2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Graphic() As Byte()
            Get
                Try 
                    ' The column value is cast to Byte(). A DBNull graphic throws
                    ' StrongTypingException instead of returning Nothing.
                    Return CType(Me(Me.tableReactions.GraphicColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Graphic' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                ' The byte array is stored as given. This class does not check its format.
                Me(Me.tableReactions.GraphicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Graphic_Picture() As Byte()
            Get
                Try 
                    ' Same Byte() cast and DBNull rule as Graphic.
                    Return CType(Me(Me.tableReactions.Graphic_PictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Graphic_Picture' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Graphic_PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintPageBreakAfterReactants() As Integer
            Get
                Try 
                    ' Page-break setting read as Integer. An empty column throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableReactions.PrintPageBreakAfterReactantsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintPageBreakAfterReactants' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.PrintPageBreakAfterReactantsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintPageBreakAfterProducts() As Integer
            Get
                Try 
                    ' Integer read with the shared DBNull rule.
                    Return CType(Me(Me.tableReactions.PrintPageBreakAfterProductsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintPageBreakAfterProducts' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.PrintPageBreakAfterProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintPageBreakAfterGraphic() As Integer
            Get
                Try 
                    ' Integer read with the shared DBNull rule.
                    Return CType(Me(Me.tableReactions.PrintPageBreakAfterGraphicColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintPageBreakAfterGraphic' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.PrintPageBreakAfterGraphicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintPageBreakAfterGraphic_Picture() As Integer
            Get
                Try 
                    ' Integer read with the shared DBNull rule.
                    Return CType(Me(Me.tableReactions.PrintPageBreakAfterGraphic_PictureColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintPageBreakAfterGraphic_Picture' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.PrintPageBreakAfterGraphic_PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintPageBreakAfterExperimental() As Integer
            Get
                Try 
                    ' Integer read with the shared DBNull rule.
                    Return CType(Me(Me.tableReactions.PrintPageBreakAfterExperimentalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintPageBreakAfterExperimental' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.PrintPageBreakAfterExperimentalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HeightForExpGraphic() As Integer
            Get
                Try 
                    ' Height read as Integer. An empty column throws StrongTypingException rather
                    ' than returning 0.
                    Return CType(Me(Me.tableReactions.HeightForExpGraphicColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeightForExpGraphic' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.HeightForExpGraphicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Find_List1_No() As Integer
            Get
                Try 
                    ' Each find-list property reads only its own column. An empty column throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableReactions.Find_List1_NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Find List1 No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Find_List1_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Find_List2_No() As Integer
            Get
                Try 
                    ' Second find-list value, with the same conversion and DBNull handling.
                    Return CType(Me(Me.tableReactions.Find_List2_NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Find List2 No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Find_List2_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Find_List3_No() As Integer
            Get
                Try 
                    ' Third find-list value, with the same conversion and DBNull handling.
                    Return CType(Me(Me.tableReactions.Find_List3_NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Find List3 No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Find_List3_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Find_List4_No() As Integer
            Get
                Try 
                    ' Fourth find-list value, with the same conversion and DBNull handling.
                    Return CType(Me(Me.tableReactions.Find_List4_NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Find List4 No' in table 'Reactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReactions.Find_List4_NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetReactantsRows() As ReactantsRow()
            ' The relation is found by name on the row's table each call. If it is missing, the
            ' method returns an empty array rather than throwing.
            If (Me.Table.ChildRelations("Reactions_Reactants") Is Nothing) Then
                ' ReactantsRow(-1) is a zero-length array, so callers can loop over the result
                ' without a Nothing check.
                Return New ReactantsRow(-1) {}
            Else
                ' GetChildRows follows the relation and returns the Reactants rows whose
                ' Reaction_PrimaryKey equals this row's PrimaryKey. For example, reaction 7 with
                ' three reactant rows keyed 7 yields three rows. The cast relies on the returned
                ' array holding ReactantsRow elements.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Reactions_Reactants")),ReactantsRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetProductsRows() As ProductsRow()
            ' Same lookup by name for products. A missing relation gives an empty result, not an
            ' error.
            If (Me.Table.ChildRelations("Reactions_Products") Is Nothing) Then
                ' A zero-length ProductsRow array, so a reaction without the relation still
                ' reports no products.
                Return New ProductsRow(-1) {}
            Else
                ' Returns the Products rows whose Reaction_PrimaryKey matches this row's
                ' PrimaryKey, cast to the typed row array.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Reactions_Products")),ProductsRow())
            End If
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for the Products row events, taking the sender and a typed event argument.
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
        ''' The row the event concerns, fixed at construction.
        ''' </summary>
        Private eventRow As ProductsRow
        
        ''' <summary>
        ''' What happened to the row, fixed at construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ProductsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Both values are stored once and exposed read-only, so handlers cannot swap the row
            ' or action.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ProductsRow
            Get
                ' Returns the row passed to the constructor.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' A DataRowAction value such as Add, Change or Delete, telling handlers what kind
                ' of change occurred.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for Reactants row events, with the same shape as the Products handler.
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
        ''' Typed Reactants row carried by the event.
        ''' </summary>
        Private eventRow As ReactantsRow
        
        ''' <summary>
        ''' The DataRowAction recorded for the event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactantsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored once at construction. The class offers no way to change them afterwards.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactantsRow
            Get
                ' Returns the ReactantsRow given to the constructor.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the recorded DataRowAction.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type used by all four Reactions row events declared on ReactionsDataTable.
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
        ''' Typed Reactions row carried by the event.
        ''' </summary>
        Private eventRow As ReactionsRow
        
        ''' <summary>
        ''' The DataRowAction recorded for the event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Row and action are captured together, so a handler sees both as they were when the
            ' event argument was built.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactionsRow
            Get
                ' Returns the ReactionsRow given to the constructor. Reading its properties can
                ' still throw StrongTypingException for empty columns.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the recorded DataRowAction, for example Delete for a deleted Reactions
                ' row.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
