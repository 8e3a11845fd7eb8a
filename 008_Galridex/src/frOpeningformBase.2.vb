Imports System.ComponentModel

Partial Public Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when a page opens. It keeps the designer colour of lblGramsLabel as
    ''' ClickableLabelColor, restores the page's saved window state and geometry, and clears
    ''' DataChanged. It then updates the main menu and fills the controls. The form's Tag holds the
    ''' page number, and every handler below passes it to GetReaProNumber or compares it with CInt.
    ''' </summary>
    Private Sub frOpeningformBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClickableLabelColor = lblGramsLabel.ForeColor
        ReaProFormClosing = False ' a page closed before this one opened must not stop its first calculation
        ManualInputMWColor = Color.Red
        Try

        Catch ex As Exception
            GeneralErrorRoutine(ex, "frOpeningformBase_Load")
        End Try

        ' SetConfig stores window geometry per page and is indexed by Tag. Location and size are
        ' applied only when the saved state is Normal, so a page restored maximized or minimized
        ' does not get them. SuspendLayout and ResumeLayout wrap both assignments so the form lays
        ' out once.
        With SetConfig
            SuspendLayout()
            WindowState = .ReactantPageWindowState(Tag)
            If WindowState = FormWindowState.Normal Then
                Location = New Point(.ReactantPageLeft(Tag), .ReactantPageTop(Tag))
                Size = New Size(.ReactantPageWidth(Tag), .ReactantPageHeight(Tag))
            End If
            ResumeLayout()

            ' DataChanged is cleared before PopulateForm runs, so the page starts from an
            ' unchanged state.
            DataChanged = False
        End With

        ' The menu and the drop-page toolbar button are set up before PopulateForm copies the data
        ' for page Tag into the controls.
        MainForm.SetReactantProductMenuVisibility(FormType.ReactantPageForm)
        MainForm.tsbDropReactantPg2.Enabled = True
        PopulateForm(Tag, FormType.ReactantPageForm)

    End Sub
    ''' <summary>
    ''' Under Mono a click on the X of an inactive page activates the page first, and a DoEvents run by the Leave and
    ''' Enter handlers of that activation takes the click's release, which closes the page; Mono then went on with the
    ''' closed page (ObjectDisposedException, or InvalidOperationException from EnterControl's BeginInvoke) and the
    ''' program ended. What it would still do with the closed page is dropped.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The When filter catches an exception only when the form is already disposed. While the
        ' page is alive, every exception from the base WndProc still propagates.
        Try
            MyBase.WndProc(m)
        Catch When IsDisposed
        End Try
    End Sub
    ''' <summary>
    ''' ReaProFormClosing is raised first, whether the close is then accepted or cancelled; the Load
    ''' handler resets it. Only the last page may close. For example, with three pages open, only
    ''' the page whose Tag is 3 gets past the test, and closing page 2 is cancelled.
    ''' </summary>
    Private Sub frOpeningformBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ReaProFormClosing = True

        If CInt(Tag) = ReactantPages.Count Then
            ' Mono leaves the main menu merged with a closed page's menu while other pages stay open, and cannot undo
            ' that merge once the page is closed: the pages activated later kept this page's Edit items.
            ToolStripManager.RevertMerge(MainForm.MainMenuStrip, mnsReactants)

            ' Count is tested before RemoveReactantPage runs below, so a value of 1 means the
            ' closing page is the only one. The remove-page menu item is disabled in that case.
            If ReactantPages.Count = 1 Then
                MainForm.mnsViewRemoveReactantsPage.Enabled = False

            End If
            ' There are two paths. When RemoveReactantPageFromMenu is False, the page's data is
            ' removed here and the insert menu is set with (False, False). When it is True, the
            ' flag is reset so it applies to this one close only, and the insert menu is set with
            ' (True, False) without calling RemoveReactantPage.
            If Not RemoveReactantPageFromMenu Then
                ReactantPages.RemoveReactantPage(True)
                If ExperimentalForm IsNot Nothing Then
                    ExperimentalForm.SetInsertMenu(False, False)
                End If
            Else
                RemoveReactantPageFromMenu = False
                If ExperimentalForm IsNot Nothing Then
                    ExperimentalForm.SetInsertMenu(True, False)
                End If
            End If
            ' Menu visibility is refreshed after the removal so it matches the pages that remain.
            MainForm.SetReactantProductMenuVisibility(FormType.ReactantPageForm)

        Else
            'Nice way to not allow a middle page to be deleted
            e.Cancel = True

            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Entering the page as a whole forwards to the main form's data-control command, with this
    ''' form's sender and arguments.
    ''' </summary>
    Private Sub frOpeningformBase_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        MainForm.cmdEnableDataControl_Click(sender, e)

    End Sub
    ''' <summary>
    ''' For the formula boxes, the shared indicator routine runs first and cmdOK_Click runs after
    ''' it, both with the same sender. The expand boxes below run only the indicator routine.
    ''' </summary>
    Private Sub ScriptTextBoxGen_DataIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.DataIndicator_Click, stbEmpFormula2.DataIndicator_Click, stbEmpFormula3.DataIndicator_Click, stbEmpFormula4.DataIndicator_Click, stbEmpFormula5.DataIndicator_Click, stbEmpFormula6.DataIndicator_Click
        PublicRoutinesModule.DataIndicatorSTB_Click(sender, e)
        cmdOK_Click(sender, e)
    End Sub
    Private Sub ExpandTextBoxGen_DataIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbName1.DataIndicator_Click, etbEquiv1.DataIndicator_Click, etbDens1.DataIndicator_Click, etbSolventName1.DataIndicator_Click, etbName2.DataIndicator_Click, etbName3.DataIndicator_Click, etbName4.DataIndicator_Click, etbName5.DataIndicator_Click, etbName6.DataIndicator_Click, etbDens2.DataIndicator_Click, etbEquiv2.DataIndicator_Click, etbSolventName2.DataIndicator_Click, etbDens3.DataIndicator_Click, etbEquiv3.DataIndicator_Click, etbSolventName3.DataIndicator_Click, etbDens4.DataIndicator_Click, etbEquiv4.DataIndicator_Click, etbSolventName4.DataIndicator_Click, etbDens5.DataIndicator_Click, etbEquiv5.DataIndicator_Click, etbSolventName5.DataIndicator_Click, etbDens6.DataIndicator_Click, etbEquiv6.DataIndicator_Click, etbSolventName6.DataIndicator_Click, etbBaseValue.DataIndicator_Click
        PublicRoutinesModule.DataIndicatorETB_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Both the label click and the indicator click of each molecular weight label reach the same
    ''' expander call. The flag set (False, False, False, True) differs from the one the formula
    ''' labels pass below.
    ''' </summary>
    Private Sub elbMWtReaGenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elbMWtRea1.LabelClick, elbMWtRea1.DataIndicator_Click, elbMWtRea2.LabelClick, elbMWtRea2.DataIndicator_Click, elbMWtRea3.LabelClick, elbMWtRea3.DataIndicator_Click, elbMWtRea4.LabelClick, elbMWtRea4.DataIndicator_Click, elbMWtRea5.LabelClick, elbMWtRea5.DataIndicator_Click, elbMWtRea6.LabelClick, elbMWtRea6.DataIndicator_Click
        PublicRoutinesModule.MWtLabelExpander_Click(sender, e, False, False, False, True)

    End Sub
    ''' <summary>
    ''' The formula labels call the same expander as the molecular weight labels but with the first
    ''' flag set instead of the last.
    ''' </summary>
    Private Sub lblMFGenClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMF1.Click, lblMF2.Click, lblMF3.Click, lblMF4.Click, lblMF5.Click, lblMF6.Click
        PublicRoutinesModule.MWtLabelExpander_Click(sender, e, True, False, False, False)

    End Sub
    ''' <summary>
    ''' Shift+Insert is marked handled and becomes PasteRoutineGen. Any key pressed with Alt goes to
    ''' ActivateButtonsWithKeyPress, and Shift+Alt+Insert does both.
    ''' </summary>
    Private Sub frOpeningformBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift Then
            If e.KeyCode = Keys.Insert Then
                e.Handled = True
                PasteRoutineGen()
            End If
        End If
        If e.Alt Then ActivateButtonsWithKeyPress(sender, e)


    End Sub
    Private Sub lblMFTextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMF1.TextChanged, lblMF2.TextChanged, lblMF3.TextChanged, lblMF4.TextChanged, lblMF5.TextChanged, lblMF6.TextChanged


    End Sub
    ''' <summary>
    ''' The molecular weight labels are the only senders that pass True as the second argument of
    ''' DataChangeEvent. Every other input on the page passes False.
    ''' </summary>
    Private Sub elbMWtReaTextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles elbMWtRea1.TextChanged, elbMWtRea2.TextChanged, elbMWtRea3.TextChanged, elbMWtRea4.TextChanged, elbMWtRea5.TextChanged, elbMWtRea6.TextChanged
        DataChangeEvent(sender, True)

    End Sub
    Private Sub etbTextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbName1.TextChanged, etbEquiv1.TextChanged, etbDens1.TextChanged, etbSolventName1.TextChanged, etbName2.TextChanged, etbName3.TextChanged, etbName4.TextChanged, etbName5.TextChanged, etbName6.TextChanged, etbDens2.TextChanged, etbEquiv2.TextChanged, etbSolventName2.TextChanged, etbDens3.TextChanged, etbEquiv3.TextChanged, etbSolventName3.TextChanged, etbDens4.TextChanged, etbEquiv4.TextChanged, etbSolventName4.TextChanged, etbDens5.TextChanged, etbEquiv5.TextChanged, etbSolventName5.TextChanged, etbDens6.TextChanged, etbEquiv6.TextChanged, etbSolventName6.TextChanged, etbBaseValue.TextChanged
        DataChangeEvent(sender, False)

    End Sub
    Private Sub txtTextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDensOfSol1.TextChanged, txtDensOfSol2.TextChanged, txtDensOfSol3.TextChanged, txtDensOfSol4.TextChanged, txtDensOfSol5.TextChanged, txtDensOfSol6.TextChanged
        DataChangeEvent(sender, False)

    End Sub
    ''' <summary>
    ''' Turns the displayed moles of the base value line back into the base unit. For example, in
    ''' millimoles mode the text "250" gives 250 / 1000 = 0.25 in BaseValue.MolesAmount; in moles
    ''' mode "0.25" is stored as is. Val gives 0 for empty or non-numeric text, so clearing the
    ''' label stores 0.
    ''' </summary>
    Private Sub lblMolesAmountTextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMoles1.TextChanged, lblMoles2.TextChanged, lblMoles3.TextChanged, lblMoles4.TextChanged, lblMoles5.TextChanged, lblMoles6.TextChanged

        ' MolesFactor is reassigned on every text change, so a change of moles unit takes effect
        ' at the next update of any moles label.
        If ReactionData.MolesLabel = MolesLabelTypes.millimoles Then
            MolesFactor = 1000
        Else
            MolesFactor = 1
        End If

        Dim lblmoles As System.Windows.Forms.Label
        lblmoles = sender
        ' The label's own Tag is compared with BaseValue.Index, without GetReaProNumber. Only page
        ' 1 writes BaseValue, so a moles label with the same Tag on another page leaves it alone.
        If CInt(lblmoles.Tag) = BaseValue.Index And CInt(Tag) = 1 Then
            BaseValue.MolesAmount = Val(lblmoles.Text) / MolesFactor
        End If
    End Sub
    Private Sub stbEmpFormula1TextChangedGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.TextChanged, stbEmpFormula2.TextChanged, stbEmpFormula3.TextChanged, stbEmpFormula4.TextChanged, stbEmpFormula5.TextChanged, stbEmpFormula6.TextChanged
        DataChangeEvent(sender, False)

    End Sub
    ''' <summary>
    ''' Shows the main form's expand-box edit item while the box's data indicator is visible and
    ''' hides it otherwise. EnterControl also calls it directly, so the item follows whichever box
    ''' has the focus.
    ''' </summary>
    Private Sub ETBName_DataIndicatorVisibleStatus_ChangeGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbName1.DataIndicatorVisibleStatus_Change, etbEquiv1.DataIndicatorVisibleStatus_Change, etbDens1.DataIndicatorVisibleStatus_Change, etbSolventName1.DataIndicatorVisibleStatus_Change, etbName2.DataIndicatorVisibleStatus_Change, etbName3.DataIndicatorVisibleStatus_Change, etbName4.DataIndicatorVisibleStatus_Change, etbName5.DataIndicatorVisibleStatus_Change, etbName6.DataIndicatorVisibleStatus_Change, etbDens2.DataIndicatorVisibleStatus_Change, etbEquiv2.DataIndicatorVisibleStatus_Change, etbSolventName2.DataIndicatorVisibleStatus_Change, etbDens3.DataIndicatorVisibleStatus_Change, etbEquiv3.DataIndicatorVisibleStatus_Change, etbSolventName3.DataIndicatorVisibleStatus_Change, etbDens4.DataIndicatorVisibleStatus_Change, etbEquiv4.DataIndicatorVisibleStatus_Change, etbSolventName4.DataIndicatorVisibleStatus_Change, etbDens5.DataIndicatorVisibleStatus_Change, etbEquiv5.DataIndicatorVisibleStatus_Change, etbSolventName5.DataIndicatorVisibleStatus_Change, etbDens6.DataIndicatorVisibleStatus_Change, etbEquiv6.DataIndicatorVisibleStatus_Change, etbSolventName6.DataIndicatorVisibleStatus_Change, etbBaseValue.DataIndicatorVisibleStatus_Change
        Dim currBox As New ExpandTextBox.ExpandTextBox
        currBox = sender
        If currBox.DataIndicatorVisible Then
            MainForm.mnsEditExpandBox.Visible = True
        Else
            MainForm.mnsEditExpandBox.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Does the same for the formula boxes, driving the same main-menu item from the indicator of a
    ''' ScriptTextBox.
    ''' </summary>
    Private Sub STBBox_DataIndicatorVisibleStatus_ChangeGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.DataIndicatorVisibleStatus_Change, stbEmpFormula2.DataIndicatorVisibleStatus_Change, stbEmpFormula3.DataIndicatorVisibleStatus_Change, stbEmpFormula4.DataIndicatorVisibleStatus_Change, stbEmpFormula5.DataIndicatorVisibleStatus_Change, stbEmpFormula6.DataIndicatorVisibleStatus_Change
        Dim currBox As New ScriptTextBox.ScriptTextBox
        currBox = sender
        If currBox.DataIndicatorVisible Then
            MainForm.mnsEditExpandBox.Visible = True
        Else
            MainForm.mnsEditExpandBox.Visible = False
        End If

    End Sub
    Private Sub etbNameGen_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbName1.Leave, etbName2.Leave, etbName3.Leave, etbName4.Leave, etbName5.Leave, etbName6.Leave
        If ReactantPages.Count = 0 Then Exit Sub
        Dim currBox As ExpandTextBox.ExpandTextBox
        currBox = sender
        ' Reactant numbers come from GetReaProNumber, given the page's Tag and the box's Tag. The
        ' other handlers that need a reactant number use the same mapping.
        Dim ReaProNo As Integer = GetReaProNumber(Tag, currBox.Tag)

    End Sub

    ''' <summary>
    ''' Runs when an equivalents box loses focus. After its guards it runs the main OK routine, then
    ''' recomputes the amount of every solvent bound to this reactant from that reactant's displayed
    ''' weight.
    ''' </summary>
    Private Sub etbEquivLeaveGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbEquiv1.Leave, etbEquiv2.Leave, etbEquiv3.Leave, etbEquiv4.Leave, etbEquiv5.Leave, etbEquiv6.Leave
        If ReactantPages.Count = 0 Then Exit Sub
        ' Nothing is recalculated while the main form or a page is loading or while forms are
        ' being populated. Text that IsNumeric rejects, including an empty box, also ends the
        ' handler.
        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub
        Dim currBox As ExpandTextBox.ExpandTextBox
        currBox = sender
        Dim ReaProNo As Integer = GetReaProNumber(Tag, currBox.Tag)
        If Not IsNumeric(currBox.Text) Then Exit Sub

        ' cmdOK_Click runs before the loop reads WeightAmountLabel, so the loop works from
        ' whatever that call leaves in the label.
        MainForm.cmdOK_Click(sender, e)
        Dim index As Integer
        Dim aColl As Collection
        Dim solcls As SolventBindingClass
        Dim ReaProNu As Integer
        Dim SolFactor As Single
        Dim Bind As Boolean
        Dim Weight As Single
        Dim SolVolWt As Single

        ' SolventBinding is a 1-based Collection. The loop position index is also the solvent line
        ' number used for SolventVolWtSetTo, SolventAmtLabel and Reactants(index - 1).
        aColl = ReactantPages.SolventBinding
        For index = 1 To ReactantPages.SolventBinding.Count
            solcls = aColl.Item(index)
            ReaProNu = solcls.BindToReactant

            If ReaProNu = ReaProNo Then

                Bind = solcls.BindSolvent

                If Bind Then

                    If ReaProNu > 0 Then
                        SolFactor = solcls.SolventFactor
                        Weight = Val(CType(ReactantPages.WeightAmountLabel(ReaProNo), Label).Text)
                        ' A weight of zero, including an empty label read through Val, ends the
                        ' whole handler and not just this binding. Bindings later in the
                        ' collection then keep their old amounts.
                        If Weight = 0 Then Exit Sub
                        ' In volume mode the amount is Weight × SolventFactor × WeightFactor /
                        ' VolumeFactor. In weight mode the division is left out. For example, with
                        ' both factors at 1, a weight of 2 and a SolventFactor of 5 give 10 either
                        ' way.
                        If SolventVolWtSetTo(index) = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
                            SolVolWt = Weight * SolFactor * WeightFactor / VolumeFactor
                        Else
                            SolVolWt = Weight * SolFactor * WeightFactor
                        End If

                        ' A zero result shows an empty label rather than "0". Any other result is
                        ' rounded to SigFig.SolventVolWts significant figures.
                        If SolVolWt = 0 Then
                            CType(ReactantPages.SolventAmtLabel(index), Label).Text = ""
                        Else
                            CType(ReactantPages.SolventAmtLabel(index), Label).Text = RoundToSigFig(SolVolWt, SigFig.SolventVolWts)
                        End If

                        ' Reactants is zero-based, so solvent line n updates Reactants(n - 1). A
                        ' line numbered above Reactants.Count updates only its label.
                        If index <= Reactants.Count Then
                            Reactants(index - 1).SolventVolWt = SolVolWt

                        End If

                    End If

                End If

            End If

        Next
    End Sub
    ''' <summary>
    ''' Density, concentration or weight percent is recalculated before the solution volumes of the
    ''' same reactant, in that order.
    ''' </summary>
    Private Sub etbDensLeaveGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbDens1.Leave, etbDens2.Leave, etbDens3.Leave, etbDens4.Leave, etbDens5.Leave, etbDens6.Leave
        If ReactantPages.Count = 0 Then Exit Sub
        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub
        Dim currBox As ExpandTextBox.ExpandTextBox
        currBox = sender
        Dim ReaProNo As Integer = GetReaProNumber(Tag, currBox.Tag)

        CalculateDens_Conc_WtPer(ReaProNo, Me, False)
        CalculateSolutionVolumes(ReaProNo, Me, False)

    End Sub
    ''' <summary>
    ''' For the base value reactant, only the formula leave event runs. Other reactants also get
    ''' their moles, weights and density values recalculated, with pending messages processed in
    ''' between. The main OK routine then runs unless OKButtonRoutineFirst is set.
    ''' </summary>
    Sub stbEmpFormula1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbEmpFormula1.Leave, stbEmpFormula2.Leave, stbEmpFormula3.Leave, stbEmpFormula4.Leave, stbEmpFormula5.Leave, stbEmpFormula6.Leave
        If ReactantPages.Count = 0 Then
            Exit Sub
        End If
        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub
        Dim currBox As ScriptTextBox.ScriptTextBox
        currBox = sender
        Dim formulaerror As Boolean = False
        Dim ReaProNo As Integer

        ReaProNo = GetReaProNumber(Tag, currBox.Tag)
        If ReaProNo = BaseValue.Index Then
            stbEmpFormulaLeaveEvent(sender, ReaProNo, FormType.ReactantPageForm)

        Else
            stbEmpFormulaLeaveEvent(sender, ReaProNo, FormType.ReactantPageForm)
            ' DoEvents processes pending window messages after the formula update and before the
            ' two calculations read the page.
            Application.DoEvents()
            CalculateMoles_WeightsAmounts(ReaProNo, Me, False, False, True)
            CalculateDens_Conc_WtPer(ReaProNo, Me, False)

        End If

        ' OKButtonRoutineFirst suppresses exactly one OK call: it is reset here, so the next leave
        ' runs cmdOK_Click again.
        If OKButtonRoutineFirst Then
            OKButtonRoutineFirst = False
        Else
            MainForm.cmdOK_Click(sender, e)
            Application.DoEvents()
        End If

    End Sub
    ''' <summary>
    ''' LeaveBaseValue is set before cmdOK_Click runs, so it is already True while that call
    ''' executes.
    ''' </summary>
    Private Sub etbBaseValue_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbBaseValue.Leave
        If ReactantPages.Count = 0 Then Exit Sub
        LeaveBaseValue = True
        MainForm.cmdOK_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Only the solution volumes are recalculated here, without the loading and populating guard
    ''' used by the density box.
    ''' </summary>
    Private Sub txtDensOfSolLeaveGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDensOfSol1.Leave, txtDensOfSol2.Leave, txtDensOfSol3.Leave, txtDensOfSol4.Leave, txtDensOfSol5.Leave, txtDensOfSol6.Leave
        If ReactantPages.Count = 0 Then Exit Sub
        Dim currBox As System.Windows.Forms.TextBox
        currBox = sender
        Dim ReaProNo As Integer = GetReaProNumber(Tag, currBox.Tag)
        CalculateSolutionVolumes(ReaProNo, Me, False)

    End Sub


    ''' <summary>
    ''' Runs no calculation. It searches the solvent name for avoided characters, and only while
    ''' MessageCharaters is False.
    ''' </summary>
    Private Sub etbSolventNameGen_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbSolventName1.Leave, etbSolventName2.Leave, etbSolventName3.Leave, etbSolventName4.Leave, etbSolventName5.Leave, etbSolventName6.Leave
        Dim currBox As ExpandTextBox.ExpandTextBox
        currBox = sender
        Dim ReaProNo As Integer = GetReaProNumber(Tag, currBox.Tag)

        If ConfigurationValuesToSave.MessageCharaters = False Then
            AvoidedCharatersSearch(currBox.Text, _
              ExperimentalFieldsDataTypes.solvent, ReaProNo)

        End If

    End Sub

    ''' <summary>
    ''' Records which input box is current and its reactant index, then gives it the focus. It syncs
    ''' the expand-box menu item, runs EnterControlGlobal for a reactant page and brings the page to
    ''' the front. The populating guard keeps this from happening while controls are filled in code.
    ''' </summary>
    Private Sub EnterControl(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles stbEmpFormula1.Enter, _
            etbName1.Enter, etbEquiv1.Enter, etbDens1.Enter, etbSolventName1.Enter, _
           etbName2.Enter, stbEmpFormula2.Enter, _
            etbName3.Enter, stbEmpFormula3.Enter, _
             etbName4.Enter, stbEmpFormula4.Enter, _
             etbName5.Enter, stbEmpFormula5.Enter, _
            etbName6.Enter, stbEmpFormula6.Enter, _
            txtDensOfSol1.Enter, txtDensOfSol2.Enter, etbDens2.Enter, etbEquiv2.Enter, etbSolventName2.Enter, txtDensOfSol3.Enter, etbDens3.Enter, etbEquiv3.Enter, etbSolventName3.Enter, txtDensOfSol4.Enter, etbDens4.Enter, etbEquiv4.Enter, etbSolventName4.Enter, txtDensOfSol5.Enter, etbDens5.Enter, etbEquiv5.Enter, etbSolventName5.Enter, txtDensOfSol6.Enter, etbDens6.Enter, etbEquiv6.Enter, etbSolventName6.Enter, etbBaseValue.Enter, elbMWtRea1.Enter, elbMWtRea2.Enter, elbMWtRea3.Enter, elbMWtRea4.Enter, elbMWtRea5.Enter, elbMWtRea6.Enter

        Dim fType As FormType = FormType.ReactantPageForm

        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub

        ' The index from the sender's Tag is stored first. The base value box then replaces it
        ' with BaseValue.Index, so it always records the base value line.
        CurrentControl.ControlIndex = GetReaProNumber(Tag, CType(sender, Control).Tag)

        ' The TypeOf tests run in this order. A sender of none of the three types gets no
        ' SetCurrentControl call or Focus, but still reaches EnterControlGlobal and BringToFront.
        If TypeOf sender Is ExpandTextBox.ExpandTextBox Then
            SetCurrentControl(sender, GalridexControlTypes.ExpandTextBox, Me)
            CType(sender, ExpandTextBox.ExpandTextBox).Focus()
            If CType(sender, ExpandTextBox.ExpandTextBox).Name = "etbBaseValue" Then
                CurrentControl.ControlIndex = BaseValue.Index
            End If

            ETBName_DataIndicatorVisibleStatus_ChangeGen(sender, e)

        ElseIf TypeOf sender Is ScriptTextBox.ScriptTextBox Then
            SetCurrentControl(sender, GalridexControlTypes.ScriptTextBox, Me)
            CType(sender, ScriptTextBox.ScriptTextBox).Focus()
            STBBox_DataIndicatorVisibleStatus_ChangeGen(sender, e)

        ElseIf TypeOf sender Is System.Windows.Forms.TextBox Then
            SetCurrentControl(sender, GalridexControlTypes.TextBox, Me)
            CType(sender, System.Windows.Forms.TextBox).Focus()
        End If

        ' EnterControlGlobal runs after CurrentControl has been filled in, with
        ' FormType.ReactantPageForm.
        EnterControlGlobal(fType)

        Me.BringToFront()
        ' Under Mono the DoEvents of the Leave and Enter handlers can take the click's button release
        ' before the clicked box captures the mouse; the box would keep the capture and the next click.
        BeginInvoke(New MethodInvoker(Sub() If MouseButtons = MouseButtons.None Then CType(sender, Control).Controls.Cast(Of Control)().Concat({CType(sender, Control)}).ToList().ForEach(Sub(Box) Box.Capture = False)))

    End Sub

    Private Sub lblSolventVolWtClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSolventVolWt1.Click, lblSolventVolWt2.Click, lblSolventVolWt3.Click, lblSolventVolWt4.Click, lblSolventVolWt5.Click, lblSolventVolWt6.Click
        SolventInput(sender)

    End Sub

    ''' <summary>
    ''' Clicking a weight makes the page TopMost and records the label as the clicked WeightBox with
    ''' its text and reactant index, then selects WeightOfRea as the solver mode. When the checks
    ''' pass, page 1 moves the base value box there and other pages open the solver.
    ''' </summary>
    Private Sub lblGramsClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGrams1.Click, lblGrams2.Click, lblGrams3.Click, lblGrams4.Click, lblGrams5.Click, lblGrams6.Click
        Dim lblWt As New System.Windows.Forms.Label
        lblWt = sender
        Me.TopMost = True
        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.WeightBox, lblWt.Text)

        ClickedControl.ControlIndex = GetReaProNumber(Tag, CType(sender, Label).Tag)
        SolverSetValues = SolverSetValuseType.WeightOfRea

        Dim errormsg As String = "Enter Reactant Data before moving the Base Value."
        Dim ShowErrorMsg As Boolean = False

        ' The reactant check does not stop the Try block. If the reactant is missing and its
        ' molecular weight is also zero or less, the molecular weight message replaces the
        ' reactant message.
        If Not IsReactantPresent(ClickedControl.ControlIndex) Then ShowErrorMsg = True


        Try
            ' For example, a MolWeight of 0 or -5 shows the positive-number message. A Nothing
            ' entry in Reactants raises NullReferenceException, which is turned into the default
            ' message.
            If Reactants(ClickedControl.ControlIndex - 1).MolWeight <= 0 Then
                errormsg = "Enter a positive number for the Molecular Weight."
                ShowErrorMsg = True
            End If

        Catch ex As NullReferenceException
            ShowErrorMsg = True


        End Try

        If ShowErrorMsg Then
            MessageBox.Show(errormsg, "Weight Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If CInt(Tag) = 1 Then
                RepositionBaseValueBox_Solver(sender, False, False)


            Else
                IndirectInputBoxClicked()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the weight click, for the volume or weight of a solution. Val gives 0 for an
    ''' empty or non-numeric Density, so a reactant that is present but has no usable density shows
    ''' the first message. The ElseIf keeps a missing reactant from having its density read.
    ''' </summary>
    Private Sub lblVolWtClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVolWt1.Click, lblVolWt2.Click, lblVolWt3.Click, lblVolWt4.Click, lblVolWt5.Click, lblVolWt6.Click


        Dim lblWt As New System.Windows.Forms.Label
        lblWt = sender
        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.Volume_WtOfSolBox, lblWt.Text)
        ClickedControl.ControlIndex = GetReaProNumber(Tag, CType(sender, Label).Tag)
        SolverSetValues = SolverSetValuseType.VolWtOfSolOfReaLine1
        Dim errormsg As String = "A Density, Molar Concentration, or Weight Percent is required before a value can be set in this box."
        Dim ShowErrorMsg As Boolean = False
        Try
            If Not IsReactantPresent(ClickedControl.ControlIndex) Then
                errormsg = "Enter Reactant Data before moving the Base Value."
                ShowErrorMsg = True


            ElseIf Val(Reactants(ClickedControl.ControlIndex - 1).Density) = 0 Then
                ShowErrorMsg = True
            End If

        Catch ex As NullReferenceException
            ShowErrorMsg = True


        End Try

        If ShowErrorMsg Then


            MessageBox.Show(errormsg, "Volume/Weight of Solution Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If CInt(Tag) = 1 Then
                RepositionBaseValueBox_Solver(sender, False, False)


            Else
                IndirectInputBoxClicked()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the reactant's presence is checked. Moles open the solver on every page, with no base
    ''' value repositioning on page 1.
    ''' </summary>
    Private Sub lblMolesClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMoles1.Click, lblMoles2.Click, lblMoles3.Click, lblMoles4.Click, lblMoles5.Click, lblMoles6.Click

        Dim lblWt As New System.Windows.Forms.Label
        lblWt = sender

        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.MolesBox, lblWt.Text)

        SolverSetValues = SolverSetValuseType.MolesOfRea
        ClickedControl.ControlIndex = GetReaProNumber(Tag, lblWt.Tag)
        If Not IsReactantPresent(ClickedControl.ControlIndex) Then
            Dim errormsg As String = "Enter Reactants Data."
            MessageBox.Show(errormsg, "Moles Input", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            IndirectInputBoxClicked()
        End If
    End Sub
    ''' <summary>
    ''' OrElse keeps Reactants from being indexed when the reactant is missing. Page 1's base value
    ''' line gets WtOfSolOfReaBaseVal. Other lines choose the mode from the reactant's density
    ''' label: concentration gives WtOfSolOfReaLine2, weight percent gives VolOfSolOfReaLine2, and
    ''' any other value keeps WtVolOfSolOfReaLine2.
    ''' </summary>
    Private Sub lblWeightOfSolutionClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWeightOfSolution1.Click, lblWeightOfSolution2.Click, lblWeightOfSolution3.Click, lblWeightOfSolution4.Click, lblWeightOfSolution5.Click, lblWeightOfSolution6.Click

        Dim lblWt As New System.Windows.Forms.Label
        lblWt = sender

        SetClickedControl(sender, GalridexControlTypes.Label, Me, GalridexControlSubTypes.Unspecified, lblWt.Text)

        ClickedControl.ControlIndex = GetReaProNumber(Tag, lblWt.Tag)
        If Not IsReactantPresent(ClickedControl.ControlIndex) OrElse Val(Reactants(ClickedControl.ControlIndex - 1).DensOfSolution) = 0 Then
            Dim errormsg As String = _
        "A Density of Solution value is required before a value can be set in this box."


            MessageBox.Show(errormsg, "GALRIDEX Solver", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If (CInt(Tag) = 1 And ClickedControl.ControlIndex = BaseValue.Index) Then
                SolverSetValues = SolverSetValuseType.WtOfSolOfReaBaseVal
            Else
                SolverSetValues = SolverSetValuseType.WtVolOfSolOfReaLine2
                Select Case Reactants(ClickedControl.ControlIndex - 1).DensConcWtPerLabel
                    Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration
                        SolverSetValues = SolverSetValuseType.WtOfSolOfReaLine2
                    Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent
                        SolverSetValues = SolverSetValuseType.VolOfSolOfReaLine2

                End Select
            End If
            IndirectInputBoxClicked()

        End If

    End Sub

    ''' <summary>
    ''' Shows the explanation dialog unless it was turned off, then opens the solver modally only on
    ''' OK, and disposes both dialogs afterwards. Ticking the checkbox sets MessageSolverInput in
    ''' memory only, as the message tells the user.
    ''' </summary>
    Private Sub IndirectInputBoxClicked()

        Dim indmsg As New IndirectInputBoxMsg
        Dim dlgResult As DialogResult
        With indmsg

            ' With the message turned off, the dialog is treated as confirmed and the solver opens
            ' at once.
            If ConfigurationValuesToSave.MessageSolverInput Then
                dlgResult = System.Windows.Forms.DialogResult.OK

            Else
                dlgResult = .ShowDialog()

                If dlgResult = System.Windows.Forms.DialogResult.OK Then
                    If .chbDontShow.Checked Then
                        ConfigurationValuesToSave.MessageSolverInput = True
                        MessageBox.Show("This message will not show again for this session. To save this setting for all sessions click the Save Configuration button in the Set Configuration Dialog box.", "Dont Show Message Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If

            If dlgResult = System.Windows.Forms.DialogResult.OK Then
                Dim newSol As New Solver
                newSol.ShowDialog()
                newSol.Dispose()
            End If

        End With
        indmsg.Dispose()

    End Sub

    Private Sub lblGramsLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGramsLabel.Click
        Me.Focus()
        ChangeWeightLabels(True, sender, WeightLabelTypes.grams)

    End Sub
    ''' <summary>
    ''' Switches the moles labels to millimoles, processes pending messages, then runs the main OK
    ''' routine so the page is recalculated. The grams handler above changes units without that
    ''' call.
    ''' </summary>
    Private Sub lblMmolesLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMmolesLabel.Click
        Me.Focus()
        ChangeMolesLabels(True, MolesLabelTypes.millimoles)
        Application.DoEvents()
        MainForm.cmdOK_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Switches this line's label to density with the fixed argument set shown, then recalculates
    ''' through the main OK routine.
    ''' </summary>
    Private Sub lblDensLabelClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDensLabel1.Click, lblDensLabel2.Click, lblDensLabel3.Click, lblDensLabel4.Click, lblDensLabel5.Click, lblDensLabel6.Click
        Me.Focus()
        ChangeDensConcWtPerLabels(True, sender, DensConcWtPerLabelTypes.density, False, False, 1, False)
        MainForm.cmdOK_Click(sender, e)

    End Sub

    Private Sub lblReaVol1ClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblReaVol1.Click, lblReaVol2.Click, lblReaVol3.Click, lblReaVol4.Click, lblReaVol5.Click, lblReaVol6.Click
        Me.Focus()
        ChangeVolumeLabels(True, sender, VolumeLabelTypes.milliliters, False)

    End Sub

    ''' <summary>
    ''' Lbl.Parent is cast to frOpeningformBase, so these labels must sit directly on the page. In
    ''' solution-density mode, weight percent switches to volume labels and anything else to weight
    ''' labels, and the handler stops there. Otherwise the solvent's volume or weight setting picks
    ''' which labels change.
    ''' </summary>
    Private Sub lblSolventVolWtOfLabelClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_mLs_of_Label1.Click, lbl_mLs_of_Label2.Click, lbl_mLs_of_Label3.Click, lbl_mLs_of_Label4.Click, lbl_mLs_of_Label5.Click, lbl_mLs_of_Label6.Click
        Me.Focus()

        Dim Lbl As System.Windows.Forms.Label
        Dim ReaProForm As frOpeningformBase
        Lbl = sender
        ReaProForm = Lbl.Parent

        Dim lblIndex As Integer
        lblIndex = GetReaProNumber(ReaProForm.Tag, Lbl.Tag)

        Dim SolVolWtOfLabel As SolventVolWtOfLabelsClass
        Dim DensOfSolutionLabel As SolventDensOfSolutionLabelClass

        SolVolWtOfLabel = ReactantPages.SolventVolWtOfLabels(lblIndex)
        DensOfSolutionLabel = ReactantPages.SolventDensOfSolutionLabel(lblIndex)

        If DensOfSolutionLabel.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solution_dens Then
            If DensConcWtPerSetTo(lblIndex) = DensConcWtLabelClass.DensConcWtPerLabelTypes.weight_percent Then
                ChangeVolumeLabels(True, sender, VolumeLabelTypes.milliliters, True)


            Else
                ChangeWeightLabels(True, sender, WeightLabelTypes.grams)
            End If
            Exit Sub
        End If

        If SolVolWtOfLabel.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume Then
            ChangeVolumeLabels(True, sender, VolumeLabelTypes.milliliters, True)
        Else
            ChangeWeightLabels(True, sender, WeightLabelTypes.grams)

        End If

    End Sub

    ''' <summary>
    ''' Switches the solvent and solution density labels to solvent volume, without focusing the
    ''' form or recalculating.
    ''' </summary>
    Private Sub lbl_inLabel1ClickGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_inLabel1.Click, lbl_inLabel2.Click, lbl_inLabel3.Click, lbl_inLabel4.Click, lbl_inLabel5.Click, lbl_inLabel6.Click
        ChangeSolventDensOfSolutionLabels(True, sender, SolventDensOfSolutionLabelTypes.solvent_vol, False)

    End Sub

End Class
