' Handles the events of a product page, a window of six product rows whose boxes, labels and menu
' items feed shared product data and the main form. Load restores the page's saved window layout,
' keyed by its Tag, and sets up the main menus; a close goes through only for the highest-numbered
' page. Entering a box records it as the current control, leaving or validating a box checks or
' recalculates values, and label clicks set shared solver fields before opening the Solver dialog.
' Edit menu handlers clear, copy, paste, insert or solve by the current control's index.
' cmdOK_Click commits edits through the main form and shares the OKButtonRoutineFirst flag with
' the formula Leave handler, so the main commit runs once per click.
Imports Galridex.PublicRoutinesModule
Imports Galridex.PublicVariablesModule
Imports Galridex.PublicRoutinesModuleOptionStricktOff

Partial Public Class ProductsFormBase
    Inherits System.Windows.Forms.Form

    ''Eventhandlers for the Product page.
    Private Sub ProductsFormBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shared colors are set again on every load: the clickable-label color is read from
        ' lblAmt's current fore color, and the manual-input color is fixed to red.
        ClickableLabelColor = lblAmt.ForeColor
        ManualInputMWColor = Color.Red

        ' The page first takes its maximum size. When the saved state is Normal, the saved bounds
        ' below replace it; for any other state, the state alone decides the size.
        Me.Size = Me.MaximumSize

        With SetConfig
            ' Layout is suspended so that the state, location and size changes below are applied
            ' as one batch.
            Me.SuspendLayout()
            ' Tag holds this page's number and is the key for every saved per-page layout value
            ' read here.
            Me.WindowState = .ProductPageWindowState(Me.Tag)
            If Me.WindowState = FormWindowState.Normal Then
                Me.Location = New Point(.ProductPageLeft(Me.Tag), .ProductPageTop(Me.Tag))
                Me.Size = New Size(.ProductPageWidth(Me.Tag), .ProductPageHeight(Me.Tag))
            End If
            Me.ResumeLayout()
        End With

        ''Initialize the menu controls.
        With MainForm
            ' Switches the main form's menus to the product-page set and enables tsbDropProductPg2
            ' while this page is open.
            .SetReactantProductMenuVisibility(FormType.ProductPageForm)
            .tsbDropProductPg2.Enabled = True
        End With

    End Sub
    ''' <summary>
    ''' Under Mono a click on the X of an inactive page activates the page first, and a DoEvents run by the Leave and
    ''' Enter handlers of that activation takes the click's release, which closes the page; Mono then went on with the
    ''' closed page (ObjectDisposedException, or InvalidOperationException from EnterControl's BeginInvoke) and the
    ''' program ended. What it would still do with the closed page is dropped.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The When filter catches only exceptions raised after the page is disposed; any exception
        ' on a live page still propagates as before.
        Try
            MyBase.WndProc(m)
        Catch When IsDisposed
        End Try
    End Sub
    Private Sub ProductsFormBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The flag is set before the page-order check, so it is True even when this close is
        ' cancelled below.
        ReaProFormClosing = True
        If CInt(Me.Tag) = ProductPages.Count Then  'IF the FORM (THAT IS HIGHEST IN THE CONCERNED ARRAY) IS IN THE PROCESS OF CLOSING THEN REMOVE THE CONCERNED ELEMENTS OF THE ARRAYS satisfying this condition.
            ' If this is the only product page, nothing is left to remove after it, so the main
            ' menu's remove-page item is disabled.
            If ProductPages.Count = 1 Then MainForm.mnsViewRemoveProductsPage.Enabled = False
            ' Mono leaves the main menu merged with a closed page's menu while other pages stay open, and cannot undo
            ' that merge once the page is closed: the pages activated later kept this page's Edit items.
            ToolStripManager.RevertMerge(MainForm.MainMenuStrip, mnsProducts)
            ' When RemoveProductPageFromMenu is False, the page is removed from ProductPages here.
            ' When it is True, this handler does not remove the page; it clears the flag so the
            ' next close takes the first branch, and the two branches pass different second
            ' arguments to SetInsertMenu.
            If RemoveProductPageFromMenu = False Then
                ProductPages.RemoveProductPage(True)
                If ExperimentalForm Is Nothing = False Then ExperimentalForm.SetInsertMenu(False, False)
            Else
                RemoveProductPageFromMenu = False
                If Not ExperimentalForm Is Nothing Then ExperimentalForm.SetInsertMenu(False, True)
            End If
            ' The menus are set again after the removal so they match the pages that remain.
            MainForm.SetReactantProductMenuVisibility(FormType.ProductPageForm)

        Else ' IF THE FORM is not highest in the concerned array then cancel the closing event
            ' With three pages open, closing page 2 is cancelled here; only page 3 (Tag 3 equals
            ' Count 3) may close, so pages always close from the highest down.
            e.Cancel = True 'Cancel the closing event of the FORM.

        End If


    End Sub
    Private Sub ProductsFormBase_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Raises this page above the other pages before the main form's data-control step runs for
        ' it.
        BringToFront()
        MainForm.cmdEnableDataControl_Click(sender, e)

    End Sub

    Private Sub ScriptTextBoxGen_DataIndicator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.DataIndicator_Click, stbEmpFormula2.DataIndicator_Click, stbEmpFormula3.DataIndicator_Click, stbEmpFormula4.DataIndicator_Click, stbEmpFormula5.DataIndicator_Click, stbEmpFormula6.DataIndicator_Click
        ' After the script box's data-indicator action, cmdOK_Click commits the edit at once.
        DataIndicatorSTB_Click(sender, e)
        cmdOK_Click(sender, e)
    End Sub

    Private Sub ExpandTextBoxGen_DataIndicator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbName1.DataIndicator_Click, etbName2.DataIndicator_Click, etbName3.DataIndicator_Click, etbName4.DataIndicator_Click, etbName5.DataIndicator_Click, etbName6.DataIndicator_Click, etbEquiv1.DataIndicator_Click, etbEquiv2.DataIndicator_Click, etbEquiv3.DataIndicator_Click, etbEquiv4.DataIndicator_Click, etbEquiv5.DataIndicator_Click, etbEquiv6.DataIndicator_Click
        DataIndicatorETB_Click(sender, e)
    End Sub

    Private Sub elbMWtReaGen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles elbMWtRea1.LabelClick, elbMWtRea1.DataIndicator_Click, elbMWtRea2.LabelClick, elbMWtRea2.DataIndicator_Click, elbMWtRea3.LabelClick, elbMWtRea3.DataIndicator_Click, elbMWtRea4.LabelClick, elbMWtRea4.DataIndicator_Click, elbMWtRea5.LabelClick, elbMWtRea5.DataIndicator_Click, elbMWtRea6.LabelClick, elbMWtRea6.DataIndicator_Click
        ' The MWt boxes use the same expander routine as the lblMF labels; only the flag arguments
        ' differ (last flag set here, first flag set for lblMF).
        MWtLabelExpander_Click(sender, e, False, False, False, True)
    End Sub

    Private Sub lblMFGenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMF1.Click, lblMF2.Click, lblMF3.Click, lblMF4.Click, lblMF5.Click, lblMF6.Click
        MWtLabelExpander_Click(sender, e, True, False, False, False)
    End Sub

    Private Sub lblMFTextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMF1.TextChanged, lblMF2.TextChanged, lblMF3.TextChanged, lblMF4.TextChanged, lblMF5.TextChanged, lblMF6.TextChanged
        ' A change to an lblMF label's text is passed to ManualMWtChange rather than to
        ' DataChangeEvent.
        ManualMWtChange(sender, e)
    End Sub

    Private Sub etbTextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbName1.TextChanged, etbName2.TextChanged, etbName3.TextChanged, etbName4.TextChanged, etbName5.TextChanged, etbName6.TextChanged, etbEquiv1.TextChanged, etbEquiv2.TextChanged, etbEquiv3.TextChanged, etbEquiv4.TextChanged, etbEquiv5.TextChanged, etbEquiv6.TextChanged
        ' The name and equivalents boxes report their changes to DataChangeEvent with False; only
        ' the MWt boxes below pass True.
        DataChangeEvent(sender, False)
    End Sub

    Private Sub txtTextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGramsYield1.TextChanged, txtGramsYield2.TextChanged, txtGramsYield3.TextChanged, txtGramsYield4.TextChanged, txtGramsYield5.TextChanged, txtGramsYield6.TextChanged
        DataChangeEvent(sender, False)
    End Sub

    Private Sub stbEmpFormulaTextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.TextChanged, stbEmpFormula2.TextChanged, stbEmpFormula3.TextChanged, stbEmpFormula4.TextChanged, stbEmpFormula5.TextChanged, stbEmpFormula6.TextChanged
        DataChangeEvent(sender, False)
    End Sub

    Private Sub elbMWtReaTextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles elbMWtRea1.TextChanged, elbMWtRea2.TextChanged, elbMWtRea3.TextChanged, elbMWtRea4.TextChanged, elbMWtRea5.TextChanged, elbMWtRea6.TextChanged
        ' This is the only change handler that passes True to DataChangeEvent.
        DataChangeEvent(sender, True)
    End Sub
    Private Sub ETBName_DataIndicatorVisibleStatus_ChangeGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbName1.DataIndicatorVisibleStatus_Change, etbName2.DataIndicatorVisibleStatus_Change, etbName3.DataIndicatorVisibleStatus_Change, etbName4.DataIndicatorVisibleStatus_Change, etbName5.DataIndicatorVisibleStatus_Change, etbName6.DataIndicatorVisibleStatus_Change, etbEquiv1.DataIndicatorVisibleStatus_Change, etbEquiv2.DataIndicatorVisibleStatus_Change, etbEquiv3.DataIndicatorVisibleStatus_Change, etbEquiv4.DataIndicatorVisibleStatus_Change, etbEquiv5.DataIndicatorVisibleStatus_Change, etbEquiv6.DataIndicatorVisibleStatus_Change
        ' Mirrors the box's data-indicator visibility onto the main form's mnsEditExpandBox item.
        ' EnterControl also calls this, so the menu item follows whichever expand box has focus.
        Dim ExpB As New ExpandTextBox.ExpandTextBox
        ExpB = sender
        If ExpB.DataIndicatorVisible = True Then
            MainForm.mnsEditExpandBox.Visible = True
        Else
            MainForm.mnsEditExpandBox.Visible = False
        End If
    End Sub

    Private Sub STBBox_DataIndicatorVisibleStatus_ChangeGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.DataIndicatorVisibleStatus_Change, stbEmpFormula2.DataIndicatorVisibleStatus_Change, stbEmpFormula3.DataIndicatorVisibleStatus_Change, stbEmpFormula4.DataIndicatorVisibleStatus_Change, stbEmpFormula5.DataIndicatorVisibleStatus_Change, stbEmpFormula6.DataIndicatorVisibleStatus_Change
        ' Does the same for the script (formula) boxes, so one main-menu item reflects either box
        ' type.
        Dim StbB As New ScriptTextBox.ScriptTextBox
        StbB = sender
        If StbB.DataIndicatorVisible = True Then
            MainForm.mnsEditExpandBox.Visible = True
        Else
            MainForm.mnsEditExpandBox.Visible = False
        End If
    End Sub


    Private Sub etbNameGen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbName1.Leave, etbName2.Leave, etbName3.Leave, etbName4.Leave, etbName5.Leave, etbName6.Leave
        Dim Var As Integer 'Product number id variable.

        Dim expnB As ExpandTextBox.ExpandTextBox = sender

        ' Combines the page number in Me.Tag with the row in the box's Tag to get the product
        ' number used by the character search.
        Var = GetReaProNumber(Me.Tag, expnB.Tag) 'Get the Product Id to access the correct product.

        ' The search for avoided characters runs only while the MessageCharaters setting is off.
        If Not ConfigurationValuesToSave.MessageCharaters Then AvoidedCharatersSearch(expnB.Text, ExperimentalFieldsDataTypes.product, Var)

    End Sub

    Friend Sub stbEmpFormula_LeaveGeneral(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.Leave, stbEmpFormula2.Leave, stbEmpFormula3.Leave, stbEmpFormula4.Leave, stbEmpFormula5.Leave, stbEmpFormula6.Leave
        ' Guards calls that arrive after the last product page has gone.
        If ProductPages.Count = 0 Then Exit Sub  'IF there is no product, don't do the procedure
        Dim ReaProId As Integer
        Dim Stbox As ScriptTextBox.ScriptTextBox = sender

        ReaProId = GetReaProNumber(Me.Tag, Stbox.Tag)
        stbEmpFormulaLeaveEvent(sender, ReaProId, FormType.ProductPageForm)
        ' When cmdOK_Click started this call, it has already set OKButtonRoutineFirst. The flag is
        ' cleared and the handler leaves before MainForm.cmdOK_Click, because cmdOK_Click calls
        ' that itself; without this check the main commit would run twice.
        If OKButtonRoutineFirst Then
            OKButtonRoutineFirst = False
            Exit Sub
        End If
        MainForm.cmdOK_Click(sender, e)
    End Sub

    Private Sub txtGramsYieldLeaveGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGramsYield1.Leave, txtGramsYield2.Leave, txtGramsYield3.Leave, txtGramsYield4.Leave, txtGramsYield5.Leave, txtGramsYield6.Leave
        Dim ReaProId As Integer
        If ProductPages.Count = 0 Then Exit Sub  'IF THERE IS NO PRODUCT, DON'T DO THE PROCEDURE
        Dim Txt As System.Windows.Forms.TextBox = sender

        ' Leaving a yield box recalculates moles, weights and amounts for that product with the
        ' same flags as leaving an equivalents box.
        ReaProId = GetReaProNumber(Me.Tag, Txt.Tag) 'Get the Id to access the correct product.

        CalculateMoles_WeightsAmounts(ReaProId, Me, False, False, True)

    End Sub

    Private Sub etbEquivLeaveGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbEquiv1.Leave, etbEquiv2.Leave, etbEquiv3.Leave, etbEquiv4.Leave, etbEquiv5.Leave, etbEquiv6.Leave
        Dim Stbox As ExpandTextBox.ExpandTextBox
        Dim Id As Integer
        If ProductPages.Count = 0 Then Exit Sub
        ' Despite its name, Stbox is an expand box here, as with every sender of this handler.
        Stbox = CType(sender, ExpandTextBox.ExpandTextBox)
        Id = GetReaProNumber(Me.Tag, Stbox.Tag)
        ' Equivalents changes trigger the same recalculation as the yield boxes.
        CalculateMoles_WeightsAmounts(Id, Me, False, False, True)

    End Sub
    Private Sub stbEmpFormula1TextChangedGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.TextChanged, stbEmpFormula2.TextChanged, stbEmpFormula3.TextChanged, stbEmpFormula4.TextChanged, stbEmpFormula5.TextChanged, stbEmpFormula6.TextChanged
        ' Handles the same six TextChanged events as stbEmpFormulaTextChangedGen, so each formula
        ' edit reaches DataChangeEvent from both handlers.
        DataChangeEvent(sender, False)
    End Sub
    Private Sub EnterControl(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbEquiv1.Enter, etbEquiv2.Enter, etbEquiv3.Enter, etbEquiv4.Enter, etbEquiv5.Enter, etbEquiv6.Enter, txtGramsYield1.Enter, txtGramsYield2.Enter, txtGramsYield3.Enter, txtGramsYield4.Enter, txtGramsYield5.Enter, txtGramsYield6.Enter, etbName1.Enter, etbName2.Enter, etbName3.Enter, etbName4.Enter, etbName5.Enter, etbName6.Enter, stbEmpFormula1.Enter, stbEmpFormula2.Enter, stbEmpFormula3.Enter, stbEmpFormula4.Enter, stbEmpFormula5.Enter, stbEmpFormula6.Enter, elbMWtRea1.Enter, elbMWtRea2.Enter, elbMWtRea3.Enter, elbMWtRea4.Enter, elbMWtRea5.Enter, elbMWtRea6.Enter
        Dim CurCntrlType As FormType = FormType.ProductPageForm

        ' While a page or form is loading or being filled, entering a box must not change the
        ' current control.
        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub
        ' The product number is stored before the type checks, so it is set for every sender,
        ' including one that matches none of the three types below.
        CurrentControl.ControlIndex = GetReaProNumber(Me.Tag, CType(sender, Control).Tag)

        ' Only the first matching type is used. Each branch records the box, its type and this
        ' page as the current control, then focuses the box; both custom box types also refresh
        ' the expand-box menu item.
        If TypeOf (sender) Is ExpandTextBox.ExpandTextBox Then
            SetCurrentControl(sender, GalridexControlTypes.ExpandTextBox, Me)
            CType(sender, ExpandTextBox.ExpandTextBox).Focus()
            ETBName_DataIndicatorVisibleStatus_ChangeGen(sender, e)
        ElseIf TypeOf (sender) Is ScriptTextBox.ScriptTextBox Then
            SetCurrentControl(sender, GalridexControlTypes.ScriptTextBox, Me)
            CType(sender, ScriptTextBox.ScriptTextBox).Focus()
            STBBox_DataIndicatorVisibleStatus_ChangeGen(sender, e)
        ElseIf TypeOf (sender) Is System.Windows.Forms.TextBox Then
            SetCurrentControl(sender, GalridexControlTypes.TextBox, Me)
            CType(sender, System.Windows.Forms.TextBox).Focus()
        End If

        ' EnterControlGlobal is told that a product-page control is current. The deferred call
        ' below runs once this handler has returned and queued messages are handled; it releases
        ' capture on the box and on each of its child controls, but only when no mouse button is
        ' still held.
        EnterControlGlobal(CurCntrlType)
        ' As on the reactant pages, a capture taken after the click's release is let go.
        BeginInvoke(New MethodInvoker(Sub() If MouseButtons = MouseButtons.None Then CType(sender, Control).Controls.Cast(Of Control)().Concat({CType(sender, Control)}).ToList().ForEach(Sub(Box) Box.Capture = False)))
    End Sub
    Private Sub etbValidatingGen(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles etbEquiv1.Validating, etbEquiv2.Validating, etbEquiv3.Validating, etbEquiv4.Validating, etbEquiv5.Validating, etbEquiv6.Validating
        Dim expEtb As ExpandTextBox.ExpandTextBox = sender

        ' Empty text, and any text that Val reads as zero, leaves at once without the check below.
        If Val(expEtb.Text) = 0 Then Exit Sub

        ' Text that is not numeric or is negative is rejected. For example, "-3" shows the
        ' message, keeps focus in the box through e.Cancel, and is rewritten as "3"; "12abc" fails
        ' IsNumeric, Val gives 12, and the text becomes "12".
        If Not IsNumeric(expEtb.Text) Or Val(expEtb.Text) < 0 Then
            MessageBox.Show("Current Value is invalid.", "Galridex Data Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            expEtb.Text = Math.Abs(Val(expEtb.Text))

            ' The corrected value is committed immediately, even though focus stays in the box.
            cmdOK_Click(sender, e)
        End If

    End Sub
    Private Sub txtValidatingGen(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGramsYield1.Validating, txtGramsYield2.Validating, txtGramsYield3.Validating, txtGramsYield4.Validating, txtGramsYield5.Validating, txtGramsYield6.Validating
        Dim expTxtB As System.Windows.Forms.TextBox = sender

        ' Same zero short-cut as the equivalents check: empty or zero-valued text is not checked.
        If Val(expTxtB.Text) = 0 Then Exit Sub

        If Not IsNumeric(expTxtB.Text) Or Val(expTxtB.Text) < 0 Then
            MessageBox.Show("Current Value is invalid.", "Galridex Data Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            ' The negative or partly numeric text is replaced by the absolute value that Val reads
            ' from it, and that value is then committed.
            expTxtB.Text = Math.Abs(Val(expTxtB.Text))
            cmdOK_Click(sender, e)
        End If
    End Sub
    Private Sub frOpeningformBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Shift+Insert runs the program's paste routine. Handled is set so the key is not also
        ' processed as a normal key.
        If e.Shift Then
            If e.KeyCode = Keys.Insert Then
                e.Handled = True
                PasteRoutineGen()
            End If
        End If

        If e.Alt Then
            ' Any key held with Alt is passed on, so Alt combinations can trigger page buttons.
            ActivateButtonsWithKeyPress(sender, e)
        End If

    End Sub
    Private Sub lblMolesGenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMoles1.Click, lblMoles2.Click, lblMoles3.Click, lblMoles4.Click, lblMoles5.Click, lblMoles6.Click
        Dim CurrentLabel As New Label
        Dim Msg As String 'A variable to store the message string
        CurrentLabel = sender
        ' Records the clicked label for the solver. All three value labels (moles, yield,
        ' theoretical yield) pass the MolesBox subtype.
        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.MolesBox, CurrentLabel.Text)
        ' The solver case is the same for the three labels; only SolverSetValues tells the Solver
        ' which product value (here the moles) is being set.
        SolverCase = SolverCaseType.SetProByAdjBaseValOrPro
        SolverSetValues = SolverSetValuseType.MolesOfPro
        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, CurrentLabel.Tag)
        ' An empty product row cannot be solved, so the user is asked to enter data instead of
        ' being shown the solver.
        If Not IsProductPresent(ClickedControl.ControlIndex) Then
            Msg = "Enter Products Data."
            MessageBox.Show(Msg, "Moles Input", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else : IndirectInputBoxClicked()
        End If

    End Sub

    Private Sub lblYieldGenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblYield1.Click, lblYield2.Click, lblYield3.Click, lblYield4.Click, lblYield5.Click, lblYield6.Click
        Dim CurrentLabel As New Label
        Dim Msg As String 'A variable to store the message string

        CurrentLabel = sender
        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.MolesBox, CurrentLabel.Text)
        SolverCase = SolverCaseType.SetProByAdjBaseValOrPro
        ' Identical to the moles click except that the value to set is the percent yield.
        SolverSetValues = SolverSetValuseType.PerYieldOfPro
        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, CurrentLabel.Tag)
        If Not IsProductPresent(ClickedControl.ControlIndex) Then
            Msg = "Enter Products Data."
            MessageBox.Show(Msg, "Moles Input", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else : IndirectInputBoxClicked()
        End If

    End Sub
    Private Sub lblTheoYieldGenClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTheoYield1.Click, lblTheoYield2.Click, lblTheoYield3.Click, lblTheoYield4.Click, lblTheoYield5.Click, lblTheoYield6.Click
        Dim CurrentLabel As New Label
        Dim Msg As String 'A variable to store the message string
        ' Only this label click moves focus to the form before the solver fields are set.
        Me.Focus()
        CurrentLabel = sender
        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.MolesBox, CurrentLabel.Text)
        SolverCase = SolverCaseType.SetProByAdjBaseValOrPro
        ' The value to set is the theoretical yield.
        SolverSetValues = SolverSetValuseType.TheoYieldOfPro
        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, CurrentLabel.Tag)
        If Not IsProductPresent(ClickedControl.ControlIndex) Then
            Msg = "Enter Products Data."
            MessageBox.Show(Msg, "Moles Input", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else : IndirectInputBoxClicked()
        End If

    End Sub

    Private Sub IndirectInputBoxClicked()
        Dim IndirectInputMessageBox As IndirectInputBoxMsg = New IndirectInputBoxMsg
        Dim Dialgresult As System.Windows.Forms.DialogResult

        ' With the MessageSolverInput setting on, the explanation dialog is skipped and treated as
        ' accepted. MsgBoxResult.Ok and DialogResult.OK share the value 1, so the comparison below
        ' succeeds.
        If (ConfigurationValuesToSave.MessageSolverInput = True) Then
            Dialgresult = MsgBoxResult.Ok
        Else
            Dialgresult = IndirectInputMessageBox.ShowDialog
        End If

        ' The Solver is shown modally only after acceptance and is disposed as soon as it closes;
        ' the message box is disposed whether or not it was shown.
        If Dialgresult = Windows.Forms.DialogResult.OK Then
            Dim SolveBox As Solver
            SolveBox = New Solver
            SolveBox.ShowDialog()
            SolveBox.Dispose()
        End If
        IndirectInputMessageBox.Dispose()
    End Sub

    Private Sub WeightLabelGen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAmt.Click, lblTheoYield.Click
        Me.Focus()
        ' Focus moves to the form first so that any open box's Leave runs before the weight labels
        ' switch to grams.
        ChangeWeightLabels(True, sender, WeightLabelTypes.grams)
    End Sub

    Private Sub lblMmolesLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMmolesLabel.Click
        Me.Focus()
        ' After switching the moles labels to millimoles, the main form's OK routine commits the
        ' page.
        ChangeMolesLabels(True, MolesLabelTypes.millimoles)
        MainForm.cmdOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached with AddHandler or
    ''' called directly; the same holds for the other mnEdit handlers below.
    ''' </summary>
    Private Sub mnEditToggelSubscript_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ToggleSubscriptRoutine(Me.ActiveControl)

    End Sub

    Private Sub mnEditClearProPage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PassingVariableMin As Integer
        Dim PassingVariableMax As Integer

        ' A page covers six product numbers, computed from its Tag: Tag 2 gives 7 to 12.
        PassingVariableMin = (CInt(Me.Tag) - 1) * 6 + 1
        PassingVariableMax = PassingVariableMin + 5

        ClearProductPage(PassingVariableMin, PassingVariableMax)

    End Sub
    Private Sub mnEditCopyProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Id As Integer
        Id = CurrentControl.ControlIndex

        ' The copy goes ahead only when IsReactantPresent accepts the index; the mns version below
        ' checks IsProductPresent instead.
        If Not IsReactantPresent(Id) Then Exit Sub

        ' Products is zero-based while product numbers start at 1, hence Id - 1.
        ClipboardProductData = Products(Id - 1)
        ClipboardProductCopied = True
        ClipboardReactantCopied = False
        Clipboard.SetText(ClipboardProductData.Name)
        Exit Sub
    End Sub

    Private Sub mnEditManualMWInput_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim FrmMWtLabel As System.Windows.Forms.Label = Nothing
        ' Maps a product number to its row on the page: number 8 gives (7 Mod 6) + 1 = 2, so
        ' lblMF2 is opened.
        Select Case (CurrentControl.ControlIndex - 1) Mod 6 + 1
            Case 1 : FrmMWtLabel = lblMF1
            Case 2 : FrmMWtLabel = lblMF2
            Case 3 : FrmMWtLabel = lblMF3
            Case 4 : FrmMWtLabel = lblMF4
            Case 5 : FrmMWtLabel = lblMF5
            Case 6 : FrmMWtLabel = lblMF6
        End Select
        MWtLabelExpander_Click(FrmMWtLabel, e, True, False, False, False)
    End Sub

    Private Sub mnEditClearProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PassingVariableMin As Integer
        Dim PassingVariableMax As Integer

        ' Min equals Max, so only the current product is cleared.
        PassingVariableMin = CurrentControl.ControlIndex
        PassingVariableMax = PassingVariableMin

        ClearProductPage(PassingVariableMin, PassingVariableMax)
    End Sub
    Private Sub mnEditInsertProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        InsertProduct(CurrentControl.ControlIndex)


    End Sub

    Private Sub mnEditSolver_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Cntrl As New Label

        ' The solver works from the current product's theoretical-yield label, taken from
        ' ProductPages, whether or not the user clicked it.
        Cntrl = ProductPages.TheoYield(CurrentControl.ControlIndex)
        SetClickedControl(Cntrl, GalridexControlTypes.Label, Me, GalridexControlSubTypes.Unspecified, Cntrl.Text)

        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, Cntrl.Tag) 'Get the Id to access the correct product.
        SolverCase = SolverCaseType.SetProByAdjBaseValOrPro
        SolverSetValues = SolverSetValuseType.TheoYieldOfPro
        Dim SolveBox As Solver
        SolveBox = New Solver
        SolveBox.ShowDialog()
    End Sub
    ''' <summary>
    ''' The subscript toggle acts on whichever control on the page is active.
    ''' </summary>
    Private Sub mnsEditToggelSubscript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditToggelSubscript.Click

        ToggleSubscriptRoutine(Me.ActiveControl)

    End Sub

    Private Sub mnsEditClearProPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearProPage.Click
        Dim PassingVariableMin As Integer
        Dim PassingVariableMax As Integer

        ' Same range as the unwired version: page Tag n clears products (n-1)*6+1 to (n-1)*6+6.
        PassingVariableMin = (CInt(Me.Tag) - 1) * 6 + 1
        PassingVariableMax = PassingVariableMin + 5

        ClearProductPage(PassingVariableMin, PassingVariableMax)

    End Sub
    Private Sub mnsEditCopyProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyProduct.Click
        Dim Id As Integer
        Id = CurrentControl.ControlIndex

        ' Copying an empty product row does nothing and leaves the clipboard as it was.
        If Not IsProductPresent(Id) Then Exit Sub

        ClipboardProductData = Products(Id - 1)
        ' The flags record that the last copy was a product and not a reactant; paste reads them
        ' to choose its source.
        ClipboardProductCopied = True
        ClipboardReactantCopied = False
        ' Only the product's name is put on the system clipboard; the full record stays in
        ' ClipboardProductData.
        Clipboard.SetText(ClipboardProductData.Name)
        Exit Sub


    End Sub
    Private Sub mnsEditPasteProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditPasteProduct.Click
        ' The source type passed to AssignReaProValuesToPages follows the last copy: product data
        ' if a product was copied, otherwise reactant data. The active control and its parent
        ' supply the tags for both the source and the target arguments.
        If ClipboardProductCopied = True Then
            AssignReaProValuesToPages(Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, FormType.ProductPageForm, True, Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, True, FormType.ProductPageForm)
            cmdOK_Click(sender, e)
            ' After the commit, the text shown in the formula box is written back into the product
            ' record.
            Products(CurrentControl.ControlIndex - 1).MolFormula = CType(ProductPages.MolFormulaSTXBox(CurrentControl.ControlIndex), ScriptTextBox.ScriptTextBox).Text
        Else
            AssignReaProValuesToPages(Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, FormType.ReactantPageForm, True, Me.ActiveControl.Tag, Me.ActiveControl.Parent.Tag, True, FormType.ProductPageForm)
            cmdOK_Click(sender, e)

            Products(CurrentControl.ControlIndex - 1).MolFormula = CType(ProductPages.MolFormulaSTXBox(CurrentControl.ControlIndex), ScriptTextBox.ScriptTextBox).Text

        End If
    End Sub
    Private Sub mnsEditManualMWInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditManualMWInput.Click
        Dim FrmMWtLabel As System.Windows.Forms.Label = Nothing
        ' Same row mapping as the unwired version: (index - 1) Mod 6 + 1 gives the row from 1 to
        ' 6.
        Select Case (CurrentControl.ControlIndex - 1) Mod 6 + 1
            Case 1 : FrmMWtLabel = lblMF1
            Case 2 : FrmMWtLabel = lblMF2
            Case 3 : FrmMWtLabel = lblMF3
            Case 4 : FrmMWtLabel = lblMF4
            Case 5 : FrmMWtLabel = lblMF5
            Case 6 : FrmMWtLabel = lblMF6
        End Select
        MWtLabelExpander_Click(FrmMWtLabel, e, True, False, False, False)
    End Sub
    Private Sub mnsEditClearProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearProduct.Click
        Dim PassingVariableMin As Integer
        Dim PassingVariableMax As Integer, Message As String = "Product", header As String = "Delete", act As String = "delete"
        Dim Msg As String

        PassingVariableMin = CurrentControl.ControlIndex
        PassingVariableMax = PassingVariableMin

        ' The product is cleared before the warning, so the warning never stops the delete.
        ClearProductPage(PassingVariableMin, PassingVariableMax)

        ' The link warning is shown only while DeleteMessageDisplayed is False; setting the flag
        ' keeps later deletes quiet.
        If DeleteMessageDisplayed = False Then
            Msg = header & "ing a " & Message & " will break links to fields in the Experimental. Edit these " & Message & " links in the Experimental."
            MessageBox.Show(Msg, header & " " & Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DeleteMessageDisplayed = True
        End If
    End Sub
    Private Sub mnsEditInsertProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditInsertProduct.Click
        Dim Message As String = "Product", header As String = "Insert", act As String = "insert"
        Dim Msg As String

        ' The insert happens first; the warning that follows is shown only until
        ' InsertMessageDisplayed is set.
        InsertProduct(CurrentControl.ControlIndex)

        If InsertMessageDisplayed Then Exit Sub
        Msg = header & "ing a " & Message & " will break links to fields in the Experimental.Edit these " & Message & " links in the Experimental. "
        MessageBox.Show(Msg, header & " " & Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        InsertMessageDisplayed = True
    End Sub

    Private Sub mnsEditSolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditSolver.Click
        Dim Cntrl As New Label

        ' Uses the same theoretical-yield setup as the unwired solver handler above.
        Cntrl = ProductPages.TheoYield(CurrentControl.ControlIndex)
        SetClickedControl(Cntrl, GalridexControlTypes.Label, Me, GalridexControlSubTypes.Unspecified, Cntrl.Text)

        ClickedControl.ControlIndex = GetReaProNumber(Me.Tag, Cntrl.Tag) 'Get the Id to access the correct product.
        SolverCase = SolverCaseType.SetProByAdjBaseValOrPro
        SolverSetValues = SolverSetValuseType.TheoYieldOfPro
        Dim SolveBox As Solver
        SolveBox = New Solver
        SolveBox.ShowDialog()
    End Sub
    Public Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The flag tells stbEmpFormula_LeaveGeneral that this routine is running, so it skips its
        ' own call to MainForm.cmdOK_Click.
        OKButtonRoutineFirst = True
        ' A formula box that is current on this page gets its Leave processing before the commit,
        ' so the formula text is taken in first.
        If CurrentControl.ControlType = GalridexControlTypes.ScriptTextBox And CurrentControl.ControlParentForm Is Me Then
            stbEmpFormula_LeaveGeneral(CurrentControl.ControlObject, e)
        End If
        MainForm.cmdOK_Click(sender, e)
        ' The flag is cleared again, because it stays True when no formula box was current;
        ' otherwise the next formula Leave would skip the main commit.
        OKButtonRoutineFirst = False

    End Sub

    Private Sub elbMWtRea1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elbMWtRea1.Load

    End Sub
End Class
