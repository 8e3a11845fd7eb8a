Imports System.IO
Imports Galridex.ReactantClass
Imports Galridex.ProductClass
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports ScriptTextBox.Extensions

Partial Module PublicRoutinesModule

#Region "SUBROUTINE/FUNCTION: Data change and SetReactant and Product Item Subroutine/Functions"
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
    'This Subroutine is the 'Central Data Changed Routine'' 
    '    The data for the reaction is discovered and then stored in the Reaction arrays
    Sub DataChangeEvent(ByVal sender As Object, Optional ByVal IsSenderLabel As Boolean = False)

        ' Module-wide flags raised by loading and repositioning code turn every programmatic fill
        ' of the forms into a no-op here; SetReactionDataToBoxes, for example, raises
        ' ChangingPosition for exactly this reason.
        If mdiOpeningFormInitializing OrElse ChangingPosition OrElse mdiOpeningFormLoading OrElse ReaProFormLoading OrElse PopulatingForms Then Exit Sub
        ' While AddNewClickedDontClearData is raised, no edit is recorded, so whatever is shown in
        ' the boxes at that time is not written back into the sheets.
        If AddNewClickedDontClearData Then Exit Sub
        ' An edit event that arrives while the main form's focused control is an Experimental
        ' control is ignored entirely.
        If TypeOf MainForm.ActiveControl Is Experimental Then Exit Sub
        ' Both sheets start as Nothing; each branch below fills at most one of them, chosen by the
        ' type of the parent form.
        Dim ReactantSheet As Reactant = Nothing
        Dim ProductSheet As Product = Nothing
        Try
            ' A sender that is not a Control throws InvalidCastException here, which the handler
            ' at the end passes to GeneralErrorRoutine.
            Dim SenderControl As Control = CType(sender, Control)

            ' These custom controls report their own initializing or loading state; while either
            ' is set, the change comes from setup code rather than from the user, so nothing is
            ' stored.
            If TypeOf SenderControl Is ExpandTextBox.ExpandTextBox Then
                If CType(SenderControl, ExpandTextBox.ExpandTextBox).InitializingControl Then Exit Sub
                If CType(SenderControl, ExpandTextBox.ExpandTextBox).ControlLoading Then Exit Sub
            ElseIf TypeOf SenderControl Is ExpandLabel.ExpandLabel Then
                If CType(SenderControl, ExpandLabel.ExpandLabel).InitializingControl Then Exit Sub
                If CType(SenderControl, ExpandLabel.ExpandLabel).ControlLoading Then Exit Sub
            ElseIf TypeOf SenderControl Is ScriptTextBox.ScriptTextBox Then
                If CType(SenderControl, ScriptTextBox.ScriptTextBox).InitializingControl Then Exit Sub
                If CType(SenderControl, ScriptTextBox.ScriptTextBox).ControlLoading Then Exit Sub
            End If

            'For mass and equiv: it is important to notice that any change is input into the ReactantSheet or ProductSheet array.
            If TypeOf SenderControl Is ExpandLabel.ExpandLabel Then

                'This routine will only propagate the molweight from the Reactant or Product Pages. 
                '    These are the only pages where the molweights are visible and this subroutine will only
                '    save rather than updating through the calculate routine.
                Dim TstReaction As ExpandLabel.ExpandLabel = CType(sender, ExpandLabel.ExpandLabel)
                ' The control's direct parent is cast to Form, and the form's Tag together with
                ' the control's Tag yield the 1-based material number; a parent that is not a Form
                ' lands in the InvalidCastException handler.
                Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)
                Dim Matno As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)
                ' Parents of type frOpeningformBase are treated as reactant pages, and every other
                ' form is treated as a product page.
                If TypeOf RxnUserControl Is frOpeningformBase Then
                    ReactantSheet = SetReactantItem(Matno)
                    ' The page label collections are indexed by Matno itself, whereas
                    ' SetReactantItem returns list entry Matno - 1; a blank label resets the
                    ' weight to 0 and clears both forms of the formula.
                    If ReactantPages.MWtLabels(Matno).Text.Trim = "" Then
                        ReactantSheet.MolWeight = 0.0
                        ReactantSheet.MolFormula = Nothing
                        ReactantSheet.MolFormulaRTF = Nothing
                    ElseIf ReactantPages.MWtLabels(Matno).Text.Trim = "Error" Then
                        ReactantSheet.MolWeight = 0.1
                        ReactantSheet.MolFormula = ReactantPages.MolFormulaSTXBox(Matno).Text
                        ReactantSheet.MolFormulaRTF = ReactantPages.MolFormulaSTXBox(Matno).RTF
                    Else
                        ' Val reads only the leading numeric part of the label, so "180.16" gives
                        ' 180.16, while text with no leading number gives 0.
                        ReactantSheet.MolWeight = Val(ReactantPages.MWtLabels(Matno).Text)
                        ReactantSheet.MolFormula = ReactantPages.MolFormulaSTXBox(Matno).Text
                        ReactantSheet.MolFormulaRTF = ReactantPages.MolFormulaSTXBox(Matno).RTF
                    End If
                Else
                    ProductSheet = SetProductItem(Matno)
                    If ProductPages.MWtLabels(Matno).Text.Trim = "" Then
                        ProductSheet.MolWeight = 0.0
                        ProductSheet.MolFormula = Nothing
                        ProductSheet.MolFormulaRTF = Nothing
                    ElseIf ProductPages.MWtLabels(Matno).Text.Trim = "Error" Then
                        ProductSheet.MolWeight = 0.1
                        ProductSheet.MolFormula = ProductPages.MolFormulaSTXBox(Matno).Text
                        ProductSheet.MolFormulaRTF = ProductPages.MolFormulaSTXBox(Matno).RTF
                    Else
                        ProductSheet.MolWeight = Val(ProductPages.MWtLabels(Matno).Text)
                        ProductSheet.MolFormula = ProductPages.MolFormulaSTXBox(Matno).Text
                        ProductSheet.MolFormulaRTF = ProductPages.MolFormulaSTXBox(Matno).RTF
                    End If
                End If

                ' Raising DataChanged is the only record that something needs saving; this
                ' molweight branch exits without running any calculation.
                DataChanged = True
                Exit Sub
            ElseIf TypeOf SenderControl Is ExpandTextBox.ExpandTextBox And Not TypeOf SenderControl.Parent Is Panel Then
                Dim TstReaction As ExpandTextBox.ExpandTextBox = CType(SenderControl, ExpandTextBox.ExpandTextBox)
                Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)
                Dim Matno As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)

                If TypeOf RxnUserControl Is frOpeningformBase Then
                    ' etbBaseValue is not tied to a material, so no reactant entry is created for
                    ' it; it writes the shared BaseValue instead.
                    If CType(TstReaction, Control).Name <> "etbBaseValue" Then ReactantSheet = SetReactantItem(Matno)
                    'Check for name: NOT etbName*Mat.No*
                    If CType(TstReaction, Control).Name.Length > 7 AndAlso CType(TstReaction, Control).Name.Substring(0, 7) = "etbName" Then
                        ' Whitespace-only text is stored as Nothing rather than as an empty
                        ' string, the convention every text field in this handler follows.
                        If TstReaction.Text.Trim = "" Then
                            ReactantSheet.Name = Nothing
                        Else
                            ReactantSheet.Name = TstReaction.Text
                        End If
                    ElseIf CType(TstReaction, Control).Name.Length > 8 AndAlso CType(TstReaction, Control).Name.Substring(0, 8) = "etbEquiv" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactantSheet.Equivalence = Nothing
                        Else
                            ' Equivalence, Density and SolventName are assigned the text exactly
                            ' as typed, untrimmed.
                            ReactantSheet.Equivalence = TstReaction.Text
                        End If
                    ElseIf CType(TstReaction, Control).Name.Length > 7 AndAlso CType(TstReaction, Control).Name.Substring(0, 7) = "etbDens" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactantSheet.Density = Nothing
                        Else
                            ReactantSheet.Density = TstReaction.Text
                        End If
                    ElseIf CType(TstReaction, Control).Name.Length > 14 AndAlso CType(TstReaction, Control).Name.Substring(0, 14) = "etbSolventName" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactantSheet.SolventName = Nothing
                        Else
                            ReactantSheet.SolventName = TstReaction.Text
                        End If
                    ElseIf CType(TstReaction, Control).Visible And CType(TstReaction, Control).Name = "etbBaseValue" Then
                        If TstReaction.Text = "" Then
                            BaseValue.Amount = Nothing
                            BaseValue.MolesAmount = 0   'This sets the Real Data value to an unreal value
                        Else : BaseValue.Amount = TstReaction.Text
                        End If
                    End If
                Else
                    ' Product pages accept only name and equivalence edits here; any other expand
                    ' text box on a product form still creates the product entry and raises
                    ' DataChanged.
                    ProductSheet = SetProductItem(Matno)
                    If CType(TstReaction, Control).Name.Length > 7 AndAlso CType(TstReaction, Control).Name.Substring(0, 7) = "etbName" Then
                        If TstReaction.Text.Trim = "" Then
                            ProductSheet.Name = Nothing
                        Else
                            ProductSheet.Name = TstReaction.Text
                        End If
                    ElseIf CType(TstReaction, Control).Name.Length > 8 AndAlso CType(TstReaction, Control).Name.Substring(0, 8) = "etbEquiv" Then
                        If TstReaction.Text.Trim = "" Then
                            ProductSheet.Equivalence = Nothing
                        Else
                            ProductSheet.Equivalence = TstReaction.Text
                        End If
                    End If
                End If

                DataChanged = True
                Exit Sub
            ElseIf TypeOf SenderControl Is TextBox And Not TypeOf SenderControl.Parent Is Panel Then
                Dim TstReaction As TextBox = CType(SenderControl, TextBox)
                Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)  'This is the Form
                Dim Matno As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)
                If TypeOf RxnUserControl Is frOpeningformBase Then  'This is the reactant section
                    ReactantSheet = SetReactantItem(Matno)
                    ' Among plain text boxes, reactant forms act only on txtDensOfSol* names and
                    ' product forms only on txtGramsYield* names, the latter stored as the
                    ' product's WeightAmount.
                    If CType(TstReaction, Control).Name.Length > 12 AndAlso CType(TstReaction, Control).Name.Substring(0, 12) = "txtDensOfSol" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactantSheet.DensOfSolution = Nothing
                        Else
                            ReactantSheet.DensOfSolution = TstReaction.Text
                        End If
                    End If
                Else
                    ProductSheet = SetProductItem(Matno)
                    If CType(TstReaction, Control).Name.Length > 13 AndAlso CType(TstReaction, Control).Name.Substring(0, 13) = "txtGramsYield" Then
                        If TstReaction.Text.Trim = "" Then
                            ProductSheet.WeightAmount = Nothing
                        Else
                            ProductSheet.WeightAmount = TstReaction.Text
                        End If
                    End If
                End If
                DataChanged = True
                Exit Sub
            ElseIf SenderControl.Parent.Name = "pnlDataControl" OrElse SenderControl.Parent.Name = "pnlCommonData" Then 'Specific data for different parts of GALRIDEX
                ' While a move button is being processed, panel edits are ignored.
                If MoveButtonClicked = True Then Exit Sub
                'The reaction specific date and the Common High Use information are here

                If TypeOf SenderControl Is ExpandTextBox.ExpandTextBox Then

                    Dim TstReaction As ExpandTextBox.ExpandTextBox = CType(SenderControl, ExpandTextBox.ExpandTextBox)
                    If CType(TstReaction, Control).Name = "etbRxnName" Then
                        Dim ReactionDataChanged As Boolean = True

                        Dim RestoreImageType As Boolean = False

                        ' Outside an add-new, the name counts as changed only when it differs from
                        ' OrigReactionName, which SaveReactionDataForBeforeAddClick captures from
                        ' etbRxnName; during an add-new it always counts as changed.
                        If Not AddNewClicked Then
                            With ReactionData
                                ' The reaction name is read through TextProp rather than Text,
                                ' unlike the other fields in this handler.
                                .CurrReactionName = TstReaction.TextProp     'Name of Reaction
                                If .CurrReactionName = .OrigReactionName Then
                                    ReactionNameChanged = False
                                    RestoreImageType = True
                                Else
                                    ReactionNameChanged = True
                                End If
                            End With
                        Else
                            ReactionNameChanged = True
                        End If

                        If Not MoveThroughSearch Then
                            With New Control_MenuVisibilityClass
                                ' And binds tighter than OrElse, so the test reads: more than one
                                ' reaction, or exactly one whose original name is not "Enter
                                ' Name". With a single reaction still named "Enter Name", the menu
                                ' state is left unchanged.
                                If DataSetSQL_Reactions.Reactions.Count > 1 _
                                    OrElse DataSetSQL_Reactions.Reactions.Count = 1 _
                                    And ReactionData.OrigReactionName <> "Enter Name" Then
                                    ' A changed name switches the menu to the AddNew state; typing
                                    ' the original name back switches it to RestoreAll.
                                    If ReactionNameChanged Then
                                        .ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.AddNew
                                    Else
                                        .ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll
                                    End If
                                End If
                            End With
                        End If

                        DataChanged = True
                        Exit Sub
                    ElseIf CType(TstReaction, Control).Name = "etbSubject" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactionData.Subject = Nothing
                        Else
                            ReactionData.Subject = TstReaction.Text
                        End If
                        DataChanged = True
                        Exit Sub
                    ElseIf CType(TstReaction, Control).Name = "etbProjectNumber" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactionData.ProjectNumber = Nothing
                        Else
                            ReactionData.ProjectNumber = TstReaction.Text
                        End If
                        DataChanged = True
                        Exit Sub
                    ElseIf CType(TstReaction, Control).Name = "etbNotebookNumber" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactionData.NotebookNumber = Nothing
                        Else
                            ReactionData.NotebookNumber = TstReaction.Text
                        End If
                        DataChanged = True
                        Exit Sub
                    End If

                ElseIf TypeOf SenderControl Is TextBox Then

                    Dim TstReaction As TextBox = CType(SenderControl, TextBox)
                    If CType(TstReaction, Control).Name = "txtPgeNumberFormated" Then


                        If TstReaction.Text.Trim = "" Then
                            ReactionData.PageNumber = Nothing
                            MainForm.txtPageNumber.Text = ""
                        Else
                            ' IsNumeric accepts "12.6", and CInt then rounds it, so the box is
                            ' rewritten as "13"; text such as "9999999999" passes IsNumeric but
                            ' overflows CInt, and the Catch treats it as non-numeric.
                            If IsNumeric(TstReaction.Text) Then
                                Try
                                    TstReaction.Text = CInt(TstReaction.Text)
                                    ' On success the formatted box, ReactionData.PageNumber and
                                    ' the main form's txtPageNumber all hold the same integer
                                    ' text.
                                    ReactionData.PageNumber = TstReaction.Text
                                    MainForm.txtPageNumber.Text = TstReaction.Text
                                Catch ex As Exception
                                    DataChangeEventPageNumberNonNumeric(CType(TstReaction, Control))
                                End Try
                            Else
                                DataChangeEventPageNumberNonNumeric(CType(TstReaction, Control))
                            End If
                        End If
                        ' DataChanged is raised even after a rejected value, since the stored page
                        ' number has then been cleared.
                        DataChanged = True
                        Exit Sub
                    ElseIf CType(TstReaction, Control).Name = "txtDateFormated" Then
                        If TstReaction.Text.Trim = "" Then
                            ReactionData.DateValue = Nothing
                        Else
                            ReactionData.DateValue = TstReaction.Text
                        End If
                        DataChanged = True
                        Exit Sub
                    End If

                End If
                ' Panel controls whose names are not listed above leave without raising
                ' DataChanged.
                Exit Sub
            ElseIf TypeOf SenderControl Is ScriptTextBox.ScriptTextBox Then
                Dim TstReaction As ScriptTextBox.ScriptTextBox = CType(SenderControl, ScriptTextBox.ScriptTextBox)
                Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)
                Dim Matno As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)


                ' Formula script boxes store both the plain text and the RTF so the formatted
                ' formula can be shown again; a parent of neither form type falls through without
                ' recording anything.
                If TypeOf RxnUserControl Is frOpeningformBase Then
                    ReactantSheet = SetReactantItem(Matno)
                    If TstReaction.Text.Trim = "" Then
                        ReactantSheet.MolFormula = Nothing
                        ReactantSheet.MolFormulaRTF = Nothing
                    Else
                        ReactantSheet.MolFormula = TstReaction.Text
                        ReactantSheet.MolFormulaRTF = TstReaction.RTF
                    End If
                    DataChanged = True
                    Exit Sub
                ElseIf TypeOf RxnUserControl Is ProductsFormBase Then
                    ProductSheet = SetProductItem(Matno)
                    If TstReaction.Text.Trim = "" Then
                        ProductSheet.MolFormula = Nothing
                        ProductSheet.MolFormulaRTF = Nothing
                    Else
                        ProductSheet.MolFormula = TstReaction.Text
                        ProductSheet.MolFormulaRTF = TstReaction.RTF
                    End If
                    DataChanged = True
                    Exit Sub
                End If
            End If

        Catch ex As InvalidCastException
            GeneralErrorRoutine(ex, "DataChangeEvent")
        Catch ex As NullReferenceException
        Catch ex As Exception
            ' Any other exception always shows its full text first; GeneralErrorRoutine is then
            ' skipped when the message equals the standard null-reference text.
            MessageBox.Show(ex.ToString)
            If ex.Message <> "Object reference not set to an instance of an object." Then
                GeneralErrorRoutine(ex, "DataChangeEvent")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the integer-required message and clears both the stored page number and the main
    ''' form's txtPageNumber; the rejected text stays in the calling box.
    ''' </summary>
    Sub DataChangeEventPageNumberNonNumeric(ByVal TempControl As Control)
        Dim TstReaction As TextBox = CType(TempControl, TextBox)
        MessageBox.Show("The Page Number needs to be an Integer Value.", _
        "Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ReactionData.PageNumber = Nothing
        MainForm.txtPageNumber.Text = ""
    End Sub

    ''' <summary>
    ''' Turns a 1-based material number into its Reactant entry, creating entries as needed. Each
    ''' slot from 0 to MatNo - 1 that reads Nothing gets a new reactant appended and numbered with
    ''' that slot's zero-based index. For example, MatNo 3 with two existing entries adds one entry
    ''' with Number 2 and returns Reactants(2).
    ''' </summary>
    Public Function SetReactantItem(ByVal MatNo As Integer) As ReactantClass.Reactant

        'Fill all 
        For i = 0 To MatNo - 1
            If Reactants(i) Is Nothing Then
                Reactants.AddNewReactant()
                ' The entry just appended is the last one, so Count - 1 addresses it.
                Reactants(Reactants.Count - 1).Number = i
            End If
        Next

        Return Reactants(MatNo - 1)

    End Function

    ''' <summary>
    ''' Product counterpart of SetReactantItem, with the same 1-based input, zero-based Number and
    ''' gap-filling loop.
    ''' </summary>
    Public Function SetProductItem(ByVal MatNo As Integer) As ProductClass.Product

        'Fill all 
        For i = 0 To MatNo - 1
            If Products(i) Is Nothing Then
                Products.AddNewProduct()
                Products(Products.Count - 1).Number = i
            End If
        Next

        Return Products(MatNo - 1)

    End Function

#End Region

#Region "MANUAL MWT CHANGE CODE"
    ''' <summary>
    ''' Handles a change on a material's molweight label by reading that material's title label:
    ''' "MI" marks the entry as manual molweight input, and any other text clears the mark.
    ''' </summary>
    Sub ManualMWtChange(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub

            Dim TstReaction As Label = CType(sender, Label)
            Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)
            Dim MatNo As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)
            If TypeOf RxnUserControl Is frOpeningformBase Then
                ' Unlike DataChangeEvent, this never creates entries; a material number beyond the
                ' current count is ignored, so with 2 reactants and MatNo 3 it exits here.
                If Reactants.Count < MatNo Then Exit Sub
                If ReactantPages.MFTitleLabel(MatNo).Text = "MI" Then
                    Reactants(MatNo - 1).ManualMWInput = True
                Else
                    Reactants(MatNo - 1).ManualMWInput = False
                End If
            Else
                If Products.Count < MatNo Then Exit Sub
                If ProductPages.MFTitleLabel(MatNo).Text = "MI" Then
                    Products(MatNo - 1).ManualMWInput = True
                Else
                    Products(MatNo - 1).ManualMWInput = False
                End If
            End If
        Catch ex As NullReferenceException
        Catch ex As Exception
            GeneralErrorRoutine(ex, "ManualMWtChange")
        End Try
    End Sub
#End Region

    ' This updates the molecular weights on a reagent by reagent basis
    Sub MWtChange(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Only three of the flags tested by DataChangeEvent are checked here; ChangingPosition and
        ' mdiOpeningFormInitializing are not.
        If mdiOpeningFormLoading Or ReaProFormLoading Or PopulatingForms Then Exit Sub

        ' There is no Try in this routine, so a sender that is not an ExpandLabel, or a parent
        ' that is not a Form, raises the cast exception to the caller.
        Dim TstReaction As ExpandLabel.ExpandLabel = CType(sender, ExpandLabel.ExpandLabel)
        Dim RxnUserControl As Form = CType(CType(TstReaction, Control).Parent, Form)
        Dim MatNo As Integer = GetReaProNumber(RxnUserControl.Tag, CType(TstReaction, Control).Tag)
        If TypeOf RxnUserControl Is frOpeningformBase Then
            If Reactants.Count < MatNo Then Exit Sub
            ' Val yields 0 for blank or "Error" label text, whereas DataChangeEvent stores 0.1 for
            ' "Error".
            Reactants(MatNo - 1).MolWeight = Val(ReactantPages.MWtLabels(MatNo).Text)
        Else
            If Products.Count < MatNo Then Exit Sub
            Products(MatNo - 1).MolWeight = Val(ProductPages.MWtLabels(MatNo).Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills one table through a SQL Server adapter; on OutOfMemoryException the fill is attempted
    ''' once more outside any handler, and any other failure only shows its message.
    ''' </summary>
    Public Sub LoadDataSetSQL(ByVal DataSetTable As DataTable, _
                              ByVal NewTableAdapter As SqlClient.SqlDataAdapter)

        Try
            NewTableAdapter.Fill(DataSetTable)
        Catch ex As OutOfMemoryException
            NewTableAdapter.Fill(DataSetTable)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    'Error catching for the database is really only turned on when the database is opening.
    ' not when the user is working inside of the program.
    Public Sub LoadDataSet(ByVal MainDataSet As DataSet, ByVal TempDataSet As DataSet, _
                           ByVal da1 As OleDbDataAdapter, _
                           ByVal Conn As OleDbConnection)

        ' FillDataSet reports its own failures and signals them through
        ' ReactionData.CannotOpenDatabase, so the flag is checked here to skip the merge.
        Try
            FillDataSet(TempDataSet, da1, Conn)   'This is the live set for this one form
            If ReactionData.CannotOpenDatabase Then Exit Sub
        Catch ex As Exception
            Dim strError As String = _
                "The database is corrupted. " & _
                "If the database opens, close it and run Database Repair on this database. " & _
                "From the File menu click ""Database Repair "" and open the database. " & _
                "Check for missing Reactions."
            MessageBox.Show(strError, "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Try
            ' Merge copies the temporary set's tables and rows into the main set, combining rows
            ' by primary key where the tables define one.
            MainDataSet.Merge(TempDataSet)
        Catch ex As Exception
            GeneralErrorRoutine(ex, "LoadDataSet")
        End Try

    End Sub


    Public Sub FillDataSet(ByVal dataSet As DataSet, _
        ByVal dataAdapter1 As System.Data.OleDb.OleDbDataAdapter, _
        ByVal Conn As System.Data.OleDb.OleDbConnection)

        ' Because the connection is opened explicitly, Fill leaves it open; it is closed both on
        ' the failure path and after a successful fill.
        Try
            Conn.Open()
            dataAdapter1.Fill(dataSet)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Dim strError As String = "Cannot open File: " & Conn.DataSource & _
                       ". This file is either not a GALRIDEX database file, or it has been corrupted."
            MessageBox.Show(strError, "File Open Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Conn.Close()
            ' This flag is the failure signal LoadDataSet checks, since this block catches the
            ' exception instead of letting it leave the method.
            ReactionData.CannotOpenDatabase = True
            Exit Sub
        End Try
        Conn.Close()
    End Sub

#Region "AddNew Dataset Routines"


    'Pulls in the stored reaction data into the form
    'One where others are pulled in and stored as well 
    'This will update the common reaction information and lock the fields if they
    '   appear in a reaction that appears past the first one for these fields. along with 
    '   the one that is used for the latest add new Click with information.'

    Sub SetReactionDataToBoxes()
        ' Writes the Tmp copies saved by SaveReactionDataForBeforeAddClick back into the main
        ' form's common fields.
        Dim c As mdiOpeningForm = MainForm
        ChangingPosition = True 'We don't want to do anything if the reaction is populating
        ' The reaction name is replaced only when the add-new started from the update data dialog;
        ' otherwise etbRxnName keeps its current text.
        If AddNewFromUpdateDataDialogBox Then
            c.etbRxnName.Text = NewReactionName
        End If
        c.etbSubject.Text = ReactionData.TmpSubject
        ' Date and page number go to txtDate and txtPageNumber, while DataChangeEvent itself acts
        ' on txtDateFormated and txtPgeNumberFormated.
        c.txtDate.Text = ReactionData.TmpDateValue
        c.etbNotebookNumber.Text = ReactionData.TmpNotebookNumber
        c.txtPageNumber.Text = ReactionData.TmpPageNumber
        c.etbProjectNumber.Text = ReactionData.TmpProjectNumber
        ' Lowering the flag again re-enables DataChangeEvent once all five boxes have been
        ' written.
        ChangingPosition = False
        ' Setting c to Nothing only drops this local reference; the main form itself is
        ' unaffected.
        c = Nothing
    End Sub

    'Saving the common information if an add new click occures
    'if an add occures, and information has been added, they need to go into the temp storage
    '   so the next time a reaction appears the information can be stored 
    '   Also, if a reaction has been selected and the add new button has been pressed the changes to the 
    '   common reaction variables need to be added. One for the
    '   pre-reaction stack. One for after the add is completed.
    Sub SetReactionDataToBoxesAfterAddNew()
        'For handling the same routine for setting up the etb/txt boxed
        ' for the general data... Here the values are the Add values, contained in the object
        ' ReactionData.AASubject..the AA = After Add ...
        Dim c As mdiOpeningForm = MainForm
        ' Mirrors SetReactionDataToBoxes, but it always sets NewReactionName and uses the AA
        ' copies saved by SaveReactionDataForAfterAddClick.
        ChangingPosition = True 'We don't want to do anything if the reaction is populating
        c.etbRxnName.Text = NewReactionName
        c.etbSubject.Text = ReactionData.AASubject
        c.txtDate.Text = ReactionData.AADateValue
        c.etbNotebookNumber.Text = ReactionData.AANotebookNumber
        c.txtPageNumber.Text = ReactionData.AAPageNumber
        c.etbProjectNumber.Text = ReactionData.AAProjectNumber
        ChangingPosition = False
        c = Nothing
    End Sub

    ' Save the data into the temp arrays, These temp arrays are for re-populating the 
    ' data in the actual screen when new reactions are added or information changes reactions from
    ' reaction to reaction
    Sub SaveReactionDataForBeforeAddClick()

        Dim c As mdiOpeningForm = MainForm
        ChangingPosition = True 'We don't want to do anything if the reaction is populating
        ' Captures the current common fields so that SetReactionDataToBoxes can restore them
        ' later.
        ReactionData.TmpSubject = c.etbSubject.Text
        ReactionData.TmpDateValue = c.txtDate.Text
        ReactionData.TmpNotebookNumber = c.etbNotebookNumber.Text
        ReactionData.TmpPageNumber = c.txtPageNumber.Text
        ReactionData.TmpProjectNumber = c.etbProjectNumber.Text

        ChangingPosition = False
        ' OrigReactionName is the baseline DataChangeEvent compares etbRxnName against when
        ' choosing between the AddNew and RestoreAll menu states.
        ReactionData.OrigReactionName = c.etbRxnName.Text
        c = Nothing
    End Sub

    'Save the data that populates in the boxes after the add click, these will be saved for the
    ' new reaction and reloaded when moving from reaction to reaction
    Sub SaveReactionDataForAfterAddClick()

        Dim c As mdiOpeningForm = MainForm
        ChangingPosition = True 'We don't want to do anything if the reaction is populating
        ' These AA copies are what SetReactionDataToBoxesAfterAddNew reads back into the boxes.
        ReactionData.AASubject = c.etbSubject.Text
        ReactionData.AADateValue = c.txtDate.Text
        ReactionData.AANotebookNumber = c.etbNotebookNumber.Text
        ReactionData.AAPageNumber = c.txtPageNumber.Text
        ReactionData.AAProjectNumber = c.etbProjectNumber.Text
        ChangingPosition = False
        c = Nothing
    End Sub

#End Region
End Module
