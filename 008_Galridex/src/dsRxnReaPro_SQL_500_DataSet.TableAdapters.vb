Option Strict Off
Option Explicit On

Namespace dsRxnReaPro_SQL_500_DataSetTableAdapters
    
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
        ''' Created on the first read of Adapter by InitAdapter and reused after that. It holds the
        ''' insert, update and delete commands, while its SelectCommand is assigned afresh by every
        ''' Fill call.
        ''' </summary>
        Private _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' The one connection shared by every command of this adapter. Because all commands point
        ''' at this same object, assigning a new one through the Connection setter moves them all
        ''' together.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Holds the query commands. Only index 0 exists: the full-table SELECT that Fill installs
        ''' as the adapter's SelectCommand.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill. It would default to False, but the constructor sets
        ''' it to True.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True so that, by default, Fill replaces a table's contents
        ''' instead of adding to them. The adapter, connection and commands are not built here; each
        ''' is created lazily on first use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' The first read runs InitAdapter, which reads Connection in turn, so reading
                ' Adapter can also create the connection as a side effect.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' The getter creates a bare connection on first read. The setter points every existing
        ''' write command and query command at the given object, so all of them stay on one
        ''' connection.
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
                ' The field is assigned before Adapter or CommandCollection is touched below. If
                ' either is still unbuilt, reading it here builds it, and its commands then pick
                ' up the new connection through the getter.
                Me._connection = value
                ' Each write command is checked for Nothing before its connection is set, so a
                ' command that has been cleared from the adapter is skipped rather than raising an
                ' error.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' SelectCommand is not set on its own here. After Fill has run it is the same
                ' object as CommandCollection(0), so this loop updates it as well.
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
        ''' Lazy like Adapter. The first read calls InitCommandCollection, which reads Connection
        ''' and may create the connection.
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
        ''' When True, Fill empties the target table first. When False, fetched rows are merged into
        ''' the existing ones: DataAdapter.Fill refreshes rows whose primary key is already present,
        ''' if the table defines a key, and appends the rest.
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
        ''' Builds the adapter and its three write commands. Each parameter names a DataTable source
        ''' column, and during Update the adapter copies that column from each row into the
        ''' parameter. Source column strings keep the spaces of the column names, while parameter
        ''' names use underscores, so the two must not be confused when editing. A size of 0 lets
        ''' SqlClient take the size from each value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the default name DataAdapter gives a first result set. This mapping links
            ' that name to the Reactions table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Reactions"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Deletes match on the key alone. If no stored row has that key, the command affects
            ' zero rows, and DataAdapter.Update then raises a DBConcurrencyException by default.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Reactions] WHERE ([PrimaryKey] = @Original_PrimaryKey)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            ' A deleted row has no current values, so the key has to be read from the Original
            ' version, which holds the value as loaded. The indexer targets the last parameter
            ' added, so @Original_PrimaryKey must remain the last one added.
            Me._adapter.DeleteCommand.Parameters(Me._adapter.DeleteCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' PrimaryKey is written from the row's own value, so this statement has the database
            ' store whatever key the row carries. The column list matches the SELECT in
            ' InitCommandCollection.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Reactions] ([PrimaryKey], [Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic]) VALUES (@PrimaryKey, @Reaction_Name, @Date, @Input_Grams, @No_of_Reactants, @InputGrams_Index, @Input_mLs_not_Grms, @No_of_Products, @Reactant_SigFig, @Solvent_SigFig, @Density_SigFig, @Weight_Label, @Volume_Label, @Moles_Label, @Reaction_No, @Find_No, @Experimental, @ExperimentalRTF, @Notebook_Number, @Page_Number, @Subject, @Project_Number, @Format_String2, @Graphic, @Graphic_Picture, @PrintPageBreakAfterReactants, @PrintPageBreakAfterProducts, @PrintPageBreakAfterGraphic, @PrintPageBreakAfterGraphic_Picture, @PrintPageBreakAfterExperimental, @HeightForExpGraphic)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' For text commands SqlClient binds parameters by name, so the order of these Add
            ' calls need not follow the column list. Each value comes from the row's current
            ' version.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Reaction Name"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Date", Global.System.Data.SqlDbType.DateTime, 0, "Date"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Input_Grams", Global.System.Data.SqlDbType.NVarChar, 0, "Input Grams"))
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
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_No", Global.System.Data.SqlDbType.Int, 0, "Reaction No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_No", Global.System.Data.SqlDbType.Int, 0, "Find No"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Experimental", Global.System.Data.SqlDbType.NVarChar, 0, "Experimental"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExperimentalRTF", Global.System.Data.SqlDbType.NVarChar, 0, "ExperimentalRTF"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notebook_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Notebook Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Page_Number", Global.System.Data.SqlDbType.Int, 0, "Page Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Subject", Global.System.Data.SqlDbType.NVarChar, 0, "Subject"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Project_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Project Number"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Format_String2", Global.System.Data.SqlDbType.NVarChar, 0, "Format String2"))
            ' The two graphic columns travel as VarBinary: the row's byte arrays are sent
            ' unchanged, and a DBNull value stores NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Graphic_Picture", Global.System.Data.SqlDbType.VarBinary, 0, "Graphic_Picture"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterReactants", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterReactants"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterProducts", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterProducts"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterGraphic_Picture", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterGraphic_Picture"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrintPageBreakAfterExperimental", Global.System.Data.SqlDbType.Int, 0, "PrintPageBreakAfterExperimental"))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeightForExpGraphic", Global.System.Data.SqlDbType.Int, 0, "HeightForExpGraphic"))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The SET clause uses the row's current key and the WHERE clause uses its original
            ' key, so editing the key rewrites the stored row rather than adding a new one. For
            ' example, a row loaded with key 7 and edited to 9 sends @PrimaryKey = 9 and
            ' @Original_PrimaryKey = 7, so the record stored under 7 becomes record 9.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Reactions] SET [PrimaryKey] = @PrimaryKey, [Reaction Name] = @Reaction_Name, [Date] = @Date, [Input Grams] = @Input_Grams, [No of Reactants] = @No_of_Reactants, [InputGrams Index] = @InputGrams_Index, [Input mLs not Grms] = @Input_mLs_not_Grms, [No of Products] = @No_of_Products, [Reactant SigFig] = @Reactant_SigFig, [Solvent SigFig] = @Solvent_SigFig, [Density SigFig] = @Density_SigFig, [Weight Label] = @Weight_Label, [Volume Label] = @Volume_Label, [Moles Label] = @Moles_Label, [Reaction No] = @Reaction_No, [Find No] = @Find_No, [Experimental] = @Experimental, [ExperimentalRTF] = @ExperimentalRTF, [Notebook Number] = @Notebook_Number, [Page Number] = @Page_Number, [Subject] = @Subject, [Project Number] = @Project_Number, [Format String2] = @Format_String2, [Graphic] = @Graphic, [Graphic_Picture] = @Graphic_Picture, [PrintPageBreakAfterReactants] = @PrintPageBreakAfterReactants, [PrintPageBreakAfterProducts] = @PrintPageBreakAfterProducts, [PrintPageBreakAfterGraphic] = @PrintPageBreakAfterGraphic, [PrintPageBreakAfterGraphic_Picture] = @PrintPageBreakAfterGraphic_Picture, [PrintPageBreakAfterExperimental] = @PrintPageBreakAfterExperimental, [HeightForExpGraphic] = @HeightForExpGraphic WHERE ([PrimaryKey] = @Original_PrimaryKey)"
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
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Reaction_No", Global.System.Data.SqlDbType.Int, 0, "Reaction No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Find_No", Global.System.Data.SqlDbType.Int, 0, "Find No"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Experimental", Global.System.Data.SqlDbType.NVarChar, 0, "Experimental"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExperimentalRTF", Global.System.Data.SqlDbType.NVarChar, 0, "ExperimentalRTF"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notebook_Number", Global.System.Data.SqlDbType.NVarChar, 0, "Notebook Number"))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Page_Number", Global.System.Data.SqlDbType.Int, 0, "Page Number"))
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
            ' Reads the same source column as @PrimaryKey, but the next line switches it to the
            ' Original version. That switch works only while this parameter is the last one added.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryKey", Global.System.Data.SqlDbType.Int, 0, "PrimaryKey"))
            Me._adapter.UpdateCommand.Parameters(Me._adapter.UpdateCommand.Parameters.Count - 1).SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub
        
        ''' <summary>
        ''' Creates the shared connection with no connection string set by this method. A connection
        ''' string has to be set on this object, or another connection assigned through Connection,
        ''' before Fill or Update tries to open it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' A one-element array, so index 0 is the only valid slot.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Has no WHERE clause, so every row of Reactions is read, including both binary
            ' graphic columns. The column list matches the insert and update commands, so the same
            ' DataTable columns round-trip.
            Me._commandCollection(0).CommandText = "SELECT [PrimaryKey], [Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic] FROM [Reactions]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Returns the number of rows DataAdapter.Fill reports as added or refreshed. If the
        ''' connection is closed, the adapter opens it for this call and closes it afterwards; if it
        ''' is already open, it is left open.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsRxnReaPro_SQL_500_DataSet.ReactionsDataTable) As Integer
            ' Assigned on every call. Fill always runs the full-table query, even if something
            ' else changed the adapter's SelectCommand in between.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                ' Clear drops all rows, including any unsaved edits. Changes not yet sent through
                ' Update are lost at this point.
                dataTable.Clear
            End If
            ' For example, with ClearBeforeFill True, a table holding 5 rows and 12 rows in the
            ' database: the 5 are cleared, 12 are loaded, and 12 is returned.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' DataAdapter.Update chooses a command by each row's state: Added rows use INSERT,
        ''' Modified rows use UPDATE, Deleted rows use DELETE, and Unchanged rows are skipped. For
        ''' example, 2 added, 1 modified, 1 deleted and 10 unchanged rows run 4 statements, and 4 is
        ''' returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsRxnReaPro_SQL_500_DataSet.ReactionsDataTable) As Integer
            ' Rows are sent one at a time, and this method opens no transaction of its own. If a
            ' row fails, rows written before it stay written and have had their changes accepted,
            ' while the failing row and those after it keep their pending state.
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
End Namespace
