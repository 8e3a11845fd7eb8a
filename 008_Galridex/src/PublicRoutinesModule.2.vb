' Fills the reaction worksheet's reactant and product pages from the Reactants and Products lists,
' and refreshes a formula box with its weight label. PopulateForms_ClearText clears every slot and
' then calls PopulateForm once per page. PopulateForm works out how many of the page's six slots
' are occupied and calls AssignReaProValuesToPages for each one. AssignReaProValuesToPages turns a
' page and slot into a 1-based list position, or into a paste target, and writes one record into
' that slot's controls. PopulateForm then reads BaseValue's moles and equivalence, so it must run
' after the first page's slots are written. The shared PopulatingForms flag is raised during
' filling and lowered at the end of PopulateForm and PopulateForms_ClearText.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ScriptTextBox
Imports System.Math

Partial Module PublicRoutinesModule

    ''' <summary>
    ''' Assigns the box text to MolControl and reads MolecularFormula back, so the box shows
    ''' MolControl's form of the formula. It then repaints the whole text with script formatting and
    ''' sets the weight label. An ambiguity dialog may follow.
    ''' </summary>
    Friend Sub UpdateEmpFormulaBox(ByVal ScriptTextBox As ScriptTextBox.ScriptTextBox, ByVal MWtLabel As ExpandLabel.ExpandLabel)

        Dim i As Integer
        Dim TextLength As Integer
        Dim s1 As String

        ' Blank or whitespace-only text empties the weight label and returns before MolControl is
        ' touched.
        With ScriptTextBox
            ' Blank or whitespace text returns before MolControl is touched, after the weight label
            ' is emptied.
            If .Text.Trim = "" Then
                MWtLabel.Text = ""
                Exit Sub
            End If
            MolControl.MolecularFormula = ScriptTextBox.Text

            ' Reading the formula back keeps the box text, the weight and MFAmbiguity all based on
            ' the same parsed text.
            .Text = MolControl.MolecularFormula
            TextLength = Len(ScriptTextBox.Text)
            ' The repaint covers the whole text, from position 0 through TextLength characters.
            i = 0

            'Paints the text on the form
            'Does mol form textbox with script text control
            .TextPasted(i, TextLength) 'When Changed to .TextChanged blinking occurs
            ' A weight of exactly 0.1 is shown as "Error" and 0 leaves the label empty. With
            ' SetMWto2Places, "#.00" gives two decimals, so 180.156 shows as "180.16" and 0.5
            ' shows as ".50". Without it, the full CStr value is shown.
            If MolControl.MolecularWeight = 0.1 Then
                MWtLabel.Text = "Error"
            ElseIf MolControl.MolecularWeight = 0 Then
                MWtLabel.Text = ""
            Else
                If SigFig.SetMWto2Places Then
                    MWtLabel.Text = Format(CSng(MolControl.MolecularWeight), "#.00")
                Else
                    MWtLabel.Text = CStr(MolControl.MolecularWeight)
                End If
            End If
            ' The dialog appears only when MolControl reports an ambiguity and the user has not
            ' opted out earlier.
            If MolControl.MFAmbiguity And Not (ConfigurationValuesToSave.MessageMFAmbAtoms) Then
                ' The message wraps MolControl's interpretation text between two fixed sentences.
                s1 = "The molecular formula contains the following ambiguities:" & vbCr & MolControl.AAInterpretationString & "Insure the molecular formula is what you intended."
                Dim frm As New OptionalMessages
                With frm
                    .lblMessage.Text = s1
                    .Text = "GALRIDEX Ambiguous Molecular Formula"
                    .chbDontShow.Checked = False
                    .ShowDialog()
                    ' The opt-out is saved only when the dialog closes with OK and the box is
                    ' ticked. Any other close stores False, so the dialog shows again next time.
                    If .DialogResult = Windows.Forms.DialogResult.OK And .chbDontShow.Checked Then
                        ConfigurationValuesToSave.MessageMFAmbAtoms = True
                    Else
                        ConfigurationValuesToSave.MessageMFAmbAtoms = False
                    End If
                End With
                ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
                ' released here.
                frm.Dispose()
            End If
        End With
    End Sub

#Region " User Interface At Startup "

    ''' <summary>
    ''' Clears every reactant and product slot and then refills the pages in order. With
    ''' ClearFormsOnly True, it stops after clearing.
    ''' </summary>
    Public Sub PopulateForms_ClearText(Optional ByVal ClearFormsOnly As Boolean = False)
        'INTENTION: This sub procedure populates the form/screen based on the 
        '           current reactant index position.

        Dim ReaPageCount As Integer
        Dim ProPageCount As Integer

        ' The wait cursor stays up until PopulateForm restores the default cursor at its end.
        Cursor.Current = Cursors.WaitCursor

        ReaPageCount = ReactantPages.Count
        'reactants
        ProPageCount = ProductPages.Count
        ' PopulateForm also sets this flag to True on entry and to False on exit for each page.
        PopulatingForms = True

        'This code clears both pages.
        If ReaPageCount > 0 Then
            ' The range runs from slot 1 to the number of name boxes, so every slot on every
            ' reactant page is cleared, not just the first page.
            ClearReactantPage(1, ReactantPages.ReaNameEXPBox.Count)
        End If
        If ProPageCount > 0 Then
            ' Product slots are cleared the same way, across all product pages.
            ClearProductPage(1, ProductPages.ProNameEXPBox.Count)
        End If

        ' Returning here skips all PopulateForm calls, so the pages stay blank.
        If ClearFormsOnly = True Then
            Exit Sub
        End If

        'Assign data to Reactant and Product Pages and Forms
        If ReaPageCount > 0 Then
            ' Each page number drives the six-slot range that PopulateForm and
            ' AssignReaProValuesToPages compute.
            For I As Integer = 1 To ReaPageCount
                'SIDE EFFECTS: Uses ReactantClass and Reactant array, Product Class and 
                '             Product array, and SolventBinding Class SolventBinding array
                '             to populate public ReactantPages, ProductPages, and SolventVolWtOfLabels_Functions arrays.
                PopulateForm(I, FormType.ReactantPageForm) 'Form Call
            Next
        End If
        If ProPageCount > 0 Then
            ' Product pages are filled after all reactant pages.
            For I As Integer = 1 To ProPageCount
                'SIDE EFFECTS: Uses ReactantClass and Reactant array, Product Class and 
                '             Product array, and SolventBinding Class SolventBinding array
                '             to populate public ReactantPages, ProductPages, and SolventVolWtOfLabels_Functions arrays.
                PopulateForm(I, FormType.ProductPageForm) 'Form Call
            Next
        End If
        PopulatingForms = False
    End Sub

    ''' <summary>
    ''' Sets the page's unit labels, writes each occupied slot, and then updates BaseValue's moles
    ''' amount and equivalence. PageNo is 1-based, while the page collections are indexed from 0.
    ''' </summary>
    Public Sub PopulateForm(ByVal PageNo As Integer, ByVal FormPageType As FormType)
        'PURPOSE:    This procedure populates the reactant and product pages.
        '            When the procedure is called the reactant array
        '            elements values are used to set the state 
        '            of the components on the form. 

        'I is each reactant on the page for reactant pages.  The page
        'displays six reactants.  For PageNo 1, I ranges from 1-6.  For 
        'PageNo > 1 I ranges from 6n-5 to 6n.  For example, PageNo 3 I 
        'ranges from 13 to 18.
        Dim Cnt As Integer
        Dim Beg As Integer
        Dim PagesOnForm As Integer
        Dim End1 As Integer

        PopulatingForms = True
        Cursor.Current = Cursors.WaitCursor
        Beg = ((PageNo - 1) * 6) + 1
        End1 = Beg + 5

        'This section sets the labels on both forms to the appropriate
        'moles/mmole value for all reactants/products.
        If FormPageType = FormType.ReactantPageForm Then
            ' Label texts come from the reaction's current moles and weight unit settings.
            ReactantPages.Item(PageNo - 1).lblMmolesLabel.Text = MolesLabelText(ReactionData.MolesLabel)
            'This section populates the reactant pages.
            Cnt = Reactants.Count
            ReactantPages.Item(PageNo - 1).lblGramsLabel.Text = GramsLabelText(ReactionData.WeightLabel)
            ' Only the first reactant page repositions the base value box and shows
            ' BaseValue.Amount. Comparing a String with Nothing is also True for "", so an empty
            ' amount leaves the box untouched.
            If PageNo - 1 = 0 Then
                RepositionBaseValueBox_Solver(Nothing, True, False)
                If BaseValue.Amount <> Nothing Then
                    ReactantPages.Item(0).etbBaseValue.Text = BaseValue.Amount.Trim
                End If
            End If
        Else
            ' Product pages get three labels: moles, amount/yield and theoretical yield, all
            ' following the same unit settings.
            ProductPages.Item(PageNo - 1).lblMmolesLabel.Text = MolesLabelText(ReactionData.MolesLabel)
            ProductPages.Item(PageNo - 1).lblAmt.Text = AmountYieldLabelText(ReactionData.WeightLabel)
            ProductPages.Item(PageNo - 1).lblTheoYield.Text = TheoYieldLabelText(ReactionData.WeightLabel)
            Cnt = Products.Count
        End If
        ' Example with 13 records: 13 \ 6 + 1 = 3, so pages 1 and 2 get 6 slots, page 3 gets 13
        ' Mod 6 = 1, and pages 4 and up get 0. With 12 records, page 3 gets 12 Mod 6 = 0, so it
        ' writes nothing.
        If PageNo < (Cnt \ 6) + 1 Then
            PagesOnForm = 6
        ElseIf PageNo > (Cnt \ 6) + 1 Then
            PagesOnForm = 0
        Else
            PagesOnForm = Cnt Mod 6 'Cnt 13 mod 6 = 1, 5 mod 6 = 5, 4 mod 6 = 4
        End If
        For I As Integer = 1 To PagesOnForm  '1 to 6, 1 to 6, 1 to 4
            'SIDE EFFECTS: I ranges from 1 to 6.  For PageNo 2 to Reactant Page Count
            '              I ranges from 6 to 6 for PageNo = Reactant Page Count
            'This call uses ReactantClass and Reactant array, Product Class and Product array,
            '        and SolventBinding class SolventBinding array.  It populates SolventPages ArrayList (declared in
            '        Public VariablesModule.vb) and SolventVolWtOfLabels Array (declared in WorkUserInterfaceForm.vb
            AssignReaProValuesToPages(I, PageNo, FormPageType)  'Call ReaPro
        Next

        'If Base has a value and is a Reactant
        If PageNo = 1 And FormPageType = FormType.ReactantPageForm Then
            'The Base value was already set
            If BaseValue.Index = 0 Then
                ' An unset base index of 0 is treated as slot 1 on both paths.
                BaseValue.Index = 1
            End If
            'These two lines populate the base moles amount and
            'Equiva amount
            BaseValue.MolesAmount = CSng(Val(CType(ReactantPages.MolesAmountLabel(BaseValue.Index), Label).Text)) * MolesFactor
            BaseValue.Equiv = Val(CType(ReactantPages.EquivalenceEXPBox(BaseValue.Index), ExpandTextBox.ExpandTextBox).Text)
        Else
            ' For any other page, the base values come from the Reactants list at Index - 1
            ' instead of from the controls.
            If BaseValue.Index = 0 Then
                BaseValue.Index = 1
            End If
            ' A missing base reactant sets both base values to zero.
            If Reactants(BaseValue.Index - 1) Is Nothing Then
                BaseValue.MolesAmount = 0
                BaseValue.Equiv = 0
            Else
                BaseValue.MolesAmount = Reactants(BaseValue.Index - 1).MolesAmount * MolesFactor
                ' A Nothing equivalence is replaced by "" in the record itself. In that case, and
                ' when it is blank, BaseValue.Equiv keeps its previous value.
                If Reactants(BaseValue.Index - 1).Equivalence = Nothing Then
                    Reactants(BaseValue.Index - 1).Equivalence = ""
                Else
                    If Reactants(BaseValue.Index - 1).Equivalence.Trim <> "" Then
                        BaseValue.Equiv = CSng(Reactants(BaseValue.Index - 1).Equivalence)
                    End If
                End If
            End If
        End If
        ' Form.ActiveForm is Nothing when none of the application's forms is active. The empty
        ' Catch lets the routine go on to reset its flags in that case.
        Try
            Cursor.Current = Cursors.[Default]
            Form.ActiveForm.Cursor = Cursors.[Default]
        Catch fgh As Exception

        End Try
        ' Both flags are cleared whichever branch ran above.
        PopulatingForms = False
        MoveButtonClicked = False
    End Sub

    ''' <summary>
    ''' FormPageType picks which kind of record is read, a reactant or a product. CopyReaLabels and
    ''' CopyProLabels then pick which page receives it. So a reactant record can land on a product
    ''' page, and a product record on a reactant page, when pasting.
    ''' </summary>
    Public Sub AssignReaProValuesToPages(ByVal intCount As Integer, ByVal PageNo As Integer, ByVal FormPageType As FormType,
                                        Optional ByVal IsPaste As Boolean = False, Optional ByVal PasteToIndex As Integer = 0,
                                        Optional ByVal PasteToPageNo As Integer = 0, Optional ByVal CopyReaPro As Boolean = False,
                                        Optional ByVal CopyPasteToForm As FormType = FormType.ReactantPageForm)
        'Intention: This sub populates text boxes on the reactant pages with data and
        '           populates the labels on the products page.
        '           CopyReaPro allows copying of only the reactants or products
        '           depending on supplied parameters.  If neither reactant/product
        '           was selected then use max reactant and product pages to assign 
        '           values. Otherwise just assign reactant or product pages specified 
        '           (intuitive and practical).
        '           PasteToIndex, PasteToPage and CopyPasteToForm are only used when
        '           there is a page and form chosen to paste data into.
        Dim i As Integer
        'Declarations for data movement
        Dim tReaSolventVolWtOfLabels As SolventVolWtOfLabelsClass
        Dim DensConcWtPerLabelClass As DensConcWtLabelClass
        Dim SolventDensOfSolutionLabel As SolventDensOfSolutionLabelClass
        Dim varSolventVolWtOf As Single
        Dim varYield As String
        Dim varMolesAmount As String
        Dim varTheoYield As String
        Dim varMolWeight As String
        Dim varWeightAmount As String
        Dim varDensity As Single
        Dim varDensConcWtPerLabel As Short
        Dim CopyReaLabels As Boolean
        Dim CopyProLabels As Boolean
        Dim CopyReactants As Boolean
        Dim CopyProducts As Boolean

        ' i is the 1-based source position. For example, page 2, slot 3 gives 9, which reads
        ' Reactants(8) or Products(8), or the record whose Number is 8.
        i = ((PageNo - 1) * 6) + intCount
        ' Without a paste, the target slot is the same as the source. With a paste, the incoming
        ' PasteToIndex is a slot on PasteToPageNo, so page 3, slot 2 becomes target 14.
        If Not IsPaste Then
            PasteToIndex = ((PageNo - 1) * 6) + intCount
        Else
            PasteToIndex = ((PasteToPageNo - 1) * 6) + PasteToIndex
        End If

        'This block allows the getting of labels from opposite pages. Ex: Reactant
        'Labels can be obtained while, on a product page. When CopyReaPro = False
        'this block allows labels to be obtained from opposite pages. In normal
        ' assignment you only get the labels from your own page. So when
        'copyReaPro is false you get labels from the products page into your reactant 
        'page assignment and visa versa.
        If ClipboardReactantCopied Then
            ' A reactant on the clipboard sets CopyReaLabels for a reactant form or CopyProducts
            ' for a product form. A product on the clipboard sets CopyReactants or CopyProLabels.
            ' Only CopyReaLabels and CopyProLabels steer the branches below.
            If CopyPasteToForm = FormType.ReactantPageForm Then
                CopyReaLabels = True
            Else
                CopyProducts = True
            End If
        Else
            If CopyPasteToForm = FormType.ReactantPageForm Then
                CopyReactants = True
            Else
                CopyProLabels = True
            End If
        End If

        ' In a normal fill, both flags are True, so each record goes to its own kind of page. Only
        ' a copy with CopyReaPro True can route a record to the opposite page.
        If Not CopyReaPro Then
            CopyReaLabels = True
            CopyProLabels = True
        End If

        If FormPageType = FormType.ReactantPageForm Then
            If CopyReaLabels Then
                ' The record starts as a new Reactant, so an unmatched position shows an empty
                ' record. Because the loop has no early exit, the last record whose Number equals
                ' i - 1 wins.
                Dim Reactant As New ReactantClass.Reactant
                If IsPaste Then
                    Reactant = ClipboardReactantData 'don't display solvent yet
                Else
                    For Rea As Integer = 0 To Reactants.Count - 1
                        If i - 1 = Reactants(Rea).Number Then
                            Reactant = Reactants(Rea)
                        End If
                    Next
                End If
                ' The slot's solvent binding copies the record's settings. BindToReactant is
                ' stored as the record's value plus one, so 0 becomes 1.
                tReaSolventVolWtOfLabels = ReactantPages.SolventVolWtOfLabels(PasteToIndex)
                varSolventVolWtOf = Reactant.SolventVolWt 'SolventsOf.SolventVolWt
                With CType(ReactantPages.SolventBinding(PasteToIndex), SolventBindingClass)
                    .BindSolvent = Reactant.BindSolvent
                    .SolventFactor = Reactant.SolventFactor
                    .BindToReactant = Reactant.BindToReactant + 1
                End With
                ' Any label type other than volume falls to weight, and each type takes its text
                ' from its own unit setting.
                If Reactant.SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume Then
                    tReaSolventVolWtOfLabels.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
                    tReaSolventVolWtOfLabels.LabelObject.Text = SolventVolWtOfVolLabelText(ReactionData.VolumeLabel)
                Else
                    tReaSolventVolWtOfLabels.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight
                    tReaSolventVolWtOfLabels.LabelObject.Text = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
                End If
                CType(ReactantPages.SolventNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Reactant.SolventName
                ' The amount is shown as a positive number, rounded to ReactionData.SolventSigFig.
                ' A zero amount leaves the label empty.
                varSolventVolWtOf = Abs(varSolventVolWtOf)
                If varSolventVolWtOf = 0 Then
                    CType(ReactantPages.SolventAmtLabel(PasteToIndex), Label).Text = ""
                Else
                    CType(ReactantPages.SolventAmtLabel(PasteToIndex), Label).Text = _
                            RoundToSigFig(varSolventVolWtOf, ReactionData.SolventSigFig)
                End If
                'Sets density/concentration labels
                DensConcWtPerLabelClass = _
                    CType(ReactantPages.DensConcWtLabel(PasteToIndex), DensConcWtLabelClass)
                ' The record's density/concentration/weight choice is converted to Short and
                ' applied as the label state.
                varDensConcWtPerLabel = CShort(Reactant.DensConcWtPerLabel)
                DensConcWtPerLabelClass.SetTo = varDensConcWtPerLabel
                'Sets density text ****************************************

                If Reactant.Density <> "" Then varDensity = Reactant.Density
                ' varDensity starts at 0 and is set only from a non-empty Density string. So both
                ' an empty density and "0" clear the box, while any other value shows the original
                ' string.
                If varDensity = 0 Then
                    CType(ReactantPages.DensityEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                Else
                    CType(ReactantPages.DensityEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = _
                    Reactant.Density
                End If

                AdjustVolumeLabels(PasteToIndex)

                SolventDensOfSolutionLabel = _
                       CType(ReactantPages.SolventDensOfSolutionLabel(PasteToIndex), SolventDensOfSolutionLabelClass)

                ' A nonzero SetTo copies the record's density-of-solution label type. Zero leaves
                ' that label as it was.
                If DensConcWtPerLabelClass.SetTo Then
                    SolventDensOfSolutionLabel.SetTo = _
                        CType(Reactant.SolventDensOfSolutionLabel, SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes)
                End If
                AdjustSolventVolDensOfSolutionLabels(PasteToIndex, IsPaste)

                ' The reactant name is written after the solvent and density fields are done.
                CType(ReactantPages.ReaNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Reactant.Name

                varMolWeight = CStr(Reactant.MolWeight)

                ' Same display rule as the formula box: 0 shows empty, 0.1 shows "Error", and
                ' anything else shows either two decimals or the raw value.
                If Val(varMolWeight) = 0 Then
                    CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = ""
                ElseIf Val(varMolWeight) = 0.1 Then
                    CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = "Error"
                Else
                    If SigFig.SetMWto2Places Then
                        CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = Format(CType(varMolWeight, Single), "#.00")
                    Else
                        CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = varMolWeight
                    End If
                End If

                ' A manually entered weight shows "MI" in ManualInputMWColor. Otherwise the title
                ' reads "MF" in the clickable color.
                If Reactant.ManualMWInput Then
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                Else
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ClickableLabelColor
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).Text = "MF"
                End If
                ' The flag is also written into the Reactants list at the target slot. This
                ' requires Reactants to have an element at PasteToIndex - 1.
                Reactants(PasteToIndex - 1).ManualMWInput = Reactant.ManualMWInput

                ' A String equal to Nothing also includes "", so an empty RTF clears the box.
                ' Whitespace-only RTF leaves the box unchanged, and only non-blank RTF replaces
                ' it.
                If Reactant.MolFormulaRTF = Nothing Then
                    CType(ReactantPages.MolFormulaSTXBox(PasteToIndex), ScriptTextBox.ScriptTextBox).RTF = ""
                ElseIf Reactant.MolFormulaRTF.Trim <> "" Then
                    CType(ReactantPages.MolFormulaSTXBox(PasteToIndex), ScriptTextBox.ScriptTextBox).RTF = _
                        Reactant.MolFormulaRTF
                End If
                'equivalence
                If Reactant.Equivalence = Nothing Then
                    ' Nothing or "" shows an empty equivalence box.
                    CType(ReactantPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                Else
                    CType(ReactantPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = _
                        Reactant.Equivalence
                End If

                ' Density of solution is copied as is, with no zero check.
                CType(ReactantPages.DensOfSolutionTXTBox(PasteToIndex), TextBox).Text = Reactant.DensOfSolution
            Else
                ' Reactant record shown on a product page. Outside a paste, it is taken by
                ' position, Reactants(i - 1), not by matching Number as above.
                Dim Reactant As ReactantClass.Reactant
                If IsPaste Then
                    Reactant = ClipboardReactantData 'don't display solvent yet
                Else
                    Reactant = Reactants(i - 1)
                End If
                CType(ProductPages.ProNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Reactant.Name

                varMolWeight = CStr(Reactant.MolWeight)

                ' Unlike the reactant-page path, the weight is never formatted to two decimals
                ' here.
                If Val(varMolWeight) = 0 Then
                    CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = ""
                ElseIf Val(varMolWeight) = 0.1 Then
                    CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = "Error"
                Else
                    CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = varMolWeight
                End If
                If Reactant.ManualMWInput Then
                    'Label
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                Else
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ClickableLabelColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MF"
                End If
                ' The manual-weight flag is written into the Products list at the target slot.
                Products(PasteToIndex - 1).ManualMWInput = Reactant.ManualMWInput


                ' A reactant has no product weight amount, so the box is emptied.
                CType(ProductPages.WeightAmount(PasteToIndex), TextBox).Text = ""
                If Reactant.ManualMWInput Then
                    'Label
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                End If

                ' The RTF is assigned without the Nothing or blank checks used elsewhere.
                CType(ProductPages.MolFormulaSTXBox(PasteToIndex), ScriptTextBox.ScriptTextBox).RTF = _
                        Reactant.MolFormulaRTF
                'equivalence
                If Reactant.Equivalence = Nothing Then
                    CType(ProductPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                Else
                    CType(ProductPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = _
                        Reactant.Equivalence
                End If
            End If
        Else
            ' Product record shown on its own product page.
            If CopyProLabels Then
                ' The record starts as a new Product, and the last record whose Number equals i -
                ' 1 replaces it.
                Dim Product As New ProductClass.Product
                If IsPaste Then
                    Product = ClipboardProductData
                Else
                    Dim I1 As Integer
                    For I1 = 0 To Products.Count - 1
                        If i - 1 = Products(I1).Number Then
                            Product = CType(Products(I1), ProductClass.Product)
                        End If
                    Next
                End If
                ' Returning here leaves the slot untouched, for example when ClipboardProductData
                ' is Nothing during a paste.
                If Product Is Nothing Then Exit Sub  'This keeps code from changing values, rare cases
                CType(ProductPages.ProNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Product.Name
                ' Yield is rounded to 2 decimals with Math.Round, so 87.456 shows as "87.46". A
                ' zero yield shows empty.
                varYield = CStr(Product.Yield)
                If Val(varYield) = 0 Then
                    CType(ProductPages.Yield(PasteToIndex), Label).Text = ""
                Else
                    CType(ProductPages.Yield(PasteToIndex), Label).Text = _
                        CStr(Math.Round(CType(varYield, Single), 2))
                End If
                ' The stored moles are multiplied by MolesFactor before rounding to
                ' ReactantSigFig. For example, with a factor of 1000, 0.0025 becomes 2.5 before
                ' rounding.
                varMolesAmount = CStr(Product.MolesAmount)
                If Val(varMolesAmount) = 0 Then
                    CType(ProductPages.MolesAmount(PasteToIndex), Label).Text = ""
                Else
                    CType(ProductPages.MolesAmount(PasteToIndex), Label).Text = _
                        RoundToSigFig(CType((CType(varMolesAmount, Double) * MolesFactor), Single), ReactionData.ReactantSigFig)
                End If
                ' Theoretical yield is rounded to the same ReactantSigFig, with no factor applied.
                varTheoYield = CStr(Product.TheoYield)
                If Val(varTheoYield) = 0 Then
                    CType(ProductPages.TheoYield(PasteToIndex), Label).Text = ""
                Else
                    CType(ProductPages.TheoYield(PasteToIndex), Label).Text = _
                        RoundToSigFig(CType(varTheoYield, Single), ReactionData.ReactantSigFig)
                End If
                ' Product weights follow the reactant-page rule, including the optional
                ' two-decimal format.
                varMolWeight = CStr(Product.MolWeight)
                If Val(varMolWeight) = 0 Then
                    CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = ""
                ElseIf Val(varMolWeight) = 0.1 Then
                    CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = "Error"
                Else
                    If SigFig.SetMWto2Places Then
                        CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = _
                            Format(CType(varMolWeight, Single), "#.00")
                    Else
                        CType(ProductPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = varMolWeight
                    End If
                End If

                If Product.ManualMWInput Then
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                Else
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ClickableLabelColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MF"
                End If
                Products(PasteToIndex - 1).ManualMWInput = Product.ManualMWInput
                ' A non-zero weight amount is shown as its stored string, without rounding. Text
                ' that Val reads as 0, including non-numeric text, shows empty.
                varWeightAmount = Product.WeightAmount
                If Val(varWeightAmount) = 0 Then
                    CType(ProductPages.WeightAmount(PasteToIndex), TextBox).Text = ""   'TextBox
                Else
                    CType(ProductPages.WeightAmount(PasteToIndex), TextBox).Text = varWeightAmount
                End If
                If Product.ManualMWInput Then
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ProductPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                End If

                ' Only non-blank RTF replaces the box. Nothing, "" and whitespace all leave the
                ' previous formatting in place.
                If Product.MolFormulaRTF <> Nothing Then
                    If Product.MolFormulaRTF.Trim <> "" Then
                        CType(ProductPages.MolFormulaSTXBox(PasteToIndex), ScriptTextBox.ScriptTextBox).RTF = _
                            Product.MolFormulaRTF
                    End If
                End If
                'equivalence
                If Product.Equivalence = Nothing Then
                    CType(ProductPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                Else
                    CType(ProductPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Product.Equivalence
                End If
            Else
                ' Product record shown on a reactant page. When not pasting, the slot's solvent
                ' fields are also reset.
                Dim Product As ProductClass.Product 'This block of code populates the 
                If IsPaste Then
                    Product = ClipboardProductData       ' product labels when they are
                Else                                      '  visible on the reactant page.
                    ' Outside a paste, the slot is bound to PasteToIndex + 1 with factor 1, uses
                    ' weight units, and has empty solvent name, amount and density. A paste leaves
                    ' these solvent fields as they were.
                    Product = Products(i - 1)
                    'Solvent Paste from product Too
                    tReaSolventVolWtOfLabels = ReactantPages.SolventVolWtOfLabels(i)
                    varSolventVolWtOf = 0 'SolventsOf.SolventVolWt
                    With CType(ReactantPages.SolventBinding(PasteToIndex), SolventBindingClass)
                        .BindSolvent = True
                        .SolventFactor = 1
                        .BindToReactant = PasteToIndex + 1
                    End With
                    tReaSolventVolWtOfLabels.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight
                    tReaSolventVolWtOfLabels.LabelObject.Text = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
                    CType(ReactantPages.SolventNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                    varSolventVolWtOf = Abs(varSolventVolWtOf)
                    CType(ReactantPages.SolventAmtLabel(PasteToIndex), Label).Text = ""
                    CType(ReactantPages.DensityEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                    AdjustVolumeLabels(PasteToIndex)

                    AdjustSolventVolDensOfSolutionLabels(PasteToIndex, IsPaste)

                End If
                ' The product's name, weight, title and formula now fill the reactant slot.
                CType(ReactantPages.ReaNameEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Product.Name
                varMolWeight = CStr(Product.MolWeight)
                ' As on the product page, the weight is shown raw, never to two decimals.
                If Val(varMolWeight) = 0 Then
                    CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = ""
                ElseIf Val(varMolWeight) = 0.1 Then
                    CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = "Error"
                Else
                    CType(ReactantPages.MWtLabels(PasteToIndex), ExpandLabel.ExpandLabel).Text = _
                        varMolWeight
                End If

                If Product.ManualMWInput Then
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ManualInputMWColor
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).Text = "MI"
                Else
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).ForeColor = ClickableLabelColor
                    CType(ReactantPages.MFTitleLabel(PasteToIndex), Label).Text = "MF"
                End If
                ' The flag is written into the Reactants list, since the receiving slot is a
                ' reactant slot.
                Reactants(PasteToIndex - 1).ManualMWInput = Product.ManualMWInput

                ' The RTF is assigned directly, without the blank checks used for reactant
                ' records.
                CType(ReactantPages.MolFormulaSTXBox(PasteToIndex), ScriptTextBox.ScriptTextBox).RTF = Product.MolFormulaRTF
                'equivalence
                If Product.Equivalence = Nothing Then
                    CType(ReactantPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = ""
                Else
                    CType(ReactantPages.EquivalenceEXPBox(PasteToIndex), ExpandTextBox.ExpandTextBox).Text = Product.Equivalence
                End If
            End If
        End If
    End Sub

#End Region

End Module
