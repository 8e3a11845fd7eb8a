''' <summary>For showing the current totals for volume or weight for a Custom or Analog Reaction.</summary>
Public Class ShowTotalVolWt
   ''' <summary>
   ''' Set True for the whole of the Load handler so the CheckedChanged handlers ignore the check
   ''' states being applied from saved data; they neither recalculate nor mark the record as changed
   ''' until loading ends.
   ''' </summary>
   Private FormLoading As Boolean
   Private TextBoxArray As ArrayTextBoxClass
   ''' <summary>
   ''' The row-number labels are not declared WithEvents, so clicking a number does nothing; the
   ''' name and amount labels below are WithEvents so their clicks can toggle the matching check
   ''' box.
   ''' </summary>
   Private LabelArrayReaNos As ArrayLabelClass

   Private WithEvents LabelArrayReaNames As ArrayLabelClass
   Private WithEvents LabelArraySolNames As ArrayLabelClass
   Private WithEvents LabelArraySolLabel As ArrayLabelClass
   Private WithEvents LabelArrayReaAmounts As ArrayLabelClass
   Private WithEvents LabelArraySolAmounts As ArrayLabelClass

   Private WithEvents CheckBoxArrayReaNames As ArrayCheckBoxClass
   Private WithEvents CheckBoxArraySolNames As ArrayCheckBoxClass

   Private LabelArrayProNos As ArrayLabelClass
   Private WithEvents LabelArrayProNames As ArrayLabelClass
   Private WithEvents LabelArrayProAmounts As ArrayLabelClass
   Private WithEvents CheckBoxArrayProNames As ArrayCheckBoxClass

   ''' <summary>
   ''' Running totals rebuilt by CalculateReaAmounts each time it runs; known and estimated amounts
   ''' are kept apart so the form can show both and their sum.
   ''' </summary>
   Private KnownReaAmounts As Single = 0
   Private ProductTotalWeightAmount As Single = 0
   Private EstimatedReaAmounts As Single = 0
   Private KnownSolAmounts As Single = 0
   Private EstimatedSolAmounts As Single = 0
   ''' <summary>
   ''' Per-row amounts indexed by reactant position, filled once during Load; a row left unassigned
   ''' keeps the zero from ReDim, so it adds nothing to the totals even when its box is checked.
   ''' </summary>
   Private TempKnownReaAmounts() As Single
   Private TempEstReaAmounts() As Single
   Private TempKnownSolAmounts() As Single
   Private TempEstSolAmounts() As Single
   ''' <summary>
   ''' Snapshot of the global DataChanged flag taken at load, set True by any check box toggle, and
   ''' written back only when OK is pressed.
   ''' </summary>
   Private TempDataChange As Boolean = False

   ''' <summary>
   ''' Estimated values are drawn in this colour; the explanatory messages tell the user that blue
   ''' text means estimated.
   ''' </summary>
   Private EstimatedColor As Color = Color.Blue

   Public Sub New()
      InitializeComponent()
      ' The code places the rows in the designer's pixels, so the form keeps its designed size (no legacy font scaling).
      AutoScale = False
      ' Each array wrapper is given this form so the controls it adds later in Load appear on it;
      ' all are created here, before Load runs, so the WithEvents handlers are wired to these
      ' instances.
      TextBoxArray = New ArrayTextBoxClass(Me)
      LabelArrayReaNos = New ArrayLabelClass(Me)
      LabelArrayReaNames = New ArrayLabelClass(Me)
      LabelArraySolNames = New ArrayLabelClass(Me)
      LabelArraySolLabel = New ArrayLabelClass(Me)
      LabelArrayReaAmounts = New ArrayLabelClass(Me)
      LabelArraySolAmounts = New ArrayLabelClass(Me)
      CheckBoxArrayReaNames = New ArrayCheckBoxClass(Me)
      CheckBoxArraySolNames = New ArrayCheckBoxClass(Me)
      LabelArrayProNos = New ArrayLabelClass(Me)
      LabelArrayProNames = New ArrayLabelClass(Me)
      LabelArrayProAmounts = New ArrayLabelClass(Me)
      CheckBoxArrayProNames = New ArrayCheckBoxClass(Me)
   End Sub

   ''' <summary>
   ''' Builds one reactant row and one solvent row for each reactant, sorts each amount into known
   ''' or estimated, adds product rows in Green Chemistry mode, and then runs CalculateReaAmounts
   ''' once to fill the totals.
   ''' </summary>
   Private Sub ShowTotalVolWt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      '************************************************
      'First initialize some unique program variables
      '************************************************
      Dim CheckBoxReaTop As Integer = 30
      Dim CheckBoxReaIncrement As Integer = 25
      Dim CheckBoxSolIncrement As Integer = 25

      Dim ProductBoxTop As Integer = 0

      ' The upper bound is NoOfReactants + 1, which leaves room beyond the indexes 0 to
      ' NoOfReactants − 1 that the loops use.
      ReDim TempKnownReaAmounts(ReactionData.NoOfReactants + 1)
      ReDim TempEstReaAmounts(ReactionData.NoOfReactants + 1)
      ReDim TempKnownSolAmounts(ReactionData.NoOfReactants + 1)
      ReDim TempEstSolAmounts(ReactionData.NoOfReactants + 1)

      Dim VolumeWeightLabel As String = ReactionData.VolumeLabel.ToString
      FormLoading = True
      ' Remembers whether the record was already marked changed, so OK can keep that state even
      ' when the user toggles nothing.
      TempDataChange = DataChanged

      'determine if all isMissing so can set them all to true after loading
      Dim SetAllToTrue As Boolean = True

      Dim TempReaAmount As String
      Dim TempDensReaAmount As String
      Dim TempConcReaAmount As String
      Dim TempSolventAmount As String
      For I As Integer = 0 To ReactionData.NoOfReactants - 1
         'First the code for Reactant/solvent amounts
         CheckBoxArrayReaNames.AddNewCheckBox()
         CheckBoxArrayReaNames(I).Left = 30
         CheckBoxArrayReaNames(I).Top = 2 + CheckBoxReaTop + (I * 2 * CheckBoxReaIncrement)
         CheckBoxArrayReaNames(I).Width = 10

         CheckBoxArraySolNames.AddNewCheckBox()
         CheckBoxArraySolNames(I).Left = 40
         ' Works out to 56 + 50·I, one pixel below the solvent label at 55 + 50·I.
         CheckBoxArraySolNames(I).Top = 1 + (CheckBoxReaTop - CheckBoxSolIncrement) + ((I + 1) * 2 * CheckBoxSolIncrement)
         CheckBoxArraySolNames(I).Width = 10

         ' Volume and weight modes show the totals panel; every other mode shows the product
         ' header and Green Chemistry panels instead. This is set once per reactant, and each pass
         ' sets the same values.
         Select Case ShowTotalVolWtFormType
            Case ShowTotalVolWtType.TotalVolume, ShowTotalVolWtType.TotalWeight
               pnlHeaderProducts.Visible = False
               pnlTotalSol_Wt_Result.Visible = True
               pnlGreenChem.Visible = False
            Case Else
               pnlHeaderProducts.Visible = True
               pnlTotalSol_Wt_Result.Visible = False
               pnlGreenChem.Visible = True
               pnlGreenChem.Left = 680
               Me.Text = "Green Chemistry Calculations"
         End Select

         If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
            VolumeWeightLabel = ReactionData.VolumeLabel.ToString
            ' A missing flag or any non-zero value counts as included, so records without saved
            ' flags show every reactant checked.
            If IsNothing(Reactants(I).IncludeReactantVolume) Or Reactants(I).IncludeReactantVolume <> 0 Then
               CheckBoxArrayReaNames(I).Checked = True
               SetAllToTrue = False
            Else
               CheckBoxArrayReaNames(I).Checked = False
            End If

            If IsNothing(Reactants(I).IncludeSolventVolume) Or Reactants(I).IncludeSolventVolume <> 0 Then         'If Include Solvent Volume is True, set the checkbox to true
               CheckBoxArraySolNames(I).Checked = True
               SetAllToTrue = False
            Else
               CheckBoxArraySolNames(I).Checked = False
            End If
         Else
            VolumeWeightLabel = ReactionData.WeightLabel.ToString

            ' Green Chemistry mode ignores the saved weight flags and starts with every reactant
            ' and solvent included; since SetAllToTrue is not cleared here, the pass after the
            ' loop checks them all again.
            If ShowTotalVolWtFormType = ShowTotalVolWtType.GreenChem Then
               CheckBoxArrayReaNames(I).Checked = True
               CheckBoxArraySolNames(I).Checked = True
            Else
               If IsNothing(Reactants(I).IncludeReactantWeight) Or Reactants(I).IncludeReactantWeight <> 0 Then
                  CheckBoxArrayReaNames(I).Checked = True
                  SetAllToTrue = False
               Else
                  CheckBoxArrayReaNames(I).Checked = False
               End If

               If IsNothing(Reactants(I).IncludeSolventWeight) Or Reactants(I).IncludeSolventWeight <> 0 Then         'If Include Solvent Weight is True, set the checkbox to true
                  CheckBoxArraySolNames(I).Checked = True
                  SetAllToTrue = False
               Else
                  CheckBoxArraySolNames(I).Checked = False
               End If
            End If
         End If

         Select Case ShowTotalVolWtFormType
            Case ShowTotalVolWtType.TotalVolume, ShowTotalVolWtType.TotalWeight
               lblVol_WtE.Text = VolumeWeightLabel
               lblVol_WtRea.Text = VolumeWeightLabel
               lblVol_WtT.Text = VolumeWeightLabel
            Case Else
               lblKnownWtUnit.Text = VolumeWeightLabel
               lblEstWtUnit.Text = VolumeWeightLabel
               lblTotalWtUnit.Text = VolumeWeightLabel
               lblProdWtUnit.Text = VolumeWeightLabel
         End Select

         LabelArrayReaNos.AddNewLabel()
         LabelArrayReaNos(I).Left = 5
         LabelArrayReaNos(I).Top = 2 + CheckBoxReaTop + (I * 2 * CheckBoxReaIncrement)
         ' Shows the one-based reactant number; the integer is converted to the label text.
         LabelArrayReaNos(I).Text = I + 1
         LabelArrayReaNos(I).Width = 20
         LabelArrayReaNos(I).BorderStyle = BorderStyle.FixedSingle
         LabelArrayReaNos(I).BackColor = Color.White
         LabelArrayReaNos(I).TextAlign = ContentAlignment.MiddleCenter

         LabelArrayReaNames.AddNewLabel()
         LabelArrayReaNames(I).Left = 60
         LabelArrayReaNames(I).Top = CheckBoxReaTop + (I * 2 * CheckBoxReaIncrement)
         LabelArrayReaNames(I).Width = 500
         LabelArrayReaNames(I).BorderStyle = BorderStyle.FixedSingle
         LabelArrayReaNames(I).BackColor = Color.White
         LabelArrayReaNames(I).TextAlign = ContentAlignment.MiddleLeft
         LabelArrayReaNames(I).Text = Reactants(I).Name

         LabelArraySolNames.AddNewLabel()
         LabelArraySolNames(I).Left = 110
         LabelArraySolNames(I).Top = (CheckBoxReaTop - CheckBoxSolIncrement) + ((I + 1) * 2 * CheckBoxSolIncrement)
         LabelArraySolNames(I).Width = 450
         LabelArraySolNames(I).BorderStyle = BorderStyle.FixedSingle
         LabelArraySolNames(I).BackColor = Color.White
         LabelArraySolNames(I).TextAlign = ContentAlignment.MiddleLeft
         LabelArraySolNames(I).Text = Reactants(I).SolventName

         LabelArrayReaAmounts.AddNewLabel()
         LabelArrayReaAmounts(I).Left = 570
         LabelArrayReaAmounts(I).Top = CheckBoxReaTop + (I * 2 * CheckBoxReaIncrement)
         LabelArrayReaAmounts(I).Width = 100
         LabelArrayReaAmounts(I).BorderStyle = BorderStyle.FixedSingle
         LabelArrayReaAmounts(I).BackColor = Color.White
         LabelArrayReaAmounts(I).TextAlign = ContentAlignment.MiddleLeft

         ' Each value is rounded once and kept as a string for display. The volume and solution
         ' amounts use their absolute values because, as the branches below show, a negative
         ' VolumeWtAmount marks an estimated value.
         TempReaAmount = RoundToSigFig(Reactants(I).WeightAmount, SigFig.Weight_Moles)
         TempDensReaAmount = RoundToSigFig(Math.Abs(Reactants(I).VolumeWtAmount), SigFig.Weight_Moles)
         TempConcReaAmount = RoundToSigFig(Math.Abs(Reactants(I).WeightOfSolutionAmount), SigFig.Weight_Moles)
         TempSolventAmount = RoundToSigFig(Reactants(I).SolventVolWt, SigFig.SolventVolWts)


         ' A reactant with no weight gets an empty amount, a background that blends with the form
         ' and a disabled check box. Its Temp amounts stay zero, so it never affects the totals.
         If Val(Reactants(I).WeightAmount) = 0 Then
            LabelArrayReaAmounts(I).Text = ""
            LabelArrayReaNames(I).BackColor = BackColor
            LabelArrayReaAmounts(I).BackColor = BackColor
            CheckBoxArrayReaNames(I).Enabled = False
         Else
            ' In volume mode the reactant's form (density, concentration or weight percent)
            ' decides which rounded figure is shown and whether it counts as known or estimated.
            If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
               Select Case Reactants(I).DensConcWtPerLabel
                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.density                      'Case density for help, liquid
                     ' The sign of VolumeWtAmount decides the case: for example, −2.5 shows as 2.5
                     ' in blue and goes into the estimated total, while +2.5 goes into the known
                     ' total.
                     If Reactants(I).VolumeWtAmount < 0 Then
                        LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                        TempKnownReaAmounts(I) = 0
                        TempEstReaAmounts(I) = TempDensReaAmount
                     Else
                        LabelArrayReaAmounts(I).ForeColor = Color.Black
                        TempKnownReaAmounts(I) = TempDensReaAmount
                        TempEstReaAmounts(I) = 0
                     End If

                     LabelArrayReaAmounts(I).Text = TempDensReaAmount

                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration                      'Case concentration for help
                     ' With no density on record the volume can only be estimated, whatever the
                     ' sign of VolumeWtAmount.
                     If Val(Reactants(I).Density) = 0 Then
                        LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                        TempKnownReaAmounts(I) = 0
                        TempEstReaAmounts(I) = TempDensReaAmount
                     Else
                        If Reactants(I).VolumeWtAmount < 0 Then
                           LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                           TempKnownReaAmounts(I) = 0
                           TempEstReaAmounts(I) = TempDensReaAmount
                        Else
                           LabelArrayReaAmounts(I).ForeColor = Color.Black
                           TempKnownReaAmounts(I) = TempDensReaAmount
                           TempEstReaAmounts(I) = 0
                        End If
                     End If
                     LabelArrayReaAmounts(I).Text = TempDensReaAmount

                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent                      'Case WeightPercent for help
                     If Val(Reactants(I).Density) = 0 Then               'No density for material
                        LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                        TempKnownReaAmounts(I) = 0
                        TempEstReaAmounts(I) = TempDensReaAmount
                        LabelArrayReaAmounts(I).Text = TempDensReaAmount
                     Else     'Density present for material
                        ' With a material density but no solution density, the solution amount is
                        ' shown as an estimate; with both densities present it counts as known.
                        If Val(Reactants(I).DensOfSolution) = 0 Then        'Density of solution is zero
                           LabelArrayReaAmounts(I).Text = TempConcReaAmount
                           LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                           TempKnownReaAmounts(I) = 0
                           TempEstReaAmounts(I) = TempConcReaAmount
                        Else           'Density of solution is not zero
                           LabelArrayReaAmounts(I).Text = TempConcReaAmount
                           TempKnownReaAmounts(I) = TempConcReaAmount
                           TempEstReaAmounts(I) = 0
                        End If
                     End If
               End Select
            Else
               ' In weight and Green Chemistry modes the weight is known directly for density
               ' materials, while the concentration and weight-percent cases depend on which
               ' densities are recorded.
               Select Case Reactants(I).DensConcWtPerLabel
                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.density                      'Case density for weight
                     LabelArrayReaAmounts(I).Text = TempReaAmount
                     TempKnownReaAmounts(I) = TempReaAmount
                     TempEstReaAmounts(I) = 0                      'Weights of density materials are not estimated
                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration                       'Case concentration for weight
                     ' With no solution density, a material that also has no density falls back to
                     ' its plain weight as known; one that does have a density shows the solution
                     ' amount as an estimate.
                     If Val(Reactants(I).DensOfSolution) = 0 Then               'No density of solution for material
                        If Val(Reactants(I).Density) = 0 Then
                           LabelArrayReaAmounts(I).Text = TempReaAmount
                           TempKnownReaAmounts(I) = TempReaAmount
                           TempEstReaAmounts(I) = 0
                        Else
                           LabelArrayReaAmounts(I).Text = TempConcReaAmount
                           TempKnownReaAmounts(I) = 0
                           TempEstReaAmounts(I) = TempConcReaAmount
                           LabelArrayReaAmounts(I).ForeColor = EstimatedColor
                        End If
                     Else           'Density of solution is not zero
                        LabelArrayReaAmounts(I).Text = TempConcReaAmount
                        TempKnownReaAmounts(I) = TempConcReaAmount
                        TempEstReaAmounts(I) = 0
                     End If
                  Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent                      'Case WeightPercent for weight
                     ' Weight percent with no density is treated as a solid and shows
                     ' WeightAmount; with a density it is treated as a liquid and shows the
                     ' absolute VolumeWtAmount. Both count as known.
                     If Val(Reactants(I).Density) = 0 Then               'No density for material so, assume solid
                        LabelArrayReaAmounts(I).Text = TempReaAmount
                        TempKnownReaAmounts(I) = TempReaAmount
                        TempEstReaAmounts(I) = 0
                     Else     'Density present for material so, assume liquid
                        LabelArrayReaAmounts(I).Text = TempDensReaAmount
                        TempKnownReaAmounts(I) = TempDensReaAmount
                        TempEstReaAmounts(I) = 0
                     End If
               End Select

            End If

         End If

         LabelArraySolAmounts.AddNewLabel()
         LabelArraySolAmounts(I).Left = 570
         LabelArraySolAmounts(I).Top = (CheckBoxReaTop - CheckBoxSolIncrement) + ((I + 1) * 2 * CheckBoxSolIncrement)
         LabelArraySolAmounts(I).Width = 100
         LabelArraySolAmounts(I).BorderStyle = BorderStyle.FixedSingle
         LabelArraySolAmounts(I).BackColor = Color.White
         LabelArraySolAmounts(I).TextAlign = ContentAlignment.MiddleLeft

         LabelArraySolLabel.AddNewLabel()
         LabelArraySolLabel(I).Left = 60
         ' Five pixels lower and 16 pixels tall, so the small caption sits centred in the solvent
         ' row; its clicks also toggle the solvent check box.
         LabelArraySolLabel(I).Top = 5 + (CheckBoxReaTop - CheckBoxSolIncrement) + ((I + 1) * 2 * CheckBoxSolIncrement)
         LabelArraySolLabel(I).Width = 60
         LabelArraySolLabel(I).Text = "Solvent:"
         LabelArraySolLabel(I).Height = 16
         LabelArraySolLabel(I).TextAlign = ContentAlignment.MiddleLeft


         ' No solvent amount means the solvent row is greyed out, cannot be toggled and adds zero
         ' to both totals.
         If Val(Reactants(I).SolventVolWt) = 0 Then
            LabelArraySolNames(I).BackColor = BackColor
            LabelArraySolAmounts(I).BackColor = BackColor
            CheckBoxArraySolNames(I).Enabled = False

            TempKnownSolAmounts(I) = 0
            TempEstSolAmounts(I) = 0
         Else
            ' A solvent stored in the other unit is converted and counted as estimated. In volume
            ' mode a weight becomes weight × WeightFactor / VolumeFactor; in weight mode a volume
            ' becomes volume / WeightFactor × VolumeFactor.
            If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
               If Reactants(I).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume Then
                  TempKnownSolAmounts(I) = TempSolventAmount
                  TempEstSolAmounts(I) = 0
               Else
                  TempKnownSolAmounts(I) = 0
                  TempEstSolAmounts(I) = CSng(TempSolventAmount) * WeightFactor / VolumeFactor
                  ' The converted value replaces the rounded text, so an estimated solvent shows
                  ' the unrounded result of the conversion in blue.
                  TempSolventAmount = CStr(TempEstSolAmounts(I))
                  LabelArraySolAmounts(I).ForeColor = EstimatedColor
               End If
            Else
               If Reactants(I).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume Then
                  TempKnownSolAmounts(I) = 0
                  TempEstSolAmounts(I) = CSng(TempSolventAmount) / WeightFactor * VolumeFactor
                  TempSolventAmount = CStr(TempEstSolAmounts(I))
                  LabelArraySolAmounts(I).ForeColor = EstimatedColor
               Else
                  TempKnownSolAmounts(I) = TempSolventAmount
                  TempEstSolAmounts(I) = 0
               End If
            End If
            LabelArraySolAmounts(I).Text = TempSolventAmount
         End If
      Next

      If ShowTotalVolWtFormType = ShowTotalVolWtType.GreenChem Then
         Dim AllMessage As String
         AllMessage = "Reactants and Products that are checked are included in the Green Chemistry calculations. " + vbCrLf + vbCrLf + "Blue text indicates estimated weights."
         lblGreenChemMessage.Text = AllMessage
         ' The product header goes below the last solvent row; with two reactants it sits at 5 +
         ' 100 + 50 = 155, and product rows start 30 pixels lower, at 185.
         pnlHeaderProducts.Top = (CheckBoxReaTop - CheckBoxSolIncrement) + (ReactionData.NoOfReactants * 2 * CheckBoxSolIncrement) + 50
         ProductBoxTop = pnlHeaderProducts.Top + 30

         ProductTotalWeightAmount = 0
         For I As Integer = 0 To ReactionData.NoOfProducts - 1
            'First the code for Product Numbers
            CheckBoxArrayProNames.AddNewCheckBox()
            CheckBoxArrayProNames(I).Left = 30
            CheckBoxArrayProNames(I).Top = 2 + ProductBoxTop + CInt(I * 2 * CheckBoxReaIncrement / 2)
            CheckBoxArrayProNames(I).Width = 10
            ' Products always start included; their check states are not saved by any button on
            ' this form.
            CheckBoxArrayProNames(I).Checked = True

            LabelArrayProNos.AddNewLabel()
            LabelArrayProNos(I).Left = 5
            LabelArrayProNos(I).Top = 2 + ProductBoxTop + CInt(I * 2 * CheckBoxReaIncrement / 2)
            LabelArrayProNos(I).Text = I + 1
            LabelArrayProNos(I).Width = 20
            LabelArrayProNos(I).BorderStyle = BorderStyle.FixedSingle
            LabelArrayProNos(I).BackColor = Color.White
            LabelArrayProNos(I).TextAlign = ContentAlignment.MiddleCenter

            LabelArrayProNames.AddNewLabel()
            LabelArrayProNames(I).Left = 60
            LabelArrayProNames(I).Top = ProductBoxTop + CInt(I * 2 * CheckBoxReaIncrement / 2)
            LabelArrayProNames(I).Width = 500
            LabelArrayProNames(I).BorderStyle = BorderStyle.FixedSingle
            LabelArrayProNames(I).BackColor = Color.White
            LabelArrayProNames(I).TextAlign = ContentAlignment.MiddleLeft
            LabelArrayProNames(I).Text = Products(I).Name

            LabelArrayProAmounts.AddNewLabel()
            LabelArrayProAmounts(I).Left = 570
            LabelArrayProAmounts(I).Top = ProductBoxTop + CInt(I * 2 * CheckBoxReaIncrement / 2)
            LabelArrayProAmounts(I).Width = 100
            LabelArrayProAmounts(I).BorderStyle = BorderStyle.FixedSingle
            LabelArrayProAmounts(I).BackColor = Color.White
            LabelArrayProAmounts(I).TextAlign = ContentAlignment.MiddleLeft

            Dim TempProAmount As String
            TempProAmount = RoundToSigFig(CType(Products(I).WeightAmount, Single), SigFig.Weight_Moles)
            LabelArrayProAmounts(I).Text = TempProAmount
            ' Adds up every product at first; CalculateReaAmounts repeats this, counting only the
            ' checked products, when it runs after the loop.
            ProductTotalWeightAmount += CType(Products(I).WeightAmount, Single)
         Next
         lblProdWt.Text = CType(ProductTotalWeightAmount, String)
      End If

      ' Applied after the loop so that, when no saved flag was on, every reactant box gets
      ' checked. Solvent boxes are checked only where a solvent amount exists.
      If SetAllToTrue Then
         For I As Integer = 0 To ReactionData.NoOfReactants - 1
            CheckBoxArrayReaNames(I).Checked = True
            If Not Reactants(I).SolventVolWt = 0 Then
               CheckBoxArraySolNames(I).Checked = True
            End If
         Next
      End If


      ' Needed because FormLoading is still True, so the check state changes above did not trigger
      ' the CheckedChanged handlers and the totals have not been filled yet.
      Call CalculateReaAmounts()
      Dim Message As String
      Dim Message2 As String
      Message = "Reactants and Solvents that are checked are included in the "
      ' The two parts are joined around the unit word, once with volume and once with weight, in
      ' the branches below.
      Message2 = "calculations. To exclude a material, click the corresponding check box." + vbCrLf + vbCrLf + "These selections will be saved with the record." + vbCrLf + vbCrLf + "Blue text indicates estimated"
      If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
         Me.Text = "Show Total Volume"
         lblzReactantSolventVolumes.Text = "Reactant/Solvent Volumes"
         lblMessage.Text = Message + " volume " + Message2 + " volumes."
         lblKnownVolWtLabel.Text = "Known Volume"
         lblEstimatedVolWtLabel.Text = "Estimated Volume*"
         lblTotalVolWtLabel.Text = "Total Volume"
      ElseIf ShowTotalVolWtFormType = ShowTotalVolWtType.TotalWeight Then
         Me.Text = "Show Total Weight"
         lblzReactantSolventVolumes.Text = "Reactant/Solvent Weights"
         lblMessage.Text = Message + " weight " + Message2 + " weights."
         lblKnownVolWtLabel.Text = "Known Weight"
         lblEstimatedVolWtLabel.Text = "Estimated Weight*"
         lblTotalVolWtLabel.Text = "Total Weight"
      ElseIf ShowTotalVolWtFormType = ShowTotalVolWtType.GreenChem Then
         lblzReactantSolventVolumes.Text = "Reactant/Solvent Weights"
      End If
      ' From here on, every check box change recalculates the totals and marks the data as
      ' changed.
      FormLoading = False
   End Sub


   ''' <summary>
   ''' Saves each reactant's and solvent's check state as 1 or 0 in the volume flags in volume mode
   ''' and in the weight flags otherwise, so the two totals keep separate selections.
   ''' </summary>
   Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
      For I As Integer = 0 To ReactionData.NoOfReactants - 1
         If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
            If CheckBoxArrayReaNames(I).Checked Then
               Reactants(I).IncludeReactantVolume = 1
            Else
               Reactants(I).IncludeReactantVolume = 0
            End If

            If CheckBoxArraySolNames(I).Checked Then
               Reactants(I).IncludeSolventVolume = 1
            Else
               Reactants(I).IncludeSolventVolume = 0
            End If
         Else
            If CheckBoxArrayReaNames(I).Checked Then
               Reactants(I).IncludeReactantWeight = 1
            Else
               Reactants(I).IncludeReactantWeight = 0
            End If

            If CheckBoxArraySolNames(I).Checked Then
               Reactants(I).IncludeSolventWeight = 1
            Else
               Reactants(I).IncludeSolventWeight = 0
            End If
         End If
      Next
      ' DataChanged is only ever set True here, never cleared, so a record that was already
      ' changed stays changed.
      If TempDataChange Then DataChanged = True
      Me.Close()
   End Sub

   ''' <summary>
   ''' Closing without saving leaves the include flags on the reactants as they were, discarding any
   ''' toggles.
   ''' </summary>
   Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
      Me.Close()
   End Sub

   ''' <summary>
   ''' Only the volume and weight modes have a topic here; Green Chemistry uses its own help button.
   ''' </summary>
   Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
      If ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume Then
         Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXShow_Total_Volume.htm")
      ElseIf ShowTotalVolWtFormType = ShowTotalVolWtType.TotalWeight Then
         Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXShow_Total_Weight.htm")
      End If
   End Sub

   ''' <summary>
   ''' Pins the width to 936 pixels so the fixed-position rows stay in view; only the height can be
   ''' changed by the user.
   ''' </summary>
   Private Sub ShowTotalVolWt_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

      Me.Width = 936
   End Sub

   ''' <summary>
   ''' Green Chemistry selections are only used for the figures shown, so this button closes without
   ''' writing anything back.
   ''' </summary>
   Private Sub cmdOKGreenChem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKGreenChem.Click
      Me.Close()
   End Sub

   Private Sub cmdCopyValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyValues.Click
      Dim Message As String
      ' Builds a single line from the three displayed results for pasting elsewhere, with the mass
      ' productivity given as a percentage.
      Message = "E Factror = " + txtEFactor.Text + "; PMI = " + txtPMI.Text + "; Mass Productivity = " + txtMassProd.Text + "%"

      My.Computer.Clipboard.SetText(Message)
   End Sub

   Private Sub cmdHelpGreenChem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpGreenChem.Click
      Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXGreen_Chemistry.htm")
   End Sub

   ''' <summary>
   ''' Sums the known and estimated amounts over the checked reactant and solvent boxes, then
   ''' updates the volume and weight totals or, in Green Chemistry mode, the input weight, product
   ''' weight and the derived ratios.
   ''' </summary>
   Private Sub CalculateReaAmounts()
      KnownReaAmounts = 0
      EstimatedReaAmounts = 0
      For I As Integer = 0 To ReactionData.NoOfReactants - 1
         If CheckBoxArrayReaNames(I).Checked Then
            ' A checked reactant adds both its known and estimated parts, one of which is always
            ' zero from Load; for example, a known reactant of 2 plus an estimated solvent of 5
            ' gives known 2, estimated 5 and a total of 7.
            KnownReaAmounts += TempKnownReaAmounts(I)
            EstimatedReaAmounts += TempEstReaAmounts(I)
         End If
         If CheckBoxArraySolNames(I).Checked Then
            KnownReaAmounts += TempKnownSolAmounts(I)
            EstimatedReaAmounts += TempEstSolAmounts(I)
         End If
      Next

      ' Only checked products count toward the product weight, so unchecking a product lowers the
      ' denominator of the ratios below.
      If ShowTotalVolWtFormType = ShowTotalVolWtType.GreenChem Then
         ProductTotalWeightAmount = 0
         For I As Integer = 0 To ReactionData.NoOfProducts - 1
            If CheckBoxArrayProNames(I).Checked Then
               ProductTotalWeightAmount += CType(Products(I).WeightAmount, Single)
            End If
         Next
      End If

      Select Case ShowTotalVolWtFormType
         Case ShowTotalVolWtType.TotalVolume, ShowTotalVolWtType.TotalWeight
            lblKnownVolWt.Text = CType(KnownReaAmounts, String)
            lblEstimatedVolWt.Text = CType(EstimatedReaAmounts, String)
            txtTotalVolWt.Text = CType(KnownReaAmounts + EstimatedReaAmounts, String)
         Case Else
            lbKnownInputWt.Text = CType(KnownReaAmounts, String)
            lbEstInputWt.Text = CType(EstimatedReaAmounts, String)
            lblTotalInputWeight.Text = CType(KnownReaAmounts + EstimatedReaAmounts, String)
            ' The input total turns blue as soon as any included amount is an estimate.
            If EstimatedReaAmounts = 0 Then
               lblTotalInputWeight.ForeColor = Color.Black
            Else
               lblTotalInputWeight.ForeColor = Color.Blue
            End If
            lblProdWt.Text = CType(ProductTotalWeightAmount, String)

            ' Total input divided by product weight is shown as PMI; for example, an input of 7
            ' and a product of 3.5 give 2.
            Dim dEFactor As Double = CType(lblTotalInputWeight.Text, Double) / CType(lblProdWt.Text, Double)
            Dim TempValue As String = RoundToSigFig(CType(CType(dEFactor, String), Single), SigFig.Weight_Moles)
            ' Product divided by input, as a percentage; the example above gives 3.5 / 7 × 100 =
            ' 50.
            Dim sMassProd As Single = CType(lblProdWt.Text, Double) / CType(lblTotalInputWeight.Text, Double) * 100
            Dim Massprod As String = RoundToSigFig(sMassProd, SigFig.Weight_Moles)
            ' The E factor is PMI minus one, so the example gives 1. The double value goes through
            ' a string to a Single before rounding.
            Dim EFactor As String = RoundToSigFig(CType(CType(dEFactor - 1, String), Single), SigFig.Weight_Moles)
            ' Turns E factor and PMI red when the product outweighs the inputs (PMI below 1) or
            ' when no product weight is included.
            If dEFactor < 1 Or Val(lblProdWt.Text) <= 0 Then
               txtEFactor.ForeColor = Color.Red
               txtPMI.ForeColor = Color.Red
            Else
               txtEFactor.ForeColor = Color.Black
               txtPMI.ForeColor = Color.Black
            End If

            ' Turns mass productivity red when no input weight is included or when the result is
            ' over 100 percent.
            If CType(lblTotalInputWeight.Text, Double) <= 0 Or sMassProd > 100 Then
               txtMassProd.ForeColor = Color.Red
            Else
               txtMassProd.ForeColor = Color.Black
            End If
            txtPMI.Text = TempValue
            txtEFactor.Text = EFactor
            txtMassProd.Text = Massprod
      End Select
   End Sub

   ''' <summary>
   ''' A single handler covers every reactant check box, so each user toggle recalculates all totals
   ''' and marks the record for saving on OK.
   ''' </summary>
   Private Sub CheckedChangeReaAmounts() Handles CheckBoxArrayReaNames.CheckedChanged
      If FormLoading Then Exit Sub
      CalculateReaAmounts()
      TempDataChange = True
   End Sub


   Private Sub CheckedChangeSolAmounts() Handles CheckBoxArraySolNames.CheckedChanged
      If FormLoading Then Exit Sub
      CalculateReaAmounts()
      TempDataChange = True
   End Sub

   Private Sub LabelArrayReaNamesReaAmounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelArrayReaNames.Click, LabelArrayReaAmounts.Click
      ' The label's Tag is used as a one-based row number, so subtracting one gives the index
      ' shared by the parallel control and amount arrays.
      Dim TempIndex As Integer = CType(CType(sender, Label).Tag, Integer) - 1
      ' Greyed-out rows, those with no amount, ignore clicks on their labels so they cannot be
      ' toggled this way.
      If Not CheckBoxArrayReaNames(TempIndex).Enabled Then Exit Sub
      If CheckBoxArrayReaNames(TempIndex).Checked Then
         CheckBoxArrayReaNames(TempIndex).Checked = False
      Else
         ' Changing Checked raises CheckedChanged, so the totals update through
         ' CheckedChangeReaAmounts.
         CheckBoxArrayReaNames(TempIndex).Checked = True
      End If
   End Sub

   ''' <summary>
   ''' Clicking the solvent name, the amount or the caption toggles that row's solvent check box,
   ''' again using the Tag as a one-based row number.
   ''' </summary>
   Private Sub LabelArraySolAmountsSolLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelArraySolNames.Click, LabelArraySolAmounts.Click, LabelArraySolLabel.Click
      Dim TempIndex As Integer = CType(CType(sender, Label).Tag, Integer) - 1
      If Not CheckBoxArraySolNames(TempIndex).Enabled Then Exit Sub
      If CheckBoxArraySolNames(TempIndex).Checked Then
         CheckBoxArraySolNames(TempIndex).Checked = False
      Else
         CheckBoxArraySolNames(TempIndex).Checked = True
      End If
   End Sub

   ''' <summary>
   ''' Only products with weights shown on the Green Chemistry panel reach here; the toggle updates
   ''' the product weight and the ratios.
   ''' </summary>
   Private Sub CheckedChangeProAmounts() Handles CheckBoxArrayProNames.CheckedChanged
      If FormLoading Then Exit Sub
      CalculateReaAmounts()
      TempDataChange = True
   End Sub

   Private Sub LabelArrayReaNamesProAmounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelArrayProNames.Click, LabelArrayProAmounts.Click
      Dim TempIndex As Integer = CType(CType(sender, Label).Tag, Integer) - 1
      ' Acts only when that product's name label is enabled; setting Checked then recalculates
      ' through CheckedChangeProAmounts.
      If Not LabelArrayProNames(TempIndex).Enabled Then Exit Sub
      If CheckBoxArrayProNames(TempIndex).Checked Then
         CheckBoxArrayProNames(TempIndex).Checked = False
      Else
         CheckBoxArrayProNames(TempIndex).Checked = True
      End If
   End Sub
End Class
