' Copies the reaction row at the binding source's current position into the form's shared state:
' ReactionData, BaseValue, the Reactants and Products collections and the two graphic blobs. It
' then refreshes the navigation labels, any open structure, picture and experimental forms, and
' the reactant and product counts. Each column is read inside its own Try, so a null column
' (StrongTypingException) falls back to a default instead of stopping the load. With
' FromBackupFiles set, the experimental text, base value and reactant and product data already in
' memory are kept and only the rest comes from the row. ChangingPosition and DataChanged end False
' on every path that enters the outer Try.
Option Explicit On

Partial Public Class mdiOpeningForm
  Inherits System.Windows.Forms.Form

#Region "Form Contruction, Loading and Exit"

  ''' <summary>
  ''' FromBackupFiles is tested in three places: the experimental text, the base value block and the
  ''' reactant and product rebuild. Each guarded block is skipped as a whole when it is True.
  ''' </summary>
  Public Sub DsRxnsReasProsSQL_Reactions_PositionChanged(Optional OnRestore As Boolean = False, Optional FromBackupFiles As Boolean = False)
    ' An empty Reactions table returns before the Try, so ChangingPosition, the cursor and the
    ' labels are left exactly as they were.
    If DataSetSQL_Reactions.Reactions.Count = 0 Then Exit Sub
    Try
      ' Raised for the whole load; the Finally clears it whichever way the Try ends.
      ChangingPosition = True
      Cursor.Current = Cursors.WaitCursor
      ' RepositionCursor is skipped while MoveThroughSearch is True.
      If MoveThroughSearch = False Then RepositionCursor(Me)
      ' Position is zero-based, and this same index is used directly into
      ' DataSetSQL_Reactions.Reactions for every column read below.
      Dim iCurrRxnDSPosition As Integer = ReactionsBindingSource1.Position
      ' Shown one-based: position 0 of a 5-row source reads "1 of  5", with the two spaces kept
      ' from the literal.
      lblNavLocation.Text = CStr(iCurrRxnDSPosition + 1) & " of  " & CStr(ReactionsBindingSource1.Count)
      If ExportRecordsForm IsNot Nothing Then ExportRecordsForm.lblNavLocation.Text = lblNavLocation.Text
      Dim iRxnFindNo As Integer
      ' Any failure reading Find_No is swallowed, leaving iRxnFindNo at its Integer default of 0
      ' for the label call.
      Try
        iRxnFindNo = DataSetSQL_Reactions.Reactions.Item(iCurrRxnDSPosition).Find_No
      Catch ex As Exception
      End Try
      ' The text produced here is then copied into whichever of the query builder and export forms
      ' exist.
      lblFindNav.Text = FindSearchNavLabel(iRxnFindNo, False, 0)
      If QueryBuilderForm IsNot Nothing Then QueryBuilderForm.lblFindNav.Text = lblFindNav.Text
      If ExportRecordsForm IsNot Nothing Then ExportRecordsForm.lblFindNav.Text = lblFindNav.Text

      ' These four values come from MainForm's controls rather than from the reaction row.
      ReactionData.Subject = MainForm.etbSubject.Text
      ReactionData.PageNumber = MainForm.txtPageNumber.Text
      ReactionData.NotebookNumber = MainForm.etbNotebookNumber.Text
      ReactionData.ProjectNumber = MainForm.etbProjectNumber.Text
      Try
        ' Experimental text is taken from the row only when no update is in progress or when
        ' adding from the update dialog, and not for a backup restore; otherwise the values
        ' already in ReactionData stand.
        If (UpdatingRecord = False Or AddNewFromUpdateDataDialogBox = True) And Not FromBackupFiles Then
          ReactionData.Experimental = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Experimental
          ReactionData.ExperimentalRTF = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).ExperimentalRTF
        End If
      Catch ex As StrongTypingException
        'Experimental is NULL
        ReactionData.Experimental = ""
        ReactionData.ExperimentalRTF = ""
      Catch ex As Exception
        Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
      End Try

      'Rxn OverView
      Try
        ' A null Weight_Label makes the record read in grams.
        ReactionData.WeightLabel = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Weight_Label
      Catch ex As StrongTypingException
        ReactionData.WeightLabel = WeightLabelTypes.grams
      End Try
      ' The date text is reformatted here, and the value held in MainForm.txtDateFormated is then
      ' copied into ReactionData.DateValue.
      txtDateFormated.Text = Format(txtDate.Text, "Short Date")
      txtPgeNumberFormated.Text = txtPageNumber.Text
      ReactionData.DateValue = MainForm.txtDateFormated.Text
      ' WeightFactor follows the record's weight unit: 1 for grams, 1000 for kilograms, 454 for
      ' pounds, so 2 kilograms scales to 2000. A label outside these three cases leaves
      ' WeightFactor at its value from the previous record.
      Select Case ReactionData.WeightLabel
        Case WeightLabelTypes.grams
          WeightFactor = 1
        Case WeightLabelTypes.kilograms
          WeightFactor = 1000
        Case WeightLabelTypes.pounds
          WeightFactor = 454
      End Select
      Try
        ReactionData.VolumeLabel = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Volume_Label
      Catch ex As StrongTypingException
        ReactionData.VolumeLabel = VolumeLabelTypes.milliliters
      End Try
      ' Same scheme for volume: milliliters 1, liters 1000, gallons 3785. An unmatched label
      ' leaves VolumeFactor unchanged.
      Select Case ReactionData.VolumeLabel
        Case VolumeLabelTypes.milliliters
          VolumeFactor = 1
        Case VolumeLabelTypes.liters
          VolumeFactor = 1000
        Case VolumeLabelTypes.gallons
          VolumeFactor = 3785
      End Select

      Try
        ' A null Moles_Label gives millimoles; no factor is derived for moles here.
        ReactionData.MolesLabel = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Moles_Label
      Catch ex As StrongTypingException
        ReactionData.MolesLabel = MolesLabelTypes.millimoles
      End Try
      Try
        ' For each of the three significant-figure settings, a stored 0 and a null column both
        ' mean "not set" and pick the matching SigFig default. Any other stored value is used as
        ' is.
        If DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Reactant_SigFig = 0 Then
          ReactionData.ReactantSigFig = SigFig.Weight_Moles
        Else
          ReactionData.ReactantSigFig = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Reactant_SigFig
        End If
      Catch ex As StrongTypingException
        ReactionData.ReactantSigFig = SigFig.Weight_Moles
      End Try

      Try
        If DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Solvent_SigFig = 0 Then
          ReactionData.SolventSigFig = SigFig.SolventVolWts
        Else
          ReactionData.SolventSigFig = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Solvent_SigFig
        End If
      Catch ex As StrongTypingException
        ReactionData.SolventSigFig = SigFig.SolventVolWts
      End Try

      Try
        If DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Density_SigFig = 0 Then
          ReactionData.DensitySigFig = SigFig.ReaVolumes_SolutionAmts
        Else
          ReactionData.DensitySigFig = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Density_SigFig
        End If
      Catch ex As StrongTypingException
        ReactionData.DensitySigFig = SigFig.ReaVolumes_SolutionAmts
      End Try

      ' The base value read back from the crash-backup files is kept too: the amounts are calculated from it.
      If Not FromBackupFiles Then
      Try
        ' A null Input_Grams gives an amount of 0. Other errors go to GeneralErrorRoutine and
        ' leave BaseValue.Amount as it was.
        BaseValue.Amount = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Input_Grams
      Catch ex As StrongTypingException
        BaseValue.Amount = 0
      Catch ex As Exception
        Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
      End Try
      Try
        ' The stored index is zero-based and BaseValue.Index one-based, so a stored 0 becomes 1; a
        ' null also gives 1.
        BaseValue.Index = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).InputGrams_Index + 1
      Catch ex As StrongTypingException
        BaseValue.Index = 1 'Since this is an integer it cannot have a null value. Set it to the default value
      End Try
      Try
        ' Any failure of the conversion, not only a null, treats the base value as a weight.
        BaseValue.BaseValueVolNotWeight = Convert.ToBoolean(DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Input_mLs_not_Grms)
      Catch ex As Exception
        BaseValue.BaseValueVolNotWeight = False
      End Try
      End If
      Dim DsRxnGraphBytes() As Byte
      Try
        ' A blob is kept only when it is longer than 12 bytes. DBNull, Nothing, or 12 bytes or
        ' fewer all set GraphicByteBlob to Nothing, so a 12-byte value counts as no structure.
        If Not IsDBNull(DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Graphic) Then
          DsRxnGraphBytes = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Graphic
          If DsRxnGraphBytes IsNot Nothing Then
            If DsRxnGraphBytes.Length > 12 Then
              GraphicByteBlob = DsRxnGraphBytes
            Else
              GraphicByteBlob = Nothing
            End If
          Else
            GraphicByteBlob = Nothing
          End If
        Else
          GraphicByteBlob = Nothing
        End If
      Catch ex As StrongTypingException
        GraphicByteBlob = Nothing
      Catch ex As Exception
        Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
      End Try
      ' The structure form is refreshed only if it exists. picStructure ends up referring to that
      ' form's own PictureBox, so drawing or clearing acts on the form; a failed display clears it
      ' rather than leaving the previous record's image.
      If GraphicStrForm IsNot Nothing Then
        Dim picStructure As New PictureBox
        picStructure = GraphicStrForm.picStructure
        If GraphicByteBlob IsNot Nothing Then
          If DisplayStrutureFromBLOBData(picStructure, GraphicByteBlob) = False Then ClearPictureBox(picStructure)
        Else
          ClearPictureBox(picStructure)
        End If
      End If
      Try
        ' Same rules for Graphic_Picture, feeding GraphicPicByteBlob and the picture form.
        If Not IsDBNull(DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Graphic_Picture) Then
          DsRxnGraphBytes = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).Graphic_Picture
          If DsRxnGraphBytes IsNot Nothing Then
            If DsRxnGraphBytes.Length > 12 Then
              GraphicPicByteBlob = DsRxnGraphBytes
            Else
              GraphicPicByteBlob = Nothing
            End If
          Else
            GraphicPicByteBlob = Nothing
          End If
        Else
          GraphicPicByteBlob = Nothing
        End If
      Catch ex As StrongTypingException
        GraphicPicByteBlob = Nothing
      Catch ex As Exception
        Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
      End Try
      If GraphicPicForm IsNot Nothing Then
        Dim picStructure As New PictureBox
        picStructure = GraphicPicForm.picStructure
        If GraphicPicByteBlob IsNot Nothing Then
          If DisplayStrutureFromBLOBData(picStructure, GraphicPicByteBlob) = False Then ClearPictureBox(picStructure)
        Else
          ClearPictureBox(picStructure)
        End If
      End If
      ' Reactants and products read back from the crash-backup files are kept, not reloaded from the rows.
      If Not FromBackupFiles Then
      'Reactants
      Dim aReactantsRows() As DsRxnReaPro_SQL_504_Dataset.ReactantsRow _
        = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).GetReactantsRows
      Dim aProductsRows() As DsRxnReaPro_SQL_504_Dataset.ProductsRow _
        = DataSetSQL_Reactions.Reactions(iCurrRxnDSPosition).GetProductsRows
      ' Both collections are emptied by calling the remove routine once per existing entry,
      ' counted before the loop. They are then refilled with one blank entry per child row, so the
      ' collection size matches the row count before any field is copied.
      Dim iNoOfReactantsPros As Integer = Reactants.Count 'Same as Products variable notation
      For I As Integer = 1 To iNoOfReactantsPros
        Reactants.RemoveReactant()
      Next
      Dim iNoOfProductsPros As Integer = Products.Count
      For I As Integer = 1 To iNoOfProductsPros
        Products.RemoveProduct()
      Next
      Dim iReactantNumPros As Integer = 0
      For Each aReactantRow As DsRxnReaPro_SQL_504_Dataset.ReactantsRow In aReactantsRows
        Reactants.AddNewReactant()
      Next
      Dim bDataBaseError As Boolean = False 'To be used for Found Repeated Reactant/Product Number
      ' sTest is the shared start of the corruption warning; "Reactants." or "Products." is
      ' appended to it to build each message.
      Dim sTest As String = "This Record is corrupted. Run Database Repair " &
            "on this database. First close this database, then from the File menu click ""Database Repair."" " &
            "Check for duplicate "
      Dim sMessage As String
      sMessage = sTest & "Reactants."
      ' The row count and the highest reactant number feed the corruption check after the loop.
      Dim iTotalNoOfReactants As Integer = aReactantsRows.Length
      Dim iMaxReactantNumber As Integer = 0
      For Each aReactantRow As DsRxnReaPro_SQL_504_Dataset.ReactantsRow In aReactantsRows
        Try
          ' A null Reactant_Number leaves iReactantNumPros at the previous row's number (0 for the
          ' first row), so that row's fields are written into the same entry.
          iReactantNumPros = aReactantRow.Reactant_Number
        Catch ex As StrongTypingException
          'Nothing to do
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        If iReactantNumPros > iMaxReactantNumber Then iMaxReactantNumber = iReactantNumPros
        Try
          ' Entries are addressed by the stored reactant number, not by row order. A
          ' NullReferenceException here ends the loop, so later rows are not copied.
          Reactants.Item(iReactantNumPros).Number = iReactantNumPros
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As NullReferenceException
          Exit For
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).Name = aReactantRow.Reactant_Name
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).MolWeight = Convert.ToDouble(aReactantRow.Mole_Weight)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        ' A negative stored molecular weight marks a manually entered value. For example, -180.2
        ' is kept as 180.2 with ManualMWInput True, while zero or a positive value sets it False.
        If Reactants.Item(iReactantNumPros).MolWeight < 0 Then
          Reactants.Item(iReactantNumPros).MolWeight = Math.Abs(Reactants.Item(iReactantNumPros).MolWeight)
          Reactants.Item(iReactantNumPros).ManualMWInput = True
        Else
          Reactants.Item(iReactantNumPros).ManualMWInput = False
        End If
        'Rxn Solvent
        Try
          Reactants.Item(iReactantNumPros).SolventFactor = Convert.ToSingle(aReactantRow.Solvent_Factor)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).SolventName = aReactantRow.Solvent_Name
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          ' Val reads the leading number of the text and gives 0 when there is none.
          Reactants.Item(iReactantNumPros).SolventVolWt = Val(aReactantRow.Solvent_Vol)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        ' The sign of the stored solvent amount chooses its unit: -5 gives a weight label and an
        ' amount of 5, while 5 or 0 gives a volume label. The absolute value is stored only after
        ' the sign has been read.
        If Reactants.Item(iReactantNumPros).SolventVolWt < 0 Then
            Reactants.Item(iReactantNumPros).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.weight
        Else
            Reactants.Item(iReactantNumPros).SolventVolWtLabel = ReactantClass.Reactant.SolventVolWtLabelTypes.volume
        End If
        Reactants.Item(iReactantNumPros).SolventVolWt = Math.Abs(Reactants.Item(iReactantNumPros).SolventVolWt)
        Try
          Reactants.Item(iReactantNumPros).BindSolvent = aReactantRow.Bind_Solvent
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).BindToReactant = aReactantRow.Bind_to_Reactant
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).MolFormula = aReactantRow.Emp_Formula
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).MolFormulaRTF = aReactantRow.Emp_FormulaRTF
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).MolesAmount = Convert.ToSingle(aReactantRow.millimoles)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).WeightAmount = Convert.ToSingle(aReactantRow.grams)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).WeightAmount = Convert.ToSingle(aReactantRow.grams)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try

        Try
          Reactants.Item(iReactantNumPros).WeightAmount = Convert.ToSingle(aReactantRow.grams)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).WeightAmount = Convert.ToSingle(aReactantRow.grams)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).Equivalence = aReactantRow.Equivalents
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).Density = aReactantRow.Density
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).VolumeWtAmount = Convert.ToSingle(aReactantRow.milliliters)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).DensOfSolution = aReactantRow.Density_of_Solution
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          ' The stored integer is cast straight to the enum, with no range check.
          Reactants.Item(iReactantNumPros).DensConcWtPerLabel = CType(aReactantRow.Dens_Conc_Wt, ReactantClass.Reactant.DensConcWtPerLabelTypes)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        ' Stays 0 when Solvent_VolWt_of_Sol is null, so the label falls back to enum value 0.
        Dim iSolventVolWtOfSolLabel As Int16 = 0
        Try
          iSolventVolWtOfSolLabel = CInt(aReactantRow.Solvent_VolWt_of_Sol)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).SolventDensOfSolutionLabel = CType(iSolventVolWtOfSolLabel, ReactantClass.Reactant.SolventDensOfSolutionLabelTypes)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          ' Weight of solution is derived rather than read: a volume of 10 with DensOfSolution
          ' "1.2" gives 12, and density text that Val cannot read gives 0.
          Reactants.Item(iReactantNumPros).WeightOfSolutionAmount = Reactants.Item(iReactantNumPros).VolumeWtAmount *
                                                              Val(Reactants.Item(iReactantNumPros).DensOfSolution)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          ' For the four include flags, a null column sets -1 as the default.
          Reactants.Item(iReactantNumPros).IncludeReactantVolume = aReactantRow.Include_Reactant_Volume
        Catch ex As StrongTypingException
          Reactants.Item(iReactantNumPros).IncludeReactantVolume = -1 'Set to Default
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).IncludeSolventVolume = aReactantRow.Include_Solvent_Volume
        Catch ex As StrongTypingException
          Reactants.Item(iReactantNumPros).IncludeSolventVolume = -1 'Set to Default
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).IncludeReactantWeight = aReactantRow.Include_Reactant_Weight
        Catch ex As StrongTypingException
          Reactants.Item(iReactantNumPros).IncludeReactantWeight = -1 'Set to Default
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Reactants.Item(iReactantNumPros).IncludeSolventWeight = aReactantRow.Include_Solvent_Weight
        Catch ex As StrongTypingException
          Reactants.Item(iReactantNumPros).IncludeSolventWeight = -1 'Set to Default
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
      Next
      ' Warns when the rows outnumber the highest stored number plus one. Three rows all numbered
      ' 1 give 3 > 2 and the message; rows numbered 1, 2, 3 give 3 > 4, which is false, so no
      ' message. The load carries on either way.
      If iTotalNoOfReactants > (iMaxReactantNumber + 1) Then MessageBox.Show(sMessage, "Reactants Error",
                                                                             MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      ' NoOfReactants is the collection size, taken before SetReactantsProducts receives the
      ' filled collection.
      ReactionData.NoOfReactants = Reactants.Count
      SetReactantsProducts(Reactants)

      'Products
      iTotalNoOfReactants = 0
      ' The product pass reuses the reactant counters: iTotalNoOfReactants holds the product row
      ' count, and iReactantNumPros holds the product number, reset to 0 so a null number on the
      ' first product row stays 0.
      bDataBaseError = False
      sMessage = sTest & "Products."
      Dim iMaxProductNumber As Integer = 0
      iReactantNumPros = 0
      iTotalNoOfReactants = aProductsRows.Length
      For Each aProductRow As DsRxnReaPro_SQL_504_Dataset.ProductsRow In aProductsRows
        Products.AddNewProduct()
      Next

      For Each aProductRow As DsRxnReaPro_SQL_504_Dataset.ProductsRow In aProductsRows
        Try
          ' As with reactants, a null Product_Number keeps the previous row's number.
          iReactantNumPros = aProductRow.Product_Number
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        sTest = sTest & "Products."
        If iReactantNumPros > iMaxProductNumber Then
          iMaxProductNumber = iReactantNumPros
        End If
        Try
          ' Entries are addressed by product number; a NullReferenceException here ends the loop
          ' early.
          Products.Item(iReactantNumPros).Number = iReactantNumPros
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As NullReferenceException
          Exit For
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).Name = aProductRow.Prod_Name
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).MolWeight = Convert.ToDouble(aProductRow.Prod_Mol_Wt)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        ' A negative product molecular weight marks manual entry and is stored as its absolute
        ' value.
        If Products.Item(iReactantNumPros).MolWeight < 0 Then
          Products.Item(iReactantNumPros).MolWeight = Math.Abs(Products.Item(iReactantNumPros).MolWeight)
          Products.Item(iReactantNumPros).ManualMWInput = True
        Else
          Products.Item(iReactantNumPros).ManualMWInput = False
        End If
        Try
          Products.Item(iReactantNumPros).MolFormula = aProductRow.Prod_EmpFormula
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).MolFormulaRTF = aProductRow.Prod_EmpFormulaRTF
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).Equivalence = aProductRow.Equivalents
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).MolesAmount = Convert.ToSingle(aProductRow.Prod_mmoles)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          ' Amount is assigned directly, without the conversion used for the other amounts.
          Products.Item(iReactantNumPros).WeightAmount = aProductRow.Amount
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).Yield = Convert.ToSingle(aProductRow.Yield)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
        Try
          Products.Item(iReactantNumPros).TheoYield = Convert.ToSingle(aProductRow.Theo_Yield)
        Catch ex As StrongTypingException
          Exit Try
        Catch ex As Exception
          Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
        End Try
      Next
      ' Same row-count check as for reactants, using the product rows and the highest product
      ' number.
      If iTotalNoOfReactants > (iMaxProductNumber + 1) Then MessageBox.Show(sMessage, "Products Error",
                                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      ReactionData.NoOfProducts = Products.Count
      SetReactantsProducts(Products)
      End If

      ' The experimental editor is reloaded only when its form exists and is visible.
      If ExperimentalForm IsNot Nothing Then
        If ExperimentalFormVisible Then
          ' In VB a string compared with = Nothing also matches "", so an empty Experimental takes
          ' this branch as well as a missing one; both are normalised to "".
          If ReactionData.Experimental = Nothing Then
            ExperimentalForm.txConExp.Load("", TXTextControl.StringStreamType.PlainText)
            ReactionData.Experimental = ""
            ReactionData.ExperimentalRTF = ""
          ElseIf ReactionData.ExperimentalRTF Is Nothing Then
            ' With plain text but no RTF, a fixed blank RTF document is loaded and Experimental is
            ' set to a single space, so it no longer compares equal to Nothing.
            ExperimentalForm.txConExp.Load("{\rtf1\ansi\ansicpg1252\uc0\deff0{\fonttbl{\f0\fswiss\fcharset0\fprq2 Arial;}{\f1\froman\fcharset2\fprq2 Symbol;}}" &
                  "{\colortbl;\red0\green0\blue0;\red255\green255\blue255;}" &
                  "{\stylesheet{\s0\itap0\f0\fs24 [Normal];}{\*\cs10\additive Default Paragraph Font;}}" &
                  "{\*\generator TX_RTF32 11.0.401.501;}\deftab1134\paperw12240\paperh15840\margl360\margt360\margr360\margb360\pard\itap0\li150" &
                  "\tx150\tx720\tx1440\tx2160\tx2880\tx3600\tx4320\tx5040\tx5760\tx6480\tx7200\tx7920\tx8640\tx9360\plain\f0\fs20  \par }",
                                        TXTextControl.StringStreamType.RichTextFormat)
            ReactionData.Experimental = " "
          Else
            ' Otherwise the stored RTF is loaded and Experimental is replaced by the control's
            ' plain text, keeping the two forms of the text in step.
            ExperimentalForm.txConExp.Load(ReactionData.ExperimentalRTF,
                                           TXTextControl.StringStreamType.RichTextFormat)
            ReactionData.Experimental = ExperimentalForm.txConExp.Text
          End If
        End If
      End If
      ' Failures while setting the margins are ignored.
      Try
        SetTX_Margins(Experimental.txConExp)
      Catch ex As Exception
      End Try
      Call SetPageButtonsDataIndicators()
      ' The labels count numbered slots that hold a reactant or product, via IsReactantPresent and
      ' IsProductPresent, rather than the collection size. For example, NoOfReactants 4 with slots
      ' 2 and 4 empty shows "Reactants: 2".
      Dim iNoOfReactantsOverview As Integer = ReactionData.NoOfReactants
      Dim iNoOfReactants As Integer = 0
      For iReactantNo As Integer = 1 To iNoOfReactantsOverview
        If IsReactantPresent(iReactantNo) Then
          iNoOfReactants += 1
        End If
      Next
      lblNoOfReactants.Text = "Reactants: " & CStr(iNoOfReactants)
      Dim iNoOfProductsOverview As Integer = ReactionData.NoOfProducts
      Dim iNoOfProducts As Integer = 0
      For iProductNo As Integer = 1 To iNoOfProductsOverview
        If IsProductPresent(iProductNo) Then
          iNoOfProducts += 1
        End If
      Next
      lblNoOfProducts.Text = "Products: " & CStr(iNoOfProducts)
      ' This refresh is skipped while mdiOpeningFormLoading is True.
      If mdiOpeningFormLoading = False Then
        PopulateForms_ClearText(False)
        If MoveThroughSearch = False Then
          ' The object is used only for this one property assignment with RestoreAll, and the step
          ' is skipped while MoveThroughSearch is True.
          Dim oControlMenuItems As New Control_MenuVisibilityClass
          oControlMenuItems.ControlMenuVisibility = PublicRoutinesModule.Control_MenuVisibilityClass.ControlMenuVisibilityType.RestoreAll
        End If
        ' The current and original reaction names are set equal and ReactionNameChanged is
        ' cleared, so the newly loaded name counts as unchanged.
        ReactionNameChanged = False
        ReactionData.CurrReactionName = etbRxnName.TextProp
        ReactionData.OrigReactionName = etbRxnName.TextProp
        RepositionBaseValue(True)

      End If
      ' The default cursor is restored here only on the success path; the Catch blocks do not
      ' reset it.
      Me.Cursor = Cursors.Default
      ' These flags are reset after the load, and by the Finally after an error, so the load
      ' itself does not count as an edit.
      ChangingPosition = False
      DataChanged = False
      FieldID = 0
      ' SaveReactionDataForBeforeAddClick runs last, after ReactionData has been refreshed for
      ' this record and the change flags cleared.
      SaveReactionDataForBeforeAddClick()
    Catch oIOEx As IndexOutOfRangeException
      ' When ReactionData.CannotOpenDatabase is set, an index error exits silently; otherwise its
      ' message, Err.Number and full exception text are shown.
      If ReactionData.CannotOpenDatabase Then
        Exit Sub
      Else
        MessageBox.Show(oIOEx.Message & vbCrLf & Err.Number & vbCrLf & oIOEx.ToString)
      End If
    Catch ex As Exception
      ' Matched against the exact message text; any other wording goes to GeneralErrorRoutine.
      If ex.Message = "The TXTextControl object must have been completely loaded to use this method." Then
        MessageBox.Show("An error occured opening the Experimental Page. Please close GALRIDEX and restart it.",
                        "Experimental Page Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Else
        Call GeneralErrorRoutine(ex, "DsRxnsReasPros1_Reactions_PositionChanged")
      End If
    Finally
      ' The Finally also runs for the Exit Sub in the index-error handler, so both flags are
      ' cleared on that path too.
      ChangingPosition = False
      DataChanged = False
    End Try
  End Sub

#End Region

End Class
