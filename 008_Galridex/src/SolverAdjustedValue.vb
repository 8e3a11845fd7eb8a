Public Class SolverAdjustedValue

    Private Sub SolverAdjustedValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblzMessage.Text = "Edit the above value to remove significant figures if desired. This may change the set value slightly."
        
    End Sub

    Public Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The same edited text goes to whichever control the solver adjusted.
        Dim sltrAdjTxt As String = txtSolverAdjustedValue.Text

        ' put the new solver adjusted value into the selected solve for field
        If SolverAdjustValues = SolverAdjustValuesType.WtOfPro Then
            SolverAdjValControlTXT.Text = sltrAdjTxt ' restore solver adjusted txt
        Else
            SolverAdjValControlETB.Text = sltrAdjTxt         ' restore solver adjusted value
        End If

        ' Recalculate Weights and moles based on the edited Qty of Para or Molecular Weight
        CalculateMoles_WeightsAmounts(ClickedControl.ControlIndex, ClickedControl.ControlParentForm, False, False, True)
        ' A Nothing sender leaves the dialog open; the main window's OK handler still runs
        ' afterwards and receives the same sender.
        If Not sender Is Nothing Then Me.Close()

        ' Mainform filters out control not parameters, so call this on the mainform
        MainForm.cmdOK_Click(sender, e)

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' ignore any changes to this value and close
        Me.Close()

    End Sub

    Private Sub cmdToggleExponential_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToggleExponential.Click
        ' toggle the number format between exponential and 0.###. format
        If (txtSolverAdjustedValue.Text).Contains("e") Or (txtSolverAdjustedValue.Text).Contains("E") Then
            ' change to 0.###. format
            Dim sngAdjVal As Single
            If Not Single.TryParse(txtSolverAdjustedValue.Text, sngAdjVal) Then Exit Sub
            txtSolverAdjustedValue.Text = RoundToSigFig(sngAdjVal, SigFig.Weight_Moles)
        Else
            ' change to exponential format
            txtSolverAdjustedValue.Text = Val(txtSolverAdjustedValue.Text).ToString("0.#######E+00")
        End If
    End Sub

End Class
