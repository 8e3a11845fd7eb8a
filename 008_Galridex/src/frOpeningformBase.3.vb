''' <summary>
''' The reactant page's Edit menu, input context menu, OK button and Validating handlers, in the
''' manner of the product page's (ProductsFormBase.2.vb).
''' </summary>
Partial Public Class frOpeningformBase

    Public Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The flag makes stbEmpFormula1_Leave skip its own MainForm.cmdOK_Click, so the main OK
        ' routine runs only once.
        OKButtonRoutineFirst = True
        If CurrentControl.ControlType = GalridexControlTypes.ScriptTextBox And CurrentControl.ControlParentForm Is Me Then
            stbEmpFormula1_Leave(CurrentControl.ControlObject, e)
        End If
        MainForm.cmdOK_Click(sender, e)
        OKButtonRoutineFirst = False
    End Sub

    Private Sub etbValidatingGen(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles etbBaseValue.Validating, etbDens1.Validating, etbDens2.Validating, etbDens3.Validating, etbDens4.Validating, etbDens5.Validating, etbDens6.Validating, etbEquiv1.Validating, etbEquiv2.Validating, etbEquiv3.Validating, etbEquiv4.Validating, etbEquiv5.Validating, etbEquiv6.Validating
        Dim expEtb As ExpandTextBox.ExpandTextBox = sender

        ' Empty text, "0" and text with no leading number leave without a message.
        If Val(expEtb.Text) = 0 Then Exit Sub

        ' Text that starts with a number but is not one ("12abc"), and negative values, are
        ' rejected: focus stays in the box, which gets the absolute leading number.
        If Not IsNumeric(expEtb.Text) Or Val(expEtb.Text) < 0 Then
            MessageBox.Show("Current Value is invalid.", "Galridex Data Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            expEtb.Text = Math.Abs(Val(expEtb.Text))
            cmdOK_Click(sender, e)
        End If
    End Sub

    Private Sub txtValidatingGen(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDensOfSol1.Validating, txtDensOfSol2.Validating, txtDensOfSol3.Validating, txtDensOfSol4.Validating, txtDensOfSol5.Validating, txtDensOfSol6.Validating
        Dim expTxtB As System.Windows.Forms.TextBox = sender

        If Val(expTxtB.Text) = 0 Then Exit Sub

        If Not IsNumeric(expTxtB.Text) Or Val(expTxtB.Text) < 0 Then
            MessageBox.Show("Current Value is invalid.", "Galridex Data Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            expTxtB.Text = Math.Abs(Val(expTxtB.Text))
            cmdOK_Click(sender, e)
        End If
    End Sub

    Private Sub mnsEditToggelSubscript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditToggelSubscript.Click
        ToggleSubscriptRoutine(Me.ActiveControl)
    End Sub

    Private Sub mnsEditClearReaPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearReaPage.Click
        ' Page N covers reactants (N-1)*6+1 through +5, e.g. page 2 covers 7-12.
        Dim PassingVariableMin As Integer = (CInt(Me.Tag) - 1) * 6 + 1
        ClearReactantPage(PassingVariableMin, PassingVariableMin + 5)
    End Sub

    Private Sub mnsEditCopyReactant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyReactant.Click
        Dim Id As Integer = CurrentControl.ControlIndex

        If Not IsReactantPresent(Id) Then Exit Sub

        ClipboardReactantData = Reactants(Id - 1)
        ClipboardReactantCopied = True
        ClipboardProductCopied = False
        If ClipboardReactantData.Name <> "" Then Clipboard.SetText(ClipboardReactantData.Name)
    End Sub

    Private Sub mnsEditPasteReactant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditPasteReactant.Click
        ' A reactant copied last is read from the reactants, otherwise the copied product is; the
        ' target is always the current row of this reactant page.
        If ClipboardReactantCopied = True Then
            AssignReaProValuesToPages(Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, FormType.ReactantPageForm, True, Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, True, FormType.ReactantPageForm)
        Else
            AssignReaProValuesToPages(Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, FormType.ProductPageForm, True, Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, True, FormType.ReactantPageForm)
        End If
        cmdOK_Click(sender, e)
        Reactants(CurrentControl.ControlIndex - 1).MolFormula = CType(ReactantPages.MolFormulaSTXBox(CurrentControl.ControlIndex), ScriptTextBox.ScriptTextBox).Text
    End Sub

    Private Sub mnsEditManualMWInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditManualMWInput.Click
        Dim FrmMWtLabel As System.Windows.Forms.Label = Nothing
        ' The row on this page, e.g. reactant 7 is row 1, which is lblMF1.
        Select Case (CurrentControl.ControlIndex - 1) Mod 6 + 1
            Case 1 : FrmMWtLabel = lblMF1
            Case 2 : FrmMWtLabel = lblMF2
            Case 3 : FrmMWtLabel = lblMF3
            Case 4 : FrmMWtLabel = lblMF4
            Case 5 : FrmMWtLabel = lblMF5
            Case 6 : FrmMWtLabel = lblMF6
        End Select
        MWtLabelExpander_Click(FrmMWtLabel, e, True, False, False, False)
    End Sub

    Private Sub mnsEditClearReactant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearReactant.Click
        Dim Message As String = "Reactant", header As String = "Delete"
        Dim Msg As String

        ClearReactantPage(CurrentControl.ControlIndex, CurrentControl.ControlIndex)

        ' The broken-link warning is shown once per DeleteMessageDisplayed reset.
        If DeleteMessageDisplayed = False Then
            Msg = header & "ing a " & Message & " will break links to fields in the Experimental. Edit these " & Message & " links in the Experimental."
            MessageBox.Show(Msg, header & " " & Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DeleteMessageDisplayed = True
        End If
    End Sub

    Private Sub mnsEditInsertReactant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditInsertReactant.Click
        Dim Message As String = "Reactant", header As String = "Insert"
        Dim Msg As String

        InsertReactant(CurrentControl.ControlIndex)

        ' The insert warning is shown only once while InsertMessageDisplayed stays set.
        If InsertMessageDisplayed Then Exit Sub
        Msg = header & "ing a " & Message & " will break links to fields in the Experimental. Edit these " & Message & " links in the Experimental. "
        MessageBox.Show(Msg, header & " " & Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        InsertMessageDisplayed = True
    End Sub

    Private Sub mnsEditInputSolventVolume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditInputSolventVolume.Click
        ' The same dialog as clicking the current row's solvent amount.
        SolventInput(ReactantPages.SolventAmtLabel(CurrentControl.ControlIndex))
    End Sub

    Private Sub mnsEditSolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditSolver.Click
        Dim Cntrl As Label

        If Not IsReactantPresent(CurrentControl.ControlIndex) Then Exit Sub

        ' The weight label of the current reactant becomes the clicked control, as a click on it
        ' would make it. The Solver opens directly, without the explanatory dialog.
        Cntrl = ReactantPages.WeightAmountLabel(CurrentControl.ControlIndex)
        SetClickedControl(Cntrl, GalridexControlTypes.Label, Me, GalridexControlSubTypes.WeightBox, Cntrl.Text)

        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, Cntrl.Tag)
        SolverSetValues = SolverSetValuseType.WeightOfRea
        Dim SolveBox As Solver
        SolveBox = New Solver
        SolveBox.ShowDialog()
    End Sub

    Private Sub mnsInputContextCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInputContextCut.Click
        Copy_CutRoutineGen(False)
    End Sub

    Private Sub mnsInputContextCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInputContextCopy.Click
        Copy_CutRoutineGen(True)
    End Sub

    Private Sub PastemnsInputContextPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PastemnsInputContextPaste.Click
        PasteRoutineGen()
    End Sub

    Private Sub mnsInputContextSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInputContextSelectAll.Click
        MainForm.mnsSelectAll_Click(sender, e)
    End Sub

End Class
