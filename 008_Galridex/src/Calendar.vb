''' <summary>
''' The header's date picker. OK puts the chosen date, as a short date, in DateString for the
''' caller.
''' </summary>
Public Class Calendar

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        PublicVariablesModule.DateString = calDate.SelectionStart.ToShortDateString
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
