' Resets, clears and inserts rows of reactant and product data, keeping two parallel stores in
' step. The first store is the per-row controls on the reactant and product pages, reached through
' collections such as ReactantPages.ReaNameEXPBox. The second is the Reactants and Products model
' lists, where UI row i pairs with model item i - 1. ClearReactantsProducts and ClearReactionData
' reset model and form-level state, while ClearReactantPage and ClearProductPage blank a range of
' rows and then run MainForm.cmdOK_Click. InsertReactant and InsertProduct add pages when needed,
' append a model item, shift rows from the insertion point down by one, and then blank the freed
' row with the matching Clear routine.
Partial Module PublicRoutinesModule
#Region " Stoichiometry Functions "

	''' <summary>
	''' Restores the switchable column labels to their default modes for rows intStart to intStop.
	''' PageNo is used only for product pages, where it is converted to the page array index by
	''' subtracting 1.
	''' </summary>
	Public Sub ResetLabels(ByVal FormPageType As FormType, ByVal intStart As Integer, ByVal intStop As Integer, ByVal PageNo As Integer)
		If FormPageType = FormType.ReactantPageForm Then
			ReactantPages(0).etbBaseValue.Text = ""

			Dim objSolventVolWtOfLabel As SolventVolWtOfLabelsClass
			Dim objDensConcWtLabel As DensConcWtLabelClass
			Dim objSolventDensLabel As SolventDensOfSolutionLabelClass

			RepositionBaseValueBox_Solver(Nothing, False, True)

			' Each row gets volume, density and solvent-volume modes before
			' AdjustSolventVolDensOfSolutionLabels is called for that row, so the adjustment sees
			' all three new settings together.
			For i As Integer = intStart To intStop
				objSolventVolWtOfLabel = ReactantPages.SolventVolWtOfLabels.Item(i)
				With objSolventVolWtOfLabel
					.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
					' The label text follows the reaction's current volume unit label rather than
					' a fixed string.
					.LabelObject.Text = SolventVolWtOfVolLabelText(ReactionData.VolumeLabel)
				End With

				objDensConcWtLabel = ReactantPages.DensConcWtLabel.Item(i)
				With objDensConcWtLabel
					.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
				End With

				objSolventDensLabel = ReactantPages.SolventDensOfSolutionLabel.Item(i)
				With objSolventDensLabel
					.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
				End With

				AdjustSolventVolDensOfSolutionLabels(i, False)

				' "MF" in ClickableLabelColor is the formula-entry state; the insert routines
				' treat "MI" in ManualInputMWColor as the other state.
				CType(ReactantPages.MFTitleLabel.Item(i), Label).ForeColor = ClickableLabelColor
				CType(ReactantPages.MFTitleLabel.Item(i), Label).Text = "MF"
			Next

		ElseIf FormPageType = FormType.ProductPageForm Then
			' Product page labels take their wording from the reaction's current weight unit
			' label.
			ProductPages(PageNo - 1).lblTheoYield.Text = TheoYieldLabelText(ReactionData.WeightLabel)
			ProductPages(PageNo - 1).lblAmt.Text = AmountYieldLabelText(ReactionData.WeightLabel)

			For i As Integer = intStart To intStop
				CType(ProductPages.MFTitleLabel.Item(i), Label).ForeColor = ClickableLabelColor
				CType(ProductPages.MFTitleLabel.Item(i), Label).Text = "MF"
			Next
		End If

	End Sub

	''' <summary>
	''' Resets every existing reactant and product in place without removing items, so both counts
	''' stay the same.
	''' </summary>
	Public Sub ClearReactantsProducts()
		Dim intReaCount As Integer = Reactants.Count
		Dim intProCount As Integer = Products.Count
		Dim objRea As ReactantClass.Reactant
		Dim objPro As ProductClass.Product

		For i As Integer = 1 To intReaCount
			objRea = Reactants.Item(i - 1)

			With objRea
				.ManualMWInput = False
				.BindSolvent = True
				' Each reactant is bound to its own model index, e.g. the third reactant (i = 3)
				' gets BindToReactant 2; the row controls use the row number instead.
				.BindToReactant = i - 1
				.DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.density
				.Density = Nothing
				.DensOfSolution = Nothing
				.Equivalence = Nothing
				.MolesAmount = Nothing
				.MolFormula = Nothing
				.MolFormulaRTF = Nothing
				.MolWeight = Nothing
				.Name = Nothing
				.Number = Nothing
				.SolventDensOfSolutionLabel = ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solvent_vol
				.SolventFactor = Nothing
				.SolventName = Nothing
				.SolventVolWt = Nothing
				.SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume
				.VolumeWtAmount = Nothing
				.WeightAmount = Nothing
				.WeightOfSolutionAmount = Nothing
			End With
		Next

		' Products carry no solvent or density data, so only identity, formula and amount fields
		' are reset.
		For i As Integer = 1 To intProCount
			objPro = Products.Item(i - 1)
			With objPro
				.Equivalence = Nothing
				.ManualMWInput = False
				.MolesAmount = Nothing
				.MolFormula = Nothing
				.MolFormulaRTF = Nothing
				.MolWeight = Nothing
				.Name = Nothing
				.Number = Nothing
				.TheoYield = Nothing
				.WeightAmount = Nothing
				.Yield = Nothing

			End With
		Next
	End Sub

	''' <summary>
	''' Blanks the controls for rows ReaStart to ReaStop and restores default binding and label
	''' modes, then runs the main form's OK handler once after all rows are cleared.
	''' </summary>
	Public Sub ClearReactantPage(ByVal ReaStart As Integer, ByVal ReaStop As Integer)

		For i As Integer = ReaStart To ReaStop
			' Row 1 also owns the base value box on the first reactant page.
			If i = 1 Then
				ReactantPages(0).etbBaseValue.Text = ""
				' The shared base value is reset to row 1 by weight only when neither a record
				' update nor a position change is in progress; otherwise only the box text is
				' cleared.
				If UpdatingRecord = False And ChangingPosition = False Then
					BaseValue.Index = 1
					BaseValue.BaseValueVolNotWeight = False
					Call RepositionBaseValue(False)
					BaseValue.Amount = ""
				End If

			End If
			CType(ReactantPages.ReaNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ReactantPages.MWtLabels.Item(i), ExpandLabel.ExpandLabel).Text = ""

			CType(ReactantPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).Text = ""

			CType(ReactantPages.EquivalenceEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ReactantPages.DensityEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ReactantPages.DensOfSolutionTXTBox.Item(i), TextBox).Text = ""

			CType(ReactantPages.SolventNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ReactantPages.MolesAmountLabel.Item(i), Label).Text = ""

			CType(ReactantPages.WeightAmountLabel.Item(i), Label).Text = ""

			CType(ReactantPages.SolventAmtLabel.Item(i), Label).Text = ""

			CType(ReactantPages.VolumeWtAmountLabel.Item(i), Label).Text = ""

			CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindSolvent = True
			CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).SolventFactor = 0
			' Each cleared row's solvent is bound to the row itself, with factor 0.
			CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindToReactant = i

			CType(ReactantPages.MFTitleLabel.Item(i), Label).Text = "MF"
			CType(ReactantPages.MFTitleLabel.Item(i), Label).ForeColor = ClickableLabelColor
			CType(ReactantPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).EnableSubscripts = True
			' Returns the row's density/concentration/weight label to density mode.
			ChangeDensConcWtPerLabels(False, ReactantPages.DensConcWtLabel.Item(i), DensConcWtPerLabelTypes.density, False, _
			True, i, True)
		Next
		MainForm.cmdOK_Click(Nothing, Nothing)
	End Sub

	''' <summary>
	''' Same procedure as ClearReactantPage for product rows; products have no base value or solvent
	''' binding to reset.
	''' </summary>
	Public Sub ClearProductPage(ByVal ProStart As Integer, ByVal ProStop As Integer)

		For i As Integer = ProStart To ProStop
			CType(ProductPages.ProNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ProductPages.MWtLabels.Item(i), ExpandLabel.ExpandLabel).Text = ""

			CType(ProductPages.WeightAmount.Item(i), TextBox).Text = ""

			CType(ProductPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).Text = ""

			CType(ProductPages.EquivalenceEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text = ""

			CType(ProductPages.MolesAmount.Item(i), Label).Text = ""

			CType(ProductPages.Yield.Item(i), Label).Text = ""

			CType(ProductPages.TheoYield.Item(i), Label).Text = ""

			CType(ProductPages.MFTitleLabel.Item(i), Label).Text = "MF"
			CType(ProductPages.MFTitleLabel.Item(i), Label).ForeColor = ClickableLabelColor
			CType(ProductPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).EnableSubscripts = True
		Next
		MainForm.cmdOK_Click(Nothing, Nothing)
	End Sub

	''' <summary>
	''' With OnAddNew True, the subject, project and notebook numbers stay on the form, so a new
	''' record starts with them; everything else here is cleared either way.
	''' </summary>
	Public Sub ClearReactionData(Optional ByVal OnAddNew As Boolean = False)
		CType(ExperimentalForm.txConExp, Control).Text = ""
		ReactionData.ExperimentalRTF = ""
		ReactionData.Experimental = ""

		' Each structure picture is cleared together with its byte blob, so the stored image and
		' the displayed one stay in step.
		ClearPictureBox(GraphicStrForm.picStructure)
		GraphicByteBlob = Nothing

		ClearPictureBox(GraphicPicForm.picStructure)
		GraphicPicByteBlob = Nothing

		With MainForm
			.txtDate.Text = ""
			.txtDateFormated.Text = ""
			.txtPgeNumberFormated.Text = ""
			.txtPageNumber.Text = ""
			If OnAddNew = False Then
				.etbSubject.Text = ""
				.etbProjectNumber.Text = ""
				.etbNotebookNumber.Text = ""
			End If


		End With


		' Significant-figure settings go back to the SigFig defaults.
		ReactionData.ReactantSigFig = SigFig.Weight_Moles
		ReactionData.SolventSigFig = SigFig.SolventVolWts
		ReactionData.DensitySigFig = SigFig.ReaVolumes_SolutionAmts

	End Sub

	''' <summary>
	''' Inserts an empty reactant at row ReaStart, pushing that row and every later one down by one.
	''' </summary>
	Public Sub InsertReactant(ByVal ReaStart As Integer)
		Dim intPasses, intMultiple As Integer
		Dim e As System.EventArgs

		' When the reactant count has reached the number of name boxes there is no spare row for
		' the shift, so pages are added. intMultiple uses integer division, e.g. 4 reactants and 4
		' boxes give 4 \ 4 = 1 added page.
		If ReactionData.NoOfReactants >= ReactantPages.ReaNameEXPBox.Count Then
			intMultiple = ReactionData.NoOfReactants \ ReactantPages.ReaNameEXPBox.Count
			For intPasses = 1 To intMultiple
				MainForm.mnsViewAddReactantsPage_Click(Nothing, e)
			Next
		End If

		' The model gets a new last item first, so the copy loop has a destination for the last
		' reactant.
		Reactants.AddNewReactant()

		' Copies run from the bottom up so each row is moved before it is overwritten. With 3
		' reactants and ReaStart 2, Count - 1 is 3 after the add, so rows 3→4 then 2→3 are copied,
		' with model items 2→3 then 1→2.
		For i As Integer = Reactants.Count - 1 To ReaStart Step -1
			CType(ReactantPages.ReaNameEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = CType(ReactantPages.ReaNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text
			CType(ReactantPages.MWtLabels.Item(i + 1), ExpandLabel.ExpandLabel).Text = _
			CType(ReactantPages.MWtLabels.Item(i), ExpandLabel.ExpandLabel).Text
			CType(ReactantPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).Text = _
			CType(ReactantPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).Text
			CType(ReactantPages.EquivalenceEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = _
			CType(ReactantPages.EquivalenceEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text

			CType(ReactantPages.DensityEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = _
			CType(ReactantPages.DensityEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text
			CType(ReactantPages.DensOfSolutionTXTBox.Item(i + 1), TextBox).Text = _
			CType(ReactantPages.DensOfSolutionTXTBox.Item(i), TextBox).Text
			CType(ReactantPages.SolventNameEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = _
			CType(ReactantPages.SolventNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text

			CType(ReactantPages.MolesAmountLabel.Item(i + 1), Label).Text = _
			CType(ReactantPages.MolesAmountLabel.Item(i), Label).Text
			CType(ReactantPages.WeightAmountLabel.Item(i + 1), Label).Text = _
			CType(ReactantPages.WeightAmountLabel.Item(i), Label).Text
			CType(ReactantPages.SolventAmtLabel.Item(i + 1), Label).Text = _
			CType(ReactantPages.SolventAmtLabel.Item(i), Label).Text
			CType(ReactantPages.VolumeWtAmountLabel.Item(i + 1), Label).Text = _
			CType(ReactantPages.VolumeWtAmountLabel.Item(i), Label).Text

			CType(ReactantPages.SolventBinding.Item(i + 1), SolventBindingClass).BindSolvent = _
			CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindSolvent

			CType(ReactantPages.SolventBinding.Item(i + 1), SolventBindingClass).SolventFactor = _
			CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).SolventFactor

			' A row bound to itself stays bound to itself after moving: its binding becomes i + 1,
			' and the model item takes its predecessor's value plus 1. A binding to another row is
			' copied unchanged.
			If CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindToReactant = i Then
				CType(ReactantPages.SolventBinding.Item(i + 1), SolventBindingClass).BindToReactant = _
				CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindToReactant + 1
				Reactants.Item(i).BindToReactant = Reactants.Item(i - 1).BindToReactant + 1
			Else
				CType(ReactantPages.SolventBinding.Item(i + 1), SolventBindingClass).BindToReactant = _
				CType(ReactantPages.SolventBinding.Item(i), SolventBindingClass).BindToReactant
				Reactants.Item(i).BindToReactant = Reactants.Item(i - 1).BindToReactant
			End If

			' Manual MW rows ("MI") keep their colour and have subscripts disabled; all other rows
			' get the formula-entry defaults.
			If CType(ReactantPages.MFTitleLabel.Item(i), Label).Text = "MI" Then
				CType(ReactantPages.MFTitleLabel.Item(i + 1), Label).Text = "MI"
				CType(ReactantPages.MFTitleLabel.Item(i + 1), Label).ForeColor = ManualInputMWColor
				CType(ReactantPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).EnableSubscripts = False
			Else
				CType(ReactantPages.MFTitleLabel.Item(i + 1), Label).Text = "MF"
				CType(ReactantPages.MFTitleLabel.Item(i + 1), Label).ForeColor = ClickableLabelColor
				CType(ReactantPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).EnableSubscripts = True
			End If
			' The label mode is read from model item i - 1, the row's source, before the copies
			' below overwrite item i.
			ChangeDensConcWtPerLabels(False, ReactantPages.DensConcWtLabel.Item(i + 1), _
			CType(Reactants.Item(i - 1).DensConcWtPerLabel, DensConcWtPerLabelTypes), True, False, i, False)

			Reactants.Item(i).Name = Reactants.Item(i - 1).Name
			Reactants.Item(i).BindSolvent = Reactants.Item(i - 1).BindSolvent
			Reactants.Item(i).DensConcWtPerLabel = Reactants.Item(i - 1).DensConcWtPerLabel
			Reactants.Item(i).Density = Reactants.Item(i - 1).Density
			Reactants.Item(i).DensOfSolution = Reactants.Item(i - 1).DensOfSolution
			Reactants.Item(i).Equivalence = Reactants.Item(i - 1).Equivalence
			Reactants.Item(i).IncludeReactantVolume = Reactants.Item(i - 1).IncludeReactantVolume
			Reactants.Item(i).IncludeReactantWeight = Reactants.Item(i - 1).IncludeReactantWeight
			Reactants.Item(i).IncludeSolventVolume = Reactants.Item(i - 1).IncludeSolventVolume
			Reactants.Item(i).IncludeSolventWeight = Reactants.Item(i - 1).IncludeSolventWeight
			Reactants.Item(i).ManualMWInput = Reactants.Item(i - 1).ManualMWInput
			Reactants.Item(i).MolesAmount = Reactants.Item(i - 1).MolesAmount
			Reactants.Item(i).MolFormula = Reactants.Item(i - 1).MolFormula
			Reactants.Item(i).MolFormulaRTF = Reactants.Item(i - 1).MolFormulaRTF
			Reactants.Item(i).MolWeight = Reactants.Item(i - 1).MolWeight
			' Number is incremented because the reactant moves down one place.
			Reactants.Item(i).Number = Reactants.Item(i - 1).Number + 1
			Reactants.Item(i).SolventDensOfSolutionLabel = _
			Reactants.Item(i - 1).SolventDensOfSolutionLabel
			Reactants.Item(i).SolventFactor = Reactants.Item(i - 1).SolventFactor
			Reactants.Item(i).SolventName = Reactants.Item(i - 1).SolventName
			Reactants.Item(i).SolventVolWt = Reactants.Item(i - 1).SolventVolWt
			Reactants.Item(i).SolventVolWtLabel = Reactants.Item(i - 1).SolventVolWtLabel
			Reactants.Item(i).VolumeWtAmount = Reactants.Item(i - 1).VolumeWtAmount
			Reactants.Item(i).WeightAmount = Reactants.Item(i - 1).WeightAmount
			Reactants.Item(i).WeightOfSolutionAmount = Reactants.Item(i - 1).WeightOfSolutionAmount

		Next
		' The row at ReaStart still holds a copy of its old content. Clearing it restores blank
		' controls and self-binding, and also runs the OK handler.
		ClearReactantPage(ReaStart, ReaStart)
		' The count is raised only after the shift and clear, so the page check at the top of the
		' routine reads the old value.
		ReactionData.NoOfReactants += 1
		' Focus goes to the new row's name box.
		CType(ReactantPages.ReaNameEXPBox.Item(ReaStart), ExpandTextBox.ExpandTextBox).Focus()
	End Sub

	''' <summary>
	''' Follows the same shift-and-clear steps as InsertReactant for products, adding pages through
	''' the products page menu handler.
	''' </summary>
	Public Sub InsertProduct(ByVal ProStart As Integer)
		Dim intPasses, intMultiple As Integer
		Dim e As System.EventArgs

		' Same page-growth test as for reactants, e.g. 4 products and 4 name boxes give one added
		' page.
		If ReactionData.NoOfProducts >= ProductPages.ProNameEXPBox.Count Then
			intMultiple = ReactionData.NoOfProducts \ ProductPages.ProNameEXPBox.Count
			For intPasses = 1 To intMultiple
				MainForm.mnsViewAddProductsPage_Click(Nothing, e)
			Next
		End If

		Products.AddNewProduct()

		' Copies run bottom-up as for reactants: UI row i goes to i + 1, and model item i - 1 goes
		' to i.
		For i As Integer = Products.Count - 1 To ProStart Step -1
			CType(ProductPages.ProNameEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = CType(ProductPages.ProNameEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text
			CType(ProductPages.MWtLabels.Item(i + 1), ExpandLabel.ExpandLabel).Text = _
			CType(ProductPages.MWtLabels.Item(i), ExpandLabel.ExpandLabel).Text

			CType(ProductPages.WeightAmount.Item(i + 1), TextBox).Text = _
			CType(ProductPages.WeightAmount.Item(i), TextBox).Text

			CType(ProductPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).Text = _
			CType(ProductPages.MolFormulaSTXBox.Item(i), ScriptTextBox.ScriptTextBox).Text

			CType(ProductPages.EquivalenceEXPBox.Item(i + 1), ExpandTextBox.ExpandTextBox).Text = _
			CType(ProductPages.EquivalenceEXPBox.Item(i), ExpandTextBox.ExpandTextBox).Text

			CType(ProductPages.MolesAmount.Item(i + 1), Label).Text = _
			CType(ProductPages.MolesAmount.Item(i), Label).Text

			CType(ProductPages.Yield.Item(i + 1), Label).Text = _
			CType(ProductPages.Yield.Item(i), Label).Text
			CType(ProductPages.TheoYield.Item(i + 1), Label).Text = _
			CType(ProductPages.TheoYield.Item(i), Label).Text

			' The manual MW state travels with the moved product row, as on the reactant side.
			If CType(ProductPages.MFTitleLabel.Item(i), Label).Text = "MI" Then
				CType(ProductPages.MFTitleLabel.Item(i + 1), Label).Text = "MI"
				CType(ProductPages.MFTitleLabel.Item(i + 1), Label).ForeColor = ManualInputMWColor
				CType(ProductPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).EnableSubscripts = False
			Else
				CType(ProductPages.MFTitleLabel.Item(i + 1), Label).Text = "MF"
				CType(ProductPages.MFTitleLabel.Item(i + 1), Label).ForeColor = ClickableLabelColor
				CType(ProductPages.MolFormulaSTXBox.Item(i + 1), ScriptTextBox.ScriptTextBox).EnableSubscripts = True
			End If


			Products.Item(i).Equivalence = Products.Item(i - 1).Equivalence
			Products.Item(i).ManualMWInput = Products.Item(i - 1).ManualMWInput
			Products.Item(i).MolesAmount = Products.Item(i - 1).MolesAmount
			Products.Item(i).MolFormula = Products.Item(i - 1).MolFormula
			Products.Item(i).MolFormulaRTF = Products.Item(i - 1).MolFormulaRTF
			Products.Item(i).MolWeight = Products.Item(i - 1).MolWeight
			Products.Item(i).Name = Products.Item(i - 1).Name
			Products.Item(i).Number = Products.Item(i - 1).Number
			Products.Item(i).TheoYield = Products.Item(i - 1).TheoYield
			Products.Item(i).WeightAmount = Products.Item(i - 1).WeightAmount
			Products.Item(i).Yield = Products.Item(i - 1).Yield

		Next

		' As with reactants, the inserted row is blanked afterwards and ClearProductPage runs the
		' OK handler.
		ClearProductPage(ProStart, ProStart)
		ReactionData.NoOfProducts += 1
		CType(ProductPages.ProNameEXPBox.Item(ProStart), ExpandTextBox.ExpandTextBox).Focus()
	End Sub
#End Region


End Module
