' Switches the unit and mode labels on the reactant and product pages and keeps stored amounts in
' step with new units. Weight and volume changes record the new unit in ReactionData, rewrite the
' label text on every page, scale the base value by a factor picked from the old and new unit
' pair, set the shared WeightFactor or VolumeFactor, then run MainForm.cmdOK_Click. Per-reactant
' switches between density, concentration and weight percent, and between solvent volume and
' solution density, write the choice to both a label structure in ReactantPages (1-based) and a
' record in Reactants (0-based, so index minus one). AdjustSolventVolDensOfSolutionLabels and
' AdjustSolventVolWtOfSolutionLabels derive the solvent controls' layout and text from those
' settings, so they run after a setting changes. The Change routines set DataChanged when they
' complete.
Partial Module PublicRoutinesModule

    ''' <summary>
    ''' Cycles or sets the reaction-wide weight unit and converts amounts already entered into it. A
    ''' click advances ReactionData.WeightLabel by one and wraps, so the three units rotate in enum
    ''' order; a menu call takes MenuItemSelected directly.
    ''' </summary>
    Public Sub ChangeWeightLabels(ByVal IsLabelClicked As Boolean, ByVal sender As Object, _
                                  Optional ByVal MenuItemSelected As WeightLabelTypes = WeightLabelTypes.grams)
        Dim Index As Integer

        If IsLabelClicked Then
            Index = CInt(CType(sender, Label).Tag)
        Else
            Index = CurrentControl.ControlIndex
        End If

        ' Saved before ReactionData.WeightLabel changes, because the conversion factor below
        ' depends on both the old and the new unit.
        Dim WeightLabelType As WeightLabelTypes = ReactionData.WeightLabel
        Dim NewWeightLabel As Integer
        If IsLabelClicked Then ' switch the labels to the next value
            NewWeightLabel = ReactionData.WeightLabel + 1
            ' if its 3 change back it to 0
            If NewWeightLabel = 3 Then NewWeightLabel = 0
            ReactionData.WeightLabel = NewWeightLabel
        Else   ' switch to the label chosen from the menu
            NewWeightLabel = MenuItemSelected
            ReactionData.WeightLabel = MenuItemSelected
        End If

        ' Each reactant and product page gets the label text for the new unit, looked up by the
        ' unit's integer value in the text arrays.
        For I As Integer = 0 To ReactantPages.Count - 1
            ReactantPages(I).lblGramsLabel.Text = GramsLabelText(NewWeightLabel)
        Next

        For I As Integer = 0 To ProductPages.Count - 1
            ProductPages(I).lblAmt.Text = AmountYieldLabelText(NewWeightLabel)
            ProductPages(I).lblTheoYield.Text = TheoYieldLabelText(NewWeightLabel)
        Next

        AdjustVolumeLabelsForWtPer()

        Dim SolventVolWtLbls As SolventVolWtOfLabelsClass

        ' The solvent label collection is walked from 1 like the pages; only rows set to weight
        ' take the new weight text here, but every row then goes through
        ' AdjustSolventVolWtOfSolutionLabels, which can rewrite that same label from its density
        ' and solution settings.
        For I As Integer = 1 To ReactantPages.SolventVolWtOfLabels.Count
            SolventVolWtLbls = ReactantPages.SolventVolWtOfLabels.Item(I)

            If SolventVolWtLbls.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight Then
                SolventVolWtLbls.LabelObject.Text = SolventVolWtOfWtLabelText(NewWeightLabel)
            End If

            ' Adjust the End of Input Solvent Wt. Of Solution Labels: 'g per ?' solvent : ... (for Print)

            AdjustSolventVolWtOfSolutionLabels(I)
        Next

        ' WtFactor rescales amounts still held in the old unit; WeightFactor is the shared value
        ' for the new unit (1000 for kilograms, 454 for pounds, 1 for grams). Example: 500 g
        ' switched to kilograms becomes 500 × 0.001 = 0.5 with WeightFactor 1000; 2 lb switched to
        ' grams becomes 2 × 454 = 908 with WeightFactor 1.
        Dim WtFactor As Single

        ' convert the BaseValue amount to the new setting
        If WeightLabelType = WeightLabelTypes.grams And ReactionData.WeightLabel = WeightLabelTypes.kilograms Then
            WtFactor = 0.001
            WeightFactor = 1000
        ElseIf WeightLabelType = WeightLabelTypes.grams And ReactionData.WeightLabel = WeightLabelTypes.pounds Then
            ' 0.002202643 is 1/454, the reciprocal of the pounds WeightFactor, so 454 g becomes 1
            ' lb.
            WtFactor = 0.002202643
            WeightFactor = 454
        ElseIf WeightLabelType = WeightLabelTypes.kilograms And ReactionData.WeightLabel = WeightLabelTypes.grams Then
            WtFactor = 1000
            WeightFactor = 1
        ElseIf WeightLabelType = WeightLabelTypes.kilograms And ReactionData.WeightLabel = WeightLabelTypes.pounds Then
            WtFactor = 2.2026432
            WeightFactor = 454
        ElseIf WeightLabelType = WeightLabelTypes.pounds And ReactionData.WeightLabel = WeightLabelTypes.grams Then
            WtFactor = 454
            WeightFactor = 1
        ElseIf WeightLabelType = WeightLabelTypes.pounds And ReactionData.WeightLabel = WeightLabelTypes.kilograms Then
            WtFactor = 0.454
            WeightFactor = 1000
        Else
            ' Reached when the old and new unit are equal, such as a menu pick of the current
            ' unit; amounts are multiplied by 1 and WeightFactor keeps its previous value.
            WtFactor = 1
        End If

        ' A base value entered as a volume is converted only when its row is in weight-percent
        ' mode; a weight base value is always converted. The result is rounded to 6 significant
        ' figures and written to both the base-value box on the first reactant page and that row's
        ' amount label.
        If BaseValue.BaseValueVolNotWeight Then
            If DensConcWtPerSetTo(BaseValue.Index) = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                BaseValue.Amount = RoundToSigFig(CSng(Val(BaseValue.Amount)) * WtFactor, 6)
                ReactantPages(0).etbBaseValue.Text = BaseValue.Amount
                CType(ReactantPages.VolumeWtAmountLabel(BaseValue.Index), Label).Text = BaseValue.Amount
            End If

        Else
            BaseValue.Amount = RoundToSigFig(CSng(Val(BaseValue.Amount) * WtFactor), 6)
            ReactantPages(0).etbBaseValue.Text = BaseValue.Amount
            CType(ReactantPages.WeightAmountLabel(BaseValue.Index), Label).Text = BaseValue.Amount
        End If

        ' convert weights that are already entered
        Dim intAmountCount As Integer = ProductPages.WeightAmount.Count
        ' Product weight boxes are numbered from 1; each text is read with Val, so blank or
        ' non-numeric text becomes 0 and stays 0 after scaling.
        For I As Integer = 1 To intAmountCount
            Dim textBox As TextBox = ProductPages.WeightAmount.Item(I)
            textBox.Text = CSng(Val(textBox.Text)) * WtFactor ' convert the textBox.Text to the current product display base value
        Next

        ' Products past the number of weight boxes are converted in their records instead; with 3
        ' products and 2 boxes only Products(2) is scaled here, and a zero or negative difference
        ' skips the loop.
        Dim year As Integer = Products.Count
        Dim intCountDiff As Integer = year - intAmountCount

        If intCountDiff > 0 Then
            For I As Integer = intAmountCount + 1 To year
                Products(I - 1).WeightAmount = Val(Products(I - 1).WeightAmount) * WtFactor
            Next
        End If

        ' Runs MainForm's OK click handler directly with the original sender and a Nothing
        ' EventArgs, after all labels and amounts are in the new unit.
        Dim EArgs As EventArgs = Nothing
        MainForm.cmdOK_Click(sender, EArgs)

        DataChanged = True
    End Sub

    ''' <summary>
    ''' Toggles between two mole units: a click adds one and wraps at 2, a menu call takes the
    ''' chosen value. Only the label text and the shared MolesFactor change; unlike the weight and
    ''' volume routines, no entered amounts are rescaled and MainForm's OK handler is not called.
    ''' </summary>
    Public Sub ChangeMolesLabels(ByVal IsLabelClicked As Boolean, Optional ByVal MenuItemSelected As MolesLabelTypes = MolesLabelTypes.millimoles)

        Dim NewMolesLabel As Integer
        If IsLabelClicked Then
            ' switch the labels
            NewMolesLabel = ReactionData.MolesLabel + 1
            ' if its 2 change back it to 0
            If NewMolesLabel = 2 Then NewMolesLabel = 0
            ReactionData.MolesLabel = NewMolesLabel
        Else   ' switch to the label chosen from the menu
            NewMolesLabel = MenuItemSelected
            ReactionData.MolesLabel = MenuItemSelected
        End If

        For I As Integer = 0 To ReactantPages.Count - 1
            ReactantPages(I).lblMmolesLabel.Text = MolesLabelText(NewMolesLabel)
        Next

        For I As Integer = 0 To ProductPages.Count - 1
            ProductPages(I).lblMmolesLabel.Text = MolesLabelText(NewMolesLabel)
        Next

        ' MolesFactor is 1000 for millimoles and 1 for any other choice.
        If ReactionData.MolesLabel = MolesLabelTypes.millimoles Then
            MolesFactor = 1000
        Else
            MolesFactor = 1
        End If

        DataChanged = True
    End Sub

    ''' <summary>
    ''' Switches the solvent amount label of the reactant on the current control's page between
    ''' volume and weight.
    ''' </summary>
    Public Sub ChangeSolventLabelVolToWtLabels(ByVal sender As Object, Optional ByVal MenuItemSelected As SolventVolWtLabelTypes = SolventVolWtLabelTypes.volume)
        Dim NewLabel As Integer

        Dim intSenderIndex As Integer = CurrentControl.ControlIndex
        Dim SolventReactantDataRec As ReactantClass.Reactant = Reactants(intSenderIndex - 1)
        ' BindToReactant is used unchanged as a 0-based Reactants index for the reactant this
        ' solvent is bound to.
        Dim BoundReactantDataRec As ReactantClass.Reactant = Reactants(SolventReactantDataRec.BindToReactant)

        ' The bound reactant's solvent volume/weight and factor are cleared before the switch so
        ' values worked out under the old label type are not carried over; SolventInput at the end
        ' is given the label again.
        If BoundReactantDataRec IsNot Nothing Then ' reset the current BindToReactant solution volume/weight & solvent reactant amount, if any
            BoundReactantDataRec.SolventVolWt = 0
            BoundReactantDataRec.SolventFactor = 0
        End If

        Dim SetToStruc As SolventVolWtOfLabelsClass = ReactantPages.SolventVolWtOfLabels.Item(intSenderIndex)

        ' The label text follows the current reaction-wide volume or weight unit; ReactionData
        ' itself is not changed here.
        If MenuItemSelected = SolventVolWtLabelTypes.volume Then
            NewLabel = ReactionData.VolumeLabel   ' switch to the volume label chosen from the menu
            SetToStruc.LabelObject.Text = SolventVolWtOfVolLabelText(NewLabel)
            SetToStruc.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume

            SolventReactantDataRec.SolventVolWtLabel = MenuItemSelected  ' store the menuitem data to the sender's datalist record

        Else
            NewLabel = ReactionData.WeightLabel   ' switch to the label chosen from the menu
            SetToStruc.LabelObject.Text = SolventVolWtOfWtLabelText(NewLabel)
            SetToStruc.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight

            SolventReactantDataRec.SolventVolWtLabel = MenuItemSelected  ' store the menuitem data to the sender's datalist record
        End If

        ' The OK handler runs before SolventInput, so the label type is already switched and
        ' DataChanged already set when the solvent input is processed.
        Dim EArgs As EventArgs = Nothing
        MainForm.cmdOK_Click(sender, EArgs)

        DataChanged = True

        Dim SolventAmtLbl As Object = New Object

        SolventAmtLbl = ReactantPages.SolventAmtLabel.Item(intSenderIndex)

        ' SolventInput receives this page's label from ReactantPages.SolventAmtLabel.
        SolventInput(SolventAmtLbl)
    End Sub

    ''' <summary>
    ''' Sets a reactant's density, concentration or weight-percent mode. A click finds the reactant
    ''' from the label's parent Tag and own Tag and advances the mode one step, wrapping at 3;
    ''' program calls take MenuItemSelected and pick the index from the flags: SenderIndex + 1 after
    ''' an insert, SenderIndex when clearing one page, otherwise the current control.
    ''' </summary>
    Public Sub ChangeDensConcWtPerLabels(ByVal IsLabelClicked As Boolean, _
                ByVal sender As Object, Optional ByVal MenuItemSelected As DensConcWtPerLabelTypes = DensConcWtPerLabelTypes.density, _
                Optional ByVal OnInsertReactant As Boolean = False, _
                Optional ByVal OnClearPage As Boolean = False, _
                Optional ByVal SenderIndex As Integer = constOne, _
                Optional ByVal OnClearPages As Boolean = False)
        Dim NewLabel As Integer
        Dim intSenderIndex As Integer
        Dim SetToStruc As DensConcWtLabelClass

        If IsLabelClicked Then ' clicked label
            ' Get the ResoProdNumber 
            Dim lblSender As Label = sender
            intSenderIndex = GetReaProNumber(lblSender.Parent.Tag, lblSender.Tag)
            SetToStruc = ReactantPages.DensConcWtLabel.Item(intSenderIndex)
            NewLabel = CInt(SetToStruc.SetTo) + 1 ' switch the labels
            If NewLabel = 3 Then NewLabel = 0  ' if its 3 change back it to 0
        Else  ' program call
            If OnInsertReactant Then
                intSenderIndex = SenderIndex + 1
            ElseIf OnClearPage Then
                intSenderIndex = SenderIndex
            Else
                intSenderIndex = CurrentControl.ControlIndex
            End If
            NewLabel = MenuItemSelected  '    switch to the label chosen from the menu

            ' Only the program-call path reaches this exit, and it returns before any label or
            ' record is touched.
            If intSenderIndex = ConstZero Then Exit Sub  ' deleted last reactant
            SetToStruc = ReactantPages.DensConcWtLabel.Item(intSenderIndex)
        End If

        ' The record must hold the new mode before AdjustSolventVolDensOfSolutionLabels runs,
        ' because that call reloads the label's mode from the record through
        ' ConvertDensConcWtPerStruc. It is skipped when no reactant exists for the page or all
        ' pages are being cleared.
        If intSenderIndex <= Reactants.Count And OnClearPages = False Then
            Reactants(intSenderIndex - 1).DensConcWtPerLabel = NewLabel ' store the menuitem data to the sender's datalist record
        End If

        SetToStruc.SetTo = NewLabel

        ' Adjust the End of Input Solvent Vol. Of Solution Labels: 'Density' solvent : ...'Density' solution : ... & 'g/mL' solvent : ...'g/mL', 'g/mL' solution ... prefixed labels only (for Print)
        AdjustSolventVolDensOfSolutionLabels(intSenderIndex, False)

        ' Runs last so the volume labels see the mode as finally reloaded.
        AdjustVolumeLabels(intSenderIndex)

        DataChanged = True
    End Sub

    ''' <summary>
    ''' Decides, for one reactant page, whether the solvent line shows the solvent-volume controls
    ''' or the density-of-solution controls, and records that choice in the reactant, or in
    ''' ClipboardReactantData when pasting. Both label structures are first reloaded from stored
    ''' data so the decision uses the saved modes.
    ''' </summary>
    Public Sub AdjustSolventVolDensOfSolutionLabels(ByVal intSenderIndex As Integer, ByVal IsPaste As Boolean)
        ' Make the SolutionDensity the same as either the respective Density or Concentration label
        ' converted to solvent volume (format the 'Density' +/or 'Concentration' solvent labels with the ClickableLabelColor): (for Print)

        Dim SetToStruc As DensConcWtLabelClass
        Dim ReactantDataRec As New ReactantClass.Reactant

        SetToStruc = ReactantPages.DensConcWtLabel.Item(intSenderIndex)

        ' convert the SetToStruc.SetTo string and set it to the ReactantData.DensConcWtPerLabel string
        ConvertDensConcWtPerStruc(intSenderIndex, SetToStruc, IsPaste)

        ' ConvertSolventDensOfSolutionStruc always reads Reactants, even when IsPaste is set.
        Dim SolSetToStruc As SolventDensOfSolutionLabelClass = ReactantPages.SolventDensOfSolutionLabel.Item(intSenderIndex)

        ' convert SolSetToStruc.SetTo string and set it to ReactantData.SolventDensOfSolutionLabel string
        ConvertSolventDensOfSolutionStruc(intSenderIndex, SolSetToStruc)

        ' A density row is always put into the solvent-volume form.
        If SetToStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Then _
            SolSetToStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol

        ' And binds tighter than Or in Visual Basic, so this reads: density, or (a mode whose
        ' value is not 0 and the solvent-volume form). Example: concentration with solvent_vol
        ' enters this branch; weight percent with solution_dens goes to the Else.
        If SetToStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Or _
            SetToStruc.SetTo <> 0 And _
            SolSetToStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
            ' reset the 'density/concentration of solvent added : ...' labels 
            ' the retrieved 'density of solution' is always the same as the SolventDensityOfSolutionLabel 
            If SetToStruc.SetTo <> 0 Then
                ' The label takes the clickable colour unless the mode's value is 0, when it is
                ' drawn black.
                SolSetToStruc.LabelObject.ForeColor = ClickableLabelColor
            Else
                SolSetToStruc.LabelObject.ForeColor = Color.Black
            End If
            ' Change the 'prefix or postfix solvent label to 'solvent volume' labels (solution density data is still available to the print preview
            ' when switching back to  the density label!
            If CType(ReactantPages.SolventAmtLabel.Item(intSenderIndex), Label).Visible = False Then
                CType(ReactantPages.SolventAmtLabel.Item(intSenderIndex), Label).Visible = True  ' reset the label to the prefixed label
                CType(ReactantPages.SolventNameEXPBox.Item(intSenderIndex), ExpandTextBox.ExpandTextBox).Visible = True ' reset the 'solvent name' exp. textbox to visible
                CType(ReactantPages.DensOfSolutionTXTBox.Item(intSenderIndex), TextBox).Visible = False ' hide the 'density of solution' textbox 
                CType(ReactantPages.WeightOfSolutionAmountLabel.Item(intSenderIndex), Label).Visible = False ' hide the 'g per ?' solvent symbol
            End If
            ' reset the 'g per ? mL solvent : ' prefixed labels with the ClickableLabelColor (for print)

            AdjustSolventVolWtOfSolutionLabels(intSenderIndex)

            ' In this branch any exception from writing the record is ignored, so the layout set
            ' above stays even when no record exists for the page.
            Try
                If IsPaste Then
                    ReactantDataRec = ClipboardReactantData
                    ReactantDataRec.SolventDensOfSolutionLabel = ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solvent_vol
                Else
                    Reactants(intSenderIndex - 1).SolventDensOfSolutionLabel = ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solvent_vol
                End If

            Catch ex As Exception
                '  they have not deleted the page yet or they have cancelled the delete page operation
            End Try

        Else
            ' Mirror of the branch above: hides the solvent amount label and solvent name box and
            ' shows the density-of-solution box and its amount label, only when the page is still
            ' in the solvent-volume layout.
            If CType(ReactantPages.SolventAmtLabel.Item(intSenderIndex), Label).Visible = True Then
                SolSetToStruc.LabelObject.ForeColor = ClickableLabelColor  ' reset the 'solvent' labels to the clickable color
                CType(ReactantPages.SolventAmtLabel.Item(intSenderIndex), Label).Visible = False  ' change the prefix solvent label to a 'g per ?' toolstrpmenuitem
                CType(ReactantPages.SolventNameEXPBox.Item(intSenderIndex), ExpandTextBox.ExpandTextBox).Visible = False ' hide the 'solvent name' exp. textbox 
                CType(ReactantPages.DensOfSolutionTXTBox.Item(intSenderIndex), TextBox).Visible = True ' show the 'density of solution' textbox 
                CType(ReactantPages.WeightOfSolutionAmountLabel.Item(intSenderIndex), Label).Visible = True ' show the 'g per ?' solvent symbol
            End If

            AdjustSolventVolWtOfSolutionLabels(intSenderIndex)

            ' Here a missing record (NullReferenceException) is ignored, while any other exception
            ' goes to GeneralErrorRoutine.
            Try
                If IsPaste Then
                    ReactantDataRec = ClipboardReactantData
                    ReactantDataRec.SolventDensOfSolutionLabel = ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solution_dens
                Else
                    Reactants(intSenderIndex - 1).SolventDensOfSolutionLabel = ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solution_dens
                End If

            Catch nullex As System.NullReferenceException
                ' the reactants have not been created yet

            Catch ex As Exception
                GeneralErrorRoutine(ex, "AdjustSolventVolDensOfSolutionLabels")

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies a reactant's stored density, concentration or weight-percent mode onto its page's
    ''' label structure, mapping the record's enum to the label class's enum by name. The caller's
    ''' ByRef variable is first set to the entry from ReactantPages.DensConcWtLabel, then its SetTo
    ''' is written.
    ''' </summary>
    Public Sub ConvertDensConcWtPerStruc(ByVal intIndex As Integer, ByRef DensConcWtPerStruc As DensConcWtLabelClass, ByVal IsPaste As Boolean)
        Dim ReactantDataRec As New ReactantClass.Reactant

        If IsPaste Then
            ReactantDataRec = ClipboardReactantData
        Else
            ' Pasting reads the clipboard record instead of the page's own reactant.
            ReactantDataRec = Reactants(intIndex - 1)
        End If

        Try
            DensConcWtPerStruc = ReactantPages.DensConcWtLabel.Item(intIndex)

            ' A stored value outside these three cases leaves SetTo unchanged.
            Select Case ReactantDataRec.DensConcWtPerLabel
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.density
                    DensConcWtPerStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration
                    DensConcWtPerStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent
                    DensConcWtPerStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
            End Select

        Catch nullex As System.NullReferenceException
            ' the reactants have not been created yet

        Catch ex As Exception
            ' Errors other than a missing reactant are shown in a dialog titled with this
            ' routine's name.
            Dim errormessage As New ErrorMessageClass
            With errormessage
                .ErrorMessage = ex.Message
                .FormText = "GALRIDEX: ConvertDensConcWtPerStruc Error"
                .ShowDialogForm()
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Same copying for the solvent-volume or solution-density choice, read from Reactants(intIndex
    ''' - 1); a missing reactant is ignored and other errors are shown in a dialog.
    ''' </summary>
    Public Sub ConvertSolventDensOfSolutionStruc(ByVal intIndex As Integer, ByRef SolventDensOfSolutionStruc As SolventDensOfSolutionLabelClass)

        Try
            SolventDensOfSolutionStruc = ReactantPages.SolventDensOfSolutionLabel.Item(intIndex)

            Select Case Reactants(intIndex - 1).SolventDensOfSolutionLabel
                Case ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solvent_vol
                    SolventDensOfSolutionStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
                Case ReactantClass.Reactant.SolventDensOfSolutionLabelTypes.solution_dens
                    SolventDensOfSolutionStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens
            End Select

        Catch nullex As System.NullReferenceException
            ' the reactants have not been created yet

        Catch ex As Exception
            Dim errormessage As New ErrorMessageClass
            With errormessage
                .ErrorMessage = ex.Message
                .FormText = "GALRIDEX: ConvertSolventDensOfSolutionStruc Error"
                .ShowDialogForm()
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Sets the text of one page's solvent volume/weight label from three settings: the density
    ''' mode, the solvent/solution choice and the label's own volume/weight setting. Its first test
    ''' matches the one in AdjustSolventVolDensOfSolutionLabels, so text and layout agree. Cases:
    ''' density gives the volume or weight unit text; concentration with solution_dens gives
    ''' VolumeWtLabelText for the weight unit; weight percent with solution_dens gives
    ''' VolumeConcLabelText for the volume unit.
    ''' </summary>
    Public Sub AdjustSolventVolWtOfSolutionLabels(ByVal intSenderIndex As Integer)
        Dim DensConcWtStruc As DensConcWtLabelClass = ReactantPages.DensConcWtLabel.Item(intSenderIndex)
        Dim SolVolWtOfLabelStruc As SolventVolWtOfLabelsClass = ReactantPages.SolventVolWtOfLabels.Item(intSenderIndex)
        Dim SolDensOfSolStruc As SolventDensOfSolutionLabelClass = ReactantPages.SolventDensOfSolutionLabel.Item(intSenderIndex)

        If DensConcWtStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Or _
            DensConcWtStruc.SetTo <> 0 And _
            SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
            If SolVolWtOfLabelStruc.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
                SolVolWtOfLabelStruc.LabelObject.Text = SolventVolWtOfVolLabelText(ReactionData.VolumeLabel)
            Else
                SolVolWtOfLabelStruc.LabelObject.Text = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
            End If
        Else
            ' Reached only when the mode is not density and either its value is 0 or the solution
            ' form is chosen; with solvent_vol the label still shows the plain volume or weight
            ' text.
            If SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
                If SolVolWtOfLabelStruc.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
                    SolVolWtOfLabelStruc.LabelObject.Text = SolventVolWtOfVolLabelText(ReactionData.VolumeLabel)
                Else
                    SolVolWtOfLabelStruc.LabelObject.Text = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
                End If
            Else
                If DensConcWtStruc.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                    SolVolWtOfLabelStruc.LabelObject.Text = VolumeWtLabelText(ReactionData.WeightLabel)
                Else
                    SolVolWtOfLabelStruc.LabelObject.Text = VolumeConcLabelText(ReactionData.VolumeLabel)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cycles or sets the reaction-wide volume unit, with the behaviour picked by the mode of the
    ''' reactant whose label or menu triggered it. The old unit is saved first for the conversion
    ''' below. If the row's mode matches no case, the unit is not changed and the rest runs with a
    ''' factor of 1.
    ''' </summary>
    Public Sub ChangeVolumeLabels(ByVal IsLabelClicked As Boolean, ByVal sender As Object, _
                Optional ByVal MenuItemSelected As VolumeLabelTypes = VolumeLabelTypes.milliliters, _
                Optional ByVal SoventVolWtOfLabrlClicked As Boolean = False)

        Dim NewVolumeLabel As Integer
        Dim intIndex As Integer
        Dim lblSender As Label

        Dim VolumeLabelType As VolumeLabelTypes = ReactionData.VolumeLabel

        ' This index is only used to look up the row's mode; each case below finds it again.
        If IsLabelClicked Then
            lblSender = sender
            ' Get the ResoProdNumber 
            intIndex = GetReaProNumber(lblSender.Parent.Tag, lblSender.Tag)

        Else
            NewVolumeLabel = MenuItemSelected
            intIndex = CurrentControl.ControlIndex
        End If

        Dim SetToStruc As DensConcWtLabelClass = ReactantPages.DensConcWtLabel.Item(intIndex)

        Select Case SetToStruc.SetTo
            Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density,
                 DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                If IsLabelClicked Then
                    lblSender = sender
                    ' Get the ResoProdNumber 
                    intIndex = GetReaProNumber(lblSender.Parent.Tag, lblSender.Tag)
                    ' A click advances the unit one step and wraps at 3, so the three units rotate
                    ' in enum order.
                    NewVolumeLabel = ReactionData.VolumeLabel + 1 ' switch the labels
                    If NewVolumeLabel = 3 Then NewVolumeLabel = 0  ' if its 3 change back it to 0
                    ReactionData.VolumeLabel = NewVolumeLabel
                Else  ' program call
                    NewVolumeLabel = MenuItemSelected  '    switch to the label chosen from the menu
                    intIndex = CurrentControl.ControlIndex
                    ReactionData.VolumeLabel = MenuItemSelected
                End If

                ' Both the density and concentration volume labels are refreshed whichever of the
                ' two modes the row has.
                AdjustVolumeLabelsForDensity()
                AdjustVolumeLabelsForConcentration()

            ' On a weight-percent row, a menu pick sets the chosen volume unit. Any other label
            ' click is passed to ChangeWeightLabels as a click and returns. That cycles the weight
            ' unit and skips everything below.
            Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                ' Checked first, so a click on the solvent volume/weight label cycles the volume
                ' unit even on a weight-percent row.
                If SoventVolWtOfLabrlClicked Then
                    lblSender = sender
                    ' Get the ResoProdNumber 
                    intIndex = GetReaProNumber(lblSender.Parent.Tag, lblSender.Tag)
                    NewVolumeLabel = ReactionData.VolumeLabel + 1 ' switch the labels
                    If NewVolumeLabel = 3 Then NewVolumeLabel = 0  ' if its 3 change back it to 0
                    ReactionData.VolumeLabel = NewVolumeLabel

                    AdjustVolumeLabelsForDensity()
                    AdjustVolumeLabelsForConcentration()
                ElseIf Not IsLabelClicked Then
                    NewVolumeLabel = MenuItemSelected  '    switch to the label chosen from the menu
                    ReactionData.VolumeLabel = MenuItemSelected

                    AdjustVolumeLabelsForDensity()
                    AdjustVolumeLabelsForConcentration()
                Else
                    ' Passing True makes ChangeWeightLabels treat this as a click and cycle the
                    ' weight unit, so grams is not used; that routine runs the OK handler and sets
                    ' DataChanged itself.
                    ChangeWeightLabels(True, sender, WeightLabelTypes.grams)
                    Exit Sub
                End If

        End Select

        Dim SolVolWtOfLbls As SolventVolWtOfLabelsClass
        Dim SolDensOfSolStruc As SolventDensOfSolutionLabelClass

        ' Every page's solvent label is refreshed, not only the sender's, because the volume unit
        ' is shared by all reactants. In the solvent-volume form the text follows the label's
        ' volume/weight setting; in the solution-density form it follows the row's mode.
        For I As Integer = 1 To ReactantPages.SolventVolWtOfLabels.Count
            SolVolWtOfLbls = ReactantPages.SolventVolWtOfLabels.Item(I)
            SolDensOfSolStruc = ReactantPages.SolventDensOfSolutionLabel.Item(I)

            If SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
                If SolVolWtOfLbls.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
                    SolVolWtOfLbls.LabelObject.Text = SolventVolWtOfVolLabelText(ReactionData.VolumeLabel)

                Else ' SolVolWtOfLbls.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight 
                    SolVolWtOfLbls.LabelObject.Text = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
                End If

            Else  ' SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens 
                If DensConcWtPerSetTo(I) = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                    If SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
                        SolVolWtOfLbls.LabelObject.Text = VolumeConcLabelText(ReactionData.WeightLabel)
                    End If

                ElseIf DensConcWtPerSetTo(I) = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                    If SolDensOfSolStruc.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens Then
                        SolVolWtOfLbls.LabelObject.Text = VolumeConcLabelText(ReactionData.VolumeLabel)
                    End If
                End If
            End If

        Next

        ' Same scheme as the weight factors: VolFactor rescales the base value and VolumeFactor is
        ' the shared value for the new unit (1000 for liters, 3785 for gallons, 1 for
        ' milliliters). Example: 250 mL to liters gives 250 × 0.001 = 0.25; 2 gallons to
        ' milliliters gives 2 × 3785 = 7570; 0.0002642008 is about 1/3785.
        Dim VolFactor As Single

        If VolumeLabelType = VolumeLabelTypes.milliliters And ReactionData.VolumeLabel = VolumeLabelTypes.liters Then
            VolFactor = 0.001
            VolumeFactor = 1000
        ElseIf VolumeLabelType = VolumeLabelTypes.milliliters And ReactionData.VolumeLabel = VolumeLabelTypes.gallons Then
            VolFactor = 0.0002642008
            VolumeFactor = 3785
        ElseIf VolumeLabelType = VolumeLabelTypes.liters And ReactionData.VolumeLabel = VolumeLabelTypes.gallons Then
            VolFactor = 0.2642008
            VolumeFactor = 3785
        ElseIf VolumeLabelType = VolumeLabelTypes.liters And ReactionData.VolumeLabel = VolumeLabelTypes.milliliters Then
            VolFactor = 1000
            VolumeFactor = 1
        ElseIf VolumeLabelType = VolumeLabelTypes.gallons And ReactionData.VolumeLabel = VolumeLabelTypes.milliliters Then
            VolFactor = 3785
            VolumeFactor = 1
        ElseIf VolumeLabelType = VolumeLabelTypes.gallons And ReactionData.VolumeLabel = VolumeLabelTypes.liters Then
            VolFactor = 3.785
            VolumeFactor = 1000
        Else
            ' Old and new unit are equal, including when no case above changed the unit: the
            ' factor is 1 and VolumeFactor keeps its value.
            VolFactor = 1
        End If

        ' Only a volume base value on a density or concentration row is converted; weight base
        ' values and weight-percent rows are left as they are, and unlike ChangeWeightLabels no
        ' product amounts are rescaled.
        If BaseValue.BaseValueVolNotWeight Then
            If DensConcWtPerSetTo(BaseValue.Index) = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Or _
               DensConcWtPerSetTo(BaseValue.Index) = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                BaseValue.Amount = RoundToSigFig(CSng(Val(BaseValue.Amount) * VolFactor), 6)
                ReactantPages(0).etbBaseValue.Text = BaseValue.Amount
                CType(ReactantPages.VolumeWtAmountLabel(BaseValue.Index), Label).Text = BaseValue.Amount
            End If

        End If

        ' The OK handler runs only after the base value has been converted and shown.
        Dim EArgs As EventArgs = Nothing
        MainForm.cmdOK_Click(sender, EArgs)

        DataChanged = True

    End Sub

End Module
