' Shows the materials list in a dialog and keeps a set of shared properties in step with the
' material that is currently shown. Load binds each display control to the columns of
' FilteredMatListDataView. Each control's TextChanged handler then copies its value, after
' parsing, into a module-level property, so moving to another row refreshes them all. The Add,
' Edit, Delete and Import buttons hand off to other routines and then take the shown values again.
' OK and Cancel store a dialog result in MatListFormDialogResultGlobal before closing and
' disposing GlobalMatListForm.
Option Strict Off
Option Explicit On

Imports ScriptTextBox
Imports System.Data.OleDb

Public Class MatListForm

    ''' <summary>
    ''' Mode code bound from the "Dens Conc Wt" column: 0 shows the value as Density (g/mL), 1 as
    ''' Conc (M), 2 as Wt%. lblDensConcWt_TextChanged forces it to 0 when the shown density is zero
    ''' or blank.
    ''' </summary>
    Private m_DensConcWtFormProp As Short

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Windows Form Event Procedures "

    ''' <summary>
    ''' Public so that Me.DataBindings in Load can bind the "Dens Conc Wt" column to the form
    ''' itself; the binding writes through this setter whenever the position changes.
    ''' </summary>
    Public Property DensConcWtFormProp() As Short
        Get
            Return m_DensConcWtFormProp
        End Get
        Set(ByVal Value As Short)
            m_DensConcWtFormProp = Value
        End Set
    End Property

    Public Event ImportMatListButtonClick()
    ''' <summary>
    ''' cmdImportList_Click calls this before ImportMaterialsList, so handlers of
    ''' ImportMatListButtonClick run before the import starts.
    ''' </summary>
    Public Sub FormRaiseImportMatListClickEvent()
        RaiseEvent ImportMatListButtonClick()
    End Sub

    ''' <summary>
    ''' Double-click and Enter both go through cmdOK_Click, so they accept the shown material
    ''' exactly as OK does.
    ''' </summary>
    Private Sub MatListForm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        cmdOK_Click(sender, e)
    End Sub

    Private Sub MatListForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK_Click(sender, e)
        End If
    End Sub

    Private Sub MatListForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AddToStr As String = "Materials will be added to "
        If FromReaFormProp Then
            lblzMaterialsAdded.Text = AddToStr & "Reactant:"
        Else
            lblzMaterialsAdded.Text = AddToStr & "Product:"
        End If

        Dim ReactantResultsDataView As New Object

        ' When filtered, the view holds only the one material handed in, so the buttons that would
        ' change the list are disabled and the binding manager for that view is kept in
        ' MatListBindingManagerBase.
        If MatListFiltered Then
            'If True then Reactant Results DataView is showing one result handed to it by either
            '1) replacing an existing material; or
            '2) by adding a new material.

            cmdDelete.Enabled = False
            cmdEdit.Enabled = False
            cmdAdd.Enabled = False
            cmdImportList.Enabled = False
            ReactantResultsDataView = FilteredMatListDataView

            MatListBindingManagerBase = Me.BindingContext(FilteredMatListDataView)

        Else
            cmdDelete.Enabled = True
            cmdEdit.Enabled = True
            cmdAdd.Enabled = True
            cmdImportList.Enabled = True
            ReactantResultsDataView = FilteredMatListDataView

        End If
        Try
            ' ConnectMatList runs before any binding is added. If a binding fails, for example on
            ' an unknown column name, the exception jumps to the Catch below, so the bindings
            ' after it and the visibility settings are skipped and only the message is shown.
            Call ConnectMatList()
            txtReaProName.DataBindings.Add("Text", FilteredMatListDataView, "Reactant Name")

            ' Binds a form property rather than a control, so the mode code follows the current
            ' row without a visible control.
            Me.DataBindings.Add("DensConcWtFormProp", FilteredMatListDataView, "Dens Conc Wt")
            lblMoleWt.DataBindings.Add("Text", FilteredMatListDataView, "Mole Weight")

            stbMolFormula.DataBindings.Add("RTF", FilteredMatListDataView, "Emp FormulaRTF")
            ' Mono's RichTextBox raises no TextChanged when its Rtf is set, so the bound formula is taken here.
            EmpFormulaRTFProp = stbMolFormula.RTF : AddHandler stbMolFormula.DataBindings("RTF").BindingManagerBase.PositionChanged, Sub() EmpFormulaRTFProp = stbMolFormula.RTF


            lblDensConcWt.DataBindings.Add("Text", FilteredMatListDataView, "Density")
            lblDensOfSol.DataBindings.Add("Text", FilteredMatListDataView, "Density of Solution")
            lblMP.DataBindings.Add("Text", FilteredMatListDataView, "Melting Point")
            lblBP.DataBindings.Add("Text", FilteredMatListDataView, "Boiling Point")
            lblPress.DataBindings.Add("Text", FilteredMatListDataView, "Pressure")
            txtMiscInfo.DataBindings.Add("Text", FilteredMatListDataView, "Miscellaneous Info")
            ' The item count is taken once here; Add and Delete do not refresh it.
            lblNoOfItems.Text = CStr(lstMatList.Items.Count)
            lblReactantNo.Text = CStr(CurrentReaProNumberProp)
            chkCopyToDegC.Visible = IsCopyValuesToTemp_Pres_BPChkBoxVisible
            lblzMaterialsAdded.Visible = IsAddToReactant_ProductLabel_TextBox_ButtonsVisible
            lblzMaterialsAdded.Visible = IsAddToReactant_ProductLabel_TextBox_ButtonsVisible
            lblReactantNo.Visible = IsAddToReactant_ProductLabel_TextBox_ButtonsVisible
            cmdPreviousRea.Visible = IsAddToReactant_ProductLabel_TextBox_ButtonsVisible
            cmdNextRea.Visible = IsAddToReactant_ProductLabel_TextBox_ButtonsVisible
            cmdViewAll.Visible = IsViewListAllButtonVisible

            'align OK, CANCEL buttons correctly when allowed to select a single material.
            If Move_OK_ButtonDown = True Then cmdOK.Top = 40
            ' Restores the copy-to-temperature checkbox from the shared flag that
            ' chkCopyToDegC_CheckedChanged keeps.
            chkCopyToDegC.Checked = IsCopyValuesToTempPressBP_CheckedProp

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try


        ' Runs after all bindings are in place, so when AddToMatListGlobal is set the form opens
        ' straight into the Add dialog.
        If CBool(AddToMatListGlobal) Then
            cmdAdd_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' A negative stored mole weight marks a manually entered value. "-58.44" gives MoleWtProp
    ''' -58.44, display 58.44 and "yes"; "58.44" gives "no"; blank, "0" or non-numeric text makes
    ''' Val return 0 and clears everything.
    ''' </summary>
    Private Sub lblMoleWt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMoleWt.TextChanged
        Dim MatDataSet As DataSet
        MatDataSet = MatListDataSet

        If Val(lblMoleWt.Text) = 0 Then
            lblManInput.Text = ""
            lblMoleWtDisplay.Text = ""
            ManualMWProp = False
            MoleWtProp = 0

        Else
            Dim MW As Single
            MW = CSng(lblMoleWt.Text)
            MoleWtProp = MW

            If MW < 0 Then
                lblMoleWtDisplay.Text = CStr(Math.Abs(MW))
                lblManInput.Text = "yes"
                ManualMWProp = True
            Else
                lblManInput.Text = "no"
                lblMoleWtDisplay.Text = lblMoleWt.Text
                ManualMWProp = False
                MoleWtProp = MW
            End If
        End If

        MatDataSet = Nothing

    End Sub

    Private Sub lblDensConcWt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDensConcWt.TextChanged
        ' Setting the text to "" here raises this handler once more, and that call takes the same
        ' zero path. The mode is reset before the Select below, so an empty density always shows
        ' as plain Density.
        If Val(lblDensConcWt.Text) = 0 Then
            lblDensConcWt.Text = ""
            DensityProp = Nothing
            m_DensConcWtFormProp = 0
        Else
            DensityProp = lblDensConcWt.Text
        End If

        ' Codes other than 0, 1 and 2 leave the captions and visibility as they were.
        Select Case m_DensConcWtFormProp
            Case 0
                lblzDensOfSol.Visible = False
                lblDensOfSol.Visible = False
                lblzDens.Text = "Density (g/mL)"
            Case 1
                lblzDens.Text = "Conc (M)"
                lblzDensOfSol.Visible = True
                lblDensOfSol.Visible = True
            Case 2
                lblzDensOfSol.Visible = True
                lblDensOfSol.Visible = True
                lblzDens.Text = "Wt%"
        End Select

        ' Publishes the possibly reset mode code for other routines.
        DensConcWtProp = m_DensConcWtFormProp

    End Sub

    Private Sub txtReaProName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReaProName.TextChanged
        ReaProNameProp = txtReaProName.Text
    End Sub

    Private Sub stbMolFormula_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbMolFormula.TextChanged
        EmpFormulaRTFProp = stbMolFormula.RTF
    End Sub

    Private Sub lstMatList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMatList.SelectedIndexChanged
        AlphaReaProName = lstMatList.Text

        Try
            ' The selected item is read late-bound by its "PrimaryKey" field. If the read or
            ' conversion fails, for example with nothing selected, PrimaryKeyValue keeps its
            ' previous value.
            PrimaryKeyValue = CLng(lstMatList.SelectedItem("PrimaryKey"))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub lblDensOfSol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDensOfSol.TextChanged
        ' Keeps the text as it is shown, without parsing, unless it is blank.
        If lblDensOfSol.Text.Trim() = "" Then
            DensOfSolProp = Nothing
        Else
            DensOfSolProp = lblDensOfSol.Text
        End If

    End Sub

    ''' <summary>
    ''' Val parses only the leading number, so "78.456 C" gives 78.456. The visible copy uses
    ''' "#.##", so 78.456 shows as "78.46" and 0.5 as ".5". Zero shows blank, and text that CSng
    ''' cannot convert leaves the visible label empty.
    ''' </summary>
    Private Sub lblMP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMP.TextChanged
        If lblMP.Text.Trim = "" Then
            MPProp = Nothing
        Else
            MPProp = CSng(Val(lblMP.Text))
        End If

        lblMPVisible.Text = ""
        Try
            If Val(lblMP.Text) <> 0 Then
                lblMPVisible.Text = Format(CSng(lblMP.Text), "#.##")
            Else
                lblMPVisible.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the melting point: blank becomes Nothing, a zero shows blank, and the
    ''' display keeps two decimals.
    ''' </summary>
    Private Sub lblBP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBP.TextChanged
        If lblBP.Text.Trim = "" Then
            BPProp = Nothing
        Else
            BPProp = CSng(Val(lblBP.Text))
        End If

        lblBPVisible.Text = ""
        Try
            If Val(lblBP.Text) <> 0 Then
                lblBPVisible.Text = Format(CSng(lblBP.Text), "#.##")
            Else
                lblBPVisible.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unlike MP and BP, a zero pressure is still formatted and only negative values show blank.
    ''' One decimal is shown, so "2.37" appears as "2.4".
    ''' </summary>
    Private Sub lblPress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPress.TextChanged
        If lblPress.Text.Trim = "" Then
            PressProp = Nothing
        Else
            PressProp = CSng(Val(lblPress.Text))
        End If

        lblPressVisible.Text = ""
        Try
            If Val(lblPress.Text) >= 0 Then
                lblPressVisible.Text = Format(CSng(lblPress.Text), "#.#")
            Else
                lblPressVisible.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    'Display MolWt to the 7th decimal place.
    Private Sub lblMoleWtDisplay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMoleWtDisplay.TextChanged
        ' Blank text passes the >= 0 test because Val("") is 0, but CSng("") then throws; the
        ' Catch leaves the visible label empty.
        Try
            lblMoleWtDisplayVisible.Text = ""
            If Val(lblMoleWtDisplay.Text) >= 0 Then

                lblMoleWtDisplayVisible.Text = Format(CSng(lblMoleWtDisplay.Text), "#.#######")
            Else
                lblMoleWtDisplayVisible.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Blank or whitespace text is replaced by one space. That raises this handler again, which
    ''' sets the same space and so raises no further event. MiscInfoProp therefore ends either as
    ''' real text or as " ".
    ''' </summary>
    Private Sub txtMiscInfo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMiscInfo.TextChanged
        MiscInfoProp = txtMiscInfo.Text

        If txtMiscInfo.Text.Trim() = "" Then
            txtMiscInfo.Text = " "
        End If
        MiscInfoProp = txtMiscInfo.Text

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The result goes into a global rather than Me.DialogResult, because FormOK_Cancel_Click
        ' disposes the form straight after closing it.
        MatListFormDialogResultGlobal = DialogResult.OK

        FormOK_Cancel_Click()
    End Sub

    Public Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        MatListFormDialogResultGlobal = DialogResult.Cancel

        FormOK_Cancel_Click()
    End Sub

    Private Sub FormOK_Cancel_Click()
        ' Closes this form and then disposes the shared GlobalMatListForm instance, so later code
        ' must create a new one before showing it again.
        Me.Close()
        GlobalMatListForm.Dispose()

    End Sub

    ''' <summary>
    ''' Steps forward with wrap-around: with a total of 3 and current 3, the number resets to 0 and
    ''' then becomes 1.
    ''' </summary>
    Private Sub cmdNextRea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNextRea.Click
        If TotalNoOfReaProProp = CurrentReaProNumberProp Then
            CurrentReaProNumberProp = 0
        End If

        CurrentReaProNumberProp += 1
        lblReactantNo.Text = CStr(CurrentReaProNumberProp)

    End Sub

    Private Sub cmdPreviousRea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPreviousRea.Click
        ' Steps back with wrap-around: with current 1 and a total of 3, the number is set to 4 and
        ' then becomes 3.
        If CurrentReaProNumberProp = 1 Then
            CurrentReaProNumberProp = TotalNoOfReaProProp + 1
        End If
        CurrentReaProNumberProp -= 1
        lblReactantNo.Text = CStr(CurrentReaProNumberProp)

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' The edit flags and the old and new names are set before MatList_cmdEditClick runs with
        ' the current mode code. EditButtonClicked is cleared only after that call returns.
        EditButtonClicked = True
        NewFormType = AddToMatListFormType.EditMaterial
        MatListUpdate_Type = MatListUpdateType.EditMaterial

        ReaProNameChangedTo = ReaProNameProp
        OldReaProNameProp = ReaProNameProp
        ReaProNameExists = True

        MatList_cmdEditClick(m_DensConcWtFormProp)
        EditButtonClicked = False

    End Sub

    'Simply show the Add Materials Form
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        ' The update type is set to EditMaterial while the form type is AddMaterial.
        MatListUpdate_Type = MatListUpdateType.EditMaterial
        ReaProNameProp = ""
        ' AddForm is only a second reference to EditForm; the dialog itself is shown through
        ' EditForm.
        Dim AddForm As AddToMatListForm = EditForm
        AddToMatListFormLoad = True

        ' Shared values are cleared before the dialog opens, so it starts empty. The Yes button
        ' stays disabled until the dialog enables it.
        ClearPropertyValues()
        EditForm.lblYesQuestion.Text = ""
        EditForm.Text = "Add Material"
        EditForm.cmdYes.Enabled = False
        NewFormType = AddToMatListFormType.AddMaterial
        ReaProNameExists = False

        'Show the EditForm
        EditForm.ShowDialog()

        ' After the dialog closes, the values are taken back from the currently bound row (its Yes left them
        ' those of the added material).
        TakeShownValues()
        AddForm = Nothing

    End Sub

    ''' <summary>
    ''' Deletes through a separate DataView over the first table, filtered by the selected name.
    ''' Single quotes are doubled for the RowFilter literal, so "Ann's salt" becomes 'Ann''s salt'.
    ''' Only the first matching row is deleted, and no match leaves the data unchanged.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim DeleteFromDataTable As New DataTable
        Dim DeleteFromDataView As DataView
        DeleteFromDataTable = MatListDataSet.Tables(0)

        DeleteFromDataView = New DataView(DeleteFromDataTable)
        Dim DeleteFromDVRowFilter As String = "[Alpha Reactant Name] =  '" & _
                         lstMatList.Text.Trim().Replace("'", "''") & "'"

        DeleteFromDataView.RowFilter = DeleteFromDVRowFilter
        Dim CountOfRows As Long
        CountOfRows = DeleteFromDataView.Count

        If CountOfRows = 0 Then
            Exit Sub
        Else
            DeleteFromDataView(0).Delete()
            ' As in ConnectMatList, Mono fills the list again with no selected item; the row now
            ' current is selected again.
            lstMatList.SelectedIndex = BindingContext(FilteredMatListDataView).Position
            TakeShownValues()
            ' Flags the data set as changed.
            MatListDataChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Takes the values of the material the list shows from its bound boxes again: after a Delete the next
    ''' material takes the same position (Mono's formula box reports no change there), and the Add dialog's
    ''' Yes leaves them those of the added material.
    ''' </summary>
    Private Sub TakeShownValues()
        ReaProNameProp = txtReaProName.Text : EmpFormulaRTFProp = stbMolFormula.RTF
        ' The handlers are called directly because they read only their own control's text and
        ' ignore sender and e. The density handler also reads m_DensConcWtFormProp, which the form
        ' binding has already set.
        lblMoleWt_TextChanged(Me, EventArgs.Empty) : lblDensConcWt_TextChanged(Me, EventArgs.Empty) : lblDensOfSol_TextChanged(Me, EventArgs.Empty)
        lblMP_TextChanged(Me, EventArgs.Empty) : lblBP_TextChanged(Me, EventArgs.Empty) : lblPress_TextChanged(Me, EventArgs.Empty) : txtMiscInfo_TextChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub cmdViewAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewAll.Click
        ' Load adds the same bindings again, and DataBindings.Add rejects a second binding on the
        ' same property. So every binding is cleared first, and the filter flag is dropped so that
        ' Load enables the list buttons.
        MatListFiltered = False
        Me.DataBindings.Clear()
        txtReaProName.DataBindings.Clear()
        lblMoleWt.DataBindings.Clear()
        stbMolFormula.DataBindings.Clear()
        lblDensConcWt.DataBindings.Clear()
        lblDensOfSol.DataBindings.Clear()
        lblMP.DataBindings.Clear()
        lblBP.DataBindings.Clear()
        lblPress.DataBindings.Clear()
        txtMiscInfo.DataBindings.Clear()
        MatListForm_Load(sender, e)

    End Sub

    Private Sub cmdImportList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImportList.Click
        FormRaiseImportMatListClickEvent()
        ImportMaterialsList()

    End Sub

    ''' <summary>
    ''' Sets up an open dialog to accept only existing .mdf files, starting in
    ''' ImportDBNInitialDirectory.
    ''' </summary>
    Private Sub CommonFileDialogSettings(ByVal dlgOpenDatabase As Windows.Forms.OpenFileDialog)
        dlgOpenDatabase.DefaultExt = "mdf"
        dlgOpenDatabase.CheckFileExists = True
        dlgOpenDatabase.CheckPathExists = True
        dlgOpenDatabase.AddExtension = True
        dlgOpenDatabase.Filter = "GALRIDEX Database Files (*.mdf)|*.mdf"
        dlgOpenDatabase.ValidateNames = True
        dlgOpenDatabase.Title = "Open a GALRIDEX Database"
        dlgOpenDatabase.InitialDirectory = ImportDBNInitialDirectory

    End Sub

    Private Sub chkCopyToDegC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCopyToDegC.CheckedChanged
        ' Mirrors the checkbox into the shared flag that Load reads back the next time the form
        ' opens.
        IsCopyValuesToTempPressBP_CheckedProp = chkCopyToDegC.Checked


    End Sub

#End Region

End Class
