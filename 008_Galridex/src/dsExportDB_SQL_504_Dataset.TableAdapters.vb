Option Strict Off
Option Explicit On

Namespace dsExportDB_SQL_504_DatasetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class HeaderFooterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built on first read of Adapter by InitAdapter and then kept for the life of the
        ''' instance. The table mapping and the delete, insert and update commands are therefore set
        ''' up once and reused by each Update call.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Starts as Nothing. The Connection getter fills it with a new connection on first read,
        ''' and the setter replaces it and rebinds the commands that are already built.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Array of select commands built by InitCommandCollection. It holds a single command, at
        ''' index 0, which Fill installs as the adapter's SelectCommand before querying.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Read by Fill to decide whether the target table is emptied before loading. The
        ''' constructor sets it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Turns ClearBeforeFill on and does nothing else. The adapter, connection and commands
        ''' stay unbuilt until a property or method first needs them, so constructing an instance
        ''' touches no database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Lazy accessor: the first read runs InitAdapter, which in turn reads Connection and may
        ''' create a connection. It is Friend, so code elsewhere in the assembly can reach the
        ''' commands through it and alter them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter creates an unconfigured connection on first read. The setter stores the new
        ''' connection and then assigns it to the delete, insert and update commands and to each
        ''' select command, so the commands built here all target the same database after the call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field has to be stored before Adapter is read. Reading Adapter may run
                ' InitAdapter, which reads Connection; with the field already set, the new
                ' commands are built on this value instead of on a freshly created default
                ' connection.
                Me._connection = value
                ' Reading Adapter here builds the adapter if it does not exist yet. With value
                ' Nothing and no adapter yet, InitAdapter finds the field empty and stores a new
                ' connection in it, while the assignments below still give each command Nothing.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection also builds it on first use. The select command gets
                ' the new connection here rather than through Adapter.SelectCommand, because Fill
                ' reuses this same command object as the SelectCommand.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Lazy accessor for the select commands, read by Fill and by the Connection setter. The
        ''' first read runs InitCommandCollection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Setting False makes Fill add to what the table already holds. For example, take a table
        ''' with 3 rows and a query returning 2: it ends with 2 rows when True and with 5 when
        ''' False. The exception is a DataTable with a primary key, where rows with matching keys
        ''' are refreshed in place rather than added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sets up the HeaderFooter adapter: a table mapping, then a delete, insert and update
        ''' command whose parameters take their values from same-named DataRow columns. During
        ''' Update the adapter picks the command by row state: Added rows run the insert, Modified
        ''' rows the update and Deleted rows the delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' A fresh adapter starts with no commands. The statements assigned below are what let
            ' Update write changes, and SelectCommand stays empty until Fill assigns it.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            ' Maps the provider's default result name "Table" to the DataSet table named
            ' HeaderFooter. No column mappings are added, so result columns pass through under
            ' their database names.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "HeaderFooter"
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete matches on PrimaryKey alone, so other column values are not compared. If
            ' no database row has that key, zero rows are affected and Update raises a
            ' DBConcurrencyException.
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [HeaderFooter] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            ' CommandType.Text sends the string as SQL exactly as written, not as the name of a
            ' stored procedure.
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' The key is read from the row's Original version because a deleted row has no Current
            ' values. A row loaded with PrimaryKey 12 and then deleted sends 12.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The key is written by the client, not produced by the database, so each added row
            ' needs its own PrimaryKey value before Update. The insert reads nothing back into the
            ' row.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [HeaderFooter] ([PrimaryKey], [HeaderFooterDescription], [HeaderText], [HeaderTextRTF], [FooterText], [FooterTextRTF]) VALUES (@PrimaryKey, @HeaderFooterDescription, @HeaderText, @HeaderTextRTF, @FooterText, @FooterTextRTF)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Size 0 lets the provider size each parameter from the value it is given.
            ' SourceColumn names the DataRow column read at update time, taken from the Current
            ' version unless SourceVersion says otherwise. A DBNull in the row is sent as NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderFooterDescription", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderFooterDescription"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterText", Global.System.Data.SqlDbType.NVarChar, 0, "FooterText"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "FooterTextRTF"))
            ' The update command reuses the same connection as the insert and delete, so a single
            ' Update call runs all three kinds of statement on one connection.
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Writes all six columns, PrimaryKey included, and finds the row by its original key.
            ' For example, a row loaded with PrimaryKey 5 and edited to 7 runs SET [PrimaryKey] =
            ' 7 with WHERE [PrimaryKey] = 5.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [HeaderFooter] SET [PrimaryKey] = @PrimaryKey, [HeaderFooterDescription] = @HeaderFooterDescription, [HeaderText] = @HeaderText, [HeaderTextRTF] = @HeaderTextRTF, [FooterText] = @FooterText, [FooterTextRTF] = @FooterTextRTF WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderFooterDescription", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderFooterDescription"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterText", Global.System.Data.SqlDbType.NVarChar, 0, "FooterText"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "FooterTextRTF"))
            ' Reads the same PrimaryKey column as @PrimaryKey but is switched to the Original
            ' version below. This pairing lets a key change reach the database without losing the
            ' row it refers to.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Creates the connection with no connection string. ConnectionString has to be set, or
        ''' Connection replaced, before Fill or Update, because opening an uninitialized
        ''' SqlConnection raises an InvalidOperationException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An array with upper bound 0 holds one command. The query has no WHERE clause, so
            ' Fill loads every HeaderFooter row, each with the same six columns the insert and
            ' update write.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The columns are listed in the same order and under the same names as in the insert.
            ' Rows loaded here can therefore be saved back through the insert and update
            ' parameters without renaming.
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [HeaderFooterDescription], [HeaderText], [HeaderTextRTF], [FooterText], [FooterTextRTF] FROM [HeaderFooter]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads the whole HeaderFooter table into dataTable and returns the number of rows added
        ''' or refreshed, which is 0 when the table is empty. The adapter opens the connection if it
        ''' is closed and closes it again afterward; an already open connection is left open.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.HeaderFooterDataTable) As Integer
            ' Reassigned on each call so the query that runs is the collection's command, even if
            ' other code in the assembly set a different SelectCommand on the adapter.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing drops pending unsaved edits along with the rows, so call Update first if
            ' those changes have to reach the database.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Saves the pending inserts, edits and deletes in dataTable using the commands from
        ''' InitAdapter, and returns the number of rows saved. Unchanged rows are skipped, and each
        ''' saved row has its changes accepted, so a second call with no new edits sends nothing. A
        ''' command affecting zero rows raises DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.HeaderFooterDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class Materials_ListTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the adapter for the Materials List table once InitAdapter has built it. Later
        ''' reads of Adapter return this same object.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Connection shared by the commands of this instance. It is Nothing until Connection is
        ''' first read or assigned.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' One-element array of select commands; element 0 is the query Fill runs.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Backing flag for ClearBeforeFill, True after construction.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True so that, by default, each Fill replaces the table's
        ''' contents. Nothing else is built until first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Builds the adapter on first read through InitAdapter. Because that call reads
        ''' Connection, the first read of Adapter can also create the default connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the stored connection or creates an empty one. The setter rebinds the
        ''' delete, insert, update and select commands to the new connection, building the adapter
        ''' and the select array first if they are missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Assigned first so that, if reading Adapter below runs InitAdapter, the commands
                ' it creates already use value.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Covers the select command. Fill hands that same object to the adapter as
                ' SelectCommand, so updating it here also keeps queries on the new connection.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the select array, creating it on first read through InitCommandCollection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' When False, Fill keeps existing rows and adds new ones; where the DataTable has a
        ''' primary key, it refreshes matching rows from the query instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Created empty. The statements assigned below give Update its insert, update and
            ' delete paths.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            ' The DataSet table name in the mapping keeps the space, matching the database table
            ' name.
            tableMapping.DataSetTable = "Materials List"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Removes by PrimaryKey only. A row already deleted in the database yields zero
            ' affected rows and a DBConcurrencyException from Update.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Materials List] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' The Original version is required because a row marked Deleted no longer exposes
            ' Current values.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' PrimaryKey is listed last here, unlike in the other tables. SqlClient binds these
            ' parameters by name, so the column order only has to agree with the VALUES list, not
            ' with the order in which the parameters are added.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Materials List] ([Reactant Name], [Emp Formula], [Emp FormulaRTF], [Density], [Dens Conc Wt], [Mole Weight], [Alpha Reactant Name], [Miscellaneous Info], [Density of Solution], [Melting Point], [Boiling Point], [Pressure], [Format Integer], [PrimaryKey]) VALUES (@Reactant_Name, @Emp_Formula, @Emp_FormulaRTF, @Density, @Dens_Conc_Wt, @Mole_Weight, @Alpha_Reactant_Name, @Miscellaneous_Info, @Density_of_Solution, @Melting_Point, @Boiling_Point, @Pressure, @Format_Integer, @PrimaryKey)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reactant Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_Formula", Global.System.Data.SqlDbType.NVarChar, 0, "Emp Formula"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_FormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Emp FormulaRTF"))
            ' Density travels as NVarChar text, not as a number, so whatever string the row holds
            ' is stored unchanged.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density", Global.System.Data.SqlDbType.NVarChar, 0, "Density"))
            ' SmallInt holds -32768 to 32767, so a row value outside that range, such as 40000,
            ' fails conversion when Update runs. The Reactants adapter sends a column of the same
            ' name as Int.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dens_Conc_Wt", Global.System.Data.SqlDbType.SmallInt, 0, "Dens Conc Wt"))
            ' Float keeps about 15 significant digits, while the Real parameters below keep about
            ' 7. For example, 123.456789 sent as Real comes back near 123.4568.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mole_Weight", Global.System.Data.SqlDbType.Float, 0, "Mole Weight"))
            ' Text parameters such as this one use size 0, so a long string is sized from its own
            ' length rather than cut to a preset size.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Alpha_Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Alpha Reactant Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Miscellaneous_Info", Global.System.Data.SqlDbType.NVarChar, 0, "Miscellaneous Info"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_of_Solution", Global.System.Data.SqlDbType.NVarChar, 0, "Density of Solution"))
            ' Real is single precision, so the digit limit noted for Mole Weight applies here and
            ' to Boiling Point and Pressure.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Melting_Point", Global.System.Data.SqlDbType.Real, 0, "Melting Point"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Boiling_Point", Global.System.Data.SqlDbType.Real, 0, "Boiling Point"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pressure", Global.System.Data.SqlDbType.Real, 0, "Pressure"))
            ' SmallInt, so the same -32768 to 32767 limit as Dens Conc Wt applies.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_Integer", Global.System.Data.SqlDbType.SmallInt, 0, "Format Integer"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Every column is rewritten, PrimaryKey included, and the row is located by its
            ' original key. A material loaded with PrimaryKey 40 and renumbered to 41 runs SET ...
            ' [PrimaryKey] = 41 WHERE [PrimaryKey] = 40.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Materials List] SET [Reactant Name] = @Reactant_Name, [Emp Formula] = @Emp_Formula, [Emp FormulaRTF] = @Emp_FormulaRTF, [Density] = @Density, [Dens Conc Wt] = @Dens_Conc_Wt, [Mole Weight] = @Mole_Weight, [Alpha Reactant Name] = @Alpha_Reactant_Name, [Miscellaneous Info] = @Miscellaneous_Info, [Density of Solution] = @Density_of_Solution, [Melting Point] = @Melting_Point, [Boiling Point] = @Boiling_Point, [Pressure] = @Pressure, [Format Integer] = @Format_Integer, [PrimaryKey] = @PrimaryKey WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reactant Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_Formula", Global.System.Data.SqlDbType.NVarChar, 0, "Emp Formula"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_FormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Emp FormulaRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density", Global.System.Data.SqlDbType.NVarChar, 0, "Density"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dens_Conc_Wt", Global.System.Data.SqlDbType.SmallInt, 0, "Dens Conc Wt"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mole_Weight", Global.System.Data.SqlDbType.Float, 0, "Mole Weight"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Alpha_Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Alpha Reactant Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Miscellaneous_Info", Global.System.Data.SqlDbType.NVarChar, 0, "Miscellaneous Info"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_of_Solution", Global.System.Data.SqlDbType.NVarChar, 0, "Density of Solution"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Melting_Point", Global.System.Data.SqlDbType.Real, 0, "Melting Point"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Boiling_Point", Global.System.Data.SqlDbType.Real, 0, "Boiling Point"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pressure", Global.System.Data.SqlDbType.Real, 0, "Pressure"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_Integer", Global.System.Data.SqlDbType.SmallInt, 0, "Format Integer"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Paired with @PrimaryKey above: it has the same source column but is switched to
            ' Original below, so the WHERE clause sees the key as loaded.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Makes a connection without a connection string. It has to be configured before Fill or
        ''' Update can open it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' A single select over all fourteen Materials List columns without filtering, so Fill
            ' reads the whole table. The column order matches the insert's column list.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Density], [Dens Conc Wt], [Mole Weight], [Alpha Reactant Name], [Miscellaneous Info], [Density of Solution], [Melting Point], [Boiling Point], [Pressure], [Format Integer], [PrimaryKey] FROM [Materials List]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Fills dataTable from the Materials List query and returns the count of rows added or
        ''' refreshed. The adapter opens a closed connection for the query and closes it afterward.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.Materials_ListDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With the default True, rows loaded earlier, and any unsaved edits to them, are
            ' discarded before the query runs.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Writes the table's pending changes back through the commands from InitAdapter and
        ''' returns how many rows were saved. Unchanged rows send nothing, and a statement matching
        ''' no row raises DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.Materials_ListDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ProductsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Cached adapter for Products, created on first read of Adapter.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Per-instance connection. Replacing it through the Connection setter moves the commands
        ''' built here onto the new one.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Select command array, created on first use; index 0 is the unfiltered Products query.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Controls whether Fill empties the table first.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' ClearBeforeFill starts as True; no database objects are created here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read builds the adapter and its three change commands. Reading it from the
        ''' Connection setter is what forces those commands into existence before they are rebound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter lazily creates an empty connection. The setter rebinds whichever commands
        ''' exist: the delete, insert and update on the adapter, and each select command in the
        ''' collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Setting the field before touching Adapter means a first-time InitAdapter call
                ' builds its commands on value rather than on a newly created connection.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' The select command is not reached through Adapter.SelectCommand, which stays
                ' unset until the first Fill. It is rebound here in the collection, and Fill later
                ' installs that same object.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Private accessor that builds the select array on first read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Defaults to True. Setting False lets successive Fill calls accumulate rows in one table,
        ''' or refresh rows with matching keys when the DataTable has a primary key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' The new adapter has no select command. Fill supplies one from the collection before
            ' each query.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Products"
            Me._adapter.TableMappings.Add(tableMapping)
            ' The delete looks only at PrimaryKey; any other changes the row held play no part in
            ' it.
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Products] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Points the key parameter at the row's Original version, the only version a Deleted
            ' row keeps.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Both PrimaryKey and Reaction PrimaryKey come from the row. The insert neither checks
            ' nor fills in Reaction PrimaryKey, so each added row has to carry the value it should
            ' store.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Products] ([PrimaryKey], [Reaction Name], [Prod Name], [Prod EmpFormula], [Prod EmpFormulaRTF], [Prod Mol Wt], [Amount], [Equivalents], [Prod mmoles], [Yield], [Theo Yield], [Product Number], [Reaction PrimaryKey]) VALUES (@PrimaryKey, @Reaction_Name, @Prod_Name, @Prod_EmpFormula, @Prod_EmpFormulaRTF, @Prod_Mol_Wt, @Amount, @Equivalents, @Prod_mmoles, @Yield, @Theo_Yield, @Product_Number, @Reaction_PrimaryKey)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Prod Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_EmpFormula", Global.System.Data.SqlDbType.NVarChar, 0, "Prod EmpFormula"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_EmpFormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Prod EmpFormulaRTF"))
            ' Decimal parameters carry Prod Mol Wt, Prod mmoles, Yield and Theo Yield. Amount and
            ' Equivalents, though quantities by name, are sent as NVarChar text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_Mol_Wt", Global.System.Data.SqlDbType.Decimal, 0, "Prod Mol Wt"))
            ' Sent as text, so the string stored in the row's Amount column is written unchanged.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Amount", Global.System.Data.SqlDbType.NVarChar, 0, "Amount"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Equivalents", Global.System.Data.SqlDbType.NVarChar, 0, "Equivalents"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_mmoles", Global.System.Data.SqlDbType.Decimal, 0, "Prod mmoles"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Yield", Global.System.Data.SqlDbType.Decimal, 0, "Yield"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Theo_Yield", Global.System.Data.SqlDbType.Decimal, 0, "Theo Yield"))
            ' Product Number is an Int taken from the row as is; nothing here assigns or renumbers
            ' it.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Product_Number", Global.System.Data.SqlDbType.Int, 0, "Product Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "Reaction PrimaryKey"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Thirteen columns are written, PrimaryKey included, and the row is found by its key
            ' as loaded. Editing a product's key from 3 to 9 sends SET [PrimaryKey] = 9 WHERE
            ' [PrimaryKey] = 3.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Products] SET [PrimaryKey] = @PrimaryKey, [Reaction Name] = @Reaction_Name, [Prod Name] = @Prod_Name, [Prod EmpFormula] = @Prod_EmpFormula, [Prod EmpFormulaRTF] = @Prod_EmpFormulaRTF, [Prod Mol Wt] = @Prod_Mol_Wt, [Amount] = @Amount, [Equivalents] = @Equivalents, [Prod mmoles] = @Prod_mmoles, [Yield] = @Yield, [Theo Yield] = @Theo_Yield, [Product Number] = @Product_Number, [Reaction PrimaryKey] = @Reaction_PrimaryKey WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Prod Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_EmpFormula", Global.System.Data.SqlDbType.NVarChar, 0, "Prod EmpFormula"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_EmpFormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Prod EmpFormulaRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_Mol_Wt", Global.System.Data.SqlDbType.Decimal, 0, "Prod Mol Wt"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Amount", Global.System.Data.SqlDbType.NVarChar, 0, "Amount"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Equivalents", Global.System.Data.SqlDbType.NVarChar, 0, "Equivalents"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prod_mmoles", Global.System.Data.SqlDbType.Decimal, 0, "Prod mmoles"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Yield", Global.System.Data.SqlDbType.Decimal, 0, "Yield"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Theo_Yield", Global.System.Data.SqlDbType.Decimal, 0, "Theo Yield"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Product_Number", Global.System.Data.SqlDbType.Int, 0, "Product Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "Reaction PrimaryKey"))
            ' This is the last parameter of the update, so the line below can address it by Count
            ' - 1 to set its version.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Returns a new connection with no connection string. Configure it before the adapter is
        ''' used against a database.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' Creates the one select command, reading all thirteen Products columns in the order
            ' the insert lists them.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [Reaction Name], [Prod Name], [Prod EmpFormula], [Prod EmpFormulaRTF], [Prod Mol Wt], [Amount], [Equivalents], [Prod mmoles], [Yield], [Theo Yield], [Product Number], [Reaction PrimaryKey] FROM [Products]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads every Products row into dataTable and returns the number of rows added or
        ''' refreshed. Opening and closing the connection is left to the adapter, which returns a
        ''' closed connection to the closed state after the query.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.ProductsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing here also drops any rows whose changes were never saved.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Pushes dataTable's added, modified and deleted rows to Products and returns the
        ''' saved-row count. A row whose statement affects nothing stops the call with
        ''' DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.ProductsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ReactantsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Reactants adapter, built by InitAdapter on first read of Adapter and then reused.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Connection for this instance's commands, created lazily or set through Connection.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Holds the single Reactants select command at index 0.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Flag behind ClearBeforeFill.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Only sets ClearBeforeFill to True; the adapter and connection are made later on demand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Lazy accessor. The first read constructs the adapter together with its 27-column insert
        ''' and update commands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the connection or creates it lazily. The setter stores value and
        ''' reassigns it to each command that exists, building the adapter and select array along
        ''' the way if they are missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Must come before the Adapter reads below, because a first-time InitAdapter pulls
                ' its connection from this field through the Connection getter.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Loops over the select array, giving each non-Nothing command the new connection.
                ' This also covers the command Fill uses as SelectCommand.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the select array on first access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' When False, Fill adds to the rows already present instead of replacing them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Starts with no commands; SelectCommand is left for Fill to assign.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Reactants"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' A single key comparison decides which row goes. No other column is checked against
            ' the values the row was loaded with.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Reactants] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Deleted rows keep only their Original values, so the key must come from that
            ' version.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Covers 27 columns, with PrimaryKey and Reaction PrimaryKey both supplied by the row.
            ' The statement computes nothing, so millimoles, milliliters and grams are stored
            ' exactly as given.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Reactants] ([PrimaryKey], [Reaction Name], [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Equivalents], [Density], [Dens Conc Wt], [Solvent Vol], [Bind Solvent], [Bind to Reactant], [Solvent Name], [Solvent Factor], [Mole Weight], [millimoles], [milliliters], [grams], [Solvent VolWt of Sol], [Density of Solution], [VolWt of Solution], [Solvent Density], [Include Reactant Volume], [Include Solvent Volume], [Include Reactant Weight], [Include Solvent Weight], [Reactant Number], [Reaction PrimaryKey]) VALUES (@PrimaryKey, @Reaction_Name, @Reactant_Name, @Emp_Formula, @Emp_FormulaRTF, @Equivalents, @Density, @Dens_Conc_Wt, @Solvent_Vol, @Bind_Solvent, @Bind_to_Reactant, @Solvent_Name, @Solvent_Factor, @Mole_Weight, @millimoles, @milliliters, @grams, @Solvent_VolWt_of_Sol, @Density_of_Solution, @VolWt_of_Solution, @Solvent_Density, @Include_Reactant_Volume, @Include_Solvent_Volume, @Include_Reactant_Weight, @Include_Solvent_Weight, @Reactant_Number, @Reaction_PrimaryKey)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reactant Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_Formula", Global.System.Data.SqlDbType.NVarChar, 0, "Emp Formula"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_FormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Emp FormulaRTF"))
            ' Equivalents and Density are sent as NVarChar text, while Mole Weight, millimoles,
            ' milliliters and grams go as Decimal.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Equivalents", Global.System.Data.SqlDbType.NVarChar, 0, "Equivalents"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density", Global.System.Data.SqlDbType.NVarChar, 0, "Density"))
            ' Dens Conc Wt is Int here, wider than the SmallInt used for the same-named column in
            ' the Materials List adapter.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dens_Conc_Wt", Global.System.Data.SqlDbType.Int, 0, "Dens Conc Wt"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Vol", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Vol"))
            ' Bind Solvent and Bind to Reactant are sent as Int values taken straight from the
            ' row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bind_Solvent", Global.System.Data.SqlDbType.Int, 0, "Bind Solvent"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bind_to_Reactant", Global.System.Data.SqlDbType.Int, 0, "Bind to Reactant"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Name"))
            ' Solvent Factor goes as Decimal, whereas Solvent Vol and Solvent Density go as
            ' NVarChar text.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Factor", Global.System.Data.SqlDbType.Decimal, 0, "Solvent Factor"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mole_Weight", Global.System.Data.SqlDbType.Decimal, 0, "Mole Weight"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@millimoles", Global.System.Data.SqlDbType.Decimal, 0, "millimoles"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@milliliters", Global.System.Data.SqlDbType.Decimal, 0, "milliliters"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@grams", Global.System.Data.SqlDbType.Decimal, 0, "grams"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_VolWt_of_Sol", Global.System.Data.SqlDbType.Int, 0, "Solvent VolWt of Sol"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_of_Solution", Global.System.Data.SqlDbType.NVarChar, 0, "Density of Solution"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@VolWt_of_Solution", Global.System.Data.SqlDbType.Decimal, 0, "VolWt of Solution"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Density", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Density"))
            ' The four Include columns are sent as Int, not as bit, so any integer the row holds
            ' is written.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Reactant_Volume", Global.System.Data.SqlDbType.Int, 0, "Include Reactant Volume"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Solvent_Volume", Global.System.Data.SqlDbType.Int, 0, "Include Solvent Volume"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Reactant_Weight", Global.System.Data.SqlDbType.Int, 0, "Include Reactant Weight"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Solvent_Weight", Global.System.Data.SqlDbType.Int, 0, "Include Solvent Weight"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Number", Global.System.Data.SqlDbType.Int, 0, "Reactant Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "Reaction PrimaryKey"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Rewrites all 27 columns, PrimaryKey included, for the row whose key was loaded. A
            ' reactant loaded as key 100 and changed to 101 sends SET [PrimaryKey] = 101 ... WHERE
            ' ([PrimaryKey] = 100).
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Reactants] SET [PrimaryKey] = @PrimaryKey, [Reaction Name] = @Reaction_Name, [Reactant Name] = @Reactant_Name, [Emp Formula] = @Emp_Formula, [Emp FormulaRTF] = @Emp_FormulaRTF, [Equivalents] = @Equivalents, [Density] = @Density, [Dens Conc Wt] = @Dens_Conc_Wt, [Solvent Vol] = @Solvent_Vol, [Bind Solvent] = @Bind_Solvent, [Bind to Reactant] = @Bind_to_Reactant, [Solvent Name] = @Solvent_Name, [Solvent Factor] = @Solvent_Factor, [Mole Weight] = @Mole_Weight, [millimoles] = @millimoles, [milliliters] = @milliliters, [grams] = @grams, [Solvent VolWt of Sol] = @Solvent_VolWt_of_Sol, [Density of Solution] = @Density_of_Solution, [VolWt of Solution] = @VolWt_of_Solution, [Solvent Density] = @Solvent_Density, [Include Reactant Volume] = @Include_Reactant_Volume, [Include Solvent Volume] = @Include_Solvent_Volume, [Include Reactant Weight] = @Include_Reactant_Weight, [Include Solvent Weight] = @Include_Solvent_Weight, [Reactant Number] = @Reactant_Number, [Reaction PrimaryKey] = @Reaction_PrimaryKey WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reactant Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_Formula", Global.System.Data.SqlDbType.NVarChar, 0, "Emp Formula"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_FormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Emp FormulaRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Equivalents", Global.System.Data.SqlDbType.NVarChar, 0, "Equivalents"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density", Global.System.Data.SqlDbType.NVarChar, 0, "Density"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dens_Conc_Wt", Global.System.Data.SqlDbType.Int, 0, "Dens Conc Wt"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Vol", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Vol"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bind_Solvent", Global.System.Data.SqlDbType.Int, 0, "Bind Solvent"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bind_to_Reactant", Global.System.Data.SqlDbType.Int, 0, "Bind to Reactant"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Factor", Global.System.Data.SqlDbType.Decimal, 0, "Solvent Factor"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mole_Weight", Global.System.Data.SqlDbType.Decimal, 0, "Mole Weight"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@millimoles", Global.System.Data.SqlDbType.Decimal, 0, "millimoles"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@milliliters", Global.System.Data.SqlDbType.Decimal, 0, "milliliters"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@grams", Global.System.Data.SqlDbType.Decimal, 0, "grams"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_VolWt_of_Sol", Global.System.Data.SqlDbType.Int, 0, "Solvent VolWt of Sol"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_of_Solution", Global.System.Data.SqlDbType.NVarChar, 0, "Density of Solution"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@VolWt_of_Solution", Global.System.Data.SqlDbType.Decimal, 0, "VolWt of Solution"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_Density", Global.System.Data.SqlDbType.NVarChar, 0, "Solvent Density"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Reactant_Volume", Global.System.Data.SqlDbType.Int, 0, "Include Reactant Volume"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Solvent_Volume", Global.System.Data.SqlDbType.Int, 0, "Include Solvent Volume"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Reactant_Weight", Global.System.Data.SqlDbType.Int, 0, "Include Reactant Weight"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Include_Solvent_Weight", Global.System.Data.SqlDbType.Int, 0, "Include Solvent Weight"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Number", Global.System.Data.SqlDbType.Int, 0, "Reactant Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "Reaction PrimaryKey"))
            ' Reads PrimaryKey like @PrimaryKey, but the line below moves it to the Original
            ' version, giving the WHERE clause the key as loaded.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' New connection without a connection string; Fill and Update need one to open it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' One select over the 27 Reactants columns with no filter, so Fill brings in the
            ' entire table regardless of Reaction PrimaryKey.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [Reaction Name], [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Equivalents], [Density], [Dens Conc Wt], [Solvent Vol], [Bind Solvent], [Bind to Reactant], [Solvent Name], [Solvent Factor], [Mole Weight], [millimoles], [milliliters], [grams], [Solvent VolWt of Sol], [Density of Solution], [VolWt of Solution], [Solvent Density], [Include Reactant Volume], [Include Solvent Volume], [Include Reactant Weight], [Include Solvent Weight], [Reactant Number], [Reaction PrimaryKey] FROM [Reactants]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Runs the Reactants query into dataTable and returns the rows added or refreshed. A
        ''' connection that was closed before the call is opened for it and closed again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.ReactantsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill True, any unsaved additions or edits in dataTable are lost
            ' here.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Writes back the table's changed rows with the InitAdapter commands and returns the saved
        ''' count. Rows already accepted are not sent again, and a zero-row result from any
        ''' statement raises DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.ReactantsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class ReactionsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Reactions adapter cache, filled by InitAdapter on the first read of Adapter.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Connection used by the Reactions commands, created empty on first read if none was
        ''' assigned.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Select command array for Fill, one entry long.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Stores the ClearBeforeFill setting.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True; other setup waits until first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read triggers InitAdapter, which builds a 35-parameter insert and a
        ''' 36-parameter update. Later reads return the cached adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter lazily creates a plain connection. The setter moves each existing command
        ''' onto value, creating the adapter and select array first if they were not built yet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before Adapter is read, so a first-time InitAdapter builds its commands
                ' on value.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Rebinds the select command as well, since Fill passes this same object to the
                ' adapter as SelectCommand.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Builds the select array on demand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Defaults to True; set False to merge successive Fill results into one table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sets up the Reactions adapter: a mapping, a key-only delete, and an insert and update
        ''' over 35 columns. The types vary: Date is DateTime, Reaction No and Page Number are
        ''' BigInt, Graphic and Graphic_Picture are VarBinary, and text such as Experimental and
        ''' ExperimentalRTF is NVarChar.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Begins with no commands; Fill later provides the select from the collection.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Reactions"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Only PrimaryKey is compared; the other 34 columns play no part in deciding what is
            ' deleted.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Reactions] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Deleted rows keep only their Original values, hence this version setting.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The insert writes all 35 columns, including both binary picture columns, in one
            ' statement. A null image in the row is sent as NULL.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Reactions] ([PrimaryKey], [Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic], [Find List1 No], [Find List2 No], [Find List3 No], [Find List4 No]) VALUES (@PrimaryKey, @Reaction_Name, @Date, @Input_Grams, @No_of_Reactants, @InputGrams_Index, @Input_mLs_not_Grms, @No_of_Products, @Reactant_SigFig, @Solvent_SigFig, @Density_SigFig, @Weight_Label, @Volume_Label, @Moles_Label, @Reaction_No, @Find_No, @Experimental, @ExperimentalRTF, @Notebook_Number, @Page_Number, @Subject, @Project_Number, @Format_String2, @Graphic, @Graphic_Picture, @PrintPageBreakAfterReactants, @PrintPageBreakAfterProducts, @PrintPageBreakAfterGraphic, @PrintPageBreakAfterGraphic_Picture, @PrintPageBreakAfterExperimental, @HeightForExpGraphic, @Find_List1_No, @Find_List2_No, @Find_List3_No, @Find_List4_No)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            ' DateTime parameter: a row date outside the SQL Server datetime range is rejected
            ' when Update runs.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Date", Global.System.Data.SqlDbType.DateTime, 0, "Date"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Input_Grams", Global.System.Data.SqlDbType.NVarChar, 0, "Input Grams"))
            ' No of Reactants and No of Products are stored as whatever Int the row holds; nothing
            ' here compares them with the Reactants or Products tables.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@No_of_Reactants", Global.System.Data.SqlDbType.Int, 0, "No of Reactants"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InputGrams_Index", Global.System.Data.SqlDbType.Int, 0, "InputGrams Index"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Input_mLs_not_Grms", Global.System.Data.SqlDbType.Int, 0, "Input mLs not Grms"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@No_of_Products", Global.System.Data.SqlDbType.Int, 0, "No of Products"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_SigFig", Global.System.Data.SqlDbType.Int, 0, "Reactant SigFig"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_SigFig", Global.System.Data.SqlDbType.Int, 0, "Solvent SigFig"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_SigFig", Global.System.Data.SqlDbType.Int, 0, "Density SigFig"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Weight_Label", Global.System.Data.SqlDbType.Int, 0, "Weight Label"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Volume_Label", Global.System.Data.SqlDbType.Int, 0, "Volume Label"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Moles_Label", Global.System.Data.SqlDbType.Int, 0, "Moles Label"))
            ' BigInt carries a 64-bit value, so reaction numbers above 2147483647, the Int limit,
            ' still fit.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_No", Global.System.Data.SqlDbType.BigInt, 0, "Reaction No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_No", Global.System.Data.SqlDbType.Int, 0, "Find No"))
            ' Experimental text uses size 0, so long entries are sized from their own length
            ' rather than cut to a preset size.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Experimental", Global.System.Data.SqlDbType.NVarChar, 0, "Experimental"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExperimentalRTF", Global.System.Data.SqlDbType.NVarChar, 0, "ExperimentalRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notebook_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Notebook Number"))
            ' Page Number is BigInt, like Reaction No, with the same 64-bit range.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Page_Number", Global.System.Data.SqlDbType.BigInt, 0, "Page Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Subject", Global.System.Data.SqlDbType.NVarChar, 0, "Subject"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Project_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Project Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_String2", Global.System.Data.SqlDbType.NVarChar, 0, "Format String2"))
            ' VarBinary with size 0: the provider takes the length from the byte array in the row,
            ' so the full image is sent.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic_Picture", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic_Picture"))
            ' The PrintPageBreakAfter columns and HeightForExpGraphic travel as Int values from
            ' the row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterReactants", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterReactants"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterProducts", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterProducts"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic_Picture", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic_Picture"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterExperimental", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterExperimental"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeightForExpGraphic", Global.System.Data.SqlDbType.Int, 0, "HeightForExpGraphic"))
            ' The four Find List columns are sent as Int, like Find No.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List1_No", Global.System.Data.SqlDbType.Int, 0, "Find List1 No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List2_No", Global.System.Data.SqlDbType.Int, 0, "Find List2 No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List3_No", Global.System.Data.SqlDbType.Int, 0, "Find List3 No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List4_No", Global.System.Data.SqlDbType.Int, 0, "Find List4 No"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Rewrites all 35 columns, binary images included, even when only one value changed,
            ' and locates the row by its original key. Changing key 20 to 21 sends SET
            ' [PrimaryKey] = 21 ... WHERE ([PrimaryKey] = 20).
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Reactions] SET [PrimaryKey] = @PrimaryKey, [Reaction Name] = @Reaction_Name, [Date] = @Date, [Input Grams] = @Input_Grams, [No of Reactants] = @No_of_Reactants, [InputGrams Index] = @InputGrams_Index, [Input mLs not Grms] = @Input_mLs_not_Grms, [No of Products] = @No_of_Products, [Reactant SigFig] = @Reactant_SigFig, [Solvent SigFig] = @Solvent_SigFig, [Density SigFig] = @Density_SigFig, [Weight Label] = @Weight_Label, [Volume Label] = @Volume_Label, [Moles Label] = @Moles_Label, [Reaction No] = @Reaction_No, [Find No] = @Find_No, [Experimental] = @Experimental, [ExperimentalRTF] = @ExperimentalRTF, [Notebook Number] = @Notebook_Number, [Page Number] = @Page_Number, [Subject] = @Subject, [Project Number] = @Project_Number, [Format String2] = @Format_String2, [Graphic] = @Graphic, [Graphic_Picture] = @Graphic_Picture, [PrintPageBreakAfterReactants] = @PrintPageBreakAfterReactants, [PrintPageBreakAfterProducts] = @PrintPageBreakAfterProducts, [PrintPageBreakAfterGraphic] = @PrintPageBreakAfterGraphic, [PrintPageBreakAfterGraphic_Picture] = @PrintPageBreakAfterGraphic_Picture, [PrintPageBreakAfterExperimental] = @PrintPageBreakAfterExperimental, [HeightForExpGraphic] = @HeightForExpGraphic, [Find List1 No] = @Find_List1_No, [Find List2 No] = @Find_List2_No, [Find List3 No] = @Find_List3_No, [Find List4 No] = @Find_List4_No WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Date", Global.System.Data.SqlDbType.DateTime, 0, "Date"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Input_Grams", Global.System.Data.SqlDbType.NVarChar, 0, "Input Grams"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@No_of_Reactants", Global.System.Data.SqlDbType.Int, 0, "No of Reactants"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@InputGrams_Index", Global.System.Data.SqlDbType.Int, 0, "InputGrams Index"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Input_mLs_not_Grms", Global.System.Data.SqlDbType.Int, 0, "Input mLs not Grms"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@No_of_Products", Global.System.Data.SqlDbType.Int, 0, "No of Products"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_SigFig", Global.System.Data.SqlDbType.Int, 0, "Reactant SigFig"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Solvent_SigFig", Global.System.Data.SqlDbType.Int, 0, "Solvent SigFig"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_SigFig", Global.System.Data.SqlDbType.Int, 0, "Density SigFig"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Weight_Label", Global.System.Data.SqlDbType.Int, 0, "Weight Label"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Volume_Label", Global.System.Data.SqlDbType.Int, 0, "Volume Label"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Moles_Label", Global.System.Data.SqlDbType.Int, 0, "Moles Label"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_No", Global.System.Data.SqlDbType.BigInt, 0, "Reaction No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_No", Global.System.Data.SqlDbType.Int, 0, "Find No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Experimental", Global.System.Data.SqlDbType.NVarChar, 0, "Experimental"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExperimentalRTF", Global.System.Data.SqlDbType.NVarChar, 0, "ExperimentalRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notebook_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Notebook Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Page_Number", Global.System.Data.SqlDbType.BigInt, 0, "Page Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Subject", Global.System.Data.SqlDbType.NVarChar, 0, "Subject"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Project_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Project Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_String2", Global.System.Data.SqlDbType.NVarChar, 0, "Format String2"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic_Picture", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic_Picture"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterReactants", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterReactants"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterProducts", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterProducts"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic_Picture", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic_Picture"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterExperimental", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterExperimental"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeightForExpGraphic", Global.System.Data.SqlDbType.Int, 0, "HeightForExpGraphic"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List1_No", Global.System.Data.SqlDbType.Int, 0, "Find List1 No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List2_No", Global.System.Data.SqlDbType.Int, 0, "Find List2 No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List3_No", Global.System.Data.SqlDbType.Int, 0, "Find List3 No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_List4_No", Global.System.Data.SqlDbType.Int, 0, "Find List4 No"))
            ' Shares the PrimaryKey source column with @PrimaryKey, but the line below points it
            ' at the Original version for the WHERE clause.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Connection created without a connection string; it has to be set before any command can
        ''' run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' One select returning all 35 Reactions columns, images included, for every row in the
            ' table.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic], [Find List1 No], [Find List2 No], [Find List3 No], [Find List4 No] FROM [Reactions]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads all Reactions rows, binary columns included, into dataTable and returns the number
        ''' added or refreshed. The adapter opens a closed connection and closes it when done.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.ReactionsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing discards unsaved changes as well as rows.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Saves dataTable's pending changes to Reactions and returns the number of rows written. A
        ''' statement that affects no row raises DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.ReactionsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class StatusTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Status adapter, created once on first read of Adapter.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Connection for the Status commands, created lazily if not assigned.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Holds the Status select at index 0.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Backing value for ClearBeforeFill.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Fill clears before loading by default, the same as the other adapters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Lazily runs InitAdapter, which sets up commands keyed on Event instead of PrimaryKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter creates an empty connection if none was set. The setter rebinds the delete,
        ''' insert, update and select commands to value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Saved before Adapter is touched so that a first-time InitAdapter uses it.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' The loop reaches the select command that Fill installs on the adapter.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the select array if it is missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Set False to keep existing Status rows when Fill runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sets up the Status adapter. Unlike the other tables, rows are identified by the Event
        ''' text column: the delete and the update's WHERE compare [Event] with the row's original
        ''' Event value. If two database rows share an Event value, one delete or update affects
        ''' both.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            ' Created without commands; the select comes from the collection at Fill time.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Status"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Matching follows the column's collation, so whether "Start" and "start" count as the
            ' same Event depends on the database settings.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Status] WHERE ([Event] = @Original_Event)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The key parameter is NVarChar with size 0, so the full Event string is compared.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Event", Global.System.Data.SqlDbType.NVarChar, 0, "Event"))
            ' Uses the Original version, because a deleted row's Current values are gone.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Covers seven columns. Start Update and Version travel as text, Update Record No as
            ' Int and Event Date as DateTime.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Status] ([Event], [Event Date], [HeaderText], [HeaderTextRTF], [Start Update], [Update Record No], [Version]) VALUES (@Event, @Event_Date, @HeaderText, @HeaderTextRTF, @Start_Update, @Update_Record_No, @Version)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Event", Global.System.Data.SqlDbType.NVarChar, 0, "Event"))
            ' A DateTime value outside the SQL Server datetime range is rejected when Update runs.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Event_Date", Global.System.Data.SqlDbType.DateTime, 0, "Event Date"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Start_Update", Global.System.Data.SqlDbType.NVarChar, 0, "Start Update"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Update_Record_No", Global.System.Data.SqlDbType.Int, 0, "Update Record No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Version", Global.System.Data.SqlDbType.NVarChar, 0, "Version"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Rewrites all seven columns and finds the row by the Event it was loaded with.
            ' Renaming an event from "A" to "B" sends SET [Event] = 'B' ... WHERE ([Event] = 'A').
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Status] SET [Event] = @Event, [Event Date] = @Event_Date, [HeaderText] = @HeaderText, [HeaderTextRTF] = @HeaderTextRTF, [Start Update] = @Start_Update, [Update Record No] = @Update_Record_No, [Version] = @Version WHERE ([Event] = @Original_Event)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Event", Global.System.Data.SqlDbType.NVarChar, 0, "Event"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Event_Date", Global.System.Data.SqlDbType.DateTime, 0, "Event Date"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Start_Update", Global.System.Data.SqlDbType.NVarChar, 0, "Start Update"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Update_Record_No", Global.System.Data.SqlDbType.Int, 0, "Update Record No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Version", Global.System.Data.SqlDbType.NVarChar, 0, "Version"))
            ' NVarChar, like @Event, and switched to the Original version below so the WHERE
            ' clause sees the name as loaded.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Event", Global.System.Data.SqlDbType.NVarChar, 0, "Event"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Creates a connection that lacks a connection string; configure it before use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' One unfiltered select over the seven Status columns.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [Event], [Event Date], [HeaderText], [HeaderTextRTF], [Start Update], [Update Record No], [Version] FROM [Status]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads all Status rows into dataTable and returns the number added or refreshed. The
        ''' adapter handles opening and closing a closed connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsExportDB_SQL_504_Dataset.StatusDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Pending unsaved Status edits are thrown away when the table is cleared here.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Writes pending Status changes using the Event-keyed commands and returns the number of
        ''' rows saved. A statement that matches no Event raises DBConcurrencyException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsExportDB_SQL_504_Dataset.StatusDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
End Namespace
