Option Strict Off
Option Explicit On

Namespace dsMaterialsList_SQL_504_DatasetTableAdapters
    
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
        ''' Built on first use of Adapter and holds the insert, update and delete commands; its
        ''' select command is not set here but is assigned on each call to Fill.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' One connection shared by every command of this adapter; assigning through the Connection
        ''' setter repoints each command that already exists.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Holds the query commands; the only entry, index 0, is the SELECT that Fill runs.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Read by Fill to decide whether the target table is emptied before rows are loaded.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Clearing is the default, so calling Fill again replaces the table's contents instead
            ' of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' Lazy creation: the adapter and its three commands are built on first read, and
                ' InitAdapter reads Connection, so they bind to whatever connection is current at
                ' that moment.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                ' Created on first read if nothing was assigned; InitAdapter and
                ' InitCommandCollection both read this property, so whichever runs first creates
                ' the connection that all commands then share.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is touched below, because touching Adapter
                ' may run InitAdapter, which reads Connection; storing first makes commands built
                ' at this point bind to the new value as well.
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
                ' Also walks the query commands, so the SELECT used by Fill follows the new
                ' connection; reading CommandCollection here may build the array, which then binds
                ' to the value just stored.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                ' Built once and cached, in the same way as the adapter.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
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
            ' The adapter, its table mapping and its three change commands are configured together
            ' here; Update relies on all three being present to send added, modified and deleted
            ' rows.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Maps the adapter's default result set name "Table" to the DataSet table "Materials
            ' List", so rows read or written through a DataSet land in that table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Materials List"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Matches on the key alone, so changes made to other columns elsewhere since the load
            ' do not block the delete; if no row matches, the adapter's Update reports a
            ' concurrency failure for that row.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Materials List] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Size 0 lets the provider size the value; the last argument names the DataRow column
            ' whose value fills this parameter for each row sent.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Uses the key as it was loaded, so a row whose key was edited before being deleted is
            ' still found in the database.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The key is written explicitly, so each new row must already carry its PrimaryKey
            ' value; nothing here reads generated values back into the row after the insert.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Materials List] ([Reactant Name], [Emp Formula], [Emp FormulaRTF], [Density], [Dens Conc Wt], [Mole Weight], [Alpha Reactant Name], [Miscellaneous Info], [Density of Solution], [Melting Point], [Boiling Point], [Pressure], [Format Integer], [PrimaryKey]) VALUES (@Reactant_Name, @Emp_Formula, @Emp_FormulaRTF, @Density, @Dens_Conc_Wt, @Mole_Weight, @Alpha_Reactant_Name, @Miscellaneous_Info, @Density_of_Solution, @Melting_Point, @Boiling_Point, @Pressure, @Format_Integer, @PrimaryKey)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Each parameter name matches a placeholder in the SQL text and each source column
            ' matches a DataTable column name, spaces included; the declared types follow the
            ' table columns, such as Real for the melting point, boiling point and pressure and
            ' SmallInt for Format Integer.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reactant Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_Formula", Global.System.Data.SqlDbType.NVarChar, 0, "Emp Formula"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Emp_FormulaRTF", Global.System.Data.SqlDbType.NVarChar, 0, "Emp FormulaRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density", Global.System.Data.SqlDbType.NVarChar, 0, "Density"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Dens_Conc_Wt", Global.System.Data.SqlDbType.SmallInt, 0, "Dens Conc Wt"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Mole_Weight", Global.System.Data.SqlDbType.Float, 0, "Mole Weight"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Alpha_Reactant_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Alpha Reactant Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Miscellaneous_Info", Global.System.Data.SqlDbType.NVarChar, 0, "Miscellaneous Info"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Density_of_Solution", Global.System.Data.SqlDbType.NVarChar, 0, "Density of Solution"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Melting_Point", Global.System.Data.SqlDbType.Real, 0, "Melting Point"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Boiling_Point", Global.System.Data.SqlDbType.Real, 0, "Boiling Point"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pressure", Global.System.Data.SqlDbType.Real, 0, "Pressure"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_Integer", Global.System.Data.SqlDbType.SmallInt, 0, "Format Integer"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The key itself may change: the current key feeds the SET list and the loaded key
            ' feeds the WHERE clause. A row loaded with key 7 and edited to 9 runs as SET
            ' [PrimaryKey] = 9 WHERE [PrimaryKey] = 7.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Materials List] SET [Reactant Name] = @Reactant_Name, [Emp Formula] = @Emp_Formula, [Emp FormulaRTF] = @Emp_FormulaRTF, [Density] = @Density, [Dens Conc Wt] = @Dens_Conc_Wt, [Mole Weight] = @Mole_Weight, [Alpha Reactant Name] = @Alpha_Reactant_Name, [Miscellaneous Info] = @Miscellaneous_Info, [Density of Solution] = @Density_of_Solution, [Melting Point] = @Melting_Point, [Boiling Point] = @Boiling_Point, [Pressure] = @Pressure, [Format Integer] = @Format_Integer, [PrimaryKey] = @PrimaryKey WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The same parameters as the insert, in the same order, followed by one extra
            ' parameter for the loaded key.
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
            ' Reads the same PrimaryKey column as @PrimaryKey; only the SourceVersion set on the
            ' next line makes the two values differ.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Every other parameter takes the row's current value; this one alone takes the
            ' Original value, which the WHERE clause needs to locate the row as it is stored.
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' A bare connection: no connection string is set in this method, so one has to be
            ' supplied, directly or through the Connection setter, before Fill or Update can reach
            ' the server.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' A one-element array, since the upper bound given is 0.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The column list matches the insert and update statements, and with no WHERE clause
            ' Fill loads every row of the table.
            Me._commandCollection(0).CommandText = "SELECT [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Density], [Dens Conc Wt], [Mole Weight], [Alpha Reactant Name], [Miscellaneous Info], [Density of Solution], [Melting Point], [Boiling Point], [Pressure], [Format Integer], [PrimaryKey] FROM [Materials List]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsMaterialsList_SQL_504_Dataset.Materials_ListDataTable) As Integer
            ' Assigned on every call, so the adapter always runs the command at index 0 with
            ' whatever connection that command currently holds.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is False the table's existing rows are kept and the fetched
            ' rows are added to them.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens the connection if it is closed and closes it again afterwards; the
            ' result is the number of rows added or refreshed, for example 0 when the database
            ' table is empty.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsMaterialsList_SQL_504_Dataset.Materials_ListDataTable) As Integer
            ' Sends each row by its RowState: Added rows go through the insert, Modified rows
            ' through the update and Deleted rows through the delete, while unchanged rows are
            ' skipped; the result is the number of rows successfully updated.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsMaterialsList_SQL_504_Dataset) As Integer
            ' Works like the table overload but reaches the rows through the DataSet, selecting
            ' its table by the name "Materials List".
            Return Me.Adapter.Update(dataSet, "Materials List")
        End Function
        
    End Class
    
End Namespace
