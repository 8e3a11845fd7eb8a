''' <summary>
''' Help > Database Status: the open database's name, the version of its newest Status row, and
''' the events its Status table records.
''' </summary>
Public Class DatabaseStatus

    Private Sub DatabaseStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblDatabaseName.Text = "Database: " & ReactionData.CurrentDatabaseName
        If ReactionData.CurrentDatabaseName = "No Database Selected" Then Exit Sub
        Try
            ' Reread, since an export or an upgrade may have added events since the open.
            DataTableAdapterSQL_Status.Connection.ConnectionString = GlobalConnectionString
            DataTableAdapterSQL_Status.Fill(DataSetSQL_Status.Status)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Dim StatusTable As DataTable = DataSetSQL_Status.Status
        If StatusTable.Rows.Count > 0 Then
            lblVersion.Text = "Version: " & StatusTable.Rows(StatusTable.Rows.Count - 1)("Version").ToString
        End If
        dgvStatus.DataSource = StatusTable
        For Each Column As String In New String() {"HeaderText", "HeaderTextRTF"}
            If dgvStatus.Columns.Contains(Column) Then dgvStatus.Columns(Column).Visible = False
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
