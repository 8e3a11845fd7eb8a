''' <summary>Shows the SQL statement the Query Builder builds from its query.</summary>
Public Class SQLQueryString

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
