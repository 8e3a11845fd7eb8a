Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb

Module PublicRoutinesModule

    Sub Main()

        'Responsible for actually getting the program running!
        Dim NewMDIParent As New DatabaseRepairForm

        ' ShowDialog runs the message loop until the form closes, and then Main returns.
        NewMDIParent.ShowDialog()

    End Sub

    Public Sub RefreshNumberOfRecordsLabels(Optional ByVal TableSelection As TableType = TableType.All)

        ' Sub to refresh the 3 labels that list the current record number and
        ' total number of records in the main Form's datagrid tables

        Try
            With MainForm

                ' All matches every branch, so each label is updated.
                If TableSelection = TableType.All Or TableSelection = TableType.Reactions Then
                    ' RowCount - 1 assumes the grid counts its trailing new-record row in
                    ' RowCount. An unbound or empty grid has no CurrentRow, and the empty Catch
                    ' then leaves the label as it was.
                    .lblNoOfReactionRecords.Text = "Record " & CStr(.dbgReactionsGrid.CurrentRow.Index + 1) & _
                                                   " of " & CStr(.dbgReactionsGrid.RowCount - 1)
                End If

                If TableSelection = TableType.All Or TableSelection = TableType.Reactants Then
                    .lblNoOfReactantRecords.Text = "Record " & CStr(.dbgReactantsGrid.CurrentRow.Index + 1) & _
                                                   " of " & CStr(.dbgReactantsGrid.RowCount - 1)
                End If


                If TableSelection = TableType.All Or TableSelection = TableType.Products Then
                    .lblNoOfProductRecords.Text = "Record " & CStr(.dbgProductsGrid.CurrentRow.Index + 1) & _
                                                  " of " & CStr(.dbgProductsGrid.RowCount - 1)
                End If

            End With

        Catch ex As Exception


        End Try


    End Sub

    Public Sub CheckForDuplicateRecords()

        ' Routine to find duplicate records in Reactants or Products tables
        ' of the current open database.
        ' The table to be checked is selected using the public variable 'CheckDuplicates'.

        ' Routine uses an SQL Select command to create the appropriate dataset as a filter 
        ' so it can best highlight many of the duplicate reactants/products, but those 
        ' deleted need not be from amongst this group
        ' Base assumption made in here though, is that any duplicate records found
        ' will have been entered on the immediately following record (sequence number), not 
        ' stored elsewhere in the database. As a result, when a duplicate is found, the
        ' filtered dataset is reformed into the original table name, and then
        ' viewed from the next record after the most recent record earlier in the table 

        Dim Reaction As String
        Dim ReactantProductCounter1, ReactantProductCounter2 As Integer
        Dim Number1, Number2 As Integer
        Dim DuplicateExists As Boolean
        Dim LastRecord As Integer
        Dim DASQL As OleDbDataAdapter
        Dim TempDataset As DataSet
        Dim SQL_Select As String
        Dim TableName, NumberField As String
        Dim TypeIndex As InstructionsForm.Check_FixToolType
        Dim Index1, Index2 As Integer
        Dim ItemNumber As String

        ' Reload everything first, because a previous duplicate hit called FillDataset with a
        ' clear, which left only one reaction's Reactants or Products rows and an empty Reactions
        ' table.
        RefreshDataset()

        ' Set Reactants or Products to be referenced -----------------------------

        If CheckDuplicates = CheckDuplicatesType.Reactants Then
            TableName = "Reactants"
            NumberField = "Reactant Number"
        Else
            TableName = "Products"
            NumberField = "Product Number"
        End If
        '---------------------------------------------------------------------------

        Dim BackupForm As New BackupDataBaseForm

        ' Refresh paints the progress form now, since the search loop below runs without pumping
        ' messages.
        BackupForm.Show()
        BackupForm.Refresh()

        ' One scratch dataset is reused for every reaction and cleared before each fill.
        TempDataset = New DataSet

        ' Start from public variable last duplicate reaction, as defined
        ' when current view of the duplicate reaction is ended  

        For Index1 = LastReaction To DS_GalridexDataset.Tables("Reactions").Rows.Count - 1

            ' Current duplicate reaction name subject to comparison of table contents:

            Reaction = DS_GalridexDataset.Tables("Reactions").Rows(Index1)("Reaction Name").ToString()

            ' Single quotes in the name are doubled so the SQL string literal stays intact.
            SQL_Select = "SELECT * FROM [" & TableName & "] WHERE [Reaction Name] LIKE '" & Reaction.Replace("'", "''") & _
                    "' ORDER BY [Reaction Name], [" & NumberField & "]"

            DASQL = New OleDbDataAdapter(SQL_Select, MainForm.OleDbConnection1)
            ' Maps the adapter's default "Table" result onto TableName, so the rows can be read
            ' back as Tables(TableName).
            DASQL.TableMappings.Add("Table", TableName)

            ' Without this Clear, rows from earlier reactions would pile up and be compared with
            ' this one.
            TempDataset.Clear()
            DASQL.Fill(TempDataset)

            Index2 = 1
            ' With 0 or 1 rows the outer loop below does not run, so that reaction is skipped.
            LastRecord = TempDataset.Tables(TableName).Rows.Count

            ' Compare each record with all of the following records
            For ReactantProductCounter1 = 0 To LastRecord - 2   'last record can't be duplicate

                ItemNumber = TempDataset.Tables(TableName).Rows(ReactantProductCounter1)(NumberField).ToString()
                ' A blank number becomes -1, so two blank numbers count as a duplicate pair; text
                ' that is not a number makes CInt throw.
                If ItemNumber.Trim = "" Then Number1 = -1 Else Number1 = CInt(ItemNumber)

                ' Index2 is always ReactantProductCounter1 + 1, so each pair is compared once; 3
                ' rows give (0,1), (0,2) and (1,2).
                For ReactantProductCounter2 = Index2 To LastRecord - 1

                    ItemNumber = TempDataset.Tables(TableName).Rows(ReactantProductCounter2)(NumberField).ToString()
                    If ItemNumber.Trim = "" Then Number2 = -1 Else Number2 = CInt(ItemNumber)

                    DuplicateExists = (Number1 = Number2)   ' check if the two records are duplicates

                    If DuplicateExists And LastRecord > 1 Then  ' instance of duplicate record(s) at least

                        ' Reform the basic dataset circumventing the popup form if more than 1 record
                        SQL_Select = "SELECT * FROM [" & TableName & "] WHERE [Reaction Name] LIKE '" & Reaction.Replace("'", "''") &
                                "'ORDER BY [Reaction Name], [" & NumberField & "]"
                        ' Replaces the whole shared dataset with only this reaction's rows, so the
                        ' bound grid shows just the records to fix.
                        FillDataset(SQL_Select, TableName, True)
                        RefreshNumberOfRecordsLabels(TableType.All)

                        ' Call subroutine to show instructions on the format of what data is needed
                        ' in which cells of the record.  Also gives guidings as to what is working 
                        ' with the current duplicate reaction

                        If CheckDuplicates = CheckDuplicatesType.Reactants Then
                            TypeIndex = InstructionsForm.Check_FixToolType.CheckForDuplicateReactants
                        Else
                            TypeIndex = InstructionsForm.Check_FixToolType.CheckForDuplicateProducts
                        End If

                        ' The progress form is closed before the modal instructions form opens.
                        BackupForm.Dispose()
                        ShowInstructions(TypeIndex)

                        ' Saves the current reaction rather than the next one, so the next check
                        ' starts again at this reaction and finds any duplicates left in it.
                        LastReaction = Index1           ' Save the latest reaction that has been worked on
                        Return                          ' Leave subroutine when here

                    End If
                Next
                Index2 += 1
            Next
        Next

        BackupForm.Dispose()
        MessageBox.Show("No Duplicate " & TableName & " Found", "Check Duplicate " & TableName, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Resets the resume point so the next full check starts at the first reaction.
        LastReaction = 0

    End Sub

    Public Sub ShowInstructions(ByVal ToolType As InstructionsForm.Check_FixToolType)

        ' Displays the instructions form to user to show what data in which
        ' cell values need.  Two main types shown, Reactants and Products.  Can
        ' also be called from the Open Database button to give a general introduction
        ' to users and if they want to see again or turn off instructions

        Dim Instructions As New InstructionsForm

        ' Set before ShowDialog so the form knows which guidance to show when it loads.
        Instructions.ToolType = ToolType    ' pass reactant, product or open database type to identify what to show and do
        Instructions.ShowDialog()

    End Sub

    Public Sub CommonFileDialogSettings(ByRef DialogBox As OpenFileDialog)
        ' Used to set all the common property settings required that are common for all 
        ' OpenFileDialog windows, whether for read or saving file dialogues.  Has to be
        ' called on each occurrance of using an OpenFileDialog as these properties are
        ' reset at the end of each use

        'NOTE: Unable to set combobox for allow only at specific directory for file search
        ' but custom view is set to enable the Look In menu to show only application and Data directories only

        Dim CurrentDirectory As String

        DialogBox.CheckFileExists = True
        DialogBox.CheckPathExists = True
        DialogBox.AddExtension = True
        DialogBox.DefaultExt = "cdb"
        DialogBox.Filter = "GALRIDEX Database Files (*.cdb)|*.cdb"
        DialogBox.Title = "Open a GALRIDEX Database for Repair"
        DialogBox.ValidateNames = True

        ' Do not specify a file name to check as too specific, will create a list combobox
        ' of all cdb files in default (as set in InitialDirectory) folder ready to open

        CurrentDirectory = Command()
        DialogBox.InitialDirectory = CurrentDirectory


    End Sub

    Public Sub OpenDatabase()

        ' Routine used when the Open Database button is clicked.
        ' It opens a file:open windows to use to select an appropriate .cdb database
        ' to repair

        Dim OpenDialog As New OpenFileDialog
        Dim TextLine As String
        Dim Response As DialogResult
        Dim BackupFlag As Boolean

        ' First ask user if a backup copy of the .cdb database required

        TextLine = "Make a backup copy of the Database to repair?"

        ' Button1 makes Yes, the backup, the default answer.
        Response = MessageBox.Show(TextLine, "Backup Database?", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button1)

        Dim BackupForm As New BackupDataBaseForm

        If (Response = DialogResult.Yes) Then
            BackupFlag = True
        Else
            BackupFlag = False
        End If

        ' Make the main form programming object the active form

        With MainForm

            ' Link dataset to main form dataset from [public] Galridex Dataset (RxnReacPro)
            ' Then set all settings common to all file dialogue boxes

            DS_GalridexDataset = .Dataset_RxnReacPro1
            CommonFileDialogSettings(OpenDialog)

            ' If a valid file selected, open the file for read only

            If OpenDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim DBFileName As String

                DBFileName = OpenDialog.FileName
                ' PathName is what the connection string below is built from.
                DBFileNameInfo.PathName = DBFileName    ' save the PathName of the file
                .Text = "GALRIDEX - " & DBFileName         ' Set title of app to include database name for repair

                ' Create a backup of the current database if required
                If BackupFlag Then
                    BackupForm.Show()
                    BackupForm.Refresh()
                    ' The copy is taken before the connection points at the file and before
                    ' anything is read from it.
                    BackupDatabase(DBFileName)
                    BackupForm.Dispose()
                End If

                ' Change the connection string from MAIN form OleDbConnection Data Source [public] DBFileNameInfo
                .OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBFileNameInfo.PathName & ";User Id=admin;Password=;"

                ' Now get the Dataset matching the table structure above and from the Galridex database using the
                ' connection and new Data Adapters

                ' open the database and read in the table definitions and data

                RefreshDataset()

                ' Attach dataset database items to repair/edit/error prone grids

                With MainForm

                    .dbgReactionsGrid.DataSource = New RepairDataView(DS_GalridexDataset.Tables("Reactions"))
                    .dbgReactantsGrid.DataSource = New RepairDataView(DS_GalridexDataset.Tables("Reactants"))
                    .dbgProductsGrid.DataSource = New RepairDataView(DS_GalridexDataset.Tables("Products"))

                    ' Runs again here because the grids were not yet bound when RefreshDataset
                    ' updated the labels.
                    RefreshNumberOfRecordsLabels(TableType.All)

                End With

            Else
                ' Do nothing if Cancel clicked
            End If
        End With
    End Sub

    Public Sub BackupDatabase(ByVal DatabaseName As String)

        ' Make a backup of the selected database in case it gets destroyed during repair work
        ' Copy the file to the same directory as the original file but change the last
        ' three letters of the original .cdb extension in the full path of .cdb to .bak
        ' Also check if an earlier .bak file exists.  If so, increment the number between the 
        ' letter b and k for the new name

        Dim BackupFile As String
        Dim Index, FileCounter As Integer
        Dim fsys As Microsoft.VisualBasic.MyServices.FileSystemProxy

        ' Make the new backup database to replace the original

        'Build the name of the file, removing the c from cdb and 
        'incrementing number if original bak file already exists

        Index = DatabaseName.IndexOf(".cdb", StringComparison.OrdinalIgnoreCase)

        BackupFile = DatabaseName
        ' Expects the path to contain ".cdb"; the first match, case-insensitive, is used. Index
        ' points at the dot, so "bak" fills the three characters after it.
        BackupFile = BackupFile.Remove(Index + 1, 3)    'remove "cdb" from "xxx.cdb" in the path name
        BackupFile = BackupFile.Insert(Index + 1, "bak")

        ' If a bak file already exist, keep incrementing the number between b and k
        ' in "bak" until a number is found that is not used for a current bak file

        fsys = My.Computer.FileSystem
        If fsys.FileExists(BackupFile) Then
            FileCounter = 2
            While fsys.FileExists(BackupFile)
                ' Replaces the "k" with the counter: C:\Data\x.cdb gives x.bak, then x.ba2, x.ba3
                ' and so on while those files exist.
                BackupFile = BackupFile.Remove(Index + 3, 1)
                BackupFile = BackupFile.Insert(Index + 3, CStr(FileCounter))
                FileCounter = FileCounter + 1
            End While
        End If

        ' The loop ensures the target name is free, so this copy never has to overwrite.
        fsys.CopyFile(DatabaseName, BackupFile)

    End Sub

    Public Sub RefreshDataset()

        Dim BackupForm As New BackupDataBaseForm
        Dim connection1 As OleDbConnection
        Dim DochemDA As OleDbDataAdapter
        Dim ReactantsDA As OleDbDataAdapter
        Dim ProductsDA As OleDbDataAdapter
        Dim SQL As String

        BackupForm.Show()
        BackupForm.Refresh()

        connection1 = New OleDbConnection()                 ' set the connection to the database
        ' The connection object is the main form's shared connection, so Close below also closes
        ' it for everyone else.
        connection1 = MainForm.OleDbConnection1             ' set the connection to the currently selected database
        ' Opening it once keeps a single connection open across all three fills instead of each
        ' Fill opening and closing its own.
        connection1.Open()

        ' Set all the SQL commands to access the database tables for dataset
        ' DO all reactions now, but later have the RS record by table visible be defined by reaction name
        ' not based on sequence number
        SQL = "SELECT * From Reactions Order by [Reaction Name]"
        DochemDA = New OleDbDataAdapter(SQL, connection1)

        ' Do reactants and product now from for full dataset needs
        SQL = "SELECT * From Reactants Order by [Reaction Name], [Reactant Number]"
        ReactantsDA = New OleDbDataAdapter(SQL, connection1)

        SQL = "SELECT * From Products Order by [Reaction Name], [Product Number]"
        ProductsDA = New OleDbDataAdapter(SQL, connection1)

        ' Fill and display the Dataset tables with data within

        AllowGridsToAddRows(False)
        DochemDA.Fill(DS_GalridexDataset, "Reactions")
        ReactantsDA.Fill(DS_GalridexDataset, "Reactants")
        ProductsDA.Fill(DS_GalridexDataset, "Products")
        AllowGridsToAddRows(True)

        Application.DoEvents()
        ' On the first open the grids are not yet bound, so this call can leave the labels
        ' unchanged.
        RefreshNumberOfRecordsLabels()
        connection1.Close()

        BackupForm.Dispose()

    End Sub

    Public Sub FillDataset(ByVal SQL_Select As String, ByVal TableName As String, ByVal ClearDataset As Boolean)

        ' Used to update a specified single dataset for a database table
        ' Called to update the dataset to a dataset filtered from a select statement based on combining 
        ' criteria - used for the check duplicate reactants/products and new reaction utilities

        Dim DA_SQL As OleDbDataAdapter

        ' Recreate the dataset based on an SQL statement that has the appropriate
        ' ordering and filtering needed for a particular task.

        DA_SQL = New OleDbDataAdapter(SQL_Select, MainForm.OleDbConnection1)

        DA_SQL.TableMappings.Add("Table", TableName)

        ' Clear empties every table in the shared dataset, not only TableName; without it the rows
        ' are appended to what is already there.
        If ClearDataset Then DS_GalridexDataset.Clear()
        AllowGridsToAddRows(False)
        DA_SQL.Fill(DS_GalridexDataset)
        AllowGridsToAddRows(True)

    End Sub

    ' Mono: a grid bound to an empty table makes its new-record row current, and so adds a pending row to the
    ' table, when a fill resets the table; the grids therefore take no new rows while the tables fill. Their
    ' labels, counted meanwhile without the new-record row, are counted again after it (each on its own, since
    ' an empty grid has no current row there).
    Private Sub AllowGridsToAddRows(ByVal Allow As Boolean)
        MainForm.dbgReactionsGrid.AllowUserToAddRows = Allow
        MainForm.dbgReactantsGrid.AllowUserToAddRows = Allow
        MainForm.dbgProductsGrid.AllowUserToAddRows = Allow
        If Allow Then
            RefreshNumberOfRecordsLabels(TableType.Reactions)
            RefreshNumberOfRecordsLabels(TableType.Reactants)
            RefreshNumberOfRecordsLabels(TableType.Products)
        End If

    End Sub


End Module
