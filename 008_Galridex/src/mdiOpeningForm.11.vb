Imports System.Data.SqlClient

Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The record moves. cmdMoveClickCommand matches a move that does not come from a button by
    ''' these names ("MoveFirst" ...).
    ''' </summary>
    Public Enum MoveCommands
        MoveFirst
        MovePrev
        MoveNext
        MoveLast
    End Enum

#Region "Backup and Restore"

    ''' <summary>
    ''' Backs up ("backup") or restores ("restore") the database GlobalConnectionString names, as SQL
    ''' Server's BACKUP DATABASE / RESTORE DATABASE statement run through con, cmd and dread. A
    ''' restore runs from master, since SQL Server restores no database through a connection that
    ''' has it open. An error is reported, and the connection is closed either way.
    ''' </summary>
    Public Sub blank(ByVal Action As String, ByVal FilePathName As String)
        Try
            Dim ConnectionBuilder As New SqlConnectionStringBuilder(GlobalConnectionString)
            ' A database attached by its file is named after the file's path.
            Dim DatabaseName As String = ConnectionBuilder.InitialCatalog
            If DatabaseName = "" Then DatabaseName = ConnectionBuilder.AttachDBFilename
            DatabaseName = DatabaseName.Replace("]", "]]")
            Dim DiskName As String = FilePathName.Replace("'", "''")

            If Action = "restore" Then
                ConnectionBuilder.InitialCatalog = "master"
                ConnectionBuilder.AttachDBFilename = ""
                cmd = New SqlCommand("RESTORE DATABASE [" & DatabaseName & "] FROM DISK = N'" & DiskName & "' WITH REPLACE")
            Else
                cmd = New SqlCommand("BACKUP DATABASE [" & DatabaseName & "] TO DISK = N'" & DiskName & "'")
            End If

            con = New SqlConnection(ConnectionBuilder.ConnectionString)
            con.Open()
            cmd.Connection = con
            dread = cmd.ExecuteReader()
            dread.Close()
        Catch ex As Exception
            GeneralErrorRoutine(ex, "Database " & Action)
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    Private Sub mnsFileBackupDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileBackupDB.Click
        CommonFileDialogSettings(dlgNewSaveDatabase, FileOpenSaveType.BackupDB)
        dlgNewSaveDatabase.InitialDirectory = CurrentDBDirectory
        If dlgNewSaveDatabase.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        BackupDatabase(dlgNewSaveDatabase.FileName)
    End Sub

    ''' <summary>
    ''' The counterpart of Backup DB: the database to restore over is named in the open-database
    ''' dialog (OpenSQLFor = RetoreDB), the backup file in the file dialog; blank restores it and
    ''' the restored database is opened. A cancel or a failed open puts the current database back.
    ''' </summary>
    Private Sub mnsFileRestoreDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileRestoreDB.Click
        UpdateDatabase(False, False, False, False)

        With ReactionData
            .CurrentDatabaseNameTemp = .CurrentDatabaseName
            .ServerNameInstanceTemp = .ServerNameInstance
        End With
        GlobalConnectionStringTemp = GlobalConnectionString

        OpenSQLFor = OpenSQLFileFor.RetoreDB
        Dim RestoreDatabaseMessage As New OpenSQL_DB_Message
        RestoreDatabaseMessage.OpenDBPurpose = OpenSQL_DB_Message.OpenDBPurposeTypes.MainDatabase
        Dim dResult As DialogResult = RestoreDatabaseMessage.ShowDialog
        OpenSQLFor = OpenSQLFileFor.OpenDB

        If dResult <> Windows.Forms.DialogResult.Cancel AndAlso ReactionData.CurrentDatabaseName.Trim <> "" Then
            CommonFileDialogSettings(dlgOpenDatabase, FileOpenSaveType.BackupDB)
            dlgOpenDatabase.InitialDirectory = CurrentDBDirectory
            If dlgOpenDatabase.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                CloseDatabaseFile()
                GlobalConnectionString = SetDBConnectionStringSQL(ReactionData.CurrentDatabaseName, ReactionData.ServerNameInstance)
                blank("restore", dlgOpenDatabase.FileName)
                OpenDatabaseFile(OpenDBPurposeTypes.MainDatabase)
                If Not ReactionData.CannotOpenDatabase Then Exit Sub
            End If
        End If

        With ReactionData
            .CurrentDatabaseName = .CurrentDatabaseNameTemp
            .ServerNameInstance = .ServerNameInstanceTemp
        End With
        GlobalConnectionString = GlobalConnectionStringTemp
    End Sub

    Private Sub tmrBackupRestore_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBackupRestore.Tick
        BackupDatabaseFromTimer()
    End Sub

#End Region

    ''' <summary>
    ''' The counterpart of Read Configuration: the Set Configuration dialog's save to a file of the
    ''' user's choice, under the section Read Configuration reads.
    ''' </summary>
    Private Sub mnsFileSaveConfiguration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileSaveConfiguration.Click
        CommonFileDialogSettings(dlgNewSaveDatabase, FileOpenSaveType.ConfigurationFiles)
        dlgNewSaveDatabase.InitialDirectory = CurrentDBDirectory
        If dlgNewSaveDatabase.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' As in the dialog, the program's own configuration file is not written over.
        If InStr(dlgNewSaveDatabase.FileName, "GalridexConfiguration.xml") > 0 Then
            MessageBox.Show("Do Not modify the file ""GalridexConfiguration.xml."" Choose another file name.", "GALRIDEX Configuration File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim SectionName As String = SetConfig.SectionName
        SetConfig.SectionName = "Saved GALRIDEX Configuration"
        SaveConfigurationToHashTable()
        WriteConfigurationToFile(dlgNewSaveDatabase.FileName, "Saved GALRIDEX Configuration")
        SetConfig.SectionName = SectionName
    End Sub

    ''' <summary>
    ''' Shows the records of the last find, as Show Record List shows all records.
    ''' </summary>
    Private Sub mnsDataConShowFindListTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConShowFindListTable.Click
        ' A list read from a file has no table (Tools > Read Find Search List sets ReadListFromFile).
        If ReadListFromFile Then
            ReadFromFileShowListTableMessage(0)
            Exit Sub
        End If
        Dim ShowFindList As New RecordsList
        ShowFindList.DataSourceName = "Find List"
        ShowFindList.SourceDataset = SearchDataset
        ShowFindList.Show()
    End Sub

End Class
