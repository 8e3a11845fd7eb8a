''' <summary>
''' File > Export Records: copies the current record, the records of the last find or the whole
''' database, with their reactants and products, into another GALRIDEX database on a SQL Server,
''' asking before a reaction of the same name there is overwritten. The materials list goes too
''' when ticked; the header/footer and a Status event are written as well.
''' </summary>
Public Class ExportRecords

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click

        If rdbCurrentRecord.Checked Then
            RecordsToExport = RecordExportType.CurrentRecord
        ElseIf rdbFindList.Checked Then
            RecordsToExport = RecordExportType.Find_SearchList
        Else
            RecordsToExport = RecordExportType.EntireDatabase
        End If
        ExportMaterialsList = chkExportMaterialsList.Checked
        ExportDefaultMatList = Not ExportMaterialsList

        Dim ReactionNames As List(Of String) = ReactionNamesToExport()
        If ReactionNames.Count = 0 Then
            MessageBox.Show("There are no records to export.")
            Exit Sub
        End If

        ' The database to export to.
        Dim DBMessage As New OpenSQL_DB_Message
        DBMessage.OpenDBPurpose = OpenSQL_DB_Message.OpenDBPurposeTypes.ExportRecords
        If DBMessage.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If Trim(ReactionData.CurrentDatabaseExportRecordsName) = "" Then Exit Sub
        OpenExportDB = ReactionData.CurrentDatabaseExportRecordsName

        DataSetSQL_ExportDB.Clear()
        OpenDatabaseFile(OpenDBPurposeTypes.ExportRecords)
        ' The export's open leaves the flag set; the open database stays as it was.
        OpeningDatabaseFile = False
        If ReactionData.CannotOpenDatabase Then Exit Sub

        ' New reactant and product keys follow the largest ones in the export database.
        ReactantsSeedNo = LargestKey(DataSetSQL_ExportDB.Reactants) + 1
        ProductsSeedNo = LargestKey(DataSetSQL_ExportDB.Products) + 1
        OverWrite = OverWriteType.Yes

        Dim ExportedCount As Integer = 0
        For Each ReactionName As String In ReactionNames
            lblTable.Text = "Exporting Record: " & ReactionName
            lblTable.Refresh()
            Dim FilterString As String = "[Reaction Name] = '" & ReactionName.Replace("'", "''") & "'"
            If Not CheckIfCurrentRxnExists(FilterString, ReactionName, DataSetSQL_ExportDB) Then
                WriteDataToExportDB(0, FilterString, ExportAddEdit.Add)
                ExportedCount += 1
            ElseIf OverWrite = OverWriteType.Yes Or OverWrite = OverWriteType.Always Then
                WriteDataToExportDB(0, FilterString, ExportAddEdit.Edit)
                ExportedCount += 1
            End If
        Next

        If Not UpdateExportDatabase() Then lblTable.Text = "" : Exit Sub
        ExportMatListTableSQL()
        DataTableAdapterSQL_ExportHeaderFooter.Connection.ConnectionString = SetDBConnectionStringSQL(OpenExportDB, ReactionData.ServerNameInstanceExportRecordsName)
        ExportHeaderFooterTableSQL()
        ExportStatusTableSQL()

        lblTable.Text = ""
        MessageBox.Show(ExportedCount & " record(s) exported to " & OpenExportDB & ".")

    End Sub

    ''' <summary>The names of the reactions RecordsToExport chooses, in the open database.</summary>
    Private Function ReactionNamesToExport() As List(Of String)

        Dim Names As New List(Of String)
        Dim Reactions As DataTable = DataSetSQL_Reactions.Reactions
        Dim Rows As New List(Of DataRow)
        Select Case RecordsToExport
            Case RecordExportType.CurrentRecord
                Dim Current As DataRowView = TryCast(MainForm.ReactionsBindingSource1.Current, DataRowView)
                If Current IsNot Nothing Then Rows.Add(Current.Row)
            Case RecordExportType.Find_SearchList
                For i As Integer = 0 To FindRecordCount - 1
                    Dim Found As DataRow = Reactions.Rows.Find(ReactionReactionNoArray(i))
                    If Found IsNot Nothing Then Rows.Add(Found)
                Next
            Case RecordExportType.EntireDatabase
                For Each Row As DataRow In Reactions.Rows
                    Rows.Add(Row)
                Next
        End Select
        For Each Row As DataRow In Rows
            If Row.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(Row("Reaction Name")) Then Names.Add(CStr(Row("Reaction Name")))
        Next
        Return Names

    End Function

    Private Function LargestKey(ByVal Table As DataTable) As Integer
        Dim Largest As Integer = 0
        For Each Row As DataRow In Table.Rows
            If Row.RowState <> DataRowState.Deleted AndAlso CInt(Row("PrimaryKey")) > Largest Then Largest = CInt(Row("PrimaryKey"))
        Next
        Return Largest
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
