Imports System.ComponentModel
Imports Galridex

' 008's reaction header, reactant and product pages and their calculations.
Public Class ReactionPagesTests

    <Fact>
    Public Sub OK_ComputesMolesAndWeightsFromBaseAmountAndEquivalents()
        ' Each test names its own database, so every test starts from a fresh record of its own
        ' with its reactant page 1 active.
        Dim Page As frOpeningformBase = NewReaction("RpJ38")
        Answering(Sub()
                      ' Benzene's 7.811 g in the base box is the amount the other rows are scaled
                      ' from. Each row's equivalents multiply the base row's moles.
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1")
                      Row(Page.etbBaseValue, "7.811")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      ' Worked example: C6H6 weighs 78.11 g/mol, so 7.811 g gives 100.0 mmol.
                      ' Bromine at 1.1 equivalents is 110.0 mmol, and 110.0 mmol times 159.81
                      ' g/mol is 17.579 g, shown as 17.58.
                      Page.cmdOK.PerformClick()
                      Assert.Equal("7.811", Page.lblGrams1.Text)
                      ' Moles are shown in millimoles with four significant figures, which is why
                      ' 0.1 mol reads 100.0.
                      Assert.Equal("100.0", Page.lblMoles1.Text)
                      Assert.Equal("159.81", Page.elbMWtRea2.Text)
                      Assert.Equal("110.0", Page.lblMoles2.Text)
                      Assert.Equal("17.58", Page.lblGrams2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub FormulaLeave_CapitalisesAndWeighs_ErrorForUnreadable_AskAboutAmbiguousCO()
        Dim Page As frOpeningformBase = NewReaction("RpJ37")
        Dim Ambiguity As String = Nothing
        Answering(Sub()
                      ' The formula is typed in lower case and the box rewrites it on leaving.
                      ' Glucose's weight is 6 x 12.011 + 12 x 1.008 + 6 x 15.999 = 180.156, which
                      ' shows as 180.16.
                      Row(Page.stbEmpFormula1, "c6h12o6")
                      Assert.Equal("C6H12O6", Page.stbEmpFormula1.Text)
                      Assert.Equal("180.16", Page.elbMWtRea1.Text)
                      ' A formula that cannot be parsed puts the text Error in the weight box
                      ' instead of a number.
                      Row(Page.stbEmpFormula2, "Qq7")
                      Assert.Equal("Error", Page.elbMWtRea2.Text)
                      ' CO can be read as carbon plus oxygen or as the element Co. Leaving the box
                      ' raises the OptionalMessages dialog, which the answer below captures and
                      ' dismisses.
                      Row(Page.stbEmpFormula3, "CO")
                  End Sub, FormAnswer("OptionalMessages", Sub(Dialog)
                                                              ' The message is read before OK is clicked, while
                                                              ' the dialog still holds it.
                                                              Ambiguity = CType(Dialog, OptionalMessages).lblMessage.Text
                                                              ClickButton(Dialog, "OK")
                                                          End Sub))
        Assert.Contains("ambiguities", Ambiguity)
    End Sub

    <Fact>
    Public Sub FormulaSavedAndReloaded_ShowsOnlyItsText_TakesAClickAndAnEdit()
        Dim Page As frOpeningformBase = NewReaction("RpReload")
        Answering(Sub()
                      ' Two rows are filled and saved so the reload below has something to
                      ' restore.
                      Row(Page.etbName1, "Bromobenzene") : Row(Page.stbEmpFormula1, "C6H5Br")
                      Row(Page.etbName2, "Magnesium") : Row(Page.stbEmpFormula2, "Mg")
                      ' Update asks to confirm the save and Open Database asks for a server and
                      ' database name. The answers after this block supply each of these in turn.
                      MainWindow().cmdUpdate.PerformClick()
                      MainWindow().mnsFileOpenDatabase.PerformClick()
                  End Sub, MessageAnswer("Update Database?", "Yes"), FormAnswer("OpenSQL_DB_Message", Sub(Dialog) ClickButton(Dialog, "OK")),
                  InputAnswer("Server Name", "."), InputAnswer("Database Name", "RpReload"))
        ' The page is read again after the reload rather than kept from before it.
        Page = ReactantPages(0)
        Assert.Equal("C6H5Br", Page.stbEmpFormula1.Text)
        Answering(Sub()
                      ' The page must be active before the click below, so the box receives the
                      ' caret.
                      Page.Activate()
                      ClickBox(Page.stbEmpFormula2, 100) ' after the text: Mono's paint failed on a stale selection anchor
                      ' The click landed past the end of "Mg", so the caret sits at position 2,
                      ' the text's length.
                      Assert.Equal(2, Page.stbEmpFormula2.SelectionStart)
                      Row(Page.stbEmpFormula2, "MgCl2")
                      ' MgCl2 is 24.305 + 2 x 35.45 = 95.205, shown as 95.21.
                      Assert.Equal("95.21", Page.elbMWtRea2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub DensityGivesVolume_MolarityGivesSolutionVolume_WeightPercentGivesSolutionWeight()
        Dim Page As frOpeningformBase = NewReaction("RpDens")
        Answering(Sub()
                      Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbBaseValue, "7.811")
                      Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      ' A plain number in the density box is taken as g/mL, so the row's volume is
                      ' its weight divided by it.
                      Row(Page.etbDens2, "3.1")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("5.671", Page.lblVolWt2.Text) ' 17.58 g / 3.1 g/mL
                      Assert.Equal("mLs", Page.lblReaVol2.Text)
                      ' Each click on the density label moves the box to the next meaning, first
                      ' molar concentration and then weight percent. The unit label of the amount
                      ' changes with it.
                      ClickLabel(Page.lblDensLabel2)
                      Row(Page.etbDens2, "2")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("conc(M)", Page.lblDensLabel2.Text)
                      ' Molarity gives the solution volume: 110 mmol divided by 2 mmol/mL is 55.00
                      ' mL of solution.
                      Assert.Equal("55.00", Page.lblVolWt2.Text) ' 110 mmol / 2 M
                      Assert.Equal("mLs of sol", Page.lblReaVol2.Text)
                      ClickLabel(Page.lblDensLabel2)
                      Row(Page.etbDens2, "50")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("wt%", Page.lblDensLabel2.Text)
                      ' Weight percent gives the solution's weight: 17.58 g is 50 % of 35.16 g of
                      ' solution.
                      Assert.Equal("35.16", Page.lblVolWt2.Text) ' 17.58 g / 50 %
                      Assert.Equal("gs of sol", Page.lblReaVol2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Validating_RejectsTextAfterANumberAndNegatives_LeavesBlankAndZero()
        Dim Page As frOpeningformBase = NewReaction("RpValid")
        Answering(Sub()
                      ' Each of the three invalid entries below should be cut back to its leading
                      ' number. It should also keep the focus and add one "Current Value is
                      ' invalid." message.
                      Page.etbEquiv1.Text = "12abc"
                      Assert.True(Validate(Page.etbEquiv1))
                      Assert.Equal("12", Page.etbEquiv1.Text)
                      ' A minus sign counts as invalid too. The text left behind is the number
                      ' without its sign.
                      Page.etbDens1.Text = "-3"
                      Assert.True(Validate(Page.etbDens1))
                      Assert.Equal("3", Page.etbDens1.Text)
                      ' Only the cancel is checked for the density-of-solution box, not the text
                      ' left in it.
                      Page.txtDensOfSol1.Text = "1.2x"
                      Assert.True(Validate(Page.txtDensOfSol1))
                      ' A blank box and a valid decimal both pass, so they add no message and do
                      ' not hold the focus.
                      Page.etbEquiv2.Text = ""
                      Assert.False(Validate(Page.etbEquiv2))
                      Page.etbEquiv2.Text = "1.5"
                      Assert.False(Validate(Page.etbEquiv2))
                  End Sub)
        ' Exactly three messages are expected, one from each rejected entry above. This count
        ' depends on earlier tests having cleared the shared Messages list.
        Assert.Equal(3, Messages.Where(Function(m) m = "Current Value is invalid.").Count())
    End Sub

    <Fact>
    Public Sub ViewMenuAddsAndRemovesNumberedReactantAndProductPages()
        Dim Window As mdiOpeningForm = MainWindow()
        NewReaction("RpPages")
        Answering(Sub()
                      ' Adding a reactant page gives it the next page number in its caption.
                      Window.mnsViewAddReactantsPage.PerformClick()
                      Assert.Equal(2, ReactantPages.Count)
                      Assert.Equal("Reactant Page 2", ReactantPages(1).Text)
                      ' The first row of page 2 is numbered 7. The row numbering carries on after
                      ' page 1's rows instead of starting again at 1.
                      Assert.Equal("7", ReactantPages(1).lblReaNo1.Text)
                      Window.mnsViewAddProductsPage.PerformClick()
                      Assert.Equal(2, ProductPages.Count)
                      ' The pages added above are the ones removed, which brings each kind back to
                      ' the one page a new record starts with.
                      Window.mnsViewRemoveReactantsPage.PerformClick()
                      Window.mnsViewRemoveProductsPage.PerformClick()
                      Assert.Equal(1, ReactantPages.Count)
                      Assert.Equal(1, ProductPages.Count)
                  End Sub)
    End Sub

    <Fact>
    Public Sub PageEditMenu_CopyPasteInsertAndClearRowsAndPage()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = NewReaction("RpRows")
        Answering(Sub()
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2")
                      Page.Activate()
                      ' Copy acts on the row of the box last entered, which here is row 1.
                      EnterBox(Page.etbName1)
                      Page.mnsEditCopyReactant.PerformClick()
                      ' Before pasting, the page's active control and the entered box are both set
                      ' to row 3.
                      Page.ActiveControl = Page.etbName3
                      EnterBox(Page.etbName3)
                      Page.mnsEditPasteReactant.PerformClick()
                      ' A paste copies the name and the formula together.
                      Assert.Equal("Benzene", Page.etbName3.Text)
                      Assert.Equal("C6H6", Page.stbEmpFormula3.Text)
                      EnterBox(Page.etbName1)
                      ' Inserting at row 1 pushes every row down one. The rows were Benzene,
                      ' Bromine, Benzene and become blank, Benzene, Bromine, Benzene in rows 1 to
                      ' 4.
                      Page.mnsEditInsertReactant.PerformClick()
                      Assert.Equal("", Page.etbName1.Text)
                      Assert.Equal("Benzene", Page.etbName2.Text)
                      Assert.Equal("Bromine", Page.etbName3.Text)
                      EnterBox(Page.etbName3)
                      ' Clearing a row empties that row only, here the Bromine now in row 3.
                      Page.mnsEditClearReactant.PerformClick()
                      Assert.Equal("", Page.etbName3.Text)
                      ' Clearing the page empties every row. That includes row 2's Benzene and row
                      ' 4's formula, which came from the paste and moved down on the insert.
                      Page.mnsEditClearReaPage.PerformClick()
                      Assert.Equal("", Page.etbName2.Text)
                      Assert.Equal("", Page.stbEmpFormula4.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub PageClick_GivesTheClickedBoxTheCaret_AndLeavesItNoMouseCapture()
        Dim Page As frOpeningformBase = NewReaction("RpClick")
        OnUiThread(Sub()
                       ' A first box is clicked so that the second click moves the caret from one
                       ' box to another.
                       ClickBox(Page.etbName1)
                       ClickBox(Page.stbEmpFormula1)
                       ' The focus check is made on the inner edit control returned by Inner, not
                       ' on the composite box around it.
                       Assert.True(Inner(Page.stbEmpFormula1).Focused)
                       ' Under X11 a box that keeps the capture takes the next click, meant for another box.
                       Assert.False(Inner(Page.stbEmpFormula1).Capture)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PageClosedByItsXWhileMonoActivatesIt_JustCloses()
        NewReaction("RpClose")
        Answering(Sub()
                      ' The product page is taken before the reactant page is activated, which
                      ' leaves it the inactive page.
                      Dim Page As ProductsFormBase = ProductPages(0)
                      ReactantPages(0).Activate()
                      ' A click on the X of the inactive page: Mono activates the page on the press (its title bar's
                      ' WM_NCLBUTTONDOWN), and a DoEvents of the page's Enter handlers takes the release, which closes it.
                      Page.BeginInvoke(New MethodInvoker(AddressOf Page.Close))
                      ' The point lies 50 pixels in from the page's left edge and 8 pixels down
                      ' from its top, inside its title bar. It is converted to screen coordinates
                      ' because a non-client mouse message carries screen positions.
                      Dim TitleBar As Point = Page.Parent.PointToScreen(New Point(Page.Left + 50, Page.Top + 8))
                      ' &HA1 is WM_NCLBUTTONDOWN and wParam 2 is HTCAPTION. lParam packs X into
                      ' the low 16 bits and Y into the high 16 bits. Form's protected WndProc is
                      ' called through reflection so the press goes through the page's own
                      ' handling.
                      GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Page, New Object() {Message.Create(Page.Handle, &HA1, New IntPtr(2), New IntPtr(TitleBar.X + (TitleBar.Y << 16)))})
                      ' DoEvents runs the Close queued by BeginInvoke while the press is still
                      ' being handled. The page should simply close, leaving no product page.
                      Application.DoEvents()
                      Assert.Equal(0, ProductPages.Count)
                  End Sub)
    End Sub

    <Fact>
    Public Sub TodayFillsTheRecordDate()
        Dim Window As mdiOpeningForm = MainWindow()
        NewReaction("RpJ33")
        Answering(Sub()
                      ClickLabel(Window.lblToday)
                      ' CStr(Today) formats today's date in the current culture, so the test
                      ' matches whatever short date the machine uses.
                      Assert.Equal(CStr(Today), Window.txtDateFormated.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub WeightLabelClickChangesTheUnitAndTheShownWeights()
        Dim Page As frOpeningformBase = NewReaction("RpJ45")
        Answering(Sub()
                      Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbBaseValue, "7.811")
                      Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      Page.cmdOK.PerformClick()
                      ClickLabel(Page.lblGramsLabel)
                      Page.cmdOK.PerformClick()
                      ' The grams label moves to kilograms, and OK recomputes the rows in the new
                      ' unit: 17.58 g is 0.01758 kg.
                      Assert.Equal("kilograms", Page.lblGramsLabel.Text)
                      Assert.Equal("0.01758", Page.lblGrams2.Text) ' 17.58 g
                      ' The mmoles label changes to moles without another OK. The shown amounts
                      ' are rewritten on the click itself: 110 mmol is 0.1100 mol.
                      ClickLabel(Page.lblMmolesLabel)
                      Assert.Equal("moles", Page.lblMmolesLabel.Text)
                      Assert.Equal("0.1100", Page.lblMoles2.Text) ' 110 mmol
                  End Sub)
    End Sub

    <Fact>
    Public Sub RoundToSigFig_KeepsTheGivenSignificantFigures()
        OnUiThread(Sub()
                       ' Leading zeros are not significant: 0.0123456 kept to 3 figures is 0.0123.
                       Assert.Equal("0.0123", RoundToSigFig(0.0123456, 3))
                       ' 17.5789 kept to 4 figures rounds the third decimal up to give 17.58.
                       Assert.Equal("17.58", RoundToSigFig(17.5789, 4))
                       ' When the figures run out before the decimal point, the rest becomes
                       ' zeros: 123.4 kept to 2 figures is 120.
                       Assert.Equal("120", RoundToSigFig(123.4, 2))
                   End Sub)
    End Sub

    ' ---- helpers ----

    ''' <summary>Opens a new database, starts a new record named after it and returns reactant page 1, active.</summary>
    Private Shared Function NewReaction(ByVal name As String) As frOpeningformBase
        ' The window, record and both first pages come from OpenNewRecord. This helper then only
        ' arranges which page is active.
        OpenNewRecord(name)
        Dim Page As frOpeningformBase = Nothing
        OnUiThread(Sub()
                       ' Page 1 is captured on the UI thread, where the forms live.
                       Page = ReactantPages(0)
                       ProductPages(0).Activate() ' the user clicks the product page, then the reactant page
                       Page.Activate()
                   End Sub)
        Return Page
    End Function

    ''' <summary>Runs the box's Validating handlers as leaving it does; True when they keep the focus there.</summary>
    Private Shared Function Validate(ByVal Box As Control) As Boolean
        ' The handlers set Cancel to hold the focus in the box, so Cancel is what this helper
        ' reports.
        Dim Args As New CancelEventArgs()
        Raise(Box, "OnValidating", Args)
        Return Args.Cancel
    End Function

    <Fact>
    Public Sub CalendarPutsTheChosenDateInTheRecordDate_CancelKeepsIt()
        Dim Window As mdiOpeningForm = MainWindow()
        NewReaction("RpCal")
        ' A fixed date is used so the test is not tied to today.
        Dim Chosen As New Date(2021, 3, 14)
        Answering(Sub() ClickLabel(Window.picCalIcon),
                  FormAnswer("Calendar", Sub(Dialog)
                                             ' The calendar's date is set directly, then OK copies
                                             ' it into the record date as a short date.
                                             CType(Dialog, Calendar).calDate.SetDate(Chosen)
                                             ClickButton(Dialog, "OK")
                                         End Sub))
        Assert.Equal(Chosen.ToShortDateString(), Window.txtDateFormated.Text)
        Answering(Sub() ClickLabel(Window.picCalIcon),
                  FormAnswer("Calendar", Sub(Dialog)
                                             ' A different date is chosen but cancelled. The
                                             ' record date must still show the first one.
                                             CType(Dialog, Calendar).calDate.SetDate(Chosen.AddDays(1))
                                             ClickButton(Dialog, "Cancel")
                                         End Sub))
        Assert.Equal(Chosen.ToShortDateString(), Window.txtDateFormated.Text)
    End Sub

    <Fact>
    Public Sub ExpandBox_EditedTextComesBackIntoTheField()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = NewReaction("RpJ34")
        Answering(Sub()
                      ' Twelve copies of the phrase joined by spaces make 215 characters, long
                      ' enough for the box to show its data indicator.
                      Window.etbSubject.Text = String.Join(" ", Enumerable.Repeat("Grignard addition", 12))
                      Assert.True(Window.etbSubject.DataIndicatorVisible)
                      ' The expand command acts on the box last entered.
                      EnterBox(Window.etbSubject)
                      Window.mnsEditExpandBox.PerformClick()
                      ' Exactly one expander form is expected to be open. Single fails the test if
                      ' there is none or more than one.
                      Dim Expander As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "BoxExpanderForm")
                      ' The expander's edit box is found by name, and OK writes its text back into
                      ' the field that opened it.
                      Expander.Controls("txtBoxValue").Text = "Grignard addition to 4-anisaldehyde"
                      ClickButton(Expander, "OK")
                      Assert.Equal("Grignard addition to 4-anisaldehyde", Window.etbSubject.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAnotherRowsWeightMovesTheBaseValueThere()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ39")
        Answering(Sub()
                      ' Clicking another row's weight asks whether to move the base there. The
                      ' Move Base Value answer below agrees, so row 2 becomes the base with its
                      ' current 17.58 g.
                      ClickLabel(Page.lblGrams2)
                      Assert.Equal(2, BaseValue.Index)
                      Assert.Equal("17.58", Page.etbBaseValue.Text)
                      ' A new base of 31.96 g of bromine is 31.96 / 159.81 = 0.2 mol, shown as
                      ' 200.0 mmol.
                      Row(Page.etbBaseValue, "31.96")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("200.0", Page.lblMoles2.Text)
                      ' Benzene is then 200 / 1.1 = 181.8 mmol, and at 78.11 g/mol that is 14.20
                      ' g.
                      Assert.Equal("14.20", Page.lblGrams1.Text) ' 200/1.1 mmol of benzene
                  End Sub, FormAnswer("BaseValueSolverInput", Sub(Dialog) ClickButton(Dialog, "Move Base Value")))
    End Sub

    <Fact>
    Public Sub ReactantSolver_SetsAWeightByAdjustingItsEquivalents()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ40")
        Dim Statement As String = Nothing
        Answering(Sub()
                      ' The Solver works on the row of the entered box, which here is the bromine
                      ' row.
                      EnterBox(Page.etbName2)
                      Page.mnsEditSolver.PerformClick()
                      ' A target of 31.962 g is 31.962 / 159.81 = 0.2 mol, or 200 mmol. Against
                      ' the base's 100 mmol that needs 2 equivalents.
                      Assert.Equal("2.00000", Page.etbEquiv2.Text) ' the Solver proposes six figures
                      Assert.Equal("31.96", Page.lblGrams2.Text)
                      Assert.Equal("200.0", Page.lblMoles2.Text)
                  End Sub, FormAnswer("Solver", Sub(Dialog)
                                                    CType(Dialog, Solver).txtInputValue.Text = "31.962"
                                                    ' The statement is read before OK closes the dialog.
                                                    ' It should name the row whose equivalents the
                                                    ' Solver changes.
                                                    Statement = CType(Dialog, Solver).lbSolverStatement.Text
                                                    ClickButton(Dialog, "OK")
                                                End Sub),
                  FormAnswer("SolverAdjustedValue", Sub(Dialog) ClickButton(Dialog, "OK")))
        Assert.Contains("by adjusting equivalents of Reactant 2", Statement)
    End Sub

    <Fact>
    Public Sub SolventAmountBoundToAReactantFollowsItsWeight()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ41")
        ' The OK pass recomputes bound solvents only for the record's saved reactants (ReactionData.NoOfReactants).
        Answering(Sub() MainWindow().cmdUpdate.PerformClick(), MessageAnswer("Update Database?", "Yes"))
        Answering(Sub()
                      ' The answer below enters 50 for row 1 and binds it to reactant 1, benzene.
                      ClickLabel(Page.lblSolventVolWt1)
                      Assert.Equal("50", Page.lblSolventVolWt1.Text)
                      ' Doubling the base to 15.622 g gives 200 mmol of benzene. The bound solvent
                      ' scales with it from 50 to 100.
                      Row(Page.etbBaseValue, "15.622")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("100", Page.lblSolventVolWt1.Text) ' solvent amounts: two figures
                      ' The same dialog answer binds row 3 to reactant 1 too. Row 3 has no saved
                      ' reactant, so its amount stays at 50.
                      ClickLabel(Page.lblSolventVolWt3) ' a row with no reactant record
                      Assert.Equal("50", Page.lblSolventVolWt3.Text)
                  End Sub, FormAnswer("InputSolventVolume", Sub(Dialog)
                                                                Dim Input As InputSolventVolume = CType(Dialog, InputSolventVolume)
                                                                Input.txtInputSolvent.Text = "50"
                                                                Input.opYes.Checked = True
                                                                ' The dialog takes the reactant number counting from
                                                                ' 1. The assertion below shows it is saved counting
                                                                ' from 0.
                                                                Input.BindToReactantNumber = 1
                                                                ClickButton(Dialog, "OK")
                                                            End Sub))
    End Sub

    <Fact>
    Public Sub SolventBoundToTheFirstReactant_IsSavedBoundToIt()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ41b")
        ' The first save stores both reactant rows before a solvent is bound to either.
        Answering(Sub() MainWindow().cmdUpdate.PerformClick(), MessageAnswer("Update Database?", "Yes"))
        Answering(Sub() ClickLabel(Page.lblSolventVolWt2),
                  FormAnswer("InputSolventVolume", Sub(Dialog)
                                                       Dim Input As InputSolventVolume = CType(Dialog, InputSolventVolume)
                                                       Input.txtInputSolvent.Text = "50"
                                                       Input.opYes.Checked = True
                                                       Input.BindToReactantNumber = 1
                                                       ClickButton(Dialog, "OK")
                                                   End Sub))
        ' A second save writes the binding, which the query below reads back from the Reactants
        ' table.
        Answering(Sub() MainWindow().cmdUpdate.PerformClick(), MessageAnswer("Update Database?", "Yes"))
        ' The record keeps the binding 0-based: the bromine row (number 1) is bound to reactant 0, benzene.
        Assert.Equal({"0|-100", "1|0"}, Sql("RpJ41b", "SELECT [Reactant Number] || '|' || [Bind to Reactant] FROM Reactants ORDER BY [Reactant Number]"))
    End Sub

    <Fact>
    Public Sub ManualMolecularWeightMarksTheRowMIAndIsUsed()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ42")
        Answering(Sub()
                      ' The click goes to the inner label of the weight box. The dialog below then
                      ' takes a weight of 100 typed by hand.
                      ClickLabel(Page.elbMWtRea2.Controls("lblLabel"))
                      Assert.Equal("MI", Page.lblMF2.Text)
                      ' OK uses the typed weight instead of the one computed from Br2. At 110 mmol
                      ' x 100 g/mol that gives 11.00 g.
                      Page.cmdOK.PerformClick()
                      Assert.Equal("100", Page.elbMWtRea2.Text)
                      Assert.Equal("11.00", Page.lblGrams2.Text) ' 110 mmol x 100
                  End Sub, FormAnswer("ManualMWtInput", Sub(Dialog)
                                                            CType(Dialog, ManualMWtInput).txtMWtInput.Text = "100"
                                                            ClickButton(Dialog, "OK")
                                                        End Sub))
    End Sub

    <Fact>
    Public Sub ProductGramsGivePercentYieldOfTheTheoreticalYield()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ43")
        Dim Product As ProductsFormBase = ProductPages(0)
        Answering(Sub()
                      Row(Product.stbEmpFormula1, "C6H5Br") : Row(Product.etbEquiv1, "1")
                      ' The yield box is left after typing so its handlers take the weighed amount
                      ' before OK.
                      Product.txtGramsYield1.Text = "12.56"
                      LeaveBox(Product.txtGramsYield1)
                      Product.cmdOK.PerformClick()
                      ' The product is 1 equivalent of the 100 mmol base. C6H5Br weighs 157.01
                      ' g/mol, so the theoretical yield is 15.701 g, shown as 15.70.
                      Assert.Equal("15.70", Product.lblTheoYield1.Text) ' 100 mmol x 157.01
                      ' Percent yield is 12.56 / 15.701 x 100 = 79.99 %.
                      Assert.Equal("79.99", Product.lblYield1.Text) ' 12.56 / 15.701
                      ' The same 12.56 g is 12.56 / 157.01 = 0.07999 mol, or 79.99 mmol. It
                      ' matches the percent only because the theoretical amount is 100 mmol.
                      Assert.Equal("79.99", Product.lblMoles1.Text) ' 12.56 g / 157.01
                  End Sub)
    End Sub

    <Fact>
    Public Sub ToggleExponentialSwitchesTheCurrentBoxBothWays()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ46")
        Answering(Sub()
                      EnterBox(Page.etbEquiv2)
                      ' The toggle acts on the entered box and flips the button's caption to say
                      ' the next click turns the format off.
                      Window.cmdToggleFormat.PerformClick()
                      Assert.Equal("1.1E+00", Page.etbEquiv2.Text)
                      Assert.Equal("To&ggle Exponential OFF", Window.cmdToggleFormat.Text)
                      ' The menu item and the button share the toggle, so the menu switches the
                      ' same box back to 1.1.
                      Window.mnsEditToggleExponential.PerformClick()
                      Assert.Equal("1.1", Page.etbEquiv2.Text)
                      ProductPages(0).txtGramsYield1.Text = "12.56"
                      EnterBox(ProductPages(0).txtGramsYield1)
                      Window.cmdToggleFormat.PerformClick()
                      ' A product-page box toggles too: 12.56 becomes 1.256E+01, with as many
                      ' figures as were typed.
                      Assert.Equal("1.256E+01", ProductPages(0).txtGramsYield1.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SignificantFiguresRoundTheComputedAmounts()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ47")
        Answering(Sub()
                      Window.mnsEditSignificantFigures.PerformClick()
                      ' Exactly one SignificantFigures dialog is expected open after the menu
                      ' click.
                      Dim Figures As SignificantFigures = Application.OpenForms.OfType(Of SignificantFigures)().Single()
                      Figures.nudWeightMoles.Value = 3
                      ClickButton(Figures, "OK")
                      ' At 3 figures, 17.579 g shows as 17.6 and 110.0 mmol as 110. The new
                      ' setting applies when the dialog closes, without an OK on the page.
                      Assert.Equal("17.6", Page.lblGrams2.Text)
                      Assert.Equal("110", Page.lblMoles2.Text)
                      Window.mnsEditSignificantFigures.PerformClick()
                      Figures = Application.OpenForms.OfType(Of SignificantFigures)().Single()
                      ' The setting outlives the test, so it is put back to 4 for the tests that
                      ' follow.
                      Figures.nudWeightMoles.Value = 4 ' back, for the tests after
                      ClickButton(Figures, "OK")
                      Assert.Equal("17.58", Page.lblGrams2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub BaseValueQuestion_CancelKeepsTheBase_VolumeNeedsADensity()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ39b")
        Answering(Sub()
                      ' The Cancel answer below declines moving the base, so row 1 stays the base
                      ' with its 7.811 g.
                      ClickLabel(Page.lblGrams2)
                      Assert.Equal(1, BaseValue.Index)
                      Assert.Equal("7.811", Page.etbBaseValue.Text)
                      ' The bromine row has no density, molarity or weight percent, so its volume
                      ' cannot be set. A message is shown and the base stays on row 1.
                      ClickLabel(Page.lblVolWt2)
                      Assert.Equal(1, BaseValue.Index)
                  End Sub, FormAnswer("BaseValueSolverInput", Sub(Dialog) ClickButton(Dialog, "Cancel")))
        Assert.Contains("A Density, Molar Concentration, or Weight Percent is required before a value can be set in this box.", Messages)
    End Sub

    <Fact>
    Public Sub MolesLabelExplainsThenTheSolverSetsMolesByAdjustingEquivalents()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpInd")
        Answering(Sub()
                      ' Clicking the moles label first shows an explanation and then opens the
                      ' Solver. The Solver answer asks for 200 mmol.
                      ClickLabel(Page.lblMoles2)
                      Assert.Equal("2.00000", Page.etbEquiv2.Text) ' 200 mmol / 100 mmol of the base
                      Assert.Equal("200.0", Page.lblMoles2.Text)
                      Assert.Equal("31.96", Page.lblGrams2.Text)
                  End Sub, FormAnswer("IndirectInputBoxMsg", Sub(Dialog) ClickButton(Dialog, "OK")),
                  FormAnswer("Solver", Sub(Dialog)
                                           CType(Dialog, Solver).txtInputValue.Text = "200"
                                           ClickButton(Dialog, "OK")
                                       End Sub),
                  FormAnswer("SolverAdjustedValue", Sub(Dialog) ClickButton(Dialog, "OK")))
    End Sub

    <Fact>
    Public Sub ProductSolver_SetsTheTheoreticalYieldByAdjustingTheBaseWeight()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ40p")
        ' The product page is taken before the Solver changes the base on the reactant page.
        Dim Product As ProductsFormBase = ProductPages(0)
        Answering(Sub()
                      Row(Product.stbEmpFormula1, "C6H5Br") : Row(Product.etbEquiv1, "1")
                      ' OK computes the product's theoretical yield before the Solver is asked to
                      ' change it.
                      Product.cmdOK.PerformClick()
                      EnterBox(Product.etbName1)
                      Product.mnsEditSolver.PerformClick()
                      ' 31.402 g of product at 157.01 g/mol is 200 mmol, so the base must be 200
                      ' mmol of benzene. That is 0.2 x 78.11 = 15.6220 g, shown with six figures
                      ' as the Solver writes it.
                      Assert.Equal("15.6220", Page.etbBaseValue.Text) ' 31.402 g x 78.11 / 157.01
                      Assert.Equal("31.40", Product.lblTheoYield1.Text)
                      Assert.Equal("200.0", Page.lblMoles1.Text)
                  End Sub, FormAnswer("Solver", Sub(Dialog)
                                                    CType(Dialog, Solver).txtInputValue.Text = "31.402"
                                                    ClickButton(Dialog, "OK")
                                                End Sub),
                  FormAnswer("SolverAdjustedValue", Sub(Dialog) ClickButton(Dialog, "OK")))
    End Sub

    <Fact>
    Public Sub KilogramsAndBackKeepTheBaseAmount()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpKg")
        Answering(Sub()
                      ' Switching to kilograms rewrites the base box too: 7.811 g becomes
                      ' 0.00781100 kg, shown with six significant figures.
                      Window.mnsLabelsWeight_Kilograms.PerformClick()
                      Assert.Equal("0.00781100", Page.etbBaseValue.Text)
                      Assert.Equal("0.00781100", Page.lblGrams1.Text)
                      ' Switching back gives 7.81100 g. The same base amount comes back, so
                      ' bromine is still 17.58 g.
                      Window.mnsLabelsWeight_Grams.PerformClick()
                      Assert.Equal("7.81100", Page.etbBaseValue.Text)
                      Assert.Equal("17.58", Page.lblGrams2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub VolumeLabelClickShowsLitres()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpVol")
        Answering(Sub()
                      Row(Page.etbDens2, "3.1")
                      Page.cmdOK.PerformClick()
                      ' The volume label moves to liters and OK recomputes the row: 5.671 mL is
                      ' 0.005671 L.
                      ClickLabel(Page.lblReaVol2)
                      Page.cmdOK.PerformClick()
                      Assert.Equal("liters", Page.lblReaVol2.Text)
                      Assert.Equal("0.005671", Page.lblVolWt2.Text) ' 5.671 mL
                  End Sub)
    End Sub

    <Fact>
    Public Sub PageFieldMarkerOpensTheExpanderAndCancelLeavesTheField()
        Dim Page As frOpeningformBase = NewReaction("RpJ34b")
        ' Two copies joined by a space make 75 characters, long enough to show the data indicator.
        Dim LongName As String = String.Join(" ", Enumerable.Repeat("tetrakis(triphenylphosphine)palladium", 2)) ' within the column's 100 characters
        Answering(Sub()
                      Page.etbName1.Text = LongName
                      ' The indicator's protected OnClick is called through reflection, as a click
                      ' on it would call it.
                      Page.etbName1.Controls("picDataIndicator").GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Page.etbName1.Controls("picDataIndicator"), New Object() {EventArgs.Empty})
                      Dim Expander As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "BoxExpanderForm")
                      Assert.Equal(LongName, Expander.Controls("txtBoxValue").Text)
                      Expander.Controls("txtBoxValue").Text = "Pd(PPh3)4"
                      ' Cancel discards the edit made in the expander, so the field keeps the long
                      ' name.
                      ClickButton(Expander, "Cancel")
                      Assert.Equal(LongName, Page.etbName1.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub GramsYieldValidating_RejectsTextAfterTheNumber()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ43v")
        Dim Product As ProductsFormBase = ProductPages(0)
        ' Messages is a shared list, so it is emptied first to make the exact comparison below
        ' hold.
        Messages.Clear()
        Answering(Sub()
                      ' The trailing unit letter is invalid. The box keeps 12.5 and holds the
                      ' focus.
                      Product.txtGramsYield1.Text = "12.5g"
                      Assert.True(Validate(Product.txtGramsYield1))
                      Assert.Equal("12.5", Product.txtGramsYield1.Text)
                  End Sub)
        Assert.Equal({"Current Value is invalid."}, Messages)
        ' It is emptied again because the reactant-page validation test counts its own messages.
        Messages.Clear() ' the reactant-page validation test counts these
    End Sub

    <Fact>
    Public Sub Solver_RefusesAReactantWithoutAMolecularWeight()
        Dim Page As frOpeningformBase = BenzeneAndBromine("RpJ40x")
        ' The list is cleared so the two messages asserted at the end come from this test.
        Messages.Clear()
        Answering(Sub()
                      ' Toluene gets a name but no formula, so its row has no molecular weight for
                      ' the Solver to work from.
                      Row(Page.etbName3, "Toluene")
                      EnterBox(Page.etbName3)
                      Page.mnsEditSolver.PerformClick()
                      ' The Solver refuses, so the row's equivalents box stays blank.
                      Assert.Equal("", Page.etbEquiv3.Text)
                      ' Row 4 is empty. Setting its weight of solution asks for a density of
                      ' solution first, and the message answer below dismisses that request.
                      ClickLabel(Page.lblWeightOfSolution4) ' a row with no reactant
                  End Sub, FormAnswer("Solver", Sub(Dialog)
                                                    CType(Dialog, Solver).txtInputValue.Text = "10"
                                                    ClickButton(Dialog, "OK")
                                                End Sub), MessageAnswer("A Density of Solution value is required", "OK"))
        Assert.Contains("Cannot use Solver in this situation", Messages)
        Assert.Contains("A Density of Solution value is required before a value can be set in this box.", Messages)
    End Sub

    ''' <summary>A new record with benzene (7.811 g, the base) and 1.1 equivalents of bromine, computed.</summary>
    Private Shared Function BenzeneAndBromine(ByVal name As String) As frOpeningformBase
        Dim Page As frOpeningformBase = NewReaction(name)
        Answering(Sub()
                      ' Benzene is entered first with 1 equivalent, so row 1 holds the base
                      ' amount.
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1")
                      Row(Page.etbBaseValue, "7.811")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      ' OK computes every row, so the helper's callers start with 100.0 mmol of
                      ' benzene and 110.0 mmol, or 17.58 g, of bromine.
                      Page.cmdOK.PerformClick()
                  End Sub)
        Return Page
    End Function

End Class
