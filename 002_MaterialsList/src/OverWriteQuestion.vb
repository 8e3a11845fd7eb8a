''' <summary>
''' Asks whether an imported material overwrites the one of the same name. Each button sets
''' OverWrite and closes; after ShowDialog the form is only hidden, so it is asked again.
''' </summary>
Friend Class OverWriteQuestion

    Private Sub cmdYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        OverWrite = OverWriteType.Yes
        Me.Close()
    End Sub

    Private Sub cmdAlways_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAlways.Click
        OverWrite = OverWriteType.Always
        Me.Close()
    End Sub

    Private Sub cmdNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        OverWrite = OverWriteType.No
        Me.Close()
    End Sub

    Private Sub cmdNever_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNever.Click
        OverWrite = OverWriteType.Never
        Me.Close()
    End Sub

End Class
