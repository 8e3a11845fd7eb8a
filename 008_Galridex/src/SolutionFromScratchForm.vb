''' <summary>
''' Tools > Solution: the weight of solute, and of solvent, that make a volume of solution of a
''' given molarity, or of a given weight percent with the solution's density.
''' </summary>
Public Class SolutionFromScratchForm

    Private Sub stbEmpFormula1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.Leave
        If lblMF1.Text = "MI" Then Exit Sub
        UpdateEmpFormulaBox(stbEmpFormula1, elbMWtRea1)
    End Sub

    Private Sub cmdCalcMW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcMW.Click
        UpdateEmpFormulaBox(stbEmpFormula1, elbMWtRea1)
    End Sub

    Private Sub lblMF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMF1.Click
        MWtLabelExpander_Click(sender, e, True, False, True, False)
    End Sub

    Private Sub elbMWtRea1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elbMWtRea1.LabelClick, elbMWtRea1.DataIndicator_Click
        MWtLabelExpander_Click(sender, e, False, False, True, True)
    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        lblError.Text = ""
        lblSoluteWeight.Text = ""
        lblSolventWeight.Text = ""

        For Each Box As TextBox In New TextBox() {txtSolutionDensity, txtSolutionMolarity, txtSolutionConc, txtSolutionVolume}
            If Box.Text.Trim <> "" And Not IsNumeric(Box.Text) Then
                lblError.Text = """" & Box.Text & """ is not a number."
                Exit Sub
            End If
        Next
        Dim MolWeight As String = If(IsNumeric(elbMWtRea1.Text), elbMWtRea1.Text, "")
        If Val(MolWeight) <= 0 Then
            lblError.Text = "Enter the solute's formula or molecular weight."
            Exit Sub
        End If

        ' A solution given only as a weight percent gets its molarity from the density; one given
        ' as a molarity gets its weight percent when the density is known.
        If Val(txtSolutionMolarity.Text) = 0 And Val(txtSolutionConc.Text) > 0 Then
            txtSolutionMolarity.Text = CalculateSolutionMolarity(MolWeight, 1, 1, txtSolutionConc.Text, txtSolutionDensity)
        ElseIf Val(txtSolutionMolarity.Text) > 0 And Val(txtSolutionDensity.Text) > 0 Then
            txtSolutionConc.Text = CalculateSolutionConcentration(MolWeight, txtSolutionMolarity.Text, 1, 1, txtSolutionDensity)
        End If

        Dim Molarity As Double = Val(txtSolutionMolarity.Text)
        Dim Volume As Double = Val(txtSolutionVolume.Text)
        If Molarity <= 0 Or Volume <= 0 Then
            lblError.Text = "Enter the solution's molarity (or its weight percent and density) and its volume."
            Exit Sub
        End If

        ' Moles in the volume (mL / 1000 L) times the molecular weight.
        Dim SoluteWeight As Double = Molarity * Volume / 1000 * Val(MolWeight)
        lblSoluteWeight.Text = RoundToSigFig(CSng(SoluteWeight), SigFig.Weight_Moles)

        ' The solvent is the rest of the solution's weight, known only with its density.
        If Val(txtSolutionDensity.Text) > 0 Then
            Dim SolventWeight As Double = Val(txtSolutionDensity.Text) * Volume - SoluteWeight
            If SolventWeight < 0 Then
                lblError.Text = "The solute weighs more than the solution: check the density."
            Else
                lblSolventWeight.Text = RoundToSigFig(CSng(SolventWeight), SigFig.Weight_Moles)
            End If
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
