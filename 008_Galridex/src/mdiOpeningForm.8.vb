Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TX = TXTextControl

Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Event handlers of the main MDI form. They cover menu items that relabel unit fields (weight,
    ''' moles, density/concentration/weight percent, volume, solvent), the spell-check menus,
    ''' keyboard shortcuts, page toolbar buttons and date helpers, plus the Find workflow.
    ''' cmdFind_Click gathers options from the FindRecord dialog and builds a WHERE expression on
    ''' one column. It wraps that expression in a SELECT on Reactions, joined to Reactants or
    ''' Products when needed, and passes it to FindRxnNameExperimentalSQL. That method fills
    ''' SearchDataset or one of four find-list datasets, chosen by the shared flags
    ''' SetFindListsQueries and SetFindListNumber. It then drops duplicate reactions, counts and
    ''' numbers the rows, and moves to the first hit. KeyDown sets the shared
    ''' ShiftDownforMatViewListAll flag, and KeyUp clears it.
    ''' </summary>
    Private Sub mnsLabelsWeight_Pounds_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsWeight_Pounds.Click
        ChangeWeightLabels(False, sender, WeightLabelTypes.pounds)
    End Sub

    ''' <summary>
    ''' Unlike the weight, volume and density handlers, the moles handlers pass no sender. They
    ''' first move focus to the form, then run cmdOK_Click with this menu item's sender and
    ''' arguments after relabeling.
    ''' </summary>
    Private Sub mnsLabelsMoles_Millimoles_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsMoles_Millimoles.Click
        Me.Focus()
        ChangeMolesLabels(False, MolesLabelTypes.millimoles)
        cmdOK_Click(sender, e)
    End Sub

    Private Sub mnsLabelsMoles_Moles_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsMoles_Moles.Click
        Me.Focus()
        ChangeMolesLabels(False, MolesLabelTypes.moles)
        cmdOK_Click(sender, e)
    End Sub

    Private Sub mnsLabelsDensConcWt_Density_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsDensConcWt_Density.Click
        ' Density, concentration and weight percent all pass the same trailing arguments (False,
        ' False, 1, False) and differ only in the label type.
        ChangeDensConcWtPerLabels(False, sender, DensConcWtPerLabelTypes.density, False, False, 1, False)
    End Sub

    Private Sub mnsLabelsDensConcWt_Concentration_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsDensConcWt_Concentration.Click
        ChangeDensConcWtPerLabels(False, sender, DensConcWtPerLabelTypes.concentration, False, False, 1, False)
    End Sub

    Private Sub mnsLabelsDensConcWt_WeightPercent_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsDensConcWt_WeightPercent.Click
        ChangeDensConcWtPerLabels(False, sender, DensConcWtPerLabelTypes.weight_percent, False, False, 1, False)
    End Sub

    ''' <summary>
    ''' The three volume handlers differ only in the VolumeLabelTypes value; each passes False
    ''' before and after it.
    ''' </summary>
    Private Sub mnsLabelsVolume_Milliliters_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsVolume_Milliliters.Click
        ChangeVolumeLabels(False, sender, VolumeLabelTypes.milliliters, False)
    End Sub

    Private Sub mnsLabelsVolume_Liters_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsVolume_Liters.Click
        ChangeVolumeLabels(False, sender, VolumeLabelTypes.liters, False)
    End Sub

    Private Sub mnsLabelsVolume_Gallons_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsVolume_Gallons.Click
        ChangeVolumeLabels(False, sender, VolumeLabelTypes.gallons, False)
    End Sub

    ''' <summary>
    ''' ChangeSolventLabelVolToWtLabels takes no leading Boolean, unlike the other label-change
    ''' calls in this form.
    ''' </summary>
    Private Sub mnsLabelsSolventVolumeWeight_Volume_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsSolventVolumeWeight_Volume.Click
        ChangeSolventLabelVolToWtLabels(sender, SolventVolWtLabelTypes.volume)
    End Sub

    Private Sub mnsLabelsSolventVolumeWeight_Weight_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsSolventVolumeWeight_Weight.Click
        ChangeSolventLabelVolToWtLabels(sender, SolventVolWtLabelTypes.weight)
    End Sub

    Private Sub mnsLabelsSolutionSolvent_Solution_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsSolutionSolvent_Solution.Click
        ' Solution density and solvent volume share one routine; the
        ' SolventDensOfSolutionLabelTypes value selects which wording applies.
        ChangeSolventDensOfSolutionLabels(False, sender, SolventDensOfSolutionLabelTypes.solution_dens, False)
    End Sub

    Private Sub mnsLabelsSolutionSolvent_Solvent_Click(sender As System.Object, e As System.EventArgs) Handles mnsLabelsSolutionSolvent_Solvent.Click
        ChangeSolventDensOfSolutionLabels(False, sender, SolventDensOfSolutionLabelTypes.solvent_vol, False)
    End Sub

    Private Sub mnsSpellCheckOptions_Click(sender As System.Object, e As System.EventArgs) Handles mnsSpellCheckOptions.Click
        mnSpellCheckOptions_Click(sender, e)    ' the options dialog that keeps its choices in the configuration
    End Sub

    Private Sub mnsSpellCheckDictionaries_Click(sender As System.Object, e As System.EventArgs) Handles mnsSpellCheckDictionaries.Click
        wspAxWSpell1.ShowUserDictionaryDialog()
    End Sub

    ''' <summary>
    ''' One handler serves the data-indicator click of all four header expand text boxes and routes
    ''' each to DataIndicatorETB_Click with the clicking box as sender.
    ''' </summary>
    Private Sub ExpandTextBoxGen_DataIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbRxnName.DataIndicator_Click, etbNotebookNumber.DataIndicator_Click,
            etbProjectNumber.DataIndicator_Click, etbSubject.DataIndicator_Click
        DataIndicatorETB_Click(sender, e)
    End Sub

    Private Sub mnsEditExpandBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsEditExpandBox.Click
        ' Edit > Expand Box acts on whichever control CurrentControl records. Only ExpandTextBox
        ' and ScriptTextBox controls respond, and any other control type makes this menu item do
        ' nothing. The ControlObject is assigned to a typed local so that DataIndicatorClick can
        ' be called on it.
        If CurrentControl.ControlType = GalridexControlTypes.ExpandTextBox Then
            Dim CurrentEtb As New ExpandTextBox.ExpandTextBox
            CurrentEtb = CurrentControl.ControlObject
            CurrentEtb = CurrentControl.ControlObject
            CurrentEtb.DataIndicatorClick(sender, e)
        ElseIf CurrentControl.ControlType = GalridexControlTypes.ScriptTextBox Then
            Dim CurrentStb As New ScriptTextBox.ScriptTextBox
            CurrentStb = CurrentControl.ControlObject
            CurrentStb.DataIndicatorClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The Expand Box menu item on MainForm is shown exactly while the sender's data indicator is
    ''' visible. The sender is cast to ExpandTextBox, which holds because the Handles list names
    ''' only expand text boxes.
    ''' </summary>
    Private Sub ETBName_DataIndicatorVisibleStatus_ChangeGen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbSubject.DataIndicatorVisibleStatus_Change,
        etbRxnName.DataIndicatorVisibleStatus_Change, etbNotebookNumber.DataIndicatorVisibleStatus_Change, etbProjectNumber.DataIndicatorVisibleStatus_Change
        Dim LclEtb As New ExpandTextBox.ExpandTextBox
        LclEtb = sender
        If LclEtb.DataIndicatorVisible Then
            MainForm.mnsEditExpandBox.Visible = True
        Else
            MainForm.mnsEditExpandBox.Visible = False
        End If
    End Sub

    Private Sub mdiOpeningForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Used to detect when the Shift key is pressed.  Implemented in the frmAddRecord.mclViewAndManageList.lsvViewAndManageList_KeyDown routine.
        If e.Shift Then ShiftDownforMatViewListAll = True

        ' Up and Down move input between fields. Delete acts only when the current control sits on
        ' a graphic form.
        If e.KeyCode = Keys.Down Then
            MoveInputWithArrowKeys(True)
        ElseIf e.KeyCode = Keys.Up Then
            MoveInputWithArrowKeys(False)
        ElseIf e.KeyCode = Keys.Delete Then
            ' On a Graphic_Picture or Graphic_Structure form, Delete clears the picture box and
            ' sets the matching byte blob to Nothing, so no image data stays stored for the
            ' record. Shift+Delete runs the form's cut handler first, and then the same clearing
            ' still happens.
            If TypeOf CurrentControl.ControlParentForm Is Graphic_Picture Then
                If e.Shift Then Graphic_Picture.mnsEditCut_Click(sender, e)
                ClearPictureBox(GraphicPicForm.picStructure)
                GraphicPicByteBlob = Nothing
            ElseIf TypeOf CurrentControl.ControlParentForm Is Graphic_Structure Then
                If e.Shift Then Graphic_Structure.mnsEditCut_Click(sender, e)
                ClearPictureBox(GraphicStrForm.picStructure)
                GraphicByteBlob = Nothing
            End If
        End If
        'If the Down or Up arrow was pressed then this really isn't a search character and is disregarded.
        FormKeyDownMove_FindKeyPress(sender, e, False)

        ' Ctrl+Insert runs the copy handler of whichever graphic form (picture or structure) owns
        ' the current control; on other forms it does nothing.
        If e.Control Then
            If e.KeyCode = Keys.Insert Then
                If TypeOf CurrentControl.ControlParentForm Is Graphic_Picture Then
                    Graphic_Picture.mnsEditCopy_Click(sender, e)
                ElseIf TypeOf CurrentControl.ControlParentForm Is Graphic_Structure Then
                    Graphic_Structure.mnsEditCopy_Click(sender, e)
                End If
            End If
        End If

        ' Alt letter shortcuts reach the same handlers as the buttons: A add new, U update, R
        ' restore, D delete, T add list, Y today's date.
        If e.Alt Then
            Select Case e.KeyCode
                Case Keys.A
                    cmdAddNew_Click(sender, e)
                Case Keys.U
                    cmdUpdate_Click(sender, e)
                Case Keys.R
                    cmdRestore_Click(sender, e)
                Case Keys.D
                    cmdDelete_Click(sender, e)
                Case Keys.T
                    cmdAddList_Click(sender, e)
                Case Keys.Y
                    lblToday_Click(sender, e)
            End Select
        End If

    End Sub

    Private Sub mdiOpeningForm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing any key clears the Shift flag set in KeyDown, so the flag is only True while a
        ' key event with Shift is in progress.
        ShiftDownforMatViewListAll = False

        ' Releasing Alt (Keys.Menu) ends Alt-arrow navigation and turns off button movement by
        ' keyboard, but only if that navigation was active.
        If e.KeyCode = Keys.Menu And Alt_Arrow_Navigating Then
            Alt_Arrow_Navigating = False
            MoveByKeyBoardButtons = False
        End If


        ' The table shortcuts fire on key release, not on press. Ctrl+Shift+1 drops a product
        ' table on page 1, and Ctrl+1 without Shift drops a reactant table. Shift is read as it
        ' stands when the 1 key is released.
        If e.Control Then
            If e.Shift Then
                If e.KeyCode = Keys.D1 Then   'Insert a product table 1.
                    tsbDropProductsPg1_ButtonClick(sender, e)
                End If
            Else
                If e.KeyCode = Keys.D1 Then   'Insert a reactant table 1.
                    tsbDropReactantPg1_ButtonClick(sender, e)
                End If
            End If

        End If

    End Sub

    Private Sub mnSpellCheckOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The stored options are loaded into the spell checker before the dialog opens, so it
        ' shows the saved choices. Whatever the dialog leaves is written back afterwards,
        ' including on cancel.
        ReadSpellCheckingOptions()
        wspAxWSpell1.ShowOptionsDialog()
        SaveSpellCheckingOptions()
    End Sub

    Private Sub mnSpellCheckDictionaries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wspAxWSpell1.ShowUserDictionaryDialog()
    End Sub

    Private Sub tlbPages_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)

        ' Toolbar buttons are told apart by image index, in pairs. For 0/1 (reactants) and 2/3
        ' (products), a new page is added when none exists; otherwise the first page is restored
        ' to normal size and brought to front. Indexes 4/5, 8/9 and 10/11 open the experimental,
        ' reaction and graphic views, and any other index, such as 6 or 7, does nothing.
        Select Case e.Button.ImageIndex
            Case 0, 1
                If ReactantPages.Count = 0 Then
                    mnsViewAddReactantsPage_Click(sender, e)
                Else
                    ReactantPages.Item(0).WindowState = FormWindowState.Normal
                    ReactantPages.Item(0).BringToFront()
                End If
            Case 2, 3
                If ProductPages.Count = 0 Then
                    mnsViewAddProductsPage_Click(sender, e)
                Else
                    ProductPages.Item(0).WindowState = FormWindowState.Normal
                    ProductPages.Item(0).BringToFront()
                End If
            Case 4, 5
                mnsViewExperimental_Click(sender, e)
            Case 8, 9
                mnsViewReaction_Click(sender, e)
            Case 10, 11
                mnsViewGraphic_Click(sender, e)
        End Select

    End Sub

    Private Sub lblToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToday.Click
        ' Today is turned into text by implicit conversion, so its format follows the current
        ' culture.
        txtDateFormated.Text = Today
    End Sub

    Private Sub tmrOpenUpgradeDB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpenUpgradeDB.Tick
        ' The timer is disabled before closing the form, so the close runs on the first tick only.
        tmrOpenUpgradeDB.Enabled = False
        UDBOForm.Close()
    End Sub

    Private Sub picCalIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCalIcon.Click
        Dim Dlg As New Calendar
        ' The calendar opens just below and right of the date box. For example, with form Top 100
        ' and box Top 40 and Height 20, the dialog's Top is 100 + 40 + 20 + 7 = 167.
        Dlg.Top = Me.Top + txtDateFormated.Top + txtDateFormated.Height + 7
        Dlg.Left = Me.Left + txtDateFormated.Left + txtDateFormated.Width + 6
        Dlg.ShowDialog()
        If Dlg.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            'Do nothing
        Else
            ' The text takes DateString, read after the dialog closes; it is the system date as an
            ' MM-dd-yyyy string. Nothing is copied from Dlg itself.
            txtDateFormated.Text = DateString
        End If
    End Sub

    Public Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        'The UpdateDatabase call throughout the program updates the database for changes to Reaction, Reactant, and Product records.
        'This pass vible "Press_Update_CmdBut" is tur on when the click update button is pressed.
        Dim Press_Update_CmdBut As Boolean = True

        ' Clearing this flag steers FindRxnNameExperimentalSQL to fill SearchDataset rather than
        ' one of the four find-list datasets.
        SetFindListsQueries = False
        ' Pending record edits are written before the search replaces the current record set.
        UpdateDatabase(Press_Update_CmdBut, False, False, False)

        ' The wait form is created now but shown only after the dialog closes. The code at
        ' ExitFind closes it on every path, including cancel and error.
        Dim WaitForm As OpeningDataBase
        WaitForm = New OpeningDataBase
        Dim DateCurrentSystem As String

        Cursor.Current = Cursors.WaitCursor
        Dim SearchWantedText As String = ""
        Dim WhereExpr As String = Nothing
        ' The dialog is preloaded with the previous search choices; they are saved again only
        ' after a non-cancel close.
        Call SetOldFindValues(FindRecord)
        FindRecord.TopPosition = Me.Top + 150
        FindRecord.txtFindListDescription.Text = ""
        FindRecord.ShowDialog()
        WaitForm.TopPosition = Me.Top
        WaitForm.LeftPosition = Me.Left
        WaitForm.FormText = "Finding Records - Please Wait"
        WaitForm.Show()
        WaitForm.Refresh()

        ' Cancel skips the search, but ExitFind still closes the wait form, resets
        ' ReadListFromFile and restores the cursor.
        If FindRecord.DialogResult = Windows.Forms.DialogResult.Cancel Then
            GoTo ExitFind
        End If

        Call SaveOldFindValues(FindRecord)
        With FindRecord
            Try
                SearchWantedText = .txtInputText.Text.Trim
                ' DateCurrentSystem keeps the trimmed input as typed, before ConvertToSQLSearch
                ' alters SearchWantedText; it is passed on as FindTextString.
                DateCurrentSystem = SearchWantedText
                ' The WHERE text is built only on OK. The first option group picks the match
                ' pattern, and the second picks the column and which page the column lives on.
                If .DialogResult = DialogResult.OK Then
                    'Make the proper search string based on the type of search into the global variable WhereExpr
                    If .optFindText.Checked Then   'Find Text - This search is for typical Text search - it can only take one continuous word, number, or simple phrase Ex: "acetic acid".
                        'No Connectors - Capitalization is accounted for since this a acceptable WHERE string and the search 'key' entered is checked for invalid SQL characters.
                        SearchWantedText = ConvertToSQLSearch(SearchWantedText)
                        WhereExpr = " LIKE '%" & SearchWantedText & "%'"    'Find the text anywhere in the field's text.
                    ElseIf .optMatchWholeWord.Checked Then   'Find Whole Word - This search is for typical Text search - it can only take one continuous word Ex: "acetic".
                        'No Connectors - Capitalization is accounted for since this a acceptable WHERE string and the search 'key' entered is checked for invalid SQL characters.
                        SearchWantedText = ConvertToSQLSearch(SearchWantedText)
                        ' Spaces sit inside both wildcards, so the word must have a space on each
                        ' side within the field. A word at the very start or end of the field text
                        ' has no space on that side and is not matched.
                        WhereExpr = " LIKE '% " & SearchWantedText & " %'"    'Find the word as long as it is surrounded by spaces.
                    ElseIf .optExplicitSearch.Checked Then   'Explicit Search - This search is for external formatted QBuild search stings, typed into the input text line - this can also be a complex search string.
                        'Multiple Connectors, No Capitalization is accounted for - It's all in the people hands at this point.
                        WhereExpr = " LIKE '" & SearchWantedText.Replace("'", "''") & "'"    'WhereExpre is the WHERE clause of the Search String to be created below.
                        'Double-quoate marks are not allowed except for the condition: "Wt/Wt %"
                    End If

                    ' The column name is prefixed to the LIKE clause. For example, Reactant Name
                    ' with " LIKE '%abc%'" gives "[Reactant Name] LIKE '%abc%'". PageSearched then
                    ' picks the table join below.
                    If .optRecordName.Checked Then
                        PageSearched = PageSearchType.MainPage
                        WhereExpr = "[Reaction Name]" & WhereExpr
                    ElseIf .optReactantName.Checked Then
                        PageSearched = PageSearchType.ReactantPage
                        WhereExpr = "[Reactant Name]" & WhereExpr
                    ElseIf .optReactantMF.Checked Then
                        PageSearched = PageSearchType.ReactantPage
                        WhereExpr = "[Emp Formula]" & WhereExpr
                    ElseIf .optProductName.Checked Then
                        PageSearched = PageSearchType.ProductPage
                        WhereExpr = "[Prod Name]" & WhereExpr
                    ElseIf .optProductMF.Checked Then
                        PageSearched = PageSearchType.ProductPage
                        WhereExpr = "[Prod EmpFormula]" & WhereExpr
                    ElseIf .optExperimental.Checked Then
                        PageSearched = PageSearchType.MainPage
                        WhereExpr = "Experimental" & WhereExpr
                    ElseIf .optSubject.Checked Then
                        PageSearched = PageSearchType.MainPage
                        WhereExpr = "Subject" & WhereExpr
                    End If

                End If
            Catch ex As Exception
                Dim ErrorString As String
                ErrorString = "The search string """ & SearchWantedText & """ is not a valid search string."
                MessageBox.Show(ErrorString, "Search String Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                GoTo ExitFind
            End Try
            FindRecordIndex = 0
            Dim RecordCounter As Integer = -1

            Search_vs_Find_List = False
            Dim PrevFindStrLimiter As String

            If UsePreviousList Then
                PrevFindStrLimiter = " JOIN (" & PreviousFindString & ")"
            Else
                PrevFindStrLimiter = ""
            End If

            Dim SearchSelect As String = ""
            Dim RxnRecordSetSQLSearch As String = Nothing

            ' Reactant and product searches join their table to Reactions on Reaction Name, so a
            ' reaction with several matching rows returns once per match;
            ' FindRxnNameExperimentalSQL removes those repeats. RxnRecordSetSQLSearch is taken
            ' from WhereExpr before WhereExpr is overwritten with the full SELECT, so it keeps
            ' only the column-and-LIKE part.
            Select Case PageSearched
                Case PageSearchType.MainPage
                    SearchSelect = "SELECT  " & SelectFields() & " FROM Reactions WHERE " & WhereExpr & " ORDER BY Reactions.[Reaction Name]"
                    Call FindRxnNameExperimentalSQL(SearchSelect, DateCurrentSystem, True, 0)
                    RxnRecordSetSQLSearch = WhereExpr
                Case PageSearchType.ReactantPage
                    RxnRecordSetSQLSearch = WhereExpr
                    WhereExpr = "SELECT " & SelectFields() & " FROM Reactions INNER JOIN Reactants ON Reactions.[Reaction Name] = Reactants.[Reaction Name] WHERE " & WhereExpr & " ORDER BY Reactions.[Reaction Name]"
                    Call FindRxnNameExperimentalSQL(WhereExpr, DateCurrentSystem, True, 0)
                Case PageSearchType.ProductPage
                    RxnRecordSetSQLSearch = WhereExpr
                    WhereExpr = "SELECT " & SelectFields() & " FROM Reactions INNER JOIN Products ON Reactions.[Reaction Name] = Products.[Reaction Name] WHERE " & WhereExpr & " ORDER BY Reactions.[Reaction Name]"
                    Call FindRxnNameExperimentalSQL(WhereExpr, DateCurrentSystem, True, 0)
            End Select

            ' These Find labels are set after FindRxnNameExperimentalSQL has set the Search
            ' wording, so a search started from the Find button ends showing Find wording.
            ttpToolTipMainForm.SetToolTip(cmdFindFirst, "Find First (Shift + Ctrl + <-)")
            ttpToolTipMainForm.SetToolTip(cmdFindPrev, "Find Previous (Ctrl + <-)")
            ttpToolTipMainForm.SetToolTip(cmdFindNext, "Find Next (Ctrl + ->)")
            ttpToolTipMainForm.SetToolTip(cmdFindLast, "Find Last (Shift + Ctrl + ->)")
            mnsDataConFindFirst.Text = "F&ind First"
            mnsDataConFindPrev.Text = "Find Pre&vious"
            mnsDataConFindNext.Text = "Find Ne&xt"
            mnsDataConFindLast.Text = "Find Las&t"

            ' The bare WHERE text becomes the list description only when the label is blank; a
            ' description already present is kept.
            If lblzFind_SearchListDescrition.Text.Trim = "" Then
                lblzFind_SearchListDescrition.Text = RxnRecordSetSQLSearch
                FindSearchListGeneralDescription = RxnRecordSetSQLSearch
            End If
        End With

ExitFind:
        WaitForm.Close()
        ReadListFromFile = False
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs the given SELECT on a fresh SQL connection through the shared search adapter. It loads
    ''' results into SearchDataset or a find-list dataset, removes rows repeated by PrimaryKey, then
    ''' counts, numbers and shows the first result. FindClicked only picks the wording of the OLE DB
    ''' error message.
    ''' </summary>
    Sub FindRxnNameExperimentalSQL(ByVal sSearchSelect As String,
       Optional ByVal FindTextString As String = "", Optional ByVal FindClicked As Boolean = False, Optional ByVal FindListNo As Integer = 0)

        Dim SearchConnection As New SqlConnection
        Dim RxnNameExpComm As New SqlCommand

        Try
            SearchConnection.ConnectionString = GlobalConnectionString
            SearchConnection.Open()

            ' The shared adapter gets this call's connection and select command each time, so
            ' results always come from the SQL text just passed in.
            DataTableAdapterSQL_Search.Connection = SearchConnection

            RxnNameExpComm.CommandType = CommandType.Text
            RxnNameExpComm.CommandText = sSearchSelect
            RxnNameExpComm.Connection = SearchConnection

            DataTableAdapterSQL_Search.Adapter.SelectCommand = RxnNameExpComm

            'This code is needed for exception handling of the "Search" button.
            If SetFindListsQueries Then
                If FindListNavClicked = FindListType.List1 Then
                    FindDataset1.Clear()
                ElseIf FindListNavClicked = FindListType.List2 Then
                    FindDataset2.Clear()
                ElseIf FindListNavClicked = FindListType.List3 Then
                    FindDataset3.Clear()
                ElseIf FindListNavClicked = FindListType.List4 Then
                    FindDataset4.Clear()
                End If
            Else
                SearchDataset.Clear()
                ReadListFromFile = False    ' the find list is now a search's (its table can be shown)
            End If

            ' Constraints are turned off so joined rows that repeat a reaction's key can load.
            ' RemoveDuplicateRows then keeps one row per PrimaryKey, and ReplaceReactionTable puts
            ' that table in place of the loaded one.
            Try
                If SetFindListsQueries Then
                    If SetFindListNumber = 1 Then
                        FindDataset1.EnforceConstraints = False
                        DataTableAdapterSQL_Search.Adapter.Fill(FindDataset1.Tables(2))
                        Dim DistinctTable As DataTable
                        DistinctTable = RemoveDuplicateRows(FindDataset1.Tables(2), "PrimaryKey")
                        ReplaceReactionTable(FindDataset1, DistinctTable)
                    ElseIf SetFindListNumber = 2 Then
                        FindDataset2.EnforceConstraints = False
                        DataTableAdapterSQL_Search.Adapter.Fill(FindDataset2.Tables(2))
                        Dim DistinctTable As DataTable
                        DistinctTable = RemoveDuplicateRows(FindDataset2.Tables(2), "PrimaryKey")
                        ReplaceReactionTable(FindDataset2, DistinctTable)
                    ElseIf SetFindListNumber = 3 Then
                        FindDataset3.EnforceConstraints = False
                        DataTableAdapterSQL_Search.Adapter.Fill(FindDataset3.Tables(2))
                        Dim DistinctTable As DataTable
                        DistinctTable = RemoveDuplicateRows(FindDataset3.Tables(2), "PrimaryKey")
                        ReplaceReactionTable(FindDataset3, DistinctTable)
                    ElseIf SetFindListNumber = 4 Then
                        FindDataset4.EnforceConstraints = False
                        DataTableAdapterSQL_Search.Adapter.Fill(FindDataset4.Tables(2))
                        Dim DistinctTable As DataTable
                        DistinctTable = RemoveDuplicateRows(FindDataset4.Tables(2), "PrimaryKey")
                        ReplaceReactionTable(FindDataset4, DistinctTable)
                    End If
                Else
                    SearchDataset.EnforceConstraints = False
                    DataTableAdapterSQL_Search.Adapter.Fill(SearchDataset.Tables("Reactions"))
                    Dim DistinctTable As DataTable
                    DistinctTable = RemoveDuplicateRows(SearchDataset.Tables("Reactions"), "PrimaryKey")
                    ReplaceReactionTable(SearchDataset, DistinctTable)
                End If
            Catch EserSQL As SqlException
                MessageBox.Show("Search Error - Check the search statement, check the syntax.")
                SearchConnection.Close()
                SearchConnection.Dispose()
                Exit Sub
            Catch Eser As Exception
                MessageBox.Show(Eser.Message)
                SearchConnection.Close()
                SearchConnection.Dispose()
                Exit Sub
            End Try

            ' The record count is stored per list in SearchRecordsLists, or in FindRecordCount for
            ' a normal search, so each list keeps its own total.
            If SetFindListsQueries Then
                If SetFindListNumber = 1 Then
                    SearchRecordsLists(1).RecordCount = FindDataset1.Tables("Reactions").Rows.Count
                ElseIf SetFindListNumber = 2 Then
                    SearchRecordsLists(2).RecordCount = FindDataset2.Tables("Reactions").Rows.Count
                ElseIf SetFindListNumber = 3 Then
                    SearchRecordsLists(3).RecordCount = FindDataset3.Tables("Reactions").Rows.Count
                ElseIf SetFindListNumber = 4 Then
                    SearchRecordsLists(4).RecordCount = FindDataset4.Tables("Reactions").Rows.Count
                End If
            Else
                FindRecordCount = SearchDataset.Tables("Reactions").Rows.Count
            End If

            ' Earlier numbering is cleared before the rows of the filled dataset are numbered.
            Call ClearFindNoFieldSQL()

            If SetFindListsQueries Then
                If SetFindListNumber = 1 Then
                    NumberFindRecordsSQL2(FindDataset1)
                ElseIf SetFindListNumber = 2 Then
                    NumberFindRecordsSQL2(FindDataset2)
                ElseIf SetFindListNumber = 3 Then
                    NumberFindRecordsSQL2(FindDataset3)
                ElseIf SetFindListNumber = 4 Then
                    NumberFindRecordsSQL2(FindDataset4)
                End If
            Else
                NumberFindRecordsSQL2(SearchDataset)
            End If

            SearchConnection.Close()
            SearchConnection.Dispose()
            SearchConnection = Nothing
            RxnNameExpComm = Nothing

            ' Navigation happens only when rows were found. A find list jumps to its first key and
            ' then leaves RecordIndex at 1, while a normal search leaves FindRecordIndex at 0 on
            ' the first record.
            If SetFindListsQueries Then
                If SearchRecordsLists(SetFindListNumber).RecordCount <> 0 Then
                    SearchRecordsLists(SetFindListNumber).RecordIndex = 0
                    MoveToSelectedFind(SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(SearchRecordsLists(SetFindListNumber).RecordIndex))
                    SearchRecordsLists(SetFindListNumber).RecordIndex = 1
                End If
            Else
                If FindRecordCount <> 0 Then
                    FindRecordIndex = 0
                    MoveToSelectedFind(ReactionReactionNoArray(FindRecordIndex))
                End If
            End If

            ' Navigation tooltips and menu items switch to Search wording; cmdFind_Click
            ' overwrites them with Find wording after this returns.
            ttpToolTipMainForm.SetToolTip(cmdFindFirst, "Search First (Shift + Ctrl + <-)")
            ttpToolTipMainForm.SetToolTip(cmdFindPrev, "Search Previous (Ctrl + <-)")
            ttpToolTipMainForm.SetToolTip(cmdFindNext, "Search Next (Ctrl + ->)")
            ttpToolTipMainForm.SetToolTip(cmdFindLast, "Search Last (Shift + Ctrl + ->)")
            mnsDataConFindFirst.Text = "Search F&irst"
            mnsDataConFindPrev.Text = "Search Pre&vious"
            mnsDataConFindNext.Text = "Search Ne&xt"
            mnsDataConFindLast.Text = "Search Las&t"

        Catch EserOleDB As OleDbException
            Dim MessageString As String
            Dim MessageTitle As String
            If FindClicked = True Then
                MessageString = "Unable to perform the search. For ""Find Text"" searches and ""Whole Word"" searchs don't use quoates. For an ""Explicit Search"" make sure the text is surrounded by double quoates and there are no single quoates in the string."
                MessageTitle = "GALRIDEX Find Error"
            Else
                MessageString = "Unable to perform the search. For text searches make sure the text is surrounded by single or double quoates. For numeric searches make sure there are no quoates in the search term."
                MessageTitle = "GALRIDEX Query Builder Error"
            End If
            MessageBox.Show(MessageString, MessageTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch Eser As Exception
            ' Any other error is passed to GeneralErrorRoutine tagged with this routine's name.
            GeneralErrorRoutine(Eser, "FindRxnNameExperimental")
        End Try

    End Sub

End Class
