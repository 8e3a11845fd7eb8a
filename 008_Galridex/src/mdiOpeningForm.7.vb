' Handles the main MDI window's menu commands. Most handlers hand off to existing button handlers
' or shared routines; the rest open or bring forward child windows (structure, picture,
' experimental write-up, solution and analysis tools) and fill them from the focused reactant.
' Shared state ties the handlers together: CurrentControl identifies the focused control and its
' reactant/product row, and ReactionData holds the current reaction's labels and text. Flags such
' as ReaProFormLoading, DisplayMaterialsListAll and ExperimentalViewClicked are raised before a
' call and cleared after it, so the called code can tell why it is running. Handlers that build
' pages save DataChanged first and restore it afterwards, so building a page does not mark the
' record modified.
Imports System
Imports System.Drawing.Printing
Imports System.IO

Imports Microsoft.VisualBasic.FileIO

Imports TXTextControl.Windows.Forms

Imports BrariRen.PrintForm.clsWinForm
Imports BrariRen.PrintForm.clsSetup
Imports BrariRen.PrintForm.clsImageHandling
Imports BrariRen.PrintAdapters.clsPrintAdapters


Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form


#Region "MenuStrip Event Procedures"


    ''' <summary>
    ''' One handler serves all four find-navigation items. The clicked item goes to cmdFindMoveGen
    ''' as sender, and that sender is the only thing that tells first, previous, next and last apart
    ''' here.
    ''' </summary>
    Private Sub mnsDataConFindFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsDataConFindFirst.Click, mnsDataConFindPrev.Click, mnsDataConFindNext.Click, mnsDataConFindLast.Click

        cmdFindMoveGen(sender, e)

    End Sub


    ''' <summary>
    ''' Reuses the record-number button's click handler, so the menu item and the button behave the
    ''' same.
    ''' </summary>
    Private Sub mnsDataConRecordNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsDataConRecordNo.Click

        cmdRecNum_Click(sender, e)

    End Sub


    Private Sub mnsDataConRestoreReactants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsDataConRestoreReactants.Click

        ReactantsProductsBackupRestore = True  ' Set this variable to use the backup method for reading file
        ' ReadReactants_ProductsFromFile is called only after the flag above is set, so it takes
        ' the backup path for this read.
        ReadReactants_ProductsFromFile()

    End Sub


    ''' <summary>
    ''' Runs when the Insert menu is clicked. It refuses the subject box, then syncs the
    ''' fields-as-text check mark and resets the experimental form's insert menu through
    ''' SetInsertMenu.
    ''' </summary>
    Private Sub mnsInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsInsert.Click

        Dim CurCtrl As ExpandTextBox.ExpandTextBox

        ' Only an ExpandTextBox is checked for the subject name. Any other type of focused control
        ' skips the check and always reaches the menu setup.
        If CurrentControl.ControlType = GalridexControlTypes.ExpandTextBox Then
            CurCtrl = CurrentControl.ControlObject
            'Don't allow Insert Menu Access if Subject Control
            If CurCtrl.Name = "etbSubject" Then
                Exit Sub
            End If
        End If

        ' Takes a local reference to the shared experimental form. Setting ExpForm to Nothing at
        ' the end releases only this local; ExperimentalForm still refers to the form.
        Dim ExpForm As Experimental = ExperimentalForm

        ' The check mark mirrors ReactionData.FieldsAsText in both directions, so a stale check
        ' from an earlier record is cleared as well as set.
        If ReactionData.FieldsAsText Then
            ExpForm.mnsInsertFieldsAsText.Checked = True
        Else
            ExpForm.mnsInsertFieldsAsText.Checked = False
        End If

        ' Both False arguments go unchanged to the experimental form's SetInsertMenu, which sets
        ' up that form's insert items.
        ExpForm.SetInsertMenu(False, False)

        ExpForm = Nothing

    End Sub


    ''' <summary>
    ''' Every Greek letter, math sign and miscellaneous symbol item shares this handler. The item's
    ''' own Text is the character that gets inserted, so adding a symbol needs only a menu item
    ''' whose Text is that character plus an entry in this Handles list.
    ''' </summary>
    Private Sub mnsInsertSymbolGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsInsertGreekAlpha.Click, mnsInsertGreekBeta.Click, mnsInsertGreekGamma.Click, mnsInsertGreekDelta.Click, mnsInsertGreekZeta.Click, mnsInsertGreekTheta.Click, mnsInsertGreekIota.Click, mnsInsertGreekKapa.Click, mnsInsertGreekLambda.Click, mnsInsertGreekMu.Click, mnsInsertGreekNu.Click, mnsInsertGreekXi.Click, mnsInsertGreekOmicron.Click, mnsInsertGreekPi.Click, mnsInsertGreekRho.Click, mnsInsertGreekSigma.Click, mnsInsertGreekTau.Click, mnsInsertGreekUpsilon.Click, mnsInsertGreekPhi.Click, mnsInsertGreekPsi.Click, mnsInsertGreekOmega.Click, mnsInsertGreekCapsAlpha.Click, mnsInsertGreekCapsBeta.Click, mnsInsertGreekCapsGamma.Click, mnsInsertGreekCapsDelta.Click, mnsInsertGreekCapsEpsilon.Click, mnsInsertGreekCapsZeta.Click, mnsInsertGreekCapsEta.Click, mnsInsertGreekCapsTheta.Click, mnsInsertGreekCapsIota.Click, mnsInsertGreekCapsKapa.Click, mnsInsertGreekCapsLambda.Click, mnsInsertGreekCapsMu.Click, mnsInsertGreekCapsNu.Click, mnsInsertGreekCapsXi.Click, mnsInsertGreekCapsOmicron.Click, mnsInsertGreekCapsPi.Click, mnsInsertGreekCapsRho.Click, mnsInsertGreekCapsSigma.Click, mnsInsertGreekCapsTau.Click, mnsInsertGreekCapsUpsilon.Click, mnsInsertGreekCapsPhi.Click, mnsInsertGreekCapsChi.Click, mnsInsertGreekCapsPsi.Click, mnsInsertGreekCapsOmega.Click, mnsInsertMathDivision.Click, mnsInsertMathApproximate.Click, mnsInsertMathPlusMinus.Click, mnsInsertMathInfinity.Click, mnsInsertMathIntegral.Click, mnsInsertMathPartialDiff.Click, mnsInsertMathIncrement.Click, mnsInsertMathProduct.Click, mnsInsertMathSummation.Click, mnsInsertMathNotEqual.Click, mnsInsertMathLessThenEqual.Click, mnsInsertMathGreaterThenEqual.Click, mnsInsertMathPerMil.Click, mnsInsertMath1_8.Click, mnsInsertMath1_4.Click, mnsInsertMath3_8.Click, mnsInsertMath1_2.Click, mnsInsertMath5_8.Click, mnsInsertMath3_4.Click, mnsInsertMath7_8.Click, mnsInsertMiscDot.Click, mnsInsertMiscDagger.Click, mnsInsertMiscDoubleDagger.Click, mnsInsertMiscElipse.Click, mnsInsertMiscDoubleEx.Click, mnsInsertMiscDegrees.Click, mnsInsertMiscRegistered.Click, mnsInsertMiscCopyright.Click, mnsInsertMiscTrademark.Click, mnsInsertMiscCareOf.Click, mnsInsertMiscSection.Click, mnsInsertMiscBrokenBar.Click, mnsInsertMiscCent.Click, mnsInsertMiscPound.Click, mnsInsertMiscEuro.Click, mnsInsertMiscCurrency.Click, mnsInsertMiscYen.Click, mnsInsertMiscFrFranc.Click, mnsInsertMiscLira.Click, mnsInsertMiscPeseta.Click, mnsInsertMiscNewSheqel.Click, mnsInsertMiscDong.Click, mnsInsertGreekEpsilon.Click, mnsInsertGreekEta.Click, mnsInsertGreekChi.Click

        ConvertSendKeysTextProp(sender)

    End Sub


    Private Sub ConvertSendKeysTextProp(ByVal sender As Object)

        ' The cast relies on the sender being a ToolStripMenuItem, which holds for every event
        ' listed in the Handles clause above.
        Dim SymTxt As String = CType(sender, ToolStripMenuItem).Text

        ' Mono's SendKeys sends key codes only, and these symbols have none: the symbol goes in as the
        ' selected text of the control being edited, as typing it there would.
        Try
            ' Assigning SelectedText replaces any current selection with the symbol. If the
            ' focused control has no such member, or no control is current, the exception is
            ' swallowed and the click does nothing.
            CurrentControl.ControlObject.SelectedText = SymTxt
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the check mark each time the drop-down opens. It goes through the My.Forms default
    ''' instance of Experimental, which VB creates on first access.
    ''' </summary>
    Private Sub mnsInsert_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsInsert.DropDownOpening

        My.Forms.Experimental.mnsInsertFieldsAsText.Checked = ReactionData.FieldsAsText

    End Sub


    Private Sub mnsMaterialsViewListAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsMaterialsViewListAll.Click

        ' The flag stays True only for the duration of the shared search-list handler, so that
        ' handler shows the whole list. Clearing it afterwards leaves the Use List item and the
        ' button on their normal behavior.
        DisplayMaterialsListAll = True

        cmdSearchList_Click(sender, e)

        DisplayMaterialsListAll = False

    End Sub


    Private Sub mnsMaterialsUseList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsMaterialsUseList.Click

        ' Same handler as View List All, but with DisplayMaterialsListAll left False.
        cmdSearchList_Click(sender, e)

    End Sub


    Private Sub mnsMaterialsAddToList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsMaterialsAddToList.Click

        cmdAddList_Click(sender, e)

    End Sub


    ''' <summary>
    ''' Adds a reactant page and points the shared Reactants collection at the page set. If a file
    ''' is open it fills the new page from the current record, then leaves DataChanged as it was
    ''' before the page was built.
    ''' </summary>
    Public Sub mnsViewAddReactantsPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewAddReactantsPage.Click

        Dim ReaPro As ReactantPagesClass = ReactantPages

        ' ReaProFormLoading stays True while the page is created and populated, so code that
        ' reacts to control changes can tell they come from loading. It is cleared before focus
        ' returns to the main form.
        ReaProFormLoading = True

        ' Populating a page can fire change handlers that set DataChanged. The saved value is
        ' written back at the end, so adding a page alone never makes the record look edited.
        Dim SaveCurrentFileSaveStatus As Boolean = DataChanged

        ReaPro.AddNewForm()

        SetReactantsProducts(Reactants)

        ' A Count of 1 after AddNewForm means this is the first reactant page. Only then is the
        ' remove item enabled, and the first page's base value box shown and enabled.
        If ReaPro.Count = 1 Then
            mnsViewRemoveReactantsPage.Enabled = True
            'When adding a page, make sure that the Base reactant always shows for all
            'reactant pages.
            ReaPro(0).etbBaseValue.Visible = True
            ReaPro(0).etbBaseValue.Enabled = True
            If ReactionData.FileClosed = False Then
            End If
        End If

        Cursor = Windows.Forms.Cursors.WaitCursor

        RepositionCursor(CType(Parent, Windows.Forms.Form))

        If ReactionData.FileClosed = False Then
            ' The new page is the last one, so Count is its number: after adding a third page,
            ' PopulateForm(3, ReactantPageForm) fills page 3. With no file open, the page is left
            ' empty.
            Call PopulateForm(ReaPro.Count, FormType.ReactantPageForm)
        End If

        ReaProFormLoading = False

        MainForm.etbRxnName.Focus()

        Cursor = Windows.Forms.Cursors.Default

        ' Restored after focus moves and ReaProFormLoading clears, so any change events raised on
        ' the way still end with the pre-add save status.
        DataChanged = SaveCurrentFileSaveStatus

        ReaPro = Nothing

    End Sub


    Private Sub mnsViewRemoveReactantsPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewRemoveReactantsPage.Click

        ' RemoveReactantPageFromMenu is set before the call, so RemoveReactantPage can tell the
        ' request came from the menu. The False argument goes through unchanged.
        RemoveReactantPageFromMenu = True

        ReactantPages.RemoveReactantPage(False)

    End Sub


    ''' <summary>
    ''' Follows the reactant version with two differences: it populates the new page without
    ''' checking ReactionData.FileClosed, and it enables the remove item on every add.
    ''' </summary>
    Public Sub mnsViewAddProductsPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewAddProductsPage.Click

        Cursor = Windows.Forms.Cursors.WaitCursor

        ReaProFormLoading = True

        Dim SaveCurrentFileSaveStatus As Boolean = DataChanged

        mnsViewRemoveProductsPage.Enabled = True

        RepositionCursor(CType(Parent, Windows.Forms.Form))

        ProductPages.AddNewForm()

        SetReactantsProducts(Products)

        ' As with reactants, ProductPages.Count is the new page's number: a second product page is
        ' filled by PopulateForm(2, ProductPageForm).
        Call PopulateForm(ProductPages.Count, FormType.ProductPageForm)

        ReaProFormLoading = False

        DataChanged = SaveCurrentFileSaveStatus

        Cursor = Windows.Forms.Cursors.Default

    End Sub


    Private Sub mnsViewRemoveProductsPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewRemoveProductsPage.Click

        ' Same menu-origin flag pattern as reactant removal, using RemoveProductPageFromMenu
        ' before RemoveProductPage(False).
        RemoveProductPageFromMenu = True

        ProductPages.RemoveProductPage(False)

    End Sub


    ''' <summary>
    ''' Creates the structure window on first use and reuses it afterwards. Restoring the window
    ''' state, making it visible and activating it brings the window forward even when minimized or
    ''' hidden. GraphicStrFormLocation puts it back at its saved position.
    ''' </summary>
    Public Sub mnsViewReaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewReaction.Click

        If GraphicStrForm Is Nothing Then
            GraphicStrForm = New Graphic_Structure()
        End If

        Try
            GraphicStrForm.WindowState = Windows.Forms.FormWindowState.Normal
            GraphicStrForm.Visible = True
            GraphicStrForm.Activate()
            GraphicStrForm.Location = GraphicStrFormLocation

            GraphicStrForm.Show()
            ' The current reaction's structure is drawn only after the window has been shown.
            DisplayStructureOnForm()
        Catch ex As Exception
            ' On any failure, such as showing a form that has already been disposed, a fresh
            ' instance replaces the old one. The new instance is not displayed until the item is
            ' clicked again.
            GraphicStrForm = New Graphic_Structure()
        End Try

    End Sub


    ''' <summary>
    ''' Same pattern as the structure window, except there is no Show call: setting Visible to True
    ''' displays the picture window.
    ''' </summary>
    Public Sub mnsViewGraphic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewGraphic.Click

        If GraphicPicForm Is Nothing Then
            GraphicPicForm = New Graphic_Picture()
        End If

        Try
            GraphicPicForm.WindowState = Windows.Forms.FormWindowState.Normal
            GraphicPicForm.Visible = True
            GraphicPicForm.Activate()
            GraphicPicForm.Location = GraphicPicFormLocation
            'If there is a graphic for this reaction, display it in the
            'graphic picture control on the graphic picture form.
            DisplayGraphicPicOnForm()
        Catch ex As Exception
            ' A failure swaps in a fresh picture form, which is shown on the next click.
            GraphicPicForm = New Graphic_Picture()
        End Try

    End Sub


    ''' <summary>
    ''' Shows the experimental write-up window and loads the current record's RTF into its text
    ''' control. DataChanged is left as it was before, including on the null-column path.
    ''' </summary>
    Public Sub mnsViewExperimental_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsViewExperimental.Click

        Dim SaveCurrentFileSaveStatus As Boolean = DataChanged

        Try
            If ExperimentalForm Is Nothing Then
                ExperimentalForm = New Experimental()
            End If

            ' True during Show, so the form's Load code can tell it was opened from this menu
            ' item.
            ExperimentalViewClicked = True

            ExperimentalForm.Show()


            ExperimentalForm.WindowState = Windows.Forms.FormWindowState.Normal
            ExperimentalForm.Visible = True
            ExperimentalForm.Activate()
            ' Activating the page gives the write-up the focus on Windows; Mono focuses no control of it.
            ExperimentalForm.txConExp.Focus()
            ' The binding source position is the current record's row index in the typed Reactions
            ' table: position 4 reads row 4 of DataSetSQL_Reactions.Reactions.
            Dim Indx As Integer = ReactionsBindingSource1.Position
            ' In a typed dataset, reading a null column raises StrongTypingException. That case is
            ' handled below by loading the default document.
            ReactionData.Experimental = DataSetSQL_Reactions.Reactions(Indx).Experimental
            ReactionData.ExperimentalRTF = DataSetSQL_Reactions.Reactions(Indx).ExperimentalRTF
            ' An empty stored RTF falls back to DefaultExpRTFString, so the text control is always
            ' given an RTF document to load.
            If ReactionData.ExperimentalRTF = "" Then
                ReactionData.ExperimentalRTF = DefaultExpRTFString
            End If

            ExperimentalForm.txConExp.Load(ReactionData.ExperimentalRTF, TXTextControl.StringStreamType.RichTextFormat)
            ' The plain text is read back from the control after loading, so
            ' ReactionData.Experimental matches what the loaded RTF displays rather than the
            ' stored text column.
            ReactionData.Experimental = ExperimentalForm.txConExp.Text

            'The form's Load sub was already executed, so ExperimentalViewClicked
            'has to be reset to False here.
            ExperimentalViewClicked = False
            DataChanged = SaveCurrentFileSaveStatus

        Catch ex As ObjectDisposedException

            'errors when the form was created but not loaded and then the program
            'flow tried to access the UNLOADED form's controls.
            MessageBox.Show("An error occured opening the Experimental Page. Please close GALRIDEX and restart it.", _
                            "Experimental Page Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Data.StrongTypingException
            ' Null columns: clear the plain text, load the default RTF, then do the same flag and
            ' DataChanged cleanup as the normal path.
            ReactionData.Experimental = ""
            ReactionData.ExperimentalRTF = DefaultExpRTFString
            ExperimentalForm.txConExp.Load(ReactionData.ExperimentalRTF, TXTextControl.StringStreamType.RichTextFormat)
            ExperimentalViewClicked = False
            DataChanged = SaveCurrentFileSaveStatus

        Catch ex As Exception
            ' Any other failure goes to the shared error routine, tagged with this handler's name.
            GeneralErrorRoutine(ex, "mnsViewExperimental_Click")

        End Try

    End Sub


#End Region

#Region "Experimental Page Insert Table Menu Event Procedures"


    ''' <summary>
    ''' Runs on DropDownOpened. When txConExp's Tables.GetItem returns Nothing, every table item is
    ''' disabled except Insert and its Insert Table entry. When it returns a table, all items in
    ''' both lists are enabled.
    ''' </summary>
    Private Sub mnsTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsTable.DropDownOpened

        Dim ExpForm As Experimental = ExperimentalForm

        If ExpForm.txConExp.Tables.GetItem Is Nothing Then
            For Each MnuItm As ToolStripItem In mnsTable.DropDownItems
                MnuItm.Enabled = False
            Next
            ' Re-enabled after the loop disables everything, so inserting a new table is the one
            ' action offered outside a table.
            ExpForm.mnsTableInsert.Enabled = True
            For Each MnuItm As ToolStripItem In ExpForm.mnsTableInsert.DropDownItems
                MnuItm.Enabled = False
            Next
            ExpForm.mnsTableInsertTable.Enabled = True
        Else
            For Each MnuItm As ToolStripItem In mnsTable.DropDownItems
                MnuItm.Enabled = True
            Next
            For Each MnuItm As ToolStripItem In ExpForm.mnsTableInsert.DropDownItems
                MnuItm.Enabled = True
            Next
        End If

        ExpForm = Nothing

    End Sub


#End Region

#Region "Tools MenuStrip Event Procedures"


    ''' <summary>
    ''' Copies the focused reactant's formula, solution density, molecular weight and density-field
    ''' value into the dilution calculator, then shows it. Each copy has its own Try, so a missing
    ''' value or an index with no reactant skips only that one field.
    ''' </summary>
    Public Sub mnsToolsSolutionByDilutionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsSolutionByDilutionToolStripMenuItem.Click

        ' ControlIndex counts rows from 1 while Reactants is indexed from 0, hence CtrlIndex - 1
        ' below: the second reactant row has ControlIndex 2 and reads Reactants(1).
        Dim CtrlIndex As Integer = CurrentControl.ControlIndex 'reactant/product object index
        Dim SolutionByDilutionForm As SolutionbyDilutionForm = SolutionByDilution.SolutionByDilutionForm

        Try
            SolutionByDilutionForm.stbEmpFormula1.RTF = Reactants(CtrlIndex - 1).MolFormulaRTF
        Catch ex As Exception
        End Try

        Try
            SolutionByDilutionForm.txtSolutionDensity.Text = Reactants(CtrlIndex - 1).DensOfSolution
        Catch ex As Exception
        End Try

        Try
            ' For a hand-entered molecular weight, the formula label turns red, formula
            ' subscripting is turned off and the calculate-MW button is disabled.
            If Reactants(CtrlIndex - 1).ManualMWInput = True Then
                SolutionByDilutionForm.lblMF1.ForeColor = Drawing.Color.Red
                SolutionByDilutionForm.stbEmpFormula1.EnableSubscripts = False
                SolutionByDilutionForm.cmdCalcMW.Enabled = False
            End If

            SolutionByDilutionForm.elbMWtRea1.Text = CStr(Reactants(CtrlIndex - 1).MolWeight)
        Catch ex As Exception

        End Try

        Try 'use this approach to remove redundant code & handling of D/C/Wt label
            ' The reactant's Density field holds whichever quantity its D/C/Wt label selects. It
            ' goes to the molarity box for concentration and to the weight-percent box for
            ' weight_percent; for the density label nothing is copied.
            If Reactants(CtrlIndex - 1).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration Then
                SolutionByDilutionForm.txtStockSolutionMolarity.Text = Reactants(CtrlIndex - 1).Density
            ElseIf Reactants(CtrlIndex - 1).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                SolutionByDilutionForm.txtStockSolutionWtPer.Text = Reactants(CtrlIndex - 1).Density
            End If
        Catch ex As Exception
        End Try

        ' Processes pending messages so the field updates are handled before the calculator is
        ' shown.
        Application.DoEvents()
        ' Releases only the local reference; SolutionByDilution keeps its own form, which ShowForm
        ' then displays.
        SolutionByDilutionForm = Nothing
        SolutionByDilution.ShowForm()

    End Sub


    ''' <summary>
    ''' Same sequence as the dilution handler, but for the from-scratch calculator: concentration
    ''' goes to txtSolutionMolarity and weight percent to txtSolutionConc.
    ''' </summary>
    Private Sub mnsToolsSolutionFromScratch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsSolutionToolStripMenuItem.Click

        Dim CtrlIndex As Integer = CurrentControl.ControlIndex 'reactant/product object index

        Dim SolutionFromScratchForm As SolutionFromScratchForm = SolutionFromScratch.SolutionFromScratchForm

        Try
            SolutionFromScratchForm.stbEmpFormula1.RTF = Reactants(CtrlIndex - 1).MolFormulaRTF
        Catch ex As Exception
        End Try

        Try
            SolutionFromScratchForm.txtSolutionDensity.Text = Reactants(CtrlIndex - 1).DensOfSolution
        Catch ex As Exception
        End Try

        Try
            If Reactants(CtrlIndex - 1).ManualMWInput = True Then
                SolutionFromScratchForm.lblMF1.ForeColor = Drawing.Color.Red
                SolutionFromScratchForm.stbEmpFormula1.EnableSubscripts = False
                SolutionFromScratchForm.cmdCalcMW.Enabled = False
            End If

            SolutionFromScratchForm.elbMWtRea1.Text = CStr(Reactants(CtrlIndex - 1).MolWeight)
        Catch ex As Exception

        End Try

        Try 'use this approach to remove redundant code & handling of D/C/Wt label
            If Reactants(CtrlIndex - 1).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration Then
                SolutionFromScratchForm.txtSolutionMolarity.Text = Reactants(CtrlIndex - 1).Density
            ElseIf Reactants(CtrlIndex - 1).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                SolutionFromScratchForm.txtSolutionConc.Text = Reactants(CtrlIndex - 1).Density
            End If
        Catch ex As Exception
        End Try

        Application.DoEvents()
        SolutionFromScratchForm = Nothing
        SolutionFromScratch.ShowForm()

    End Sub


    Private Sub mnsToolsShowTotalVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsShowTotalVolume.Click

        ' ShowTotalVolWtFormType is set before the form is created and shown, so the form finds
        ' the right mode when it loads. Total volume, total weight and green chemistry all use
        ' ShowTotalVolWt, and each click opens a new instance.
        ShowTotalVolWtFormType = ShowTotalVolWtType.TotalVolume
        Dim ShowTotalVolumeWeightForm As New ShowTotalVolWt
        ShowTotalVolumeWeightForm.Show()

    End Sub


    Private Sub mnsToolsShowTotalWeight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsShowTotalWeight.Click

        ShowTotalVolWtFormType = ShowTotalVolWtType.TotalWeight
        Dim ShowTotalVolumeWeightForm As New ShowTotalVolWt
        ShowTotalVolumeWeightForm.Show()

    End Sub

    Private Sub mnsToolsGreenChemistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsGreenChemistry.Click

        ShowTotalVolWtFormType = ShowTotalVolWtType.GreenChem
        Dim ShowTotalVolumeWeightForm As New ShowTotalVolWt
        ShowTotalVolumeWeightForm.Show()

    End Sub


    Private Sub mnsToolsElementalAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsElementalAnalysis.Click

        ' Opens elemental analysis modally. It reads from Reactants or Products depending on which
        ' page type owns the focused control, and opens nothing when focus is on any other form.
        Dim ElemntAnlForm As New ElementalAnalysis()
        Dim iReaPro As Integer = CurrentControl.ControlIndex

        ' ReaProNo receives the 1-based row number, while the collection lookups below subtract
        ' one: row 3 reads Reactants(2) or Products(2).
        ElemntAnlForm.ReaProNo = iReaPro

        If TypeOf (CurrentControl.ControlParentForm) Is frOpeningformBase Then
            ElemntAnlForm.Name = Reactants(iReaPro - 1).Name
            ElemntAnlForm.MolWeight = Reactants(iReaPro - 1).MolWeight
            ElemntAnlForm.MolFormulaRTFString = Reactants(iReaPro - 1).MolFormulaRTF
            ElemntAnlForm.GalridexFormType = FormType.ReactantPageForm
            ElemntAnlForm.ShowDialog()
        ElseIf TypeOf (CurrentControl.ControlParentForm) Is ProductsFormBase Then
            ElemntAnlForm.Name = Products(iReaPro - 1).Name
            ElemntAnlForm.MolWeight = Products(iReaPro - 1).MolWeight
            ElemntAnlForm.MolFormulaRTFString = Products(iReaPro - 1).MolFormulaRTF
            ElemntAnlForm.GalridexFormType = FormType.ProductPageForm
            ElemntAnlForm.ShowDialog()
        End If

    End Sub


    Private Sub mnsToolsQueryBuilder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsQueryBuilder.Click

        ' UpdateDatabase runs with these four flags before ShowQueryBuilder opens the builder.
        UpdateDatabase(True, False, False, False)

        ShowQueryBuilder()

    End Sub


    Public Sub mnsToolsShowSearchLists_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsShowSearchLists.Click

        ' SetFindListsQueries is raised for the FindLists form. A new form is created only when
        ' FindListsFormOpen is False; otherwise the existing FindListForm is shown again.
        SetFindListsQueries = True

        If FindListsFormOpen = False Then
            FindListForm = New FindLists()
            ' TopMost keeps a newly created list window above the main MDI window.
            FindListForm.TopMost = True
        Else
        End If

        FindListForm.Show()

    End Sub


#End Region

#Region "Window's MenuStrip Event Procedures"


    Private Sub mnsWindowArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsWindowArrangeIcons.Click

        LayoutMdi(MdiLayout.ArrangeIcons)

    End Sub


    ''' <summary>
    ''' After cascading, every reactant and product page is grown to its MaximumSize, so only the
    ''' other child windows keep their cascade size.
    ''' </summary>
    Private Sub mnsWindowCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsWindowCascade.Click

        LayoutMdi(MdiLayout.Cascade)

        Dim ChildForm As Windows.Forms.Form
        For Each ChildForm In MdiChildren
            If TypeOf (ChildForm) Is frOpeningformBase Or _
               TypeOf (ChildForm) Is ProductsFormBase Then

                ChildForm.Size = ChildForm.MaximumSize
            End If
        Next

    End Sub


    Private Sub mnsWindowTileChildrenVertically_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsWindowTileChildrenVertically.Click

        LayoutMdi(MdiLayout.TileVertical)

    End Sub


    Private Sub mnsWindowTileChildrenHorizontally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsWindowTileChildrenHorizontally.Click

        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub


#End Region

#Region "Help MenuStrip Event Procedures"


    Private Sub mnsHelpDatabaseStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpDatabaseStatus.Click

        Dim DatabaseStatusForm As New DatabaseStatus()
        ' Modal: the main window waits until the status dialog is closed.
        DatabaseStatusForm.ShowDialog()

    End Sub


    Private Sub mnsHelpAboutGalridex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpAboutGalridex.Click

        SplashScreenControl(False)

    End Sub


    Private Sub mnsHelpGalridexHelpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpGalridexHelpIndex.Click

        Dim helpFilename As String = "galridex.chm"
        ' Opens the GALRIDEX.CHM help file at the index page topic, with this window as the help
        ' viewer's parent.
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEX_Help_Index_Page.htm")

    End Sub


#End Region

#Region "Labels MenuStrip Event Procedures"


    ''' <summary>
    ''' Rebuilds the whole Labels menu on each click. Every item is reset first, then checked to
    ''' match ReactionData or the focused row's label objects. With no reactant or product pages,
    ''' weight and moles are locked on grams and millimoles. A ControlIndex of 0 disables the
    ''' per-row density, volume and solvent items.
    ''' </summary>
    Private Sub mnsLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsLabels.Click

        mnsLabelsWeight_Grams.Enabled = True
        mnsLabelsWeight_Kilograms.Enabled = True
        mnsLabelsWeight_Pounds.Enabled = True

        mnsLabelsWeight_Grams.Checked = False
        mnsLabelsWeight_Kilograms.Checked = False
        mnsLabelsWeight_Pounds.Checked = False

        mnsLabelsMoles_Millimoles.Enabled = True
        mnsLabelsMoles_Moles.Enabled = True

        mnsLabelsMoles_Millimoles.Checked = False
        mnsLabelsMoles_Moles.Checked = False

        'if the object data collections hold no objects then there
        'are no Reactant or Product pages.
        If ReactantPages.Count = 0 And ProductPages.Count = 0 Then
            mnsLabelsWeight_Grams.Enabled = False
            mnsLabelsWeight_Kilograms.Enabled = False
            mnsLabelsWeight_Pounds.Enabled = False
            mnsLabelsWeight_Grams.Checked = True

            mnsLabelsMoles_Millimoles.Enabled = False
            mnsLabelsMoles_Moles.Enabled = False
            mnsLabelsMoles_Millimoles.Checked = True
        Else
            mnsLabelsWeight_Grams.Enabled = True
            mnsLabelsWeight_Kilograms.Enabled = True
            mnsLabelsWeight_Pounds.Enabled = True

            mnsLabelsMoles_Millimoles.Enabled = True
            mnsLabelsMoles_Moles.Enabled = True

            ' Exactly one weight item ends up checked when WeightLabel matches one of the three
            ' cases; any other value leaves all three unchecked after the reset above.
            Select Case ReactionData.WeightLabel
                Case WeightLabelTypes.grams
                    mnsLabelsWeight_Grams.Checked = True
                Case WeightLabelTypes.kilograms
                    mnsLabelsWeight_Kilograms.Checked = True
                Case WeightLabelTypes.pounds
                    mnsLabelsWeight_Pounds.Checked = True
            End Select

            Select Case ReactionData.MolesLabel
                Case MolesLabelTypes.millimoles
                    mnsLabelsMoles_Millimoles.Checked = True
                Case MolesLabelTypes.moles
                    mnsLabelsMoles_Moles.Checked = True
            End Select
        End If

        If CurrentControl.ControlIndex = 0 Then
            mnsLabelsDensConcWt_Density.Enabled = False
            mnsLabelsDensConcWt_Concentration.Enabled = False
            mnsLabelsDensConcWt_WeightPercent.Enabled = False
            mnsLabelsSolventVolumeWeight.Enabled = False
        Else
            mnsLabelsDensConcWt_Density.Enabled = True
            mnsLabelsDensConcWt_Concentration.Enabled = True
            mnsLabelsDensConcWt_WeightPercent.Enabled = True
            mnsLabelsSolventVolumeWeight.Enabled = True

            mnsLabelsDensConcWt_Density.Checked = False
            mnsLabelsDensConcWt_Concentration.Checked = False
            mnsLabelsDensConcWt_WeightPercent.Checked = False
            mnsLabelsSolventVolumeWeight_Volume.Checked = False
            mnsLabelsSolventVolumeWeight_Weight.Checked = False

            ' Without reactant pages no per-row label objects are read. Density is shown checked
            ' and locked, and the solution/solvent item is left enabled.
            If ReactantPages.Count = 0 Then
                mnsLabelsDensConcWt_Density.Checked = True
                mnsLabelsDensConcWt_Density.Enabled = False
                mnsLabelsDensConcWt_Concentration.Enabled = False
                mnsLabelsDensConcWt_WeightPercent.Enabled = False
                mnsLabelsSolutionSolvent.Enabled = True
            Else
                'None is checked for no preference or vol(ume)
                Dim DensConcWtLabel As DensConcWtLabelClass = _
                    DirectCast(ReactantPages.DensConcWtLabel(CurrentControl.ControlIndex), DensConcWtLabelClass)
                Dim SolventDensOfSolutionLabel As SolventDensOfSolutionLabelClass = _
                     DirectCast(ReactantPages.SolventDensOfSolutionLabel(CurrentControl.ControlIndex), SolventDensOfSolutionLabelClass)
                mnsLabelsSolutionSolvent_Solvent.Checked = False
                mnsLabelsSolutionSolvent_Solution.Checked = False
                ' Density rows get no solution/solvent choice. Concentration and weight-percent
                ' rows enable that choice and check Solvent or Solution from the row's setting.
                ' The solvent volume/weight submenu is enabled only when solvent_vol is chosen.
                Select Case DensConcWtLabel.SetTo
                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.density
                        mnsLabelsDensConcWt_Density.Checked = True

                        'The concentration setting reactant row is combined into two rows 
                        'controlIndex and controlIndex+1. The solvent/solution setting has
                        'been applied to controlIndex. Note that it should be labeled with both
                        'lables "Solvent/Solution" in the conc row and "Vol/Wt" in the 
                        'solute conc row.
                        mnsLabelsSolutionSolvent.Enabled = False

                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.concentration
                        mnsLabelsDensConcWt_Concentration.Checked = True
                        mnsLabelsSolutionSolvent.Enabled = True
                        If SolventDensOfSolutionLabel.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
                            mnsLabelsSolutionSolvent_Solvent.Checked = True
                            mnsLabelsSolventVolumeWeight.Enabled = True
                        Else
                            mnsLabelsSolutionSolvent_Solution.Checked = True
                            mnsLabelsSolventVolumeWeight.Enabled = False
                        End If
                    Case DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent
                        mnsLabelsDensConcWt_WeightPercent.Checked = True
                        mnsLabelsSolutionSolvent.Enabled = True
                        If SolventDensOfSolutionLabel.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol Then
                            mnsLabelsSolutionSolvent_Solvent.Checked = True
                            mnsLabelsSolventVolumeWeight.Enabled = True
                        Else
                            mnsLabelsSolutionSolvent_Solution.Checked = True
                            mnsLabelsSolventVolumeWeight.Enabled = False
                        End If
                End Select
            End If
        End If

        If CurrentControl.ControlIndex = 0 Then
            mnsLabelsVolume_Milliliters.Enabled = False
            mnsLabelsVolume_Liters.Enabled = False
            mnsLabelsVolume_Gallons.Enabled = False
        Else
            'Enable and/or check Base Volume Label..
            mnsLabelsVolume_Milliliters.Enabled = True
            mnsLabelsVolume_Liters.Enabled = True
            mnsLabelsVolume_Gallons.Enabled = True

            mnsLabelsVolume_Milliliters.Checked = False
            mnsLabelsVolume_Liters.Checked = False
            mnsLabelsVolume_Gallons.Checked = False

            If ReactantPages.Count = 0 Then
                mnsLabelsVolume_Milliliters.Checked = True
                mnsLabelsVolume_Milliliters.Enabled = False
                mnsLabelsVolume_Liters.Enabled = False
                mnsLabelsVolume_Gallons.Enabled = False
            Else
                ' With reactant pages present, the checked volume unit comes from
                ' ReactionData.VolumeLabel, the same source used for weight and moles above.
                Select Case ReactionData.VolumeLabel
                    Case VolumeLabelTypes.milliliters
                        mnsLabelsVolume_Milliliters.Checked = True
                    Case VolumeLabelTypes.liters
                        mnsLabelsVolume_Liters.Checked = True
                    Case VolumeLabelTypes.gallons
                        mnsLabelsVolume_Gallons.Checked = True
                End Select
            End If

            mnsLabelsSolventVolumeWeight_Volume.Checked = False
            mnsLabelsSolventVolumeWeight_Weight.Checked = False
            mnsLabelsSolventVolumeWeight_Volume.Enabled = True
            mnsLabelsSolventVolumeWeight_Weight.Enabled = True
            ' Without reactant pages, solvent volume is shown checked and both choices are locked.
            ' Otherwise the focused row's SolventVolWtOfLabels object picks the check.
            If ReactantPages.Count = 0 Then
                mnsLabelsSolventVolumeWeight_Volume.Checked = True
                mnsLabelsSolventVolumeWeight_Volume.Enabled = False
                mnsLabelsSolventVolumeWeight_Weight.Enabled = False
            Else
                Dim SolventVolWtOfLabel As SolventVolWtOfLabelsClass = _
                    DirectCast(ReactantPages.SolventVolWtOfLabels(CurrentControl.ControlIndex), SolventVolWtOfLabelsClass)
                Select Case SolventVolWtOfLabel.SetTo
                    Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
                        mnsLabelsSolventVolumeWeight_Volume.Checked = True
                    Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight
                        mnsLabelsSolventVolumeWeight_Weight.Checked = True
                End Select
            End If
        End If

        ' The earlier ControlIndex 0 branches do not touch mnsLabelsSolutionSolvent. This final
        ' step makes sure it, and the solvent volume/weight item, end disabled instead of keeping
        ' their state from a previous opening.
        If CurrentControl.ControlIndex = 0 Then
            mnsLabelsSolventVolumeWeight.Enabled = False
            mnsLabelsSolutionSolvent.Enabled = False
        End If


    End Sub


    Private Sub mnsLabelsWeight_Grams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsLabelsWeight_Grams.Click

        ' The clicked item, False and the chosen unit all go to ChangeWeightLabels. The kilograms
        ' handler below differs only in the unit.
        ChangeWeightLabels(False, sender, WeightLabelTypes.grams)

    End Sub


    Private Sub mnsLabelsWeight_Kilograms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsLabelsWeight_Kilograms.Click

        ChangeWeightLabels(False, sender, WeightLabelTypes.kilograms)

    End Sub


#End Region


End Class
