Option Explicit On
Option Infer Off

Module GlobalModule

    ''' <summary>
    ''' A single edit form is reused for every add and edit, so its fields keep their values until
    ''' ClearPropertyValues resets them.
    ''' </summary>
    Public EditForm As New AddToMatListForm
    Public MatListDataSet As DataSet
    Public MaterialsListBindingSource As BindingSource
    Public FilteredMatListDataView As New DataView
    Public MatListFiltered As Boolean

    Public Sub RefreshDisplay()
        Dim AlphaCharTF As Boolean
        ' While the form is loading, the duplicate checks are skipped. For a new material that is
        ' not started from GlobalReaProMatListData, the method exits before any button state is
        ' set.
        If AddToMatListFormLoading = True Then
            If NewFormType = AddToMatListFormType.AddMaterial Then
                If AddToMatListGlobal = True Then
                    ReaProNameChangedTo = GlobalReaProMatListData.Name
                Else
                    ReaProNameChangedTo = ""
                    Exit Sub
                End If
            End If
        Else
            Dim CurrentMatListForm As MatListForm = GlobalMatListForm

            Dim TempDataTable As New DataTable

            TempDataTable = MatListDataSet.Tables(0)

            Dim TempDataView As New DataView(TempDataTable)

            Dim TempDataViewCount As Long

            Dim ReaProName As String

            ReaProName = FENNODEXSearchRoutines.HandleQuotes(ReaProNameChangedTo)

            ' The name is placed inside single quotes in a DataView filter expression, so it goes
            ' through HandleQuotes first.
            ReaProName = "[Reactant Name] = '" & ReaProName & "'"

            TempDataView.RowFilter = ReaProName

            TempDataViewCount = TempDataView.Count

            If TempDataViewCount = 0 Then
                ReaProNameExists = False
                AlphaNameExistingRecord = Nothing
            Else
                ReaProNameExists = True
                ' PrimaryKeyValue changes only when a match exists. Otherwise it keeps the value
                ' from the previous call, while AlphaNameExistingRecord is cleared.
                PrimaryKeyValue = CLng(TempDataView(0)("PrimaryKey"))
                AlphaNameExistingRecord = CStr(TempDataView(0)("Alpha Reactant Name"))
            End If

            Dim AlphaName As String

            AlphaName = FENNODEXSearchRoutines.HandleQuotes(EditForm.txtAlphaName.Text)
            Dim AlphaName1 As String = AlphaName

            AlphaName = "[Alpha Reactant Name] = '" & AlphaName & "'"

            TempDataView.RowFilter = AlphaName

            TempDataViewCount = TempDataView.Count

            If Not AlphaName1 Is Nothing Then

                ' The alphabetic name is a duplicate only if it differs from the alphabetic name
                ' of the record matched by reactant name. This lets a record being edited keep its
                ' own alphabetic name. Both sides are compared as entered, without HandleQuotes.
                If TempDataViewCount <> 0 And AlphaNameExistingRecord <> EditForm.txtAlphaName.Text.Trim Then
                    Dim AlphaNameMessage As String = "The Alphabetic Name " & EditForm.txtAlphaName.Text & " exists. Use a different Alphabetic Name."
                    MessageBox.Show(AlphaNameMessage, "Galridex Materials List", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    AlphaCharTF = True
                    EditForm.lblAlphaNameRename.Visible = True
                Else
                    AlphaCharTF = False
                    EditForm.lblAlphaNameRename.Visible = False
                End If
            End If
            CurrentMatListForm = Nothing
        End If

        With EditForm

            ' Yes stays disabled while the alphabetic name is a duplicate or either name is blank.
            If AlphaCharTF = True Or .txtAlphaName.Text.Trim = "" Or .txtReaProName.Text.Trim = "" Then
                .cmdYes.Enabled = False
            Else
                .cmdYes.Enabled = True
            End If

            .cmdNo.Enabled = True

            ' TextBoxLeave is a one-shot flag: one refresh after a text box is left keeps
            ' cmdRefreshDisplay enabled, and every other refresh disables it.
            If TextBoxLeave = True Then
                TextBoxLeave = False     ' reset
            Else
                .cmdRefreshDisplay.Enabled = False
            End If

            If .txtAlphaName.Text.Trim = "" Or .txtReaProName.Text.Trim = "" Then
                .lblYesQuestion.Text = ""
                .lblReplace.Visible = False
                .cmdReplace.Visible = False
                .cmdYes.Text = "&Yes"
                .cmdNo.Enabled = True
            Else
                ' An unchanged or already listed reactant name means the material is updated. Any
                ' other name means a new material is added, and in edit mode the rename option is
                ' also offered.
                If Trim(ReaProNameChangedTo) = Trim(ReaProNameProp) Or ReaProNameExists Then
                    If AlphaCharTF = True Then
                        .lblYesQuestion.Text = ""
                    Else
                        .lblYesQuestion.Text = EditMaterialString1 & ReaProNameChangedTo.Trim & EditMaterialString2
                    End If

                    .lblReplace.Visible = False
                    .cmdReplace.Visible = False
                    .cmdYes.Text = "&Yes"
                    MatListUpdate_Type = MatListUpdateType.EditMaterial
                Else
                    .cmdYes.Text = "&Add"
                    If NewFormType = AddToMatListFormType.EditMaterial Then
                        'Changing name warning
                        .lblReplace.Visible = True
                        .cmdReplace.Visible = True
                        .cmdReplace.Enabled = True
                        .lblReplace.Text = "Change the name of """ & ReaProNameProp.Trim & """ to """ & ReaProNameChangedTo.Trim & """?"
                    End If
                    .lblYesQuestion.Text = "Add """ & ReaProNameChangedTo.Trim & """ as a new material."
                    MatListUpdate_Type = MatListUpdateType.AddMaterial
                End If
            End If
        End With
    End Sub

    Public Sub MatList_cmdEditClick(ByVal DensConcWtFormProp As Integer)

        EditMaterialsList = True

        AddToMatListFormLoad = True

        With EditForm

            .txtReaProName.Text = ReaProNameProp.Trim
            .Text = "Edit Material"
            .lblYesQuestion.Text = EditMaterialString1 & .txtReaProName.Text & EditMaterialString2

            .txtAlphaName.Text = AlphaReaProName.Trim
            .stbMoleFormula.RTF = EmpFormulaRTFProp

            ' A zero value is shown as a blank box, because blank inputs are saved as 0 or
            ' Nothing.
            If Val(MoleWtProp) = 0 Then
                .txtMoleWt.Text = ""
            Else
                .txtMoleWt.Text = CStr(System.Math.Abs(MoleWtProp))
            End If

            'STB Addition
            If DensityProp = Nothing Or Val(DensityProp) = 0 Then
                .txtDensConcWt.Text = ""
            Else
                .txtDensConcWt.Text = DensityProp.Trim
            End If

            If MPProp = 0 Then
                .txtMP.Text = ""
            Else
                ' Negative melting points are shown in parentheses. The zero section cannot be
                ' reached, because zero is caught above.
                .txtMP.Text = Format(MPProp, "#0.0#;(#0.0#);-\0-")
            End If
            If BPProp = 0 Then
                .txtBP.Text = ""
            Else
                .txtBP.Text = Format(BPProp, "#.##")
            End If
            If PressProp = 0 Then
                .txtPress.Text = ""
            Else
                .txtPress.Text = Format(PressProp, "#.##")
            End If

            If DensOfSolProp <> Nothing Then

                If Val(DensOfSolProp.Trim) = 0 Then
                    .txtDensOfSol.Text = ""
                Else
                    .txtDensOfSol.Text = Format(DensOfSolProp.Trim, "#.###")
                End If
            End If

            If MiscInfoProp <> Nothing Then .txtMiscInfo.Text = MiscInfoProp.Trim

            ' 0 is density, 1 is concentration and 2 is weight percent, the same mapping as in
            ' UpdatePropVariables. Any other value leaves the options as they were.
            Select Case DensConcWtFormProp

                Case 0
                    .optDensity.Checked = True
                Case 1
                    .optConcentration.Checked = True
                Case 2
                    .optWtPer.Checked = True

            End Select

            If ManualMWProp = True Then
                .optManualMW.Checked = True
            Else
                .optUseMF.Checked = True
            End If

            ' This blocks until the edit form closes.
            EditForm.ShowDialog()

        End With
    End Sub      ' MatList_cmdEditClick

    Public Sub AddToMatList_cmdYesClick()
        UpdatePropVariables()

        UpdateMatListData()

        AddToMatListGlobal = False
    End Sub   ' AddToMatList_cmdYesClick

    Public Sub UpdatePropVariables()

        With EditForm
            ReaProNameProp = .txtReaProName.Text
            AlphaReaProName = .txtAlphaName.Text
            EmpFormulaRTFProp = .stbMoleFormula.RTF

            If .txtMoleWt.Text.Trim = "" Then
                ' Nothing on a Single or Decimal is 0, which MatList_cmdEditClick shows back as a
                ' blank box.
                MoleWtProp = Nothing
            Else
                ' CSng and CType raise an exception if the text is not numeric.
                MoleWtProp = CSng(.txtMoleWt.Text)
            End If


            If (Trim(.txtDensConcWt.Text)) = "" Then
                DensityProp = String.Empty
            Else
                DensityProp = .txtDensConcWt.Text
            End If

            If (Trim(.txtMP.Text)) = "" Then
                MPProp = Nothing
            Else
                MPProp = CType(.txtMP.Text, Decimal)
            End If

            If (Trim(.txtBP.Text)) = "" Then
                BPProp = Nothing
            Else
                BPProp = CType(.txtBP.Text, Decimal)
            End If

            If (Trim(.txtPress.Text)) = "" Then
                PressProp = Nothing
            Else
                PressProp = CType(.txtPress.Text, Decimal)
            End If

            If (Trim(.txtDensOfSol.Text)) = "" Then
                DensOfSolProp = String.Empty
            Else
                DensOfSolProp = .txtDensOfSol.Text
            End If

            If (Trim(.txtMiscInfo.Text)) = "" Then
                MiscInfoProp = String.Empty
            Else
                MiscInfoProp = .txtMiscInfo.Text
            End If

            'End of Addition
            If .optDensity.Checked = True Then
                DensConcWtProp = 0
            Else
                If .optConcentration.Checked = True Then
                    DensConcWtProp = 1
                Else
                    DensConcWtProp = 2
                End If
            End If

            If .optManualMW.Checked = True Then
                ManualMWProp = True
            Else
                ManualMWProp = False
            End If
        End With
    End Sub   '   UpdatePropVariables

    Public Sub UpdateMatListData()
        Dim SelectedIndex As Integer
        Dim PrimaryKeySelected As Integer    'Contains the PrimaryVariable of the selected material
        Dim TempDataRow As DataRow = Nothing

        If MatListFiltered = True Then

        Else

        End If
        If MatListUpdate_Type = MatListUpdateType.AddMaterial Then
            ' Get the next primary key (highest primary key + 1)
            Dim HighestPrimaryKey As Integer = 0
            Try
                For Each Row As DataRow In MatListDataSet.Tables("Materials List").Rows
                    ' A deleted row's key is read from its original values.
                    Dim Version As DataRowVersion = If(Row.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Default)
                    If HighestPrimaryKey < Row("PrimaryKey", Version) Then
                        HighestPrimaryKey = CInt(Row("PrimaryKey", Version))     ' Update HighestPrimaryKey
                    End If
                Next

                HighestPrimaryKey = HighestPrimaryKey + 1

                ' Setting the seed to the highest key plus 1 before NewRow means the new row takes
                ' that key. On an empty table the seed is 1.
                MatListDataSet.Tables("Materials List").Columns("PrimaryKey").AutoIncrement = True

                MatListDataSet.Tables("Materials List").Columns("PrimaryKey").AutoIncrementSeed = HighestPrimaryKey

                TempDataRow = MatListDataSet.Tables("Materials List").NewRow

            Catch ex As Exception

            End Try

            SelectedIndex = GlobalMatListForm.lstMatList.SelectedIndex

        Else
            PrimaryKeySelected = CInt(GlobalMatListForm.lstMatList.SelectedItem("PrimaryKey"))

            ' Rows.Find requires the table to have a primary key. An edited row is changed in
            ' place, while a new row is only attached by Rows.Add below.
            TempDataRow = MatListDataSet.Tables("Materials List").Rows.Find(PrimaryKeySelected)

        End If

        With TempDataRow
            ' Alphabetic Reactant Name
            .Item("Alpha Reactant Name") = EditForm.txtAlphaName.Text
            '   Reactant Name
            .Item("Reactant Name") = EditForm.txtReaProName.Text
            '   Empirical Formula
            .Item("Emp FormulaRTF") = EditForm.stbMoleFormula.RTF
            '   Molecular Weight
            If EditForm.txtMoleWt.Text.Trim = "" Then
                .Item("Mole Weight") = DBNull.Value
            Else
                If ManualMWProp = True Then
                    ' A manually entered molecular weight is stored negated, so the sign of "Mole
                    ' Weight" marks it as manual; MatList_cmdEditClick shows it through Math.Abs.
                    ' Example: a manual 58.44 is saved as -58.44.
                    .Item("Mole Weight") = CSng(EditForm.txtMoleWt.Text) * -1
                Else
                    .Item("Mole Weight") = EditForm.txtMoleWt.Text
                End If
            End If
            'Density
            If (Trim(EditForm.txtDensConcWt.Text)) = "" Then
                .Item("Density") = DBNull.Value
            Else
                .Item("Density") = EditForm.txtDensConcWt.Text
            End If
            '   MP
            If (Trim(EditForm.txtMP.Text)) = "" Then
                .Item("Melting Point") = DBNull.Value
            Else
                .Item("Melting Point") = CSng(EditForm.txtMP.Text)
            End If
            '   BP
            If (Trim(EditForm.txtBP.Text)) = "" Then
                .Item("Boiling Point") = DBNull.Value
            Else
                .Item("Boiling Point") = CSng(EditForm.txtBP.Text)
            End If
            '   Pressure
            If (Trim(EditForm.txtPress.Text)) = "" Then
                .Item("Pressure") = DBNull.Value
            Else
                .Item("Pressure") = CSng(EditForm.txtPress.Text)
            End If
            '  Density of Solution
            If (Trim(EditForm.txtDensOfSol.Text)) = "" Then
                .Item("Density of Solution") = DBNull.Value
            Else
                .Item("Density of Solution") = EditForm.txtDensOfSol.Text
            End If
            '  Miscellaneous Information
            If (Trim(EditForm.txtMiscInfo.Text)) = "" Then
                .Item("Miscellaneous Info") = DBNull.Value
            Else
                .Item("Miscellaneous Info") = EditForm.txtMiscInfo.Text
            End If

            'End of Addition
            If EditForm.optDensity.Checked = True Then
                DensConcWtProp = 0
            Else
                If EditForm.optConcentration.Checked = True Then
                    DensConcWtProp = 1
                Else
                    DensConcWtProp = 2
                End If
            End If
            .Item("Dens Conc Wt") = DensConcWtProp
            If EditForm.optManualMW.Checked = True Then
                ManualMWProp = True
            Else
                ManualMWProp = False
            End If
        End With

        Try 'Add new Material Row
            If MatListUpdate_Type = MatListUpdateType.AddMaterial Then

                ' Only a new row needs adding, because an edited row already belongs to the table.
                MatListDataSet.Tables("Materials List").Rows.Add(TempDataRow)

            End If

        Catch SqlExceptionObject As Exception

        End Try
        ' Mono's CurrencyManager begins an edit of the first item it shows, which a detail box's text
        ' taken back into it opens and only a move of the selection ends; until then the row's change
        ' stays proposed and the database's update passes it by, so the edit is ended here.
        TempDataRow.EndEdit()
        ' Mono's CurrencyManager does not push a changed current row to the detail boxes, which would
        ' write their old text back when the list closes; Refresh pushes it. As in ConnectMatList,
        ' the current row is selected again in the list the refresh fills again.
        CType(GlobalMatListForm.BindingContext(FilteredMatListDataView), CurrencyManager).Refresh()
        GlobalMatListForm.lstMatList.SelectedIndex = GlobalMatListForm.BindingContext(FilteredMatListDataView).Position

    End Sub    '  UpdateMatListData()


    'Current position on the Materials List Form MatListForm.lstMatList is removed. The last entered position on the list is selected
    Public Sub Move_N_P_MatListSelection(ByVal intPosition As Integer)
        With GlobalMatListForm.lstMatList
            If Trim(OldReaProNameProp) <> Trim(ReaProNameProp) Then                 'If the reactant name has been changed
                .SelectedIndex = intPosition
            Else   ' Reactant name has not been changed
                ' Moving the selection away and back sets SelectedIndex to a new value twice, so
                ' selection handlers run again for the same item. At the last item it steps back
                ' first, because stepping forward would go past the end.
                If .SelectedIndex = (.Items.Count - 1) Then    '  Material is at the end of the list
                    .SelectedIndex -= 1
                    .SelectedIndex += 1
                Else
                    .SelectedIndex += 1
                    .SelectedIndex -= 1
                End If
            End If
        End With
    End Sub

    'Updates the Molecular Formula and Molecular Weight boxes with SubScript, UpperCase, and LowerCase characters.
    Friend Sub UpdateEmpFormulaBox(ByVal ScriptTextBox As ScriptTextBox.ScriptTextBox, ByVal MWtLabel As TextBox)

        With ScriptTextBox

            ' A blank formula leaves both boxes unchanged.
            If .Text.Trim = "" Then
                Exit Sub
            End If

            MolControl.MolecularFormula = .Text
            If MolControl.MFAmbiguity Then
                MessageBox.Show(MolControl.AAInterpretationString)
            End If
            ' The Empirical Formula is populated with subscripted characters
            .Text = CStr(MolControl.MolecularFormula)

            Dim Finish As Integer = Len(.Text)
            Dim Start As Integer = 0
            ' The whole text, from 0 to its length, goes through TextPasted after it has been
            ' replaced.
            .TextPasted(Start, Finish)

            'Label MWtLabel is populated with the calculated molecular weight.
            If MolControl.MolecularWeight = 0.1 Then
                MWtLabel.Text = "Error"
            ElseIf MolControl.MolecularWeight = 0.0 Then
                MWtLabel.Text = ""
            Else
                MWtLabel.Text = CStr(MolControl.MolecularWeight)
            End If

        End With

    End Sub

    Public Sub ClearPropertyValues()
        With EditForm
            .txtAlphaName.Text = ""
            .txtBP.Text = ""
            .txtDensConcWt.Text = ""
            .txtDensOfSol.Text = ""
            .txtMiscInfo.Text = ""
            .txtMoleWt.Text = ""
            .txtMP.Text = ""
            .txtPress.Text = ""
            .txtReaProName.Text = ""
            .stbMoleFormula.RTF = ""
            .optDensity.Checked = True
            .optUseMF.Checked = True
        End With
    End Sub

    Public Sub ConnectMatList()
        With GlobalMatListForm
            If MatListFiltered = True Then               ' Filtered
                ' The list is always sorted by alphabetic name, filtered or not.
                FilteredMatListDataView.Sort = "Alpha Reactant Name"
                .lstMatList.DataSource = FilteredMatListDataView

            Else                                     ' Not filtered

                Dim TempMatListDataTable As New DataTable

                TempMatListDataTable = MatListDataSet.Tables("Materials List")

                Dim TempDV As New DataView(TempMatListDataTable)
                ' Without a filter, FilteredMatListDataView is replaced by a new view over the
                ' whole table, unless the list shows it already (after an import, or View List All,
                ' which drops its filter: Mono's cleared bindings of the detail boxes stay on it and
                ' would take their text into another view's row).
                If .lstMatList.DataSource Is Nothing Then FilteredMatListDataView = TempDV
                FilteredMatListDataView.RowFilter = ""
                FilteredMatListDataView.Sort = "Alpha Reactant Name"

                .lstMatList.DataSource = FilteredMatListDataView       ' Sorted

            End If

            .lstMatList.DisplayMember = "Alpha Reactant Name"
            .lstMatList.Refresh()

            ' The count is read after binding, so it reflects the filter.
            .lblNoOfItems.Text = CStr(.lstMatList.Items.Count)
            ' As after an edit, rows an import overwrote reach the detail boxes. Mono's Refresh fills
            ' the list again, which leaves a list of more than one item with no selected item; the
            ' current row is selected again.
            CType(.BindingContext(FilteredMatListDataView), CurrencyManager).Refresh()
            .lstMatList.SelectedIndex = .BindingContext(FilteredMatListDataView).Position
        End With

    End Sub  '  ConnectMatList


    Public ImportDBName As String
    Public ImportDBNInitialDirectory As String
    Public ImportMatListDataset As DataSet
    Public EditButtonClicked As Boolean
    Public TextBoxLeave As Boolean
    Public EditMaterialsList As Boolean      'Used to trap cmdCancel Click when in EditMaterials Form
    Public PrimeKey As Integer
    Public FromReaFormProp As Boolean
    ''' <summary>
    ''' Yes and No answer for one material only, while Always and Never apply to the rest of the
    ''' import.
    ''' </summary>
    Public Enum OverWriteType
        Yes
        Always
        No
        Never
    End Enum
    Public OverWrite As OverWriteType

    '   BACKUP PROCEDURES
    Public Sub ImportMaterialsList()
        Dim TempSearchRoutines As New FENNODEX201.SearchRoutinesClass      'Used to remove special characters. HandleQuotes is a route within TempSearchRoutines
        Dim ReaName As String = Nothing                                 '   Name to be checked for existence
        Dim FormattedRateName As String = Nothing                       '   ReaName with special characters removed and in the format needed for a search
        Dim FoundRow() As DataRow                                       '   Matching entries to ReaName. Usually 1 or none, may be more in rare case.
        Dim RowToChange As DataRow                                      '   Used to identify row to updated or new entry row to be added to existing table.
        Dim WithinImportMatListRow As Integer                           '   Cycles through the rows of the imported materials list database
        Dim PrimeKey As Integer = 0                                     '   PrimaryKey for the Galridex database.

        Dim OverWriteQuestion As New OverWriteQuestion
        ' Starting each import at Yes guarantees the first match asks the question.
        OverWrite = OverWriteType.Yes

        Dim ImportDatabaseWaitForm As New ImportDatabaseWait()
        Cursor.Current = Cursors.WaitCursor
        ImportDatabaseWaitForm.Show()      'ShowDialog() should not be used because it commandeers the focus so that 
        '   dialog boxes later in the process cannot be made the focus box.

        Dim R As DataRow
        For Each R In MatListDataSet.Tables(0).Rows() ' This determines the PrimaryKey (Highest PrimaryKey + 1) by cycling 
            If PrimeKey < R("PrimaryKey") Then ' through the rows.
                PrimeKey = CInt(R("PrimaryKey"))
            End If
        Next
        PrimeKey = PrimeKey + 1

        Try
            Dim GalridexDB As DataTable = ImportMatListDataset.Tables(0)

            For WithinImportMatListRow = 0 To (GalridexDB.Rows.Count - 1)
                ' Each imported row gets PrimeKey plus its index, even when it is skipped or
                ' overwrites a row. Keys therefore stay above every existing key but can leave
                ' gaps. Example: existing maximum 40 gives 41, 42, 43 for rows 0 to 2.
                Dim NewPrimaryKey As Integer = PrimeKey + WithinImportMatListRow
                If GalridexDB.Rows(WithinImportMatListRow)("Reactant Name") Is DBNull.Value Then
                    ReaName = Nothing
                Else
                    ReaName = CStr(GalridexDB.Rows(WithinImportMatListRow)("Reactant Name"))
                End If
                FormattedRateName = TempSearchRoutines.HandleQuotes(ReaName)

                FormattedRateName = ConvertToSQLSearch(FormattedRateName)

                '   The following statement takes care of both the Access and SQL-Server equivalents.
                FormattedRateName = "[Reactant Name] LIKE '%" & FormattedRateName.Trim + "%'"

                '   Find matching table entries, FoundRow() can be an array=>
                FoundRow = MatListDataSet.Tables(0).Select(FormattedRateName)
                Dim ExactMatch As Boolean = False
                Dim ExactMatchRowIndex As Integer
                For WithinFoundRow As Integer = 0 To FoundRow.Length - 1
                    If FoundRow(WithinFoundRow)("Reactant Name").Trim = ReaName.Trim Then
                        ExactMatchRowIndex = WithinFoundRow
                        ExactMatch = True
                        Exit For
                    Else
                        ExactMatch = False
                    End If
                Next

                '   If no match is found or no exact match is found.
                If FoundRow.Length = 0 Or ExactMatch = False Then
                    '   Target table does not have the name. Create a new row.
                    RowToChange = MatListDataSet.Tables(0).NewRow() 'Creates the new row
                    FillRowsSQL(RowToChange, GalridexDB.Rows(WithinImportMatListRow), NewPrimaryKey)
                    '   Adds the new row to the target table.
                    MatListDataSet.Tables(0).Rows.Add(RowToChange)
                Else        '  Matching database entry is found. => Overwrite???
                    '   Replace the data from the new row in the imported table with the existing row in
                    '   the target table.
                    '   Check to see if overwrite is desired. If always then FillRows. If not, then 
                    Dim OverWriteMessage As String
                    ' Yes and No apply to one material and ask again at the next match. Always and
                    ' Never stop the questions for the rest of the import.
                    If OverWrite = OverWriteType.Yes Or OverWrite = OverWriteType.No Then
                        OverWriteMessage = "The Material " + ReaName.Trim + " is on the Materials List. Overwrite with new data?"
                        OverWriteQuestion.lblMessage.Text = OverWriteMessage
                        ' The wait form is hidden so the modal question can take the focus.
                        ImportDatabaseWaitForm.Hide()
                        OverWriteQuestion.ShowDialog()
                        ' ShowDialog has already returned here, so this position is used the next
                        ' time the question is shown.
                        OverWriteQuestion.Top = GlobalMatListForm.Top + GlobalMatListForm.Height - OverWriteQuestion.Height
                        OverWriteQuestion.Left = GlobalMatListForm.Left + GlobalMatListForm.Width - OverWriteQuestion.Width
                    End If
                    '   If option to overwrite all is marked or the Yes button is clicked,
                    '   then overwrite this row.
                    If OverWrite = OverWriteType.Always Then
                        ' Passing NewPrimaryKey gives the overwritten row a new key as well as the
                        ' imported values, because FillRowsSQL replaces PrimaryKey in every case.
                        FillRowsSQL(FoundRow(ExactMatchRowIndex), GalridexDB.Rows(WithinImportMatListRow), NewPrimaryKey)
                        ImportDatabaseWaitForm.Show()
                    ElseIf OverWrite = OverWriteType.Yes Then
                        FillRowsSQL(FoundRow(ExactMatchRowIndex), GalridexDB.Rows(WithinImportMatListRow), NewPrimaryKey)
                        ImportDatabaseWaitForm.Show()
                    ElseIf OverWrite = OverWriteType.No Or OverWrite = OverWriteType.Never Then
                        '   If not, then do not change this row, go on to the next.
                    End If
                End If
            Next

            GalridexDB = Nothing

            ConnectMatList()

            MatListDataChanged = True

            ImportDatabaseWaitForm.Close()
            Cursor.Current = Cursors.Default
        Catch sqlEx As Exception
            ImportDatabaseWaitForm.Close()
            Cursor.Current = Cursors.Default
            MessageBox.Show(sqlEx.Message + vbCr + CStr(Err.Number) + vbCrLf + sqlEx.ToString)
        Finally
            OverWriteQuestion.Dispose()
        End Try
    End Sub

    Private Sub FillRowsSQL(ByVal NewRow As DataRow, ByVal ExistingRow As DataRow, Optional ByVal NewPrimaryKey As Integer = 1)
        Dim DataColum As DataColumn                               '   For cycling through the existing row database
        '   Cycles through the columns and copy values from existing row to row to be updated.
        Try
            ' Values are copied by the column names of the target table, so the imported table
            ' must contain each of them. A missing column stops the copy for that row after a
            ' message, and the remaining columns are not copied.
            For Each DataColum In MatListDataSet.Tables(0).Columns
                If DataColum.ToString = "PrimaryKey" Then
                    NewRow(DataColum.ToString) = NewPrimaryKey
                Else
                    NewRow(DataColum.ToString) = ExistingRow(DataColum.ToString)
                End If
            Next
        Catch sqlEx As Exception
            MessageBox.Show(sqlEx.Message + vbCr + CStr(Err.Number) + vbCrLf + sqlEx.ToString)
        End Try
    End Sub

    Private Sub FillRows(ByVal NewRow As DataRow, ByVal ExistingRow As DataRow)
        Dim DataColum As DataColumn                               '   For cycling through the existing row database
        '   Cycles through the columns and copy values from existing row to row to be updated.
        Try
            For Each DataColum In MatListDataSet.Tables(0).Columns
                ' Unlike FillRowsSQL, this copies PrimaryKey as well.
                NewRow(DataColum.ToString) = ExistingRow(DataColum.ToString)
            Next
        Catch sqlEx As Exception
            MessageBox.Show(sqlEx.Message + vbCr + CStr(Err.Number) + vbCrLf + sqlEx.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds number to their correct significant figures. 
    ''' Each Significant figure has a string of numbers. 0 is 1 sig fig, 1 is the 
    ''' start of two sig figs. 1.23 is the action to place the numbers in their 
    ''' correct sig fig. </summary>
    ''' <param name="InputValue">Value that is to be converted</param>
    ''' <param name="SigFigs">Numbers of significant figures</param>
    ''' <returns>Formated value</returns>
    ''' <remarks> </remarks>
    Public Function RoundToSigFig(ByVal InputValue As Single, ByVal SigFigs As Integer) As String
        Dim TempFormatString As String

        Dim Number As Single = InputValue

        ' Zero returns an empty string, following the rule used throughout this module that zero
        ' means no value.
        If Number = 0 Then
            Return ""
        Else
            ' Each band runs from 9.999999 times one power of ten to just below the next, and
            ' picks the DecIndex for that magnitude. Example: 0.0123 at 3 figures falls in the -1
            ' band, gets "0.0000" and prints "0.0123".
            If Number < 9.999999 * 10 ^ -6 And Number > -9.999999 * 10 ^ -6 Then
                TempFormatString = Format(Number, FormatValue2(-5, SigFigs))
            ElseIf Number < 9.999999 * 10 ^ -5 And Number >= 9.999999 * 10 ^ -6 _
                Or Number > -9.999999 * 10 ^ -5 And Number <= -9.999999 * 10 ^ -6 Then
                TempFormatString = Format(Number, FormatValue2(-4, SigFigs))
            ElseIf Number < 9.999999 * 10 ^ -4 And Number >= 9.999999 * 10 ^ -5 _
                Or Number > -9.999999 * 10 ^ -4 And Number <= -9.999999 * 10 ^ -5 Then
                TempFormatString = Format(Number, FormatValue2(-3, SigFigs))
            ElseIf Number < 9.999999 * 10 ^ -3 And Number >= 9.999999 * 10 ^ -4 _
            Or Number > -9.999999 * 10 ^ -3 And Number <= -9.999999 * 10 ^ -4 Then
                TempFormatString = Format(Number, FormatValue2(-2, SigFigs))
            ElseIf Number < 9.999999 * 10 ^ -2 And Number >= 9.999999 * 10 ^ -3 _
                Or Number > -9.999999 * 10 ^ -2 And Number <= -9.999999 * 10 ^ -3 Then
                TempFormatString = Format(Number, FormatValue2(-1, SigFigs))
            ElseIf Number < 9.999999 * 10 ^ -1 And Number >= 9.999999 * 10 ^ -2 _
                Or Number > -9.999999 * 10 ^ -1 And Number <= -9.999999 * 10 ^ -2 Then
                TempFormatString = Format(Number, FormatValue2(0, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ -1 And Number < 9.999999 * 10 ^ 0 _
             Or Number <= -9.999999 * 10 ^ -1 And Number > -9.999999 * 10 ^ 0 Then
                TempFormatString = Format(Number, FormatValue2(1, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 0 And Number < 9.999999 * 10 ^ 1 _
             Or Number <= -9.999999 * 10 ^ 0 And Number > -9.999999 * 10 ^ 1 Then
                ' FormatValue3 rounds the integer part in place, because a format string cannot
                ' round to tens or hundreds. Example: 567.756 at 2 figures becomes 570, then "##0"
                ' prints "570".
                FormatValue3(Number, 2, SigFigs)
                TempFormatString = Format(Number, FormatValue2(2, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 1 And Number < 9.999999 * 10 ^ 2 _
             Or Number <= -9.999999 * 10 ^ 1 And Number > -9.999999 * 10 ^ 2 Then
                FormatValue3(Number, 3, SigFigs)
                TempFormatString = Format(Number, FormatValue2(3, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 2 And Number < 9.999999 * 10 ^ 3 _
             Or Number <= -9.999999 * 10 ^ 2 And Number > -9.999999 * 10 ^ 3 Then
                FormatValue3(Number, 4, SigFigs)
                TempFormatString = Format(Number, FormatValue2(4, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 3 And Number < 9.999999 * 10 ^ 4 _
             Or Number <= -9.999999 * 10 ^ 3 And Number > -9.999999 * 10 ^ 4 Then
                FormatValue3(Number, 5, SigFigs)
                TempFormatString = Format(Number, FormatValue2(5, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 4 And Number < 9.999999 * 10 ^ 5 _
             Or Number <= -9.999999 * 10 ^ 4 And Number > -9.999999 * 10 ^ 5 Then
                FormatValue3(Number, 6, SigFigs)
                TempFormatString = Format(Number, FormatValue2(6, SigFigs))
            ElseIf Number >= 9.999999 * 10 ^ 4 Or Number <= -9.999999 * 10 ^ 4 Then
                TempFormatString = Format(Number, FormatValue2(7, SigFigs))
            Else
                TempFormatString = Format(Number, FormatValue2(6, SigFigs))
            End If
            Return TempFormatString

        End If

    End Function

    Public Function FormatValue2(ByVal DecIndex As Integer, ByVal SigFig As Integer) As String
        'Creates a string of form zeros used in the Formatting of a number. If the number is
        'less than 1, then decIndex is 0 or negative. If the number is greater than 0, then
        'decIndex is positive.
        Dim FormatExpr As New System.Text.StringBuilder

        Try
            ' Any other DecIndex returns an empty string.
            Select Case DecIndex
                Case -4
                    FormatExpr.Append("0.0000")
                    FormatExpr.Append("0"c, SigFig)
                Case -3
                    FormatExpr.Append("0.000")
                    FormatExpr.Append("0"c, SigFig)
                Case -2
                    FormatExpr.Append("0.00")
                    FormatExpr.Append("0"c, SigFig)
                Case -1
                    FormatExpr.Append("0.0")
                    FormatExpr.Append("0"c, SigFig)
                Case 0
                    FormatExpr.Append("0.")
                    FormatExpr.Append("0"c, SigFig)
                Case 1
                    ' One figure in the units band prints with no decimal point. Example: 5.678 at
                    ' 3 figures uses "0.00" and prints "5.68".
                    If SigFig = 1 Then
                        FormatExpr.Append("0")
                    Else
                        FormatExpr.Append("0.")
                        FormatExpr.Append("0"c, SigFig - 1)
                    End If
                Case 2
                    ' With fewer figures than integer digits, the low digits are forced to 0.
                    ' Example: DecIndex 4 with 2 figures gives "##00", which prints 4600 once
                    ' FormatValue3 has rounded the value.
                    If SigFig < 2 Then
                        FormatExpr.Append("#"c, SigFig)
                        FormatExpr.Append("0"c, 2 - SigFig)
                    ElseIf SigFig = 2 Then
                        FormatExpr.Append("##")
                    Else
                        FormatExpr.Append("##.")
                        FormatExpr.Append("0"c, SigFig - 2)
                    End If
                Case 3
                    If SigFig < 3 Then
                        FormatExpr.Append("#"c, SigFig)
                        FormatExpr.Append("0"c, 3 - SigFig)
                    ElseIf SigFig = 3 Then
                        FormatExpr.Append("###")
                    Else
                        FormatExpr.Append("###.")
                        FormatExpr.Append("0"c, SigFig - 3)
                    End If
                Case 4
                    If SigFig < 4 Then
                        FormatExpr.Append("#"c, SigFig)
                        FormatExpr.Append("0"c, 4 - SigFig)
                    ElseIf SigFig = 4 Then
                        FormatExpr.Append("####")
                    Else
                        FormatExpr.Append("####.")
                        FormatExpr.Append("0"c, SigFig - 4)
                    End If
                Case 5
                    If SigFig < 5 Then
                        FormatExpr.Append("#"c, SigFig)
                        FormatExpr.Append("0"c, 5 - SigFig)
                    ElseIf SigFig = 5 Then
                        FormatExpr.Append("#####")
                    Else
                        FormatExpr.Append("#####.")
                        FormatExpr.Append("0"c, SigFig - 5)
                    End If
                Case 6
                    If SigFig < 6 Then
                        FormatExpr.Append("#"c, SigFig)
                        FormatExpr.Append("0"c, 6 - SigFig)
                    ElseIf SigFig = 6 Then
                        FormatExpr.Append("######")
                    Else
                        FormatExpr.Append("######.")
                        FormatExpr.Append("0"c, SigFig - 6)
                    End If
                ' Very small and very large values share the exponent format. Example: 3 figures
                ' gives "#.00E-00", so 0.00000123 prints "1.23E-06".
                Case 7, -5
                    If SigFig = 1 Then
                        FormatExpr.Append("#E-00")
                    Else
                        FormatExpr.Append("#.")
                        FormatExpr.Append("0"c, SigFig - 1)
                        FormatExpr.Append("E-00")
                    End If
            End Select
        Catch sqlEx As Exception
            MessageBox.Show(sqlEx.Message, "FormatValue2")
        End Try

        Return FormatExpr.ToString

    End Function

    Public Sub FormatValue3(ByRef Number As Single, ByVal SigFigIndex As Integer, ByVal SigFig As Integer)
        'SigFigIndex is the significant figure of the number. For example, 123.456 has SigFigIndex 3 
        'If the SigFig is greater than the required number, then SigFigIndex, then the value is left
        'The value is rounded if the required SigFig is less than the SigFigIndex
        'EXAMPLES: If the value is 123.456 and RequiredSigFig = 3, then the value is left unchanged
        'If the value is 567.756 and the RequiredSigFig is 2, then 570 is returned.

        Dim TempString As String
        Try
            ' When there are at least as many figures as integer digits, Number is left unchanged.
            ' Number is ByRef, so the caller's value changes.
            If SigFig < SigFigIndex Then
                ' The value is shifted right, rounded to an integer by the format and shifted
                ' back. Example: 4567.8 at 2 figures gives 45.678, then "46", then 4600.
                Number = CSng(Number / (10 ^ (SigFigIndex - SigFig)))
                TempString = Format(Number, "########")
                Number = CSng(Val(TempString)) * CSng(10 ^ (SigFigIndex - SigFig))
            End If
        Catch sqlEx As Exception
            MessageBox.Show(sqlEx.Message, "FormatValue3")
        End Try

    End Sub


    Public AlphaReaProName As String
    Public ReaProNameProp As String
    Public OldReaProNameProp As String
    Public EmpFormulaRTFProp As String
    Public MoleWtProp As Single
    Public DensityProp As String
    Public DensConcWtProp As Integer
    Public DensOfSolProp As String
    Public CurrentReaProNumberProp As Integer
    Public TotalNoOfReaProProp As Integer
    Public ManualMWProp As Boolean
    Public MPProp As Single
    Public BPProp As Single
    Public PressProp As Single
    Public MiscInfoProp As String
    Public PrimaryKeyValue As Long
    Public AlphaNameExistingRecord As String
    Public AddToMatListFormLoad As Boolean
    Public AddToMatListCancel As Boolean
    Public Enum AddToMatListFormType
        AddMaterial
        EditMaterial             'Reentry into AddToMatListForm
    End Enum
    Public NewFormType As AddToMatListFormType
    ''' <summary>
    ''' Only AddMaterial makes UpdateMatListData create and add a new row. Any other value edits the
    ''' selected row.
    ''' </summary>
    Public Enum MatListUpdateType
        AddMaterial
        EditMaterial
        ReplaceMaterial          'ReaPro is currently on the List and the User wants to
    End Enum                    'replace it with a new version of that material
    Public MatListUpdate_Type As MatListUpdateType
    Public ReaProNameChangedTo As String      'Once change has been made or the value is compared to a current
    Public ReaProNameExists As Boolean    'material within the list. Value remains as long as MatListForm is open.
    Public ReactantNameChanged As Boolean
    Public AlphaReaNameChanged As Boolean
    ''' <summary>
    ''' Chr(34) puts double quotes around the material name in the message.
    ''' </summary>
    Public Const EditMaterialString1 As String = "The Material " & Chr(34)
    Public Const EditMaterialString2 As String = Chr(34) & " is on the Materials List. " _
    & "Do you want to update with the current data?"
    Public MatListDataChanged As Boolean
    Public AddToMatListGlobal As Boolean
    Public GlobalReaProMatListData As MaterialsListClass.ReaProMatListStructure
    Public FENNODEXRoutines As New FENNODEX201.FENNODEX201
    Public FENNODEXStringRoutines As New FENNODEX201.StringRoutinesClass
    Public FENNODEXSearchRoutines As New FENNODEX201.SearchRoutinesClass
    Private MolControl As New MolWtCtrl.MolWtCtrl
    Public IsCopyValuesToTemp_Pres_BPChkBoxVisible As Boolean
    Public IsCopyValuesToTempPressBP_CheckedProp As Boolean
    Public IsAddToReactant_ProductLabel_TextBox_ButtonsVisible As Boolean = True
    Public IsViewListAllButtonVisible As Boolean = True
    Public Move_OK_ButtonDown As Boolean = False
    Public NorsatraPropertiesSet As Boolean = False
    Public GlobalMatListForm As MatListForm
    Public MatListFormDialogResultGlobal As DialogResult
    Public MatListBindingManagerBase As BindingManagerBase
    Public AddToMatListFormLoading As Boolean
    Public Function ConvertToSQLSearch(ByVal SearchString As String) As String

        Dim ConvertedString As New System.Text.StringBuilder

        For ith As Integer = 0 To SearchString.Length - 1
            Dim Character As Char = SearchString.Chars(ith)
            'Special Character tests include those for SQL and Scan questions
            If CStr(Character) = "*" Or CStr(Character) = "%" Or CStr(Character) = "[" Or CStr(Character) = "]" Then
                ConvertedString.Append("[").Append(Character).Append("]")

            ElseIf CStr(Character) = "\'" Then
                ConvertedString.Append("''")
            Else
                ConvertedString.Append(Character)
            End If

        Next

        Return ConvertedString.ToString
    End Function
End Module
