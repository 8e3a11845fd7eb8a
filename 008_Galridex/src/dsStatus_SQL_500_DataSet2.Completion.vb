Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsStatus_SQL_500_DataSet2
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed reference to the Status table; InitClass sets it for a new DataSet and InitVars
    ''' re-reads it from Tables after Clone.
    ''' </summary>
    Private tableStatus As StatusDataTable
    
    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass so the schema is built during the DataSet's
    ''' initialization phase.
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
    Public ReadOnly Property Status() As StatusDataTable
        Get
            Return Me.tableStatus
        End Get
    End Property
    
    ''' <summary>
    ''' MyBase.Clone copies the schema but no rows; InitVars then rebinds the copy's typed fields to
    ''' its own Status table, and SchemaSerializationMode is carried over explicitly.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsStatus_SQL_500_DataSet2 = CType(MyBase.Clone,dsStatus_SQL_500_DataSet2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Looks the table up by name: if no "Status" table exists, the field becomes Nothing and
    ''' column rebinding is skipped; a table of another type under that name makes the CType throw
    ''' an InvalidCastException.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableStatus = CType(MyBase.Tables("Status"),StatusDataTable)
        If (Not (Me.tableStatus) Is Nothing) Then
            Me.tableStatus.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' EnforceConstraints is True, so the unique key on Event is checked as rows are added or
    ''' changed; IncludeSchema writes the schema along with the data when the DataSet is serialized.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsStatus_SQL_500_DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsStatus_SQL_500_DataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableStatus = New StatusDataTable()
        MyBase.Tables.Add(Me.tableStatus)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class StatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of StatusRow)
        
        ''' <summary>
        ''' Each column field is a cached reference into Columns, set by InitClass when the table is
        ''' built and re-read by name in InitVars after a clone.
        ''' </summary>
        Private columnEvent As Global.System.Data.DataColumn
        
        Private columnEvent_Date As Global.System.Data.DataColumn
        
        Private columnHeaderText As Global.System.Data.DataColumn
        
        Private columnHeaderTextRTF As Global.System.Data.DataColumn
        
        Private columnStart_Update As Global.System.Data.DataColumn
        
        Private columnUpdate_Record_No As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Status"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The base clone builds its copy through CreateInstance, so cln is a StatusDataTable whose
        ''' column fields still need InitVars to point at its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As StatusDataTable = CType(MyBase.Clone,StatusDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning the typed table here keeps clones and copies of this table typed instead of
        ''' plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New StatusDataTable()
        End Function
        
        ''' <summary>
        ''' A name not found in Columns leaves that field as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEvent = MyBase.Columns("Event")
            Me.columnEvent_Date = MyBase.Columns("Event Date")
            Me.columnHeaderText = MyBase.Columns("HeaderText")
            Me.columnHeaderTextRTF = MyBase.Columns("HeaderTextRTF")
            Me.columnStart_Update = MyBase.Columns("Start Update")
            Me.columnUpdate_Record_No = MyBase.Columns("Update Record No")
            Me.columnVersion = MyBase.Columns("Version")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Seven columns are built: Event Date is a Date, Update Record No an Integer, and the
            ' other five are strings.
            Me.columnEvent = New Global.System.Data.DataColumn("Event", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvent)
            Me.columnEvent_Date = New Global.System.Data.DataColumn("Event Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvent_Date)
            Me.columnHeaderText = New Global.System.Data.DataColumn("HeaderText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderText)
            Me.columnHeaderTextRTF = New Global.System.Data.DataColumn("HeaderTextRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderTextRTF)
            Me.columnStart_Update = New Global.System.Data.DataColumn("Start Update", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStart_Update)
            Me.columnUpdate_Record_No = New Global.System.Data.DataColumn("Update Record No", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdate_Record_No)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            ' The final True makes this constraint the table's primary key on Event, so two rows
            ' with Event "A" raise a ConstraintException while constraints are enforced.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnEvent}, true))
            ' Event may not be null and is capped at 30 characters; assigning a longer string
            ' raises an ArgumentException.
            Me.columnEvent.AllowDBNull = false
            Me.columnEvent.Unique = true
            Me.columnEvent.MaxLength = 30
            ' 2147483647 is Integer.MaxValue, so the two HeaderText columns have no practical
            ' length limit, while Start Update is capped at 30 characters and Version at 15.
            Me.columnHeaderText.MaxLength = 2147483647
            Me.columnHeaderTextRTF.MaxLength = 2147483647
            Me.columnStart_Update.MaxLength = 30
            Me.columnVersion.MaxLength = 15
        End Sub
        
        ''' <summary>
        ''' The base table supplies the row builder when NewRow runs; returning StatusRow makes
        ''' every row of this table the typed row class, and GetRowType below reports the same type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StatusRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(StatusRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class StatusRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once in the constructor.
        ''' </summary>
        Private tableStatus As StatusDataTable
        
        ''' <summary>
        ''' Called from NewRowFromBuilder with the table's own builder, so Me.Table is a
        ''' StatusDataTable and the cast succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStatus = CType(Me.Table,StatusDataTable)
        End Sub
    End Class
    
End Class
