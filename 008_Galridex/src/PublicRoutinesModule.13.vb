' Routines that copy spell-check and page-setup options into the shared ConfigurationValuesToSave
' object, and that open a SQL Server database for one of three purposes: the main reaction
' database, a materials list to import, or a target for exported records. Opening shows a progress
' form and saves pending edits first. It then tests the connection by filling a table, reads the
' version from the last Status row and loads the header and footer. Finally it hands off to a
' loader and runs the main form's OK and move-last handlers. ReactionData carries the database
' names, server instances, file type and the CannotOpenDatabase flag that every branch tests, and
' InputSQL_ServerInstance fills those fields from user prompts.
Option Explicit On
Option Infer Off

Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Printing


Partial Module PublicRoutinesModule


    ''' <summary>
    ''' Copies each option flag from the spell-check control on MainForm into
    ''' ConfigurationValuesToSave. The copy is one-way: nothing is written back to the control.
    ''' </summary>
    Public Sub SaveSpellCheckingOptions()

        With MainForm.wspAxWSpell1
            ConfigurationValuesToSave.IgnoreCapitalizedWords = .IgnoreCapitalizedWords
            ConfigurationValuesToSave.IgnoreAllCapsWords = .IgnoreAllCapsWords
            ConfigurationValuesToSave.IgnoreWordsWithDigits = .IgnoreWordsWithDigits
            ConfigurationValuesToSave.IgnoreMixedCaseWords = .IgnoreMixedCaseWords
            ConfigurationValuesToSave.IgnoreDomainNames = .IgnoreDomainNames
            ConfigurationValuesToSave.CatchDoubledWords = .CatchDoubledWords
            ConfigurationValuesToSave.CaseSensitive = .CaseSensitive
            ConfigurationValuesToSave.AutoCorrect = .AutoCorrect
            ConfigurationValuesToSave.PhoneticSuggestions = .PhoneticSuggestions
            ConfigurationValuesToSave.TypographicalSuggestions = .TypographicalSuggestions
            ConfigurationValuesToSave.SuggestSplitWords = .SuggestSplitWords
        End With

    End Sub

    ''' <summary>
    ''' Loads the saved values into the dialog through PagePrintSettings first, so the dialog opens
    ''' showing the last saved margins and orientation. Only on OK are margins, orientation and
    ''' paper size copied back; Cancel leaves ConfigurationValuesToSave unchanged. Margins and paper
    ''' dimensions are in hundredths of an inch, as System.Drawing.Printing reports them.
    ''' </summary>
    Public Sub PageSettingsSetup()

        Dim PageSetupForm As PageSetupDialog = MainForm.dlgPageSetupDialog
        PagePrintSettings()

        If PageSetupForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            MainForm.etbRxnName.Focus()
            With PageSetupForm.PageSettings
                ConfigurationValuesToSave.MarginLeft = .Margins.Left
                ConfigurationValuesToSave.MarginRight = .Margins.Right
                ConfigurationValuesToSave.MarginTop = .Margins.Top
                ConfigurationValuesToSave.MarginBottom = .Margins.Bottom
                ConfigurationValuesToSave.OrientationLandscape = .Landscape
                ' The paper is stored by name together with its width and height, rather than by
                ' kind alone, so a custom size keeps its dimensions.
                ConfigurationValuesToSave.PaperSizeKind = .PaperSize.PaperName
                ConfigurationValuesToSave.PaperSizeWidth = .PaperSize.Width
                ConfigurationValuesToSave.PaperSizeHeight = .PaperSize.Height
                Dim w As Int32 = ConfigurationValuesToSave.MarginLeft + ConfigurationValuesToSave.MarginRight
            End With
        End If

    End Sub

    ''' <summary>
    ''' Lets the dialog show paper, margin and orientation choices but not printer selection. It
    ''' then pushes the saved margins and landscape flag into the dialog's PageSettings. Paper size
    ''' is not pushed back here, so the dialog shows its own current paper.
    ''' </summary>
    Public Sub PagePrintSettings()

        Dim PageSetupForm As PageSetupDialog = MainForm.dlgPageSetupDialog

        PageSetupForm.AllowPaper = True
        PageSetupForm.AllowMargins = True
        PageSetupForm.AllowPrinter = False
        PageSetupForm.AllowOrientation = True
        With PageSetupForm.PageSettings
            ' The Margins constructor takes left, right, top, bottom in that order, matching the
            ' four saved fields passed here.
            .Margins = New Margins(ConfigurationValuesToSave.MarginLeft, ConfigurationValuesToSave.MarginRight, ConfigurationValuesToSave.MarginTop, ConfigurationValuesToSave.MarginBottom) ' Mono: the Margins getter throws without a printer
            '.Margins.Right = ConfigurationValuesToSave.MarginRight
            '.Margins.Top = ConfigurationValuesToSave.MarginTop
            '.Margins.Bottom = ConfigurationValuesToSave.MarginBottom
            .Landscape = ConfigurationValuesToSave.OrientationLandscape
        End With

    End Sub

    ''' <summary>
    ''' Opens a database according to OpenDBPurpose. Because the first branch test uses Or, a
    ''' current file type of SQL_DB_Exp sends any purpose down the main-database branch. Each
    ''' failure path closes the progress form and returns early, before the later steps. On success,
    ''' header and footer text is loaded, the purpose-specific loader runs, and MainForm's OK and
    ''' move-last handlers are invoked.
    ''' </summary>
    Public Sub OpenDatabaseFile(ByVal OpenDBPurpose As OpenDBPurposeTypes)

        ' 2.28.12: Added opening DB form
        Dim DBOpenForm As OpeningDataBase = New OpeningDataBase
        ' Set by whichever branch runs; it is used for file checks, connection strings and error
        ' messages.
        Dim Filename As String = Nothing

        ' 11/1/14 *** Adding below to prevent opening a non-existent db during startup.
        If MainForm.Text = "GALRIDEX - No Database Selected" Then
            ' The placeholder title means no real database is loaded, so pending changes are
            ' discarded rather than sent through cmdUpdate_Click.
            DataChanged = False
        End If

        ' Before opening a database, change reactions if DataChanged is true so that an error does not occur.
        If DataChanged = True Then
            ' 7.31.12
            MainForm.cmdUpdate_Click(Nothing, Nothing)
        End If

        Cursor.Current = Cursors.WaitCursor
        ' 2.28.12
        DBOFormTop = DBOpenForm.Top
        ' Records the progress form's initial bounds in shared fields before it is shown.
        DBOFormLeft = DBOpenForm.Left
        DBOFormHeight = DBOpenForm.Height
        DBOFormWidth = DBOpenForm.Width
        DBOpenForm.Show()
        ' Refresh forces the progress form to paint now. The rest of this routine runs on the UI
        ' thread and would otherwise keep it blank until the open finishes.
        DBOpenForm.Refresh()
        '************************************************
        ' Create and open new copy of database.
        '
        ReactionData.CannotOpenDatabase = False
        ' Marks an open in progress; it is cleared at the end only for purposes other than
        ' ExportRecords.
        OpeningDatabaseFile = True
        ' In the ExportRecords branch this is replaced by the export form's dataset.
        Dim GalridexDS As DataSet = New DataSet()

        ' Open connection to SQL server database based upon the value of OpenDBPurpose.
        If OpenDBPurpose = OpenDBPurposeTypes.MainDatabase Or _
            ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_Exp Then

            ' This is a pre-5.0 database opening if the pre-5.0 flag is set.
            If ReactionData.OpenPre5_0Database Then

                ' Get The Database Connection string from local variables
                Filename = ReactionData.CurrentDatabaseName

                ' Get Database folder path.
                ' 3.16.13
                Dim FilenameInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Filename)
                ' GetFileInfo runs before the placeholder check below, so the placeholder text is
                ' also parsed as a path here.
                CurrentDBDirectory = FilenameInfo.DirectoryName

                ' Handle "No Database Selected"
                If Filename = "No Database Selected" Then
                    DBOpenForm.Close()
                    Exit Sub
                End If

                ' Verify that the input filename exists.
                If Not (FileExists(Filename, DBOpenForm)) Then
                    Exit Sub
                End If

                ' If this file exists, verify that it is a database file.
                FindDB_FileType(Filename)

            Else

                ' Get The Database Connection string from local variables
                Filename = ReactionData.CurrentDatabaseName
                ' Unlike the pre-5.0 path, no existence or file-type check is made here; only the
                ' placeholder name stops the open.
                If Filename = "No Database Selected" Then
                    DBOpenForm.Close()
                    Exit Sub
                End If

            End If

            ' MS_Access files skip the SQL connection test, the file name list update and the
            ' title change.
            If ReactionData.CurrentDB_FileType = DatabaseFileType.MS_Access Then
                ' Do nothing
            Else

                ' Initialize the Connection string to attach to database
                If GlobalConnectionString = "" Then
                    ' The string is built only when empty, so an existing GlobalConnectionString
                    ' is reused as it stands.
                    GlobalConnectionString = SetDBConnectionStringSQL(Filename, ReactionData.ServerNameInstance)
                End If

                ' Verify that database is attached to Global Server.
                Try
                    DataTableAdapterSQL_Status.Connection.ConnectionString = GlobalConnectionString
                    ' The fill does two jobs. It tests that the server and database answer, and it
                    ' loads DataSetSQL_Status, whose last row later supplies the version. A
                    ' missing Status table makes SQL Server report "Invalid object name", which
                    ' the catch below uses to tell a non-GALRIDEX database from one that is not
                    ' attached.
                    DataTableAdapterSQL_Status.Fill(DataSetSQL_Status.Status)
                Catch ex As SqlException

                    ' 1.28.13: See if failure results from database not attached.
                    Dim msg As String
                    ' The first 14 characters are compared. For example, "Invalid object name
                    ' 'Status'." yields "Invalid object", which selects the not-a-GALRIDEX
                    ' message; any other SQL error selects the not-attached message.
                    If ex.Message.ToString.Substring(0, 14) = "Invalid object" Then
                        msg = "Cannot Open database """ & ReactionData.CurrentDatabaseName & """ This database is not a GALRIDEX Database."
                    Else
                        msg = "Cannot Open database """ & ReactionData.CurrentDatabaseName & """ This database is not attached to the current SQL Server."
                    End If
                    ReactionData.CannotOpenDatabase = True
                    MessageBox.Show(msg)

                Catch ex As Exception
                    ' This catch also sets CannotOpenDatabase, so after the message is shown
                    ' the open stops.
                    ReactionData.CannotOpenDatabase = True
                    MessageBox.Show(ex.Message)

                End Try
                ' A failure in either catch ends the open here, before the title or the file name
                ' list changes.
                If ReactionData.CannotOpenDatabase Then
                    DBOpenForm.Close()
                    Exit Sub
                End If

                '-----------------------------------------------
                ' 1.30.13 Add individual database names to file name list
                '
                MainForm.UpdateFileNameList()

                '1.27.13
                MainForm.Text = "GALRIDEX - " & ReactionData.CurrentDatabaseName
                ' CloseDatabaseFile runs only when mdiOpeningFormLoading is false.
                If Not mdiOpeningFormLoading Then
                    CloseDatabaseFile()
                End If
            End If


        ElseIf OpenDBPurpose = OpenDBPurposeTypes.ImportMatList Then

            ' Get The Database Connection string from local variables
            Filename = ReactionData.CurrentDatabaseImportMatListName

            ' Initialize the Connection string to attach to database
            DataTableAdapterSQL_MaterialsListImport.Connection.ConnectionString = SetDBConnectionStringSQL(ReactionData.CurrentDatabaseImportMatListName,
                                                                                       ReactionData.ServerNameInstanceImportMatListName)

            ' Verify that database is attached to Global Server.
            Try
                ' This branch uses its own adapter, with a connection string built from the import
                ' name and server, and leaves GlobalConnectionString untouched. The fill both
                ' tests the connection and loads the import rows. On failure the flag is set, and
                ' the check after this If chain ends the open.
                DataTableAdapterSQL_MaterialsListImport.Fill(DataSetSQL_MaterialsListImport.Materials_List)
            Catch ex As SqlException
                Dim msg As String = "Cannot Open database """ & ReactionData.CurrentDatabaseImportMatListName & """ This database is not attached to the current SQL Server."
                ReactionData.CannotOpenDatabase = True
                MessageBox.Show(msg)
                ReactionData.CannotOpenDatabase = True
            Catch ex As Exception
                ' As in the main branch, a non-SQL error also stops the open.
                ReactionData.CannotOpenDatabase = True
                MessageBox.Show(ex.Message)
            End Try

        ElseIf OpenDBPurpose = OpenDBPurposeTypes.ExportRecords Then

            ' Get The Database Connection string from ExportRecordsForm
            Filename = ReactionData.CurrentDatabaseExportRecordsName

            ' Get SQL database information from ExportRecordsForm
            Dim ExportForm As ExportRecords = ExportRecordsForm
            ' One open connection and one command are shared by all five export loads below. The
            ' command's text is rewritten before each load, and the loads run one after another,
            ' so each adapter runs the text current at its turn.
            Dim ExportConnection As SqlConnection = New SqlConnection
            Dim ExportCommand As SqlCommand = New SqlCommand()
            ExportConnection.ConnectionString = SetDBConnectionStringSQL(ReactionData.CurrentDatabaseExportRecordsName,
                                                                         ReactionData.ServerNameInstanceExportRecordsName)

            ' Verify that database is attached to Global Server.
            Try
                ExportCommand.Connection = ExportConnection
                ExportCommand.CommandType = CommandType.Text
                ExportConnection.Open()
                ' Clears any flag left from an earlier attempt, so only failures in this export
                ' run stop it.
                ReactionData.CannotOpenDatabase = False
            Catch ex As SqlException
                Dim msg As String = "Cannot Open database """ & ReactionData.CurrentDatabaseExportRecordsName & """ This database is not attached to the current SQL Server."
                ReactionData.CannotOpenDatabase = True
                MessageBox.Show(msg)
                ReactionData.CannotOpenDatabase = True
                DBOpenForm.Close()
                Exit Sub
            Catch ex As Exception
                ' A non-SQL failure is reported as possibly not being a GALRIDEX 5 database, and
                ' the connection is closed before leaving.
                Dim msg As String = "Cannot Open " & Filename & ". This may not be a GALRIDEX 5 database."
                MessageBox.Show(msg)
                ReactionData.CannotOpenDatabase = True
                DBOpenForm.Close()
                ExportConnection.Close()
                Exit Sub
            End Try

            ' Verify that CurrentDatabase is a GALRIDEX database, at least at the table level.
            Try
                ' LIKE '%' matches every non-null Reaction Name, so the whole table loads except
                ' rows whose name is NULL.
                ExportCommand.CommandText = "Select * From Reactions Where [Reaction Name] Like '%'"
                ExportForm.DataTableAdapterSQL_ExportDB.Connection = ExportConnection
                ExportForm.DataTableAdapterSQL_ExportDB.Adapter.SelectCommand = ExportCommand
                LoadDataSetSQL(ExportForm.DataSetSQL_ExportDB.Reactions, ExportForm.DataTableAdapterSQL_ExportDB.Adapter)

            Catch ex As OutOfMemoryException
                ' The Reactions table could not be loaded whole, so the export stops.
                MessageBox.Show(ex.Message)
                ReactionData.CannotOpenDatabase = True
            Catch ex As Exception
                ' Other errors here, and in the four loads below, only show a message and leave
                ' the flag as it was. The export therefore continues with whatever tables did
                ' load.
                MessageBox.Show(ex.Message)
            End Try

            Try
                ExportCommand.CommandText = "Select * From Reactants Where [Reaction Name] Like '%'"
                ExportForm.DataTableAdapterSQL_ExportReactants.Connection = ExportConnection
                ExportForm.DataTableAdapterSQL_ExportReactants.Adapter.SelectCommand = ExportCommand
                LoadDataSetSQL(ExportForm.DataSetSQL_ExportDB.Reactants, ExportForm.DataTableAdapterSQL_ExportReactants.Adapter)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Try
                ExportCommand.CommandText = "Select * From Products Where [Reaction Name] Like '%'"
                ExportForm.DataTableAdapterSQL_ExportProducts.Connection = ExportConnection
                ExportForm.DataTableAdapterSQL_ExportProducts.Adapter.SelectCommand = ExportCommand
                LoadDataSetSQL(ExportForm.DataSetSQL_ExportDB.Products, ExportForm.DataTableAdapterSQL_ExportProducts.Adapter)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Try
                ' 7.17.12 Changed MaterialsDataAdapter to MaterialsListDataAdapter.
                ExportCommand.CommandText = "Select * From [Materials List] Where [Reactant Name] Like '%'"
                ExportForm.DataTableAdapterSQL_ExportMaterialsList.Connection = ExportConnection
                ExportForm.DataTableAdapterSQL_ExportMaterialsList.Adapter.SelectCommand = ExportCommand
                LoadDataSetSQL(ExportForm.DataSetSQL_ExportDB.Materials_List, ExportForm.DataTableAdapterSQL_ExportMaterialsList.Adapter)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Try
                ' The Status table is filtered on Event rather than a name column, with the same
                ' match-all pattern.
                ExportCommand.CommandText = "Select * From [Status] Where [Event] Like '%'"
                ExportForm.DataTableAdapterSQL_ExportStatus.Connection = ExportConnection
                ExportForm.DataTableAdapterSQL_ExportStatus.Adapter.SelectCommand = ExportCommand
                LoadDataSetSQL(ExportForm.DataSetSQL_ExportDB.Status, ExportForm.DataTableAdapterSQL_ExportStatus.Adapter)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try


            If ReactionData.CannotOpenDatabase Then
                DBOpenForm.Close()
                Exit Sub
            Else
                ' The export dataset, holding all five loaded tables, becomes GalridexDS.
                GalridexDS = ExportForm.DataSetSQL_ExportDB
            End If
            ' 1/20/14 Added below as memory clean-up module.
            ExportForm = Nothing
        End If

        ' Catches the import failure and any flag set by the branches above that did not already
        ' exit.
        If ReactionData.CannotOpenDatabase Then
            DBOpenForm.Close()
            Exit Sub
        End If

        '**********************************************
        ' New Database, Handle Version Changes
        '
        ' Get the version of the newest datafile.
        Dim VersionCount As Int32 = 0
        Dim versn As String = Nothing
        Dim VersionValue As Single
        If ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_Exp Or _
            ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_MSSQL Then
            ' The version comes from the last Status row: with 3 rows, VersionCount is 2 and row
            ' 2's Version text is converted with CSng. DataSetSQL_Status is the table filled in
            ' the main branch, and the file type decides which source is read.
            VersionCount = CInt(DataSetSQL_Status.Status.Rows.Count - 1)
            versn = DataSetSQL_Status.Status.Rows.Item(VersionCount)("Version")
            VersionValue = CSng(versn)
        ElseIf ReactionData.CurrentDB_FileType = DatabaseFileType.MS_Access Then
            VersionCount = CInt(GalridexDS.Tables("Status").Rows.Count - 1)
            versn = GalridexDS.Tables("Status").Rows.Item(VersionCount)("Version")
            VersionValue = CSng(versn)

        End If
        If ReactionData.CurrentDB_FileType = DatabaseFileType.MS_Access Then
            'Do nothing
        Else
            ' Header and footer rows are read through a new connection built from
            ' GlobalConnectionString, that is, the main database, whatever the purpose. The rows
            ' come back ordered by description.
            Dim SqlConnection1 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection()
            Dim GalridexCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand()
            Dim GlobalConnectionSQL As String
            GlobalConnectionSQL = GlobalConnectionString
            GalridexCommand.CommandType = System.Data.CommandType.Text
            GalridexCommand.Connection = SqlConnection1
            DataTableAdapterSQL_HeaderFooter.Adapter.SelectCommand = GalridexCommand
            GalridexCommand.CommandText = "SELECT * FROM HeaderFooter WHERE HeaderFooterDescription LIKE '%' ORDER BY HeaderFooterDescription"
            SqlConnection1.ConnectionString = GlobalConnectionSQL
            SqlConnection1.Open()
            DataTableAdapterSQL_HeaderFooter.Connection = SqlConnection1
            DataTableAdapterSQL_HeaderFooter.Fill(DataSetSQL_HeaderFooter.HeaderFooter)
            SqlConnection1.Close()
            ' Set to True for each row whose description is not "default"; that row's name is
            ' blanked and its four text fields are set to Nothing.
            Dim hdftxtdefnotfound As Boolean = False
            Dim k As Int32
            k = DataSetSQL_HeaderFooter.HeaderFooter.Rows.Count
            If k > 0 Then
                VersionCount = 0
                If OpenDBPurpose = OpenDBPurposeTypes.MainDatabase Then
                    ' Scans the rows in description order and stops at the first one whose
                    ' trimmed, lower-cased description is "default". For example, rows "Custom"
                    ' then "Default" clear the fields on the first pass, then load them and exit
                    ' on the second. If no row is "default", the loop ends with all four texts
                    ' Nothing and an empty name.
                    For i As Int32 = 0 To k - 1
                        If DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderFooterDescription Is DBNull.Value Then
                            ReactionData.HeaderFooterName = Nothing
                        Else
                            ReactionData.HeaderFooterName = DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderFooterDescription
                        End If
                        If ReactionData.HeaderFooterName.Trim.ToLower = "default" Then
                            hdftxtdefnotfound = False
                        Else
                            hdftxtdefnotfound = True
                            ReactionData.HeaderFooterName = ""
                        End If
                        If DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderTextRTF Is DBNull.Value Or hdftxtdefnotfound Then
                            ReactionData.HeaderTextRTF = Nothing
                        Else
                            ReactionData.HeaderTextRTF = DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderTextRTF
                        End If
                        If DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderText Is DBNull.Value Or hdftxtdefnotfound Then
                            ReactionData.HeaderText = Nothing
                        Else
                            ReactionData.HeaderText = DataSetSQL_HeaderFooter.HeaderFooter(i).HeaderText
                        End If
                        If DataSetSQL_HeaderFooter.HeaderFooter(i).FooterTextRTF Is DBNull.Value Or hdftxtdefnotfound Then
                            ReactionData.FooterTextRTF = Nothing
                        Else
                            ReactionData.FooterTextRTF = DataSetSQL_HeaderFooter.HeaderFooter(i).FooterTextRTF
                        End If
                        If DataSetSQL_HeaderFooter.HeaderFooter(i).FooterText Is DBNull.Value Or hdftxtdefnotfound Then
                            ReactionData.FooterText = Nothing
                        Else
                            ReactionData.FooterText = DataSetSQL_HeaderFooter.HeaderFooter(i).FooterText
                        End If
                        If Not hdftxtdefnotfound Then
                            Exit For
                        End If
                    Next
                ElseIf OpenDBPurpose = OpenDBPurposeTypes.ExportRecords Then
                    Dim ExportForm As ExportRecords = ExportRecordsForm
                    ExportForm = Nothing
                End If
            End If
            If OpenDBPurpose = OpenDBPurposeTypes.ImportMatList Then
                'Do nothing
            Else
                ' Only non-blank RTF replaces the main form's header or footer; Nothing or
                ' whitespace leaves the current text in place. For ExportRecords the values are
                ' whatever ReactionData already held, since the loop above runs only for
                ' MainDatabase.
                If ReactionData.HeaderTextRTF IsNot Nothing AndAlso Not (ReactionData.HeaderTextRTF.Trim = "") Then
                    MainForm.rtbHeader.Rtf = ReactionData.HeaderTextRTF
                End If
                If ReactionData.FooterTextRTF IsNot Nothing AndAlso Not (ReactionData.FooterTextRTF.Trim = "") Then
                    MainForm.rtbFooter.Rtf = ReactionData.FooterTextRTF
                End If
                ' Recomputes the header and footer box heights after their contents may have
                ' changed.
                SetMainFormHeaderFooterHeight()
            End If
        End If


        '***************************************************
        ' Fill the datasets with the contents
        '
        If OpenDBPurpose = OpenDBPurposeTypes.MainDatabase Then

            ' Each loader receives the progress form. ExportRecords has no loader, so its progress
            ' form is closed here instead.
            OpenDatabaseFile_LoadGalridexDataSetsSQL(DBOpenForm)

        ElseIf OpenDBPurpose = OpenDBPurposeTypes.ImportMatList Then

            OpenDatabaseFile_LoadMatListImportDataSets(DBOpenForm)

        ElseIf OpenDBPurpose = OpenDBPurposeTypes.ExportRecords Then

            DBOpenForm.Close()

        End If

        MainForm.cmdOK.Focus()
        ' The OK handler runs for every purpose that got this far, including ExportRecords. For
        ' ExportRecords, the move-last call and the selection reset below are skipped and
        ' OpeningDatabaseFile stays True.
        MainForm.cmdOK_Click(Nothing, Nothing)
        ' 7.20.12
        If OpenDBPurpose = OpenDBPurposeTypes.ExportRecords Then

        Else
            ' 10.3.13 The click handler is called directly: after File > Close Database the move
            ' buttons are disabled, and a disabled button's PerformClick does nothing.
            MainForm.cmdMoveClickGen(MainForm.cmdMoveLast, EventArgs.Empty)
            ' 4.11.13
            MainForm.etbRxnName.SelectionStart = 0

            '****************************************
            ' Freshly Opened Database
            '
            OpeningDatabaseFile = False
        End If

    End Sub

    ''' <summary>
    ''' Prompts for server, instance and database name and stores them in the ReactionData fields
    ''' for the chosen target. "." means the default local server with no instance, giving ".\". Any
    ''' other entry, such as HOST with instance SQLEXPRESS, gives "HOST\SQLEXPRESS". Cancel on the
    ''' first prompt returns an empty string, which is not ".", so the instance prompt still
    ''' appears.
    ''' </summary>
    Public Sub InputSQL_ServerInstance(ByVal DBType As OpenDatabaseType)
        ' 6.18.14
        Dim SvrNm As String
        Dim msgprmpt As String
        Dim InstanceNm As String
        msgprmpt = "Enter the Server Name the database is attached to, '.' for the default server."
        SvrNm = InputBox(msgprmpt, "Enter the Server Name", ".")
        ' The trimmed compare lets " . " count as the default server; it is then normalised to "."
        ' below.
        If SvrNm.Trim <> "." Then
            InstanceNm = InputBox("Enter the Instance Name")
        Else
            InstanceNm = ""
            SvrNm = "."
        End If
        Select Case DBType
            Case OpenDatabaseType.Main
                ReactionData.ServerNameInstance = SvrNm & "\" & InstanceNm
                ReactionData.CurrentDatabaseName = InputBox("Enter the Database Name")
                ' All three targets set CurrentDB_FileType to SQL_DB_MSSQL, so the import and
                ' export cases also change the file type that OpenDatabaseFile tests.
                ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_MSSQL
            Case OpenDatabaseType.ImportMatsList
                ReactionData.ServerNameInstanceImportMatListName = SvrNm & "\" & InstanceNm
                ReactionData.CurrentDatabaseImportMatListName = InputBox("Enter the Database Name")
                ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_MSSQL
            Case OpenDatabaseType.ExportRecordsTo
                ReactionData.ServerNameInstanceExportRecordsName = SvrNm & "\" & InstanceNm
                ReactionData.CurrentDatabaseExportRecordsName = InputBox("Enter the Database Name")
                ReactionData.CurrentDB_FileType = DatabaseFileType.SQL_DB_MSSQL
        End Select

    End Sub

End Module
