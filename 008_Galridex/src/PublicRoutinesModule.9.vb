' Supports a reaction-recording program: it writes pending export data set changes to the
' database, turns a picture box image into bytes, renumbers materials, trims duplicate rows, shows
' list messages and recalculates reaction amounts. The calculations share module state: BaseValue,
' the Reactants and Products collections, MolesFactor, WeightFactor and VolumeFactor, and the
' controls on ReactantPages and ProductPages. Rows sit on pages of six, so row n belongs to page
' (n - 1) \ 6 + 1. ReactantsOKCalculate sets BaseValue.Equiv and MolesFactor before it calls
' CalculateAmounts. CalculateAmounts then calls CalculateMoles_WeightsAmounts,
' CalculateDens_Conc_WtPer and CalculateSolutionVolumes for each row, and each writes into both
' the labels and the collection items.
Imports System.Drawing.Printing
Imports Galridex.PublicVariablesModule
Imports System.Drawing.Imaging
Imports RTBExVB
Imports System.IO

Partial Module PublicRoutinesModule

#Region " General Routines"

#Region " Save Structure to Database"


    ''' <summary>
    ''' Works on the data set and table adapters of ExportRecordsForm. It copies the deleted, added
    ''' and modified Reactants and Products rows into separate tables and writes them in a fixed
    ''' order: deleted reactants and products first, then every pending change to Reactions, then
    ''' added and modified reactants and products. Child rows are therefore removed before Reactions
    ''' rows are deleted, and new child rows are written after their Reactions rows are stored. The
    ''' function returns True when all writes succeed and False after any error.
    ''' </summary>
    Public Function UpdateExportDatabase(Optional ByVal ReactionsOnly As Boolean = False) As Boolean

        Dim DataSetExport As New dsExportDB
        Dim dtExportReactants As dsExportDB_SQL_504_Dataset.ReactantsDataTable
        Dim dtExportProducts As dsExportDB_SQL_504_Dataset.ProductsDataTable

        With ExportRecordsForm

            Try

                ' deleted reactants' table
                dtExportReactants = New dsExportDB_SQL_504_Dataset.ReactantsDataTable
                ' GetChanges returns a separate table that holds only the rows in the given state,
                ' or Nothing when there are none, which is why every Update below is guarded by
                ' IsNot Nothing. The empty table built on the line before is replaced by this
                ' result.
                dtExportReactants = CType(.DataSetSQL_ExportDB.Reactants.GetChanges(DataRowState.Deleted),  _
                 dsExportDB_SQL_504_Dataset.ReactantsDataTable)

                ' Special Reactants' table to handle duplicate reactants
                Dim dtExportReactants_2 As dsExportDB_SQL_504_Dataset.ReactantsDataTable
                dtExportReactants_2 = New dsExportDB_SQL_504_Dataset.ReactantsDataTable
                ' Added rows are kept apart from deleted ones so they can be sent after the
                ' Reactions update instead of before it.
                dtExportReactants_2 = CType(.DataSetSQL_ExportDB.Reactants.GetChanges(DataRowState.Added),  _
                 dsExportDB_SQL_504_Dataset.ReactantsDataTable)

                ' Special Reactants' table specially to handle duplicate reactants
                Dim dtExportReactants_3 As dsExportDB_SQL_504_Dataset.ReactantsDataTable
                dtExportReactants_3 = New dsExportDB_SQL_504_Dataset.ReactantsDataTable
                dtExportReactants_3 = CType(.DataSetSQL_ExportDB.Reactants.GetChanges(DataRowState.Modified),  _
                 dsExportDB_SQL_504_Dataset.ReactantsDataTable)


                ' deleted products' table
                dtExportProducts = New dsExportDB_SQL_504_Dataset.ProductsDataTable
                dtExportProducts = CType(.DataSetSQL_ExportDB.Products.GetChanges(DataRowState.Deleted), _
                                 dsExportDB_SQL_504_Dataset.ProductsDataTable)

                Dim dtExportProducts_2 As dsExportDB_SQL_504_Dataset.ProductsDataTable
                dtExportProducts_2 = New dsExportDB_SQL_504_Dataset.ProductsDataTable
                dtExportProducts_2 = CType(.DataSetSQL_ExportDB.Products.GetChanges(DataRowState.Added), _
                                 dsExportDB_SQL_504_Dataset.ProductsDataTable)


                Dim dtExportProducts_3 As dsExportDB_SQL_504_Dataset.ProductsDataTable
                dtExportProducts_3 = New dsExportDB_SQL_504_Dataset.ProductsDataTable
                dtExportProducts_3 = CType(.DataSetSQL_ExportDB.Products.GetChanges(DataRowState.Modified), _
                                 dsExportDB_SQL_504_Dataset.ProductsDataTable)

                Try
                    ' Updating a GetChanges copy writes those rows, but the original data set
                    ' still shows them as pending. Only the AcceptChanges call at the end of this
                    ' block clears them.
                    If dtExportReactants IsNot Nothing Then .DataTableAdapterSQL_ExportReactants.Update(dtExportReactants)
                    If dtExportProducts IsNot Nothing Then .DataTableAdapterSQL_ExportProducts.Update(dtExportProducts)

                    ' This update will represent the reactions that have to be updated plus the ones that are
                    ' supposed to be deleted.
                    .DataTableAdapterSQL_ExportDB.Update(.DataSetSQL_ExportDB.Reactions)


                    ' These run only after Reactions has been updated, so added or modified
                    ' reactant and product rows reach the database after their reaction rows.
                    If dtExportReactants_2 IsNot Nothing Then .DataTableAdapterSQL_ExportReactants.Update(dtExportReactants_2)
                    If dtExportReactants_3 IsNot Nothing Then .DataTableAdapterSQL_ExportReactants.Update(dtExportReactants_3)

                    If dtExportProducts_2 IsNot Nothing Then .DataTableAdapterSQL_ExportProducts.Update(dtExportProducts_2)
                    If dtExportProducts_3 IsNot Nothing Then .DataTableAdapterSQL_ExportProducts.Update(dtExportProducts_3)

                    ' This is only reached when every update succeeded. After an error the data
                    ' set keeps its pending changes, and False tells the caller that the export
                    ' stopped.
                    .DataSetSQL_ExportDB.AcceptChanges()

                Catch ex As Exception
                    ' An update failure ends here: the user sees a message, False is returned, and
                    ' the Finally block still closes the connections. The outer Catch is not
                    ' reached in this case.
                    MessageBox.Show("An error occured during the Update process")
                    Return False
                Finally
                    ' Runs whether or not the updates succeeded. It releases the reactant change
                    ' copies and closes all three adapter connections, so the next export opens
                    ' them again.
                    If dtExportReactants IsNot Nothing Then dtExportReactants.Dispose()
                    If dtExportReactants_2 IsNot Nothing Then dtExportReactants_2.Dispose()
                    If dtExportReactants_3 IsNot Nothing Then dtExportReactants_3.Dispose()

                    .DataTableAdapterSQL_ExportReactants.Connection.Close()
                    .DataTableAdapterSQL_ExportProducts.Connection.Close()
                    .DataTableAdapterSQL_ExportDB.Connection.Close()
                End Try

                ' ExportMaterialsList is a module flag. The materials list is written only after
                ' the reaction data has been saved. It sits outside the inner Try, so an error
                ' here goes to GeneralErrorRoutine and the function returns False at the end.
                If ExportMaterialsList Then
                    .DataTableAdapterSQL_ExportMaterialsList.Update(.DataSetSQL_ExportDB.Materials_List)
                End If

                .DataTableAdapterSQL_ExportDB.Connection.Close()
                Return True
            Catch ex As Exception
                GeneralErrorRoutine(ex, "UpdateExportDatabase")
            End Try
        End With
        ' Reached only after the outer Catch has handled an exception.
        Return False
    End Function

    ''' <summary>
    ''' Returns the bytes of the picture box image. A Bitmap is encoded as BMP. A Metafile is cloned
    ''' and converted by ClipboardMetafileHelper. The function returns Nothing when the box is
    ''' empty, when the image is another kind, or when an error occurs.
    ''' </summary>
    Public Function SaveStructureToDB(ByVal StrPictureBox As PictureBox) As Byte()
        ' Procedure takes the image and bytestream the image

        Dim Picture As Image
        Dim imgstream As New IO.MemoryStream

        With StrPictureBox

            If .Image Is Nothing Then Return Nothing
            Picture = .Image
            Try
                ' The match is on the exact runtime type name. Any other Image type skips both
                ' branches and reaches the final Return Nothing.
                If Picture.GetType().Name = "Bitmap" Then
                    'if the image is a bitmap we can bytestream it directly
                    Dim bmpimage As Bitmap = _
                    CType(Picture, Bitmap)

                    ' Save the image format to a stream in
                    ' memory.
                    bmpimage.Save(imgstream, ImageFormat.Bmp)
                    ' Save leaves the stream positioned at its end. Without rewinding, Read would
                    ' copy no bytes and the array would stay all zeros.
                    imgstream.Position = 0

                    ' Read the stream to a byte array.
                    Dim RegPic As Byte() = _
                        New Byte(CInt(imgstream.Length) - 1) {}

                    ' The array is sized to the stream length, and one Read on a MemoryStream
                    ' fills it completely. CInt limits this to images under 2 GB.
                    imgstream.Read(RegPic, 0, CInt(imgstream.Length))

                    Return RegPic

                ElseIf Picture.GetType().Name = "Metafile" Then

                    ' The clone, not the displayed image, is handed to the helper, so whatever the
                    ' helper does to the metafile leaves the picture box's own image untouched.
                    Dim regimage As Metafile = _
                      CType(Picture, Metafile)

                    ' create a clone of the original
                    Dim newimage As Metafile = _
                     CType(regimage.Clone(), Metafile)

                    Dim metafileImage As Metafile = newimage

                    ' turn the cloned metafile to a byte array
                    Return ClipboardMetafileHelper.GetMetafileBytes(metafileImage)

                End If
            Catch ex As Exception
                GeneralErrorRoutine(ex, "SaveStructureToDB")
                Return Nothing

            End Try

            Return Nothing
        End With

    End Function


#End Region

#Region " Miscellaneous Routines"


    ''' <summary>
    ''' Gives consecutive zero-based numbers to the reactants that IsReactantPresent accepts, using
    ''' the 1-based row number. Absent rows keep their old Number. For example, with three reactants
    ''' and the second absent, the first gets 0, the second is untouched and the third gets 1.
    ''' </summary>
    Public Sub SetReactantNumbers()
        Dim numb As Integer = 0

        ' This puts the real sample numbers into the reaction for the table tab
        For i As Integer = 0 To Reactants.Count - 1
            If IsReactantPresent(i + 1) Then
                Reactants.Item(i).Number = numb
                numb = numb + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works the same way for products: each present product gets the next number from 0 upward,
    ''' and absent ones are skipped without changing their Number.
    ''' </summary>
    Public Sub SetProductNumbers()
        Dim numb As Integer = 0

        ' This puts the real sample numbers into the reaction for the table tab
        For i As Integer = 0 To Products.Count - 1

            If IsProductPresent(i + 1) Then
                Products.Item(i).Number = numb
                numb = numb + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps the first row for each value in colName and removes every later row with the same
    ''' value. The same table it was given is changed and returned. For example, values A, B, A, C,
    ''' B leave A, B, C, and the third and fifth rows are dropped.
    ''' </summary>
    Public Function RemoveDuplicateRows( _
                     ByVal dTable As DataTable, ByVal colName As String) As DataTable
        ' Removes any duplicate rows from the data table
        Dim hTable As New Hashtable()

        Dim duplicateList As New ArrayList()

        ' Add list of all the unique values to the hashtable.
        ' Add the duplicates to another arraylist.
        Dim datRow As DataRow
        ' Duplicates are only collected during this loop, because removing rows from dTable.Rows
        ' while enumerating it would make the enumerator throw. DBNull is a single key, so rows
        ' with DBNull in the column count as duplicates of each other.
        For Each datRow In dTable.Rows
            If hTable.Contains(datRow(colName)) Then
                duplicateList.Add(datRow)
            Else
                hTable.Add(datRow(colName), String.Empty)
            End If
        Next

        'Now go through the datTable and delete every row in the duplicate list.
        Dim datRow2 As DataRow
        For Each datRow2 In duplicateList
            ' Rows.Remove takes the row out of the table instead of marking it Deleted, so a later
            ' adapter update would not delete it from the database.
            dTable.Rows.Remove(datRow2)
        Next

        Return dTable

    End Function

    ''' <summary>
    ''' Assumes the reaction table sits at position 2 of the search data set. The replacement is
    ''' appended at the end, so the rename below reaches it only when the set held exactly three
    ''' tables. NewRxnTable must not already belong to another DataSet, or Tables.Add throws.
    ''' </summary>
    Public Sub ReplaceReactionTable(ByVal SearchDataSetCurrent As DataSet, _
                                     ByVal NewRxnTable As DataTable)
        ' this sub replaces the reaction table from the resulting search data set.
        With SearchDataSetCurrent
            .Tables.Remove(.Tables(2))
            .Tables.Add(NewRxnTable)
            .Tables(2).TableName = "Reactions"
        End With
        Exit Sub
    End Sub

    ''' <summary>
    ''' List number 0 names the Find/Search list, and any other number names a numbered list. For
    ''' example, 3 produces "Search List 3 was read in from a file…".
    ''' </summary>
    Sub ReadFromFileShowListTableMessage(ByVal ListNumber As Integer)
        Dim message As String
        Dim List As String

        ' Populate the table and display the messages
        If ListNumber = 0 Then
            List = "The Find/Search List"
        Else
            List = "Search List " & ListNumber
        End If
        message = List & " was read in from a file and cannot be " & _
          "viewed in a table format. However, if you regenerate " & _
          "the list using one of the query options, you will then " & _
          "be able to view the list in a table format."
        MessageBox.Show(message)

    End Sub

    Sub ListLogicTableMessage(ByVal SetFindListNumber As Integer)
        Dim message As String

        ' Populate the table and display the messages
        message = "List " & SetFindListNumber & " was created using " & _
        "List Logic. This type of list cannot be viewed in table format."
        MessageBox.Show(message)

    End Sub


    ''' <summary>
    ''' Supplies the column part of a SELECT on the Reactions table. Callers add the FROM and WHERE
    ''' parts. The brackets are needed because several column names contain spaces.
    ''' </summary>
    Public Function SelectFields() As String
        Dim SelectString As String
        SelectString = "Reactions.[Reaction Name], Reactions.[PrimaryKey], " _
          & "Reactions.[Subject], Reactions.[Date], Reactions.[Experimental], " _
          & "Reactions.[Notebook Number], Reactions.[Project Number]"
        Return SelectString
    End Function


    ''' <summary>
    ''' With a form, it refreshes BaseValue.Equiv from the base row's equivalence box and sets
    ''' MolesFactor to 1000 for millimoles or 1 otherwise. On page 1 it also writes the base amount
    ''' into the base row, then recalculates page ReaFormNo. With NoForm, it recalculates only the
    ''' reactants that lie beyond the pages. It does nothing when there are no reactants.
    ''' </summary>
    Sub ReactantsOKCalculate(ByVal ReaFormNo As Integer, _
      Optional ByVal NoForm As Boolean = False)

        Dim ReacForm As ReactantPagesClass

        If Reactants.Count = 0 Then Exit Sub

        Try

            If Not NoForm Then ReacForm = ReactantPages

            ' It should calculate everything in the reactants up to this page.

            If Not NoForm Then

                ' The base reactant must be on the first page (rows 1 to 6), so an index above 6
                ' falls back to row 1.
                If BaseValue.Index > 6 Then BaseValue.Index = 1

                With ReacForm

                    Dim Index As Integer = BaseValue.Index

                    BaseValue.Equiv = CSng(Val(CType(.EquivalenceEXPBox(Index), ExpandTextBox.ExpandTextBox).Text))
                    If ReactionData.MolesLabel = MolesLabelTypes.millimoles Then
                        MolesFactor = 1000
                    Else
                        MolesFactor = 1
                    End If

                    If ReaFormNo = 1 Then
                        If BaseValue.BaseValueVolNotWeight Then
                            CType(.VolumeWtAmountLabel(Index), Label).Text = BaseValue.Amount
                            ' Controls are indexed by the 1-based row number, while Reactants is
                            ' zero-based, hence Index - 1.
                            Reactants(Index - 1).VolumeWtAmount = CSng(Val(BaseValue.Amount))
                        Else
                            CType(.WeightAmountLabel(Index), Label).Text = BaseValue.Amount
                            ' The base amount decides which field it fills: VolumeWtAmount when
                            ' the base is given by volume, or WeightAmount, scaled by
                            ' WeightFactor, when it is given by weight.
                            Reactants(Index - 1).WeightAmount = CSng(Val(BaseValue.Amount) * WeightFactor)
                        End If
                        CalculateAmounts(ReactantPages(0))

                    Else
                        CalculateAmounts(ReactantPages(ReaFormNo - 1))
                    End If

                End With
            End If

            If NoForm Then
                CalculateAmounts(Nothing, True)
            End If

        Catch ex As NullReferenceException

        Catch ex As Exception
            GeneralErrorRoutine(ex, "ReactantsOKCalculate")

        End Try


    End Sub


    Sub ProductsOKCalculate(ByVal ProFormNo As Integer, _
        Optional ByVal NoForm As Boolean = False)

        ' ProFormNo is the 1-based product page number. ReaValues False makes CalculateAmounts and
        ' CalculateMoles_WeightsAmounts take their product branches.
        If ProFormNo = 0 Then
            CalculateAmounts(Nothing, NoForm, False)
        Else
            CalculateAmounts(ProductPages(ProFormNo - 1), NoForm, False)
        End If

    End Sub

    ''' <summary>
    ''' With a form, it recalculates the six rows of that page. The page number is read from the
    ''' form's Tag. For example, Tag 2 covers rows 7 to 12, capped at the material count, so 9
    ''' reactants give rows 7 to 9. With NoForm, it covers the rows after the last page: 2 reactant
    ''' pages and 15 reactants give rows 13 to 15.
    ''' </summary>
    Sub CalculateAmounts( _
        ByVal ReaProForm As Form, _
        Optional ByVal NoForm As Boolean = False, _
        Optional ByVal ReaValues As Boolean = True)

        Dim StartIndexForFind As Integer
        Dim IntC As Integer
        Dim Rows As Integer

        If Not NoForm Then

            ' Configure variables for looping
            If TypeOf ReaProForm Is frOpeningformBase Then
                ' The cast back into the Form variable changes nothing. It only selects which
                ' collection sets the row count: reactants for reactant pages, products for
                ' everything else.
                ReaProForm = CType(ReaProForm, frOpeningformBase)
                StartIndexForFind = CInt(ReaProForm.Tag)
                Rows = Reactants.Count
            Else
                ReaProForm = CType(ReaProForm, ProductsFormBase)
                StartIndexForFind = CInt(ReaProForm.Tag)
                Rows = Products.Count
            End If

            Dim IndexStart As Integer = (StartIndexForFind - 1) * 6 + 1
            Dim IndexTo As Integer = IndexStart + 5

            ' Keeps the loop on the rows that exist. On a partly filled last page, it stops at the
            ' final material instead of at the sixth slot.
            If Rows > IndexTo Then Rows = IndexTo

            ' Reactant rows get moles and weight, then density, concentration or weight percent,
            ' then solution volume. Product rows only get moles and yield.
            For IntC = IndexStart To Rows

                If TypeOf ReaProForm Is frOpeningformBase Then

                    ' First determine whether it is the base value.
                    If IntC = BaseValue.Index And StartIndexForFind = 1 Then
                        SetBaseValueMolesAmount()
                        CalculateDens_Conc_WtPer(IntC, ReaProForm)
                        Reactants.Item(IntC - 1).MolesAmount = _
                            BaseValue.MolesAmount * MolesFactor
                        CalculateSolutionVolumes(IntC, ReaProForm)
                        If Not BaseValue.BaseValueVolNotWeight Then
                            Reactants.Item(IntC - 1).WeightAmount = _
                                CSng(Val(BaseValue.Amount))
                        Else
                            CalculateMoles_WeightsAmounts(IntC, ReaProForm)
                        End If
                        ' The base row has had its own calculation above. IntC is moved on so the
                        ' next row is handled in this same pass, and Next then moves past that row
                        ' too. Exit For stops at the end of the page or after the last material.
                        IntC = IntC + 1
                        If IntC > Rows Then Exit For
                    End If

                    CalculateMoles_WeightsAmounts(IntC, ReaProForm)
                    CalculateDens_Conc_WtPer(IntC, ReaProForm)
                    CalculateSolutionVolumes(IntC, ReaProForm)

                Else
                    CalculateMoles_WeightsAmounts(IntC, ReaProForm)
                End If
            Next
        End If
        If NoForm Then

            ' Since it is based on changes in master per form, needs to proccess every
            ' material in every form when called from Master

            ' Configure variables for looping
            If ReaValues Then
                ' Rows placed on pages were handled from their forms, so this starts at the first
                ' row past the last page. When every row is on a page, the range is empty.
                StartIndexForFind = (ReactantPages.Count) * 6 + 1
                Rows = Reactants.Count
            Else
                StartIndexForFind = (ProductPages.Count) * 6 + 1
                Rows = Products.Count
            End If

            For IntC = StartIndexForFind To Rows
                ' With no form, every value is read from and written to the Reactants or Products
                ' items instead of page controls.
                CalculateMoles_WeightsAmounts(IntC, Nothing, False, NoForm, ReaValues)
                If ReaValues Then
                    CalculateDens_Conc_WtPer(IntC, Nothing, ReaValues)
                    CalculateSolutionVolumes(IntC, Nothing, ReaValues)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' For a reactant row: moles = base moles / base equiv × row equiv, and weight = moles × MW.
    ''' For example, 0.01 base moles at 1 equiv, a row equiv of 1.5 and MW 100 give 0.015 moles and
    ''' a weight of 1.5. With MolesFactor 1000, the stored and shown moles are 15. For a product
    ''' row, moles come from the entered weight, and the yield and theoretical yield are derived
    ''' from the base values.
    ''' </summary>
    Sub CalculateMoles_WeightsAmounts( _
        ByVal intC As Integer, _
        ByVal ReaProForm As Form, _
        Optional ByVal CalcBinding As Boolean = False, _
        Optional ByVal NoForm As Boolean = False, _
         Optional ByVal ReaValues As Boolean = True)

        Dim Index As Integer
        Dim MolesCalculated As Single
        Dim Rows As Integer
        Dim MolecularWeight As Single
        Dim TempMoles As Single
        Dim Moles As Single

        ' ReaProFormClosing is used up once. The next form-driven call clears it and skips all
        ' calculation, while NoForm calls ignore it.
        If ReaProFormClosing And Not NoForm Then
            ReaProFormClosing = False

            Exit Sub
        End If


        SetBaseValueMolesAmount()
        ' A zero base equivalence would divide by zero, so every reactant's moles, and therefore
        ' weight, becomes 0 instead.
        If BaseValue.Equiv = 0 Then
            MolesCalculated = 0
        Else
            MolesCalculated = BaseValue.MolesAmount / BaseValue.Equiv
        End If

        ' When a form is given, its type overrides the ReaValues argument: reactant pages force
        ' the reactant branch, and any other form forces the product branch.
        If Not NoForm Then
            If TypeOf ReaProForm Is frOpeningformBase Then
                ReaValues = True
            Else
                ReaValues = False
            End If
        End If

        If ReaValues Then
            Dim Weight As Single
            Dim MolesLabel As Label
            Dim WeightLabel As Label

            If Not NoForm Then
                ReaProForm = CType(ReaProForm, frOpeningformBase)

                Index = CInt(ReaProForm.Tag)
                Moles = MolesCalculated * CSng(Val(CType(ReactantPages.EquivalenceEXPBox(intC),  _
                 ExpandTextBox.ExpandTextBox).Text))
                MolecularWeight = CSng(Val(CType(ReactantPages.MWtLabels(intC),  _
                 ExpandLabel.ExpandLabel).Text))
                MolesLabel = CType(ReactantPages.MolesAmountLabel(intC), Label)
                WeightLabel = CType(ReactantPages.WeightAmountLabel(intC), Label)

            Else
                Moles = CSng(MolesCalculated * Reactants.Item(intC - 1).Equivalence)
                MolecularWeight = CSng(Reactants.Item(intC - 1).MolWeight)

            End If

            ' Calculate the Weight in grams
            Weight = Moles * MolecularWeight

            Rows = Reactants.Count   ' Rows defines the total number of 
            ' Reactants.

            If Not NoForm Then
                ' Zero moles and zero weight are shown as blank labels instead of "0".
                If Moles = 0 Then
                    MolesLabel.Text = ""
                Else
                    MolesLabel.Text = RoundToSigFig(Moles * MolesFactor, ReactionData.ReactantSigFig)
                End If

                If Not NoForm Then
                    If Weight = 0 Then
                        WeightLabel.Text = ""
                    Else
                        WeightLabel.Text = RoundToSigFig(Weight / WeightFactor, _
                            ReactionData.ReactantSigFig)
                    End If
                End If
            End If

            ' Labels are updated even past the last reactant, but nothing is stored when no
            ' Reactants item exists for the row.
            If intC > Rows Then Exit Sub

            Reactants.Item(intC - 1).MolesAmount = Moles * MolesFactor
            Reactants.Item(intC - 1).WeightAmount = Weight / WeightFactor

        Else
            Dim TheoreticalYield As Single
            Dim Yieldp As Single
            Dim ErrorFlag As Boolean
            Dim MolesLabel As Label
            Dim equiv As Single

            If Not NoForm Then

                ReaProForm = CType(ReaProForm, ProductsFormBase)

                Index = CInt(ReaProForm.Tag)
                MolecularWeight = CSng(Val(CType(ProductPages.MWtLabels(intC),  _
                 ExpandLabel.ExpandLabel).Text))
                MolesLabel = CType(ProductPages.MolesAmount(intC), Label)

            Else
                MolecularWeight = CSng(Products.Item(intC - 1).MolWeight)
            End If

            Rows = Products.Count

            ' A zero molecular weight would divide by zero. The row is left exactly as it was,
            ' with no moles, yield or labels changed.
            If MolecularWeight = 0 Then
                Exit Sub
            End If

            If NoForm Then
                Moles = CSng(Val(Products.Item(intC - 1).WeightAmount) * WeightFactor / MolecularWeight)
                equiv = CSng(Products.Item(intC - 1).Equivalence)
                Products.Item(intC - 1).MolesAmount = Moles * MolesFactor
            Else
                Moles = CSng(Val(CType(ProductPages.WeightAmount(intC),  _
                TextBox).Text)) * WeightFactor / MolecularWeight
                MolesLabel.Text = RoundToSigFig(Moles * MolesFactor, _
                  ReactionData.ReactantSigFig)
                equiv = CSng(Val(CType(ProductPages.EquivalenceEXPBox(intC),  _
                  ExpandTextBox.ExpandTextBox).Text))
                Products.Item(intC - 1).MolesAmount = Moles * MolesFactor
            End If
            ' if the product equivalence is 0 then base value mwt doesn't contribute

            If equiv * BaseValue.Equiv *  _
            BaseValue.MolesAmount = 0 Then
                ' Reached when the product equivalence, the base equivalence or the base moles is
                ' zero, any of which would divide by zero below. The moles and theoretical yield
                ' labels are blanked, and the stored theoretical yield becomes 0.
                Yieldp = 0
                TheoreticalYield = 0
                ErrorFlag = True

                If Not NoForm Then
                    MolesLabel.Text = ""
                    CType(ProductPages.TheoYield(intC), Label).Text = ""
                End If
                Products.Item(intC - 1).MolesAmount = Moles * MolesFactor
                Products.Item(intC - 1).TheoYield = 0

            Else

                ' Evaluated left to right as ((moles / base moles) × 100 / equiv) × base equiv.
                ' For example, 0.008 product moles against 0.01 base moles at equivalences of 1
                ' gives 80. The theoretical yield for MW 200 and WeightFactor 1 is 0.01 × 200 = 2,
                ' and the actual weight of 0.008 × 200 = 1.6 matches that 80%.
                Yieldp = CSng(Moles / BaseValue.MolesAmount * 100 / equiv * BaseValue.Equiv)
                TheoreticalYield = CSng((BaseValue.MolesAmount * equiv / BaseValue.Equiv * MolecularWeight) _
                    / WeightFactor)

                If Not NoForm Then
                    If Yieldp = 0 Then
                        CType(ProductPages.Yield(intC), Label).Text = ""
                    Else
                        ' The yield percent is rounded to two decimal places, while the
                        ' theoretical yield uses the reactant significant-figure setting.
                        CType(ProductPages.Yield(intC),  _
                         Label).Text = CStr(System.Math.Round(CDbl(Yieldp), 2))
                    End If
                    CType(ProductPages.TheoYield(intC), Label).Text = RoundToSigFig(TheoreticalYield, _
                      ReactionData.ReactantSigFig)
                End If
                Products.Item(intC - 1).Yield = Yieldp
                Products.Item(intC - 1).TheoYield = TheoreticalYield
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills a reactant's volume or weight column according to its DensConcWtPerLabel. With
    ''' density, weight / VolumeFactor / density × WeightFactor: 2 at density 0.8 with factors of 1
    ''' gives 2.5. With concentration, moles × 1000 / MolesFactor / conc / VolumeFactor: 5 at
    ''' MolesFactor 1000 and 0.5 gives 10. With weight percent, weight / percent × 100: 3 at 60
    ''' gives 5.
    ''' </summary>
    Sub CalculateDens_Conc_WtPer(ByVal intC As Integer, ByVal ReaProForm As Form, _
        Optional ByVal NoForm As Boolean = False)

        SetBaseValueMolesAmount()
        Dim Weight As Single
        Dim VolWtLabel As Label
        Dim MolesIn As Single
        Dim MolAmount As String

        Try

            ' The weight is read from the row's weight label, and the moles from the Reactants
            ' item, so both must already hold the values set by the earlier steps for this row.
            Dim WeightLabel As Label = _
                CType(ReactantPages.WeightAmountLabel(intC), Label)
            Weight = CSng(Val(WeightLabel.Text))
            Dim MolesAmountLabel As Label
            Dim tbdens As Single
            If NoForm Then
                tbdens = CSng(Reactants.Item(intC - 1).Density)
            Else
                Dim DensityTB As ExpandTextBox.ExpandTextBox = CType(ReactantPages.DensityEXPBox(intC), ExpandTextBox.ExpandTextBox)
                tbdens = CSng(Val(DensityTB.Text))
            End If

            If Not NoForm Then
                VolWtLabel = CType(ReactantPages.VolumeWtAmountLabel(intC), Label)
                MolesAmountLabel = CType(ReactantPages.MolesAmountLabel(intC), Label)
            End If
            MolesIn = Reactants.Item(intC - 1).MolesAmount

            Select Case Reactants.Item(intC - 1).DensConcWtPerLabel
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.density
                    'if the density is calculated

                    MolAmount = RoundToSigFig((Weight / VolumeFactor / _
                        tbdens * WeightFactor), ReactionData.DensitySigFig)

                    Dim setblanoweit As Boolean = False
                    If Not NoForm Then
                        ' In the density case only, a rounded result of zero is treated like
                        ' "NaN": the label is blanked and the fallback value below is stored.
                        If VolWtLabel.Text = "NaN" Or Val(MolAmount) = 0 Then
                            setblanoweit = True
                        Else
                            setblanoweit = False
                        End If
                    Else
                        setblanoweit = False
                    End If

                    ' A result of "Infinity", which comes from a zero density, or a blanked label
                    ' stores the negated weight × WeightFactor / VolumeFactor in place of a
                    ' computed volume.
                    If MolAmount = "Infinity" Or setblanoweit Then
                        If Not NoForm Then
                            VolWtLabel.Text = ""
                        End If
                        Reactants.Item(intC - 1).VolumeWtAmount = -1 * (Weight * WeightFactor) _
                        / 1 / VolumeFactor

                    Else
                        If Not NoForm Then
                            VolWtLabel.Text = MolAmount
                        End If
                        If MolAmount.Trim() = "" Then
                            Reactants.Item(intC - 1).VolumeWtAmount = 0
                        Else
                            Reactants.Item(intC - 1).VolumeWtAmount = CSng(MolAmount)
                        End If
                    End If
                    Exit Sub

                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration
                    'if molarity is calculated
                    If tbdens = 0 Then
                        If Weight = 0 Then
                            Exit Sub

                        Else
                            tbdens = 1
                            Reactants.Item(intC - 1).VolumeWtAmount = _
                                CSng(RoundToSigFig((Weight * WeightFactor) / _
                                  tbdens / VolumeFactor, ReactionData.DensitySigFig))
                            If Not NoForm Then
                                VolWtLabel.Text = ""
                            End If
                        End If
                        Exit Sub
                    End If
                    MolAmount = RoundToSigFig(MolesIn * 1000 / MolesFactor _
                    / tbdens / VolumeFactor, ReactionData.DensitySigFig)
                    Dim setbylanoweit As Boolean = False
                    If Not NoForm Then
                        If VolWtLabel.Text = "NaN" Then
                            setbylanoweit = True
                        Else
                            setbylanoweit = False
                        End If
                    Else
                        setbylanoweit = False
                    End If
                    ' As in the density case, an infinite result or a "NaN" label stores a negated
                    ' value: moles / VolumeFactor × 1000.
                    If MolAmount = "Infinity" Or setbylanoweit Then
                        If Not NoForm Then
                            VolWtLabel.Text = ""
                        End If
                        Reactants.Item(intC - 1).VolumeWtAmount = -1 *  _
                            MolesIn / 1 / VolumeFactor * 1000
                        Exit Sub
                    End If
                    If Not NoForm Then
                        VolWtLabel.Text = MolAmount
                    End If
                    ' An empty rounding result is stored as 0 so that CSng does not throw on an
                    ' empty string.
                    If MolAmount = "" Then MolAmount = "0"
                    Reactants.Item(intC - 1).VolumeWtAmount = CSng(MolAmount)


                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent
                    'if weight percent is calculated
                    If tbdens <> 0 And Weight <> 0 Then

                        MolAmount = _
                            RoundToSigFig(Weight / tbdens * 100, ReactionData.DensitySigFig)

                    End If

                    'If weight percent box is blank
                    If tbdens = 0 Then
                        If Weight = 0 Then
                            Exit Sub
                        Else
                            tbdens = 1
                            Reactants.Item(intC - 1).VolumeWtAmount = _
                                CSng(RoundToSigFig((Weight * WeightFactor) / tbdens _
                                / VolumeFactor, ReactionData.DensitySigFig))
                            If Not NoForm Then
                              VolWtLabel.Text = ""
                            End If
                            Exit Sub

                        End If
                    Else
                        'bring in the weight percent
                        If Not NoForm Then
                            VolWtLabel.Text = MolAmount
                        End If
                        Dim setblanovalenoweig As Boolean = False
                        If Not NoForm Then
                            If VolWtLabel.Text = "NaN" Then
                                setblanovalenoweig = True
                            Else
                                setblanovalenoweig = False
                            End If
                        Else
                            setblanovalenoweig = False
                        End If
                        ' An infinite or "NaN" weight-percent result stores the negated weight ×
                        ' 100.
                        If MolAmount = "Infinity" Or setblanovalenoweig = True Then
                            If Not NoForm Then
                                VolWtLabel.Text = ""
                            End If
                            Reactants.Item(intC - 1).VolumeWtAmount = -1 * Weight * _
                            1 * 100
                            Exit Sub
                        End If
                        ' Val is used so that any text that is not a number becomes 0 instead of
                        ' throwing.
                        Reactants.Item(intC - 1).VolumeWtAmount = CSng(Val(MolAmount))
                    End If
            End Select


            If Reactants.Count < intC Then Exit Sub


        Catch ex As NullReferenceException
            ' when reactant pages are shut off
        Catch ex As IndexOutOfRangeException
            'another reactants exists
        Catch ex As Exception
            ' NullReferenceException and IndexOutOfRangeException are caught without a message, so
            ' a missing page control or row ends the calculation for that row silently. Only other
            ' exceptions reach GeneralErrorRoutine.
            GeneralErrorRoutine(ex, "CalculateDens_Conc_WtPer")
            'Display an error message and terminate
        End Try
        Exit Sub

    End Sub

#End Region


#End Region 'General Routines


End Module
