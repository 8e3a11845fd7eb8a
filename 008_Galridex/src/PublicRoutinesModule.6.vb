' Recomputes which menu items and toolbar buttons on the main form, the experimental form and
' every open reactant and product page are enabled or visible when a control gains focus. It reads
' shared state (CurrentControl's type, index and object, SubjectHasFocus, ReaProFormLoading,
' ControlAreaHasFocus, the Reactants and Products arrays and ConfigurationValuesToSave) and writes
' only menu and button properties, apart from clearing SubjectHasFocus. The routine first disables
' a set of items, then derives a control name from the focused control and sets local flags per
' form type in the Select Case, and finally applies those flags in the With MainForm block.
' CurrentControl should describe the newly focused control before this is called, since every
' decision is taken from it.
Option Strict Off
Option Explicit On

Partial Module PublicRoutinesModule

    Public Sub EnterControlGlobal(ByVal CurrentForm As FormType)

        'Purpose: Activate/Depreciates menus (and toolbar buttons) when text boxes and forms get focus

        ' Under Mono the Subject box raises no Leave when the focus goes into a page.
        If CurrentForm <> FormType.MainForm Then SubjectHasFocus = False
        If ReaProFormLoading Then Exit Sub 'This prevents the enter control event to raise during loading of a product/ reactant page
        ' ControlIndex is used as a 1-based row number and looked up as Index - 1 in Reactants or
        ' Products below, so an index of 0 or less on those pages would give a negative array
        ' index; the routine leaves every menu unchanged in that case.
        If CurrentControl.ControlIndex <= 0 And _
            (CurrentForm = FormType.ReactantPageForm Or CurrentForm = FormType.ProductPageForm) Then Exit Sub

        ' Assigning Nothing to a Boolean gives False, so every flag starts False except
        ' FormIsProductPage, which starts True.
        Dim CanToggleFormat As Boolean = Nothing
        Dim booIsValidMaterial As Boolean = Nothing
        Dim FormIsReaPage As Boolean = Nothing
        Dim IsElementalAnalysis As Boolean = Nothing
        Dim FormIsRxnOrPrdPage As Boolean = Nothing
        Dim FormIsProductPage As Boolean = True
        Dim FormIsProPage As Boolean = False
        Dim FormHasTable As Boolean = Nothing
        Dim FormIsGraphicsPage As Boolean = Nothing

        Dim ScriptBox As ScriptTextBox.ScriptTextBox = Nothing
        ' If no branch below sets ControlName, this placeholder stays, and none of the name
        ' comparisons later in the routine can match it.
        Dim ControlName As String = "xxxxxxxxxxxxxxxx"

        'Initialize everything to disabled - later some of it will be turned back on
        MainForm.mnsFormat.Enabled = False
        MainForm.mnsTable.Enabled = False
        MainForm.mnsLabels.Enabled = False
        MainForm.cmdToggleFormat.Enabled = False
        ' The exponential item and toggle button stay hidden unless one of the name checks below
        ' turns them back on.
        MainForm.mnsEditToggleExponential.Visible = False

        If CurrentControl.ControlType = GalridexControlTypes.ExpandTextBox And Not CurrentForm = FormType.MainForm _
        And Not CurrentForm = FormType.ExperimantalPageForm Then

            Dim etb As ExpandTextBox.ExpandTextBox = CType(CurrentControl.ControlObject, ExpandTextBox.ExpandTextBox)
            ' Dropping the final character removes the per-row suffix from the control name, for
            ' example a control named etbName2 gives etbName.
            ControlName = etb.Name.Substring(0, etb.Name.Length - 1)

            ' etbBaseValu must match exactly, while the other two tests compare only the first
            ' seven characters, so any name beginning with etbDens or etbEqui qualifies.
            If ControlName = "etbBaseValu" Or ControlName.Substring(0, 7) = "etbDens" _
            OrElse ControlName.Substring(0, 7) = "etbEqui" Then
                MainForm.cmdToggleFormat.Enabled = True
                MainForm.mnsEditToggleExponential.Visible = True

                'Change the "Make 23E-12..etc" button name
                ToggleExponetialButtonText(etb)
            End If

        ElseIf CurrentControl.ControlType = GalridexControlTypes.ScriptTextBox And Not CurrentForm = FormType.MainForm Then

            'This is an STB control
            ScriptBox = CType(CurrentControl.ControlObject, ScriptTextBox.ScriptTextBox)
            ' Script box names are stripped the same way, so the stbEmpFormula test in the page
            ' cases matches the formula box on any row.
            ControlName = ScriptBox.Name.Substring(0, ScriptBox.Name.Length - 1)

        ElseIf CurrentControl.ControlType = GalridexControlTypes.ExpandTextBox AndAlso _
            CurrentForm = FormType.MainForm Then

            'Name box
            Dim etb As ExpandTextBox.ExpandTextBox = CType(CurrentControl.ControlObject, ExpandTextBox.ExpandTextBox)
            ' On the main form a control named etbSubject would give etbSubjec, which is the name
            ' the MainForm case tests for.
            ControlName = etb.Name.Substring(0, etb.Name.Length - 1)
        End If
        ' This is a separate If rather than part of the chain above, so a plain TextBox is handled
        ' on any form, the main form included.
        If CurrentControl.ControlType = GalridexControlTypes.TextBox Then
            'May only be gramYield textbox - on info page
            Dim txt As TextBox = CType(CurrentControl.ControlObject, TextBox)


            ControlName = txt.Name.Substring(0, txt.Name.Length - 1)

            If ControlName = "txtGramsYield" Then
                MainForm.cmdToggleFormat.Enabled = True
                MainForm.mnsEditToggleExponential.Visible = True
                ToggleExponetialButtonText(txt)
            End If


        End If

        ' Each case sets the flags that the With block uses. Form types with no case keep the
        ' initial values, so nothing is valid and no material or reactant-page menus are shown for
        ' them.
        Select Case CurrentForm

            ' An empty slot at Index - 1 means the row holds no reactant yet, so any box on it
            ' counts as a valid material.
            Case FormType.ReactantPageForm
                'Decide if next text box is valid

                If Reactants(CurrentControl.ControlIndex - 1) Is Nothing Then
                    booIsValidMaterial = True
                ElseIf ControlName = "etbName" Or _
                        ControlName = "etbSolventName" Or _
                        ControlName = "stbEmpFormula" And CType(Reactants(CurrentControl.ControlIndex - 1), Reactant).ManualMWInput Then
                    booIsValidMaterial = True
                Else

                    booIsValidMaterial = False
                End If

                ' Reactant pages are the only places besides product pages where the materials
                ' menu, the list buttons, the reactant and product page edit items and Elemental
                ' Analysis get switched on.
                CanToggleFormat = True
                FormIsReaPage = True
                FormIsRxnOrPrdPage = True
                IsElementalAnalysis = True
                MainForm.mnsLabels.Enabled = True

            ' The same row check as on reactant pages, but without the etbSolventName case.
            Case FormType.ProductPageForm
                'Determine if controltoolbox points at a line after a material

                If Products(CurrentControl.ControlIndex - 1) Is Nothing Then
                    booIsValidMaterial = True
                ElseIf ControlName = "etbName" Or _
                        ControlName = "stbEmpFormula" And CType(Products(CurrentControl.ControlIndex - 1), Product).ManualMWInput Then
                    booIsValidMaterial = True
                Else
                    booIsValidMaterial = False
                End If

                CanToggleFormat = True
                FormIsReaPage = True
                FormIsRxnOrPrdPage = True
                ' FormIsProductPage and FormIsProPage are set the opposite way to what their names
                ' suggest, and they only feed the empty If block further down.
                FormIsProductPage = False
                FormIsProPage = True
                IsElementalAnalysis = True
                MainForm.mnsLabels.Enabled = True

            ' On the experimental form the material check is skipped and the result is always
            ' valid, so the Insert menus are enabled there. FormHasTable is what later turns on
            ' the subscript and superscript items.
            Case FormType.ExperimantalPageForm
                booIsValidMaterial = True
                FormHasTable = True

                MainForm.mnsFormat.Enabled = True 'Allow formatting in Experimental section
                MainForm.mnsTable.Enabled = True
                ExperimentalForm.mnsTable.Enabled = True

                MainForm.mnsEditRedo.Visible = True

            ' Graphic and structure pages set identical flags. They hide the main form separator
            ' here, and the find/replace branch below never shows it again for them.
            Case FormType.GraphicPageForm
                booIsValidMaterial = False
                FormIsProductPage = False
                FormIsRxnOrPrdPage = False
                FormIsGraphicsPage = True
                MainForm.mnsEditSep3.Visible = False
            Case FormType.StructurePageForm
                booIsValidMaterial = False
                FormIsProductPage = False
                FormIsRxnOrPrdPage = False
                FormIsGraphicsPage = True
                MainForm.mnsEditSep3.Visible = False
            Case FormType.MainForm

                'Info page - enable the "change structure" option
                Try
                    ' Only the subject name box counts as a valid material on the main form. Any
                    ' other control type leaves booIsValidMaterial False, so the Insert menus end
                    ' up disabled.
                    If CurrentControl.ControlType = GalridexControlTypes.ExpandTextBox Then
                        If ControlName = "etbSubjec" Then
                            booIsValidMaterial = True
                        Else
                            'Not in subject line
                            booIsValidMaterial = False
                        End If
                    End If
                Catch ex As Exception
                    'Do nothing - must be a script box
                End Try
                FormIsProductPage = False

        End Select

        '=====================================================
        'Turn Material menus on or off
        With MainForm

            'A valid material is an object that can have references on the periodic table
            If CanToggleFormat Then
                ' CanToggleFormat is set only in the reactant and product cases, so the materials
                ' menu and the three list buttons are enabled only on those pages.
                .mnsMaterials.Enabled = True
                .cmdUseList.Enabled = True
                .cmdAddList.Enabled = True
                .cmdSearchList.Enabled = True

            Else
                .mnsMaterials.Enabled = False
                .cmdUseList.Enabled = False
                .cmdAddList.Enabled = False
                .cmdSearchList.Enabled = False

            End If

            ' booIsValidMaterial decides whether the Insert menus on both forms are enabled.
            ' SubjectHasFocus then decides whether the insert items are hidden or shown.
            If booIsValidMaterial Then
                ' Because of the reset at the top, this branch can only run when the main form's
                ' subject box has focus.
                If SubjectHasFocus Then 'This is now a material object, so if subject has focus, then turn most insert code menus off

                    ExperimentalForm.mnsInsert.Visible = False
                    ExperimentalForm.mnsInsertConvertFieldCodes.Visible = False

                    ExperimentalForm.mnsInsertDate.Visible = False

                    ExperimentalForm.mnsInsertFieldsAsText.Visible = False

                    ExperimentalForm.mnsInsertNotebookNoPageNo.Visible = False

                    ExperimentalForm.mnsInsertNotebookNumber.Visible = False

                    ExperimentalForm.mnsInsertPageBreak.Visible = False

                    ExperimentalForm.mnsInsertPageNumber.Visible = False

                    ExperimentalForm.mnsInsertProduct.Visible = False

                    ExperimentalForm.mnsInsertProjectNumber.Visible = False

                    ExperimentalForm.mnsInsertReactant.Visible = False

                    ExperimentalForm.mnsInsertRecordNumber.Visible = False

                    ExperimentalForm.mnsInsertSep0.Visible = False

                    ExperimentalForm.mnsInsertSep1.Visible = False

                    ExperimentalForm.mnsInsertSep2.Visible = False

                    ExperimentalForm.mnsInsertSep3.Visible = False

                    ExperimentalForm.mnsInsertSolvent.Visible = False

                    ExperimentalForm.mnsInsertSubject.Visible = False

                    ExperimentalForm.mnsInsertUpdateFields.Visible = False

                Else
                    'If subject doesn't have focus, then turn the insert code menus on

                    ExperimentalForm.mnsInsert.Visible = True
                    ExperimentalForm.mnsInsert.Enabled = True
                    ExperimentalForm.mnsInsert.Visible = True
                    ExperimentalForm.mnsInsertConvertFieldCodes.Visible = True
                    ExperimentalForm.mnsInsertDate.Visible = True
                    ExperimentalForm.mnsInsertFieldsAsText.Visible = True
                    ExperimentalForm.mnsInsertNotebookNoPageNo.Visible = True
                    ExperimentalForm.mnsInsertNotebookNumber.Visible = True
                    ExperimentalForm.mnsInsertPageBreak.Visible = True
                    ExperimentalForm.mnsInsertPageNumber.Visible = True
                    ExperimentalForm.mnsInsertProduct.Visible = True
                    ExperimentalForm.mnsInsertProjectNumber.Visible = True
                    ExperimentalForm.mnsInsertReactant.Visible = True
                    ExperimentalForm.mnsInsertRecordNumber.Visible = True
                    ExperimentalForm.mnsInsertSep0.Visible = True
                    ExperimentalForm.mnsInsertSep1.Visible = True
                    ExperimentalForm.mnsInsertSep2.Visible = True
                    ExperimentalForm.mnsInsertSep3.Visible = True
                    ExperimentalForm.mnsInsertSolvent.Visible = True
                    ExperimentalForm.mnsInsertSubject.Visible = True
                    ExperimentalForm.mnsInsertUpdateFields.Visible = True

                End If
                .mnsInsert.Enabled = True
                ' The check mark on Fields As Text always mirrors the saved InsertionsAsText
                ' setting whenever the Insert menu is enabled.
                If ConfigurationValuesToSave.InsertionsAsText = True Then
                    ExperimentalForm.mnsInsertFieldsAsText.Checked = True
                Else
                    ExperimentalForm.mnsInsertFieldsAsText.Checked = False
                End If
            Else
                ' When the focus is not on a valid material, both Insert menus are disabled, but
                ' the visibility of their items is left as it was.
                ExperimentalForm.mnsInsert.Enabled = False 'This is the Experimental Form.
                .mnsInsert.Enabled = False 'This is the MainForm
            End If

            '-------------------------------

            If FormIsReaPage Then

                ' Every open reactant page and every open product page gets the same visibility,
                ' not just the focused one. With no pages open, the loops do nothing.
                For intReaPage As Integer = 0 To ReactantPages.Count - 1

                    ReactantPages.Item(intReaPage).mnsEditCopyReactant.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditPasteReactant.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditClearReactant.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditInsertReactant.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditInputSolventVolume.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditManualMWInput.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditSep3.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditSep3.Visible = True
                    ReactantPages.Item(intReaPage).mnsEditSolver.Visible = True

                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1

                    ProductPages.Item(intProPage).mnsEditCopyProduct.Visible = True
                    ProductPages.Item(intProPage).mnsEditPasteProduct.Visible = True
                    ProductPages.Item(intProPage).mnsEditClearProduct.Visible = True
                    ProductPages.Item(intProPage).mnsEditInsertProduct.Visible = True
                    ProductPages.Item(intProPage).mnsEditManualMWInput.Visible = True
                    ProductPages.Item(intProPage).mnsEditSep3.Visible = True
                    ProductPages.Item(intProPage).mnsEditSep3.Visible = True
                    ProductPages.Item(intProPage).mnsEditSolver.Visible = True

                Next

            Else

                For intReaPage As Integer = 0 To ReactantPages.Count - 1
                    ReactantPages.Item(intReaPage).mnsEditCopyReactant.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditPasteReactant.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditClearReactant.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditInsertReactant.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditInputSolventVolume.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditManualMWInput.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditSep3.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditSep3.Visible = False
                    ReactantPages.Item(intReaPage).mnsEditSolver.Visible = False

                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1
                    ProductPages.Item(intProPage).mnsEditCopyProduct.Visible = False
                    ProductPages.Item(intProPage).mnsEditPasteProduct.Visible = False
                    ProductPages.Item(intProPage).mnsEditClearProduct.Visible = False
                    ProductPages.Item(intProPage).mnsEditInsertProduct.Visible = False

                    ProductPages.Item(intProPage).mnsEditManualMWInput.Visible = False
                    ProductPages.Item(intProPage).mnsEditSep3.Visible = False
                    ProductPages.Item(intProPage).mnsEditSep3.Visible = False
                    ProductPages.Item(intProPage).mnsEditSolver.Visible = False

                Next

            End If

            ' The Paste Product in Subject item is shown only while the subject box has focus.
            If SubjectHasFocus Then
                .mnsEditPasteProdInSubject.Visible = True

            Else
                .mnsEditPasteProdInSubject.Visible = False

            End If


            'Menus set for experimental form only
            Dim FormIsExperimental As Boolean
            ' FormHasTable is set only in the experimental case, so the subscript and superscript
            ' items on the experimental form appear only there.
            If FormHasTable = True Then 'This is exactly true, but can also include other table types
                ExperimentalForm.mnsEditToggleSubscript.Visible = True
                ExperimentalForm.mnsEditToggleSuperscript.Visible = True
                FormIsExperimental = True
            Else
                ExperimentalForm.mnsEditToggleSubscript.Visible = False
                ExperimentalForm.mnsEditToggleSuperscript.Visible = False
                FormIsExperimental = False
            End If
            ' On reactant and product pages this overrides the table result: the subscript toggle
            ' is offered only while a script box has focus.
            If FormIsRxnOrPrdPage Then
                'Subscript option if a script box has focus
                'only true for stb's
                If CurrentControl.ControlType = GalridexControlTypes.ScriptTextBox Then
                    FormIsExperimental = True

                Else
                    FormIsExperimental = False

                End If
            End If
            ' The one resulting flag is applied alike to the main form and to every reactant and
            ' product page.
            If FormIsExperimental Then
                .mnsEditToggelSubscript.Visible = True
                'Enumerate the reactant tabs
                For intReaPage As Integer = 0 To ReactantPages.Count - 1
                    ReactantPages.Item(intReaPage).mnsEditToggelSubscript.Visible = True
                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1
                    ProductPages.Item(intProPage).mnsEditToggelSubscript.Visible = True
                Next
            Else
                .mnsEditToggelSubscript.Visible = False
                For intReaPage As Integer = 0 To ReactantPages.Count - 1
                    ReactantPages.Item(intReaPage).mnsEditToggelSubscript.Visible = False
                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1
                    ProductPages.Item(intProPage).mnsEditToggelSubscript.Visible = False
                Next

            End If

            If FormIsProductPage Then

            ElseIf FormIsProPage Then

            Else

            End If


            ' While the control area has focus, the clear page items, Find, Replace and their
            ' separators are hidden.
            If ControlAreaHasFocus Then

                For intReaPage As Integer = 0 To ReactantPages.Count - 1
                    ReactantPages.Item(intReaPage).mnsEditClearReaPage.Visible = False
                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1
                    ProductPages.Item(intProPage).mnsEditClearProPage.Visible = False
                Next
                ExperimentalForm.mnsEditFind.Visible = False
                ExperimentalForm.mnsEditReplace.Visible = False

                ExperimentalForm.mnsEditSep1.Visible = False
                .mnsEditSep3.Visible = False


            Else

                For intReaPage As Integer = 0 To ReactantPages.Count - 1
                    ReactantPages.Item(intReaPage).mnsEditClearReaPage.Visible = True
                Next

                For intProPage As Integer = 0 To ProductPages.Count - 1
                    ProductPages.Item(intProPage).mnsEditClearProPage.Visible = True
                Next

                ' On graphic and structure pages Find, Replace and the separators are not touched
                ' in this branch, so they keep whatever visibility they had before.
                If Not FormIsGraphicsPage Then
                    ExperimentalForm.mnsEditFind.Visible = True
                    ExperimentalForm.mnsEditReplace.Visible = True
                    ExperimentalForm.mnsEditSep1.Visible = True
                    .mnsEditSep3.Visible = True

                End If

            End If

            ' IsElementalAnalysis is set only for reactant and product pages, so Elemental
            ' Analysis is hidden everywhere else.
            If IsElementalAnalysis Then
                .mnsToolsElementalAnalysis.Visible = True
            Else
                .mnsToolsElementalAnalysis.Visible = False
            End If

        End With
    End Sub


End Module
