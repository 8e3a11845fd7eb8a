Imports System
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data.SqlClient.SqlException
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Data.DataTableExtensions
Imports System.Object

Partial Module PublicRoutinesModule

#Region "InputFormClickedSubs"

    Public Sub ChangeSolventDensOfSolutionLabels(ByVal IsLabelClicked As Boolean, ByVal sender As Object, Optional ByVal MenuItemSelected As SolventDensOfSolutionLabelTypes = SolventDensOfSolutionLabelTypes.solvent_vol, Optional ByVal IsPaste As Boolean = False)

        Dim intMenuItemSelected As Integer

        Dim intReactantNumber As Integer

        If IsLabelClicked Then
            Dim lblTemp As Label
            lblTemp = sender
            intReactantNumber = GetReaProNumber(lblTemp.Parent.Tag, lblTemp.Tag)
        Else
            intMenuItemSelected = MenuItemSelected
            intReactantNumber = CurrentControl.ControlIndex
        End If

        Dim ReaPro = CType(ReactantPages.SolventDensOfSolutionLabel(intReactantNumber), SolventDensOfSolutionLabelClass)
        Dim DenConWt = CType(ReactantPages.DensConcWtLabel(intReactantNumber), DensConcWtLabelClass)

        '##################################################################################################

        If IsLabelClicked Then
            ' A label click cycles the selection. SetTo 0 gives item 1, SetTo 1 gives item 2, and
            ' SetTo 2 wraps back to item 1. So only items 1 and 2 are ever produced.
            intMenuItemSelected = CInt(ReaPro.SetTo) + 1
            If intMenuItemSelected = 3 Then intMenuItemSelected = 1
        End If

        'Capture the label clicked
        If DenConWt.SetTo <> 0 Then
            ReaPro.SetTo = intMenuItemSelected
            ' The page holds the 1-based menu item, while the reactant record stores it 0-based.
            ' The Count guard skips page rows that have no reactant record.
            If intReactantNumber <= Reactants.Count Then Reactants(intReactantNumber - 1).SolventDensOfSolutionLabel = (intMenuItemSelected - 1)
            AdjustSolventVolDensOfSolutionLabels(intReactantNumber, IsPaste)
        Else
            ' With no density, concentration or weight percent chosen, nothing changes and
            ' DataChanged is left alone.
            Exit Sub
        End If

        'Data has changed. 
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Only rows in density mode are relabelled. Unit index 0, 1 and 2 map to milliliters, liters
    ''' and gallons. An unlisted unit leaves every label as it is.
    ''' </summary>
    Public Sub AdjustVolumeLabelsForDensity()

        Dim density As DensConcWtLabelClass
        Dim i As Integer

        Select Case ReactionData.VolumeLabel
            Case VolumeLabelTypes.milliliters
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    density = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If density.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeDensLabelText(0)
                    End If
                Next i
            Case VolumeLabelTypes.liters
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    density = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If density.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeDensLabelText(1)
                    End If
                Next i
            Case VolumeLabelTypes.gallons
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    density = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If density.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeDensLabelText(2)
                    End If
                Next i
        End Select

    End Sub

    Public Sub AdjustVolumeLabelsForConcentration()

        Dim concentration As DensConcWtLabelClass
        Dim i As Integer

        Select Case ReactionData.VolumeLabel
            Case VolumeLabelTypes.milliliters
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    concentration = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If concentration.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeConcLabelText(0)
                    End If
                Next i
            Case VolumeLabelTypes.liters
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    concentration = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If concentration.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeConcLabelText(1)
                    End If
                Next i
            Case VolumeLabelTypes.gallons
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    concentration = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If concentration.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeConcLabelText(2)
                    End If
                Next i
        End Select

    End Sub

    Public Sub AdjustVolumeLabelsForWtPer()

        Dim wt_per As DensConcWtLabelClass
        Dim i As Integer

        ' Weight percent titles follow the weight unit, not the volume unit.
        Select Case ReactionData.WeightLabel
            Case WeightLabelTypes.grams
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    wt_per = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If wt_per.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeWtLabelText(0)
                    End If
                Next i
            Case WeightLabelTypes.kilograms
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    wt_per = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If wt_per.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeWtLabelText(1)
                    End If
                Next i
            Case WeightLabelTypes.pounds
                For i = 1 To ReactantPages.DensConcWtLabel.Count Step 1
                    wt_per = CType(ReactantPages.DensConcWtLabel(i), DensConcWtLabelClass)
                    If wt_per.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                        CType(ReactantPages.VolumeTitleLabel(i), Label).Text = VolumeWtLabelText(2)
                    End If
                Next i
        End Select

    End Sub

    ''' <summary>
    ''' This relabels a single reactant row. The density and concentration titles follow the volume
    ''' unit, and the weight percent title follows the weight unit.
    ''' </summary>
    Public Sub AdjustVolumeLabels(ByVal intSenderIndex As Integer)

        '##################################################################################################
        'Change the Volume Labels
        Dim DenConWt = CType(ReactantPages.DensConcWtLabel(intSenderIndex), DensConcWtLabelClass)

        Select Case DenConWt.SetTo
            Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                Select Case ReactionData.VolumeLabel
                    Case VolumeLabelTypes.milliliters
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeDensLabelText(0)
                    Case VolumeLabelTypes.liters
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeDensLabelText(1)
                    Case VolumeLabelTypes.gallons
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeDensLabelText(2)
                End Select
            Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                Select Case ReactionData.VolumeLabel
                    Case VolumeLabelTypes.milliliters
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeConcLabelText(0)
                    Case VolumeLabelTypes.liters
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeConcLabelText(1)
                    Case VolumeLabelTypes.gallons
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeConcLabelText(2)
                End Select
            Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                Select Case ReactionData.WeightLabel
                    Case WeightLabelTypes.grams
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeWtLabelText(0)
                    Case WeightLabelTypes.kilograms
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeWtLabelText(1)
                    Case WeightLabelTypes.pounds
                        CType(ReactantPages.VolumeTitleLabel(intSenderIndex), Label).Text = VolumeWtLabelText(2)
                End Select
        End Select

    End Sub

#End Region

#Region "Input Base Value"

    '09/3/09 no change
    '11/17/09 change the setto variable
    '11/18/13 added code to set controlsubtype for base value to vol_wt of sol or weight only.
    '02/02/16 fixed control index for existing data
    Public Sub RepositionBaseValueBox_Solver(ByVal sender As Object, Optional ByVal FromPopulateForm As Boolean = False, Optional ByVal FromResetLabels As Boolean = False)

        If mdiOpeningFormLoading Then Exit Sub

        Dim lblTemp As Label = Nothing

        '10/20/09 added check by clicking OK
        MainForm.cmdOK.Focus()
        ' The OK button's click handler runs before any base value state is read.
        MainForm.cmdOK_Click(Nothing, Nothing)

        Dim pgTemp As frOpeningformBase

        Dim intReactantNumber As Integer

        '###################################################################################
        If FromPopulateForm = False And FromResetLabels = False Then

            lblTemp = CType(sender, Label)

            pgTemp = CType(lblTemp.Parent, frOpeningformBase)

            intReactantNumber = GetReaProNumber(pgTemp.Tag, lblTemp.Tag)

            If Not IsNothing(lblTemp.Tag) Then
                ' Moving the base value from a weight box to a volume/weight of solution box needs
                ' a nonzero value in that row's density box. A non-numeric entry counts as zero
                ' under Val.
                If BaseValue.BaseValueVolNotWeight = False And ClickedControl.ControlSubType = GalridexControlSubTypes.Volume_WtOfSolBox Then
                    Dim densitybox = CType(ReactantPages.DensityEXPBox(ClickedControl.ControlIndex), ExpandTextBox.ExpandTextBox)

                    If Val(densitybox.Text) = 0 Then
                        Dim smessage = "A Density, Molar Concentration, or Weight Percent is required before a value can be set in this box."

                        MessageBox.Show(smessage, "Volume/Weight of Solution Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If
        Else
            ' On the populate and reset paths, the block below does nothing, because it requires
            ' both flags to be False. Only the OK click above takes effect.
            pgTemp = CType(ReactantPages.Item(0), frOpeningformBase)
        End If

        '###################################################################################

        If CInt(pgTemp.Tag) = 1 Then

            'This portion is not accessed when coming thru populate or reset labels
            If FromPopulateForm = False And FromResetLabels = False Then

                ' Index 0 means unset and is treated as reactant 1.
                If BaseValue.Index = 0 Then BaseValue.Index = 1

                ' Clicking the row that already holds the base value asks for confirmation.
                ' Clicking any other row offers the solver instead.
                If BaseValue.Index = CInt(lblTemp.Tag) Then
                    Dim dlgAnswer As DialogResult = Nothing
                    'Check to see if the Warning Box has been turned off b/c the user said so
                    If ConfigurationValuesToSave.MessageBaseValue = False Then
                        Dim frmSolve = New OptionalMessages
                        With frmSolve
                            .lblMessage.Text = "Change Base Value?"
                            .Text = "GALRIDEX Base Value"
                            .chbDontShow.Checked = False
                            .Width = 275
                            .Height = 175
                            .lblMessage.Height = 50
                            .ShowDialog()
                            dlgAnswer = .DialogResult
                            ' The prompt is suppressed later only when the user answers OK with
                            ' the box ticked. Any other answer switches it back on.
                            If .DialogResult = DialogResult.OK And .chbDontShow.Checked = True Then
                                ConfigurationValuesToSave.MessageBaseValue = True
                            Else
                                ConfigurationValuesToSave.MessageBaseValue = False
                            End If
                        End With
                    Else
                        ' With the prompt suppressed, the change proceeds as if OK had been
                        ' chosen.
                        dlgAnswer = Windows.Forms.DialogResult.OK
                    End If

                    If dlgAnswer = Windows.Forms.DialogResult.OK Then
                        'Good-exit the if statement
                        BaseValue.Index = lblTemp.Tag
                        If ClickedControl.ControlSubType = GalridexControlSubTypes.Volume_WtOfSolBox Then
                            BaseValue.BaseValueVolNotWeight = True
                        ElseIf ClickedControl.ControlSubType = GalridexControlSubTypes.WeightBox Then
                            BaseValue.BaseValueVolNotWeight = False
                        End If
                        DataChanged = True
                    Else
                        'Bad
                        Exit Sub
                    End If
                Else
                    'Another warning message box to see if they want to run the solver or not
                    Dim frmBaseValueSolverInput As BaseValueSolverInput
                    frmBaseValueSolverInput = New BaseValueSolverInput
                    ' If the solver prompt is suppressed, the base value moves straight to the
                    ' clicked row.
                    If ConfigurationValuesToSave.MessageSolverInput = False Then
                        '#################################################################################
                        frmBaseValueSolverInput.ShowDialog()
                        Dim sRADARrslt As DialogResult = frmBaseValueSolverInput.DialogResult
                        '#################################################################################

                        Select Case sRADARrslt
                            'Show solver dialog
                            Case Windows.Forms.DialogResult.Yes
                                'Show Solver
                                Dim SolverFm As Solver
                                SolverFm = New Solver
                                SolverFm.ShowDialog()
                                Exit Sub

                            ' Yes opens the solver and Cancel aborts. In both cases the base value
                            ' does not move. Any other result, such as No, falls through and moves
                            ' it.
                            Case Windows.Forms.DialogResult.Cancel
                                'Do nothing
                                Exit Sub
                        End Select
                    End If
                End If

                'data has changed. 
                BaseValue.Index = CInt(lblTemp.Tag)
                ' Subtypes other than these two boxes leave the volume/weight flag as it was.
                If ClickedControl.ControlSubType = GalridexControlSubTypes.Volume_WtOfSolBox Then
                    BaseValue.BaseValueVolNotWeight = True
                ElseIf ClickedControl.ControlSubType = GalridexControlSubTypes.WeightBox Then
                    BaseValue.BaseValueVolNotWeight = False
                End If

                '02/02/16 moved so existingdata can fix the index
                RepositionBaseValue(FromPopulateForm)
            End If
        End If

    End Sub

    '09/3/09 Changed to add check for weight box
    '09/8/09 changed to get french language
    '03/20/11 check for blnChangingposition
    '12/18/12 Changed error trap to just catch nullreference exception
    '11/18/13 added errortrap to catch all errors
    Public Sub RepositionBaseValue(ByVal FromPopulateForm As Boolean)

        ' A NullReferenceException is ignored. Any other exception is shown in an error dialog.
        Try

            Dim strBaseValue As String
            If BaseValue.BaseValueVolNotWeight = True Then
                'vol/wt  Total Height 64, Starting Top is 24, Left is 544.
                CType(ReactantPages.Item(0).etbBaseValue, Control).Top = 24 + ((BaseValue.Index - 1) * 64)
                ' The box is stacked one row per reactant. For example, index 3 gives a Top of 24
                ' + 2 × 64 = 152. Left 544 is the volume column and 256 is the weight column.
                CType(ReactantPages.Item(0).etbBaseValue, Control).Left = 544

                'get the volume amount
                If ChangingPosition Then
                    ' While the position is changing, the stored amount is used, because the label
                    ' may not hold it yet.
                    strBaseValue = BaseValue.Amount
                Else
                    strBaseValue = CType(ReactantPages.VolumeWtAmountLabel(BaseValue.Index), Label).Text
                End If

            Else
                'weight  Total Height 64, Starting Top is 24, Left is 256.
                CType(ReactantPages.Item(0).etbBaseValue, Control).Top = 24 + ((BaseValue.Index - 1) * 64)
                CType(ReactantPages.Item(0).etbBaseValue, Control).Left = 256

                'get the weight amount
                If ChangingPosition Then
                    strBaseValue = BaseValue.Amount
                Else
                    strBaseValue = CType(ReactantPages.WeightAmountLabel(BaseValue.Index), Label).Text
                End If
            End If

            ' Coming from populate form, the box is only moved. Its text, the moles amount and the
            ' equivalence are left untouched.
            If FromPopulateForm Then
                'It came from populate form or Resetlabels => Pass thru
            Else
                ' A zero or non-numeric amount shows as an empty box, not as 0.
                If Val(strBaseValue) = 0 Then
                    ReactantPages.Item(0).etbBaseValue.Text = ""
                Else
                    ReactantPages.Item(0).etbBaseValue.Text = strBaseValue
                End If

                SetBaseValueMolesAmount()
                ' The moles are recalculated before the equivalence is read, both for the new base
                ' row.
                BaseValue.Equiv = Val(CType(ReactantPages.EquivalenceEXPBox(BaseValue.Index), ExpandTextBox.ExpandTextBox).Text)
            End If

        Catch ex As System.NullReferenceException
            'do nothing

        Catch ex As Exception
            Dim rd As ErrorMessageClass
            rd = New ErrorMessageClass
            rd.ErrorMessage = ex.Message
            rd.FormText = "GALRIDEX: RepositionBaseValue Error"
            rd.ShowDialogForm()
        End Try

    End Sub

    'eventually will remove this function 9/15/2009
    '5/15/12 added code to use the array.  Created to eliminate the code
    '9/18/13 limited the Base value index to 6.  If there is an existing data dile with more 
    '           than 6, this function will error out.
    Public Sub SetBaseValueMolesAmount()

        ' Index 0 means no base value has been set yet. Any index above 6 is also forced back to
        ' reactant 1.
        If BaseValue.Index = 0 Then BaseValue.Index = 1
        If BaseValue.Index > 6 Then BaseValue.Index = 1

        'Declair variables
        Dim VolumeWtAmount As Single

        Dim lblTemp As Label
        Dim DensityEXPBox As ExpandTextBox.ExpandTextBox
        Dim fltDensity As Single
        Dim MWtLabel As ExpandLabel.ExpandLabel
        Dim fltMWt As Single

        Dim fltWeightAmount As Single
        Dim lblMolesAmount As Label
        Dim lblWeightAmount As Label

        Try
            ' Once the pages exist, the amount is read from the 1-based page labels. Before that,
            ' it comes from the 0-based Reactants list at Index - 1.
            If ReactantPages.Count Then
                'The Form has been loaded and the population of data is complete.

                lblTemp = CType(ReactantPages.VolumeWtAmountLabel(BaseValue.Index), Label)
                DensityEXPBox = CType(ReactantPages.DensityEXPbox(BaseValue.Index), ExpandTextBox.ExpandTextBox)
                MWtLabel = CType(ReactantPages.MWtLabels(BaseValue.Index), ExpandLabel.ExpandLabel)
                lblMolesAmount = CType(ReactantPages.MolesAmountLabel(BaseValue.Index), Label)

                VolumeWtAmount = Val(lblTemp.Text)

                lblWeightAmount = CType(ReactantPages.WeightAmountLabel(BaseValue.Index), Label)

            Else
                Dim ReactNum As Integer
                ReactNum = BaseValue.Index - 1
                VolumeWtAmount = (Reactants(ReactNum)).VolumeWtAmount

            End If

            ' Density and MW are always read from the Reactants list, never from the page
            ' controls.
            fltDensity = Val(Reactants.Item(BaseValue.Index - 1).Density)
            fltMWt = Reactants.Item(BaseValue.Index - 1).MolWeight

            If BaseValue.BaseValueVolNotWeight = True Then

                Select Case DensConcWtPerSetTo(BaseValue.Index)
                    ' Density mode gives moles as volume × density / MW × VolumeFactor. For
                    ' example, 10 × 0.8 / 40 = 0.2 before VolumeFactor. If DensConcWtPerSetTo
                    ' matches none of the three cases, MolesAmount keeps its previous value.
                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                        'Defaulted to density
                        BaseValue.MolesAmount = ((VolumeWtAmount * (fltDensity) / fltMWt) * VolumeFactor)
                    ' In concentration mode the density field holds the molar concentration, so MW
                    ' is not used. For example, 250 × 2 / 1000 = 0.5 before VolumeFactor.
                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                        ' concentration
                        BaseValue.MolesAmount = (VolumeWtAmount * fltDensity * VolumeFactor) / 1000
                    ' In weight percent mode, moles = volume × percent / MW × WeightFactor / 100.
                    ' For example, 50 × 20 / 100 = 10, and / 100 gives 0.1 before WeightFactor.
                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                        ' weight percent
                        BaseValue.MolesAmount = (VolumeWtAmount * fltDensity / fltMWt) * WeightFactor / 100

                End Select

                '09/02/15 calculate weight
                fltWeightAmount = (BaseValue.MolesAmount * fltMWt) / WeightFactor

                'put the weight amount back into the Weight Amount Label
                'TFS 5623 06/20/2012
                'moved the setting of the text to first and out of the IF
                'Else statement seems more correct
                If ReactantPages.Count Then
                    ' The weight was computed just above as moles × MW / WeightFactor. The moles
                    ' label shows MolesAmount scaled by MolesFactor, while BaseValue.MolesAmount
                    ' itself stays unscaled.
                    lblMolesAmount.Text = RoundToSigFig((BaseValue.MolesAmount * MolesFactor), ReactionData.ReactantSigFig)
                    lblWeightAmount.Text = RoundToSigFig(fltWeightAmount, ReactionData.ReactantSigFig)
                    ' The volume label is rewritten from BaseValue.Amount, not from the
                    ' VolumeWtAmount that was read in above.
                    lblTemp.Text = RoundToSigFig(CSng(Val(BaseValue.Amount)), ReactionData.ReactantSigFig)
                End If

                ' The computed weight and volume are written back to the reactant record, so the
                ' values survive without the page labels.
                Reactants.Item(BaseValue.Index - 1).WeightAmount = fltWeightAmount
                Reactants.Item(BaseValue.Index - 1).VolumeWtAmount = VolumeWtAmount

            Else
                ' In weight mode, moles = typed amount × WeightFactor / MW. For example, 12 × 1 /
                ' 60 = 0.2 when WeightFactor is 1.
                BaseValue.MolesAmount = (CSng(Val(BaseValue.Amount) * WeightFactor) / fltMWt)

                If ReactantPages.Count Then
                    lblMolesAmount.Text = RoundToSigFig((BaseValue.MolesAmount * MolesFactor), ReactionData.ReactantSigFig)
                End If

            End If


            'change 10 8/28/06  solvents don't have moles
            If fltMWt = 0 Then
                ' A zero MW is how solvents are recognised. Single division by zero gives Infinity
                ' or NaN rather than an exception, so the moles amount is cleared here instead.
                BaseValue.MolesAmount = 0
                If ReactantPages.Count Then
                    lblMolesAmount.Text = ""
                End If
            End If

            '11/15/2013 added errortrap to catch all errors
        Catch ex As System.NullReferenceException
            'just let all other functions go on

        Catch ex As Exception
            GeneralErrorRoutine(ex, "SetBaseValueMolesAmount")
        End Try


    End Sub

#End Region

#Region "Input Solvent Amount"

    '7/27/06  Changed label from Solvent Volume to SolventAmount
    '02/01/10 change vtdiff to reactant
    '08/15/11 If they solvent volume has been set to zero, then set the bind to reactant to itself.
    '01/21/12 Make sure the bind to Reactant setting in the reacproPrefVB.SolventBinding is correct.
    '09/03/13 Change the SolventBindingFormatting Routine to use reacproprefVB.SolventBinding instead of Reactants.Item.  
    'example: Solvent bound to reactant 1 and reactant 2 is used.  Reactant 1 has density, MW, and Molar Concentration.  Reactant 2 has only molar concentration.  
    'Solvent 1 (Density on Page 1, Molar Concentration on page 2 set equal to Reactant 1.  Solvent 2 (molar conc is set to reactant 2)
    'Earlier, the addition of strFocus & Strfocus Day was made to pass the actual text.  Unfortunately, if the Molar amount & solvent were both ML/10 ML & the 10 ML got 
    'changed, then the solvent displayed would have been changed too.
    Public Sub SolventInput(ByVal sender As Object)

        Dim solvent As DialogResult
        Dim ReacPro As Integer

        Dim aLabel As Label = CType(sender, Label)
        Dim aPage As frOpeningformBase
        aPage = CType(aLabel.Parent, frOpeningformBase)

        ' Get the Reactant Key Number and the Property
        ReacPro = GetReaProNumber(aPage.Tag, aLabel.Tag)

        ' Reactant numbers are 1-based, and the Reactants list is 0-based.
        Dim reactant = Reactants(ReacPro - 1)

        Dim ISV As New InputSolventVolume
        With ISV
            'See if the Labels are using volume or weight
            'Change the Volume Labels
            Dim wt_vol As String = Nothing

            ' The dialog title and unit word follow the solvent's volume or weight mode, using the
            ' reaction-wide unit. An unlisted unit leaves the word empty.
            Select Case SolventVolWtSetTo(ReacPro)

                Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
                    ISV.Text = "Input Solvent Volume"

                    Select Case ReactionData.VolumeLabel
                        Case VolumeLabelTypes.milliliters
                            wt_vol = "milliliters"
                        Case VolumeLabelTypes.liters
                            wt_vol = "liters"
                        Case VolumeLabelTypes.gallons
                            wt_vol = "gallons"
                    End Select

                Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight
                    ISV.Text = "Input Solvent Weight"

                    Select Case ReactionData.WeightLabel
                        Case WeightLabelTypes.grams
                            wt_vol = "grams"
                        Case WeightLabelTypes.kilograms
                            wt_vol = "kilograms"
                        Case WeightLabelTypes.pounds
                            wt_vol = "pounds"
                    End Select
            End Select
            'get the reactant number the solvent is currently bound to
            Dim bindToReactant = If(ReacPro <= Reactants.Count, reactant.BindToReactant + 1, ReacPro)
            ' BindToReactant is stored 0-based, so one is added to get the page number shown in
            ' the dialog. A row with no reactant record yet starts from its own reactant.
            Dim solventVolume As Single = Val(CType(ReactantPages.SolventAmtLabel(ReacPro), Label).Text)
            ' The dialog opens on Yes when the solvent is bound or its amount is zero. Otherwise
            ' it opens on No, bound to itself.
            If CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).BindSolvent _
            Or solventVolume = 0 Then
                ISV.opYes.Checked = True
                'If the solvent volume has been set to zero, then set BindToReactant equal to itself.
                'This will set starting bind
                If solventVolume = 0 Then
                    ' A zero amount restarts the binding from the solvent's own reactant.
                    bindToReactant = ReacPro
                End If
                ISV.BindToReactantText(bindToReactant)
                ISV.BindToReactantNumber = bindToReactant
            Else
                ISV.opNo.Checked = True
                ISV.BindToReactantText(ReacPro)
                ISV.BindToReactantNumber = ReacPro
            End If
            ISV.lblReactantNo.Text = "Input " & wt_vol & " of solvent for Reactant " & ReacPro
            ISV.txtInputSolvent.Text = CType(ReactantPages.SolventAmtLabel(ReacPro), Label).Text


            'Calculate postion of the form
            ISV.Location = New System.Drawing.Point(MainForm.Location.X + 50, MainForm.Location.Y + 50)
            ' The dialog has a fixed size and is placed 50 pixels right of and below the main
            ' form's corner.
            ISV.Size = New Size(216, 296)
            solvent = ISV.ShowDialog()

            ' On Cancel, nothing changes and DataChanged stays as it was.
            If solvent = Windows.Forms.DialogResult.OK Then
                'Set the Solvent Label to be what was returned
                If Val(ISV.txtInputSolvent.Text) = 0 Then

                    ' A zero or non-numeric entry clears the label and stores 0 in the reactant
                    ' record.
                    CType(ReactantPages.SolventAmtLabel(ReacPro), Label).Text = ""
                    If ReacPro <= Reactants.Count Then reactant.SolventVolWt = 0
                Else
                    CType(ReactantPages.SolventAmtLabel(ReacPro), Label).Text = ISV.txtInputSolvent.Text
                    If ReacPro <= Reactants.Count Then reactant.SolventVolWt = Val(ISV.txtInputSolvent.Text)

                End If

                'Populate the bind to reactant properties
                If ISV.opYes.Checked Then
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).BindSolvent = True
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).BindToReactant = ISV.BindToReactantNumber
                    'Determine the Solvent Factor
                    Dim SF As Single = CSng(Val(ISV.txtInputSolvent.Text)) / _
                            CSng(Val(CType(ReactantPages.WeightAmountLabel(ISV.BindToReactantNumber), Label).Text))
                    ' SF is the solvent amount divided by the bound reactant's weight label. For
                    ' example, 20 / 5 = 4 before the unit factors. A zero or blank weight gives
                    ' Infinity or NaN as a Single. Volume mode then multiplies by VolumeFactor,
                    ' and both modes divide by WeightFactor.
                    If SolventVolWtSetTo(ReacPro) = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
                        SF = (SF * VolumeFactor) / WeightFactor
                    Else
                        ' use weight
                        SF = SF / WeightFactor
                    End If

                    'Store the solvent variables
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).SolventFactor = SF


                    'fix 24 7/25/06 original code didn't allow solvents to bind to one another
                    If ReacPro <= Reactants.Count Then
                        reactant.BindSolvent = True
                        ' The dialog number is 1-based, and the reactant record stores the binding
                        ' 0-based.
                        reactant.BindToReactant = ISV.BindToReactantNumber - 1

                        '2/1/10 use the reactant same index as reacpro
                        If Reactants(reactant.BindToReactant) Is Nothing Then
                            ' The binding falls back to the solvent's own reactant.
                            reactant.BindToReactant = ReacPro - 1
                        End If

                        'Save the SF into the reactant table if the data has previously been entered.
                        If Reactants(reactant.BindToReactant).WeightAmount <> 0 Then
                            ' The factor reaches the reactant record only once the bound reactant
                            ' has a weight. The page binding above always receives it.
                            reactant.SolventFactor = SF
                        End If
                    End If
                Else
                    'make equal to itself (but show form should be 0)
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).BindSolvent = False
                    ' fix.  this could change
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).BindToReactant = -100
                    ' When unbound, the page binding gets -100 with factor 1, while the reactant
                    ' record below points to itself.
                    CType(ReactantPages.SolventBinding(ReacPro), SolventBindingClass).SolventFactor = 1

                    If ReacPro <= Reactants.Count Then
                        reactant.BindSolvent = False
                        ' The 0-based index of the solvent's own reactant.
                        reactant.BindToReactant = ReacPro - 1
                        '2/1/10  Let the solvent factor equal one.
                        reactant.SolventFactor = 1
                    End If
                End If

                ' fix 15 6/27/06
                CType(CType(ReactantPages.SolventNameEXPBox(ReacPro), ExpandTextBox.ExpandTextBox), Control).Focus()

                'data has changed. 
                DataChanged = True
            End If
        End With
    End Sub


#End Region

#Region "Setting Layout Properties"

#End Region

#Region "Next Button"
#End Region

End Module
