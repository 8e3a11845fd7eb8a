''' <summary>
''' Lists the records of SourceDataset's Reactions table (all records, or the last find) under the
''' title DataSourceName.
''' </summary>
Public Class RecordsList

    Public DataSourceName As String
    Public SourceDataset As DataSet

    Private Sub RecordsList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Records List - " & DataSourceName
        Dim Reactions As DataTable = SourceDataset.Tables("Reactions")
        ' Only text columns are listed; the picture columns cannot be shown in a cell.
        Dim Shown As New List(Of String)
        For Each Column As String In New String() {"Reaction Name", "Subject", "Date", "Notebook Number", "Page Number", "Project Number"}
            If Reactions.Columns.Contains(Column) Then Shown.Add(Column)
        Next
        dgvRecords.DataSource = Reactions.DefaultView.ToTable(False, Shown.ToArray)
        lblRecordCount.Text = Reactions.Rows.Count & " records"
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
