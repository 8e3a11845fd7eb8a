''' <summary>
''' The Ambiguous Atoms form: for each pair that reads both as one element and as two atoms, the
''' user picks the reading. OK writes the choices to the MolWtCtrl; Cancel leaves them.
''' </summary>
Friend Class AAForm
    Inherits Form

    Private ReadOnly MolControl As MolWtCtrl
    Private ReadOnly Pairs As String()
    Friend WithEvents cmdOK As New Button
    Friend WithEvents cmdCancel As New Button

    ''' <param name="UseDefaults">True opens every pair at its default reading instead of its current one.</param>
    Friend Sub New(ByVal Control As MolWtCtrl, ByVal UseDefaults As Boolean)
        MolControl = Control
        Pairs = MolWtCtrl.DefaultPairs.Split(" "c)
        Text = "Ambiguous Atoms"
        Name = "AAForm"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(620, 470)

        Dim Heading As New Label With {.Text = "Choose how each pair of letters in a molecular formula is read.", .Location = New Point(10, 8), .AutoSize = True}
        Controls.Add(Heading)

        For n As Integer = 0 To Pairs.Length - 1
            Dim Pair As String = Pairs(n).Substring(0, 2)
            Dim Reading As Short = If(UseDefaults, CShort(Pairs(n).Substring(2)), MolControl.PairSetting(Pair))
            Dim Row As New Panel With {.Location = New Point(10 + (n \ 16) * 305, 32 + (n Mod 16) * 25), .Size = New Size(300, 24)}
            Row.Controls.Add(New Label With {.Text = Pair.ToUpper, .Location = New Point(0, 4), .Size = New Size(40, 16)})
            Row.Controls.Add(New RadioButton With {.Name = "opt" & Pair & "1", .Text = MolWtCtrl.Symbol(Pair.Substring(0, 1)) & " + " & MolWtCtrl.Symbol(Pair.Substring(1, 1)),
                                                   .Location = New Point(45, 2), .Size = New Size(110, 20), .Checked = (Reading = 1)})
            Row.Controls.Add(New RadioButton With {.Name = "opt" & Pair & "2", .Text = MolWtCtrl.Symbol(Pair),
                                                   .Location = New Point(160, 2), .Size = New Size(110, 20), .Checked = (Reading <> 1)})
            Controls.Add(Row)
        Next

        cmdOK.Text = "OK"
        cmdOK.Name = "cmdOK"
        cmdOK.Location = New Point(420, 435)
        cmdCancel.Text = "Cancel"
        cmdCancel.Name = "cmdCancel"
        cmdCancel.Location = New Point(520, 435)
        cmdCancel.DialogResult = DialogResult.Cancel
        Controls.Add(cmdOK)
        Controls.Add(cmdCancel)
        AcceptButton = cmdOK
        CancelButton = cmdCancel
    End Sub

    ''' <summary>
    ''' The radio button of a pair's reading (1 = two atoms, 2 = one element).
    ''' </summary>
    Friend Function ReadingButton(ByVal Pair As String, ByVal Reading As Integer) As RadioButton
        Return CType(Controls.Find("opt" & Pair & Reading, True)(0), RadioButton)
    End Function

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        For Each Entry As String In Pairs
            Dim Pair As String = Entry.Substring(0, 2)
            MolControl.PairSetting(Pair) = If(ReadingButton(Pair, 1).Checked, 1S, 2S)
        Next
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
