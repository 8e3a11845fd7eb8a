' Saves the main form's reaction record and its reactant and product rows into
' DataSetSQL_Reactions and then the database, and sets the page toolbar icons to show which pages
' hold data. UpdateDatabase is the entry point: it asks the user what to do, then
' UpdateDatabaseRoutine copies the boxes into dataset rows, and UpdateDataSourcePrefixSQL either
' rejects the pending changes or sends them through UpdateDataSourceSQL and accepts them.
' Module-level flags such as DataChanged, ReactionNameChanged, NoUpdate, CancelUpdate,
' AddNewRecord, DeletingRecord and DuplicateRxnName carry each decision from one step to the next
' and are cleared at set points along the way. ReactionNameExists checks a typed name against the
' saved names before a rename or add, and two further routines send Materials List changes to the
' database.
Partial Module PublicRoutinesModule

    ''' <summary>
    ''' Buttons 0 to 2 take the lower image of their pair when their page is empty and the higher
    ''' one when it holds data; buttons 3 and 4 are the other way round, taking images 9 and 11 when
    ''' their blob is Nothing and 8 and 10 when it is set.
    ''' </summary>
    Public Sub SetPageButtonsDataIndicators()
        With MainForm
            If GraphicByteBlob Is Nothing Then
                .tlbsPages.Items(3).Image = MainForm.ilstPages.Images(9)
            Else
                .tlbsPages.Items(3).Image = MainForm.ilstPages.Images(8)
            End If
            If GraphicPicByteBlob Is Nothing Then
                .tlbsPages.Items(4).Image = MainForm.ilstPages.Images(11)
            Else
                .tlbsPages.Items(4).Image = MainForm.ilstPages.Images(10)
            End If

            ' AndAlso skips IsReactantPresent when NoOfReactants is 0, and only slot 1 is tested,
            ' so the button reflects that slot alone.
            If ReactionData.NoOfReactants > 0 AndAlso IsReactantPresent(1) Then
                .tlbsPages.Items(0).Image = MainForm.ilstPages.Images(1)
            Else
                .tlbsPages.Items(0).Image = MainForm.ilstPages.Images(0)
            End If


            If ReactionData.NoOfProducts > 0 AndAlso IsProductPresent(1) Then
                .tlbsPages.Items(1).Image = MainForm.ilstPages.Images(3)
            Else
                .tlbsPages.Items(1).Image = MainForm.ilstPages.Images(2)
            End If
            ' For Strings, = Nothing is true for both Nothing and an empty string, so a missing or
            ' empty RTF or plain text gives the empty image.
            If ReactionData.ExperimentalRTF = Nothing OrElse ReactionData.Experimental = Nothing Then
                .tlbsPages.Items(2).Image = MainForm.ilstPages.Images(4)
            ElseIf ReactionData.Experimental.Trim = Nothing Or ReactionData.Experimental.StartsWith(EndParaCodeVersion6) And ReactionData.Experimental.Length = 3 Then
                .tlbsPages.Items(2).Image = MainForm.ilstPages.Images(4)
            Else
                .tlbsPages.Items(2).Image = MainForm.ilstPages.Images(5)
            End If
        End With
    End Sub


    ''' <summary>
    ''' The optional flags say why the save is requested: OnReposition allows Cancel, OnRestore
    ''' discards edits, OnDelete removes the shown row, and OnAddNew forces the save path even with
    ''' no changes. Results reach the caller through CancelUpdate and DuplicateRxnName.
    ''' </summary>
    Public Sub UpdateDatabase(Optional OnReposition As Boolean = False, Optional OnRestore As Boolean = False,
                              Optional OnDelete As Boolean = False, Optional OnAddNew As Boolean = False)

        ' While stepping through search results, nothing is written and no prompt is shown.
        If MoveThroughSearch Then Exit Sub
        ' The reactant and product file is written whenever something changed, a delete was
        ' requested or OnAddNew is set; ReactantsProductsBackupRestore skips exactly one such
        ' write and is cleared when it does.
        If Not (DataChanged = False AndAlso ReactionNameChanged = False AndAlso OnDelete = False) OrElse OnAddNew = True Then
            If ReactantsProductsBackupRestore = False Then
                WriteReactants_ProductsToFile()
            Else
                ReactantsProductsBackupRestore = False
            End If
        End If

        ' Stops after the file write but before any prompt or dataset change while a file is being
        ' opened.
        If ReactionData.OpeningFile = True Then Exit Sub

        Dim RxnNoText As Boolean
        Dim objControl_MenuVisibility As New Control_MenuVisibilityClass

        'Declare variable for OpeningDatabase
        Dim OpeningDataBaseForm As New OpeningDataBase
        OpeningDataBaseForm.FormText = "Updating Database - Please Wait"

        ' When nothing changed and this is neither a delete nor an add, control drops straight to
        ' the final flag reset.
        If Not (DataChanged = False AndAlso ReactionNameChanged = False AndAlso OnDelete = False) OrElse OnAddNew = True Then
            ' Get rid of any time value from date box
            If Not OnDelete Then MainForm.txtDate.Text = MainForm.txtDateFormated.Text

            ' Dialog disappeared 64-bit problem ; XP
            If Not (Not OnAddNew AndAlso
               ReactionNameChanged AndAlso Not OnRestore AndAlso Not OnDelete) OrElse AddNewFromUpdateDataDialogBox = True Then
                Dim MsgResult As DialogResult

                ' Only the reposition prompt offers Cancel, so CancelUpdate can be set True only
                ' through this prompt.
                If OnReposition Then
                    MsgResult = MessageBox.Show("Update Database?", "Galridex Update", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                ElseIf OnRestore Then
                    MsgResult = MessageBox.Show("Restore Current Record?", "Galridex Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If MsgResult = DialogResult.No Then Exit Sub
                    ' Restore works by discarding the edits: forcing No sets NoUpdate, so
                    ' UpdateDataSourcePrefixSQL rejects all changes and, since OnRestore is passed
                    ' on, reloads the boxes.
                    MsgResult = DialogResult.No
                ElseIf OnDelete Then
                    MsgResult = MessageBox.Show("Delete Current Record?", "Galridex Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If MsgResult = DialogResult.No Then Exit Sub
                    ' Read by UpdateDatabaseRoutine, which then deletes the row at the binding
                    ' position instead of copying the boxes.
                    DeletingRecord = True
                Else
                    MsgResult = MessageBox.Show("Update Database?", "Galridex Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                End If

                ' Cancel exits before the final reset, so DataChanged and the other flags stay set
                ' and the edits remain pending.
                If MsgResult = DialogResult.Cancel Then
                    If OnReposition Then
                        CancelUpdate = True
                    Else
                        CancelUpdate = False
                    End If
                    Exit Sub
                End If
                ' No still runs the routine, but NoUpdate makes it reject the changes instead of
                ' sending them.
                If MsgResult = DialogResult.No Then NoUpdate = True

                AddNewFromUpdateDataDialogBox = False
                OpeningDataBaseForm.Show()
                OpeningDataBaseForm.Refresh()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                UpdateDatabaseRoutine(OnRestore)
                OpeningDataBaseForm.Close()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                ' On a duplicate name the final flag reset is skipped, so the record stays marked
                ' as changed.
                If DuplicateRxnName Then
                    DuplicateRxnName = False
                    Exit Sub
                End If
            Else
                ' Rename dialog path. Its labels describe adding, overwriting, restoring and
                ' cancelling; the results handled below are OK, Yes, Retry and Cancel.
                Dim objDialog As New UpdateRecord
                Dim diaResult As DialogResult
                Dim DlgMsg As String

                ' And binds tighter than OrElse: the dialog is shown for two or more reactions, or
                ' for exactly one whose original name is not the placeholder "Enter Name".
                If DataSetSQL_Reactions.Reactions.Count > 1 OrElse
                        DataSetSQL_Reactions.Reactions.Count = 1 And ReactionData.OrigReactionName <> "Enter Name" Then
                    With ReactionData
                        ' Record Name Changed Message
                        DlgMsg = "The Record Name " & Chr(34) &
                                           .OrigReactionName & Chr(34) & " has been changed to " & Chr(34) & .CurrReactionName & Chr(34) & "."
                        objDialog.lblUpdateRecordTitle.Text = DlgMsg

                        ' Add Record Message
                        DlgMsg = "Add record " & Chr(34) & .CurrReactionName & Chr(34) & " without overwriting " & Chr(34) &
                            .OrigReactionName & Chr(34) & "."
                        objDialog.lblAddNewMsg.Text = DlgMsg

                        ' Replace Record Message

                        DlgMsg = "Overwrite record " & Chr(34) & ReactionData.OrigReactionName & Chr(34) & " with " &
                                           Chr(34) & ReactionData.CurrReactionName & Chr(34) & "."

                        objDialog.lblReplaceMsg.Text = DlgMsg

                        ' Restore Record Message

                        DlgMsg = "Restore record " & Chr(34) & ReactionData.OrigReactionName & Chr(34) & " and lose changes."
                        objDialog.lblRestore.Text = DlgMsg

                        ' Cancel Message

                        DlgMsg = "Cancel this operation."
                        objDialog.lblCancel.Text = DlgMsg
                        diaResult = objDialog.ShowDialog
                    End With

                Else
                    ' With no rows, or a single record still named "Enter Name", no dialog is
                    ' shown and the rename is handled as Yes. RxnNoText is True only in the
                    ' single-placeholder case and makes the Yes branch skip the duplicate check.
                    If DataSetSQL_Reactions.Reactions.Count = 1 And ReactionData.OrigReactionName = "Enter Name" Then
                        RxnNoText = True
                    Else
                        RxnNoText = False

                    End If
                    diaResult = DialogResult.Yes
                    ReactionData.OrigReactionName = MainForm.etbRxnName.TextProp
                End If
                ' OK builds a new record from the edited data, and the record that was shown keeps
                ' its loaded values.
                If diaResult = DialogResult.OK Then
                    ' A duplicate name stops here, before the add-new flag, the wait cursor and
                    ' the wait form are set or any row is built.
                    If ReactionNameExists(MainForm.etbRxnName.TextProp) Then Exit Sub
                    ' AddNewRecord switches UpdateDataSetReactionDataSQL to building a new row and
                    ' makes UpdateDatabaseRoutine roll back the shown row afterwards.
                    AddNewRecord = True
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    OpeningDataBaseForm.Show()
                    OpeningDataBaseForm.Refresh()

                    ' Dialog disappeared 64-bit problem ; XP
                    AddNewFromUpdateDataDialogBox = True
                    ' Used to know what add a record button is being clicked
                    AddNewFromUpdateDataDialogBoxRxnPro = True

                    With MainForm

                        ' Save New Reaction Data
                        NewReactionName = .etbRxnName.Text
                        AddNewClicked = True
                        ' The typed name is kept in NewReactionName before the box gets back the
                        ' original name. AddNewFromUpdateDataDialogBox is False only while
                        ' SetReactionDataToBoxes runs.
                        SaveReactionDataForAfterAddClick()
                        .etbRxnName.Text = ReactionData.OrigReactionName
                        AddNewFromUpdateDataDialogBox = False
                        SetReactionDataToBoxes()
                        ' Dialog disappeared 64-bit problem ; XP
                        AddNewFromUpdateDataDialogBox = True
                        Dim RxnsReasProsDataSet As New dsRxnsReasPros


                        ' Key columns of all three tables auto-increment so new rows get keys; the
                        ' reaction key's seed is set again in UpdateDataSetReactionDataSQL from
                        ' the largest existing key.
                        DataSetSQL_Reactions.Reactions.Columns("PrimaryKey").AutoIncrement = True
                        DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrement = True
                        DataSetSQL_Reactions.Products.Columns("PrimaryKey").AutoIncrement = True

                        ' Save reaction data to mdiOpeningForm text boxes
                        SetReactionDataToBoxesAfterAddNew()
                        UpdateDatabaseRoutine(OnRestore)
                        ' A constraint failure stops here, before the flags are cleared and the
                        ' view moves.
                        If DuplicateRxnName Then Exit Sub
                        objControl_MenuVisibility.ControlMenuVisibility =
                        Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll

                        ReactionNameChanged = False
                        DataChanged = False

                        ' The new record is appended last, so the last row index is its position;
                        ' moving there and running the position handler displays it.
                        Dim intCurrentRow As Integer = DataSetSQL_Reactions.Tables("Reactions").Rows.Count - 1
                        ' Dialog disappeared 64-bit problem ; XP
                        .ReactionsBindingSource1.Position = intCurrentRow

                        ' Dialog disappeared 64-bit problem ; XP
                        .DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)
                    End With
                    OpeningDataBaseForm.Close()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    AddNewRecord = False

                ElseIf diaResult = DialogResult.Yes Then
                    ' Yes overwrites the shown record in place. In this one-line If, the duplicate
                    ' check runs only when the placeholder case did not apply.
                    If Not RxnNoText Then If ReactionNameExists(MainForm.etbRxnName.TextProp) Then Exit Sub

                    AddNewFromUpdateDataDialogBox = True
                    AddNewClicked = False
                    ' ReactionNameChanged is cleared before the routine runs, and DataChanged only
                    ' after it.
                    ReactionNameChanged = False
                    Dim xxx As Object = New Object

                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    OpeningDataBaseForm.Show()
                    OpeningDataBaseForm.Refresh()


                    UpdateDatabaseRoutine(OnRestore)


                    OpeningDataBaseForm.Close()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

                    DataChanged = False
                ElseIf diaResult = DialogResult.Retry Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    OpeningDataBaseForm.Show()
                    OpeningDataBaseForm.Refresh()
                    ' Retry re-enters with OnRestore:=True. DataChanged is still set, so that call
                    ' takes the plain path, asks to restore and, on Yes, rejects the edits.
                    UpdateDatabase(OnRestore:=True)
                    OpeningDataBaseForm.Close()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    ' Error updating new record prevented update to originally displayed record. This updates the display to the original value.
                    MainForm.DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)

                ElseIf diaResult = DialogResult.Cancel Then
                    ' Cancel keeps the edits pending and reports it to the caller through
                    ' CancelUpdate.
                    CancelUpdate = True
                    Exit Sub
                End If
                ' The dialog path returns here, so the shared reset below runs only after the
                ' plain path or when nothing needed saving.
                AddNewFromUpdateDataDialogBox = False
                Exit Sub
            End If

        End If
        ' Clears the per-save flags once a plain save has finished or there was nothing to save.
        DataChanged = False
        ReactionNameChanged = False
        CancelUpdate = False
        NoUpdate = False
        OpeningDataBaseForm.Close()
        AddNewRecord = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Dim AdditionalUpdate As Boolean
    End Sub

    ''' <summary>
    ''' Applies one save step to the dataset: it deletes the shown row, or, unless restoring, copies
    ''' the boxes into the reaction, reactant and product rows. UpdateDataSourcePrefixSQL then sends
    ''' or discards the changes. A ConstraintException sets DuplicateRxnName; any other error goes
    ''' to GeneralErrorRoutine.
    ''' </summary>
    Public Sub UpdateDatabaseRoutine(OnRestore As Boolean)

        Dim intCurrentRow As Integer
        With MainForm
            Try
                If DeletingRecord Then
                    ' The flag is cleared before the delete, so a failing delete does not leave it
                    ' set for the next call.
                    DeletingRecord = False
                    intCurrentRow = .ReactionsBindingSource1.Position
                    ' A row loaded from the database is only marked Deleted here; it leaves the
                    ' table when changes are accepted after UpdateDataSourceSQL has sent the
                    ' delete.
                    DataSetSQL_Reactions.Reactions.Rows(intCurrentRow).Delete()
                    DeletingRecord = False
                Else
                    ' Blank text boxes become a single space, so UpdateDataSetReactionDataSQL
                    ' writes " " into those columns; the date and page still count as blank there
                    ' because it tests them after Trim.
                    If .etbNotebookNumber.Text.Trim = "" Then
                        .etbNotebookNumber.Text = " "
                    End If
                    If .etbSubject.Text.Trim = "" Then
                        .etbSubject.Text = " "
                    End If
                    If .etbProjectNumber.Text.Trim = "" Then
                        .etbProjectNumber.Text = " "
                    End If
                    If .txtPgeNumberFormated.Text.Trim = "" Then
                        .txtPgeNumberFormated.Text = " "
                    End If

                    If .txtDateFormated.Text.Trim = "" Then
                        .txtDateFormated.Text = " "
                    End If

                    ' On restore nothing is copied, intCurrentRow stays 0, and only the reject
                    ' step in UpdateDataSourcePrefixSQL runs.
                    If OnRestore = False Then
                        intCurrentRow = .ReactionsBindingSource1.Position
                        ' Pending binding edits are committed before the row is overwritten (Mono's EndEdit
                        ' leaves the name box's pending text unwritten, so it is written here).
                        .ReactionsBindingSource1.EndEdit()
                        .etbRxnName.DataBindings("TextProp").WriteValue()

                        ' intCurrentRow is ByRef. On add-new it becomes the added record's row.
                        Dim ShownRow As Integer = intCurrentRow
                        ' The reaction row is written first; this sets CurrentRxnPrimaryKey and,
                        ' on add-new, moves intCurrentRow to the new row.
                        UpdateDataSetReactionDataSQL(intCurrentRow)
                        UpdateDataSetReactantDataSQL()
                        UpdateDataSetProductDataSQL()
                        ' The boxes are bound to the record shown before Add New, so what the binding
                        ' wrote into it is undone, once the child rows have taken the typed name.
                        If AddNewRecord AndAlso ShownRow >= 0 Then DataSetSQL_Reactions.Reactions(ShownRow).RejectChanges()

                        ' A CancelUpdate still set at this point stops the save before anything is
                        ' sent, and is cleared here.
                        If CancelUpdate Then
                            CancelUpdate = False
                            Exit Sub
                        End If
                    End If
                End If
                ' Also reached after a delete, with intCurrentRow holding the deleted row's index.
                UpdateDataSourcePrefixSQL(intCurrentRow, OnRestore)
            Catch excep As System.Data.ConstraintException
                ' A dataset constraint violation, such as a repeated unique value, is reported
                ' only by this flag; UpdateDatabase checks DuplicateRxnName after each call.
                DuplicateRxnName = True
                Exit Sub

            Catch excep As Exception
                GeneralErrorRoutine(excep, "UpdateDatabaseRoutine")
            End Try

        End With
    End Sub


    ''' <summary>
    ''' GetChanges returns Nothing when no row is added, modified or deleted, so an unchanged
    ''' dataset does nothing and NoUpdate keeps its value.
    ''' </summary>
    Public Sub UpdateDataSourcePrefixSQL(intCurrentRow As Integer, OnRestore As Boolean)

        Dim ChangedRows As New dsRxnReaPro_SQL_504_Dataset
        With MainForm
            ChangedRows = DataSetSQL_Reactions.GetChanges
            If ChangedRows IsNot Nothing Then
                Try
                    ' On a declined save or a restore, the pending edits in every table are
                    ' discarded.
                    If NoUpdate Then
                        DataSetSQL_Reactions.RejectChanges()
                        NoUpdate = False
                        If OnRestore Then
                            SetReactionDataToBoxes()
                        End If
                        Exit Sub
                    Else
                        UpdateDataSourceSQL(ChangedRows)
                    End If

                    ' The adapters worked on change copies, so accepting on the live dataset is
                    ' what marks its rows Unchanged and removes deleted ones, keeping them from
                    ' being sent again.
                    DataSetSQL_Reactions.AcceptChanges()
                    AddNewClicked = False

                    ' The binding goes back to the saved row (the new row on add-new), and the
                    ' form redisplays it.
                    .ReactionsBindingSource1.Position = intCurrentRow
                    .DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)
                Catch excep As Exception
                    GeneralErrorRoutine(excep, "UpdateDataSourcePrefix")
                Finally
                    ChangedRows = Nothing
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sends deleted products and reactants first, then every reaction change, then added products
    ''' and reactants, so in the database a reaction's removed child rows go before it and its new
    ''' child rows come after it.
    ''' </summary>
    Public Sub UpdateDataSourceSQL(ChangedRows As dsRxnReaPro_SQL_504_Dataset)
        With MainForm
            Dim ProductsTableDeleted As dsRxnReaPro_SQL_504_Dataset.ProductsDataTable
            Dim ReactantsTableDeleted As dsRxnReaPro_SQL_504_Dataset.ReactantsDataTable
            Dim ProductsTableAdded As dsRxnReaPro_SQL_504_Dataset.ProductsDataTable
            Dim ReactantsTableAdded As dsRxnReaPro_SQL_504_Dataset.ReactantsDataTable

            ' Each GetChanges returns a copy taken from the live tables, or Nothing when no row is
            ' in that state.
            ProductsTableDeleted = DataSetSQL_Reactions.Products.GetChanges(DataRowState.Deleted)
            ReactantsTableDeleted = DataSetSQL_Reactions.Reactants.GetChanges(DataRowState.Deleted)
            ProductsTableAdded = DataSetSQL_Reactions.Products.GetChanges(DataRowState.Added)
            ReactantsTableAdded = DataSetSQL_Reactions.Reactants.GetChanges(DataRowState.Added)
            ' Lets pending window messages, such as painting the caller's wait form, run before
            ' the database calls.
            System.Windows.Forms.Application.DoEvents()
            If ProductsTableDeleted IsNot Nothing Then
                DataTableAdapterSQL_Products.Update(ProductsTableDeleted)
            End If
            If ReactantsTableDeleted IsNot Nothing Then
                DataTableAdapterSQL_Reactants.Update(ReactantsTableDeleted)
            End If

            ' ChangedRows holds every table's changes, but this adapter writes only the Reactions
            ' table.
            DataTableAdapterSQL_Reactions.Update(ChangedRows)
            If ProductsTableAdded IsNot Nothing Then
                DataTableAdapterSQL_Products.Update(ProductsTableAdded)
            End If
            If ReactantsTableAdded IsNot Nothing Then
                DataTableAdapterSQL_Reactants.Update(ReactantsTableAdded)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Copies BaseValue, ReactionData, the graphic blobs and the form boxes into the Reactions row
    ''' at intCurrentRow. When AddNewRecord is set, it copies them into a new row appended to the
    ''' table and returns that row's index through intCurrentRow. Errors are handled here, so a
    ''' failure can leave a row partly written.
    ''' </summary>
    Public Sub UpdateDataSetReactionDataSQL(ByRef intCurrentRow As Integer)

        Dim datarowR As dsRxnReaPro_SQL_504_Dataset.ReactionsRow
        With MainForm
            Try
                If AddNewRecord = False Then
                    ' Stored as -1 when the base amount is a volume and 0 when it is a weight.
                    If BaseValue.BaseValueVolNotWeight Then
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Input_mLs_not_Grms = -1
                    Else
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Input_mLs_not_Grms = 0
                    End If
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Weight_Label = ReactionData.WeightLabel
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Volume_Label = ReactionData.VolumeLabel
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Moles_Label = ReactionData.MolesLabel
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Input_Grams = BaseValue.Amount.Trim
                    ' The index is stored one lower: a BaseValue.Index of 1 is written as 0.
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).InputGrams_Index = BaseValue.Index - 1

                    If BaseValue.BaseValueVolNotWeight Then
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Input_mLs_not_Grms = -1
                    Else
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Input_mLs_not_Grms = 0
                    End If
                    ' Missing or whitespace-only experimental text clears both the plain and the
                    ' RTF column together.
                    If ReactionData.Experimental Is Nothing OrElse ReactionData.Experimental.Trim = Nothing Then
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Experimental = Nothing
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).ExperimentalRTF = Nothing
                    Else
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Experimental =
                            ReactionData.Experimental
                        DataSetSQL_Reactions.Reactions.Item(intCurrentRow).ExperimentalRTF =
                            ReactionData.ExperimentalRTF
                    End If

                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Reactant_SigFig = ReactionData.ReactantSigFig
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Solvent_SigFig = ReactionData.SolventSigFig
                    DataSetSQL_Reactions.Reactions.Item(intCurrentRow).Density_SigFig = ReactionData.DensitySigFig

                    ' Graphic columns are set by name, and get DBNull when there is no blob.
                    If GraphicByteBlob IsNot Nothing Then
                        DataSetSQL_Reactions.Reactions.Rows(intCurrentRow).Item("Graphic") = GraphicByteBlob
                    Else
                        DataSetSQL_Reactions.Reactions.Rows(intCurrentRow).Item("Graphic") = DBNull.Value
                    End If
                    If GraphicPicByteBlob IsNot Nothing Then
                        DataSetSQL_Reactions.Reactions.Rows(intCurrentRow).Item("Graphic_Picture") = GraphicPicByteBlob
                    Else
                        DataSetSQL_Reactions.Reactions.Rows(intCurrentRow).Item("Graphic_Picture") =
                            DBNull.Value
                    End If

                    ' Reaction_No is kept equal to the row's PrimaryKey.
                    CurrentRxnPrimaryKey = DataSetSQL_Reactions.Reactions(intCurrentRow).PrimaryKey
                    DataSetSQL_Reactions.Reactions(intCurrentRow).Reaction_No = CurrentRxnPrimaryKey

                    DataSetSQL_Reactions.Reactions(intCurrentRow).Subject = .etbSubject.Text
                    DataSetSQL_Reactions.Reactions(intCurrentRow).Project_Number = .etbProjectNumber.Text
                    DataSetSQL_Reactions.Reactions(intCurrentRow).Notebook_Number = .etbNotebookNumber.Text


                    ' Text that is not a date, or a date with a year before 1800, is reported and
                    ' cleared, and the row is then saved with a DBNull date.
                    If Not IsDate(.txtDateFormated.Text) OrElse CDate(.txtDateFormated.Text) < #1/1/1800# Then
                        Dim message As String

                        message = "Enter a valid date in the Date box"
                        MessageBox.Show(message)

                        .txtDateFormated.Text = ""

                    End If
                    If .txtDateFormated.Text.Trim = Nothing Then
                        ReactionData.DateValue = Nothing
                        DataSetSQL_Reactions.Reactions(intCurrentRow).Item("Date") = DBNull.Value
                    Else
                        DataSetSQL_Reactions.Reactions(intCurrentRow)._Date = .txtDateFormated.Text
                    End If

                    ' A blank page number clears only ReactionData.PageNumber; the row's
                    ' Page_Number is left unwritten.
                    If .txtPgeNumberFormated.Text.Trim = Nothing Then
                        ReactionData.PageNumber = Nothing
                    Else
                        DataSetSQL_Reactions.Reactions(intCurrentRow).Page_Number = .txtPgeNumberFormated.Text
                    End If
                    DataSetSQL_Reactions.Reactions(intCurrentRow).Reaction_Name = .etbRxnName.Text

                Else
                    Dim RxnPrimaryKey As Integer = 0
                    Dim temprow As dsRxnReaPro_SQL_504_Dataset.ReactionsRow
                    ' The new key is one above the largest key present: keys 3, 7 and 5 give 8,
                    ' and an empty table gives 1. This value becomes the seed for the key that
                    ' NewReactionsRow assigns.
                    For Each temprow In DataSetSQL_Reactions.Reactions
                        If RxnPrimaryKey < temprow.PrimaryKey Then _
                        RxnPrimaryKey = temprow.PrimaryKey
                    Next
                    RxnPrimaryKey += 1
                    DataSetSQL_Reactions.Reactions.Columns("PrimaryKey").AutoIncrement = True
                    DataSetSQL_Reactions.Reactions.Columns("PrimaryKey").AutoIncrementSeed = RxnPrimaryKey


                    ' Pending binding edits are committed before the new row is created.
                    MainForm.ReactionsBindingSource1.EndEdit()
                    datarowR = DataSetSQL_Reactions.Reactions.NewReactionsRow()
                    intCurrentRow = MainForm.ReactionsBindingSource1.Position


                    If BaseValue.BaseValueVolNotWeight Then
                        datarowR.Input_mLs_not_Grms = -1
                    Else
                        datarowR.Input_mLs_not_Grms = 0
                    End If
                    datarowR.Weight_Label = ReactionData.WeightLabel
                    datarowR.Volume_Label = ReactionData.VolumeLabel
                    datarowR.Moles_Label = ReactionData.MolesLabel
                    datarowR.Input_Grams = BaseValue.Amount
                    datarowR.InputGrams_Index = BaseValue.Index - 1

                    If BaseValue.BaseValueVolNotWeight Then
                        datarowR.Input_mLs_not_Grms = -1
                    Else
                        datarowR.Input_mLs_not_Grms = 0
                    End If
                    If ReactionData.Experimental Is Nothing OrElse ReactionData.Experimental.Trim = Nothing Then
                        datarowR.Experimental = Nothing
                        datarowR.ExperimentalRTF = Nothing
                    Else
                        datarowR.Experimental = ReactionData.Experimental
                        datarowR.ExperimentalRTF = ReactionData.ExperimentalRTF
                    End If

                    datarowR.Reactant_SigFig = ReactionData.ReactantSigFig
                    datarowR.Solvent_SigFig = ReactionData.SolventSigFig
                    datarowR.Density_SigFig = ReactionData.DensitySigFig


                    If GraphicByteBlob IsNot Nothing Then
                        datarowR.Item("Graphic") = GraphicByteBlob
                    Else
                        datarowR.Item("Graphic") = DBNull.Value
                    End If
                    If GraphicPicByteBlob IsNot Nothing Then
                        datarowR.Item("Graphic_Picture") = GraphicPicByteBlob
                    Else
                        datarowR.Item("Graphic_Picture") = DBNull.Value
                    End If

                    CurrentRxnPrimaryKey = datarowR.PrimaryKey
                    datarowR.Reaction_No = CurrentRxnPrimaryKey

                    datarowR.Reaction_Name = .etbRxnName.Text
                    datarowR.Subject = .etbSubject.Text
                    datarowR.Project_Number = .etbProjectNumber.Text
                    datarowR.Notebook_Number = .etbNotebookNumber.Text

                    ' A blank date or page is left at the new row's default.
                    If .txtDateFormated.Text.Trim <> Nothing Then datarowR._Date = .txtDateFormated.Text

                    If .txtPgeNumberFormated.Text.Trim <> Nothing Then datarowR.Page_Number = .txtPgeNumberFormated.Text

                    ' The new record, added last, becomes the current one.
                    DataSetSQL_Reactions.Reactions.AddReactionsRow(datarowR)
                    ' The added row is last in Rows, so its index is Count - 1; this index goes
                    ' back to the caller by reference.
                    intCurrentRow = DataSetSQL_Reactions.Reactions.Rows.Count - 1
                    MainForm.ReactionsBindingSource1.Current.Equals(datarowR)

                End If

            Catch excep As Exception
                GeneralErrorRoutine(excep, "UpdateDataSetReactionData")
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Looks for a saved reaction with the name in the name box; when one is found it shows a
    ''' message and sets DuplicateRxnName. The filter is built from MainForm.etbRxnName.TextProp,
    ''' and RxnName appears only in the message.
    ''' </summary>
    Public Function ReactionNameExists(RxnName As String) As Boolean

        Dim DlgMsg As String
        Dim Filter As String
        Dim fndResults As Array

        ' Quote and wildcard characters in the name are escaped for the filter expression
        Dim EscapedName As New System.Text.StringBuilder
        ' Concatenating "" turns a Nothing text into a string the loop can read. For example,
        ' Ann's [1]* becomes Ann''s [[]1[]][*], which LIKE matches only as typed.
        For Each NameChar As Char In MainForm.etbRxnName.TextProp & ""
            Select Case NameChar
                Case "'"c
                    EscapedName.Append("''")
                Case "*"c, "%"c, "["c, "]"c
                    EscapedName.Append("[").Append(NameChar).Append("]")
                Case Else
                    EscapedName.Append(NameChar)
            End Select
        Next
        ' With every wildcard bracketed, LIKE compares the whole name, and case follows the
        ' table's CaseSensitive setting.
        Filter = "[Reaction Name] LIKE '" & EscapedName.ToString & "'"
        ' The names as loaded or last saved: Mono's binding has already written the typed name into
        ' the record shown, which would otherwise be found as a duplicate of itself.
        fndResults = DataSetSQL_Reactions.Reactions.Select(Filter, "", DataViewRowState.OriginalRows)

        ' Any match counts, including a row marked deleted, because OriginalRows covers unchanged,
        ' deleted and modified-original rows; rows added but not yet accepted are not searched.
        If fndResults.Length > 0 Then

            DlgMsg = "The Record Name " & Chr(34) & RxnName & Chr(34) & " already exists. This field must be unique. Please use another name."
            MessageBox.Show(DlgMsg, "GALRIDEX Update Record", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DuplicateRxnName = True
            Return True
        Else
            DuplicateRxnName = False
            Return False
        End If


    End Function

    ''' <summary>
    ''' Same order as the reaction save: deletions, then the modified rows, then additions.
    ''' </summary>
    Public Sub UpdateDataSourceMatListSQL(ChangedRows As dsMaterialsList_SQL_504_Dataset)

        ' Get specific rows that had changes for updating connected file
        Dim ProductsTableDeleted As dsMaterialsList_SQL_504_Dataset.Materials_ListDataTable
        Dim ProductsTableAdded As dsMaterialsList_SQL_504_Dataset.Materials_ListDataTable
        ' The deleted and added copies come from the live Materials_List table rather than from
        ' ChangedRows.
        ProductsTableDeleted = DataSetSQL_MaterialsList.Materials_List.GetChanges(DataRowState.Deleted)
        ProductsTableAdded = DataSetSQL_MaterialsList.Materials_List.GetChanges(DataRowState.Added)
        System.Windows.Forms.Application.DoEvents()
        If ProductsTableDeleted IsNot Nothing Then
            DataTableAdapterSQL_MaterialsList.Update(ProductsTableDeleted)
        End If
        ' The deleted and added rows have their own copies, so only the modified rows of
        ' ChangedRows are sent here.
        Dim ProductsTableModified As dsMaterialsList_SQL_504_Dataset.Materials_ListDataTable
        ' ChangedRows is read here without a Nothing check, so it must be set, unlike in
        ' UpdateDataSourceMatList, which tests it.
        ProductsTableModified = ChangedRows.Materials_List.GetChanges(DataRowState.Modified)
        If ProductsTableModified IsNot Nothing Then
            DataTableAdapterSQL_MaterialsList.Update(ProductsTableModified)
        End If

        ' Added rows are sent last, after the deletions and modifications.
        If ProductsTableAdded IsNot Nothing Then
            DataTableAdapterSQL_MaterialsList.Update(ProductsTableAdded)
        End If

    End Sub

    ''' <summary>
    ''' Sends every Materials List change in one adapter call; a Nothing set is skipped and errors
    ''' are passed to GeneralErrorRoutine.
    ''' </summary>
    Public Sub UpdateDataSourceMatList(ChangedRows As dsMaterialsList_SQL_504_Dataset)

        With MainForm
            Try

                If ChangedRows IsNot Nothing Then

                    DataTableAdapterSQL_MaterialsList.Update(ChangedRows)

                End If
            Catch excep As Exception
                GeneralErrorRoutine(excep, "UpdateDataSourceMatList")
            Finally
            End Try

        End With
    End Sub

End Module
