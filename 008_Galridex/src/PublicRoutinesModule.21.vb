Option Explicit On

Partial Module PublicRoutinesModule

#Region "Open and Close Database Routines"

    ''' <summary>
    ''' The connection string of a database on a server. InputSQL_ServerInstance stores the server
    ''' as server &amp; "\" &amp; instance, so the default server is stored as ".\"; the trailing "\" of
    ''' an empty instance is dropped, and no server at all is the default server ".". A name ending
    ''' in .mdf is a database file, attached by its path.
    ''' </summary>
    Public Function SetDBConnectionStringSQL(ByVal DatabaseName As String, ByVal ServerNameInstance As String) As String

        Dim ServerName As String = Trim(ServerNameInstance)
        If ServerName.EndsWith("\") Then ServerName = ServerName.Substring(0, ServerName.Length - 1)
        If ServerName = "" Then ServerName = "."

        Dim Builder As New SqlClient.SqlConnectionStringBuilder
        Builder.DataSource = ServerName
        If LCase(Trim(DatabaseName)).EndsWith(".mdf") Then
            Builder.AttachDBFilename = Trim(DatabaseName)
        Else
            Builder.InitialCatalog = Trim(DatabaseName)
        End If
        Builder.IntegratedSecurity = True
        Return Builder.ConnectionString

    End Function

    ''' <summary>
    ''' Sets ReactionData.CurrentDB_FileType from the name: an .mdb file is MS Access, an .mdf file
    ''' is a SQL Server Express file, any other name a database attached to a SQL Server.
    ''' </summary>
    Public Sub FindDB_FileType(ByVal DatabaseName As String)

        Dim Name As String = LCase(Trim(DatabaseName))
        If Name.EndsWith(".mdb") Then
            ReactionData.CurrentDB_FileType = DatabaseFileType.MS_Access
        ElseIf Name.EndsWith(".mdf") Then
            ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_Exp
        Else
            ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_MSSQL
        End If

    End Sub

    ''' <summary>
    ''' True when the file is there. Otherwise the user is told, the open is marked failed and the
    ''' progress form is closed.
    ''' </summary>
    Public Function FileExists(ByVal Filename As String, ByVal DBOpenForm As OpeningDataBase) As Boolean

        If IO.File.Exists(Filename) Then Return True
        ReactionData.CannotOpenDatabase = True
        DBOpenForm.Close()
        MessageBox.Show("Cannot Open database """ & Filename & """ The file does not exist.")
        Return False

    End Function

    ''' <summary>
    ''' Empties the data sets of the open database, saving pending changes first. From File > Close
    ''' Database (MenuFileCloseDatabaseClicked) the program is also left with no database.
    ''' </summary>
    Public Sub CloseDatabaseFile()

        If DataChanged And MainForm.Text <> "GALRIDEX - No Database Selected" And Not OpeningDatabaseFile Then
            MainForm.cmdUpdate_Click(Nothing, Nothing)
        End If

        DataSetSQL_Reactions.Clear()
        DataSetSQL_MaterialsList.Clear()
        SearchDataset.Clear()
        FindDataset1.Clear()
        FindDataset2.Clear()
        FindDataset3.Clear()
        FindDataset4.Clear()
        FindRecordCount = 0
        FindRecordIndex = 0

        If MenuFileCloseDatabaseClicked Then
            ReactionData.CurrentDatabaseName = "No Database Selected"
            GlobalConnectionString = ""
            MainForm.Text = "GALRIDEX - No Database Selected"
            MainForm.etbRxnName.Text = ""
            ClearReactionData()
            ClearReactantsProducts()
            ' Clearing the name box above marks the name as changed; nothing is pending once closed.
            DataChanged = False : ReactionNameChanged = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the reactions, reactants, products and materials list of the database
    ''' GlobalConnectionString names, then closes the progress form.
    ''' </summary>
    Public Sub OpenDatabaseFile_LoadGalridexDataSetsSQL(ByVal DBOpenForm As OpeningDataBase)

        Try
            DataTableAdapterSQL_Reactions.Connection.Close()
            DataTableAdapterSQL_Reactions.Connection.ConnectionString = GlobalConnectionString
            DataTableAdapterSQL_Reactants.Connection.Close()
            DataTableAdapterSQL_Reactants.Connection.ConnectionString = GlobalConnectionString
            DataTableAdapterSQL_Products.Connection.Close()
            DataTableAdapterSQL_Products.Connection.ConnectionString = GlobalConnectionString
            DataTableAdapterSQL_MaterialsList.Connection.Close()
            DataTableAdapterSQL_MaterialsList.Connection.ConnectionString = GlobalConnectionString

            ' Children are filled after their reactions, and the relation is checked once all are in.
            DataSetSQL_Reactions.EnforceConstraints = False
            DataSetSQL_Reactions.Clear()
            DataTableAdapterSQL_Reactions.Fill(DataSetSQL_Reactions.Reactions)
            DataTableAdapterSQL_Reactants.Fill(DataSetSQL_Reactions.Reactants)
            DataTableAdapterSQL_Products.Fill(DataSetSQL_Reactions.Products)
            DataSetSQL_Reactions.EnforceConstraints = True

            DataTableAdapterSQL_MaterialsList.Fill(DataSetSQL_MaterialsList.Materials_List)
        Catch ex As Exception
            ReactionData.CannotOpenDatabase = True
            MessageBox.Show("Cannot Open database """ & ReactionData.CurrentDatabaseName & """ " & ex.Message)
        End Try
        DBOpenForm.Close()

    End Sub

    ''' <summary>
    ''' The import's materials list was filled by OpenDatabaseFile's attach check, so only the
    ''' progress form is left to close.
    ''' </summary>
    Public Sub OpenDatabaseFile_LoadMatListImportDataSets(ByVal DBOpenForm As OpeningDataBase)

        DBOpenForm.Close()

    End Sub

    ''' <summary>
    ''' Asks whether the reaction already in the export database is overwritten, and sets OverWrite
    ''' to the answer: Yes or No for this reaction, Always or Never for the rest of the export.
    ''' </summary>
    Public Sub OverwriteReaction(ByVal ReactionName As String)

        OverWriteForm.Text = "GALRIDEX Export Records"
        OverWriteForm.lblMessage.Text = "The record """ & ReactionName & """ already exists in the export database. Overwrite it?"
        OverWriteForm.ShowDialog()
        ' 002's buttons set 002's OverWrite, whose values are in the same order as this module's.
        OverWrite = CType(MaterialsList.GlobalModule.OverWrite, OverWriteType)

    End Sub

#End Region

End Module
