' Stand-in for the WSpell spell-checker ActiveX: the dialog that offers one word for change or skip.
' Its result: Yes = Change (to ChangeTo), Retry = Add to the user dictionary, No = Skip, Cancel = stop.
Friend Class SpellCheckDialog
    Inherits Form

    Private ReadOnly txtChangeTo As New TextBox()
    Private ReadOnly lstSuggestions As New ListBox()

    Public Sub New(ByVal problem As String, ByVal word As String, ByVal suggestions As List(Of String))
        Text = "Check Spelling"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(330, 220)
        Dim lblProblem As New Label()
        lblProblem.Text = problem & " " & word
        lblProblem.SetBounds(12, 12, 300, 20)
        txtChangeTo.SetBounds(12, 38, 210, 22)
        If suggestions.Count > 0 Then txtChangeTo.Text = suggestions(0) Else txtChangeTo.Text = word
        lstSuggestions.SetBounds(12, 66, 210, 142)
        lstSuggestions.Items.AddRange(suggestions.ToArray())
        AddHandler lstSuggestions.SelectedIndexChanged, Sub() txtChangeTo.Text = CStr(lstSuggestions.SelectedItem)
        Controls.AddRange(New Control() {lblProblem, txtChangeTo, lstSuggestions})
        AcceptButton = AxWSpell.AddButton(Me, "Change", DialogResult.Yes, 240, 38)
        AxWSpell.AddButton(Me, "Skip", DialogResult.No, 240, 68)
        AxWSpell.AddButton(Me, "Add", DialogResult.Retry, 240, 98)
        CancelButton = AxWSpell.AddButton(Me, "Cancel", DialogResult.Cancel, 240, 184)
    End Sub

    Public ReadOnly Property ChangeTo As String
        Get
            Return txtChangeTo.Text
        End Get
    End Property

End Class
