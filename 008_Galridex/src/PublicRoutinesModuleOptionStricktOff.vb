''' <summary>
''' Rebuilds the child rows of the reaction currently selected in the main form from the in-memory
''' Reactants and Products collections. Each update routine seeds the PrimaryKey auto-increment one
''' past the highest existing key. Unless a new record is being added, it deletes that reaction's
''' existing child rows. It then appends one row per present material, numbered from zero in slot
''' order, or a single placeholder row when no material is present. The two presence functions
''' decide which slots count. Only the product routine clears AddNewFromUpdateDataDialogBoxRxnPro,
''' so a reactant update run after it sees the flag already False.
''' </summary>
Module PublicRoutinesModuleOptionStricktOff
    Public Sub UpdateDataSetReactantDataSQL()

        ' Processes pending window messages before the form's binding position and text boxes are
        ' read.
        System.Windows.Forms.Application.DoEvents()

        Dim RxnCount As Integer
        Dim ReactionsCount As Integer
        Dim ReaCount As Integer
        Dim HighPK As Integer

        Try


            DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrement = True

            With MainForm
                ' The binding position is used directly as a row index into the Reactions table,
                ' so it must match the table's row order; a position of -1 (no current item) fails
                ' and ends in the catch.
                RxnCount = .ReactionsBindingSource1.Position
                ReactionsCount = DataSetSQL_Reactions.Reactants.Count
            End With


            Dim ReactionCount As Integer = 0

            Dim ReactantsRow_Temp As dsRxnReaPro_SQL_504_Dataset.ReactantsRow

            ' Finds the largest key so new rows start above it: with keys 3, 7 and 5, HighPK ends
            ' at 7 and the seed becomes 8; with an empty table the seed is 1.
            For Each ReactantsRow_Temp In DataSetSQL_Reactions.Reactants
                If HighPK < ReactantsRow_Temp.PrimaryKey Then HighPK = ReactantsRow_Temp.PrimaryKey
            Next

            HighPK += 1

            DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrement = True
            DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrementSeed = HighPK

            ' When editing an existing reaction, all of its current reactant rows are deleted so
            ' the loop below can rewrite the full list from the collection.
            If AddNewRecord = False Then

                Dim ReactantsRowArray() As dsRxnReaPro_SQL_504_Dataset.ReactantsRow

                ReactantsRowArray = DataSetSQL_Reactions.Reactions(RxnCount).GetReactantsRows

                For Each ReactantsRow_Temp In ReactantsRowArray
                    ReactantsRow_Temp.Delete()
                    ReactantsRow_Temp.EndEdit()
                Next

                ReactantsRow_Temp = Nothing
                ReactantsRowArray = Nothing

            Else

                ' Find lowest available PK value

                HighPK = 0

                ' For a new record the seed is computed again in the same way, starting from a
                ' reset HighPK.
                For Each ReactantsRow_Temp In DataSetSQL_Reactions.Reactants

                    If HighPK < ReactantsRow_Temp.PrimaryKey Then HighPK = ReactantsRow_Temp.PrimaryKey

                Next

                HighPK += 1

                DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrement = True
                DataSetSQL_Reactions.Reactants.Columns("PrimaryKey").AutoIncrementSeed = HighPK

            End If

            ' End Add Reactant

            HighPK = 0

            ' Add new reactants to the DataRows

            Dim Mat As Integer
            ' Slots are read with Mat - 1, so the collection is zero-based; a slot may be Nothing,
            ' and IsReactantPresent handles that case.
            Dim Lim_Reactants As Integer = Reactants.Count
            Dim ReactantsPresent As Boolean = True
            ' Once any absent slot is seen, this stays False for the rest of the loop. Any present
            ' material after a gap then sets RefreshPages: slots present, absent, present trigger
            ' it on the third slot.
            Dim ReactantPresentSwitchPrevious As Boolean = True

            For Mat = 1 To Lim_Reactants

                If IsReactantPresent(Mat) Then

                    ReactantsPresent = True

                    If Not (ReactantPresentSwitchPrevious) Then

                        RefreshPages = True

                    End If

                    ' New version without dataview that allows looping over materials and adding them
                    ' in order to the Reactants Table 20091115

                    Dim DR_ReactantsRow As dsRxnReaPro_SQL_504_Dataset.ReactantsRow

                    DR_ReactantsRow = DataSetSQL_Reactions.Reactants.NewReactantsRow

                    ' Links the new row to the selected reaction row through the dataset relation,
                    ' which is also the relation GetReactantsRows reads on the next update.
                    DR_ReactantsRow.SetParentRow(DataSetSQL_Reactions.Reactions(RxnCount))

                    With DR_ReactantsRow

                        ' And evaluates both flags. The name comes from the main form's text box
                        ' only for a direct add-new that did not come from the update dialog;
                        ' every other case uses ReactionData.
                        If AddNewClicked And AddNewFromUpdateDataDialogBoxRxnPro = False Then
                            .Reaction_Name = MainForm.etbRxnName.Text
                        Else
                            .Reaction_Name = ReactionData.CurrReactionName
                        End If

                        .Reaction_PrimaryKey = CurrentRxnPrimaryKey

                        ' ReactionCount counts only present materials, so numbering has no gaps:
                        ' if only slots 0 and 2 are filled, they get numbers 0 and 1.
                        .Reactant_Number = ReactionCount

                        .Reactant_Name = Reactants(Mat - 1).Name

                        ' A blank or missing plain formula clears both formula columns, even if an
                        ' RTF formula exists.
                        If IsNothing(Reactants(Mat - 1).MolFormula) OrElse Reactants(Mat - 1).MolFormula.Trim = "" Then
                            .Emp_Formula = ""
                            .Emp_FormulaRTF = ""
                        Else
                            .Emp_Formula = Reactants(Mat - 1).MolFormula
                            .Emp_FormulaRTF = Reactants(Mat - 1).MolFormulaRTF
                        End If

                        .Equivalents = Reactants(Mat - 1).Equivalence
                        .Density = Reactants(Mat - 1).Density

                        .Dens_Conc_Wt = Reactants(Mat - 1).DensConcWtPerLabel

                        ' The sign of Solvent_Vol records the unit: a volume is stored as is,
                        ' while a weight of 5 is stored as -5.
                        If Reactants(Mat - 1).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume Then
                            .Solvent_Vol = Reactants(Mat - 1).SolventVolWt
                        Else
                            .Solvent_Vol = -Reactants(Mat - 1).SolventVolWt
                        End If

                        If Reactants(Mat - 1).BindSolvent = True Then
                            .Bind_Solvent = True
                            .Bind_to_Reactant = Reactants(Mat - 1).BindToReactant
                        Else
                            .Bind_Solvent = False
                            ' -100 marks a reactant with no solvent binding.
                            .Bind_to_Reactant = -100
                        End If

                        .Solvent_Name = Reactants(Mat - 1).SolventName

                        .Solvent_Factor = Reactants(Mat - 1).SolventFactor

                        ' 20100317 Check for manual entry of MW - if manual then Mole Weight negative
                        If Reactants(Mat - 1).ManualMWInput Then
                            ' A manually entered weight of 180.2 is stored as -180.2, so a reader
                            ' of this column must take the absolute value and treat the sign as
                            ' the manual flag.
                            .Mole_Weight = -Reactants(Mat - 1).MolWeight
                        Else
                            .Mole_Weight = Reactants(Mat - 1).MolWeight
                        End If

                        .millimoles = Reactants(Mat - 1).MolesAmount
                        .milliliters = Reactants(Mat - 1).VolumeWtAmount
                        .grams = Reactants(Mat - 1).WeightAmount
                        .Solvent_VolWt_of_Sol = Reactants(Mat - 1).SolventDensOfSolutionLabel
                        .Density_of_Solution = Reactants(Mat - 1).DensOfSolution
                        .VolWt_of_Solution = Reactants(Mat - 1).WeightOfSolutionAmount

                        .Include_Reactant_Volume = Reactants(Mat - 1).IncludeReactantVolume
                        .Include_Solvent_Volume = Reactants(Mat - 1).IncludeSolventVolume
                        .Include_Reactant_Weight = Reactants(Mat - 1).IncludeReactantWeight
                        .Include_Solvent_Weight = Reactants(Mat - 1).IncludeSolventWeight


                        ' The row is added only after all fields are set.
                        DataSetSQL_Reactions.Reactants.AddReactantsRow(DR_ReactantsRow)

                    End With

                    ReactionCount += 1

                Else
                    ReactantPresentSwitchPrevious = False
                End If

            Next

            ' A reaction with no present reactants still gets one row, numbered 0 and with a
            ' single-space name, so it never ends up with no reactant rows. This row gets no
            ' SetParentRow call and carries only Reaction_PrimaryKey.
            If ReactionCount = 0 Then
                ' Case where there are no Reactants

                Dim DR_ReactantsRow As dsRxnReaPro_SQL_504_Dataset.ReactantsRow

                DR_ReactantsRow = DataSetSQL_Reactions.Reactants.NewReactantsRow

                With DR_ReactantsRow
                    If AddNewClicked And AddNewFromUpdateDataDialogBoxRxnPro = False Then
                        .Reaction_Name = MainForm.etbRxnName.Text
                    Else
                        .Reaction_Name = ReactionData.CurrReactionName
                    End If

                    .Reaction_PrimaryKey = CurrentRxnPrimaryKey

                    .Reactant_Number = 0

                    .Reactant_Name = " "

                    DataSetSQL_Reactions.Reactants.AddReactantsRow(DR_ReactantsRow)

                End With

            End If

        Catch ex As System.OutOfMemoryException
            ' Rows added before a failure stay in the table; the error goes to GeneralErrorRoutine
            ' and is not rethrown.
            GeneralErrorRoutine(ex, "PublicRoutinesModuleOptionStrickOff: UpdateDataSetReactantData Out of Memory Error")
        Catch ex As Exception
            GeneralErrorRoutine(ex, "PublicRoutinesModuleOptionStrickOff: UpdateDataSetReactantData")
        End Try

    End Sub

    ''' <summary>
    ''' A slot counts as absent if it is Nothing, or if its name is blank, its RTF formula is blank
    ''' and its weight is zero or less. Any one filled value makes it present: a blank name and
    ''' formula with a weight of 58.08 still counts.
    ''' </summary>
    Public Function IsReactantPresent(ByVal MatNo As Integer) As Boolean

        Dim ReadantPresent As Boolean

        If Reactants(MatNo - 1) Is Nothing Then

            ReadantPresent = False

        Else


            ' OrElse stops Trim from being called on a Nothing name.
            ReadantPresent = (Reactants(MatNo - 1).Name Is Nothing) OrElse (Reactants(MatNo - 1).Name.Trim = "")

            ' In Visual Basic, comparing a string with = Nothing also matches an empty string.
            ReadantPresent = ReadantPresent And ((Reactants(MatNo - 1).MolFormulaRTF = Nothing) OrElse Reactants(MatNo - 1).MolFormulaRTF.Trim = "")

            ReadantPresent = ReadantPresent And Reactants(MatNo - 1).MolWeight <= 0


            Return Not (ReadantPresent)

        End If

    End Function

    ''' <summary>
    ''' Mirrors the reactant update for products, with three differences: it has no separate
    ''' out-of-memory handler, it sets the parent row only for new records, and it clears the dialog
    ''' flag when it finishes.
    ''' </summary>
    Public Sub UpdateDataSetProductDataSQL()

        System.Windows.Forms.Application.DoEvents()

        Dim RxnCount As Integer
        Dim ProductsCount As Integer
        Dim ReaCount As Integer
        Dim HighPK As Integer

        Try

            DataSetSQL_Reactions.Products.Columns("PrimaryKey").AutoIncrement = True

            With MainForm
                RxnCount = .ReactionsBindingSource1.Position
                ProductsCount = DataSetSQL_Reactions.Products.Count
            End With


            Dim ProductCount As Integer = 0

            ' The products table gets its own seed, computed from its own highest key, in the same
            ' way as the reactants table.
            HighPK = 0

            Dim ProductsRow_Temp As dsRxnReaPro_SQL_504_Dataset.ProductsRow

            For Each ProductsRow_Temp In DataSetSQL_Reactions.Products
                If HighPK < ProductsRow_Temp.PrimaryKey Then HighPK = ProductsRow_Temp.PrimaryKey
            Next

            HighPK += 1

            DataSetSQL_Reactions.Products.Columns("PrimaryKey").AutoIncrement = True
            DataSetSQL_Reactions.Products.Columns("PrimaryKey").AutoIncrementSeed = HighPK

            If AddNewRecord = False Then

                Dim ProductsRowArray() As dsRxnReaPro_SQL_504_Dataset.ProductsRow

                ' The existing reaction's product rows are found through the relation and deleted
                ' before the collection is written back.
                ProductsRowArray = DataSetSQL_Reactions.Reactions(RxnCount).GetProductsRows

                For Each ProductsRow_Temp In ProductsRowArray
                    ProductsRow_Temp.Delete()
                    ProductsRow_Temp.EndEdit()
                Next

                ProductsRow_Temp = Nothing
                ProductsRowArray = Nothing

            Else

            End If

            ' End Add Product

            ' Add new products to the DataRows

            Dim Lim_Products As Integer = Products.Count
            Dim ProductsPresent As Boolean = True
            Dim ProductsPresentSwitchPrevious As Boolean = True

            For Mat As Integer = 1 To Lim_Products

                If IsProductPresent(Mat) Then

                    ProductsPresent = True

                    ' As with reactants, a present product that follows an absent slot sets
                    ' RefreshPages.
                    If Not (ProductsPresentSwitchPrevious) Then

                        RefreshPages = True

                    End If

                    ' New version without dataview that allows looping over materials and adding them
                    ' in order to the Products Table 20091115

                    Dim DR_ProductsRow As dsRxnReaPro_SQL_504_Dataset.ProductsRow

                    DR_ProductsRow = DataSetSQL_Reactions.Products.NewProductsRow

                    ' First test necsssary for change made on 20130513, that puts Rxn PK in rxnGrowth tab
                    ' workaround, not final solution
                    If AddNewRecord Then
                        ' For an existing record no parent link is set here; the row is tied to
                        ' its reaction only by Reaction_PrimaryKey.
                        DR_ProductsRow.SetParentRow(DataSetSQL_Reactions.Reactions(RxnCount))
                    End If

                    With DR_ProductsRow

                        If AddNewClicked And AddNewFromUpdateDataDialogBoxRxnPro = False Then
                            .Reaction_Name = MainForm.etbRxnName.Text
                        Else
                            .Reaction_Name = ReactionData.CurrReactionName
                        End If

                        .Reaction_PrimaryKey = CurrentRxnPrimaryKey

                        ' ProductCount numbers only present products, so the numbers run 0, 1, 2
                        ' with no gaps.
                        .Product_Number = ProductCount

                        .Prod_Name = Products(Mat - 1).Name

                        If IsNothing(Products(Mat - 1).MolFormula) OrElse Products(Mat - 1).MolFormula.Trim = "" Then
                            .Prod_EmpFormula = ""
                            .Prod_EmpFormulaRTF = ""
                        Else
                            .Prod_EmpFormula = Products(Mat - 1).MolFormula
                            .Prod_EmpFormulaRTF = Products(Mat - 1).MolFormulaRTF
                        End If

                        .Equivalents = Products(Mat - 1).Equivalence
                        ' Val returns 0 for values that are zero or do not start with a number,
                        ' and such amounts are stored as 0.
                        If Val(Products(Mat - 1).MolesAmount) = 0 Then
                            .Prod_mmoles = 0
                        Else
                            .Prod_mmoles = Products(Mat - 1).MolesAmount
                        End If

                        If Val(Products(Mat - 1).WeightAmount) = 0 Then
                            .Amount = "0"
                        Else
                            ' Amount is a text column: a non-zero weight goes through CDec and
                            ' back to a string, and text that Val reads as a number but CDec
                            ' rejects throws into the catch.
                            .Amount = CStr(CDec(Products(Mat - 1).WeightAmount))
                        End If

                        ' A zero weight is stored as 0 whatever the manual flag says, so the
                        ' negative manual marker appears only on non-zero weights.
                        If Val(Products(Mat - 1).MolWeight) = 0 Then
                            .Prod_Mol_Wt = 0
                        Else

                            ' 20100317 Check for manual entry of MW - if manual then Mole Weight negative
                            If Products(Mat - 1).ManualMWInput Then
                                .Prod_Mol_Wt = -Products(Mat - 1).MolWeight
                            Else
                                .Prod_Mol_Wt = Products(Mat - 1).MolWeight
                            End If

                        End If


                        ' Theoretical yield and yield use the same zero check, so a blank or
                        ' non-numeric value is saved as 0.
                        If Val(Products(Mat - 1).TheoYield) = 0 Then
                            .Theo_Yield = 0
                        Else
                            .Theo_Yield = Products(Mat - 1).TheoYield
                        End If

                        If Val(Products(Mat - 1).Yield) = 0 Then
                            .Yield = 0
                        Else
                            .Yield = Products(Mat - 1).Yield
                        End If

                        DataSetSQL_Reactions.Products.AddProductsRow(DR_ProductsRow)

                    End With

                    ProductCount += 1

                Else
                    ProductsPresentSwitchPrevious = False
                End If

            Next

            ' With no present products, a single placeholder row is added with number 0 and a
            ' single-space name.
            If ProductCount = 0 Then
                ' Case where there are no Products

                Dim DR_ProductsRow As dsRxnReaPro_SQL_504_Dataset.ProductsRow

                DR_ProductsRow = DataSetSQL_Reactions.Products.NewProductsRow

                With DR_ProductsRow
                    If AddNewClicked And AddNewFromUpdateDataDialogBoxRxnPro = False Then
                        .Reaction_Name = MainForm.etbRxnName.Text
                    Else
                        .Reaction_Name = ReactionData.CurrReactionName
                    End If

                    .Reaction_PrimaryKey = CurrentRxnPrimaryKey

                    .Product_Number = 0

                    .Prod_Name = " "

                    DataSetSQL_Reactions.Products.AddProductsRow(DR_ProductsRow)

                End With

            End If


        Catch ex As Exception
            ' Errors are reported but not rethrown, and any rows added before the failure remain.
            GeneralErrorRoutine(ex, "PublicRoutinesModuleOptionStrickOff: UpdateDataSetPriductData")
        End Try

        ' This is outside the Try, so the dialog flag is cleared even when the update fails.
        AddNewFromUpdateDataDialogBoxRxnPro = False

    End Sub

    ''' <summary>
    ''' Uses the same presence rule as IsReactantPresent. Here the name is also compared with =
    ''' Nothing, so an empty name and a missing name are treated alike.
    ''' </summary>
    Public Function IsProductPresent(ByVal MatNo As Integer) As Boolean

        Dim productPresent As Boolean

        If Products(MatNo - 1) Is Nothing Then

            productPresent = False

        Else

            productPresent = (Products(MatNo - 1).Name = Nothing) OrElse (Products(MatNo - 1).Name.Trim = "")

            productPresent = productPresent And ((Products(MatNo - 1).MolFormulaRTF = Nothing) OrElse Products(MatNo - 1).MolFormulaRTF.Trim = "")

            ' A product is absent only when its weight is zero or less and both text values are
            ' blank.
            productPresent = productPresent And Products(MatNo - 1).MolWeight <= 0

            Return Not (productPresent)
        End If

    End Function

End Module
