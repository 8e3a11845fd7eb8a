Imports Microsoft.VisualBasic.FileIO
Imports TXTextControl

Imports TXTextControl.Windows.Forms
Imports BrariRen.PrintForm
Imports FENNODEX201

Partial Module PublicRoutinesModule



#Region "Export Records Routines"

    ''' <summary>
    ''' Returns True when NewDataset already holds a reaction matching FilterString, whether that
    ''' reaction is then replaced or kept. Returns False when none matches.
    ''' </summary>
    Public Function CheckIfCurrentRxnExists(ByVal FilterString As String,
                                            ByVal ReactionName As String,
                                            ByVal NewDataset As dsExportDB_SQL_504_Dataset) As Boolean

        Dim Reactions As DataTable = DataSetSQL_Reactions.Reactions
        ' This function checks whether the User's database,new dataset to import, 
        ' has records with the same name as the current Reaction

      
        Dim CurrentRxn As DataRow() = NewDataset.Reactions.Select(FilterString)
        Dim DataRowCurrent As DataRow
        Dim RxnRow As dsRxnReaPro_SQL_500_DataSet.ReactantsRow
        Dim ProdRow As dsRxnReaPro_SQL_500_DataSet.ProductsRow

        ' OverwriteReaction is called only for Yes and No. OverWrite is tested again after that
        ' call, so the branch below follows whatever value it holds then.
        If CurrentRxn.Length > 0 Then

            ' If the current reaction exists in both datasets then overwrite it
            If OverWrite = OverWriteType.Yes Or OverWrite = OverWriteType.No Then : OverwriteReaction(ReactionName) : End If

            ' If the user wants to overwrite this reaction record enter the following

            If OverWrite = OverWriteType.Yes Or OverWrite = OverWriteType.Always Then

                ' Export Rxn table in Export Records database
                ' The following code finds the latest Primary Key in the Reactions table of the Export database and adds a 1 to it
                ' Each reaction has a unique Primary key and shares the same value in the Reaction PrimaryKey in Products, Reactants and Status

                Dim PK As Integer = 0

                ' This finds the largest key in the export Reactions table. With an empty table PK
                ' stays 0 and the seed becomes 1; keys 3, 7 and 12 give a seed of 13.
                For Each ReactRow As dsExportDB_SQL_504_Dataset.ReactionsRow In ExportRecordsForm.DataSetSQL_ExportDB.Reactions
                    If PK < ReactRow.PrimaryKey Then PK = ReactRow.PrimaryKey
                Next
                PK += 1
                ExportRecordsForm.DataSetSQL_ExportDB.Reactions.PrimaryKeyColumn.AutoIncrementSeed = PK
                '***************************************************************************************************************************


                ' At this point, we know that we are to replace the existing reaction held in the user's database
                ' by the newly imported version. The easiest to do it is to delete all records held in the Reactions, Reactants and Products 
                ' of the User's database. Delete the records, and then add the new ones. However, there remains one problem
                ' You can delete Child rows but you can not delete parent rows unless you set all the associated Foreign Keys in the Reactants and Products
                ' to NULL. At this stage I can't think of another way of doing it - so lets get on with it.

                CurrentRxn = NewDataset.Reactants.Select(FilterString)

                ' Delete the Reactants
                For Each DataRowCurrent In CurrentRxn
                    ' Only Reactants and Products rows are marked deleted here. The Reactions row
                    ' itself is not deleted, and nothing is sent to the database.
                    DataRowCurrent.Delete()
                Next
                ' At this stage I have marked the rows deleted but not yet updated the database

                ' Delete the Products
                CurrentRxn = NewDataset.Products.Select(FilterString)
                For Each DataRowCurrent In CurrentRxn
                    DataRowCurrent.Delete()
                Next
                Return True
            ElseIf OverWrite = OverWriteType.No Or OverWrite = OverWriteType.Never Then
                Return True
            End If
        Else
            Return False
        End If
        CurrentRxn = Nothing
        DataRowCurrent = Nothing
        RxnRow = Nothing
        ProdRow = Nothing
        CurrentRxn = NewDataset.Reactions.Select(FilterString)
        Reactions = Nothing
    End Function
    ''' <summary>
    ''' Copies one reaction selected by FilterString, with its reactants and products, from the open
    ''' database into the export dataset. Add creates a new export row. Any other value rewrites the
    ''' first matching export row in place, and the children are always appended as new rows.
    ''' </summary>
    Public Sub WriteDataToExportDB(ByVal intCurrentRow As Integer,
                            ByVal FilterString As String,
                            ByVal AddEdit As ExportAddEdit,
                            Optional ByVal PrimaryKey As Integer = 0)

        With ExportRecordsForm ' I I drop the With statement there is no performance improvement.

            ' AddEditAction: Dim the variable. If Add then use with New rows else use database values
            ' Set the Instance of the Export datables to work with
            ' Dim the Export table rows and assign

            .DataSetSQL_ExportDB.Reactions.PrimaryKeyColumn.AutoIncrement = True

            Dim ReactExport As DataRow
            .DataSetSQL_ExportDB.Reactants.PrimaryKeyColumn.AutoIncrement = True

            .DataSetSQL_ExportDB.Products.PrimaryKeyColumn.AutoIncrement = True


            ' Dim the Reactions table and assign values

            If AddEdit = ExportAddEdit.Add Then
                ' The new row is filled while still detached and is added to the table only after
                ' FillRows.
                ReactExport = .DataSetSQL_ExportDB.Reactions.NewRow

            Else

                Dim RowsExisting As DataRow() = .DataSetSQL_ExportDB.Reactions.Select(FilterString)
                ' Edit expects a matching row in the export table; with no match, index 0 throws.
                ReactExport = RowsExisting(0)

            End If


            ' Dim the Remaining database tables and assign values
            ' Dim the database tables and datarows for the Database to be imported or the one open Default, or the main Step Record Database
            Dim ReactCurrent As dsRxnReaPro_SQL_504_Dataset.ReactionsRow

            ' When saving pr exporting, PrimaryKey = 0 hen use the PrimaryKey from the record in the open database
            ' When we import a database this PK value comes from the datbase being imported

            If PrimaryKey = 0 Then

                Dim RowsCurrent As dsRxnReaPro_SQL_504_Dataset.ReactionsRow() = _
                    DataSetSQL_Reactions.Reactions.Select(FilterString)
                ' The source is the first match of FilterString in the open database; an empty
                ' match throws.
                ReactCurrent = RowsCurrent(0)

            Else

                Dim RowsCurrent As dsRxnReaPro_SQL_504_Dataset.ReactionsRow() = _
                DataSetSQL_Reactions.Reactions.Select(FilterString)
                ReactCurrent = RowsCurrent(0)


                ' There is no Primarkey value for this record because it is in a new database. to create this Primary Key frim hte PrimaryKey column, reft click it and select Properties and scroll down to autoincrement set this to the Primarykey and make autoimcrrement True
                ' In this Export module, take the Primakey inserted then add +1 to this PrimaryKey value and set the autoincrementseed to this value

                '  Just using the PrimaryKey = 0 of the row imported from the database to be imported fails because if it is the same a s one already in our database an error is triggered becasue equal PrimaryKeys  are not allowed. What this piece of code does is to takee the Largest Primary Key, Add 1 to it (lets make it 1000) and insert this as the seed value. The autoincrement function then adds the row an increments the primary key by +1. Therefore, if have two databases, one of which I created using step records, and the other when as I mentioned, I inserted the records (screwing up the Primary Key seed value), a unique PrimaryKey is inserted with a +1 in both iniritaly and subesequent Primary Keys.
            End If


            ' Dim the loop integer
            Dim inxC As Integer = 0

            ' On Add the new key is the largest export key plus 1, which is passed to FillRows and
            ' also used as the seed. On Edit inxC stays 0 and FillRows leaves the existing key
            ' alone.
            If AddEdit = ExportAddEdit.Add Then

                For Each ReactRow As dsExportDB_SQL_504_Dataset.ReactionsRow In .DataSetSQL_ExportDB.Reactions

                    If inxC < ReactRow.PrimaryKey Then inxC = ReactRow.PrimaryKey
                Next


                ' Fill the Export table with the data found in the Current (database to be imported into the User's open database) 
                ' Filter out the Reaction in question, fill up the Export Reactions' table row, then set the new datbase primtary key to reflect this latest addition


                inxC = inxC + 1
                .DataSetSQL_ExportDB.Reactions.PrimaryKeyColumn.AutoIncrementSeed = inxC

            End If


            ' Update the datatable row

            FillRows(ReactExport, ReactCurrent, "Reactions", inxC, AddEdit)

            Dim RowReact As dsExportDB_SQL_504_Dataset.ReactionsRow = ReactExport

            If AddEdit = ExportAddEdit.Add Then
                .DataSetSQL_ExportDB.Reactions.AddReactionsRow(RowReact)
            Else
                ' The datatable row has already been updated

            End If

            ' Dim the Reactants table and assign values

            .DataSetSQL_ExportDB.Reactants.PrimaryKeyColumn.AutoIncrement = True
            Dim RowsCurrentReacant As DataRow() = _
                DataSetSQL_Reactions.Reactants.Select(FilterString)
            For Each RowCurrentRect As DataRow In RowsCurrentReacant
                Dim ReactantExport As DataRow = .DataSetSQL_ExportDB.Reactants.NewRow
                ' ReactantsSeedNo advances once per child row and is not reset here, so reactant
                ' keys keep counting across reactions. ProductsSeedNo below works the same way.
                FillRows(ReactantExport, RowCurrentRect, "Reactants", ReactantsSeedNo)
                ReactantsSeedNo = ReactantsSeedNo + 1
                Dim RowReactant As dsExportDB_SQL_504_Dataset.ReactantsRow = ReactantExport
                ' SetParentRow links the child to the export reaction through the dataset
                ' relation, in addition to the "Reaction PrimaryKey" value that FillRows writes
                ' from MsgNo.
                RowReactant.SetParentRow(RowReact)
                .DataSetSQL_ExportDB.Reactants.AddReactantsRow(RowReactant)
            Next

            ' Dim the Products table and assign values
            Dim RowsCurrentProduct As DataRow() = _
            DataSetSQL_Reactions.Products.Select(FilterString)

            For Each RowCurrentProduct As DataRow In RowsCurrentProduct
                Dim ProductExport As DataRow = .DataSetSQL_ExportDB.Products.NewRow
                FillRows(ProductExport, RowCurrentProduct, "Products", ProductsSeedNo)
                ProductsSeedNo = ProductsSeedNo + 1
                Dim RowProduct As dsExportDB_SQL_504_Dataset.ProductsRow = ProductExport
                RowProduct.SetParentRow(RowReact)
                .DataSetSQL_ExportDB.Products.AddProductsRow(RowProduct)
            Next

        End With

    End Sub

    ''' <summary>
    ''' MsgNo carries the reaction key from the FillRows call for "Reactions" to the later calls for
    ''' "Reactants" and "Products", which write it into "Reaction PrimaryKey". The reaction row must
    ''' therefore be filled before its children, with no other "Reactions" call in between.
    ''' </summary>
    Private MsgNo As Long
    ''' <summary>
    ''' Copies one row column by column according to TableName. PrimaryKey is the key written for
    ''' tables whose key is assigned here, and AddEdit matters only for Reactions.
    ''' </summary>
    Public Sub FillRows(ByVal DataRowDestination As DataRow,
                            ByVal DataRowSource As DataRow,
                            ByVal TableName As String,
                            Optional ByVal PrimaryKey As Integer = 1000,
                            Optional ByVal AddEdit As ExportAddEdit = ExportAddEdit.Add)

        Try
            ' Transfer data from source datasets to destination datasets
            ' Dim and assign values
            ' table the we will be working on


            Dim c As New DataColumn      ' Dim each colomn in the DataSet


            ' When it transfers to NULL the datarow says DBNull object

            If TableName = "Materials List" Then
                For Each c In DataSetSQL_MaterialsList.Materials_List.Columns
                    If c.ColumnName <> "PrimaryKey" Then
                        ' Materials List values are copied unchanged, so blank strings stay blank
                        ' rather than becoming DBNull as in the other tables.
                        DataRowDestination(c.ToString) = DataRowSource(c.ToString())
                    Else
                        DataRowDestination(c.ToString) = PrimaryKey

                    End If

                Next

            ElseIf TableName = "Status" Then
                For Each c In DataSetSQL_Status.Status.Columns
                    ' Status copies every column, the key included, and turns null and
                    ' whitespace-only values into DBNull.
                    If DataRowSource(c.ToString) Is System.DBNull.Value Then
                        DataRowDestination(c.ToString) = DBNull.Value

                    ElseIf CStr(DataRowSource(c.ToString)).Trim = "" Then

                        DataRowDestination(c.ToString) = DBNull.Value
                    Else
                        DataRowDestination(c.ToString) = DataRowSource(c.ToString)
                    End If
                Next
            ElseIf TableName = "HeaderFooter" Then

                For Each c In DataSetSQL_HeaderFooter.HeaderFooter.Columns
                    If c.ColumnName <> "PrimaryKey" Then
                        If DataRowSource(c.ToString) Is System.DBNull.Value Then
                            DataRowDestination(c.ToString) = DBNull.Value

                        ElseIf CStr(DataRowSource(c.ToString)).Trim = "" Then

                            DataRowDestination(c.ToString) = DBNull.Value
                        Else
                            DataRowDestination(c.ToString) = DataRowSource(c.ToString)
                        End If
                    Else
                        DataRowDestination(c.ToString) = 100 ' Only one record at present

                    End If
                Next
            Else
                For Each c In DataSetSQL_Reactions.Tables(TableName).Columns

                    ' Names other than those listed skip every column through Finish, so the
                    ' destination row is left untouched.
                    Select Case TableName
                        Case "Reactions"
                        Case "Reactants", "Products", "Status"
                        Case Else

                            GoTo Finish

                    End Select

                    If TableName = "Reactions" Then
                        If c.ColumnName <> "PrimaryKey" Then
                            ' Picture columns bypass the blank-string check and are copied as they
                            ' are, DBNull included.
                            If c.ColumnName = "Reaction Name" AndAlso AddEdit <> ExportAddEdit.Add Then
                                ' On Edit the export row keeps its reaction name
                            ElseIf c.ColumnName = "Graphic" Or c.ColumnName = "Graphic_Picture" Then
                                DataRowDestination(c.ToString) = DataRowSource(c.ToString())
                            ElseIf DataRowSource(c.ToString) Is System.DBNull.Value Then
                                DataRowDestination(c.ToString) = DBNull.Value
                            ElseIf TypeOf DataRowSource(c.ToString) Is String Then
                                If CStr(DataRowSource(c.ToString)).Trim = "" Then

                                    DataRowDestination(c.ToString) = DBNull.Value
                                Else
                                    DataRowDestination(c.ToString) = DataRowSource(c.ToString)


                                End If
                            Else
                                DataRowDestination(c.ToString) = DataRowSource(c.ToString)
                            End If
                        Else
                            If c.ColumnName = "Reaction Name" Then
                                If AddEdit = ExportAddEdit.Add Then
                                    DataRowDestination(c.ToString) = DataRowSource(c.ToString)
                                End If

                            Else

                                ' On Add the destination key becomes the PrimaryKey argument. On
                                ' Edit the destination key is left as it is, and MsgNo takes the
                                ' key of the source row in the open database instead.
                                If AddEdit = ExportAddEdit.Add Then

                                    DataRowDestination(c.ToString) = PrimaryKey
                                    MsgNo = PrimaryKey
                                Else

                                    MsgNo = DataRowSource("PrimaryKey")
                                End If
                            End If

                        End If
                    Else

                        If c.ColumnName = "Reaction PrimaryKey" Then
                            ' The records for reactants, products and status record the record in the reactions table
                            ' The PrimaryKey in this table Reaction PrimaryKey is equal to the PrimaryKey of the reaction under consideratin in the Reactions Table

                            DataRowDestination(c.ToString) = MsgNo
                        ElseIf DataRowSource(c.ToString) Is System.DBNull.Value Then

                            DataRowDestination(c.ToString) = DBNull.Value
                        ElseIf TypeOf DataRowSource(c.ToString) Is String Then

                            If CStr(DataRowSource(c.ToString)).Trim = "" Then
                                DataRowDestination(c.ToString) = DBNull.Value

                            Else
                                DataRowDestination(c.ToString) = DataRowSource(c.ToString)


                            End If

                        Else

                            ' Child keys come from the PrimaryKey argument, the running seed
                            ' passed by the caller, not from the source row.
                            If c.ColumnName = "PrimaryKey" Then
                                DataRowDestination(c.ToString) = PrimaryKey

                            Else
                                DataRowDestination(c.ToString) = DataRowSource(c.ToString)
                            End If

                        End If

                    End If

Finish:
                Next
                ' This runs after the column loop, so "Reaction No" ends up equal to the
                ' destination key even if the loop copied a different value from the source. On
                ' Edit that key is the one already in the export row.
                If TableName = "Reactions" Then
                    DataRowDestination("Reaction No") = DataRowDestination("PrimaryKey")
                End If
                c = Nothing
            End If
        Catch ex As Exception
            ' Errors are reported and swallowed, so the destination row may already be partly
            ' filled when the method returns.
            GeneralErrorRoutine(ex, "FillRows")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' When ExportMaterialsList is True, this replaces the whole export Materials List. All export
    ''' rows are deleted and sent, then every current row is added with new keys and sent.
    ''' </summary>
    Public Sub ExportMatListTableSQL()

        ' Open an initial SQL Server GalridexExportDB database based on the connection string
        If ExportDefaultMatList = True Then Exit Sub
        Dim DataRowCurrent As DataRow
        Dim RowMatList As dsMaterialsList_SQL_500_DataSet.Materials_ListRow
        Dim RowClassExport As dsExportDB_SQL_504_Dataset.Materials_ListRow

        Dim NoOfCurrentMatListRecords As Integer      ' Number of Mat List Records in the default database
        Dim NoOfGalridexExportDBMatListRecords As Integer    ' Number of Mat List Records in the Export database currently open

        Dim ClassNumber As String

        ' Get connectionstring for the GalridexExportDB SQL Server database
        Dim ConnString As String = SetDBConnectionStringSQL(OpenExportDB, ReactionData.ServerNameInstanceExportRecordsName)


        ' Open connections to both databases
        DataTableAdapterSQL_MaterialsList.Connection.ConnectionString = GlobalConnectionString
        DataTableAdapterSQL_MaterialsList.Connection.Open()


        With ExportRecordsForm

            Try
            ' Open the destination database connections
            .DataTableAdapterSQL_ExportMaterialsList.Connection.ConnectionString = ConnString
            .DataTableAdapterSQL_ExportMaterialsList.Connection.Open()


            ' Fill the current datatable with the rows from the SQL table
            .DataTableAdapterSQL_ExportMaterialsList.Fill(.DataSetSQL_ExportDB.Materials_List)
            DataTableAdapterSQL_MaterialsList.Fill(DataSetSQL_MaterialsList.Materials_List)

            NoOfCurrentMatListRecords = DataSetSQL_MaterialsList.Materials_List.Rows.Count
            NoOfGalridexExportDBMatListRecords = .DataSetSQL_ExportDB.Materials_List.Count


            ' Cycle through the ExportDB list of records and delete them
            
            Dim PK As Integer
            If ExportMaterialsList = True Then
                For Each AMatListRow As dsExportDB_SQL_504_Dataset.Materials_ListRow In .DataSetSQL_ExportDB.Materials_List
                    If PK < AMatListRow.PrimaryKey Then PK = AMatListRow.PrimaryKey
                Next

                ' New keys start ten above the largest existing key. For example, a largest key of
                ' 57 gives 67, 68, 69 and so on. This keeps them apart from every key still held
                ' in the table, including the rows about to be marked deleted.
                PK = PK + 10

                For Each AMatListRow As dsExportDB_SQL_504_Dataset.Materials_ListRow In .DataSetSQL_ExportDB.Materials_List

                    AMatListRow.Delete()
                Next

                Dim Deleted As New dsExportDB_SQL_504_Dataset.Materials_ListDataTable
                ' GetChanges returns a copy, or Nothing when no row is deleted, hence the check.
                ' Update works on that copy, so the rows in the table itself stay in the Deleted
                ' state. A failure here is reported and the export stops.
                Deleted = CType(.DataSetSQL_ExportDB.Materials_List.GetChanges(DataRowState.Deleted), _
                                dsExportDB_SQL_504_Dataset.Materials_ListDataTable)
                Try
                    If Deleted IsNot Nothing Then
                        .DataTableAdapterSQL_ExportMaterialsList.Update(Deleted)
                    End If
                Catch ex As Exception
                    If Deleted IsNot Nothing Then Deleted.Dispose()
                    GeneralErrorRoutine(ex, "ExportMatListTableSQL")
                    Exit Sub
                End Try

                .DataSetSQL_ExportDB.Materials_List.PrimaryKeyColumn.AutoIncrementSeed = PK
                .DataSetSQL_ExportDB.Materials_List.PrimaryKeyColumn.AutoIncrement = True

                ' Keys are consecutive from PK, one per source row, in source row order.
                For OrgIndexC As Integer = 0 To NoOfCurrentMatListRecords - 1
                    ExportMListMsg(OrgIndexC, NoOfCurrentMatListRecords)

                    RowClassExport = .DataSetSQL_ExportDB.Materials_List.NewMaterials_ListRow

                    DataRowCurrent = DataSetSQL_MaterialsList.Tables("Materials List").Rows(OrgIndexC)

                    FillRows(RowClassExport, DataRowCurrent, "Materials List", PK)
                    PK = PK + 1
                    .DataSetSQL_ExportDB.Materials_List.AddMaterials_ListRow(RowClassExport)
                Next

                Dim Added As New dsExportDB_SQL_504_Dataset.Materials_ListDataTable
                ' As with the delete step, Update acts on a copy, so the added rows in the table
                ' itself keep their Added state. A failure is swallowed.
                Added = CType(.DataSetSQL_ExportDB.Materials_List.GetChanges(DataRowState.Added), _
                                                        dsExportDB_SQL_504_Dataset.Materials_ListDataTable)
                Try
                    If Added IsNot Nothing Then
                        .DataTableAdapterSQL_ExportMaterialsList.Update(Added)
                    End If
                Catch ex As Exception
                    If Added IsNot Nothing Then Added.Dispose()
                End Try

                RowClassExport = Nothing
                DataRowCurrent = Nothing
                RowMatList = Nothing
                DataTableAdapterSQL_MaterialsList.Connection.Close()
                .DataTableAdapterSQL_ExportMaterialsList.Connection.Close()

            Else
                NoOfCurrentMatListRecords = 0
            End If
            Finally
                DataTableAdapterSQL_MaterialsList.Connection.Close()
                .DataTableAdapterSQL_ExportMaterialsList.Connection.Close()
            End Try
        End With

    End Sub
    Public Sub ExportMatListTableSQL2()

        ' Open an initial SQL Server GalridexExportDB database based on the connection string

        If ExportDefaultMatList = True Then Exit Sub
        Dim DataRowCurrent As DataRow
        Dim RowMatList As dsMaterialsList_SQL_500_DataSet.Materials_ListRow
        Dim RowClassExport As dsExportDB_SQL_504_Dataset.Materials_ListRow
        Dim NoOfCurrentMatListRecords As Integer      ' Number of Mat List Records in the default database
        Dim NoOfGalridexExportDBMatListRecords As Integer    ' Number of Mat List Records in the Export database currently open

        Dim ClassNumber As String

        ' Get connectionstring for the GalridexExportDB SQL Server database
        Dim ConnString As String = SetDBConnectionStringSQL(OpenExportDB, ReactionData.ServerNameInstanceExportRecordsName)


        ' Open connections to both databases
        DataTableAdapterSQL_MaterialsList.Connection.ConnectionString = GlobalConnectionString
        DataTableAdapterSQL_MaterialsList.Connection.Open()


        With ExportRecordsForm

            ' Open the destination database connections
            .DataTableAdapterSQL_ExportMaterialsList.Connection.ConnectionString = ConnString
            .DataTableAdapterSQL_ExportMaterialsList.Connection.Open()


            ' Fill the current datatable with the rows from the SQL table
            .DataTableAdapterSQL_ExportMaterialsList.Fill(.DataSetSQL_ExportDB.Materials_List)

            DataTableAdapterSQL_MaterialsList.Fill(DataSetSQL_MaterialsList.Materials_List)

            NoOfCurrentMatListRecords = DataSetSQL_MaterialsList.Materials_List.Rows.Count
            NoOfGalridexExportDBMatListRecords = .DataSetSQL_ExportDB.Materials_List.Count

            Dim inx As Integer = .ExportMatListBindingSource1.Position

            ' With the materials export turned off the count is forced to 0. No row is
            ' overwritten, and the first branch marks every row of the export table deleted. This
            ' method calls no Update, so all changes stay in the dataset.
            If ExportMaterialsList = False Then
                NoOfCurrentMatListRecords = 0

            End If
            ' Rows are paired by position, not by key. Export row i is overwritten with current
            ' row i, surplus export rows are deleted, and missing ones are added through the
            ' binding source.
            If NoOfGalridexExportDBMatListRecords >= NoOfCurrentMatListRecords Then
                For OrgIndexC As Integer = 0 To NoOfCurrentMatListRecords - 1
                    ExportMListMsg(OrgIndexC, NoOfGalridexExportDBMatListRecords)
                    OverwriteRows(OrgIndexC)

                Next
                For NoOfGalridexExportDBMatListRecords = NoOfCurrentMatListRecords To NoOfGalridexExportDBMatListRecords - 1
                    .DataSetSQL_ExportDB.Materials_List.Rows(NoOfGalridexExportDBMatListRecords).Delete()

                    inx = .ExportMatListBindingSource1.Position + 1
                    .ExportMatListBindingSource1.Position = inx

                Next
            ElseIf NoOfGalridexExportDBMatListRecords < NoOfCurrentMatListRecords Then
                For OrgIndexC As Integer = 0 To NoOfGalridexExportDBMatListRecords - 1
                    ExportMListMsg(OrgIndexC, NoOfCurrentMatListRecords)

                    OverwriteRows(OrgIndexC)
                Next
                For NoOfGalridexExportDBMatListRecords = NoOfGalridexExportDBMatListRecords To NoOfCurrentMatListRecords - 1
                    ExportMListMsg(NoOfGalridexExportDBMatListRecords, NoOfCurrentMatListRecords)
                    .ExportMatListBindingSource1.AddNew()
                    inx = .ExportMatListBindingSource1.Position
                    RowClassExport = CType(CType(.ExportMatListBindingSource1.Current, DataRowView).Row, dsExportDB_SQL_504_Dataset.Materials_ListRow)
                    DataRowCurrent = DataSetSQL_MaterialsList.Tables("Materials List").Rows(NoOfGalridexExportDBMatListRecords)

                    RowClassExport.BeginEdit()

                    FillRows(RowClassExport, DataRowCurrent, "Materials List")
                    RowClassExport.EndEdit()
                Next
            End If

            RowClassExport = Nothing
            DataRowCurrent = Nothing
            RowMatList = Nothing
            DataTableAdapterSQL_MaterialsList.Connection.Close()
            .DataTableAdapterSQL_ExportMaterialsList.Connection.Close()
        End With

    End Sub

    Public Sub OverwriteRows(ByVal inxC As Integer)

        Dim DataRowCurrent As DataRow
        Dim RowMatList As dsMaterialsList_SQL_500_DataSet.Materials_ListRow
        Dim RowClassExport As dsExportDB_SQL_504_Dataset.Materials_ListRow
        Dim inx As Integer

        With ExportRecordsForm
            ' Matching is by index, so both tables must hold their rows in the same order. inxC
            ' must be valid in both tables or the indexer throws.
            RowClassExport = .DataSetSQL_ExportDB.Materials_List(inxC)
            DataRowCurrent = DataSetSQL_MaterialsList.Materials_List.Rows(inxC)
            RowClassExport.BeginEdit()
            FillRows(RowClassExport, DataRowCurrent, "Materials List")
            inx = .ExportMatListBindingSource1.Position + 1
            .ExportMatListBindingSource1.Position = inx
            RowClassExport.EndEdit()

        End With
    End Sub

    Private Sub ExportMListMsg(ByVal inxC As Integer, ByVal NoOfCurrentMatListRecords As Integer)

        Dim Var As String
        With ExportRecordsForm
            ' This is true only when inxC is a multiple of 10, so the label changes on records 1,
            ' 11, 21 and so on. Refresh repaints at once, since the export loop processes no
            ' messages while it runs.
            If CSng(inxC / 10) = inxC \ 10 Then
                Var = "Exporting Materials List Record: " & CStr(inxC + 1) & " of " &
                    CStr(NoOfCurrentMatListRecords)
                .lblTable.Text = Var
                .Refresh()
            End If
        End With

    End Sub

    Public Sub ExportHeaderFooterTableSQL()
        Dim NewHeadFootRow As DataRow

        ' Load the relevant database
        Dim CurrentDataBase As String = ReactionData.CurrentDatabaseName

        ' Thes following code exports the HeaderFooter table in the loaded database to the ExportDB
        Dim ConnSQL As New SqlClient.SqlConnection
        Dim CmdSQL As New SqlClient.SqlCommand
        Dim ConnString As String = SetDBConnectionStringSQL(OpenExportDB, ReactionData.ServerNameInstanceExportRecordsName)


        ' Load the HeaderFooter table in the Current database to the GalridexExportDB database
        CmdSQL.CommandType = CommandType.Text
        CmdSQL.Connection = ConnSQL
        ' The source adapter's select command uses ConnSQL, whose connection string is the loaded
        ' database's. The source fill below therefore reads through GlobalConnectionString.
        DataTableAdapterSQL_HeaderFooter.Adapter.SelectCommand = CmdSQL
        ' LIKE '%' matches every non-null description, so HeaderFooter rows whose
        ' HeaderFooterDescription is NULL are not read.
        CmdSQL.CommandText = "SELECT * FROM HeaderFooter WHERE HeaderFooterDescription LIKE '%'"


        ' Open connections to both Databases
        ConnSQL.ConnectionString = GlobalConnectionString
        ConnSQL.Open()


        DataTableAdapterSQL_HeaderFooter.Connection = ConnSQL

        ExportRecordsForm.DataTableAdapterSQL_ExportHeaderFooter.Fill(ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter)
        DataTableAdapterSQL_HeaderFooter.Adapter.Fill(DataSetSQL_HeaderFooter)

        Dim count As Integer = DataSetSQL_HeaderFooter.HeaderFooter.Rows.Count


        ' The bound is evaluated once, before count is reused as the index. The first row updates
        ' the export table's first row when it has one; the others are appended.
        For count = 0 To count - 1
            If count = 0 AndAlso ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter.Rows.Count > 0 Then
                NewHeadFootRow = ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter(0)
                NewHeadFootRow.BeginEdit()
                FillRows(NewHeadFootRow, DataSetSQL_HeaderFooter.HeaderFooter(count), "HeaderFooter")
                NewHeadFootRow.EndEdit()
            Else
                NewHeadFootRow = ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter.NewRow
                FillRows(NewHeadFootRow, DataSetSQL_HeaderFooter.HeaderFooter(count), "HeaderFooter")
                ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter.Rows.Add(NewHeadFootRow)
            End If

        Next
        ExportRecordsForm.DataTableAdapterSQL_ExportHeaderFooter.Update(ExportRecordsForm.DataSetSQL_ExportDB.HeaderFooter)
        ConnSQL.Close()


    End Sub
    ''' <summary>
    ''' Appends one Status row to the export database to record the export. Its event number is one
    ''' above that of the last existing row.
    ''' </summary>
    Public Sub ExportStatusTableSQL()

        ' Open an initial SQL Server GalridexExportDB database based on the connection string

        Dim RowStatusOrg As DataRow
        Dim RowStatusExport As DataRow
        Dim RowClassExport As dsExportDB_SQL_504_Dataset.StatusRow
        Dim RowNewClassExport As dsExportDB_SQL_504_Dataset.StatusRow

        Dim RowStatus As DataRow
        Dim RowClassDefault As dsStatus_SQL_500_DataSet2.StatusRow
        Dim RowClass As dsExportDB_SQL_504_Dataset.StatusRow

        OpenExportDB = ReactionData.CurrentDatabaseExportRecordsName

        ' Get connection string for the GalridexExportDB SQL Server database
        Dim ConnString As String = SetDBConnectionStringSQL(OpenExportDB, ReactionData.ServerNameInstanceExportRecordsName)


        ' Open the destination database connections
        ExportRecordsForm.DataTableAdapterSQL_ExportDBStatus.Connection.ConnectionString = ConnString
        ExportRecordsForm.DataTableAdapterSQL_ExportDBStatus.Fill(ExportRecordsForm.DataSetSQL_ExportDB.Status)
        ' The new event number comes from the last row of the export Status table, so that table
        ' must hold at least one row. When it is empty the index is -1 and an exception is thrown.
        RowStatusOrg = ExportRecordsForm.DataSetSQL_ExportDB.Status.Rows(ExportRecordsForm.DataSetSQL_ExportDB.Status.Rows.Count - 1)
        RowClassExport = RowStatusOrg
        Dim RxnEventOrg As String = RowClassExport._Event
        RxnEventOrg = UpdateEventValue(RxnEventOrg, True)

        ' Dim the Status table and assign values
        RowStatusExport = ExportRecordsForm.DataSetSQL_ExportDB.Status.NewRow

        RowNewClassExport = RowStatusExport
        RowNewClassExport.Event_Date = Now
        RowNewClassExport.HeaderText = Nothing
        RowNewClassExport.HeaderTextRTF = Nothing
        RowNewClassExport.Start_Update = "!!!"
        RowNewClassExport.Update_Record_No = -1
        Dim VerFN As String = Application.ProductVersion
        VerFN = VerFN.Substring(0, 3)
        RowNewClassExport.Version = VerFN
        RowNewClassExport._Event = RxnEventOrg
        ExportRecordsForm.DataSetSQL_ExportDB.Status.Rows.Add(RowNewClassExport)
        ExportRecordsForm.DataTableAdapterSQL_ExportDBStatus.Update(ExportRecordsForm.DataSetSQL_ExportDB.Status)

        ExportRecordsForm.DataTableAdapterSQL_ExportDB.Connection.Close()
        RowStatusOrg = Nothing
        RowStatusExport = Nothing
        RowNewClassExport = Nothing
        RowClassExport = Nothing
        RowStatus = Nothing
        RowClassDefault = Nothing
        RowClass = Nothing
    End Sub
    Public Function UpdateEventValue(ByVal PreviousValue As String, ByVal Import As Boolean) As String
        ' Used bith for import and export
        Dim NewEventValue As Integer
        Dim NewEventValueString As String = Nothing
        ' Only the first three characters are read, and they must convert to an integer or CInt
        ' throws. The result is padded to three digits: "041: DB Upgrade" gives "042: Records
        ' Imported" when Import is True, and "7" gives "008". At 999 the next value is 1000, no
        ' branch matches, NewEventValueString stays Nothing and only the suffix is returned.
        NewEventValue = CInt(Left(PreviousValue, 3)) + 1
        If NewEventValue < 10 Then
            NewEventValueString = "00" + Right(CStr(NewEventValue), 1)
        ElseIf NewEventValue > 9 And NewEventValue < 100 Then
            NewEventValueString = "0" + Right(CStr(NewEventValue), 2)
        ElseIf NewEventValue > 99 And NewEventValue < 1000 Then
            NewEventValueString = Right(CStr(NewEventValue), 3)
        End If
        If Import = False Then
            Return NewEventValueString & ": DB Upgrade"
        Else ' this is teh case of a database import
            Return NewEventValueString & ": Records Imported"
        End If

    End Function
    
#End Region 'Export Records Routines

End Module
