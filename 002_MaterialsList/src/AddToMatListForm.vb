Public Class AddToMatListForm

    Private Sub AddToMatListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'This form must initialize the global variables, so it sets AddToMatListFormLoading = True
        'to signify that it has started the initialization process.

        AddToMatListFormLoading = True

        'When AddToMatListGlobal is set, the form fills its TextBoxes with information from an existing record.
        'Because GlobalReaProMatListData needs to be read before the update of the 'Alpha Name' text box,
        'and 'ReaProNameChangedTo' needs to be set to the reactant product name, these items are initialized
        'here and then a 'RefreshDisplay' is run which will update the 'Alpha Name' text box

        If AddToMatListGlobal Then
            OldReaProNameProp = GlobalReaProMatListData.Name
            ReaProNameChangedTo = OldReaProNameProp

            'Populate the AddToMatList TextBoxes

            txtReaProName.Text = GlobalReaProMatListData.Name
            txtMoleWt.Text = GlobalReaProMatListData.MolWeight
            txtDensOfSol.Text = GlobalReaProMatListData.DensOfSol
            txtDensConcWt.Text = GlobalReaProMatListData.Density
            stbMoleFormula.RTF = GlobalReaProMatListData.MolFormula

            ' Checking an option fires optUseMF_CheckedChanged, which sets whether txtMoleWt is
            ' editable.
            If GlobalReaProMatListData.ManualMW Then optManualMW.Checked = True Else optUseMF.Checked = True

            ' Values 0, 1 and 2 select density, concentration and weight percent. Any other value
            ' keeps the designer default, density.
            Select Case GlobalReaProMatListData.DensConWt
                Case 0 : optDensity.Checked = True
                Case 1 : optConcentration.Checked = True
                Case 2 : optWtPer.Checked = True
            End Select
        End If

        cmdRefreshDisplay_Click(sender, e)

    End Sub

    Private Sub cmdYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdYes.Click

        AddToMatList_cmdYesClick()
        MatListDataChanged = True
        cmdNo_Click(sender, e)

    End Sub

    Sub cmdNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNo.Click

        ' Yes, Replace and Cancel all close through here. Only a sender of cmdYes clears
        ' AddToMatListCancel; any other sender, including Cancel and Replace, sets it.
        If sender Is cmdYes Then
            AddToMatListCancel = False
        Else
            AddToMatListCancel = True

        End If

        Dim SelectedItemIndex = GlobalMatListForm.lstMatList.SelectedIndex
        AddToMatListGlobal = False
        Close()     ' Under Mono only Close (not Hide) ends a dialog with its owner enabled again; a closed dialog is only hidden.

    End Sub

    Private Sub cmdRefreshDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshDisplay.Click

        ' Leaving a name box by clicking Refresh fires Leave before Click. The Leave handler sets
        ' this flag, so the refresh runs once and the following click is swallowed.
        If TextBoxLeave Then
            TextBoxLeave = False
            Exit Sub
        End If
        RefreshButtonClick_LeaveTxtBox()

    End Sub

    Private Sub txtAlphaName_txtReaProName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlphaName.Leave, txtReaProName.Leave

        ' Have RefreshDisplay just return without executing any of its code if it has already been run.
        TextBoxLeave = (Me.ActiveControl Is cmdRefreshDisplay)
        RefreshButtonClick_LeaveTxtBox()

    End Sub

    Private Sub RefreshButtonClick_LeaveTxtBox()

        RefreshDisplay()

        ' EditButtonClicked is consumed here, so the alpha name is not regenerated once after an
        ' edit.
        If EditButtonClicked Then
            EditButtonClicked = False
            Exit Sub
        End If

        ' Only fills an empty alpha name from a non-blank reactant name. A name the user typed is
        ' never overwritten here.
        If txtAlphaName.Text = "" And txtReaProName.Text.Trim <> "" Then
            AlphaReaProName = FENNODEXStringRoutines.GetAlphaName(txtReaProName.Text)
            txtAlphaName.Text = AlphaReaProName
        Else
            Exit Sub
        End If

    End Sub

    Private Sub cmdReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplace.Click

        MatListUpdate_Type = MatListUpdateType.ReplaceMaterial

        MatListDataChanged = True
        AddToMatList_cmdYesClick()
        cmdNo_Click(sender, e)

    End Sub

    Private Sub txtReaProName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReaProName.TextChanged

        'Form is active and User has changed text.  Set AddToMatListFormLoading to FALSE

        AddToMatListFormLoading = False
        ReactantNameChanged = True

        'If user has changed the reactant name after the loading has completed then update the 'ReaProNameChangedTo'
        'variable and disable the 'Yes' and 'Replace' command buttons and enable the refresh button...
        'always allow the names to be updated.

        If AddToMatListFormLoad Then
            ' The first change after loading is the programmatic fill. Skipping it keeps Yes and
            ' Replace enabled for an unedited record.
            AddToMatListFormLoad = False
        Else

            ReaProNameChangedTo = txtReaProName.Text

            'Disable these contols to let the user know that they must press the refresh display button before
            'adding the current display to the MatList

            cmdYes.Enabled = False
            cmdReplace.Enabled = False
            cmdRefreshDisplay.Enabled = True

        End If

    End Sub

    Private Sub txtAlphaName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlphaName.TextChanged

        ' Prohibit this method from running after 'EditButtonClicked determines the txtAlphaName Text.
        If EditButtonClicked Then
            Exit Sub
        Else
            'Disable these contols to let the user know that they must press the refresh display button before
            'adding the current display to the MatList
            AlphaReaNameChanged = True
            cmdYes.Enabled = False
            cmdReplace.Enabled = False
            cmdRefreshDisplay.Enabled = True
        End If

    End Sub

    Private Sub stbMoleFormula_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click, stbMoleFormula.Leave

        ' With manual input, txtMoleWt keeps whatever the user typed.
        If optManualMW.Checked = True Then Exit Sub

        'Update txtMoleWt.Text

        If stbMoleFormula.Text.Trim = "" Then
            txtMoleWt.Text = ""
        Else
            ' This handler also runs on cmdOK.Click, and cmdOK is the AcceptButton. Forcing sender
            ' to the formula box makes Enter recompute the weight from the formula.
            sender = stbMoleFormula
            UpdateEmpFormulaBox(sender, txtMoleWt)
        End If

    End Sub

    Private Sub optUseMF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUseMF.CheckedChanged
        If optUseMF.Checked = True Then
            txtMoleWt.ReadOnly = True
            stbMoleFormula.EnableSubscripts = True
        Else
            txtMoleWt.ReadOnly = False
            stbMoleFormula.EnableSubscripts = False
        End If
    End Sub

    Private Sub txtReaProName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReaProName.Enter

        'We have entered the text box - allow text to be updated.
        AddToMatListFormLoad = False

    End Sub

    Private Sub optDensity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDensity.CheckedChanged

        ' Density of solution is only asked for with concentration or weight percent.
        If optDensity.Checked = True Then
            lblDensOfSol.Visible = False
            txtDensOfSol.Visible = False
        Else
            lblDensOfSol.Visible = True
            txtDensOfSol.Visible = True
        End If

    End Sub

    Private Sub cmdSuggestAlphaName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSuggestAlphaName.Click

        'Recalculating AlphaReaProName and refreshing the Display...

        AlphaReaProName = FENNODEXStringRoutines.GetAlphaName(txtReaProName.Text)
        txtAlphaName.Text = AlphaReaProName

        'Reset mechanism for displaying the AlphaNameRename label below the Suggest Alpha Name button  
        RefreshDisplay()
        ' Setting txtAlphaName.Text above fires TextChanged, which sets this flag. It is cleared
        ' afterwards so a suggested name counts as unchanged.
        AlphaReaNameChanged = False

    End Sub

    Private Sub lblToggleSubscript_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles lblToggleSubscript.Click

        ToggleSubscriptRoutine(stbMoleFormula)

    End Sub

    Sub ToggleSubscriptRoutine(ByVal AtvControl As Windows.Forms.Control)

        ' AtvControl must be a ScriptTextBox. Otherwise ScriptBox stays Nothing and the With block
        ' throws.
        Dim ScriptBox As ScriptTextBox.ScriptTextBox = Nothing
        If TypeOf (AtvControl) Is ScriptTextBox.ScriptTextBox Then ScriptBox = CType(AtvControl, ScriptTextBox.ScriptTextBox)
        With ScriptBox
            ' A selection at or below -2 counts as subscripted, which matches the designer
            ' SubscriptFontOffset of -2. If that offset is set above -2, this never toggles back.
            If .SelectionCharOffset <= -2 Then
                .SelectionCharOffset = 0
                .SelectionFontSize = .Font.Size
            Else
                .SelectionCharOffset = .SubscriptFontOffset
                .SelectionFontSize = .SubscriptFontSize
            End If
        End With

    End Sub

End Class
