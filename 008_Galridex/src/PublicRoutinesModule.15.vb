' Produces reactant and product tables in two output forms: a tab-aligned reactant table written
' into a RichTextBox, with each molecular formula inserted as RTF, and a space-padded plain-text
' table of reactants and/or products placed on the clipboard. Both read the shared Reactants,
' Products, ReactionData, BaseValue and ConfigurationValuesToSave state. Both take their column
' labels from WeightMolesVolumeLabels and Dens_VolWtLabels. The clipboard table is built in two
' passes: it first measures every value to find each column's width, then writes rows padded with
' Spaces so the numbers right-align. An optional reaction name and date line can be put in front
' of each copied section.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports Microsoft
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Constants
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.Drawing.Printing
Imports System.Security
Imports System.Text
Imports System.Windows.Forms
Imports RTBExVB

Partial Module PublicRoutinesModule


    ''' <summary>
    ''' Writes one header row, then for each reactant a data row (optional number, formula as RTF,
    ''' tab-separated values), an optional solution-density line, a name and solvent line, and a
    ''' label row for the next reactant's density columns. Output is appended to whatever RTFBox
    ''' already holds, and nothing is written when no reactant slot is present.
    ''' </summary>
    Public Sub PrintCopyReactantData(ByVal RTFBox As RichTextBox, ByVal IncludeReaNos As Boolean)


        'Modified 3.5.08
        'Modified 14.5.08 when adding equivlabel and equiv to print and copy reactants
        'Modified 14.8.08 to align equiv in reaction scheme to use rtfbox font size

        'Does not appear to have any problems when reactants have no density and weight/volume entered is 0.

        Dim ReactantDataStr, ReactantDataRTF, TempStr1, TempStr2, ReaVolLabel, SoluteLabel, VolLabel As String
        Dim WeightMolesVolumeStr, VolumeWtDescriptionStr, DensCol, ReaVolCol, SolveCol As String
        Dim TempVal, FsPos, SpacePos, i, j, k As Integer
        Dim Temp1 As Boolean
        Dim tabstoset() As Integer
        Dim ReaWtPrint As Double
        Dim Vol_Wt, SolDens, SolVol, SolvName, SolDensPercentVol As String

        ' IsReactantPresent takes a 1-based number, so slot i is checked as i + 1.
        For i = 0 To Reactants.Count - 1
            If IsReactantPresent(i + 1) Then Temp1 = True
        Next
        If Temp1 = False Then Exit Sub
        ' These strings are handed to the label routines below and only then used, so they start
        ' from Nothing rather than being undefined.
        DensCol = Nothing
        WeightMolesVolumeStr = Nothing
        VolumeWtDescriptionStr = Nothing
        VolLabel = Nothing
        Vol_Wt = Nothing



        ' Adding the same increase to every stop moves all columns right together, so only the
        ' space in front of the MW column grows. The six stops match the six tab characters a full
        ' header row can hold.
        TempVal = ConfigurationValuesToSave.PrintCopyTabIncrease

        ReDim tabstoset(5)
        tabstoset(0) = TabMW + TempVal
        tabstoset(1) = TabG + TempVal
        tabstoset(2) = TabMm + TempVal
        tabstoset(3) = TabE + TempVal
        tabstoset(4) = TabDns + TempVal
        tabstoset(5) = TabmL + TempVal
        RTFBox.SelectionTabs = tabstoset

        Application.DoEvents()


        ' The weight and moles header labels are the strings this call leaves in
        ' WeightMolesVolumeStr and VolumeWtDescriptionStr.
        WeightMolesVolumeLabels(WeightMolesVolumeStr, VolumeWtDescriptionStr, DensCol)
        Application.DoEvents()

        ReactantDataStr = "Reactants" + Chr(9) + "MW" + Chr(9) + WeightMolesVolumeStr + Chr(9) + VolumeWtDescriptionStr + Chr(9) + "Equiv"

        ' Only the first reactant's volume and vol/wt labels go in the header row. Each later
        ' reactant with a density gets its own label row, written at the end of the previous
        ' reactant's entry.
        If Val(Reactants.Item(0).Density) <> 0 Then
            Dens_VolWtLabels(0, VolLabel, Vol_Wt, DensCol)
            ReactantDataStr = ReactantDataStr & Chr(9) + VolLabel + Chr(9) + Vol_Wt
            Application.DoEvents()
        End If

        RTFBox.AppendText(ReactantDataStr + vbLf)

        ' Reactants print in order up to the first slot that is not present; the Else at the end
        ' leaves the loop there, so present reactants after a gap are not printed.
        For k = 0 To Reactants.Count - 1

            If IsReactantPresent(k + 1) = True Then

                ' j is where the \fs search starts and must restart at 1 for each formula.
                j = 1
                ReaWtPrint = Reactants.Item(k).MolWeight
                ' A missing formula becomes a single space, which ends the \fs scan at once and
                ' skips both the RTF tail rewrite and the RTF insertion.
                If Reactants.Item(k).MolFormulaRTF Is Nothing Then
                    ReactantDataRTF = " "c
                Else
                    ReactantDataRTF = Reactants.Item(k).MolFormulaRTF
                End If

                ' Looks for the first \fs control word whose argument is numeric, i.e. the font
                ' size used in the formula RTF. A font-table word such as \fswiss yields "wiss",
                ' is not numeric, and the search resumes from the space after it.
                Do While True
                    SoluteLabel = ""
                    If ReactantDataRTF.Trim = "" Then Exit Do
                    FsPos = InStr(j, ReactantDataRTF, "\fs")
                    SpacePos = InStr(FsPos, ReactantDataRTF, " ")

                    ' Worked example: with "\fs24 " starting at position 10, FsPos = 10 and
                    ' SpacePos = 15, so Mid takes 2 characters from position 13, giving "24".
                    SoluteLabel = Mid(ReactantDataRTF, FsPos + 3, SpacePos - FsPos - 3)

                    If IsNumeric(SoluteLabel) = True Then Exit Do
                    j = SpacePos

                Loop


                ' ReaVolLabel carries the molecular weight text here: exactly 0.1 prints as
                ' "Error", 0 prints blank, and any other value is shown as CStr gives it, without
                ' rounding.
                If ReaWtPrint = 0.1 Then
                    ReaVolLabel = "Error"
                ElseIf ReaWtPrint = 0 Then
                    ReaVolLabel = ""
                Else
                    ReaVolLabel = CStr(ReaWtPrint)
                End If

                ' SolveCol holds moles and ReaVolCol holds weight, both rounded to the reaction's
                ' reactant significant figures; they are written weight first to match the header.
                SolveCol = RoundToSigFig(Reactants.Item(k).MolesAmount(), ReactionData.ReactantSigFig)
                ReaVolCol = RoundToSigFig(Reactants.Item(k).WeightAmount(), ReactionData.ReactantSigFig)
                ' The leading tab moves the MW onto the first tab stop after the formula.
                TempStr1 = Chr(9) + ReaVolLabel + Chr(9) + ReaVolCol + Chr(9) + SolveCol + Chr(9) + Reactants.Item(k).Equivalence
                TempStr2 = "\tab " + ReaVolLabel + "\tab " + ReaVolCol + "\tab " + SolveCol + "\tab " + Reactants.Item(k).Equivalence

                ' Density and the rounded volume/weight amount fill the last two tab columns only
                ' for reactants with a nonzero density.
                If Val(Reactants.Item(k).Density) <> 0 Then
                    SolDens = Reactants.Item(k).Density
                    SolDensPercentVol = RoundToSigFig(Reactants.Item(k).VolumeWtAmount, ReactionData.DensitySigFig)

                    TempStr1 = TempStr1 + Chr(9) + SolDens + Chr(9) + SolDensPercentVol
                    TempStr2 = TempStr2 + "\tab " + SolDens + "\tab " + SolDensPercentVol
                End If

                If ReactantDataRTF.Trim <> "" Then
                    ReactantDataRTF = Mid(ReactantDataRTF, 1, System.Text.RegularExpressions.Regex.Match(ReactantDataRTF, "\\par\b(?![\s\S]*\\par\b)|}[^}]*$").Index) + "\up0\fs" + SoluteLabel + "  \ }"
                    ' Collapses the selection at the end of the text. SelectedRtf then inserts the
                    ' formula after the existing content instead of replacing a selection, such as
                    ' the SelectAll left by the previous reactant.
                    RTFBox.Select(RTFBox.Rtf.Length, 0)  'moves cursor/selection to end of text
                End If
                ' Reactant numbers are 1-based and go in as plain text ahead of the formula.
                If IncludeReaNos = True Then RTFBox.AppendText(CStr(k + 1) + ".  ")
                If ReactantDataRTF <> " " Then RTFBox.SelectedRtf = ReactantDataRTF
                RTFBox.AppendText(TempStr1)
                ' The solution-density line is added only for concentration or weight-percent
                ' reactants with a nonzero solution density. Concentration uses the weight/moles
                ' header label, and weight percent uses DensCol as last set by the label routines.
                If Val(Reactants.Item(k).Density) <> 0 Then

                    If Reactants.Item(k).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration Then

                        If Val(Reactants.Item(k).DensOfSolution) <> 0 Then
                            RTFBox.AppendText(vbLf)
                            TempStr1 = "Dens. of Sol:  " + Reactants.Item(k).DensOfSolution + "     " + WeightMolesVolumeStr + " of sol:  " + CStr(Reactants.Item(k).WeightOfSolutionAmount)
                            RTFBox.AppendText(TempStr1)
                        End If

                    ElseIf Reactants.Item(k).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                        If Val(Reactants.Item(k).DensOfSolution) <> 0 Then
                            RTFBox.AppendText(vbLf)
                            TempStr1 = "Dens. of Sol:  " + Reactants.Item(k).DensOfSolution + "     " + DensCol + " of sol:  " + CStr(Reactants.Item(k).WeightOfSolutionAmount)
                            RTFBox.AppendText(TempStr1)
                        End If

                    End If

                End If

                ' SelectionTabs acts on the paragraph at the selection, so the stops are applied
                ' again after the formula RTF and data row were added for this line.
                RTFBox.SelectionTabs = tabstoset
                RTFBox.AppendText(vbLf)

                ' The solvent amount is shown as an absolute value, so a negative stored amount
                ' prints without its sign. A zero amount drops the whole phrase, even when a
                ' solvent name exists.
                If Reactants.Item(k).SolventVolWt <> 0.0 Then
                    SolvName = Reactants.Item(k).SolventName
                    SolVol = RoundToSigFig(Math.Abs(Reactants.Item(k).SolventVolWt), ReactionData.SolventSigFig)
                    TempStr1 = " in " + SolVol + SolventVolWtLabels(k) + SolvName
                Else : TempStr1 = ""
                End If

                RTFBox.AppendText(Reactants.Item(k).Name + TempStr1)
                RTFBox.SelectAll()
                ' PageBreakAfterRea holds a 1-based reactant number; a form-feed character follows
                ' that reactant's entry.
                If ConfigurationValuesToSave.PageBreakAfterRea = k + 1 Then RTFBox.AppendText(vbFormFeed)


                ' If another reactant follows and has a density, its volume and vol/wt labels go
                ' on a row after five tabs, so they sit over the density and volume columns;
                ' otherwise a blank line separates entries. The bound comes from
                ' ReactionData.NoOfReactants, not from Reactants.Count.
                If k < ReactionData.NoOfReactants - 1 AndAlso Val(Reactants(k + 1).Density) <> 0 Then
                    Dens_VolWtLabels(k + 1, VolLabel, Vol_Wt, DensCol)
                    RTFBox.AppendText(vbLf + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + VolLabel + Chr(9) + Vol_Wt + vbLf)
                    Application.DoEvents()
                Else : RTFBox.AppendText(vbLf + vbLf)
                End If

            Else : Exit For
            End If
        Next

        ' An optional form feed after the whole reactant section.
        If ConfigurationValuesToSave.PageBreakAfterReactants Then RTFBox.AppendText(vbFormFeed)




    End Sub

    ''' <summary>
    ''' Builds a space-aligned plain-text table of reactants (when ReactantData) followed by
    ''' products (when ProductData) and replaces the clipboard text with it. The first two loops
    ''' only measure values to widen columns; the later loops write rows using those widths.
    ''' </summary>
    Public Sub CopyDataSimple(ByVal ReactantData As Boolean, ByVal ProductData As Boolean)
        'created 2.10.09

        Dim ReactantSigFig, DensitySigFig, SolventSigFig, RxD_ColWidth, NRR_ColWidth, WeightColWidth, MolesColWidth As Integer 'col widths w/o spaces in between cols
        Dim EquivColWidth, VolumeLabelWidth, DensityColWidth, OutputAmountWidth, OutputMolesWidth, ProEquivColWidth, YieldColWidth, TheoYieldWidth, DataIntervalSpaces, SigFigNo As Integer 'col widths w/o spaces in between cols
        Dim WeightMolesVolumeStr As String
        Dim VolumeWtDescriptionStr, DataToCopy As String
        Dim SpaceStr As String
        Dim AmountStr, DensityStr As String
        Dim StrLen, RxD_Mol1Len, WeightMolFieldLen, DensityFieldLen, VolumeFieldLen, EquivFieldLen As Integer
        Dim CalcTempVal As Double
        Dim CalcTemp As Single
        Dim WeightMolesLabel As String
        Dim ReaSpaceFirstCol, ReaSpaceSecondCol, ReaSpaceFifthCol As String
        Dim SpaceFirstCol, SpaceSecondCol As Integer
        Dim IncludeReaName, IncludeReaDate, TempBool As Boolean
        Dim CopiedData As String
        Dim MolFormulaLen, NoColsToReserve, ReaNoLen As Integer
        Dim YieldFieldLen As Integer
        Dim YieldFieldStrlen As String
        Dim IonicFormulaLen As Integer
        Dim IonicPrintStr, IonicFormulaStr As String
        Dim ReaderoutputAmt, DataToCopy1, DataTocopy2 As String
        Dim VolumeLabel, DensityNumber As String


        Try


            ReactantSigFig = ReactionData.ReactantSigFig
            DensitySigFig = ReactionData.DensitySigFig
            SolventSigFig = ReactionData.SolventSigFig
            ' Fixed widths of 12 for MW and 17 for the formula column. Weight and moles start at
            ' their label lengths and the rest at 5 or 6; the measuring loops can only widen them.
            RxD_ColWidth = 12
            NRR_ColWidth = 17


            WeightColWidth = ReactionData.WeightLabel.ToString.Length
            MolesColWidth = ReactionData.MolesLabel.ToString.Length
            EquivColWidth = 5


            VolumeLabelWidth = 5
            DensityColWidth = 5

            OutputAmountWidth = WeightColWidth
            OutputMolesWidth = MolesColWidth
            ProEquivColWidth = 5
            YieldColWidth = 6


            TheoYieldWidth = 5
            ' Reactant columns are separated by 3 spaces; the product section lowers this to 2.
            DataIntervalSpaces = 3
            SigFigNo = 0


            WeightMolesVolumeLabels(WeightMolesVolumeStr, VolumeWtDescriptionStr, WeightMolesLabel)

            If ReactantData = True Then
                For i As Integer = 0 To ReactionData.NoOfReactants - 1

                    ' BaseValue.Index is 1-based. When this reactant is the base (e.g. Index 2
                    ' matches i = 1) and the base was entered as a weight, the amount the user
                    ' typed is measured instead of the computed weight.
                    If BaseValue.Index - 1 = i And BaseValue.BaseValueVolNotWeight = False Then
                        AmountStr = BaseValue.Amount.Trim
                    Else : AmountStr = RoundToSigFig(Reactants.Item(i).WeightAmount, ReactantSigFig)

                    End If


                    StrLen = AmountStr.Length
                    If StrLen > WeightColWidth Then WeightColWidth = StrLen


                    ' Moles text is parsed with Val and narrowed to Single before rounding, to
                    ' measure its printed length.
                    CalcTempVal = Val(Reactants.Item(i).MolesAmount)
                    AmountStr = RoundToSigFig(CSng(CalcTempVal), ReactantSigFig)

                    RxD_Mol1Len = AmountStr.Trim.Length


                    If RxD_Mol1Len > MolesColWidth Then MolesColWidth = RxD_Mol1Len
                    ' Equivalents widen their column by the length of the value's Single text.
                    CalcTemp = CSng(Val(Reactants.Item(i).Equivalence))
                    EquivFieldLen = CStr(CalcTemp).Trim.Length
                    If EquivFieldLen > EquivColWidth Then EquivColWidth = EquivFieldLen
                    If Reactants.Item(i).Density IsNot Nothing AndAlso Val(Reactants.Item(i).Density) <> 0 Then
                        DensityFieldLen = Reactants.Item(i).Density.Length
                        Dens_VolWtLabels(i, SpaceStr, DensityStr, WeightMolesLabel)

                    End If

                    ' Dens_VolWtLabels leaves this reactant's volume label in SpaceStr and its
                    ' vol/wt label in DensityStr. In the rows, density values sit under the volume
                    ' label, so that column takes the larger of the label and density lengths; the
                    ' vol/wt column is widened by its label and by the weight text.
                    Dens_VolWtLabels(i, SpaceStr, DensityStr, WeightMolesLabel)
                    VolumeFieldLen = SpaceStr.Length
                    If VolumeFieldLen > VolumeLabelWidth Then VolumeLabelWidth = VolumeFieldLen
                    If DensityFieldLen > VolumeLabelWidth Then VolumeLabelWidth = DensityFieldLen

                    If BaseValue.Index - 1 = i And BaseValue.BaseValueVolNotWeight = False Then
                        AmountStr = BaseValue.Amount.Trim
                    Else : AmountStr = RoundToSigFig(Reactants.Item(i).WeightAmount, ReactantSigFig)


                    End If
                    WeightMolFieldLen = AmountStr.Length
                    VolumeFieldLen = DensityStr.Length
                    If VolumeFieldLen > DensityColWidth Then DensityColWidth = VolumeFieldLen
                    If WeightMolFieldLen > DensityColWidth Then DensityColWidth = WeightMolFieldLen

                Next


            End If

            If ProductData = True Then
                ' Product widths cover the stored weight text, rounded moles, stored equivalents,
                ' yield and theoretical yield, each kept at least at its starting value.
                For i As Integer = 0 To ReactionData.NoOfProducts - 1
                    If Products.Item(i).WeightAmount Is Nothing Then
                        WeightMolFieldLen = 0
                    Else
                        WeightMolFieldLen = Products.Item(i).WeightAmount.Length
                    End If
                    If WeightMolFieldLen > OutputAmountWidth Then OutputAmountWidth = WeightMolFieldLen
                    AmountStr = RoundToSigFig(Products.Item(i).MolesAmount, ReactantSigFig)

                    RxD_Mol1Len = AmountStr.Trim.Length
                    If RxD_Mol1Len > OutputMolesWidth Then OutputMolesWidth = RxD_Mol1Len


                    If Products.Item(i).Equivalence Is Nothing Then
                        VolumeFieldLen = 0
                    Else
                        VolumeFieldLen = Products.Item(i).Equivalence.Length
                    End If

                    If VolumeFieldLen > ProEquivColWidth Then ProEquivColWidth = VolumeFieldLen

                    AmountStr = RoundToSigFig(Products.Item(i).Yield, ReactantSigFig)


                    WeightMolFieldLen = AmountStr.Trim.Length
                    If WeightMolFieldLen > YieldColWidth Then YieldColWidth = WeightMolFieldLen


                    AmountStr = RoundToSigFig(Products.Item(i).TheoYield, ReactantSigFig)

                    VolumeFieldLen = AmountStr.Trim.Length
                    If VolumeFieldLen > TheoYieldWidth Then TheoYieldWidth = VolumeFieldLen
                    If YieldFieldLen > TheoYieldWidth Then TheoYieldWidth = YieldFieldLen

                Next
            End If

            If ReactantData = True Then


                IncludeReaName = ConfigurationValuesToSave.CopyIncludeReaName
                IncludeReaDate = ConfigurationValuesToSave.CopyIncludeReaDate
                StrLen = WeightMolesVolumeStr.Length
                RxD_Mol1Len = VolumeWtDescriptionStr.Length

                ' CopiedData is still Nothing here, so the prefix holds only the optional reaction
                ' name and date. A blank prefix is dropped; otherwise it ends with a line break.
                DataToCopy = PrintCopyIncRecNameDate(IncludeReaName, IncludeReaDate, CopiedData)
                If Trim(DataToCopy) = "" Then DataToCopy = "" Else DataToCopy = DataToCopy + vbCrLf

                ' Header labels are right-aligned over their columns with width minus label length
                ' plus the gap. Example: a 7-wide weight column and a 2-character label get 7 - 2
                ' + 3 = 8 spaces. The 5 subtracted for equivalents is the length of "Equiv".
                ReaSpaceFirstCol = Spaces(WeightColWidth - StrLen + DataIntervalSpaces)
                ReaSpaceSecondCol = Spaces(MolesColWidth - RxD_Mol1Len + DataIntervalSpaces)
                ReaSpaceFifthCol = Spaces(EquivColWidth - 5 + DataIntervalSpaces)

                DataToCopy1 = DataToCopy + "Reactants                 MW " + ReaSpaceFirstCol + WeightMolesVolumeStr + ReaSpaceSecondCol + VolumeWtDescriptionStr + ReaSpaceFifthCol + "Equiv"
                Dens_VolWtLabels(0, SpaceStr, DensityStr, WeightMolesLabel)
                ReaSpaceFirstCol = Spaces(VolumeLabelWidth - SpaceStr.Length + DataIntervalSpaces)
                ReaSpaceSecondCol = Spaces(DensityColWidth - DensityStr.Length + DataIntervalSpaces)
                ' Density column labels appear in the header only for the first reactant; later
                ' reactants get a label line of their own above their row.
                If Val(Reactants(0).Density) <> 0 Then
                    DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + SpaceStr + ReaSpaceSecondCol + DensityStr
                End If
                DataToCopy1 = DataToCopy1 + vbCrLf

                For i As Integer = 0 To ReactionData.NoOfReactants - 1

                    If Reactants.Item(i).MolFormula Is Nothing Then
                        AmountStr = ""
                    Else : AmountStr = Reactants.Item(i).MolFormula
                    End If

                    MolFormulaLen = AmountStr.Length
                    CalcTempVal = Reactants.Item(i).MolWeight


                    MolFormulaLen = AmountStr.Length


                    Dens_VolWtLabels(i, SpaceStr, DensityStr, WeightMolesLabel)
                    ' Indent for a later reactant's label line covers every column before density
                    ' plus four gaps, the fourth being the gap in front of the density value. With
                    ' the volume label then padded to VolumeLabelWidth, both labels end where that
                    ' reactant's density and volume values end.
                    ReaSpaceFirstCol = Spaces(NRR_ColWidth + RxD_ColWidth + WeightColWidth + MolesColWidth + EquivColWidth + DataIntervalSpaces * 4)
                    ReaSpaceSecondCol = Spaces(VolumeLabelWidth - SpaceStr.Length)


                    ' The first reactant's labels are in the header, so only later reactants write
                    ' this line. With no density the line is empty, leaving a blank line between
                    ' entries.
                    If i <> 0 Then 'first reactant density/volwt follows on from weight and moles
                        If Val(Reactants.Item(i).Density) = 0 Then
                            SpaceStr = "" : DensityStr = ""
                        Else
                            VolumeLabel = SpaceStr
                            DensityNumber = DensityStr
                            ReaSpaceFifthCol = Spaces(DensityColWidth - DensityNumber.Length + DataIntervalSpaces)
                            DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + ReaSpaceSecondCol + VolumeLabel + ReaSpaceFifthCol + DensityNumber
                        End If

                        DataToCopy1 = DataToCopy1 + vbCrLf

                    End If


                    ' Optional 1-based number prefix, "3. " (3 characters) for reactants 1 to 9
                    ' and "12. " (4 characters) from 10 on.
                    If ConfigurationValuesToSave.CopyIncludeReaNos = True Then
                        If i < 9 Then
                            MolFormulaLen = MolFormulaLen + 3
                            ReaNoLen = 3
                        Else
                            MolFormulaLen = MolFormulaLen + 4
                            ReaNoLen = 4
                        End If
                        ReaderoutputAmt = CStr(i + 1).Trim
                        ReaderoutputAmt = ReaderoutputAmt + ". "
                    Else
                        ReaNoLen = 0
                        ReaderoutputAmt = ""

                    End If

                    AmountStr = ReaderoutputAmt + AmountStr
                    MolFormulaLen = AmountStr.Length
                    IonicFormulaLen = MolFormulaLen
                    ' Formula text, number included, longer than 16 characters is cut. The first
                    ' 16 fill the 17-wide column, leaving at least one space before MW, and the
                    ' rest prints on its own line after the row. Example: "1. " plus a
                    ' 15-character formula is 18 characters, so 16 stay and 2 carry over.
                    If MolFormulaLen > 16 Then 'start here to allow Na2HPO4.2H2O to display correctly
                        'then dont increase width of first column
                        MolFormulaLen = 16
                        IonicFormulaStr = Mid(AmountStr, 1, 16)
                        IonicPrintStr = Mid(AmountStr, 17, IonicFormulaLen - 16)

                    Else : IonicFormulaStr = AmountStr
                    End If

                    ' Pads the formula to 17 characters; the MW is then right-aligned in a
                    ' 12-character field.
                    ReaSpaceFirstCol = Spaces(NRR_ColWidth - MolFormulaLen)
                    DataToCopy1 = DataToCopy1 + IonicFormulaStr + ReaSpaceFirstCol

                    ' CalcTempVal still holds this reactant's molecular weight, so 0.1 shows
                    ' "Error" and 0 shows blank.
                    If Reactants.Item(i).MolWeight = 0.1 Then
                        AmountStr = "Error"
                    ElseIf CalcTempVal = 0 Then
                        AmountStr = ""
                    Else : AmountStr = CStr(Reactants.Item(i).MolWeight).Trim
                    End If

                    MolFormulaLen = AmountStr.Length
                    ReaSpaceFirstCol = Spaces(RxD_ColWidth - MolFormulaLen)

                    DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr


                    CalcTempVal = Val(Reactants.Item(i).WeightAmount)

                    ' A base reactant entered by weight shows its typed amount, rounded like the
                    ' computed weights; zero amounts print blank.
                    If BaseValue.Index - 1 = i And BaseValue.BaseValueVolNotWeight = False Then
                        If Val(BaseValue.Amount) = 0 Then
                            AmountStr = ""
                        Else
                            AmountStr = BaseValue.Amount
                            AmountStr = RoundToSigFig(CSng(Val(BaseValue.Amount)), ReactantSigFig).Trim
                        End If
                    Else
                        If CalcTempVal = 0 Then
                            AmountStr = ""
                        Else
                            AmountStr = RoundToSigFig(CSng(CalcTempVal), ReactantSigFig).Trim
                        End If
                    End If

                    MolFormulaLen = AmountStr.Length
                    ' Each value is right-aligned with width minus length plus the gap. The result
                    ' is clamped to at least 1 so values stay separated and Spaces never gets a
                    ' negative count.
                    SpaceSecondCol = WeightColWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1

                    ReaSpaceFirstCol = Spaces(SpaceSecondCol)
                    DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr


                    AmountStr = RoundToSigFig(Reactants.Item(i).MolesAmount, ReactantSigFig)

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = MolesColWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1

                    ReaSpaceFirstCol = Spaces(SpaceSecondCol)
                    DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr

                    If Reactants.Item(i).Equivalence Is Nothing Then
                        AmountStr = ""
                    Else
                        AmountStr = Reactants.Item(i).Equivalence
                    End If

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = EquivColWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1


                    ReaSpaceFirstCol = Spaces(SpaceSecondCol)
                    DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr


                    ' Density and volume are written only when a nonzero density exists: the
                    ' density goes under the volume label column and the volume under the vol/wt
                    ' column. A base reactant entered by volume shows its typed amount unrounded.
                    If Reactants.Item(i).Density Is Nothing OrElse Val(Reactants.Item(i).Density) = 0 Then
                        AmountStr = ""
                    Else

                        AmountStr = Reactants.Item(i).Density
                        MolFormulaLen = AmountStr.Length
                        SpaceSecondCol = VolumeLabelWidth - MolFormulaLen + DataIntervalSpaces
                        If SpaceSecondCol <= 0 Then SpaceSecondCol = 1

                        ReaSpaceFirstCol = Spaces(SpaceSecondCol)
                        DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr

                        If BaseValue.Index - 1 = i And BaseValue.BaseValueVolNotWeight = True Then
                            AmountStr = BaseValue.Amount
                        Else : AmountStr = RoundToSigFig(Reactants.Item(i).VolumeWtAmount, DensitySigFig).Trim
                        End If


                        MolFormulaLen = AmountStr.Length
                        SpaceSecondCol = DensityColWidth - MolFormulaLen + DataIntervalSpaces
                        If SpaceSecondCol <= 0 Then SpaceSecondCol = 1

                        ReaSpaceFirstCol = Spaces(SpaceSecondCol)
                        DataToCopy1 = DataToCopy1 + ReaSpaceFirstCol + AmountStr

                    End If
                    DataToCopy1 = DataToCopy1 + vbCrLf

                    ' The rest of a long formula is indented by the width of the number prefix, 3
                    ' or 4 spaces, so it lines up under the formula text.
                    If IonicFormulaLen > 16 Then
                        If ConfigurationValuesToSave.CopyIncludeReaNos = True Then
                            If i < 9 Then
                                DataToCopy1 = DataToCopy1 + "   " + IonicPrintStr
                                DataToCopy1 = DataToCopy1 + vbCrLf

                            Else
                                DataToCopy1 = DataToCopy1 + "    " + IonicPrintStr
                                DataToCopy1 = DataToCopy1 + vbCrLf

                            End If
                        Else
                            DataToCopy1 = DataToCopy1 + IonicPrintStr
                            DataToCopy1 = DataToCopy1 + vbCrLf

                        End If
                    End If

                    'moved here 15.5.09 to better print under vol label length makes me more comfortable
                    Dens_VolWtLabels(i, SpaceStr, DensityStr, WeightMolesLabel)
                    'sg prints conc /weight % label and value
                    If Val(Reactants.Item(i).Density) <> 0 Then
                        ' Same solution-density line as the RichTextBox output. For weight percent
                        ' the label comes from WeightMolesLabel as left by the Dens_VolWtLabels
                        ' call just made.
                        If Reactants.Item(i).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration Then
                            If Val(Reactants.Item(i).WeightOfSolutionAmount) = 0 Then
                                AmountStr = ""
                            Else
                                AmountStr = CStr(Reactants.Item(i).WeightOfSolutionAmount)
                            End If

                            If Val(Reactants.Item(i).DensOfSolution) <> 0 Then
                                ReaderoutputAmt = "Dens. of Sol:  " + Reactants.Item(i).DensOfSolution + "     " + WeightMolesVolumeStr + " of sol:  " + AmountStr
                                DataToCopy1 = DataToCopy1 + ReaderoutputAmt + vbCrLf
                            End If

                        ElseIf Reactants.Item(i).DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                            If Val(Reactants.Item(i).WeightOfSolutionAmount) = 0 Then
                                AmountStr = ""
                            Else
                                AmountStr = CStr(Reactants.Item(i).WeightOfSolutionAmount)
                            End If
                            If Val(Reactants.Item(i).DensOfSolution) <> 0 Then
                                ReaderoutputAmt = "Dens. of Sol:  " + Reactants.Item(i).DensOfSolution + "     " + WeightMolesLabel + " of sol:  " + AmountStr
                                DataToCopy1 = DataToCopy1 + ReaderoutputAmt + vbCrLf
                            End If
                        End If


                    End If


                    'end here

                    If Reactants.Item(i).Name Is Nothing Then
                        AmountStr = ""
                    Else : AmountStr = Reactants.Item(i).Name.Trim
                    End If

                    ' Empty names leave 25 spaces before the solvent phrase, and names up to 50
                    ' characters get one space. Names of 51 to 80 end the line and indent the
                    ' solvent by 25 spaces. Longer names split after 80 characters, e.g. a
                    ' 100-character name gives 80 then 20.
                    MolFormulaLen = AmountStr.Length
                    If MolFormulaLen = 0 Then
                        DataToCopy1 = DataToCopy1 + AmountStr + Spaces(25)
                    ElseIf MolFormulaLen <= 50 Then
                        DataToCopy1 = DataToCopy1 + AmountStr + Spaces(1)
                    ElseIf MolFormulaLen <= 80 Then
                        DataToCopy1 = DataToCopy1 + AmountStr + vbCrLf + (Spaces(25))
                    Else
                        DataToCopy1 = DataToCopy1 + Microsoft.VisualBasic.Left(AmountStr, 80) + vbCrLf
                        DataToCopy1 = DataToCopy1 + Mid(AmountStr, 81) + Spaces(1)
                    End If

                    ' The solvent phrase is left out only when the amount is zero and the name is
                    ' empty; VB string comparison treats a Nothing name as equal to "".
                    If Reactants.Item(i).SolventVolWt = 0.0 And Reactants.Item(i).SolventName = "" Then
                    Else
                        AmountStr = RoundToSigFig(Reactants.Item(i).SolventVolWt, SolventSigFig)
                        DataToCopy1 = DataToCopy1 + "in " + AmountStr + SolventVolWtLabels(i) + Reactants.Item(i).SolventName
                    End If

                    ' The last reactant gets an extra blank line so the product section stands
                    ' apart.
                    If i <> ReactionData.NoOfReactants - 1 Then DataToCopy1 = DataToCopy1 + vbCrLf Else DataToCopy1 = DataToCopy1 + vbCrLf + vbCrLf

                Next

                ' CopiedData now holds the reactant table, which the product section builds on.
                CopiedData = DataToCopy1
            End If

            If ProductData = True Then
                ' Product columns use a 2-space gap.
                DataIntervalSpaces = 2
                If ReactionData.NoOfProducts > 0 Then   'If NoOfProducts > 0 then starts
                    IncludeReaName = ConfigurationValuesToSave.CopyIncludeProName
                    IncludeReaDate = ConfigurationValuesToSave.CopyIncludeProDate

                    ' Passing CopiedData puts the product name/date prefix after the reactant
                    ' text, so DataTocopy2 ends up as reactants, prefix, then products.
                    DataToCopy = PrintCopyIncRecNameDate(IncludeReaName, IncludeReaDate, CopiedData)
                    If DataToCopy.Trim = "" Then DataToCopy = "" Else DataToCopy = DataToCopy + vbCrLf
                End If

                StrLen = WeightMolesVolumeStr.Length
                RxD_Mol1Len = VolumeWtDescriptionStr.Length

                If ReactionData.NoOfProducts > 0 Then


                    SpaceSecondCol = OutputAmountWidth - StrLen + DataIntervalSpaces
                    ' Only negative padding is raised to 1 here; zero leaves a header label
                    ' touching the one before it.
                    If SpaceSecondCol < 0 Then SpaceSecondCol = 1
                    ReaSpaceFirstCol = Spaces(SpaceSecondCol)

                    SpaceSecondCol = OutputMolesWidth - RxD_Mol1Len + DataIntervalSpaces
                    If SpaceSecondCol < 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    SpaceFirstCol = ProEquivColWidth - 5 + DataIntervalSpaces
                    If SpaceFirstCol < 0 Then SpaceFirstCol = 1
                    ReaSpaceFifthCol = Spaces(SpaceFirstCol)

                    ' The 6 subtracted is the length of "%Yield".
                    SpaceFirstCol = YieldColWidth - 6 + DataIntervalSpaces
                    If SpaceFirstCol < 0 Then SpaceFirstCol = 1
                    YieldFieldStrlen = Spaces(SpaceFirstCol)

                    ' "Products" plus 18 spaces plus "MW " spans 29 characters, the 17-wide
                    ' formula column plus the 12-wide MW column.
                    DataTocopy2 = DataToCopy + "Products" + Spaces(18) + "MW " + ReaSpaceFirstCol + (WeightMolesVolumeStr) + ReaSpaceSecondCol + VolumeWtDescriptionStr + ReaSpaceFifthCol + "Equiv" + YieldFieldStrlen + "%Yield  Theo." + "(" + WeightMolesVolumeStr + ")" + vbCrLf
                End If

                ' Product values in this loop are rounded with the settings from SigFig; only
                ' ReactantSigFig is used below.
                ReactantSigFig = SigFig.Weight_Moles
                DensitySigFig = SigFig.ReaVolumes_SolutionAmts
                SolventSigFig = SigFig.SolventVolWts

                NoColsToReserve = 0
                For i As Integer = 0 To ReactionData.NoOfProducts - 1

                    If Products.Item(i).MolFormula Is Nothing Then
                        AmountStr = ""
                    Else : AmountStr = Products.Item(i).MolFormula.Trim
                    End If

                    MolFormulaLen = AmountStr.Length

                    If ConfigurationValuesToSave.CopyIncludeProNos = True Then
                        ReaNoLen = 3
                        ' Str puts a leading space before positive numbers, hence the Trim.
                        ReaderoutputAmt = Str(i + 1).Trim
                        ReaderoutputAmt = ReaderoutputAmt + ". "
                    Else
                        ReaNoLen = 0
                        ReaderoutputAmt = ""

                    End If
                    AmountStr = ReaderoutputAmt + AmountStr
                    MolFormulaLen = AmountStr.Length
                    IonicFormulaLen = MolFormulaLen
                    ' Long product formulas are split at 16 characters as for reactants; their
                    ' continuation indent is always 3 spaces.
                    If MolFormulaLen > 16 Then
                        MolFormulaLen = 16
                        IonicFormulaStr = Mid(AmountStr, 1, 16)
                        IonicPrintStr = Mid(AmountStr, 17, IonicFormulaLen - 16)
                    Else : IonicFormulaStr = AmountStr
                    End If


                    SpaceSecondCol = NRR_ColWidth - MolFormulaLen
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1

                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)
                    DataTocopy2 = DataTocopy2 + IonicFormulaStr + ReaSpaceSecondCol

                    CalcTempVal = Products.Item(i).MolWeight
                    ' A molecular weight of 0.1 prints "Error" and sets TempBool, which blanks
                    ' this product's moles and theoretical yield. TempBool is cleared when the
                    ' theoretical yield is written, so the next product starts clean.
                    If Products.Item(i).MolWeight = 0.1 Then
                        AmountStr = "Error"
                        TempBool = True
                    ElseIf CalcTempVal = 0 Then
                        AmountStr = ""
                    Else
                        AmountStr = CStr(Products.Item(i).MolWeight).Trim
                    End If

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = RxD_ColWidth - MolFormulaLen
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr

                    ' Product weight is printed as its stored text, trimmed, the same text its
                    ' column width was measured from.
                    If Products.Item(i).WeightAmount Is Nothing Then
                        AmountStr = ""
                    Else
                        AmountStr = Products.Item(i).WeightAmount.Trim
                    End If

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = OutputAmountWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr

                    If TempBool = True Then
                        AmountStr = ""
                    Else : AmountStr = RoundToSigFig(Products.Item(i).MolesAmount, ReactantSigFig).Trim
                    End If

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = OutputMolesWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr


                    If Products.Item(i).Equivalence Is Nothing Then
                        AmountStr = ""
                    Else
                        AmountStr = Products.Item(i).Equivalence
                    End If
                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = ProEquivColWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr

                    AmountStr = RoundToSigFig(Products.Item(i).Yield, ReactantSigFig)

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = YieldColWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr

                    If TempBool = True Then
                        TempBool = False
                        AmountStr = ""
                    Else
                        AmountStr = RoundToSigFig(Products.Item(i).TheoYield, ReactantSigFig)
                    End If

                    MolFormulaLen = AmountStr.Length
                    SpaceSecondCol = TheoYieldWidth - MolFormulaLen + DataIntervalSpaces
                    If SpaceSecondCol <= 0 Then SpaceSecondCol = 1
                    ReaSpaceSecondCol = Spaces(SpaceSecondCol)

                    DataTocopy2 = DataTocopy2 + ReaSpaceSecondCol + AmountStr

                    DataTocopy2 = DataTocopy2 + vbCrLf

                    If IonicFormulaLen > 16 Then
                        If ConfigurationValuesToSave.CopyIncludeProNos = True Then

                            DataTocopy2 = DataTocopy2 + "   " + IonicPrintStr
                            DataTocopy2 = DataTocopy2 + vbCrLf

                        Else
                            DataTocopy2 = DataTocopy2 + IonicPrintStr
                            DataTocopy2 = DataTocopy2 + vbCrLf

                        End If
                    End If

                    If Products.Item(i).Name Is Nothing Then
                        AmountStr = ""
                    Else
                        AmountStr = Products.Item(i).Name.Trim
                    End If

                    MolFormulaLen = AmountStr.Length


                    ' The product name gets its own line, split after 80 characters when longer,
                    ' and a blank line then ends each product.
                    If MolFormulaLen <= 80 Then
                        DataTocopy2 = DataTocopy2 + AmountStr + vbCrLf
                    Else
                        DataTocopy2 = DataTocopy2 + Microsoft.VisualBasic.Left(AmountStr, 80) + vbCrLf
                        DataTocopy2 = DataTocopy2 + Mid(AmountStr, 81) + vbCrLf
                    End If

                    DataTocopy2 = DataTocopy2 + vbCrLf

                Next
                ' With no products, CopiedData keeps the reactant text, or Nothing when no
                ' reactants were copied.
                If ReactionData.NoOfProducts > 0 Then CopiedData = DataTocopy2
            End If

            ' Clipboard.SetText throws on a null or empty string, so when nothing was built the
            ' exception goes to the Catch after the clipboard has already been cleared.
            Clipboard.Clear()
            Clipboard.SetText(CopiedData)

        Catch ex As Exception
            ' Any failure while building or copying is reported through GeneralErrorRoutine with
            ' this routine's name and is not rethrown.
            Call GeneralErrorRoutine(ex, "CopyDataSimple")
        End Try

        Exit Sub
    End Sub

    ''' <summary>
    ''' StringBuilder.Append(char, count) gives "" for 0 and throws ArgumentOutOfRangeException for
    ''' a negative count, which is why callers clamp their padding.
    ''' </summary>
    Public Function Spaces(NoOfSpaces As Integer) As String
        'Creates padding spaces to use between data columns
        Dim _Sb As New Text.StringBuilder()
        _Sb.Append(" "c, NoOfSpaces)
        Return _Sb.ToString()
    End Function

    ''' <summary>
    ''' Appends the reaction name and/or the date shown on MainForm, each followed by seven spaces,
    ''' to the text passed in and returns the result. A result that is Nothing or only whitespace
    ''' comes back as "". Example: name only, with DataCopy Nothing, gives the name plus 7 spaces.
    ''' </summary>
    Public Function PrintCopyIncRecNameDate(
 ByVal IncludeRecName As Boolean, ByVal IncludeRecDate As Boolean,
 ByVal DataCopy As String) As String

        If IncludeRecName = True Then DataCopy = DataCopy + ReactionData.CurrReactionName + "       "

        If IncludeRecDate = True Then DataCopy = DataCopy + MainForm.txtDate.Text + "       "

        ' DataCopy can still be Nothing here only when neither flag is set and the caller passed
        ' Nothing.
        If DataCopy Is Nothing OrElse Trim(DataCopy) = "" Then
            DataCopy = ""
        End If


        Return DataCopy
    End Function

End Module
