' Works out, in one step, the value needed so that a chosen quantity of the clicked reactant or
' product reaches a typed target, by changing one related quantity. Solver_Load labels and shows
' the radio buttons that fit the clicked control, then checks the ones matching the shared
' SolverSetValues and SolverAdjustValues. The click and text handlers rebuild the statement line
' and keep those shared selectors and SolverAdjustedValueLabelText in step with the checked
' buttons. cmdOK_Click reads the selectors together with SolverCase, picks a formula over the
' Reactants and Products records, and passes the rounded result to SolverAdjustedValueForm. The
' same radio button means different quantities on reactant and product dialogs, so its caption and
' the enum values must always be changed together.
Imports System.Windows.Forms

Public Class Solver

    ''' <summary>
    ''' Prepares the dialog for the control held in ClickedControl. It labels and shows the Set and
    ''' Adjust buttons that make sense for the base value, for any other reactant, or for a product.
    ''' It then checks the buttons matching the current shared selectors and puts the clicked
    ''' control's text in the input box.
    ''' </summary>
    Private Sub Solver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DensConcWtPerStruc As DensConcWtLabelClass
        Dim WeightOfSolOfReaPerStruc As SolventDensOfSolutionLabelClass
        Dim ReactantProductNumber As Integer
        Dim NameOfSolutionSolute As String

        ' ReactantProductNumber comes from the tags of the clicked control and its parent form. It
        ' indexes the per-reactant label collections below and is the number shown in the option
        ' captions.
        ReactantProductNumber = GetReaProNumber(ClickedControl.ControlParentForm.Tag, ClickedControl.ControlObject.Tag)

        ' The lookups that follow index into ReactantPages, so at least one reactant page must
        ' exist. When none does, the main form's add-page menu handler is called with this event's
        ' arguments to create one first.
        If ReactantPages.Count = 0 Then
            MainForm.mnsViewAddReactantsPage_Click(sender, e)

        End If

        ' The solution label's text starts the caption of the solution option. The
        ' solution-density label object tells, through SetTo, whether this reactant is set to
        ' solution_dens.
        NameOfSolutionSolute = CType(ReactantPages.SolventVolWtOfLabels(ReactantProductNumber), SolventVolWtOfLabelsClass).LabelObject.Text
        WeightOfSolOfReaPerStruc = CType(ReactantPages.SolventDensOfSolutionLabel(ReactantProductNumber), SolventDensOfSolutionLabelClass)

        ' The density, concentration or weight-percent label of the base value reactant, not of
        ' the clicked one, decides how the base-value adjust option is worded.
        DensConcWtPerStruc = CType(ReactantPages.DensConcWtLabel(BaseValue.Index), DensConcWtLabelClass)


        ' There are three cases: the base value itself on a reactant form, any other reactant, or
        ' a product. The first test needs both the index match and the reactant form type, so a
        ' product whose index equals BaseValue.Index still falls through to the product branch.
        If BaseValue.Index = ClickedControl.ControlIndex And TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then   'If Base Value is selected
            ' The base value is solved against itself. So SolverAdjustValues comes from the base
            ' value's weight or volume mode rather than being set to an equivalence type.
            SolverCase = SolverCaseType.SetBaseValByAdjBaseVal
            SolverAdjustValuesForBaseValue()
            ' Str puts a leading space before non-negative numbers, and Trim keeps a single space
            ' between "Reactant" and its number.
            opSetMolesOfReaPro.Text = MolesLabelText(ReactionData.MolesLabel) & " of Reactant " & Str(ReactantProductNumber).Trim
            opSetMolesOfReaPro.Visible = True

            ' Relabels the adjust button with the base value's weight or one of its three volume
            ' forms. ProductForm is left at False, so opAdjWtEqOfBaseValuePro is the button
            ' relabelled.
            AdjWtEqOfBaseValuePro(DensConcWtPerStruc)
            opAdjWtEqOfBaseValuePro.Visible = True
            opAdjWtEqOfBaseValuePro.Checked = True

            ' Val returns 0 for blank or non-numeric text. So the solution option appears only
            ' when both Density and DensOfSolution parse to nonzero numbers and the
            ' solution-density label is also set to solution_dens.
            If Val(Reactants(ClickedControl.ControlIndex - 1).Density) <> 0 And Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) <> 0 Then

                If WeightOfSolOfReaPerStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens Then
                    opSetWtOfReaPerYieldPro.Text = NameOfSolutionSolute & " sol. of Reactant " & Str(ReactantProductNumber).Trim
                    opSetWtOfReaPerYieldPro.Visible = True

                End If

            End If

        ElseIf TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then  'if the Reactant is selected
            ' A non-base reactant starts with its own equivalents as the quantity to adjust, and
            ' the later Select on SolverAdjustValues checks opAdjEqOfReaPro to match.
            SolverCase = SolverCaseType.SetReaByAdjBaseValOrRea
            SolverAdjustValues = SolverAdjustValuesType.EqOfRea

            opSetMolesOfReaPro.Text = MolesLabelText(ReactionData.MolesLabel) & " of Reactant " & Str(ReactantProductNumber).Trim
            opSetWtOfReaPerYieldPro.Text = GramsLabelText(ReactionData.WeightLabel) & " of Reactant " & Str(ReactantProductNumber).Trim
            ' The volume option needs a nonzero Density. The solution option nested inside also
            ' needs solution_dens and a nonzero DensOfSolution, and is hidden when those fail.
            If Val(Reactants(ClickedControl.ControlIndex - 1).Density) <> 0 Then

                ' The option takes its wording from this reactant's volume title label on the
                ' reactant page.
                opSetVolWtOfSolOfReaTheoYieldPro.Text = CType(ReactantPages.VolumeTitleLabel(ReactantProductNumber), Label).Text & " of Reactant " & Str(ReactantProductNumber).Trim
                opSetVolWtOfSolOfReaTheoYieldPro.Visible = True

                If WeightOfSolOfReaPerStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens And Val(Reactants(ClickedControl.ControlIndex - 1).Density) <> 0 And Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) <> 0 Then

                    opSetWtVolOfSolOfRea.Text = NameOfSolutionSolute & " sol. of Reactant " & Str(ReactantProductNumber).Trim
                    opSetWtVolOfSolOfRea.Visible = True

                Else
                    opSetWtVolOfSolOfRea.Visible = False

                End If
            Else
                opSetVolWtOfSolOfReaTheoYieldPro.Visible = False
            End If


            opSetMolesOfReaPro.Visible = True

            opSetWtOfReaPerYieldPro.Visible = True

            ' A plain reactant gets three adjust choices: the base value's amount, the base
            ' value's equivalents, and this reactant's equivalents.
            AdjWtEqOfBaseValuePro(DensConcWtPerStruc)
            ' The base value's equivalence button names it by BaseValue.Index, while the clicked
            ' reactant's button uses ReactantProductNumber.
            opAdjWtEqOfBaseVal.Text = "equivalents of Reactant " & Str(BaseValue.Index).Trim
            opAdjEqOfReaPro.Text = "equivalents of Reactant " & Str(ReactantProductNumber).Trim

            opAdjWtEqOfBaseValuePro.Visible = True
            opAdjWtEqOfBaseVal.Visible = True
            opAdjEqOfReaPro.Visible = True


        ElseIf TypeOf (ClickedControl.ControlParentForm) Is ProductsFormBase Then
            ' Product dialogs reuse the reactant buttons. opSetWtOfReaPerYieldPro becomes percent
            ' yield and opSetVolWtOfSolOfReaTheoYieldPro becomes theoretical yield, both captioned
            ' with the weight unit.
            opSetMolesOfReaPro.Text = MolesLabelText(ReactionData.MolesLabel) & " of Product " & Str(ReactantProductNumber).Trim
            opSetMolesOfReaPro.Visible = True

            opSetWtOfReaPerYieldPro.Text = "percent yield of Product " & Str(ReactantProductNumber).Trim & " (" & GramsLabelText(ReactionData.WeightLabel) & ")"
            opSetWtOfReaPerYieldPro.Visible = True

            opSetVolWtOfSolOfReaTheoYieldPro.Text = "theoretical yield of Product " & Str(ReactantProductNumber).Trim & " (" & GramsLabelText(ReactionData.WeightLabel) & ")"
            opSetVolWtOfSolOfReaTheoYieldPro.Visible = True

            ' Only the caption of the product-weight adjust button is set here. Its visibility and
            ' that of the other adjust buttons on product forms are arranged by opSetGenClick,
            ' depending on which Set option is checked.
            opAdjWtOfProd.Text = GramsLabelText(ReactionData.WeightLabel) & " of Product " & Str(ClickedControl.ControlIndex).Trim

        End If

        ' Checks the Set button matching SolverSetValues as it stands when the dialog loads. Enum
        ' members are paired per button because one button means a reactant quantity on reactant
        ' forms and a product quantity on product forms.
        Select Case SolverSetValues
            Case SolverSetValuseType.MolesOfRea, SolverSetValuseType.MolesOfPro

                ' This method never makes the reactant-equivalents button visible for the base
                ' value, so it is pre-checked only for other reactants.
                If ClickedControl.ControlIndex <> BaseValue.Index Then opAdjEqOfReaPro.Checked = True

                opSetMolesOfReaPro.Checked = True
                SolverAdjustedValueLabelText = opSetMolesOfReaPro.Text

                ' On product forms, moles are solved by adjusting product weight. This overrides
                ' both the adjust type and the label text set just above.
                If TypeOf (ClickedControl.ControlParentForm) Is ProductsFormBase Then
                    SolverAdjustValues = SolverAdjustValuesType.WtOfPro

                    opAdjWtEqOfBaseValuePro.Checked = True
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text
                End If

            Case SolverSetValuseType.WeightOfRea, SolverSetValuseType.PerYieldOfPro
                opSetWtOfReaPerYieldPro.Checked = True
                SolverAdjustedValueLabelText = opSetWtOfReaPerYieldPro.Text

                ' On a product form this case is percent yield. By default it checks the
                ' product-weight button and sets the product-equivalence adjust type.
                If TypeOf (ClickedControl.ControlParentForm) Is ProductsFormBase Then
                    opAdjWtOfProd.Checked = True
                    SolverAdjustedValueLabelText = opAdjWtOfProd.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfPro

                End If

            Case SolverSetValuseType.VolWtOfSolOfReaLine1, SolverSetValuseType.TheoYieldOfPro
                opSetVolWtOfSolOfReaTheoYieldPro.Checked = True
                SolverAdjustedValueLabelText = opSetVolWtOfSolOfReaTheoYieldPro.Text

                ' Theoretical yield on a product defaults to opAdjWtEqOfBaseVal, with product
                ' equivalence as the adjust type.
                If TypeOf (ClickedControl.ControlParentForm) Is ProductsFormBase Then
                    opAdjWtEqOfBaseVal.Checked = True
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfPro

                End If

            ' All three second-line solution types share the solution button.
            Case SolverSetValuseType.WtVolOfSolOfReaLine2, SolverSetValuseType.WtOfSolOfReaLine2, SolverSetValuseType.VolOfSolOfReaLine2
                opSetWtVolOfSolOfRea.Checked = True
                SolverAdjustedValueLabelText = opSetWtVolOfSolOfRea.Text

            ' When the base value's own weight target is restored, the weight button is the one
            ' checked.
            Case SolverSetValuseType.WtOfSolOfReaBaseVal
                opSetWtOfReaPerYieldPro.Checked = True
                SolverAdjustedValueLabelText = opSetWtVolOfSolOfRea.Text

        End Select

        ' Checks the Adjust button matching SolverAdjustValues. All four base-value weight or
        ' volume types share opAdjWtEqOfBaseValuePro. Types not listed, such as EqOfBaseVal,
        ' EqOfPro and WtOfPro, leave the checks made above as they are.
        Select Case SolverAdjustValues
            Case SolverAdjustValuesType.WtOfBaseVal, SolverAdjustValuesType.VolOfBaseVal, SolverAdjustValuesType.VolOfSolBaseVal, SolverAdjustValuesType.WtOfSolBaseVal
                opAdjWtEqOfBaseValuePro.Checked = True
                SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text

            Case SolverAdjustValuesType.WtOfRea
                opAdjWtEqOfBaseVal.Checked = True
                SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text

            Case SolverAdjustValuesType.EqOfRea
                opAdjEqOfReaPro.Checked = True
                SolverAdjustedValueLabelText = opAdjEqOfReaPro.Text

        End Select

        ' Assigning text raises TextChanged whenever it differs from the box's current text. That
        ' runs opSetGenClick, which builds the statement line from the buttons checked above, so
        ' this step has to come last.
        txtInputValue.Text = ClickedControl.ControlText

    End Sub

    ''' <summary>
    ''' Writes the caption describing the base value's amount onto one adjust button. It uses the
    ''' weight label when the base value is a weight, otherwise the volume wording for the base
    ''' value's density, concentration or weight-percent mode. Only the caption changes; checked
    ''' state, visibility and SolverAdjustValues are left to the callers.
    ''' </summary>
    Private Sub AdjWtEqOfBaseValuePro(ByVal DensConcWtPerStruc As DensConcWtLabelClass, Optional ByVal ProductForm As Boolean = False)   'If its a Product ProductForm is true

        Dim varBtnValue As New RadioButton

        If Not ProductForm Then
            varBtnValue = opAdjWtEqOfBaseValuePro
        Else
            varBtnValue = opAdjWtEqOfBaseVal
        End If

        ' With BaseValueVolNotWeight False the weight label is used and the density label mode is
        ' not consulted.
        If BaseValue.BaseValueVolNotWeight = False Then

            varBtnValue.Text = GramsLabelText(ReactionData.WeightLabel) & " of Reactant " & Str(BaseValue.Index)

        Else

            ' A SetTo value outside the three listed leaves the button's previous caption
            ' unchanged.
            Select Case DensConcWtPerStruc.SetTo

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                    varBtnValue.Text = VolumeDensLabelText(ReactionData.VolumeLabel) & " of Reactant " & Str(BaseValue.Index)

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                    varBtnValue.Text = VolumeConcLabelText(ReactionData.VolumeLabel) & " of Reactant " & Str(BaseValue.Index)

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                    varBtnValue.Text = VolumeWtLabelText(ReactionData.WeightLabel) & " of Reactant " & Str(BaseValue.Index)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Computes the new value of the adjusted quantity from the typed target, the Reactants and
    ''' Products records and the unit factors. It then hands that value to SolverAdjustedValueForm,
    ''' either silently or through a confirmation dialog. The formula is picked by three shared
    ''' selectors in turn: SolverCase, then SolverSetValues, then SolverAdjustValues.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim DensConcWtPerStruc As DensConcWtLabelClass
        Dim AdjustedEntry As String
        Dim varOutput As Double

        ' The confirmation form's caption is filled before this dialog closes, using the text kept
        ' in step by the Load and click handlers.
        SolverAdjustedValueForm.lblAdjustedValue.Text = SolverAdjustedValueLabelText

        ' Maps the adjust type to the stored string of the quantity about to change. The records
        ' are 0-based, so the 1-based control and base-value indexes are reduced by one.
        Select Case SolverAdjustValues
            Case SolverAdjustValuesType.EqOfBaseVal

                AdjustedEntry = Reactants(BaseValue.Index - 1).Equivalence

            Case SolverAdjustValuesType.EqOfPro

                AdjustedEntry = Products(ClickedControl.ControlIndex - 1).Equivalence

            Case SolverAdjustValuesType.EqOfRea

                AdjustedEntry = Reactants(ClickedControl.ControlIndex - 1).Equivalence

            Case SolverAdjustValuesType.VolOfBaseVal

                AdjustedEntry = Reactants(ClickedControl.ControlIndex - 1).VolumeWtAmount

            Case SolverAdjustValuesType.VolOfSolBaseVal

                AdjustedEntry = Reactants(BaseValue.Index - 1).VolumeWtAmount

            Case SolverAdjustValuesType.WtOfBaseVal

                AdjustedEntry = Reactants(BaseValue.Index - 1).WeightAmount

            Case SolverAdjustValuesType.WtOfPro

                AdjustedEntry = Products(ClickedControl.ControlIndex - 1).WeightAmount

            Case SolverAdjustValuesType.WtOfRea

                AdjustedEntry = Reactants(ClickedControl.ControlIndex - 1).WeightAmount

            Case SolverAdjustValuesType.WtOfSolBaseVal

                AdjustedEntry = Reactants(BaseValue.Index - 1).WeightOfSolutionAmount

        End Select

        'Close the SetIndirectInput and then do calcalations
        SolverSetVal = txtInputValue.Text
        ' The typed target is captured into SolverSetVal before the form closes, and the code
        ' after Close keeps running. From here on only SolverSetVal, the shared selectors and the
        ' records are read, not this form's input box.
        Me.Close()

        ' varOutput is a Double starting at 0, so a combination not matched below leaves it at 0
        ' and 0 is what gets passed on. Dividing a Double by a zero from Val gives infinity or NaN
        ' rather than an exception, which is why some branches test divisors first and return -1.
        Select Case SolverCase
            Case SolverCaseType.SetBaseValByAdjBaseVal

                ' The base value is set directly, with no equivalence ratio. Its density,
                ' concentration or weight-percent mode picks the formula for volume base values
                ' and for the solution-weight target.
                DensConcWtPerStruc = CType(ReactantPages.DensConcWtLabel(BaseValue.Index), DensConcWtLabelClass)

                If BaseValue.BaseValueVolNotWeight = False Then

                    Select Case SolverSetValues
                        Case SolverSetValuseType.MolesOfRea
                            ' Moles to weight: 0.1 entered with MolesFactor and WeightFactor both
                            ' 1 and MolWeight 58 gives 0.1 × 58 = 5.8.
                            varOutput = (Val(SolverSetVal) / MolesFactor / WeightFactor) * Reactants(BaseValue.Index - 1).MolWeight

                        Case SolverSetValuseType.WtOfSolOfReaBaseVal
                            Select Case DensConcWtPerStruc.SetTo

                                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration

                                    ' Example: 500 with DensOfSolution 1000, MolWeight 40 and
                                    ' Density 2 gives 500 / 1000 / 1000 × 40 × 2 = 0.04.
                                    varOutput = (Val(SolverSetVal) * 1 / Val(Reactants(BaseValue.Index - 1).DensOfSolution) / 1000) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).Density)

                                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent

                                    ' Example: DensOfSolution 1.2, a target of 50, both factors 1
                                    ' and Density 10 give 1.2 × 50 / 100 × 10 = 6.
                                    varOutput = (Val(Reactants(BaseValue.Index - 1).DensOfSolution) * Val(SolverSetVal) / VolumeFactor * WeightFactor / 100) * Val(Reactants(BaseValue.Index - 1).Density)

                            End Select

                    End Select

                    ' Every weight-mode result of the base-value case goes to the base value box
                    ' on the first reactant page.
                    SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                Else

                    ' With a volume base value, density mode ignores which Set type was chosen,
                    ' while concentration and weight-percent modes branch on it.
                    Select Case DensConcWtPerStruc.SetTo

                        Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                            ' Example: 0.1 with all factors 1, MolWeight 58 and Density 0.8 gives
                            ' 0.1 / 1000 × 58 / 0.8 = 0.00725.
                            varOutput = (Val(SolverSetVal) * MolesFactor / VolumeFactor / 1000) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density)

                        Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration

                            Select Case SolverSetValues
                                Case SolverSetValuseType.MolesOfRea
                                    ' Example: 0.2 with Density 0.5 and MolesFactor 1 gives 0.2 /
                                    ' 0.5 × 1000 = 400.
                                    varOutput = Val(SolverSetVal) / Val(Reactants(BaseValue.Index - 1).Density) / MolesFactor * 1000

                                Case SolverSetValuseType.WtOfSolOfReaBaseVal
                                    ' Example: 50 with WeightFactor 1 and DensOfSolution 1.25
                                    ' gives 40.
                                    varOutput = (Val(SolverSetVal) * WeightFactor) / Val(Reactants(BaseValue.Index - 1).DensOfSolution)

                            End Select

                        Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent

                            Select Case SolverSetValues

                                Case SolverSetValuseType.MolesOfRea
                                    ' Example: 0.1 with MolWeight 58 and Density 10 gives 0.1 × 58
                                    ' / 10 × 100 = 58.
                                    varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density)) * 100

                                Case SolverSetValuseType.WtOfSolOfReaBaseVal
                                    varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).DensOfSolution)

                            End Select
                    End Select

                    SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                End If

            ' Another reactant is set. Each amount formula turns the clicked reactant's target
            ' into moles and multiplies by base equivalents over clicked equivalents to get the
            ' base value's moles. It then converts those moles into the base value's weight or
            ' volume. The equivalence targets instead solve the same ratio for one of the two
            ' equivalents.
            Case SolverCaseType.SetReaByAdjBaseValOrRea
                Select Case SolverSetValues
                    Case SolverSetValuseType.MolesOfRea
                        Select Case SolverAdjustValues
                            Case SolverAdjustValuesType.WtOfBaseVal

                                ' Example: 0.3 moles with base equivalents 1, clicked equivalents
                                ' 1.5, base MolWeight 100 and both factors 1 gives 0.3 × 1 / 1.5 ×
                                ' 100 = 20 as the new base weight.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / MolesFactor / WeightFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal

                                ' The volume result is the weight formula divided further by the
                                ' base Density, with VolumeFactor in place of WeightFactor.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density) / MolesFactor / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            ' The solution-volume variant drops the base MolWeight and multiplies
                            ' by 1000 instead.
                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density)) * 1000 / MolesFactor / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density)) * 100 / MolesFactor / WeightFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.EqOfBaseVal

                                ' Solving for the base equivalents keeps the base moles fixed.
                                ' With 0.2 entered, clicked equivalents 1 and base MolesAmount
                                ' 0.1, the result is 1 / 0.2 × 1 × 0.1 = 0.5, sent to the base
                                ' value's equivalence box.
                                varOutput = 1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount)

                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                            Case SolverAdjustValuesType.EqOfRea

                                ' The clicked reactant's equivalents become target moles over base
                                ' moles times base equivalents, for example 0.3 / 0.1 × 1 = 3.
                                varOutput = Val(SolverSetVal) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence)
                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                        End Select

                    ' In the weight-target branches, each guard applies only to its own branch,
                    ' and the values tested differ from branch to branch.
                    Case SolverSetValuseType.WeightOfRea
                        Select Case SolverAdjustValues
                            Case SolverAdjustValuesType.EqOfBaseVal

                                ' A zero MolWeight for the clicked reactant returns the -1 signal,
                                ' and no target control is recorded in that case.
                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1
                                Else
                                    ' Example: weight 10, clicked equivalents 1, base MolesAmount
                                    ' 0.1, clicked MolWeight 50 and factors 1 give 1 / 10 × 1 ×
                                    ' 0.1 × 50 = 0.5.
                                    varOutput = (1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight)) / WeightFactor / MolesFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                                End If
                            Case SolverAdjustValuesType.EqOfRea

                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1

                                ElseIf Val(Reactants(BaseValue.Index - 1).MolesAmount) = 0 Then
                                    varOutput = -1
                                Else
                                    ' Example: 10 × 1 / 50 / 0.1 = 2 with factors 1, since the ×
                                    ' 1000 and / 1000 cancel.
                                    varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).MolesAmount)) * 1000 * WeightFactor / 1000 * MolesFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If

                            Case SolverAdjustValuesType.WtOfBaseVal
                                ' The clicked Equivalence and MolWeight are both divisors, so
                                ' either at 0 yields -1.
                                If Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) = 0 Then
                                    varOutput = -1

                                ElseIf Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1
                                Else
                                    ' Example: weight 10 of a reactant with equivalents 2 and
                                    ' MolWeight 50, against a base with equivalents 1 and
                                    ' MolWeight 100, gives 10 × 1 / 2 × 100 / 50 = 10.
                                    varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight)

                                    SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                                End If

                            Case SolverAdjustValuesType.VolOfBaseVal
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density) / VolumeFactor * WeightFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density) * WeightFactor * 1000 / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).Density)) * 100
                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select

                    ' In density mode, multiplying by the clicked Density turns the typed volume
                    ' into weight before the equivalence and molar-weight ratios apply.
                    Case SolverSetValuseType.VolOfReaLine1
                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal
                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1
                                Else
                                    varOutput = (1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / VolumeFactor / MolesFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                                End If
                            Case SolverAdjustValuesType.EqOfRea

                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1
                                Else
                                    varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).Density)) * MolesFactor * VolumeFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If

                            Case SolverAdjustValuesType.WtOfBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / WeightFactor * VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue
                            Case SolverAdjustValuesType.VolOfBaseVal

                                ' Example: volume 5, equal equivalents, base MolWeight 100,
                                ' clicked MolWeight 50, clicked Density 0.8 and base Density 1.6
                                ' give 5 × 2 × 0.8 / 1.6 = 5.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)


                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) * 1000


                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) * VolumeFactor / WeightFactor * 100

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select

                    ' In concentration mode, the clicked Density field scales the typed volume,
                    ' and these formulas never use the clicked MolWeight.
                    Case SolverSetValuseType.VolSolOfReaLine1
                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal
                                varOutput = (1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) / Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / VolumeFactor / MolesFactor * 1000

                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)
                            Case SolverAdjustValuesType.EqOfRea

                                ' Only the base MolesAmount divides in this formula, so only it is
                                ' tested.
                                If Val(Reactants(BaseValue.Index - 1).MolesAmount) = 0 Then
                                    varOutput = -1
                                Else
                                    varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).Density)) * MolesFactor * VolumeFactor / 1000

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If

                            Case SolverAdjustValuesType.WtOfBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / WeightFactor / 1000 * VolumeFactor
                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue
                            Case SolverAdjustValuesType.VolOfBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) / 1000

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                ' Example: 200 with equal equivalents, clicked Density 0.5 and
                                ' base Density 2 gives 200 × 0.5 / 2 = 50.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) * VolumeFactor / WeightFactor / 10

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select

                    ' In weight-percent mode, the typed solution weight is multiplied by the
                    ' clicked Density field and divided by 100. It then goes through the
                    ' equivalence and molar-weight ratios.
                    Case SolverSetValuseType.WtOfSolOfReaLine1
                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal

                                ' Any of the clicked MolWeight, the clicked Equivalence or the
                                ' base MolesAmount at 0 returns -1 before solving for base
                                ' equivalents.
                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Or Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) = 0 Then
                                    varOutput = -1

                                ElseIf Val(Reactants(BaseValue.Index - 1).MolesAmount) = 0 Then
                                    varOutput = -1
                                Else
                                    varOutput = (1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).Density)) * 100 / WeightFactor / MolesFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                                End If

                            Case SolverAdjustValuesType.EqOfRea
                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1

                                Else
                                    varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / 100 * WeightFactor * MolesFactor

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If
                            Case SolverAdjustValuesType.WtOfBaseVal

                                ' Example: solution weight 50, equal equivalents, base MolWeight
                                ' 100, clicked MolWeight 50 and clicked Density 20 give 50 × 2 ×
                                ' 20 / 100 = 20.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / 100

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) / 100 * WeightFactor / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) / VolumeFactor * WeightFactor * 10

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select

                    ' For this second-line target, the typed value is divided by the clicked
                    ' DensOfSolution before the equivalence ratio is applied.
                    Case SolverSetValuseType.WtOfSolOfReaLine2

                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal

                                varOutput = (Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * 1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * 1000 / MolesFactor / Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / WeightFactor

                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                            Case SolverAdjustValuesType.EqOfRea

                                ' The guard tests the base MolesAmount and the product of the
                                ' typed value and the base Equivalence; a zero in either returns
                                ' -1.
                                If Val(Reactants(BaseValue.Index - 1).MolesAmount) = 0 Or Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) = 0 Then
                                    varOutput = -1

                                Else
                                    varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).Density)) * WeightFactor * MolesFactor / 1000

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If

                            Case SolverAdjustValuesType.WtOfBaseVal

                                ' Example: DensOfSolution 2, target 100, equal equivalents, base
                                ' MolWeight 40 and clicked Density 0.5 give 100 / 2 × 40 / 1000 ×
                                ' 0.5 = 1.
                                varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / 1000 * Val(Reactants(ClickedControl.ControlIndex - 1).Density))

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal

                                varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) / 1000 * WeightFactor / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) * WeightFactor / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) / 10

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select

                    ' Here DensOfSolution multiplies the typed value in the amount targets, and
                    ' several results square WeightFactor or VolumeFactor.
                    Case SolverSetValuseType.VolOfSolOfReaLine2
                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal
                                varOutput = (1 / Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * 1 / Val(SolverSetVal) * Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / 10 / (WeightFactor ^ 2) * 1000 / MolesFactor * VolumeFactor

                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                            Case SolverAdjustValuesType.EqOfRea

                                If Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) = 0 Then
                                    varOutput = -1

                                Else
                                    varOutput = (Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * MolesFactor * Val(Reactants(ClickedControl.ControlIndex - 1).Density)) / VolumeFactor / 100 * (WeightFactor ^ 2)

                                    SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                                End If

                            Case SolverAdjustValuesType.WtOfBaseVal

                                ' Example: DensOfSolution 1.1, target 100, equal equivalents, base
                                ' MolWeight 100, clicked MolWeight 50, clicked Density 10 and
                                ' WeightFactor 1 give 110 × 2 × 10 / 100 = 22.
                                varOutput = Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / 100 * WeightFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal

                                varOutput = Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density) * (WeightFactor ^ 2) / 100 / (VolumeFactor ^ 2)

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = (Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) * 10 * (WeightFactor ^ 2) / (VolumeFactor ^ 2)

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) * Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Reactants(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(ClickedControl.ControlIndex - 1).Density) / Val(Reactants(BaseValue.Index - 1).Density)) / VolumeFactor * WeightFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                        End Select


                End Select

            ' Product case: the clicked control indexes Products while the base value still
            ' indexes Reactants. The targets are product moles, percent yield and theoretical
            ' yield.
            Case SolverCaseType.SetProByAdjBaseValOrPro

                Select Case SolverSetValues

                    Case SolverSetValuseType.MolesOfPro

                        ' Product moles always become product weight. For example, 0.05 × 180 with
                        ' factors 1 gives 9, routed through SolverAdjValControlTXT to the product
                        ' page's WeightAmount control instead of an expression box.
                        varOutput = Val(SolverSetVal) * Val(Products(ClickedControl.ControlIndex - 1).MolWeight) / MolesFactor / WeightFactor
                        SolverAdjValControlTXT = ProductPages.WeightAmount(ClickedControl.ControlIndex)

                    Case SolverSetValuseType.PerYieldOfPro
                        Select Case SolverAdjustValues
                            Case SolverAdjustValuesType.EqOfBaseVal

                                ' Example: 80 percent with product equivalents 1, base MolesAmount
                                ' 0.1 and product MolesAmount 0.08 gives 80 × 1 × 0.1 / 0.08 / 100
                                ' = 1 as the base equivalents.
                                varOutput = Val(SolverSetVal) * Val(Products(ClickedControl.ControlIndex - 1).Equivalence) * Val(Reactants(BaseValue.Index - 1).MolesAmount) / Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) / 100

                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)


                            Case SolverAdjustValuesType.WtOfBaseVal

                                ' The percent is a divisor here. Example: 80 percent, base
                                ' MolWeight 100, product MolesAmount 0.08, equal equivalents and
                                ' factors 1 give 1 / 80 × 100 × 0.08 × 100 = 10.
                                varOutput = 1 / Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / WeightFactor / MolesFactor * 100

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal

                                varOutput = 1 / Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density) * 100 / MolesFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = (1 / Val(SolverSetVal) * Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density)) * 100000 / MolesFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (1 / Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) * Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density)) / WeightFactor * 1000 / MolesFactor * 10 * VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.EqOfPro

                                ' Example: 80 percent, product MolesAmount 0.08, base equivalents
                                ' 1 and base MolesAmount 0.1 give 1 / 80 × 0.08 × 1 / 0.1 × 100 =
                                ' 1 as the product equivalents.
                                varOutput = (1 / Val(SolverSetVal) * Val(Products(ClickedControl.ControlIndex - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).MolesAmount)) * 100

                                SolverAdjValControlETB = ProductPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                            Case SolverAdjustValuesType.WtOfPro

                                ' Like the product-moles case, the product weight result goes to
                                ' the WeightAmount control through SolverAdjValControlTXT.
                                varOutput = (Val(SolverSetVal) * Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Equivalence)) / MolesFactor / 100 / WeightFactor

                                SolverAdjValControlTXT = ProductPages.WeightAmount(ClickedControl.ControlIndex)

                        End Select

                    ' Theoretical yield is a product weight. Dividing by the product MolWeight
                    ' gives product moles, the equivalence ratio gives base moles, and the base
                    ' MolWeight or Density finishes the conversion.
                    Case SolverSetValuseType.TheoYieldOfPro
                        Select Case SolverAdjustValues

                            Case SolverAdjustValuesType.EqOfBaseVal
                                varOutput = (1 / Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Products(ClickedControl.ControlIndex - 1).Equivalence) * Val(Products(ClickedControl.ControlIndex - 1).MolWeight)) / MolesFactor / WeightFactor
                                SolverAdjValControlETB = ReactantPages.EquivalenceEXPBox(BaseValue.Index)

                            Case SolverAdjustValuesType.WtOfBaseVal
                                ' Example: yield 18, base MolWeight 100, product MolWeight 180 and
                                ' equal equivalents give 18 × 100 / 180 = 10.
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence)
                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfBaseVal
                                varOutput = Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density) * WeightFactor / VolumeFactor
                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.VolOfSolBaseVal

                                varOutput = Val(SolverSetVal) / Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density) * WeightFactor * 1000 / VolumeFactor

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.WtOfSolBaseVal

                                varOutput = (Val(SolverSetVal) * Val(Reactants(BaseValue.Index - 1).MolWeight) / Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).Equivalence) / Val(Reactants(BaseValue.Index - 1).Density)) * 100

                                SolverAdjValControlETB = ReactantPages(0).etbBaseValue

                            Case SolverAdjustValuesType.EqOfPro

                                ' Example: yield 18, base MolesAmount 0.1, base equivalents 1,
                                ' product MolWeight 180 and factors 1 give 18 / 0.1 / 180 = 1.
                                varOutput = Val(SolverSetVal) / Val(Reactants(BaseValue.Index - 1).MolesAmount) * Val(Reactants(BaseValue.Index - 1).Equivalence) / Val(Products(ClickedControl.ControlIndex - 1).MolWeight) * WeightFactor * MolesFactor
                                SolverAdjValControlETB = ProductPages.EquivalenceEXPBox(ClickedControl.ControlIndex)

                        End Select

                End Select

        End Select

        ' -1 is the signal from the guarded branches; a formula that happens to produce exactly -1
        ' ends here too. The dialog is closed again and nothing is passed on.
        If varOutput = -1 Then
            Dim Message As String

            Message = "Cannot use Solver in this situation"

            MessageBox.Show(Message, "Solver Cancel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        Else

            ' The result is rounded to six significant figures. The don't-show box is cleared each
            ' time, so the user must tick it again to suppress the dialog.
            SolverAdjustedValueForm.txtSolverAdjustedValue.Text = RoundToSigFig(varOutput, 6)
            SolverAdjustedValueForm.chbDontShow.Checked = False

            ' With the session flag set, the confirmation form's OK handler is called directly
            ' with a Nothing sender, so the value is applied without showing that form.
            If ConfigurationValuesToSave.MessageSolverAdjusted Then
                SolverAdjustedValueForm.cmdOK_Click(Nothing, e)
            Else

                Dim dgRes As DialogResult

                dgRes = SolverAdjustedValueForm.ShowDialog()

                ' Ticking the box counts only when the dialog ended with OK.
                If SolverAdjustedValueForm.chbDontShow.Checked And dgRes = Windows.Forms.DialogResult.OK Then
                    ConfigurationValuesToSave.MessageSolverAdjusted = True
                    MessageBox.Show("This message will not show again for this session. To save this setting for all sessions click the Save Configuration button in the Set Configuration Dialog box.", "Dont Show Message Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Any result other than Cancel marks the reaction data as changed.
                If dgRes <> Windows.Forms.DialogResult.Cancel Then
                    DataChanged = True
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes without resetting any shared selector, so the values chosen by the click handlers are
    ''' still there when the dialog next loads.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ' Opens the Solver topic of the HTML Help file with this form as the parent window.
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXSolver.htm")
    End Sub

    ''' <summary>
    ''' Runs on every listed button click and on every change of the input text. It maps the checked
    ''' Set button to SolverSetValues and, on product forms, relabels, shows or hides the Adjust
    ''' buttons and syncs SolverAdjustValues with them. It then writes a "Set … to … by adjusting …"
    ''' sentence into lbSolverStatement.
    ''' </summary>
    Private Sub opSetGenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSetMolesOfReaPro.Click, opSetWtOfReaPerYieldPro.Click, opSetWtVolOfSolOfRea.Click, opSetVolWtOfSolOfReaTheoYieldPro.Click, opAdjWtEqOfBaseValuePro.Click, opAdjWtEqOfBaseVal.Click, opAdjWtOfProd.Click, opAdjEqOfReaPro.Click, txtInputValue.TextChanged

        Dim ReactantProductNumber As Integer
        Dim DensConcWtPerStruc As DensConcWtLabelClass
        Dim ReactantDensConcWtPerStruc As DensConcWtLabelClass
        Dim WeightOfSolOfReaPerStruc As SolventDensOfSolutionLabelClass
        Dim NameOfSolutionSolute As String

        ' The lookups from Solver_Load are repeated here because this handler can run at any time,
        ' including from the TextChanged raised during Load.
        ReactantProductNumber = GetReaProNumber(ClickedControl.ControlParentForm.Tag, ClickedControl.ControlObject.Tag)
        NameOfSolutionSolute = CType(ReactantPages.SolventVolWtOfLabels(ReactantProductNumber), SolventVolWtOfLabelsClass).LabelObject.Text
        WeightOfSolOfReaPerStruc = CType(ReactantPages.SolventDensOfSolutionLabel(ReactantProductNumber), SolventDensOfSolutionLabelClass)

        DensConcWtPerStruc = CType(ReactantPages.DensConcWtLabel(BaseValue.Index), DensConcWtLabelClass)
        ' Two mode labels are kept: the base value's, for wording its adjust button, and the
        ' clicked reactant's, for choosing which line-1 Set type applies.
        ReactantDensConcWtPerStruc = CType(ReactantPages.DensConcWtLabel(ReactantProductNumber), DensConcWtLabelClass)

        Dim NewLineOutput As String

        NewLineOutput = "Set "

        ' The Set buttons are tested in a fixed order, and only the first checked one is used.
        If opSetMolesOfReaPro.Checked Then
            NewLineOutput = NewLineOutput & opSetMolesOfReaPro.Text
            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                SolverSetValues = SolverSetValuseType.MolesOfRea

            Else
                'is a product 
                SolverSetValues = SolverSetValuseType.MolesOfPro
                ' A product's moles can only be solved by adjusting its weight. So the first
                ' adjust button is relabelled as product weight, made the only visible one and
                ' checked.
                SolverAdjustValues = SolverAdjustValuesType.WtOfPro
                opAdjWtEqOfBaseValuePro.Text = GramsLabelText(ReactionData.WeightLabel) & " of Product " & Str(ClickedControl.ControlIndex).Trim
                SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text

                opAdjWtEqOfBaseValuePro.Visible = True
                opAdjWtEqOfBaseVal.Visible = False
                opAdjEqOfReaPro.Visible = False
                opAdjWtOfProd.Visible = False

                opAdjWtEqOfBaseValuePro.Checked = True
                SolverAdjustValues = SolverAdjustValuesType.WtOfPro

            End If
        ElseIf opSetVolWtOfSolOfReaTheoYieldPro.Checked Then
            NewLineOutput = NewLineOutput & opSetVolWtOfSolOfReaTheoYieldPro.Text

            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                ' The initial line-1 type is replaced according to the clicked reactant's mode; a
                ' mode other than the three listed keeps the initial value.
                SolverSetValues = SolverSetValuseType.VolWtOfSolOfReaLine1

                Select Case ReactantDensConcWtPerStruc.SetTo

                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                        SolverSetValues = SolverSetValuseType.VolOfReaLine1

                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                        SolverSetValues = SolverSetValuseType.VolSolOfReaLine1

                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                        SolverSetValues = SolverSetValuseType.WtOfSolOfReaLine1

                End Select

            Else

                ' For theoretical yield, the first adjust button means the base equivalents and
                ' the second means the base value's amount, relabelled by AdjWtEqOfBaseValuePro
                ' with ProductForm True.
                SolverSetValues = SolverSetValuseType.TheoYieldOfPro

                opAdjWtEqOfBaseValuePro.Text = "equivalents of Reactant " & Str(BaseValue.Index).Trim

                SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text

                AdjWtEqOfBaseValuePro(DensConcWtPerStruc, True)

                opAdjEqOfReaPro.Text = "equivalents of Product " & Str(ClickedControl.ControlIndex).Trim

                opAdjWtOfProd.Text = GramsLabelText(ReactionData.WeightLabel) & " of Product " & Str(ClickedControl.ControlIndex).Trim

                opAdjWtEqOfBaseValuePro.Visible = True
                opAdjWtEqOfBaseVal.Visible = True
                opAdjEqOfReaPro.Visible = True
                opAdjWtOfProd.Visible = False

                ' The adjust type follows whichever button is checked, since the relabelling above
                ' changed what each button means.
                If opAdjWtEqOfBaseValuePro.Checked Then
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfBaseVal

                ElseIf opAdjWtEqOfBaseVal.Checked Then
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text
                    SolverAdjustValuesForBaseValue()

                ElseIf opAdjEqOfReaPro.Checked Then
                    SolverAdjustedValueLabelText = opAdjEqOfReaPro.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfPro

                End If

                ' Product weight is hidden for this target, so if it was checked the choice moves
                ' to the base value's amount.
                If opAdjWtOfProd.Checked Then
                    opAdjWtEqOfBaseVal.Checked = True
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text
                    SolverAdjustValuesForBaseValue()

                End If

            End If

        ElseIf opSetWtVolOfSolOfRea.Checked Then
            NewLineOutput = NewLineOutput & opSetWtVolOfSolOfRea.Text

            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                ' For a reactant, the record's DensConcWtPerLabel picks the second-line type; any
                ' other mode leaves SolverSetValues unchanged.
                Select Case Reactants(ClickedControl.ControlIndex - 1).DensConcWtPerLabel

                    Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration
                        SolverSetValues = SolverSetValuseType.WtOfSolOfReaLine2

                    Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent
                        SolverSetValues = SolverSetValuseType.VolOfSolOfReaLine2

                End Select
            End If

        ElseIf opSetWtOfReaPerYieldPro.Checked Then
            NewLineOutput = NewLineOutput & opSetWtOfReaPerYieldPro.Text

            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then

                ' The base value's own weight target maps to WtOfSolOfReaBaseVal, which
                ' cmdOK_Click handles only under SolverCase SetBaseValByAdjBaseVal. Other
                ' reactants map to WeightOfRea.
                If ClickedControl.ControlIndex = BaseValue.Index Then
                    SolverSetValues = SolverSetValuseType.WtOfSolOfReaBaseVal

                Else
                    SolverSetValues = SolverSetValuseType.WeightOfRea
                End If
            Else
                ' Percent yield makes all four adjust buttons visible, with product equivalents
                ' and product weight as the extra choices.
                SolverSetValues = SolverSetValuseType.PerYieldOfPro

                opAdjWtEqOfBaseValuePro.Text = "equivalents of Reactant " & Str(BaseValue.Index).Trim

                AdjWtEqOfBaseValuePro(DensConcWtPerStruc, True)

                opAdjEqOfReaPro.Text = "equivalents of Product " & Str(ClickedControl.ControlIndex).Trim

                opAdjWtEqOfBaseValuePro.Visible = True
                opAdjWtEqOfBaseVal.Visible = True
                opAdjEqOfReaPro.Visible = True
                opAdjWtOfProd.Visible = True

                If opAdjWtEqOfBaseValuePro.Checked Then
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfBaseVal

                ElseIf opAdjWtEqOfBaseVal.Checked Then
                    SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text
                    SolverAdjustValuesForBaseValue()

                ElseIf opAdjEqOfReaPro.Checked Then
                    SolverAdjustedValueLabelText = opAdjEqOfReaPro.Text
                    SolverAdjustValues = SolverAdjustValuesType.EqOfPro

                ElseIf opAdjWtOfProd.Checked Then
                    SolverAdjustedValueLabelText = opAdjWtOfProd.Text
                    SolverAdjustValues = SolverAdjustValuesType.WtOfPro


                End If

            End If

        ElseIf opSetWtVolOfSolOfRea.Checked Then
            Select Case Reactants(ClickedControl.ControlIndex - 1).DensConcWtPerLabel

                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration

                    SolverSetValues = SolverSetValuseType.WtOfSolOfReaLine2

                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent

                    SolverSetValues = SolverSetValuseType.VolOfSolOfReaLine2

            End Select

        End If

        ' The typed text goes into the sentence exactly as entered, without being parsed.
        NewLineOutput = NewLineOutput & " to " & txtInputValue.Text & " by adjusting "

        ' The checked adjust button's current caption ends the sentence and becomes
        ' SolverAdjustedValueLabelText, which cmdOK_Click later copies onto the confirmation form.
        If opAdjWtEqOfBaseValuePro.Checked Then
            SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text

            NewLineOutput = NewLineOutput & opAdjWtEqOfBaseValuePro.Text

        ElseIf opAdjWtEqOfBaseVal.Checked Then
            SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text

            NewLineOutput = NewLineOutput & opAdjWtEqOfBaseVal.Text

        ElseIf opAdjEqOfReaPro.Checked Then
            SolverAdjustedValueLabelText = opAdjEqOfReaPro.Text

            NewLineOutput = NewLineOutput & opAdjEqOfReaPro.Text

        ElseIf opAdjWtOfProd.Checked Then
            SolverAdjustedValueLabelText = opAdjWtOfProd.Text

            NewLineOutput = NewLineOutput & opAdjWtOfProd.Text

        End If

        lbSolverStatement.Text = NewLineOutput

    End Sub

    ''' <summary>
    ''' Also runs on the Adjust button clicks that opSetGenClick handles. It maps the checked Adjust
    ''' button to SolverAdjustValues according to the form type and updates
    ''' SolverAdjustedValueLabelText.
    ''' </summary>
    Private Sub opAdjGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opAdjWtEqOfBaseValuePro.Click, opAdjWtEqOfBaseVal.Click, opAdjEqOfReaPro.Click, opAdjWtOfProd.Click
        'Changes to the set input dealt with the calls to Adjust functions, but the Adjust functions then void the settings
        'Changes to the Adjust values need to call the Solver Case, because the set functions will change the values if 
        'they are changed

        Dim NewLineOutput As String

        NewLineOutput = "Set "

        If opSetMolesOfReaPro.Checked Then
            NewLineOutput = NewLineOutput & opSetMolesOfReaPro.Text

        ElseIf opSetVolWtOfSolOfReaTheoYieldPro.Checked Then
            NewLineOutput = NewLineOutput & opSetVolWtOfSolOfReaTheoYieldPro.Text

        ElseIf opSetWtVolOfSolOfRea.Checked Then
            NewLineOutput = NewLineOutput & opSetWtVolOfSolOfRea.Text

        ElseIf opSetWtOfReaPerYieldPro.Checked Then
            NewLineOutput = NewLineOutput & opSetWtOfReaPerYieldPro.Text

        End If

        NewLineOutput = NewLineOutput & " to " & txtInputValue.Text & " by adjusting "

        ' On reactant forms, the first adjust button is the base value's amount, so its type comes
        ' from the base value's weight or volume mode. On product forms this branch leaves
        ' SolverAdjustValues unchanged.
        If opAdjWtEqOfBaseValuePro.Checked Then
            SolverAdjustedValueLabelText = opAdjWtEqOfBaseValuePro.Text

            NewLineOutput = NewLineOutput & opAdjWtEqOfBaseVal.Text

            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                'If its a reactant Deal with the equivalence
                SolverAdjustValuesForBaseValue()

            End If

        ElseIf opAdjWtEqOfBaseVal.Checked Then
            SolverAdjustedValueLabelText = opAdjWtEqOfBaseVal.Text

            NewLineOutput = NewLineOutput & opAdjWtEqOfBaseValuePro.Text

            ' On product dialogs this button carries the base value's weight or volume.
            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                SolverAdjustValues = SolverAdjustValuesType.EqOfBaseVal
            Else
                SolverAdjustValuesForBaseValue()
            End If

        ElseIf opAdjEqOfReaPro.Checked Then
            SolverAdjustedValueLabelText = opAdjEqOfReaPro.Text

            NewLineOutput = NewLineOutput & opAdjEqOfReaPro.Text

            ' The same button means the clicked reactant's equivalents on reactant forms and the
            ' product's equivalents on product forms.
            If TypeOf (ClickedControl.ControlParentForm) Is frOpeningformBase Then
                SolverAdjustValues = SolverAdjustValuesType.EqOfRea
            Else
                SolverAdjustValues = SolverAdjustValuesType.EqOfPro
            End If

        ElseIf opAdjWtOfProd.Checked Then
            SolverAdjustedValueLabelText = opAdjWtOfProd.Text

            NewLineOutput = NewLineOutput & opAdjWtOfProd.Text

            ' Product weight is set as the adjust type whatever the form type.
            SolverAdjustValues = SolverAdjustValuesType.WtOfPro

        End If

    End Sub

    ''' <summary>
    ''' Sets SolverAdjustValues to the base value's amount type: weight when BaseValueVolNotWeight
    ''' is False, otherwise the volume type matching the base value's mode label. These four types
    ''' are the ones cmdOK_Click sends to the base value box. A label mode outside the three listed
    ''' leaves SolverAdjustValues unchanged.
    ''' </summary>
    Private Sub SolverAdjustValuesForBaseValue()

        Dim DensConcWtPerStruc As DensConcWtLabelClass

        DensConcWtPerStruc = CType(ReactantPages.DensConcWtLabel(BaseValue.Index), DensConcWtLabelClass)

        If BaseValue.BaseValueVolNotWeight = False Then

            SolverAdjustValues = SolverAdjustValuesType.WtOfBaseVal

        Else

            Select Case DensConcWtPerStruc.SetTo

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                    SolverAdjustValues = SolverAdjustValuesType.VolOfBaseVal

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                    SolverAdjustValues = SolverAdjustValuesType.VolOfSolBaseVal

                Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                    SolverAdjustValues = SolverAdjustValuesType.WtOfSolBaseVal

            End Select

        End If

    End Sub

End Class
