''' <summary>
''' Tools > Solution By Dilution: the volume of a stock solution, and of solvent, that make a
''' target volume of a target molarity. The stock solution's molarity may be given directly or
''' as a weight percent with the solution's density and the solute's molecular weight.
''' </summary>
Public Class SolutionbyDilutionForm

    Private Sub stbEmpFormula1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.Leave
        If lblMF1.Text = "MI" Then Exit Sub
        UpdateEmpFormulaBox(stbEmpFormula1, elbMWtRea1)
    End Sub

    Private Sub cmdCalcMW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcMW.Click
        UpdateEmpFormulaBox(stbEmpFormula1, elbMWtRea1)
    End Sub

    Private Sub lblMF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMF1.Click
        MWtLabelExpander_Click(sender, e, True, True, False, False)
    End Sub

    Private Sub elbMWtRea1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elbMWtRea1.LabelClick, elbMWtRea1.DataIndicator_Click
        MWtLabelExpander_Click(sender, e, False, True, False, True)
    End Sub

    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        lblError.Text = ""
        lblStockSolutionVolume.Text = ""
        lblSolventVolume.Text = ""

        For Each Box As TextBox In New TextBox() {txtSolutionDensity, txtStockSolutionMolarity, txtStockSolutionWtPer, txtTargetMolarity, txtTargetVolume}
            If Box.Text.Trim <> "" And Not IsNumeric(Box.Text) Then
                lblError.Text = """" & Box.Text & """ is not a number."
                Exit Sub
            End If
        Next
        Dim MolWeight As String = If(IsNumeric(elbMWtRea1.Text), elbMWtRea1.Text, "")

        ' A stock solution given only as a weight percent gets its molarity from the density and
        ' the molecular weight; one given as a molarity gets its weight percent when both are known.
        If Val(txtStockSolutionMolarity.Text) = 0 And Val(txtStockSolutionWtPer.Text) > 0 Then
            txtStockSolutionMolarity.Text = CalculateSolutionMolarity(MolWeight, 1, 1, txtStockSolutionWtPer.Text, txtSolutionDensity)
        ElseIf Val(txtStockSolutionMolarity.Text) > 0 And Val(MolWeight) > 0 And Val(txtSolutionDensity.Text) > 0 Then
            txtStockSolutionWtPer.Text = CalculateSolutionConcentration(MolWeight, txtStockSolutionMolarity.Text, 1, 1, txtSolutionDensity)
        End If

        Dim StockMolarity As Double = Val(txtStockSolutionMolarity.Text)
        Dim TargetMolarity As Double = Val(txtTargetMolarity.Text)
        Dim TargetVolume As Double = Val(txtTargetVolume.Text)
        If StockMolarity <= 0 Or TargetMolarity <= 0 Or TargetVolume <= 0 Then
            lblError.Text = "Enter the stock solution's molarity (or its weight percent), and the target molarity and volume."
            Exit Sub
        End If
        If TargetMolarity > StockMolarity Then
            lblError.Text = "The target molarity cannot be higher than the stock solution's molarity."
            Exit Sub
        End If

        ' M1 x V1 = M2 x V2: the stock volume holds the moles of the target solution.
        Dim StockVolume As Double = TargetMolarity * TargetVolume / StockMolarity
        lblStockSolutionVolume.Text = RoundToSigFig(CSng(StockVolume), SigFig.ReaVolumes_SolutionAmts)
        lblSolventVolume.Text = RoundToSigFig(CSng(TargetVolume - StockVolume), SigFig.ReaVolumes_SolutionAmts)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
