' Holds the main form's record commands and File menu actions for the reaction database. These
' cover navigation label text, recalculating reactant, solvent and product amounts, adding,
' saving, restoring and deleting records, and materials list lookups. They also cover jumping to a
' record number, toggling exponential format, and opening, closing or creating databases with a
' four-entry recent list. The record handlers share a pattern: call UpdateDatabase with flags that
' pick save, restore or delete, reload the form through
' DsRxnsReasProsSQL_Reactions_PositionChanged, then reset the menus through
' Control_MenuVisibilityClass. Shared flags such as AddNewClicked, DataChanged, CancelUpdate and
' MoveThroughSearch carry state between handlers. Several handlers end by calling cmdOK_Click so
' displayed amounts are recalculated after the data changes.
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Xml
Imports FENNODEX201.SearchRoutinesClass
Imports ExpandTextBox
Imports BrariRen.PrintPreview
Imports FENNODEX201
Imports System.IO

Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form
#Region " Previous SearchVariables routines "

    ''' <summary>
    ''' Builds the navigator caption for either the main Find/Search list or a numbered search list,
    ''' and records a nonzero position as that list's current index. For example, with
    ''' Search_vs_Find_List True, FindRecordCount 10 and intPosition 3, it sets FindRecordIndex to 3
    ''' and returns "Search: 3 of 10".
    ''' </summary>
    Public Function FindSearchNavLabel(ByVal intPosition As Integer, _
        Optional ByVal FindListForm As Boolean = False, Optional ByVal FindListNo As Integer = 0) As String
        Dim TextLabel As String
        Dim RecordCount As Integer

        ' "Search" is used only when search mode is on and the find list actually holds records;
        ' an empty list is always labelled "Find".
        If FindListForm = False Then
            If Search_vs_Find_List = True And FindRecordCount <> 0 Then
                TextLabel = "Search"
            Else
                TextLabel = "Find"
            End If
            RecordCount = FindRecordCount
        Else
            RecordCount = SearchRecordsLists(FindListNo).RecordCount
            TextLabel = "List1"
        End If

        ' Position 0 yields a header caption with only the count, such as "Find List: 0" or
        ' "List1: 4", and leaves the stored index unchanged.
        If intPosition = 0 Then
            If FindListForm = True Then
                Return TextLabel & ": " & RecordCount
            Else
                Return TextLabel & " List: " & FindRecordCount
            End If
        ElseIf FindRecordCount = 0 And FindListForm = False Then
            ' Reached with a nonzero position but an empty main list; the label is always "Find"
            ' here because the Search label needs a nonzero count.
            Return TextLabel & " List: " & FindRecordCount
        Else
            ' Writing the position back is a side effect callers rely on to move the list's
            ' current record, not just to display it.
            Dim RecordIndex As Integer
            If FindListForm = True Then
                SearchRecordsLists(FindListNo).RecordIndex = intPosition
                RecordIndex = intPosition
            Else
                FindRecordIndex = intPosition
                RecordIndex = intPosition
            End If
            Return TextLabel & ": " & RecordIndex & " of " & RecordCount
        End If
    End Function

    ''' <summary>
    ''' Recalculates every reactant page, then the solvent amounts of solvent-bound reactants, then
    ''' solution volumes, and finally every product page. Products come last so they run after the
    ''' reactant results and solvent labels are in place.
    ''' </summary>
    Public Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' No recalculation happens while the Experimental control has focus.
        If TypeOf (MainForm.ActiveControl) Is Experimental Then Exit Sub

        Dim NoOfReacPages As Integer = ReactantPages.Count
        Dim NoOfProPages As Integer = ProductPages.Count

        ' With no reactant pages, the reactant and solvent work is skipped. During form loading
        ' the whole method exits, so products are not calculated either.
        If NoOfReacPages = 0 And mdiOpeningFormLoading = False Then

        ElseIf NoOfReacPages = 0 And mdiOpeningFormLoading = True Then
            Exit Sub
        Else
            ' Each page is calculated with False first; the call with index 0 and True then runs
            ' once after all pages are done.
            For I As Integer = 1 To NoOfReacPages
                ReactantsOKCalculate(I, False)
            Next
            ReactantsOKCalculate(0, True)

            Dim J, K As Integer
            Dim SolventFactor, resid As Single
            Dim BindSolvent As Boolean
            Dim SolventVolume As Single
            ' BindToReactant is stored zero-based, so adding 1 gives J, where 0 means the solvent
            ' is unbound. Only J from 1 to the SolventBinding count is processed, and J then
            ' indexes WeightAmountLabel.
            For K = 1 To Reactants.Count
                J = Reactants.Item(K - 1).BindToReactant + 1
                BindSolvent = Reactants(K - 1).BindSolvent
                'J = 0 : Solvent not bound to any reactant.
                'J > 0 : Solvent bound to reactant J.
                If BindSolvent = True And (J > 0 And J <= ReactantPages.SolventBinding.Count) Then

                    ' Reactants beyond ReactionData.NoOfReactants get a factor of 0, which gives a
                    ' zero volume and a blank solvent label.
                    If K <= ReactionData.NoOfReactants Then
                        SolventFactor = Reactants.Item(K - 1).SolventFactor
                    Else : SolventFactor = 0.0
                    End If
                    resid = Val(CType(ReactantPages.WeightAmountLabel.Item(J), System.Windows.Forms.Label).Text)

                    ' A zero weight on the bound reactant ends the whole loop. Reactants after it
                    ' keep their previous solvent values.
                    If resid = 0.0 Then Exit For

                    ' For example, a weight of 2, a factor of 5, a WeightFactor of 1000 and a
                    ' VolumeFactor of 1000 give 10 when shown as a volume, or 10000 when shown as
                    ' a weight.
                    If Reactants.Item(K - 1).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume Then
                        SolventVolume = (resid * SolventFactor * WeightFactor) / VolumeFactor
                    Else : SolventVolume = resid * SolventFactor * WeightFactor
                    End If

                    ' The solvent label is indexed by the reactant number K, not by J. A zero
                    ' result clears the label instead of showing 0.
                    If ReactantPages.SolventAmtLabel.Count >= K Then
                        If SolventVolume <> 0.0 Then
                            CType(ReactantPages.SolventAmtLabel.Item(K), System.Windows.Forms.Label).Text = RoundToSigFig(SolventVolume, ReactionData.SolventSigFig)
                        Else : CType(ReactantPages.SolventAmtLabel.Item(K), System.Windows.Forms.Label).Text = ""
                        End If
                    End If

                    If K <= Reactants.Count Then
                        Reactants.Item(K - 1).SolventVolWt = SolventVolume
                    End If
                End If
            Next

            ' Solution volumes are computed only after every SolventVolWt has been written above.
            For q As Integer = 1 To ReactionData.NoOfReactants
                CalculateSolutionVolumes(q, Me, False)
            Next
        End If

        ' Same pattern as the reactants: each product page first, then one call with index 0 and
        ' True.
        For J As Integer = 1 To NoOfProPages
            ProductsOKCalculate(J, False)
        Next
        ProductsOKCalculate(0, True)

    End Sub

    ''' <summary>
    ''' Puts the form into Add Mode. It can first offer to save unsaved changes, then either clears
    ''' all data or keeps the current data as the starting point for the new record. It is ignored
    ''' while stepping through a search.
    ''' </summary>
    Public Sub cmdAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        If MoveThroughSearch = True Then Exit Sub

        Dim dResult As DialogResult
        Dim Cancel_ClearData As Boolean

        Dim ControlMenuVisibility As New Control_MenuVisibilityClass

        ' Choosing Yes runs the full update handler, including its recalculation, before the add
        ' continues.
        If DataChanged Then
            dResult = MessageBox.Show("Save current changes before AddNew?", "Galridex Add New Record", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button1)
            If dResult = Windows.Forms.DialogResult.Yes Then
                cmdUpdate_Click(sender, e)
            End If
        End If

        ' When the add comes from the update-data dialog, the clear prompt is skipped and the
        ' current reaction name is kept as the new name. This is treated like answering No.
        If AddNewFromUpdateDataDialogBox Then
            dResult = Windows.Forms.DialogResult.No
            NewReactionName = etbRxnName.Text
        Else
            dResult = MessageBox.Show("Clear All Data?", "Galridex Add New Record", _
                                             MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, _
                                             MessageBoxDefaultButton.Button2)
        End If

        ' Cancel leaves everything as is, although a save chosen above has already happened. Yes
        ' clears the reaction data. No keeps it and takes a snapshot of it through
        ' SaveReactionDataForBeforeAddClick.
        If dResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        ElseIf dResult = Windows.Forms.DialogResult.Yes Then
            Cancel_ClearData = True
            AddNewClickedDontClearData = False
            ClearReactionData(True)
        Else
            Cancel_ClearData = False
            AddNewClickedDontClearData = True
            SaveReactionDataForBeforeAddClick()
        End If

        ' The AddNew menu visibility is set only after the user has chosen not to cancel.
        ControlMenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.AddNew

        AddNewClicked = True

        ' PopulatingForms stays True while the boxes are cleared and the labels reset, and is set
        ' back to False before ClearReactantsProducts.
        If Cancel_ClearData = True Then
            PopulatingForms = True
            PopulateForms_ClearText(True)

            ' The base value returns to the first reactant and to weight rather than volume.
            BaseValue.Index = 1
            BaseValue.BaseValueVolNotWeight = False

            Dim NoOfReactPages As Integer = ReactantPages.Count
            Dim SwitchToTypeClear As Integer = 1
            Dim NoForReacRichTextBoxes As Integer

            ' Each reactant page and then each product page has its labels reset to the clear
            ' state.
            If NoOfReactPages > 0 Then
                For Q As Integer = 1 To NoOfReactPages
                    NoForReacRichTextBoxes = ReactantPages.ReaNameEXPBox.Count
                    ResetLabels(FormType.ReactantPageForm, SwitchToTypeClear, NoForReacRichTextBoxes, Q)
                Next
            End If

            Dim NoOfProdPages As Integer = ProductPages.Count
            Dim NoForProdRichTextBoxes As Integer

            If NoOfProdPages > 0 Then
                For Q As Integer = 1 To NoOfProdPages
                    NoForProdRichTextBoxes = ProductPages.ProNameEXPBox.Count
                    ResetLabels(FormType.ProductPageForm, SwitchToTypeClear, NoForProdRichTextBoxes, Q)
                Next
            End If

            PopulatingForms = False

            ClearReactantsProducts()

        Else
            ' With the data kept, the saved reaction values are written back into the boxes.
            SetReactionDataToBoxes()
        End If

        ' AddNewClickedDontClearData is True only while the calls above run.
        AddNewClickedDontClearData = False

        lblAddEditMode.Text = "Add Mode"
        AddNewRecord = True

    End Sub

    ''' <summary>
    ''' Saves the current record, as a new record when AddNewClicked is set and as an edit
    ''' otherwise. It then reloads the form, clears DataChanged, returns to Edit Mode and
    ''' recalculates through cmdOK_Click. It is ignored while stepping through a search.
    ''' </summary>
    Public Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If MoveThroughSearch = True Then Exit Sub

        RefreshPages = False
        UpdatingRecord = True

        MainForm.etbRxnName.Focus()

        ' Reactant and product numbers are assigned before UpdateDatabase so they are stored with
        ' the record.
        SetReactantNumbers()
        SetProductNumbers()

        ' A new record whose name already exists stops here without saving. On the add path
        ' RefreshPages stays False, so the form is not reloaded below.
        If AddNewClicked = True Then
            If ReactionNameExists(etbRxnName.Text) = True Then Exit Sub
            UpdateDatabase(False, False, False, True)
        Else
            ' On the edit path, a duplicate name or a cancelled update stops before the reload and
            ' the flag resets.
            UpdateDatabase(False, False, False, False)
            RefreshPages = True
            If DuplicateRxnName = True Or CancelUpdate = True Then Exit Sub
        End If

        If RefreshPages = True Then
            DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)
        End If
        RefreshPages = False

        ' Menus are restored only after a successful edit; after an add they keep their AddNew
        ' state.
        If AddNewClicked = False Then
            If CancelUpdate = False Then
                Dim ControlMenuVisibility As New Control_MenuVisibilityClass
                ControlMenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll
            End If
        End If

        CancelUpdate = False
        ' The snapshot now holds the just-saved data. AddNewClicked stays True after an add, and
        ' cmdRestore_Click is the handler here that clears it.
        SaveReactionDataForBeforeAddClick()

        DataChanged = False

        lblAddEditMode.Text = "Edit Mode"

        ' Recalculation runs last so yields and amounts are filled in for the saved record.
        cmdOK.Focus()
        cmdOK_Click(sender, e)
        UpdatingRecord = False
    End Sub

    ''' <summary>
    ''' Discards unsaved changes by calling UpdateDatabase with the restore flag, then reloads the
    ''' record, recalculates, returns to Edit Mode and restores the menus. The open-database and
    ''' recent-file paths also call it to load records after opening.
    ''' </summary>
    Public Sub cmdRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        UpdateDatabase(False, True, False, False)

        ' After an add, the pending binding edit is cancelled and the original reaction is looked
        ' up again by name through a LIKE query. Otherwise the name box is reset and the current
        ' position is reloaded.
        If AddNewClicked = True Then
            Me.ReactionsBindingSource1.CancelEdit()
            Dim RxnName As String = ReactionData.OrigReactionName
            RxnName = ConvertToSQLSearch(RxnName)
            Dim FullSQLLabel As String = "SELECT Reactions.[PrimaryKey], Reactions.[Reaction Name], [Reaction No] FROM Reactions " & _
                                "WHERE [Reaction Name] LIKE '" & RxnName & "'"
            FindRxnNameExperimentalSQL(FullSQLLabel, "", False, 0)
        Else
            etbRxnName.Text = ReactionData.OrigReactionName
            DsRxnsReasProsSQL_Reactions_PositionChanged(True, False)
        End If

        cmdOK_Click(sender, e)
        lblAddEditMode.Text = "Edit Mode"

        Dim ControlMenuVisibility As New Control_MenuVisibilityClass
        ControlMenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll

        ' This is what ends add mode after an add followed by a save or a cancel.
        AddNewClicked = False
    End Sub

    ''' <summary>
    ''' Calls UpdateDatabase with the delete flag, reloads whatever record is now current, and
    ''' restores the menus.
    ''' </summary>
    Public Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        UpdateDatabase(False, False, True, False)
        DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)

        Dim ControlMenuVisibility As New Control_MenuVisibilityClass
        ControlMenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll

    End Sub

    ''' <summary>
    ''' Passes focus straight on to a real input: the first reactant formula box, then the first
    ''' product formula box, then the visible experimental, structure or picture control, and
    ''' otherwise the reaction name box.
    ''' </summary>
    Private Sub cmdGotFocus_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGotFocus.Enter
        If ReactantPages.Item(0) IsNot Nothing Then
            ReactantPages.Item(0).stbEmpFormula1.Focus()
        ElseIf ProductPages.Item(0) IsNot Nothing Then
            ProductPages.Item(0).stbEmpFormula1.Focus()
        ElseIf ExperimentalForm.txConExp.Visible = True Then      ' Can't focus on invisible control on page 0.
            ExperimentalForm.txConExp.Focus()
        ElseIf GraphicStrForm.Visible = True Then
            GraphicStrForm.picStructure.Focus()
        ElseIf GraphicPicForm.Visible = True Then
            GraphicPicForm.picStructure.Focus()
        Else
            etbRxnName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets both flags and runs the use-list handler, which runs the search-list handler. There the
    ''' add flag wins, the materials list opens in add mode, and the flag is cleared.
    ''' </summary>
    Private Sub cmdAddList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddList.Click
        DisplayMaterialsListAll = True
        AddToMaterialsList = True
        cmdUseList_Click(sender, e)
        DisplayMaterialsListAll = False

    End Sub

    ''' <summary>
    ''' Forces the whole materials list to be shown, then resets the flag once the search-list
    ''' handler returns.
    ''' </summary>
    Private Sub cmdUseList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUseList.Click
        DisplayMaterialsListAll = True
        cmdSearchList_Click(sender, e)
        DisplayMaterialsListAll = False

    End Sub


    ''' <summary>
    ''' Opens the materials list in one of three modes, checked in this order: adding an entry,
    ''' showing the whole list, or showing only entries whose names match the name box of the
    ''' current reactant or product.
    ''' </summary>
    Private Sub cmdSearchList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearchList.Click
        ' Holding Shift while the button is clicked promotes a filtered lookup to the whole list.
        If ShiftDownforMatViewListAll = True Then
            DisplayMaterialsListAll = True
        End If

        Dim MaterialsList_Dtbl As New DataTable
        MaterialsList_Dtbl.Clear()
        MaterialsList_Dtbl = DataSetSQL_MaterialsList.Materials_List

        Dim dv As DataView = New DataView(MaterialsList_Dtbl)

        Dim Restore As New SearchRoutinesClass

        If AddToMaterialsList = True Then
            MainFormUseListClick(DataSetSQL_MaterialsList, True)
            AddToMaterialsList = False
        Else    ' Display Materials List All - False
            If DisplayMaterialsListAll = True Then
                MainFormUseListClick(DataSetSQL_MaterialsList, False)
                DisplayMaterialsListAll = False    ' sets to single
                ShiftDownforMatViewListAll = False
            Else
                Dim Reactant As String
                ' The name comes from the reactant or product name box at the current control's
                ' index. From any other form the handler does nothing.
                If TypeOf CurrentControl.ControlParentForm Is frOpeningformBase Then
                    Reactant = CType(ReactantPages.ReaNameEXPBox.Item(CurrentControl.ControlIndex), ExpandTextBox.ExpandTextBox).Text
                ElseIf TypeOf CurrentControl.ControlParentForm Is ProductsFormBase Then
                    Reactant = CType(ProductPages.ProNameEXPBox.Item(CurrentControl.ControlIndex), ExpandTextBox.ExpandTextBox).Text
                Else : Exit Sub
                End If

                Dim temp As String
                Try
                    ' For the name "ethanol" the filter becomes "[Reactant Name] like
                    ' '*ethanol*'OR[Alpha Reactant Name] like '*ethanol*'", a substring match on
                    ' either name column. The list is sorted by the alpha name.
                    If Reactant.Trim <> "" Then
                        temp = Restore.HandleQuotes(Reactant)
                        temp = "[Reactant Name] like " & "'*" & temp & "*'" & "OR[Alpha Reactant Name] like " & "'*" & temp & "*'"
                        dv.RowFilter = temp
                        dv.Sort = "Alpha Reactant Name"
                        GlobalMatListFiltered = True
                        MainFormUseListClick(DataSetSQL_MaterialsList, dv)
                    Else
                        ' A blank name uses a match-all pattern and marks the list as unfiltered.
                        temp = "[Reactant Name] like " & "'*'"
                        dv.RowFilter = temp
                        dv.Sort = "Alpha Reactant Name"
                        GlobalMatListFiltered = False
                        MainFormUseListClick(DataSetSQL_MaterialsList, dv)
                    End If
                Catch ex As Exception
                    ' The prefix checked is the 22-character DataView error text for a bad LIKE
                    ' pattern. Only that error offers the full list instead; every other error
                    ' goes to the general error routine.
                    If ex.Message.Substring(0, 22) = "Error in Like operator" Then
                        Dim message1 As String = "Cannot use this Reactant Name to search Materials List. Do you want to view the entire Materials List?"
                        Dim tick As DialogResult = MessageBox.Show(message1, "GALRIDEX Error", _
                                                                MessageBoxButtons.YesNo, _
                                                                MessageBoxIcon.Question)

                        If tick = Windows.Forms.DialogResult.Yes Then
                            MainFormUseListClick(DataSetSQL_MaterialsList, False)
                        End If
                    Else : GeneralErrorRoutine(ex, "cmdUseList_Click")
                    End If
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the data control panel once; the button disables itself and nothing here enables it
    ''' again.
    ''' </summary>
    Public Sub cmdEnableDataControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnableDataControl.Click
        pnlDataControl.Enabled = True
        cmdEnableDataControl.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves pending changes, then asks for a one-based record number and moves the binding source
    ''' there. It repeats the prompt until it gets a valid number or a blank or cancelled entry.
    ''' </summary>
    Private Sub cmdRecNum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRecNum.Click
        Dim Position As Integer
        Dim RecordCount As Integer = Me.ReactionsBindingSource1.Count
        Dim UserInput As String
        Dim InvalidEntry As Boolean
        UpdateDatabase(True, False, False, False)

        ' If the user cancels the save, navigation is abandoned.
        If CancelUpdate Then Exit Sub

        While True
            InvalidEntry = False
            UserInput = InputBox("Enter Record Number to View", "GALRIDEX View Record")
            If UserInput.Trim = "" Then Exit Sub
            If Not IsNumeric(UserInput) Then
                InvalidEntry = True
            End If
            If Not InvalidEntry Then
                ' Input is one-based. With 10 records, "10" gives position 9 and is accepted,
                ' while "0" gives -1 and "11" gives 10, and both are rejected. With 0 records
                ' every number is rejected, so only a blank entry leaves the loop.
                Position = CInt(UserInput) - 1
                If Position < 0 Or Position > (RecordCount - 1) Then
                    InvalidEntry = True
                End If
            End If
            If Not InvalidEntry Then Exit While
            Dim Message As String = "The input must be a number between 1 and " & RecordCount & "."
            MessageBox.Show(Message, "GALRIDEX View Record", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End While

        ' The form is reloaded for the new position before the calculations run.
        Me.ReactionsBindingSource1.Position = Position
        DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)
        cmdOK_Click(sender, e) ' to fire the calculations and fill in the yield at least.

    End Sub

    ''' <summary>
    ''' Shared by the toolbar button and the Edit menu item. It switches the current box between
    ''' normal and exponential notation and updates the button text to match.
    ''' </summary>
    Public Sub cmdToggleFormat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdToggleFormat.Click, mnsEditToggleExponential.Click
        Dim ETextBox As ExpandTextBox.ExpandTextBox
        Dim TxtBox As System.Windows.Forms.TextBox

        ' Any control that is not a plain TextBox is treated as an ExpandTextBox.
        If TypeOf CurrentControl.ControlObject Is System.Windows.Forms.TextBox Then
            TxtBox = CurrentControl.ControlObject
        Else
            ETextBox = CurrentControl.ControlObject
        End If

        Select Case CurrentControl.ControlType
            Case GalridexControlTypes.ExpandTextBox

                With ETextBox
                    ' Only the base value, density and equivalents boxes toggle; any other
                    ' ExpandTextBox is left alone.
                    If .Name = "etbBaseValue" Or .Name.Substring(0, 7) = "etbDens" Or .Name.Substring(0, 8) = "etbEquiv" Then
                        ToggleExponetialText(ETextBox)
                        ' Next needed because of the 'inline' programming required in SQL version.
                        ToggleExponetialButtonText(ETextBox)
                    End If
                End With

            Case Else

                With TxtBox
                    ' Among plain text boxes only the grams-yield boxes toggle.
                    If .Name.StartsWith("txtGramsYield") Then
                        ToggleExponetialText(TxtBox)
                        ' Next needed because of the 'inline' programming required in SQL version.
                        ToggleExponetialButtonText(TxtBox)
                    End If
                End With

        End Select      ' Select TextBox name

    End Sub

    Private Sub mnsFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileExit.Click
        CloseApplication()
    End Sub

    ''' <summary>
    ''' Saves the current record, then asks for a new database. The current name, server instance
    ''' and connection string are copied to temporary fields so they can be put back if the user
    ''' cancels or the open fails.
    ''' </summary>
    Private Sub mnsFileOpenDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileOpenDatabase.Click
        UpdateDatabase(False, False, False, False)

        Dim DBOForm As New OpeningDataBase

        ' The position and size of the opening form are kept in globals before it is closed.
        DBOFormTop = DBOForm.Top
        DBOFormLeft = DBOForm.Left
        DBOFormHeight = DBOForm.Height
        DBOFormWidth = DBOForm.Width

        DBOForm.Show()
        DBOForm.Refresh()

        ReactionData.OpenPre5_0Database = False

        With ReactionData
            .CurrentDatabaseNameTemp = .CurrentDatabaseName
            .ServerNameInstanceTemp = .ServerNameInstance
        End With

        GlobalConnectionStringTemp = GlobalConnectionString
        ' The connection string is blanked before the dialog; it is put back only on the cancel
        ' and failure paths.
        GlobalConnectionString = ""

        Dim OpenDatbaseMessage As New OpenSQL_DB_Message
        OpenDatbaseMessage.OpenDBPurpose = OpenSQL_DB_Message.OpenDBPurposeTypes.MainDatabase

        DBOForm.Close()
        Dim dResult As DialogResult = OpenDatbaseMessage.ShowDialog

        ' A cancelled dialog or an empty database name puts back the database that was open.
        If dResult = Windows.Forms.DialogResult.Cancel OrElse (OpenSQLFor = OpenSQLFileFor.OpenDB AndAlso ReactionData.CurrentDatabaseName.Trim = "") Then
            With ReactionData
                .CurrentDatabaseName = .CurrentDatabaseNameTemp
                .ServerNameInstance = .ServerNameInstanceTemp
            End With
            GlobalConnectionString = GlobalConnectionStringTemp
            Exit Sub
        End If

        ' Only an OpenDB result opens the file. On success the system defaults are applied and
        ' cmdRestore_Click loads the records.
        If OpenSQLFor = OpenSQLFileFor.OpenDB Then

            OpenDatabaseFile(OpenDBPurposeTypes.MainDatabase)

            If ReactionData.CannotOpenDatabase Then
                With ReactionData
                    .CurrentDatabaseName = .CurrentDatabaseNameTemp
                    .ServerNameInstance = .ServerNameInstanceTemp
                End With
                GlobalConnectionString = GlobalConnectionStringTemp
            Else
                etbRxnName.Focus()
                mnsFileSystemDefaults_Click(sender, e)
                ' The caret is placed at the end of the reaction name before the restore runs.
                etbRxnName.SelectionStart = etbRxnName.Text.Length ' needed or Galridex jumps to end of test after restore is clicked.

                ' DBName available from syssever and DBName from config file must be the same here.
                cmdRestore_Click(sender, e)
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Each recent-file entry closes the open database and lets pending window messages run before
    ''' it opens the saved name.
    ''' </summary>
    Private Sub mnsFileNameList1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileNameList1.Click
        CloseDatabaseFile()
        Application.DoEvents()
        Call FileNameListCall(ConfigurationValuesToSave.FileNameList1)
    End Sub
    Private Sub mnsFileNameList2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileNameList2.Click
        CloseDatabaseFile()
        Application.DoEvents()
        Call FileNameListCall(ConfigurationValuesToSave.FileNameList2)
    End Sub
    Private Sub mnsFileNameList3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileNameList3.Click
        CloseDatabaseFile()
        Application.DoEvents()
        Call FileNameListCall(ConfigurationValuesToSave.FileNameList3)
    End Sub
    Private Sub mnsFileNameList4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileNameList4.Click
        CloseDatabaseFile()
        Application.DoEvents()
        Call FileNameListCall(ConfigurationValuesToSave.FileNameList4)
    End Sub
    ''' <summary>
    ''' Opens a database by its recent-list name. The file type is reset to Unknown for the open
    ''' routine, and the records are reloaded through cmdRestore_Click even when the open fails.
    ''' </summary>
    Private Sub FileNameListCall(ByVal DatabaseName As String)
        GlobalConnectionString = ""
        ReactionData.CurrentDatabaseName = DatabaseName
        ReactionData.CurrentDB_FileType = DatabaseFileType.Unknown

        ' The placeholder name means the slot is empty. The database is already closed at this
        ' point, so only DataChanged is cleared.
        If ReactionData.CurrentDatabaseName = "No Database Selected" Then DataChanged = False : Exit Sub

        OpenDatabaseFile(OpenDBPurposeTypes.MainDatabase)
        If Not ReactionData.CannotOpenDatabase Then mnsFileSystemDefaults_Click(Nothing, Nothing)

        cmdRestore_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Keeps a four-slot most-recently-used list. A name not yet in the list is pushed into slot 1,
    ''' the others move down one, and slot 4's old name is dropped. For example, A,B,C,D becomes
    ''' E,A,B,C when E is opened. A name already in any slot leaves the order unchanged.
    ''' </summary>
    Public Sub UpdateFileNameList()
        Dim CurrentDBName As String = ReactionData.CurrentDatabaseName
        Dim FilePath As String

        With SetConfig
            .SectionName = "Application__Specific"

            ' The placeholder for no database is never added.
            If Not (CurrentDBName <> .FileNameList4 _
                AndAlso CurrentDBName <> .FileNameList3 _
                AndAlso CurrentDBName <> .FileNameList2 _
                AndAlso CurrentDBName <> .FileNameList1) _
                OrElse CurrentDBName = "No Database Selected" Then Exit Sub

            ' Shifting from slot 4 upward copies each old value down before it is overwritten. The
            ' "&n " prefix gives each menu item its number as an access key.
            .FileNameList4 = .FileNameList3
            ConfigurationValuesToSave.FileNameList4 = .FileNameList4
            mnsFileNameList4.Text = "&4 " & .FileNameList4

            .FileNameList3 = .FileNameList2
            ConfigurationValuesToSave.FileNameList3 = .FileNameList3
            mnsFileNameList3.Text = "&3 " & .FileNameList3

            .FileNameList2 = .FileNameList1
            ConfigurationValuesToSave.FileNameList2 = .FileNameList2
            mnsFileNameList2.Text = "&2 " & .FileNameList2

            .FileNameList1 = ReactionData.CurrentDatabaseName
            ConfigurationValuesToSave.FileNameList1 = .FileNameList1
            mnsFileNameList1.Text = "&1 " & .FileNameList1

        End With

        ' The updated list is written to the configuration file in the startup folder.
        FilePath = Application.StartupPath & "\" & "GalridexConfiguration.xml"
        WriteConfigurationToFile(FilePath, "")

    End Sub

    Private Sub mnsFileNewDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileNewDatabase.Click


        Dim dResult As DialogResult = dlgFolderBrowser.ShowDialog
        Dim DatabasePath As String = dlgFolderBrowser.SelectedPath
        MessageBox.Show(DatabasePath)
    End Sub

    ''' <summary>
    ''' Copies the template database file and its log file from the startup folder into the chosen
    ''' folder under the same names. Attaching them to SQL Server is left to the user.
    ''' </summary>
    Private Sub mnsNewDatabaseFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsNewDatabaseFolder.Click

        dlgNewSaveDatabase.InitialDirectory = CurrentDBDirectory
        Dim dResult As DialogResult = dlgFolderBrowser.ShowDialog
        If dResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim DatabasePath As String = dlgFolderBrowser.SelectedPath
        Dim sourceFile25 As String = Application.StartupPath & "\" & "GalridexDB_Ver5_04New.mdf"
        Dim sourceFileLog25 As String = Application.StartupPath & "\" & "GalridexDB_Ver5_04New_log.ldf"
        Dim destinFile25 As String = DatabasePath & "\" & "GalridexDB_Ver5_04New.mdf"
        Dim destinFileLog25 As String = DatabasePath & "\" & "GalridexDB_Ver5_04New_log.ldf"
        Dim OverMessage As String
        Dim OverExists As Boolean = False

        ' Only the data file is checked for an existing copy; declining to overwrite stops before
        ' anything is copied.
        If IO.File.Exists(destinFile25) = True Then
            dResult = MessageBox.Show("A database already exists at this location. Do you want to overwrite it?", "New Database", _
                                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            OverExists = True

            If dResult = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        ' An IOException, such as a file in use, gets a restart message; any other error shows its
        ' own message.
        Try
            FileCopy(sourceFile25, destinFile25)
            FileCopy(sourceFileLog25, destinFileLog25)
        Catch VBerror As System.IO.IOException
            MessageBox.Show("Unable to create new databse. Close GALRIDEX, restart and try again.")
            Return
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try

        ' The attach reminder is shown only when no data file was at that location before.
        If OverExists = False Then
            OverMessage = "Attach the file " & DatabasePath & "\" & "GalridexDB_Ver5_04New.mdf " & vbCrLf & _
                "using Microsoft SQL Server Management Studio."
            MessageBox.Show(OverMessage)
        End If


    End Sub

    ''' <summary>
    ''' MenuFileCloseDatabaseClicked is True only while the find number is cleared and the database
    ''' closed; the menus then switch to the closed-database state.
    ''' </summary>
    Private Sub mnsFileCloseDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileCloseDatabase.Click
        MenuFileCloseDatabaseClicked = True
        ClearFindNoField()

        Dim ControlMenuVisibility As New Control_MenuVisibilityClass
        CloseDatabaseFile()

        ControlMenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.DatabaseClose

        MenuFileCloseDatabaseClicked = False
    End Sub

    ''' <summary>
    ''' Saves the current record before the export dialog opens.
    ''' </summary>
    Private Sub mnsFileExportRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFileExportRecords.Click

        UpdateDatabase(False, False, False, False)
        ExportRecordsForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each time the File menu opens, Export is shown only when a database is open.
    ''' </summary>
    Private Sub mnsFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFile.Click

        If ReactionData.CurrentDatabaseName = "No Database Selected" Then
            mnsFileExportRecords.Visible = False
        Else
            mnsFileExportRecords.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a saved configuration file, starting in the current database folder. Its
    ''' values are applied unless the reader reports the file as new.
    ''' </summary>
    Private Sub mnsFileReadConfig_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnsFileReadConfig.Click
        Dim DatabaseName As String
        CommonFileDialogSettings(dlgOpenDatabase, FileOpenSaveType.ConfigurationFiles)

        With dlgOpenDatabase
            .InitialDirectory = CurrentDBDirectory
            Dim dlgResult As DialogResult = .ShowDialog
            If dlgResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            DatabaseName = .FileName
            Dim NewFile As Boolean = False
            ReadConfig.ReadConfigSetHashTable(DatabaseName, NewFile)
            If NewFile Then Exit Sub
            PreSetConfigValuesToApp("Saved GALRIDEX Configuration")
        End With

    End Sub

End Class
