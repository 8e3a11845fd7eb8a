Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsExportDB_SQL_500_DataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle to the table registered under the name "HeaderFooter". InitClass fills it with
    ''' a new table when the data set is built, and InitVars points it again at whatever table the
    ''' Tables collection holds under that name. It is Nothing if no such table is found.
    ''' </summary>
    Private tableHeaderFooter As HeaderFooterDataTable
    
    ''' <summary>
    ''' Typed handle to the table registered as "Materials List", with a space, not an underscore.
    ''' InitClass and InitVars both write it, so any code that renames the table must keep the name
    ''' used in InitVars in step.
    ''' </summary>
    Private tableMaterials_List As Materials_ListDataTable
    
    ''' <summary>
    ''' Typed handle to the "Products" table, set by InitClass and InitVars in the same way as the
    ''' other table fields.
    ''' </summary>
    Private tableProducts As ProductsDataTable
    
    ''' <summary>
    ''' Typed handle to the "Reactants" table. The ReactantsRow constructor reads the same table
    ''' back through its row's Table property.
    ''' </summary>
    Private tableReactants As ReactantsDataTable
    
    ''' <summary>
    ''' Typed handle to the "Reactions" table, whose column handles are resolved by
    ''' ReactionsDataTable.InitVars.
    ''' </summary>
    Private tableReactions As ReactionsDataTable
    
    ''' <summary>
    ''' Typed handle to the "Status" table, also the table that StatusRow caches when a row is
    ''' built.
    ''' </summary>
    Private tableStatus As StatusDataTable
    
    ''' <summary>
    ''' Builds an empty data set with its six typed tables already created and registered, so each
    ''' table property returns a usable table right after construction.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the schema setup, so the data set treats the table
        ' additions in InitClass as one initialisation step instead of a series of separate
        ' changes.
        Me.BeginInit
        ' InitClass must run between the two calls. Skipping it would leave every table field
        ' Nothing and the Tables collection empty.
        Me.InitClass
        ' Ends the initialisation begun above. After this the data set behaves as a normal, fully
        ' built DataSet.
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Returns the cached field rather than looking the table up by name. The result is only as
    ''' current as the last InitClass or InitVars call, and it is Nothing if InitVars found no table
    ''' named "HeaderFooter".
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
    ''' Returns the table stored under the name "Materials List". The property name swaps the space
    ''' for an underscore, but the lookup in InitVars uses the spaced name.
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
    ''' Typed access to the Products table. Like the other table properties, it hands back the same
    ''' object each time and never creates one.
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
    ''' Typed access to the Reactants table, read from the field that InitClass or InitVars last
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
    ''' Typed access to the Reactions table. Its column handles are only valid after
    ''' ReactionsDataTable.InitVars or its own InitClass has run.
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
    ''' Typed access to the Status table, read from the cached field.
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
    ''' Produces a copy of the data set through the base DataSet.Clone, then repairs the typed
    ''' fields so they refer to the copy's own tables and not to this instance's.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast works because the base Clone returns an instance of this same derived type. The
        ' result still needs its typed fields refreshed before use.
        Dim cln As dsExportDB_SQL_500_DataSet = CType(MyBase.Clone,dsExportDB_SQL_500_DataSet)
        ' Without this call the copy's table fields could refer to tables that are not in the
        ' copy's own Tables collection. InitVars looks each table up by name in the copy and
        ' rebinds its column handles too.
        cln.InitVars
        ' Carries the schema serialization mode over, so the copy serializes its schema the same
        ' way this instance does.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Rebinds every typed table field by looking the table up by name in the Tables collection,
    ''' then lets each table found rebind its own column fields. Clone relies on it to keep a copy
    ''' consistent with its own tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        ' CType throws InvalidCastException if a table with this name exists but is not a
        ' HeaderFooterDataTable. A missing name gives Nothing, which the next check handles.
        Me.tableHeaderFooter = CType(MyBase.Tables("HeaderFooter"),HeaderFooterDataTable)
        ' Only a table that was found gets its column handles refreshed, so a data set lacking any
        ' of the six tables still passes through InitVars without error.
        If (Not (Me.tableHeaderFooter) Is Nothing) Then
            Me.tableHeaderFooter.InitVars
        End If
        ' The lookup key keeps its space ("Materials List"), matching the table's real name and
        ' not the underscored field or property name.
        Me.tableMaterials_List = CType(MyBase.Tables("Materials List"),Materials_ListDataTable)
        If (Not (Me.tableMaterials_List) Is Nothing) Then
            Me.tableMaterials_List.InitVars
        End If
        ' Each later block repeats the same pattern: look up by name, cast to the typed table, and
        ' refresh its columns only when the table is present.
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
        ' Status is the last table handled here. Its position does not matter for correctness,
        ' because each lookup is by name and the blocks do not depend on one another.
        Me.tableStatus = CType(MyBase.Tables("Status"),StatusDataTable)
        If (Not (Me.tableStatus) Is Nothing) Then
            Me.tableStatus.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the data set's identity and XML serialization settings, then creates the six typed
    ''' tables and adds them to the base Tables collection. The constructor calls it once, between
    ''' BeginInit and EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' The data set name serves as the root element name when the data set is written to or
        ' read from XML.
        Me.DataSetName = "dsExportDB_SQL_500_DataSet"
        Me.Prefix = ""
        ' The XML namespace is written with the schema and data when serializing, and must match
        ' when reading XML back into this data set.
        Me.Namespace = "http://tempuri.org/dsExportDB_SQL_500_DataSet.xsd"
        ' With EnforceConstraints on, any keys and relations defined on the tables are checked as
        ' rows change. Data that breaks them raises an exception instead of being accepted
        ' silently.
        Me.EnforceConstraints = true
        ' IncludeSchema makes serialization carry the full schema along with the data, so a
        ' receiver can rebuild the tables even without this typed class.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table is created through its own typed constructor, which sets its TableName and
        ' columns before the table is added.
        Me.tableHeaderFooter = New HeaderFooterDataTable()
        ' Adding the table to the collection ties it to this data set. The order of the Add calls
        ' fixes each table's index in Tables, for example HeaderFooter at 0 and Status at 5.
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
    End Sub
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed table that owns this row, cached once in the constructor so later typed member
        ''' access can reach column handles without casting Table again.
        ''' </summary>
        Private tableProducts As ProductsDataTable
        
        ''' <summary>
        ''' Rows are only built through a DataRowBuilder supplied by the owning table, which is why
        ''' this constructor is Friend. Outside code creates rows through the table, not with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by the base constructor, so the cast works here. It throws
            ' if the owning table is not a ProductsDataTable.
            Me.tableProducts = CType(Me.Table,ProductsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class StatusRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning Status table, cached when the row is built.
        ''' </summary>
        Private tableStatus As StatusDataTable
        
        ''' <summary>
        ''' Called with a DataRowBuilder from the owning table, like the other row constructors in
        ''' this data set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owner as its typed class. The cast fails if a StatusRow is built for any
            ' other kind of table.
            Me.tableStatus = CType(Me.Table,StatusDataTable)
        End Sub
    End Class
    
    Partial Public Class ReactionsDataTable
        
        ''' <summary>
        ''' Column handles for the Reactions table. Each field is filled by InitVars through a name
        ''' lookup and exposed unchanged by a matching read-only Column property.
        ''' </summary>
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The underlying column name is "Reaction Name", with a space. InitVars depends on that
        ''' exact spelling.
        ''' </summary>
        Private columnReaction_Name As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnInput_Grams As Global.System.Data.DataColumn
        
        Private columnNo_of_Reactants As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backed by the column named "InputGrams Index". The field's underscore stands in for the
        ''' space in that name.
        ''' </summary>
        Private columnInputGrams_Index As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backed by the column "Input mLs not Grms". The field name follows that column name word
        ''' for word.
        ''' </summary>
        Private columnInput_mLs_not_Grms As Global.System.Data.DataColumn
        
        Private columnNo_of_Products As Global.System.Data.DataColumn
        
        Private columnReactant_SigFig As Global.System.Data.DataColumn
        
        Private columnSolvent_SigFig As Global.System.Data.DataColumn
        
        Private columnDensity_SigFig As Global.System.Data.DataColumn
        
        Private columnWeight_Label As Global.System.Data.DataColumn
        
        Private columnVolume_Label As Global.System.Data.DataColumn
        
        Private columnMoles_Label As Global.System.Data.DataColumn
        
        Private columnReaction_No As Global.System.Data.DataColumn
        
        Private columnFind_No As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Two separate columns, "Experimental" and "ExperimentalRTF", are kept side by side. Each
        ''' gets its own handle and property.
        ''' </summary>
        Private columnExperimental As Global.System.Data.DataColumn
        
        Private columnExperimentalRTF As Global.System.Data.DataColumn
        
        Private columnNotebook_Number As Global.System.Data.DataColumn
        
        Private columnPage_Number As Global.System.Data.DataColumn
        
        Private columnSubject As Global.System.Data.DataColumn
        
        Private columnProject_Number As Global.System.Data.DataColumn
        
        Private columnFormat_String2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' "Graphic" and "Graphic_Picture" are distinct columns. The second name really contains an
        ''' underscore, unlike most other column names here.
        ''' </summary>
        Private columnGraphic As Global.System.Data.DataColumn
        
        Private columnGraphic_Picture As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The PrintPageBreakAfter… columns are looked up under names that already have no spaces,
        ''' so field and column names line up directly.
        ''' </summary>
        Private columnPrintPageBreakAfterReactants As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterProducts As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterGraphic As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterGraphic_Picture As Global.System.Data.DataColumn
        
        Private columnPrintPageBreakAfterExperimental As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Handle for the "HeightForExpGraphic" column, set in InitVars along with the others.
        ''' </summary>
        Private columnHeightForExpGraphic As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Event raised while a Reactions row is being changed. Handlers get a
        ''' ReactionsRowChangeEvent that carries the typed row and the DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanging As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Counterpart of ReactionsRowChanging, used after a row change.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowChanged As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Event for a Reactions row that is being deleted, with the same typed argument class as
        ''' the change events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleting As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Event for a Reactions row that has been deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ReactionsRowDeleted As ReactionsRowChangeEventHandler
        
        ''' <summary>
        ''' Builds a standalone Reactions table: name first, then schema setup inside BeginInit and
        ''' EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass so the table already carries it when added to the
            ' data set. The data set's InitVars finds the table again by this exact name.
            Me.TableName = "Reactions"
            ' BeginInit and EndInit bracket InitClass so column creation is treated as one
            ' initialisation step.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Points every column field at the column of the same name in this table's Columns
        ''' collection. The data set's InitVars calls it after finding the table, for example on a
        ''' cloned data set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looking up a column by a name the collection lacks returns Nothing and does not
            ' throw, so a missing column shows up later as a Nothing handle, not here.
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            ' Lookups use the spaced column names, for example "Reaction Name" and "No of
            ' Reactants". These strings must match the real column names exactly or the handle
            ' stays Nothing.
            Me.columnReaction_Name = MyBase.Columns("Reaction Name")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnInput_Grams = MyBase.Columns("Input Grams")
            Me.columnNo_of_Reactants = MyBase.Columns("No of Reactants")
            Me.columnInputGrams_Index = MyBase.Columns("InputGrams Index")
            ' Lookup key is "Input mLs not Grms". Unlike the case-insensitive fallback a column
            ' collection may apply, an exact spelling avoids any ambiguity.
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
            ' This key really contains an underscore ("Graphic_Picture"), so it is not a
            ' space-to-underscore version of another name.
            Me.columnGraphic_Picture = MyBase.Columns("Graphic_Picture")
            Me.columnPrintPageBreakAfterReactants = MyBase.Columns("PrintPageBreakAfterReactants")
            Me.columnPrintPageBreakAfterProducts = MyBase.Columns("PrintPageBreakAfterProducts")
            Me.columnPrintPageBreakAfterGraphic = MyBase.Columns("PrintPageBreakAfterGraphic")
            Me.columnPrintPageBreakAfterGraphic_Picture = MyBase.Columns("PrintPageBreakAfterGraphic_Picture")
            Me.columnPrintPageBreakAfterExperimental = MyBase.Columns("PrintPageBreakAfterExperimental")
            ' Final lookup. After this, each of the table's column fields refers to this table's
            ' own DataColumn, or is Nothing if that name is absent.
            Me.columnHeightForExpGraphic = MyBase.Columns("HeightForExpGraphic")
        End Sub
        
        ''' <summary>
        ''' Returns the cached handle for the "PrimaryKey" column. Like all Column properties here,
        ''' it reflects the last InitVars or InitClass run and does no lookup itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        ''' <summary>
        ''' Handle for "Reaction Name", useful for building filters, sorts or expressions without
        ''' typing the spaced name as a string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReaction_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property
        
        ''' <summary>
        ''' Handle for the "Input Grams" column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Input_GramsColumn() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' Handle for the "Reaction No" column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Reaction_NoColumn() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' Handle for the "ExperimentalRTF" column, separate from the plain Experimental column
        ''' handle above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExperimentalRTFColumn() As Global.System.Data.DataColumn
            Get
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
        
        ''' <summary>
        ''' Handle for the "Graphic_Picture" column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Graphic_PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphic_Picture
            End Get
        End Property
        
        ''' <summary>
        ''' Handle for the "PrintPageBreakAfterReactants" column. The other PrintPageBreakAfter…
        ''' properties below work the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrintPageBreakAfterReactantsColumn() As Global.System.Data.DataColumn
            Get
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
                ' Returns the cached handle for "PrintPageBreakAfterGraphic_Picture".
                Return Me.columnPrintPageBreakAfterGraphic_Picture
            End Get
        End Property
        
    End Class
    
    Partial Public Class HeaderFooterDataTable
        
        ''' <summary>
        ''' Column handles for the HeaderFooter table. Each returns a field of this partial class
        ''' that is set during that table's own initialisation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        ''' <summary>
        ''' Handle for the HeaderFooterDescription column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderFooterDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderFooterDescription
            End Get
        End Property
        
        ''' <summary>
        ''' Header text comes as a plain column and a separate RTF column. This property exposes the
        ''' plain one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderText
            End Get
        End Property
        
        ''' <summary>
        ''' Handle for the RTF form of the header text, kept separately from the plain HeaderText
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderTextRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderTextRTF
            End Get
        End Property
        
        ''' <summary>
        ''' Plain footer text column. Its RTF counterpart follows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FooterTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFooterText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FooterTextRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFooterTextRTF
            End Get
        End Property
        
        ''' <summary>
        ''' Event raised while a HeaderFooter row is changing. Handlers receive the typed row and
        ''' the DataRowAction through HeaderFooterRowChangeEvent.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event HeaderFooterRowChanging As HeaderFooterRowChangeEventHandler
        
        ''' <summary>
        ''' Builds the HeaderFooter table the same way as the Reactions table: name first, then
        ''' InitClass between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' This name is what the data set's InitVars looks up, so it must stay "HeaderFooter".
            Me.TableName = "HeaderFooter"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
    Partial Public Class ReactantsRow
        
        ''' <summary>
        ''' Called with the owning table's DataRowBuilder when a Reactants row is created. It is
        ''' Friend so rows are only made through the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owner as a ReactantsDataTable. The cast throws if the row belongs to a
            ' different table type.
            Me.tableReactants = CType(Me.Table,ReactantsDataTable)
        End Sub
    End Class
    
    ''' <summary>
    ''' Signature for the HeaderFooter row events. The sender is the raising object, and the
    ''' argument carries the typed row and action.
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
        ''' The row the event concerns, fixed at construction and exposed read-only through Row.
        ''' </summary>
        Private eventRow As HeaderFooterRow
        
        ''' <summary>
        ''' The DataRowAction that describes the change, for example Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action as given. There are no setters, so the argument cannot be
        ''' altered by handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As HeaderFooterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the typed HeaderFooter row stored at construction, so handlers need no cast from
        ''' DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As HeaderFooterRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action recorded at construction. Handlers can branch on it to tell an add
        ''' from a change or delete.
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
    ''' Handler signature for Materials List row events, paired with Materials_ListRowChangeEvent.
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
        ''' Typed row carried by the event, set once in the constructor.
        ''' </summary>
        Private eventRow As Materials_ListRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures row and action. Like the other event argument classes here, it is read-only
        ''' after construction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As Materials_ListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Typed access to the Materials List row the event is about.
        ''' </summary>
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
    ''' Handler signature for Products row events.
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
        ''' The Products row the event refers to.
        ''' </summary>
        Private eventRow As ProductsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the Products row and the DataRowAction for read-only access by handlers.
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
    ''' Handler signature for Reactants row events.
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
        ''' The Reactants row the event refers to, fixed at construction.
        ''' </summary>
        Private eventRow As ReactantsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the row and action. Nothing in the class changes them later.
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
    ''' Handler signature used by the ReactionsRowChanging, Changed, Deleting and Deleted events
    ''' declared on ReactionsDataTable.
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
        ''' The Reactions row passed to handlers of those four events.
        ''' </summary>
        Private eventRow As ReactionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores row and action, so one argument class serves change and delete events alike, told
        ''' apart by Action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ReactionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Typed row for Reactions event handlers, with no cast from DataRow needed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As ReactionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' The recorded DataRowAction. A Deleting handler, for example, would see Delete here.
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
    ''' Handler signature for Status row events.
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
        ''' The Status row the event concerns.
        ''' </summary>
        Private eventRow As StatusRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the Status row and its action for read-only use by handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As StatusRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the Status row given to the constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As StatusRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the DataRowAction given to the constructor.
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
