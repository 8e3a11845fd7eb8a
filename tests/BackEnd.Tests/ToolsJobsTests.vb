Imports System.ComponentModel
Imports Galridex

' 008's Tools calculators: solution by dilution, solution from scratch, elemental analysis, total volume/weight
' and green chemistry.
Public Class ToolsJobsTests

    ''' <summary>
    ''' Opens the dilution tool on the hydrochloric acid row and checks both what the tool copies
    ''' from that row and what it computes for a 1 M, 100 mL target.
    ''' </summary>
    <Fact>
    Public Sub SolutionByDilution_CarriesTheReactantInAndGivesStockAndSolventVolumes()
        Dim Page As frOpeningformBase = HydrochloricAcid("TjJ60")
        Dim Carried, Result As String
        Answering(Sub() MainWindow().mnsToolsSolutionByDilutionToolStripMenuItem.PerformClick(),
                  FormAnswer("SolutionbyDilutionForm", Sub(D)
                                                           Dim F As SolutionbyDilutionForm = CType(D, SolutionbyDilutionForm)
                                                           ' The carried values are captured before any input,
                                                           ' so the assertion proves that the form takes the
                                                           ' formula, molecular weight, solution density and
                                                           ' weight percent from the current reactant row.
                                                           Carried = F.stbEmpFormula1.Text.Trim & "|" & F.elbMWtRea1.Text & "|" & F.txtSolutionDensity.Text & "|" & F.txtStockSolutionWtPer.Text
                                                           F.txtTargetMolarity.Text = "1" : F.txtTargetVolume.Text = "100"
                                                           F.cmdCalculate.PerformClick()
                                                           ' The stock molarity is rounded to two places here
                                                           ' because the text box holds the unrounded 12.076.
                                                           ' The two volume labels are compared exactly as the
                                                           ' form formats them.
                                                           Result = Format(Val(F.txtStockSolutionMolarity.Text), "0.00") & "|" & F.lblStockSolutionVolume.Text & "|" & F.lblSolventVolume.Text
                                                           F.cmdClose.PerformClick()
                                                       End Sub))
        Assert.Equal("HCl|36.46|1.19|37", Carried)
        Assert.Equal("12.08|8.281|91.72", Result) ' 37 % x 1.19 g/mL x 10 / 36.46; 1 M x 100 mL / 12.08 M
    End Sub

    <Fact>
    Public Sub SolutionFromScratch_GivesSoluteAndSolventWeights()
        ' Only the solution volume is entered. Molarity and density come from the hydrochloric
        ' acid row, so the result follows from 37 wt% and 1.19 g/mL.
        HydrochloricAcid("TjJ61")
        Dim Result As String
        Answering(Sub() MainWindow().mnsToolsSolutionToolStripMenuItem.PerformClick(),
                  FormAnswer("SolutionFromScratchForm", Sub(D)
                                                            Dim F As SolutionFromScratchForm = CType(D, SolutionFromScratchForm)
                                                            F.txtSolutionVolume.Text = "100"
                                                            F.cmdCalculate.PerformClick()
                                                            ' An empty error label is part of the expected
                                                            ' result, so any validation message would fail the
                                                            ' test.
                                                            Result = F.lblSoluteWeight.Text & "|" & F.lblSolventWeight.Text & "|" & F.lblError.Text
                                                            F.cmdClose.PerformClick()
                                                        End Sub))
        Assert.Equal("44.03|74.97|", Result) ' 12.08 M x 0.1 L x 36.46 g/mol; 1.19 g/mL x 100 mL - 44.03 g
    End Sub

    <Fact>
    Public Sub ElementalAnalysis_GivesEachElementsAtomsAndWeightPercent()
        ' Glucose goes into an otherwise empty reaction. Name and formula are the only inputs,
        ' because the analysis works from the formula.
        Dim Page As frOpeningformBase = NewReaction("TjJ62")
        Dim Title, Rows As String
        Answering(Sub()
                      Row(Page.etbName1, "Glucose") : Row(Page.stbEmpFormula1, "C6H12O6")
                      ' Entering the name box makes reactant 1 the current row, which gives the
                      ' dialog its "Reactant 1" title and its input.
                      EnterBox(Page.etbName1)
                      MainWindow().mnsToolsElementalAnalysis.PerformClick()
                  End Sub, FormAnswer("ElementalAnalysis", Sub(D)
                                                               Dim F As ElementalAnalysis = CType(D, ElementalAnalysis)
                                                               Title = F.Text & "|" & F.lblName.Text & "|" & F.lblMolWeight.Text & "|" & F.rtbMolFormula.Text
                                                               ' Each row joins symbol, atom count and weight
                                                               ' percent. For C6H12O6, carbon gives 6 × 12.011 =
                                                               ' 72.07 of 180.16, which is 40.00 %. Hydrogen gives
                                                               ' 12 × 1.008 = 12.10, which is 6.71 %, and oxygen
                                                               ' gives about 96.00, which is 53.28 %.
                                                               Rows = String.Join(";", F.lvwElements.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(0).Text & "," & i.SubItems(1).Text & "," & i.SubItems(2).Text))
                                                               F.cmdClose.PerformClick()
                                                           End Sub))
        Assert.Equal("Elemental Analysis - Reactant 1|Glucose|180.16|C6H12O6", Title)
        Assert.Equal("C,6,40.00;H,12,6.71;O,6,53.28", Rows)
    End Sub

    <Fact>
    Public Sub TotalVolumeWeightAndGreenChemistry_IncludeBoxesSavedToTheReactantRows()
        Dim W As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = NewReaction("TjJ63")
        Answering(Sub()
                      ' Opening green chemistry before any rows are filled checks the zero case:
                      ' total input weight and product weight both read 0.
                      Dim Empty As ShowTotalVolWt = OpenTotals(W.mnsToolsGreenChemistry) ' no reactants yet
                      Assert.Equal("0|0", Empty.lblTotalInputWeight.Text & "|" & Empty.lblProdWt.Text)
                      Empty.Close()
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbDens1, "0.874")
                      ' A base value of 7.811 g of benzene is 0.1 mol at 78.11 g/mol. Bromine at
                      ' 1.1 equivalents is then 0.11 mol, about 17.58 g, which at 3.1 g/mL is
                      ' 5.671 mL.
                      Row(Page.etbBaseValue, "7.811")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1") : Row(Page.etbDens2, "3.1")
                      Page.cmdOK.PerformClick()
                      EnterBox(Page.etbName1)
                      ' The solvent dialog is answered by the InputSolventVolume responder below,
                      ' which types 20 and confirms.
                      Page.mnsEditInputSolventVolume.PerformClick() ' 20 mL of solvent for benzene
                      Page.cmdOK.PerformClick()
                      Row(ProductPages(0).etbName1, "Bromobenzene") : Row(ProductPages(0).stbEmpFormula1, "C6H5Br") : Row(ProductPages(0).txtGramsYield1, "12")
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)

                      Dim F As ShowTotalVolWt = OpenTotals(W.mnsToolsShowTotalVolume)
                      Assert.Equal("34.608", F.txtTotalVolWt.Text) ' 8.937 + 5.671 + 20 mL
                      ' Unchecking reactant 2's box drops bromine's 5.671 mL at once, leaving
                      ' 8.937 + 20 = 28.937. Pressing OK then keeps this choice, and the query at
                      ' the end reads it back.
                      ReactantBox(F, 2).Checked = False
                      Assert.Equal("28.937", F.txtTotalVolWt.Text)
                      F.cmdOK.PerformClick()

                      F = OpenTotals(W.mnsToolsShowTotalWeight)
                      ' The known weight is benzene 7.811 g plus bromine about 17.58 g, giving
                      ' 25.391. The 20 mL of solvent is shown separately as 20, so the total is
                      ' 45.391. Cancel leaves the include boxes as they were.
                      Assert.Equal("25.391|20|45.391", F.lblKnownVolWt.Text & "|" & F.lblEstimatedVolWt.Text & "|" & F.txtTotalVolWt.Text) ' the solvent's weight is estimated
                      F.cmdCancel.PerformClick()

                      F = OpenTotals(W.mnsToolsGreenChemistry)
                      ' With 45.391 g in and 12 g of bromobenzene out, PMI is 45.391 / 12 = 3.783.
                      ' The E factor is (45.391 − 12) / 12 = 2.783, and mass productivity is 12 /
                      ' 45.391 × 100 = 26.44 %.
                      Assert.Equal("45.391|12|3.783|2.783|26.44", F.lblTotalInputWeight.Text & "|" & F.lblProdWt.Text & "|" & F.txtPMI.Text & "|" & F.txtEFactor.Text & "|" & F.txtMassProd.Text)
                      F.cmdOKGreenChem.PerformClick()
                      ' Saving again writes the include choices made in the totals windows to the
                      ' Reactants table.
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, FormAnswer("InputSolventVolume", Sub(D)
                                                                CType(D, InputSolventVolume).txtInputSolvent.Text = "20"
                                                                CType(D, InputSolventVolume).cmdOK.PerformClick()
                                                            End Sub), MessageAnswer("Update Database", "Yes"))
        ' Benzene stores 1 for both include columns, while bromine stores 0 for both after its box
        ' was unchecked in the volume window.
        Assert.Equal({"Benzene|1|1", "Bromine|0|0"}, Query("TjJ63", "SELECT [Reactant Name], [Include Reactant Volume], [Include Solvent Volume] FROM Reactants ORDER BY [Reactant Number]"))
    End Sub

    <Fact>
    Public Sub TotalVolume_ShowsTheTotalsPanelInsideTheWindow()
        ' Guards the layout of the totals window: once the form is shown and painted, the result
        ' panel must lie wholly within its client area.
        Dim Page As frOpeningformBase = NewReaction("TjTotalsPanel")
        Dim Bounds, Shown As String
        Answering(Sub()
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbDens1, "0.876")
                      Row(Page.etbBaseValue, "7.811")
                      Page.cmdOK.PerformClick()
                      EnterBox(Page.etbName1)
                      MainWindow().cmdUpdate_Click(Nothing, EventArgs.Empty)
                      Dim F As ShowTotalVolWt = OpenTotals(MainWindow().mnsToolsShowTotalVolume)
                      Application.DoEvents() ' shown and painted, as the user sees it
                      ' The bounds text serves only as the failure message, so a broken layout
                      ' reports where the panel actually landed.
                      Bounds = F.ClientRectangle.ToString() & " " & F.pnlTotalSol_Wt_Result.Bounds.ToString()
                      Shown = F.ClientRectangle.Contains(F.pnlTotalSol_Wt_Result.Bounds) & "|" & F.txtTotalVolWt.Text
                      F.cmdCancel.PerformClick()
                      ' Messages are pumped after Cancel so that the totals window has processed
                      ' its close before the test returns.
                      Application.DoEvents()
                  End Sub)
        Assert.True(Shown = "True|8.917", Shown & " " & Bounds) ' 7.811 g / 0.876 g/mL
    End Sub

    <Fact>
    Public Sub SolutionRules_MolarityFromWeightPercentAndDensityAndBack_RejectsNoDensityAndNoMolecularWeight()
        ' The density is passed as a TextBox because the routine reads it and can rewrite it. A
        ' detached box serves for that.
        Dim Box As New TextBox
        Answering(Sub()
                      Box.Text = "1.19"
                      Assert.Equal("12.08", Format(Val(CalculateSolutionMolarity("36.46", 1, 1, "37", Box)), "0.00"))
                      ' Converting back gives 12.076 M × 36.46 g/mol / (1.19 g/mL × 10) = 37.0
                      ' wt%, so the two routines undo each other.
                      Assert.Equal("37.0", Format(Val(CalculateSolutionConcentration("36.46", "12.076", 1, 1, Box)), "0.0"))
                      Box.Text = "0"
                      ' With density 0 the routine warns, writes 1 into the box and carries on:
                      ' 36.46 % × 1 × 10 / 36.46 = 10.00 M.
                      Assert.Equal("10.00", Format(Val(CalculateSolutionMolarity("36.46", 1, 1, "36.46", Box)), "0.00")) ' density 1 is used
                      Assert.Equal("1", Box.Text)
                      ' An empty molecular weight yields Nothing instead of a number, and it
                      ' raises its own message.
                      Assert.Null(CalculateSolutionMolarity("", 1, 1, "37", Box))
                  End Sub)
        ' The messages are checked after Answering returns, once every message box shown during
        ' the run has been recorded.
        Assert.Contains("The density must be greater than 0. A value of 1 will be used.", Messages)
        Assert.Contains("The Solute molecular weight must be greater than 0.", Messages)
    End Sub

    <Fact>
    Public Sub DilutionRule_RejectsANonNumberAndATargetAboveTheStock()
        HydrochloricAcid("TjDilRule")
        Dim Errors As New List(Of String)
        Answering(Sub() MainWindow().mnsToolsSolutionByDilutionToolStripMenuItem.PerformClick(),
                  FormAnswer("SolutionbyDilutionForm", Sub(D)
                                                           Dim F As SolutionbyDilutionForm = CType(D, SolutionbyDilutionForm)
                                                           ' "1x" cannot be read as a number, so the first
                                                           ' error quotes the text back.
                                                           F.txtTargetMolarity.Text = "1x" : F.txtTargetVolume.Text = "100"
                                                           F.cmdCalculate.PerformClick()
                                                           Errors.Add(F.lblError.Text)
                                                           ' 15 M is above the 12.08 M stock, so no dilution
                                                           ' can reach it. The stock volume label is expected
                                                           ' to stay empty.
                                                           F.txtTargetMolarity.Text = "15"
                                                           F.cmdCalculate.PerformClick()
                                                           Errors.Add(F.lblError.Text & "|" & F.lblStockSolutionVolume.Text)
                                                           F.cmdClose.PerformClick()
                                                       End Sub))
        Assert.Equal({"""1x"" is not a number.", "The target molarity cannot be higher than the stock solution's molarity.|"}, Errors)
    End Sub

    ' ---- helpers ----

    ''' <summary>A new record whose reactant 1 is 37 wt% hydrochloric acid (density of solution 1.19), the current row.</summary>
    Private Shared Function HydrochloricAcid(ByVal name As String) As frOpeningformBase
        Dim Page As frOpeningformBase = NewReaction(name)
        Answering(Sub()
                      Row(Page.etbName1, "Hydrochloric acid") : Row(Page.stbEmpFormula1, "HCl") : Row(Page.etbEquiv1, "1")
                      ClickLabel(Page.lblDensLabel1) : ClickLabel(Page.lblDensLabel1) ' density -> conc(M) -> wt%
                      ' In weight-percent mode the density box holds 37 and the solution-density
                      ' box holds 1.19 g/mL. Together they give the 12.08 M stock that the
                      ' dilution and scratch tests use.
                      Row(Page.etbDens1, "37") : Row(Page.txtDensOfSol1, "1.19")
                      Row(Page.etbBaseValue, "10")
                      Page.cmdOK.PerformClick()
                      ' Entering the name box leaves reactant 1 as the current row, which is the
                      ' row the Tools calculators read.
                      EnterBox(Page.etbName1)
                  End Sub)
        Return Page
    End Function

    ''' <summary>Clicks the Tools item and returns the totals window it shows.</summary>
    Private Shared Function OpenTotals(ByVal Item As ToolStripMenuItem) As ShowTotalVolWt
        Item.PerformClick()
        ' Returns the last ShowTotalVolWt in OpenForms, which is the window just shown by the
        ' click. Last throws if no such window opened.
        Return Application.OpenForms.OfType(Of ShowTotalVolWt)().Last()
    End Function

    ''' <summary>The include box of reactant n (the solvent boxes sit between them).</summary>
    Private Shared Function ReactantBox(ByVal F As ShowTotalVolWt, ByVal n As Integer) As CheckBox
        ' Finds the box by its fixed position: left 30 and top 32 + (n − 1) × 50, so reactant 2
        ' sits at top 82. First throws if nothing is at that spot.
        Return F.Controls.OfType(Of CheckBox)().First(Function(b) b.Left = 30 AndAlso b.Top = 32 + (n - 1) * 50)
    End Function

    ''' <summary>Opens a new database, starts a new record named after it and returns reactant page 1, active.</summary>
    Private Shared Function NewReaction(ByVal name As String) As frOpeningformBase
        OpenNewRecord(name)
        Dim Page As frOpeningformBase = Nothing
        OnUiThread(Sub()
                       ' This runs on the UI thread because the pages are forms. Product page 1 is
                       ' activated first, so that activating reactant page 1 last leaves it as the
                       ' active child.
                       Page = ReactantPages(0)
                       ProductPages(0).Activate()
                       Page.Activate()
                   End Sub)
        Return Page
    End Function

End Class
