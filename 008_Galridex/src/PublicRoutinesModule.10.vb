' Holds shared reactant and product routines. They convert a solution sample's amount into a
' volume from its density, and warn when a field holds characters that act as search wildcards.
' They also connect the main form to the materials list dialog and map between experimental field
' types, their menu captions and their text. The materials list path starts in either
' MainFormUseListClick overload. Both hand a configured MaterialsListClass to
' MainFormUseListClick_Sub, which publishes it in MatListObjForImportList so ImportMatList can
' answer its import event. It then fills the dialog from the page controls and writes the chosen
' values back into the Reactants or Products lists and the pages. The routines share state through
' CurrentControl, the page collections and those lists.
Imports MaterialsList.MaterialsListClass
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports FENNODEX201
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings
Imports System.Reflection

Partial Module PublicRoutinesModule



    ''' <summary>
    ''' intC is the one-based reactant number, so the list entry is intC - 1. With NoForm set, the
    ''' inputs come from the stored reactant instead of the page controls, and no label is touched.
    ''' </summary>
    Public Sub CalculateSolutionVolumes(intC As Integer, ReaForm As Form, Optional NoForm As Boolean = False)
        'this routine calculates the volume of a solution sample using the density 
        'of the solution and the weight or volume of the sample
        'of the input reactant
        'if no density, no volume calculation

        Dim RowIndex, lblColIndex As Integer
        Dim SolvDensity, AmountWtVol, VolAmount As Single
        Dim DensTXTbox As TextBox
        Dim VolAmountLabel, WtVolAmountLabel As Label
        Try
            If Not NoForm Then
                DensTXTbox = ReactantPages.DensOfSolutionTXTBox(intC)
                VolAmountLabel = ReactantPages.WeightOfSolutionAmountLabel(intC)
                WtVolAmountLabel = ReactantPages.VolumeWtAmountLabel(intC)

                ' Val reads only a leading number, so blank or non-numeric density text becomes 0
                ' and takes the no-density path below.
                SolvDensity = CType(Val(DensTXTbox.Text), Single)
                AmountWtVol = CType(Val(WtVolAmountLabel.Text), Single)
            Else
                ' An empty density string is treated as zero density; any other value is converted
                ' to Single.
                If Reactants(intC - 1).DensOfSolution = "" Then
                    SolvDensity = 0
                Else
                    SolvDensity = Reactants(intC - 1).DensOfSolution
                End If
                AmountWtVol = Reactants(intC - 1).VolumeWtAmount
            End If

            'distinguish between the case where wt/Wt % has been entered or wt/Vol
            If Reactants(intC - 1).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                ' Weight-percent case: volume is amount divided by density, scaled by the unit
                ' factors. With both factors at 1, a density of 1.2 and an amount of 6 give 5. A
                ' zero density makes this Single division give infinity, but the check below exits
                ' before that value is stored.
                VolAmount = CType(1 / SolvDensity * AmountWtVol * WeightFactor / VolumeFactor, Single)
                If SolvDensity = 0 Then
                    ' With no density, the unit-converted amount is stored with its sign flipped
                    ' instead of a volume, and the volume label is blanked.
                    Reactants(intC - 1).WeightOfSolutionAmount = -1 * (AmountWtVol * WeightFactor / VolumeFactor)
                    If Not NoForm Then VolAmountLabel.Text = ""
                    Exit Sub
                End If
            Else
                ' Every other case multiplies amount by density: with both factors at 1, a density
                ' of 1.2 and an amount of 6 give 7.2.
                VolAmount = CType(SolvDensity * AmountWtVol * VolumeFactor / WeightFactor, Single)
                If SolvDensity = 0 Then
                    Reactants(intC - 1).WeightOfSolutionAmount = -1 * (AmountWtVol * VolumeFactor / WeightFactor)
                    If Not NoForm Then VolAmountLabel.Text = ""
                    Exit Sub
                End If
            End If


            ' The label shows the volume rounded to the reaction's density significant figures,
            ' and the same rounded value is what gets stored.
            If Not NoForm Then VolAmountLabel.Text = RoundToSigFig(VolAmount, ReactionData.DensitySigFig)
            ' The stored value is written back only when the list reaches position intC.
            If Reactants.Count < intC Then Exit Sub
            ' RoundToSigFig returns text; an empty result is stored as 0, otherwise the rounded
            ' text is converted back to Single.
            If RoundToSigFig(VolAmount, ReactionData.DensitySigFig) = "" Then
                Reactants(intC - 1).WeightOfSolutionAmount = 0
            Else
                Reactants(intC - 1).WeightOfSolutionAmount = CType(RoundToSigFig(VolAmount, ReactionData.DensitySigFig), Single)
            End If
        Catch exp1 As NullReferenceException
            'do nothing
        Catch exp2 As IndexOutOfRangeException
            'do nothing
        Catch exp As Exception
            ' Missing controls or list slots raise the two exception types above, which are
            ' swallowed silently; anything else goes to the general error routine under this
            ' routine's name.
            GeneralErrorRoutine(exp, "CalculateSolutionVolumes")
        End Try


    End Sub

    ''' <summary>
    ''' ReaProNo is used only in the message text for reactant, product and solvent fields. The
    ''' dialog appears only when at least one listed character is present.
    ''' </summary>
    Public Sub AvoidedCharatersSearch(NameString As String, FieldType As ExperimentalFieldsDataTypes, Optional ReaProNo As Integer = 0)
        'check to see that the avoided characters ', %, [, ], _ are not in the field
        Dim MsgString As String
        ' Becomes True once any character has been added to the message, so later ones are
        ' preceded by a comma.
        Dim ExtraMessage As Boolean = False

        ' The field's description is appended to this opening; a field type not handled in the
        ' Select adds nothing.
        MsgString = "The "

        Select Case FieldType
            Case ExperimentalFieldsDataTypes.notebook_no
                MsgString = MsgString & "Notebook Number "
            Case ExperimentalFieldsDataTypes.product
                MsgString = MsgString & "Product Name for Product " & CType(ReaProNo, String) & " "
            Case ExperimentalFieldsDataTypes.project_no
                MsgString = MsgString & "Project Number "
            Case ExperimentalFieldsDataTypes.reactant
                MsgString = MsgString & "Reactant Name for Reactant " & CType(ReaProNo, String) & " "
            Case ExperimentalFieldsDataTypes.record_no
                MsgString = MsgString & "Record Name "
            Case ExperimentalFieldsDataTypes.solvent
                MsgString = MsgString & "Solvent Name for Solvent " & CType(ReaProNo, String) & " "
            Case ExperimentalFieldsDataTypes.subject
                MsgString = MsgString & "Subject "
            Case ExperimentalFieldsDataTypes.record_page
                MsgString = MsgString & "Page Number "
            Case ExperimentalFieldsDataTypes.record_date
                MsgString = MsgString & "Date "
        End Select

        MsgString = MsgString & "contains the character(s) "

        ' The characters are checked in a fixed order: ', [, ], %, _. For example "a%b_c" produces
        ' "contains the character(s) %, _." whatever their order in the text.
        If NameString.Contains("'") Then
            If ExtraMessage = True Then MsgString = MsgString & ", "
            MsgString = MsgString & "'"
            ExtraMessage = True
        End If


        If NameString.Contains("[") Then
            If ExtraMessage = True Then MsgString = MsgString & ", "
            MsgString = MsgString & "["
            ExtraMessage = True
        End If

        If NameString.Contains("]") Then
            If ExtraMessage = True Then MsgString = MsgString & ", "
            MsgString = MsgString & "]"
            ExtraMessage = True
        End If

        If NameString.Contains("%") Then
            If ExtraMessage = True Then MsgString = MsgString & ", "
            MsgString = MsgString & "%"
            ExtraMessage = True
        End If

        If NameString.Contains("_") Then
            If ExtraMessage = True Then MsgString = MsgString & ", "
            MsgString = MsgString & "_"
            ExtraMessage = True
        End If

        ' The closing period and blank lines are added only when something was found.
        If ExtraMessage = True Then MsgString = MsgString & ". " & vbCr & vbCr

        If ExtraMessage = True Then
            MsgString = MsgString & "The characters [, ], ',%, and _ (underscore character) should be avoided to prevent false hits when searching and problems while using field codes. If you choose to use these characters, remember that when you are searching for a term that might contain one of these characters in the search term, replace the character with a wildcard character (i.e., _, %). If you use the square bracket characters ([]) make sure they are paired to prevent problems with field codes. To seach for a wildcard charater enclose it in square brackets. For example to search for 75% use 75[%]."


            ' OptionalMessages is a reusable message box with a don't-show-again check box.
            Dim TempForm As New OptionalMessages


            With TempForm
                .lblMessage.Text = MsgString
                .Text = "GALRIDEX Avoided Characters"
                .chbDontShow.Checked = False
                .SourceRoutine = "find"
                .ShowDialog()
                ' The setting is set True only when the dialog is closed with OK and the box is
                ' checked; every other close resets it to False.
                If .DialogResult = DialogResult.OK And .chbDontShow.Checked Then
                    ConfigurationValuesToSave.MessageCharaters = True
                Else
                    ConfigurationValuesToSave.MessageCharaters = False
                End If
            End With
        End If


    End Sub


    ''' <summary>
    ''' Runs when the materials list object currently held in MatListObjForImportList raises its
    ''' request to open an import database. The user picks a database, it is opened, and the object
    ''' receives the database name and the loaded import dataset.
    ''' </summary>
    Private Sub ImportMatList() Handles MatListObjForImportList.OpenImportMatListDBFile
        'the new materials list form will set the dsMaterialsList to the imported
        'database so if the reaction database is not dsMaterialsList, then the new 
        'import database has to be opened so that the access commands will work

        Dim LocalMatListFormObject As MaterialsList.MaterialsListClass

        ' The shared field is set in MainFormUseListClick_Sub before the dialog is shown, which is
        ' what ties this handler to the active dialog object.
        LocalMatListFormObject = MatListObjForImportList

        'find the materials list
        Dim DBImportForm As New OpenSQL_DB_Message
        With DBImportForm
            .OpenDBPurpose = OpenSQL_DB_Message.OpenDBPurposeTypes.ImportMatList
            .ShowDialog()
        End With

        'open the chosen materials list database file
        OpenDatabaseFile(OpenDBPurposeTypes.ImportMatList)
        ' Both values are read from shared state that OpenDatabaseFile is expected to have set for
        ' the import purpose.
        LocalMatListFormObject.ImportMatListDBName = ReactionData.CurrentDatabaseImportMatListName
        LocalMatListFormObject.ImportDataset = DataSetSQL_MaterialsListImport

        ' Clearing the local reference leaves the shared field still holding the object.
        LocalMatListFormObject = Nothing
    End Sub

    ''' <summary>
    ''' Unfiltered entry point: the list is bound through the main form's materials binding source,
    ''' and AddToList is passed through to the dialog.
    ''' </summary>
    Public Sub MainFormUseListClick(MatListDataset As dsMaterialsList_SQL_504_Dataset, Optional AddToList As Boolean = False)

        'define a local variable
        Dim LocalMatListFormObject As New MaterialsList.MaterialsListClass

        With LocalMatListFormObject
            .DatasetList = MatListDataset
            .MatListBindingSource = MainForm.MaterialsListBindingSource
            .IsMatListFiltered = False
            MainFormUseListClick_Sub(LocalMatListFormObject, AddToList)
        End With

    End Sub

    ''' <summary>
    ''' Filtered entry point: the caller's DataView is used, and the filtered flag follows the
    ''' global filter setting; AddToList is left at False.
    ''' </summary>
    Public Sub MainFormUseListClick(MatListDataset As dsMaterialsList_SQL_504_Dataset, FilteredDataView As DataView)


        Dim LocalMatListFormObject As New MaterialsList.MaterialsListClass

        With LocalMatListFormObject
            .DatasetList = MatListDataset
            .FilteredDataView = FilteredDataView
            .IsMatListFiltered = GlobalMatListFiltered
            MainFormUseListClick_Sub(LocalMatListFormObject)
        End With


    End Sub

    ''' <summary>
    ''' Shows the materials list dialog for the reactant or product behind CurrentControl. The
    ''' dialog is filled from the current page, saved to the database when the dialog reports
    ''' changes, and on OK its values are copied back into the page and list.
    ''' </summary>
    Private Sub MainFormUseListClick_Sub(NewMatListObj As MaterialsList.MaterialsListClass, Optional AddToList As Boolean = False)
        ' Stored in the shared field so ImportMatList can reach this object while its dialog is
        ' open.
        MatListObjForImportList = NewMatListObj
        With NewMatListObj
            ' Any parent form other than ProductsFormBase is treated as a reactant form, here and
            ' in the copy-back below.
            If CurrentControl.ControlParentForm.GetType.Name <> "ProductsFormBase" Then
                .FromReaForm = True
            Else
                .FromReaForm = False
            End If

            'make the current reactant/product the one that is clicked
            If CurrentControl.ControlIndex = 0 Then
                .CurrentReaProNumber = 1
                .TotalNoOfReaPro = 6
            Else
                .CurrentReaProNumber = CurrentControl.ControlIndex
                .TotalNoOfReaPro = CInt(CurrentControl.ControlParentForm.Tag) * 6
            End If
            ' Cleared before ShowForm so only the dialog itself can request the database save
            ' below.
            .UpdateMatListData = False
            .IsAddToReactant_ProductVisible = True
            .ImportDBNameInitialDirectory = CurrentDBDirectory

            Dim ReaProMatListData As New MaterialsList.MaterialsListClass.ReaProMatListStructure
            SetUpReaProMatListData(ReaProMatListData)
            .ShowForm(ReaProMatListData, AddToList)
            ' The save runs behind a please-wait window and wait cursor; a failed Update is
            ' reported but does not stop the copy-back.
            If .UpdateMatListData Then
                Dim odb = New OpeningDataBase
                With odb
                    .FormText = "Updating Database - Please Wait"
                    Cursor.Current = Cursors.WaitCursor
                    .Show()
                    .Refresh()

                    'call routine to update material list database
                    Try
                        DataTableAdapterSQL_MaterialsList.Update(DataSetSQL_MaterialsList.Materials_List)
                    Catch ex As Exception
                        GeneralErrorRoutine(ex, "UpdateChangesToMatList")
                    End Try
                    .Close()
                    Cursor.Current = Cursors.Default
                End With
            End If

            Dim NameEXPBox As New ExpandTextBox.ExpandTextBox
            Dim FormulaSTXBox As New ScriptTextBox.ScriptTextBox
            Dim DensityEXPBox As New ExpandTextBox.ExpandTextBox
            Dim MolForm_WtLabel As New ExpandLabel.ExpandLabel
            Dim ReactantsDensOfSol As New System.Windows.Forms.TextBox
            ' Read after ShowForm returns, so the copy-back targets whatever entry number the
            ' object holds at that point.
            Dim intReaProNo As Integer = .CurrentReaProNumber


            ' Only an OK result changes the pages and lists; cancelling leaves them as they were,
            ' apart from any database save above.
            If .MatListFormDialogResult = DialogResult.OK Then
                'this should all be done in the routine that uses the values from the
                'material list form.

                'change the values in the form

                Dim TempReaProNo As Integer = -1
                If CurrentControl.ControlParentForm.GetType.Name <> "ProductsFormBase" Then        'reactant data needs to be assigned
                    '   True for Reactants, false for Products
                    If Reactants(intReaProNo - 1) Is Nothing Then   'for case when products are modified but the Reactants array is empty or has not the last value filled
                        Reactants.AddNewReactant()
                        Reactants(Reactants.Count - 1).Number = intReaProNo - 1
                        TempReaProNo = Reactants.Count - 1
                    Else
                        ' List position need not equal Number, so the position is found by
                        ' matching Number. TempReaProNo stays -1 when none matches.
                        For i = 0 To Reactants.Count - 1 'For case where all 6 reactants are input in the Material form
                            If intReaProNo - 1 = Reactants(i).Number Then TempReaProNo = i : Exit For          'intReaProNo - 1 is to adjust for array index which begins with 0
                        Next
                    End If

                    Dim ReaRow As Integer
                    ReaRow = intReaProNo

                    ' The reactant row is selected before its controls are filled.
                    Call SetReactantItem(ReaRow)

                    'put reactant data from the text into reactant text boxes
                    NameEXPBox = CType(ReactantPages.ReaNameEXPBox(ReaRow), ExpandTextBox.ExpandTextBox)
                    NameEXPBox.Text = .ReaProName
                    FormulaSTXBox = CType(ReactantPages.MolFormulaSTXBox(ReaRow), ScriptTextBox.ScriptTextBox)
                    FormulaSTXBox.Rtf = .EmpFormulaRTF
                    DensityEXPBox = CType(ReactantPages.DensityEXPBox(ReaRow), ExpandTextBox.ExpandTextBox)
                    DensityEXPBox.Text = .Density
                    ' The density/concentration mode stored with the material decides the labels.
                    ' Any mode other than weight percent also switches the solvent label to
                    ' solution density.
                    Dim DensConcWtPerLabels As DensConcWtPerLabelTypes = CType(.DensConcWt, DensConcWtPerLabelTypes)
                    ChangeDensConcWtPerLabels(False, CurrentControl.ControlObject, DensConcWtPerLabels, False, False, 1, False)
                    If DensConcWtPerLabels <> DensConcWtPerLabelTypes.weight_percent Then ChangeSolventDensOfSolutionLabels(False, CurrentControl.ControlObject, SolventDensOfSolutionLabelTypes.solution_dens, False)
                    ReactantsDensOfSol = CType(ReactantPages.DensOfSolutionTXTBox(ReaRow), TextBox)
                    ReactantsDensOfSol.Text = .DensOfSol
                    MolForm_WtLabel = CType(ReactantPages.MWtLabels(ReaRow), ExpandLabel.ExpandLabel)
                    ' A zero or non-numeric molecular weight leaves the label blank. Otherwise the
                    ' absolute value is shown, so -150.2 displays as 150.2.
                    If Val(.MoleWt) = 0 Then
                        MolForm_WtLabel.Text = ""
                    Else
                        MolForm_WtLabel.Text = CStr(Math.Abs(.MoleWt))
                    End If

                    'change the ManualMWInput to True if it was set as manual mw when using the material list
                    If Not .ManualMW Then
                        CType(ReactantPages.MFTitleLabel(ReaRow), Label).ForeColor = ClickableLabelColor
                        CType(ReactantPages.MFTitleLabel(ReaRow), Label).Text = "MF"
                        If Reactants(TempReaProNo) IsNot Nothing Then Reactants(TempReaProNo).ManualMWInput = False
                    Else
                        CType(ReactantPages.MFTitleLabel(ReaRow), Label).ForeColor = ManualInputMWColor
                        CType(ReactantPages.MFTitleLabel(ReaRow), Label).Text = "MI"
                        If Reactants(TempReaProNo) IsNot Nothing Then Reactants(TempReaProNo).ManualMWInput = True
                    End If

                ElseIf CurrentControl.ControlParentForm.GetType.Name = "ProductsFormBase" Then      'product data needs to be assigned
                    ' Same slot handling as for reactants. Products get no density fields because
                    ' the product page shows only name, formula and weight.
                    If Products(intReaProNo - 1) Is Nothing Then    'for case when products are modified but the Products array is empty 
                        Products.AddNewProduct()
                        Products(Products.Count - 1).Number = intReaProNo - 1
                        TempReaProNo = Products.Count - 1
                    Else
                        For i = 0 To Products.Count - 1
                            If intReaProNo - 1 = Products(i).Number Then TempReaProNo = i : Exit For          'intReaProNo - 1 is to adjust for array index which begins with 0
                        Next
                    End If

                    Dim ProRow As Integer
                    ProRow = intReaProNo
                    Call SetProductItem(ProRow)

                    'put product data from the text into product text boxes
                    NameEXPBox = CType(ProductPages.ProNameEXPBox(ProRow), ExpandTextBox.ExpandTextBox)
                    NameEXPBox.Text = .ReaProName
                    FormulaSTXBox = CType(ProductPages.MolFormulaSTXBox(ProRow), ScriptTextBox.ScriptTextBox)
                    FormulaSTXBox.Rtf = .EmpFormulaRTF
                    MolForm_WtLabel = CType(ProductPages.MWtLabels(ProRow), ExpandLabel.ExpandLabel)
                    If Val(.MoleWt) = 0 Then
                        MolForm_WtLabel.Text = ""
                    Else
                        MolForm_WtLabel.Text = CStr(Math.Abs(.MoleWt))
                    End If

                    'change the ManualMWInput to True if it was set as manual mw when using the material list
                    If Not .ManualMW Then
                        CType(ProductPages.MFTitleLabel(ProRow), Label).ForeColor = ClickableLabelColor
                        CType(ProductPages.MFTitleLabel(ProRow), Label).Text = "MF"
                        If Products(TempReaProNo) IsNot Nothing Then Products(TempReaProNo).ManualMWInput = False
                    Else
                        CType(ProductPages.MFTitleLabel(ProRow), Label).ForeColor = ManualInputMWColor
                        CType(ProductPages.MFTitleLabel(ProRow), Label).Text = "MI"
                        If Products(TempReaProNo) IsNot Nothing Then Products(TempReaProNo).ManualMWInput = True
                    End If
                End If

                'initiate click the ok button on the main form
                Dim MainOKButtonObject, ReferringObject As Object
                Dim MainOKevents As EventArgs
                MainOKButtonObject = Nothing
                ReferringObject = Nothing
                MainOKevents = Nothing
                MainForm.cmdOK_Click(MainOKButtonObject, MainOKevents)
            End If
        End With
    End Sub


    ''' <summary>
    ''' Fields are reset to blanks first, so anything the branch below does not fill goes to the
    ''' dialog empty. For products that means density, solution density and the density mode.
    ''' </summary>
    Private Sub SetUpReaProMatListData(ByRef ReaProMatListData As ReaProMatListStructure)
        'set the data from the reaction form into the materials list data structure
        'this doesn't look like it changes the actual values.
        With ReaProMatListData
            .DensConWt = 0
            .Density = ""
            .DensOfSol = ""
            .ManualMW = False
            .MiscInfo = ""
            .MolFormula = ""
            .Name = ""
        End With

        Dim RPNum As Integer
        RPNum = CurrentControl.ControlIndex

        ' This also changes the shared CurrentControl, so later code sees index 1 instead of 0.
        If CurrentControl.ControlIndex = 0 Then
            CurrentControl.ControlIndex = 1
            RPNum = 1
        End If

        ' Only a parent form named frOpeningformBase is read as a reactant page; a parent form of
        ' any other type besides ProductsFormBase leaves the structure blank.
        If CurrentControl.ControlParentForm.GetType.Name = "frOpeningformBase" Then
            'this should be for a reactant
            ReaProMatListData.Name = CType(ReactantPages.ReaNameEXPBox(RPNum), ExpandTextBox.ExpandTextBox).Text
            ReaProMatListData.MolFormula = CType(ReactantPages.MolFormulaSTXBox(RPNum), ScriptTextBox.ScriptTextBox).RTF
            ReaProMatListData.Density = CType(ReactantPages.DensityEXPBox(RPNum), ExpandTextBox.ExpandTextBox).Text
            ReaProMatListData.MolWeight = CType(ReactantPages.MWtLabels(RPNum), ExpandLabel.ExpandLabel).Text
            ReaProMatListData.DensOfSol = CType(ReactantPages.DensOfSolutionTXTBox(RPNum), System.Windows.Forms.TextBox).Text
            ' The density mode and manual weight flag live on the list entry, not on a control, so
            ' they are copied only when that reactant exists.
            If Reactants(RPNum - 1) IsNot Nothing Then
                ReaProMatListData.DensConWt = CInt(Reactants(RPNum - 1).DensConcWtPerLabel)
                ReaProMatListData.ManualMW = Reactants(RPNum - 1).ManualMWInput
            End If
        ElseIf CurrentControl.ControlParentForm.GetType.Name = "ProductsFormBase" Then
            'this should be for a product
            ReaProMatListData.Name = CType(ProductPages.ProNameEXPBox(RPNum), ExpandTextBox.ExpandTextBox).Text
            ReaProMatListData.MolFormula = CType(ProductPages.MolFormulaSTXBox(RPNum), ScriptTextBox.ScriptTextBox).RTF
            ReaProMatListData.MolWeight = CType(ProductPages.MWtLabels(RPNum), ExpandLabel.ExpandLabel).Text
            If Products(RPNum - 1) IsNot Nothing Then
                ReaProMatListData.ManualMW = Products(RPNum - 1).ManualMWInput
            End If
        End If
    End Sub


    Public Sub SetReactantsProducts(ReaProObj As Object)
        'count the reaction pages
        Dim NoPages, NoReaPro, MaxReaPro As Integer
        ' The object's runtime type picks which page collection and list are counted; any other
        ' type leaves all three counts at zero.
        If TypeOf ReaProObj Is ReactantClass.Reactants Then       'reactant form is visible
            NoPages = ReactantPages.Count
            NoReaPro = Reactants.Count
            MaxReaPro = NoPages * 6
        ElseIf TypeOf ReaProObj Is ProductClass.Products Then      'product form is visible
            NoPages = ProductPages.Count
            NoReaPro = Products.Count
            MaxReaPro = NoPages * 6
        End If
        'calculate the total number of possible reactants and products

    End Sub


    ''' <summary>
    ''' intReaNo is one-based for reactant, solvent and product fields; other field types ignore it.
    ''' An unhandled field type or data type leaves RData unassigned, so Nothing is returned.
    ''' </summary>
    Public Function GetFieldText(FieldDataType As ExperimentalFieldsDataTypes, Optional ReaProDataType As ReaProExpInfoTypes = Galridex.ReaProExpInfoTypes.All,
                Optional intReaNo As Integer = 0) As String
        Dim RData As String


        Select Case FieldDataType
            Case ExperimentalFieldsDataTypes.reactant  'Reactants
                ' A missing reactant gives an empty string, but a missing reactant under the
                ' solvent field gives Nothing.
                If Reactants(intReaNo - 1) Is Nothing Then Return ""
                Select Case ReaProDataType
                    Case ReaProExpInfoTypes.All
                        ' GetRe1_Data runs first for this reactant and its result is discarded.
                        ' GetRe2_Data takes no arguments, so the text it returns comes from state
                        ' outside the call, and the two calls stay in this order.
                        GetRe1_Data(intReaNo, False)
                        RData = GetRea_Data(intReaNo)
                    Case ReaProExpInfoTypes.N_A
                        GetRe1_Data(intReaNo, False)
                        RData = GetRe2_Data()
                    Case ReaProExpInfoTypes.Nam
                        RData = GetR_Data(intReaNo, False)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.solvent  'solvents
                If IsNothing(Reactants(intReaNo - 1)) Then Return Nothing
                If IsNothing(Reactants(intReaNo - 1).SolventFactor) And IsNothing(Reactants(intReaNo - 1).SolventFactor) Then Return Nothing

                ' A reactant with neither a solvent name nor a solvent factor yields an empty
                ' string. The solvent field has no All form.
                If Reactants(intReaNo - 1).SolventName = "" And Reactants(intReaNo - 1).SolventFactor = 0 Then Return ""
                Select Case ReaProDataType
                    Case ReaProExpInfoTypes.N_A
                        RData = GetSol_Data(intReaNo, False)
                    Case ReaProExpInfoTypes.Nam
                        RData = GetS_Data(intReaNo, False)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.product  'Products
                If Products(intReaNo - 1) Is Nothing Then Return ""
                Select Case ReaProDataType
                    Case ReaProExpInfoTypes.All
                        RData = GetPro_Data(intReaNo, False)
                    Case ReaProExpInfoTypes.N_A
                        RData = GetPr_Data(intReaNo, False)
                    Case ReaProExpInfoTypes.Nam
                        RData = GetP_Data(intReaNo, False)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.record_no  'sub name
                RData = GetRxnName_Data()
            Case ExperimentalFieldsDataTypes.record_page  'page no
                RData = GetPageNo_Data()
            Case ExperimentalFieldsDataTypes.subject  'subject
                RData = GetSubject_Data()
            Case ExperimentalFieldsDataTypes.notebook_no
                RData = GetNotebookNo_Data()
            Case ExperimentalFieldsDataTypes.notebook_no_page_no
                RData = GetNotebookNo_PageNo_Data()
            Case ExperimentalFieldsDataTypes.project_no
                RData = GetProjectNo_Data()
            Case ExperimentalFieldsDataTypes.record_date
                RData = GetDate_Data()
            Case Else
        End Select

        Return RData

    End Function


    ''' <summary>
    ''' Each match must start after position 0, so the first letter is left off every key. This way
    ''' "&amp;Date" still matches "ate" at index 2. Checks run in order and the first hit wins. Text
    ''' matching none returns the enum's zero value.
    ''' </summary>
    Public Function GetFieldType(InputString As String) As ExperimentalFieldsDataTypes
        'input a string and get back the field type

        If InputString.IndexOf("eactant") > 0 Then
            Return ExperimentalFieldsDataTypes.reactant
        ElseIf InputString.IndexOf("roduct") > 0 Then
            Return ExperimentalFieldsDataTypes.product
        ElseIf InputString.IndexOf("otebook Number") > 0 Then
            Return ExperimentalFieldsDataTypes.notebook_no
        ElseIf InputString.IndexOf("otebook No-Page No") > 0 Then
            Return ExperimentalFieldsDataTypes.notebook_no_page_no
        ElseIf InputString.IndexOf("ject Number") > 0 Then
            Return ExperimentalFieldsDataTypes.project_no
        ElseIf InputString.IndexOf("ate") > 0 Then
            Return ExperimentalFieldsDataTypes.record_date
        ElseIf InputString.IndexOf("ecord Number") > 0 Then
            Return ExperimentalFieldsDataTypes.record_no
        ElseIf InputString.IndexOf("age Number") > 0 Then
            Return ExperimentalFieldsDataTypes.record_page
        ElseIf InputString.IndexOf("ubject") > 0 Then
            Return ExperimentalFieldsDataTypes.subject
        ElseIf InputString.IndexOf("olvent") > 0 Then
            Return ExperimentalFieldsDataTypes.solvent
        End If
    End Function

    ''' <summary>
    ''' Reactant, product and solvent captions lose their three-character prefix, keeping the
    ''' following space: "Nam Product 2" becomes " Product 2". Any other caption only loses its
    ''' ampersand accelerators, so "Pro&amp;ject Number" becomes "Project Number".
    ''' </summary>
    Public Function GetFieldName(MenuItemText As String) As String

        'get the field name from the menu name
        If MenuItemText.IndexOf("Reactant") > 0 Or MenuItemText.IndexOf("Product") > 0 Or MenuItemText.IndexOf("Solvent") > 0 Then
            Return MenuItemText.Substring(3)
        Else
            Return MenuItemText.Replace("&", "")
        End If
    End Function

    ''' <summary>
    ''' Builds the menu captions that GetFieldName and GetFieldType parse. The ampersands mark
    ''' keyboard accelerators, and reactant, product and solvent captions get an All, N&amp;A or Nam
    ''' prefix followed by the index. A combination not listed, such as All for a solvent, returns
    ''' Nothing.
    ''' </summary>
    Public Function GetFieldNameByType(ExpFieldType As ExperimentalFieldsDataTypes, Optional DataInfoType As ReaProExpInfoTypes = ReaProExpInfoTypes.All, Optional ReaIndex As Integer = 0) As String


        'this needs to add and make dynamic the correct name for the reactant, product and solvent


        Select Case ExpFieldType
            Case ExperimentalFieldsDataTypes.reactant
                Select Case DataInfoType
                    Case ReaProExpInfoTypes.All
                        GetFieldNameByType = "All Reactant " & CStr(ReaIndex)
                    Case ReaProExpInfoTypes.N_A
                        GetFieldNameByType = "N&A Reactant " & CStr(ReaIndex)
                    Case ReaProExpInfoTypes.Nam
                        GetFieldNameByType = "Nam Reactant " & CStr(ReaIndex)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.product
                Select Case DataInfoType
                    Case ReaProExpInfoTypes.All
                        GetFieldNameByType = "All Product " & CStr(ReaIndex)
                    Case ReaProExpInfoTypes.N_A
                        GetFieldNameByType = "N&A Product " & CStr(ReaIndex)
                    Case ReaProExpInfoTypes.Nam
                        GetFieldNameByType = "Nam Product " & CStr(ReaIndex)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.notebook_no
                GetFieldNameByType = "&Notebook Number"
            Case ExperimentalFieldsDataTypes.notebook_no_page_no
                GetFieldNameByType = "N&otebook No-Page No"
            Case ExperimentalFieldsDataTypes.project_no
                GetFieldNameByType = "Pro&ject Number"
            Case ExperimentalFieldsDataTypes.record_date
                GetFieldNameByType = "&Date"
            Case ExperimentalFieldsDataTypes.record_no
                GetFieldNameByType = "R&ecord Number"
            Case ExperimentalFieldsDataTypes.record_page
                GetFieldNameByType = "P&age Number"
            Case ExperimentalFieldsDataTypes.solvent
                Select Case DataInfoType
                    Case ReaProExpInfoTypes.N_A
                        GetFieldNameByType = "N&A Solvent " & CStr(ReaIndex)
                    Case ReaProExpInfoTypes.Nam
                        GetFieldNameByType = "Nam Solvent " & CStr(ReaIndex)
                    Case Else
                End Select
            Case ExperimentalFieldsDataTypes.subject
                GetFieldNameByType = "&Subject"
        End Select
    End Function

End Module
