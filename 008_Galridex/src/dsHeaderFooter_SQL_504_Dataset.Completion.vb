Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsHeaderFooter_SQL_504_Dataset
    Inherits Global.System.Data.DataSet
    
    Private tableHeaderFooter As HeaderFooterDataTable
    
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
    Public ReadOnly Property HeaderFooter() As HeaderFooterDataTable
        Get
            Return Me.tableHeaderFooter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsHeaderFooter_SQL_504_Dataset = CType(MyBase.Clone,dsHeaderFooter_SQL_504_Dataset)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableHeaderFooter = CType(MyBase.Tables("HeaderFooter"),HeaderFooterDataTable)
        If (Not (Me.tableHeaderFooter) Is Nothing) Then
            Me.tableHeaderFooter.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Gives the dataset its name, an empty XML prefix and an XML namespace, which are the
        ' identity used when the dataset is written to or read from XML.
        Me.DataSetName = "dsHeaderFooter_SQL_504_Dataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsHeaderFooter_SQL_504_Dataset.xsd"
        ' With constraints enforced, the unique primary-key constraint built in the table's
        ' InitClass is checked as rows are added or edited. A duplicate or null PrimaryKey then
        ' raises an exception straight away instead of being allowed until later.
        Me.EnforceConstraints = true
        ' IncludeSchema makes serialization carry the full schema along with the data, so the
        ' receiving side can rebuild the tables and columns.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Creates the single typed table and registers that same instance in Tables. The cached
        ' field and the collection must hold one shared object, or the HeaderFooter property would
        ' hand out a table that is not part of the dataset.
        Me.tableHeaderFooter = New HeaderFooterDataTable()
        MyBase.Tables.Add(Me.tableHeaderFooter)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class HeaderFooterDataTable
        Inherits Global.System.Data.TypedTableBase(Of HeaderFooterRow)
        
        ''' <summary>
        ''' Each column field caches its DataColumn so the row properties can index by column object
        ''' instead of looking the column up by name on every access. InitVars refreshes these
        ''' fields after cloning.
        ''' </summary>
        Private columnPrimaryKey As Global.System.Data.DataColumn
        
        Private columnHeaderFooterDescription As Global.System.Data.DataColumn
        
        Private columnHeaderText As Global.System.Data.DataColumn
        
        Private columnHeaderTextRTF As Global.System.Data.DataColumn
        
        Private columnFooterText As Global.System.Data.DataColumn
        
        Private columnFooterTextRTF As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass. The dataset's InitVars finds the table again
            ' by this exact name, "HeaderFooter", so renaming it here alone would leave the
            ' dataset's field Nothing after a clone.
            Me.TableName = "HeaderFooter"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderFooterDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderFooterDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HeaderTextRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeaderTextRTF
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Count is simply Rows.Count, so it includes every row in the collection
                ' regardless of its row state.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As HeaderFooterRow
            Get
                ' Index into the base Rows collection and cast to the typed row. An index below
                ' zero or at or beyond Count throws from Rows, not from this code.
                Return CType(Me.Rows(index),HeaderFooterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddHeaderFooterRow(ByVal row As HeaderFooterRow)
            ' The row must have been made by NewHeaderFooterRow on this table. Because the dataset
            ' enforces constraints, adding a row whose PrimaryKey is DBNull or equals an existing
            ' row's key raises an exception, and the row is not added.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base DataTable.Clone builds its copy through CreateInstance, which is why the
            ' cast to HeaderFooterDataTable holds. The clone then runs InitVars so its column
            ' fields point at its own columns rather than being left unset.
            Dim cln As HeaderFooterDataTable = CType(MyBase.Clone,HeaderFooterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class here keeps clones and copies made by the base DataTable
            ' machinery strongly typed.
            Return New HeaderFooterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Rebinds every column field by name from the columns already in the collection. A
            ' name missing from the collection leaves that field Nothing, and any row property
            ' that reads it would then fail.
            Me.columnPrimaryKey = MyBase.Columns("PrimaryKey")
            Me.columnHeaderFooterDescription = MyBase.Columns("HeaderFooterDescription")
            Me.columnHeaderText = MyBase.Columns("HeaderText")
            Me.columnHeaderTextRTF = MyBase.Columns("HeaderTextRTF")
            Me.columnFooterText = MyBase.Columns("FooterText")
            Me.columnFooterTextRTF = MyBase.Columns("FooterTextRTF")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Builds the six columns in this fixed order with Element mapping, so each one is
            ' written as a child element when the table is serialized to XML. PrimaryKey is
            ' Integer; the other five are String.
            Me.columnPrimaryKey = New Global.System.Data.DataColumn("PrimaryKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryKey)
            Me.columnHeaderFooterDescription = New Global.System.Data.DataColumn("HeaderFooterDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderFooterDescription)
            Me.columnHeaderText = New Global.System.Data.DataColumn("HeaderText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderText)
            Me.columnHeaderTextRTF = New Global.System.Data.DataColumn("HeaderTextRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeaderTextRTF)
            Me.columnFooterText = New Global.System.Data.DataColumn("FooterText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFooterText)
            Me.columnFooterTextRTF = New Global.System.Data.DataColumn("FooterTextRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFooterTextRTF)
            ' The True argument makes this unique constraint the table's primary key, with
            ' PrimaryKey as its only column. The two lines after it, which forbid nulls and
            ' require uniqueness, agree with that constraint.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPrimaryKey}, true))
            Me.columnPrimaryKey.AllowDBNull = false
            Me.columnPrimaryKey.Unique = true
            ' The description column allows at most 50 characters. Assigning a longer string to
            ' HeaderFooterDescription throws when it is set.
            Me.columnHeaderFooterDescription.MaxLength = 50
            ' 2147483647 is Integer.MaxValue, which puts no practical length limit on the four
            ' text columns, unlike the 50-character description.
            Me.columnHeaderText.MaxLength = 2147483647
            Me.columnHeaderTextRTF.MaxLength = 2147483647
            Me.columnFooterText.MaxLength = 2147483647
            Me.columnFooterTextRTF.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewHeaderFooterRow() As HeaderFooterRow
            ' NewRow goes through NewRowFromBuilder, so the cast always yields a HeaderFooterRow.
            ' The row stays detached, and no constraint is checked, until it is passed to
            ' AddHeaderFooterRow.
            Return CType(Me.NewRow,HeaderFooterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base class calls this whenever it needs a row object, which is how every row in
            ' this table becomes a HeaderFooterRow.
            Return New HeaderFooterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the base TypedTableBase so row arrays and enumeration
            ' use HeaderFooterRow.
            Return GetType(HeaderFooterRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class HeaderFooterRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The row keeps a typed reference to its owning table so the properties can reach the
        ''' cached column objects without casting on every access.
        ''' </summary>
        Private tableHeaderFooter As HeaderFooterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by the base constructor from the builder, so the cast here
            ' binds the row to the HeaderFooterDataTable that created it.
            Me.tableHeaderFooter = CType(Me.Table,HeaderFooterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryKey() As Integer
            Get
                ' Unlike the string properties, this getter has no Try block. Reading it on a new
                ' row before a key is assigned, while the value is still DBNull, surfaces the raw
                ' InvalidCastException rather than a StrongTypingException.
                Return CType(Me(Me.tableHeaderFooter.PrimaryKeyColumn),Integer)
            End Get
            Set
                ' The value goes through the table's constraints. Once the row is attached, giving
                ' it another row's key throws because the dataset enforces the unique primary key.
                Me(Me.tableHeaderFooter.PrimaryKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HeaderFooterDescription() As String
            Get
                Try 
                    ' Casting DBNull to String throws InvalidCastException. The Catch rewraps it
                    ' as a StrongTypingException that names the column and table, so callers can
                    ' tell a missing value from a true type error.
                    Return CType(Me(Me.tableHeaderFooter.HeaderFooterDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeaderFooterDescription' in table 'HeaderFooter' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes straight to the column, and the 50-character MaxLength is enforced at
                ' this point. A 51-character description throws instead of being truncated.
                Me(Me.tableHeaderFooter.HeaderFooterDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HeaderText() As String
            Get
                Try 
                    ' Same DBNull guard as the description. Reading a header text that was never
                    ' set raises a StrongTypingException naming HeaderText.
                    Return CType(Me(Me.tableHeaderFooter.HeaderTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeaderText' in table 'HeaderFooter' is DBNull.", e)
                End Try
            End Get
            Set
                ' No length check applies beyond Integer.MaxValue, so any string is accepted.
                Me(Me.tableHeaderFooter.HeaderTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HeaderTextRTF() As String
            Get
                Try 
                    ' The plain and RTF header texts are independent columns. Setting one does not
                    ' fill the other, so each getter can fail on DBNull on its own.
                    Return CType(Me(Me.tableHeaderFooter.HeaderTextRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeaderTextRTF' in table 'HeaderFooter' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stored as an ordinary string column. Nothing here checks or converts its
                ' contents.
                Me(Me.tableHeaderFooter.HeaderTextRTFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FooterText() As String
            Get
                Try 
                    ' Same DBNull-to-StrongTypingException pattern, here naming FooterText.
                    Return CType(Me(Me.tableHeaderFooter.FooterTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FooterText' in table 'HeaderFooter' is DBNull.", e)
                End Try
            End Get
            Set
                ' Like the header columns, FooterText has no length limit and is written straight
                ' to the row.
                Me(Me.tableHeaderFooter.FooterTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FooterTextRTF() As String
            Get
                Try 
                    ' FooterTextRTF is read and guarded independently of FooterText. A row can
                    ' hold one while the other is still DBNull.
                    Return CType(Me(Me.tableHeaderFooter.FooterTextRTFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FooterTextRTF' in table 'HeaderFooter' is DBNull.", e)
                End Try
            End Get
            Set
                ' Plain assignment to the column, with no check on the contents of the string.
                Me(Me.tableHeaderFooter.FooterTextRTFColumn) = value
            End Set
        End Property
    End Class
    
End Class
