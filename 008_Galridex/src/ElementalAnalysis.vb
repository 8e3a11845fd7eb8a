''' <summary>
''' Tools > Elemental Analysis: each element of the current reactant's or product's formula with its
''' number of atoms and its weight percent, as MolWtCtrl reads the formula.
''' </summary>
Public Class ElementalAnalysis

    Public ReaProNo As Integer
    ''' <summary>The reactant's or product's name (not the form's control name).</summary>
    Public Shadows Name As String
    Public MolWeight As Double
    Public MolFormulaRTFString As String
    Friend GalridexFormType As FormType

    Private Sub ElementalAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GalridexFormType = FormType.ProductPageForm Then
            Me.Text = "Elemental Analysis - Product " & CStr(ReaProNo)
        Else
            Me.Text = "Elemental Analysis - Reactant " & CStr(ReaProNo)
        End If
        lblName.Text = Name
        lblMolWeight.Text = CStr(MolWeight)

        ' The formula is kept as RTF (for its subscripts); its plain text is what MolWtCtrl reads.
        If MolFormulaRTFString IsNot Nothing AndAlso MolFormulaRTFString.StartsWith("{\rtf") Then
            ' The final paragraph end is left out, as ScriptTextBox.RTF does: Mono's one-line box keeps it as a
            ' character and measures it alone, which libgdiplus does past the end of its buffer.
            rtbMolFormula.Rtf = System.Text.RegularExpressions.Regex.Replace(MolFormulaRTFString, "\\par\b(?=[^\\]*$)", "")
        Else
            rtbMolFormula.Text = MolFormulaRTFString
        End If

        MolControl.MolecularFormula = rtbMolFormula.Text.Trim
        lvwElements.Items.Clear()
        For i As Integer = 0 To MolControl.NoOfAtoms - 1
            lvwElements.Items.Add(New ListViewItem(New String() {MolControl.Atom(i), CStr(MolControl.AtomSubscript(i)), _
                                                                 Format(MolControl.AtomWtPercent(i), "0.00")}))
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
