Option Strict Off
Option Explicit On

Namespace dsHeaderFooter_SQL_504_DatasetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class HeaderFooterTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' ClearBeforeFill starts as True, so by default each Fill call replaces the table's
            ' contents with what the query returns instead of adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' The adapter is built on first use. InitAdapter reads Me.Connection, so asking
                ' for the adapter can also create the connection.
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
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored first. Reading Me.Adapter below may run InitAdapter, which
                ' then picks up this new connection through the Connection getter. The explicit
                ' reassignments cover an adapter that was built earlier with the old connection.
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
                Dim i As Integer = 0
                ' This loop also moves the select command (CommandCollection(0)) to the new
                ' connection. The adapter's SelectCommand is not set here; Fill assigns it on each
                ' call.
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
                ' The command array is built on first access. InitCommandCollection reads
                ' Me.Connection, so its command uses whatever connection is current at that
                ' moment.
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' Maps the adapter's default source table name "Table" onto the "HeaderFooter" table,
            ' so column mappings for Fill and Update resolve against that table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "HeaderFooter"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Rows are deleted by key alone. The parameter size of 0 lets the provider infer the
            ' size from the value.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [HeaderFooter] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' Setting SourceVersion to Original makes the delete use the key the row had when it
            ' was loaded. This still finds the database row if the key was edited in memory before
            ' deletion.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Every column, including PrimaryKey, is written from the row's current values. A new
            ' row must therefore have its PrimaryKey set before Update is called.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [HeaderFooter] ([PrimaryKey], [HeaderFooterDescription], [HeaderText], [HeaderTextRTF], [FooterText], [FooterTextRTF]) VALUES (@PrimaryKey, @HeaderFooterDescription, @HeaderText, @HeaderTextRTF, @FooterText, @FooterTextRTF)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderFooterDescription", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderFooterDescription"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterText", Global.System.Data.SqlDbType.NVarChar, 0, "FooterText"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "FooterTextRTF"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The SET clause takes the current PrimaryKey and the WHERE clause takes the original
            ' one, so a key change is saved. For example, a row loaded with key 5 and edited to 7
            ' runs SET PrimaryKey = 7 WHERE PrimaryKey = 5. Only the key is compared, so the other
            ' columns are not checked against their loaded values.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [HeaderFooter] SET [PrimaryKey] = @PrimaryKey, [HeaderFooterDescription] = @HeaderFooterDescription, [HeaderText] = @HeaderText, [HeaderTextRTF] = @HeaderTextRTF, [FooterText] = @FooterText, [FooterTextRTF] = @FooterTextRTF WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderFooterDescription", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderFooterDescription"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderText", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderText"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeaderTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "HeaderTextRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterText", Global.System.Data.SqlDbType.NVarChar, 0, "FooterText"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FooterTextRTF", Global.System.Data.SqlDbType.NVarChar, 0, "FooterTextRTF"))
            ' @Original_PrimaryKey must stay the last parameter added. The next line finds it by
            ' position (Count - 1) to mark it as reading the Original row version.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is created with no connection string. A caller must set Connection,
            ' or its connection string, before Fill or Update can open it.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 0 gives a one-element array; index 0 is the only query this
            ' adapter exposes.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The query has no WHERE clause, so Fill always loads every row of HeaderFooter.
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [HeaderFooterDescription], [HeaderText], [HeaderTextRTF], [FooterText], [FooterTextRTF] FROM [HeaderFooter]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsHeaderFooter_SQL_504_Dataset.HeaderFooterDataTable) As Integer
            ' SelectCommand is assigned on each call rather than in InitAdapter, so the adapter
            ' always runs the command built with the current connection.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                ' When ClearBeforeFill is False, nothing is removed, and Fill adds the fetched
                ' rows to whatever the table already holds.
                dataTable.Clear
            End If
            ' The return value is the number of rows the adapter added or refreshed in dataTable.
            ' An empty HeaderFooter table gives 0.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsHeaderFooter_SQL_504_Dataset.HeaderFooterDataTable) As Integer
            ' Each Added, Modified or Deleted row runs the matching INSERT, UPDATE or DELETE built
            ' in InitAdapter, and Unchanged rows are skipped. The result is the count of rows
            ' successfully written.
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
End Namespace
