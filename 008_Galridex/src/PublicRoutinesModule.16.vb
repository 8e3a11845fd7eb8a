' Builds printable rich text for the reaction and sets up the print preview dialog, along with
' small shared helpers for unit labels, field numbering and tracking the active control.
' PrintCopyProductData writes a tab-aligned product table into a RichTextBox. It gets its column
' headings from WeightMolesVolumeLabels and inserts each product's formula RTF into the text.
' RefreshHeaderFooterFieldsForPrintPreview loads the stored header and footer RTF into
' MainForm.txConTemp, rebuilds every embedded text field through UpdateFieldText (which reads the
' item number with GetReaProNumberFromExpField), and saves the results into MainForm's header and
' footer boxes. SetUpPrintPreviewDialog creates module-level toolbar buttons and routes their
' clicks to toolBar_ButtonClick, which identifies buttons by reference, so setup must run before
' any click.
Option Explicit On
Option Strict On

Partial Module PublicRoutinesModule

#Region "Printing"

    'This section contains reused functions used to answer questions/make decisions
    'in response to printing.  They are kept here to make it easier to make changes. 

    'Printing reactant/solvent/product information is used in more than one place, so its handling is
    'contained in this subroutine
    Public Sub PrintCopyProductData(ByVal RTFBox As System.Windows.Forms.RichTextBox, ByVal IncludeProNos As Boolean)

        ' Stays False unless at least one product slot reports itself present; if none does, the
        ' routine returns before appending anything, not even the heading line.
        Dim AProductOrSolventIsPresent As Boolean = False

        ' IsProductPresent takes a 1-based product number, so the zero-based loop index is offset
        ' by one.
        For ProductIndex As Integer = 0 To Products.Count - 1
            If IsProductPresent(ProductIndex + 1) Then AProductOrSolventIsPresent = True
        Next ProductIndex

        If AProductOrSolventIsPresent = False Then Exit Sub

        Dim atvProExp, ProExpAmount, ProExpLine, ColHeadingLine As String
        Dim WeightLabel, MolesLabel, VolumeLabel As String
        Dim Tabs() As Integer
        Dim FormulaSearchStart As Integer
        Dim ProExp As Double
        Dim WeightAmount, MolesAmount, Yield, TheoYield As String
        Dim FormulaRTF As String
        Dim CurrentTabIncrease As Integer

        WeightLabel = Nothing
        MolesLabel = Nothing
        VolumeLabel = Nothing

        ' The configured tab increase is added to every column stop, so all six columns shift by
        ' the same amount.
        CurrentTabIncrease = ConfigurationValuesToSave.PrintCopyTabIncrease

        ' Six stops match the six tab characters in the heading line: Products, MW, weight, moles,
        ' Equiv, %Yield and Theo. make seven columns.
        ReDim Tabs(5)
        Tabs(0) = TabMW + CurrentTabIncrease
        Tabs(1) = TabG + CurrentTabIncrease
        Tabs(2) = TabMm + CurrentTabIncrease
        Tabs(3) = TabE + CurrentTabIncrease
        Tabs(4) = TabDns + CurrentTabIncrease
        Tabs(5) = TabmL + CurrentTabIncrease

        'Assign the tabs
        RTFBox.SelectionTabs = Tabs

        ' Sets the font before the heading is appended so the heading uses the main form's font.
        RTFBox.Font = MainForm.Font

        'Assign the labels for weight, moles and volume
        WeightMolesVolumeLabels(WeightLabel, MolesLabel, VolumeLabel)

        'Set the column headings
        ColHeadingLine = "Products" & Chr(9) & "MW" & Chr(9) & WeightLabel & Chr(9) & MolesLabel & Chr(9) & _
                                    "Equiv" & Chr(9) & "%Yield" & Chr(9) & _
                                    "Theo.(" & WeightLabel & ")"

        'Put in column headings
        RTFBox.AppendText(ColHeadingLine & vbLf)

        RTFBox.Font = MainForm.Font

        ' Products are printed in order, and the loop stops at the first product that is not
        ' present. Any present products after a gap are therefore never printed.
        For counter = 0 To Products.Count - 1
            'Find out if the product row is present
            If IsProductPresent(counter + 1) = False Then
                ' Exit For ends the whole table here, not just this row.
                Exit For
            End If

            'Initialize the position used for locating and processing superscripts
            FormulaSearchStart = 1

            'Get the string that will be searched for superscripts
            FormulaRTF = Products.Item(counter).MolFormulaRTF

            ' A product with no formula RTF also ends the table rather than being skipped.
            If Products.Item(counter).MolFormulaRTF Is Nothing Then Exit For

            Dim FsStart As Integer
            Dim FsEnd As Integer
            Dim FontNo As String

            'Find the index of the beginning of the "\fs" in the superscript
            Do While FormulaRTF <> " "
                ' Each pass looks for the next "\fs" control word and reads the text between it
                ' and the following space. For example, "\fs20 " gives FsStart at the backslash
                ' and FontNo = Mid(..., FsStart + 3, FsEnd - FsStart - 3) = "20".
                FsStart = InStr(FormulaSearchStart, FormulaRTF, "\fs")

                'Find the index of the end of the "\fs"
                FsEnd = InStr(FsStart, FormulaRTF, " ")

                'Find the font number
                FontNo = Mid(FormulaRTF, FsStart + 3, FsEnd - FsStart - 3)

                ' Only a numeric size counts. Otherwise the search resumes at the space just
                ' found, which skips control words such as "\fsx".
                If IsNumeric(FontNo) = True Then Exit Do

                FormulaSearchStart = FsEnd
            Loop

            ' The cases compare ProExp to the sentinel values 0.1 and 0.0; any other value is
            ' printed as text.
            Select Case ProExp
                Case 0.1 'Invalid formula
                    atvProExp = "Error"
                Case 0.0 'Formula not present
                    atvProExp = ""
                Case Else
                    atvProExp = CStr(ProExp)
            End Select

            ' The weight is printed exactly as stored, while the moles, yield and theoretical
            ' yield below are rounded to the reaction's reactant significant-figure setting.
            WeightAmount = Products(counter).WeightAmount

            MolesAmount = RoundToSigFig(Products(counter).MolesAmount, ReactionData.ReactantSigFig)
            Yield = RoundToSigFig(Products(counter).Yield, ReactionData.ReactantSigFig)
            TheoYield = RoundToSigFig(Products(counter).TheoYield, ReactionData.ReactantSigFig)

            ' The line starts with a tab so that the molecular weight lands in the MW column,
            ' after the formula that precedes it on the same line.
            ProExpLine = vbTab & CStr(Products(counter).MolWeight) & vbTab & WeightAmount & vbTab & _
                               MolesAmount & vbTab & _
            Products(counter).Equivalence & vbTab &
                               Yield & vbTab & TheoYield

            ProExpAmount = "\tab " & CStr(Products(counter).MolWeight) & "\tab " & WeightAmount & "\tab " & _
                               MolesAmount & "\tab " & _
            Products(counter).Equivalence & "\tab " &
                               Yield & "\tab " & TheoYield

            ' Only a real formula is rewritten and inserted; a single-space formula skips both
            ' steps.
            If FormulaRTF <> " " Then
                'Now put everything back together including the blanks, \Up0, 
                FormulaRTF = Mid(FormulaRTF, 1, System.Text.RegularExpressions.Regex.Match(FormulaRTF, "\\par\b(?![\s\S]*\\par\b)|}[^}]*$").Index) & "\up0" & "\fs" & FontNo & "  \ }"

                ' Rtf.Length is never smaller than the text length, so selecting there with zero
                ' length puts the insertion point at the end of the text.
                RTFBox.Select(RTFBox.Rtf.Length, 0)
            End If

            'Select the end of the text in the rich text box for the next bit of text
            RTFBox.Select(RTFBox.Rtf.Length, 0)

            ' Product numbers are 1-based, so the first product prints as "1.  ".
            If IncludeProNos = True Then RTFBox.AppendText(CStr(counter + 1) & ".  ")

            'Add the superscript text for the product
            If FormulaRTF <> " " Then RTFBox.SelectedRtf = FormulaRTF

            ' The tab-separated values follow the formula on the same line, and the name goes on
            ' the next line.
            RTFBox.AppendText(ProExpLine)
            'Find the end of the text in the rich text box
            RTFBox.Select(RTFBox.Rtf.Length, 0)

            ' Tab stops belong to the paragraph at the selection, so they are set again at the new
            ' end to keep the following lines aligned with the heading.
            RTFBox.SelectionTabs = Tabs

            RTFBox.Font = MainForm.Font

            RTFBox.AppendText(vbLf)

            ' The name line ends with a tab and comes after the numbers line for the same product.
            RTFBox.AppendText(Products(counter).Name & vbTab)

            ' Selecting everything before setting the font applies the main form's font again to
            ' the whole box, after the RTF inserts may have changed it.
            RTFBox.SelectAll()

            RTFBox.Font = MainForm.Font
            RTFBox.AppendText(vbLf & vbLf)

            'Add page break if page break is to be used and we are at the
            'end of a product
            If ConfigurationValuesToSave.PageBreakAfterPro = counter + 1 Then
                RTFBox.AppendText(ChrW(12)) ' Chr(12) = new page
            End If
        Next counter

        'Add page break if it's requested
        If ConfigurationValuesToSave.PageBreakAfterProducts = True Then
            RTFBox.AppendText(ChrW(12)) ' Chr(12) = new page
        End If
    End Sub

    ''' <summary>
    ''' Each output is changed only when the stored setting matches one of the listed cases;
    ''' otherwise the caller's value stays, which is Nothing in PrintCopyProductData.
    ''' </summary>
    Private Sub WeightMolesVolumeLabels(ByRef WeightLabel As String, ByRef MolesLabel As String, _
                                        ByRef VolumeLabel As String)
        'Assign the labels for weight, moles and volume
        Select Case PublicVariablesModule.ReactionData.WeightLabel
            Case PublicVariablesModule.WeightLabelTypes.grams
                WeightLabel = "Grams"
            Case PublicVariablesModule.WeightLabelTypes.kilograms
                WeightLabel = "Killograms"
            Case PublicVariablesModule.WeightLabelTypes.pounds
                WeightLabel = "Pounds"
        End Select

        Select Case PublicVariablesModule.ReactionData.MolesLabel
            Case PublicVariablesModule.MolesLabelTypes.millimoles
                MolesLabel = "Mmoles"
            Case PublicVariablesModule.MolesLabelTypes.moles
                MolesLabel = "Moles"
        End Select

        Select Case PublicVariablesModule.ReactionData.VolumeLabel
            Case PublicVariablesModule.VolumeLabelTypes.milliliters
                VolumeLabel = "mL"
            Case PublicVariablesModule.VolumeLabelTypes.liters
                VolumeLabel = "L"
            Case PublicVariablesModule.VolumeLabelTypes.gallons
                VolumeLabel = "gal"
        End Select
    End Sub

    ''' <summary>
    ''' Chooses labels from reactant intC's density, concentration or weight-percent setting. A
    ''' density reactant shows a plain volume, a concentration shows the volume of solution, and a
    ''' weight percent shows the weight of solution in the reaction's weight unit. If the setting
    ''' matches no case, both ByRef labels stay as passed.
    ''' </summary>
    Private Sub Dens_VolWtLabels(ByVal intC As Integer, _
                                     ByRef DensConcWtPerLabel As String, _
                                     ByRef VolWtOfReagentLabel As String, _
                                     ByVal VolumeLabel As String)


        'Assign the corresponding labels for the different reactant options

        With Reactants(intC)

            Select Case .DensConcWtPerLabel
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.density
                    DensConcWtPerLabel = "Density"
                    VolWtOfReagentLabel = VolumeLabel

                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration
                    DensConcWtPerLabel = "Conc."
                    VolWtOfReagentLabel = VolumeLabel & " of sol."

                ' With weight percent, the second label depends only on the reaction's weight unit
                ' and ignores the VolumeLabel argument.
                Case ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent
                    DensConcWtPerLabel = "Wt%"

                    Select Case PublicVariablesModule.ReactionData.WeightLabel
                        Case PublicVariablesModule.WeightLabelTypes.grams
                            VolWtOfReagentLabel = "g of sol."
                        Case PublicVariablesModule.WeightLabelTypes.kilograms
                            VolWtOfReagentLabel = "kg of sol."
                        Case PublicVariablesModule.WeightLabelTypes.pounds
                            VolWtOfReagentLabel = "lb of sol."
                    End Select
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Returns a plural unit phrase with spaces on both sides, such as " mLs of ", for reactant
    ''' intC's solvent amount. The unit comes from the reaction's volume unit when the reactant uses
    ''' volume, or from its weight unit when it uses weight.
    ''' </summary>
    Private Function SolventVolWtLabels(ByVal intC As Integer) As String
        'Assign the corresponding labels for the different reactant options

        With Reactants(intC)
            Select Case .SolventVolWtLabel
                Case ReactantClass.Reactant.SolventVolWtLabelTypes.volume
                    Select Case PublicVariablesModule.ReactionData.VolumeLabel
                        Case PublicVariablesModule.VolumeLabelTypes.milliliters
                            Return " mLs of "
                        Case PublicVariablesModule.VolumeLabelTypes.liters
                            Return " Ls of "
                        Case PublicVariablesModule.VolumeLabelTypes.gallons
                            Return " gals of "
                    End Select
                Case ReactantClass.Reactant.SolventVolWtLabelTypes.weight
                    Select Case PublicVariablesModule.ReactionData.WeightLabel
                        Case PublicVariablesModule.WeightLabelTypes.grams
                            Return " gs of "
                        Case PublicVariablesModule.WeightLabelTypes.kilograms
                            Return " kgs of "
                        Case PublicVariablesModule.WeightLabelTypes.pounds
                            Return " lbs of "
                    End Select
            End Select
        End With
        ' Reached only when no case above matched, so callers get Nothing instead of a phrase.
        Return Nothing
    End Function

    ''' <summary>
    ''' Appends the reaction name followed by two tabs, then the formatted date, each only when
    ''' requested. For example, with both flags set and JustText False the box gets "Name", two
    ''' tabs, the date and a CRLF. JustText leaves the line unterminated so the caller can add more
    ''' on the same line.
    ''' </summary>
    Public Sub PrintCopyIncludeNameDate(ByVal IncludeName As Boolean, ByVal IncludeDate As Boolean,
                                             ByVal TempRTFBox As System.Windows.Forms.RichTextBox,
                                         Optional JustText As Boolean = False)


        If IncludeName = True Then TempRTFBox.AppendText(MainForm.etbRxnName.Text _
                                                       & vbTab & vbTab)
        If IncludeDate = True Then TempRTFBox.AppendText(MainForm.txtDateFormated.Text)
        ' A line break is added only if something was written and JustText is False.
        If IncludeName = True Or IncludeDate = True Then If JustText = False Then TempRTFBox.AppendText(vbCrLf)
    End Sub

    ''' <summary>
    ''' Makes the header and footer boxes on the main form as tall as the configured top and bottom
    ''' margins, in the same units as the stored margin values.
    ''' </summary>
    Public Sub SetMainFormHeaderFooterHeight()
        With PublicVariablesModule.ConfigurationValuesToSave
            MainForm.rtbHeader.Height = .MarginTop
            MainForm.rtbFooter.Height = .MarginBottom
        End With
    End Sub

    ''' <summary>
    ''' Each call adds another set of images, buttons and click handlers to the same dialog, so it
    ''' should run once before the preview is used.
    ''' </summary>
    Public Sub SetUpPrintPreviewDialog()
        'Sets up the TMG PrintPreviewDialog object for use by
        'adding additional buttons and modifying some properties
        'of the TMG PrintPreviewDialog object
        Dim printPreviewDialog As BrariRen.Windows.Forms.PrintPreviewDialog

        printPreviewDialog = MainForm.dlgTMGPrintPreview

        Try
            With printPreviewDialog

                ' Add SmallImages to the ImageList control
                Dim index1, index2, index3, index4, index5, index6 As Integer
                ' Images.Add with a colour treats Magenta as transparent and returns the new
                ' image's index. The button setup below uses these returned indexes rather than
                ' fixed positions.
                index1 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages.Images(2), Color.Magenta)
                index2 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages.Images(4), Color.Magenta)
                index3 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages2.Images(0), Color.Magenta)
                index4 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages2.Images(1), Color.Magenta)
                index5 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages.Images(5), Color.Magenta)
                index6 = .SmallImageList.Images.Add(MainForm.ilstGeneralImages.Images(2), Color.Magenta)

                ' These buttons are stored in module-level fields because toolBar_ButtonClick
                ' identifies the clicked button by comparing references to them.
                tbbPrintDialogButton = New ToolBarButton()
                tbbEditPrintButton = New ToolBarButton()
                tbbFirstPage = New ToolBarButton()
                tbbLastPage = New ToolBarButton()
                tbbGoToPage = New ToolBarButton()


                ' tbbPrintDialogButton is used to invoke the PrintDialog in the
                ' PrintPreviewDialog
                With tbbPrintDialogButton
                    .ImageIndex = index6
                    .ToolTipText = "Printer Setup Dialog"
                End With

                ' tbbEditPrintButton is used to open the edit print form from the
                ' PrintPreviewDialog
                With tbbEditPrintButton
                    .ImageIndex = index2
                    .ToolTipText = "Edit Print"
                End With

                ' tbbFirstPage is used to return to the first page of the document
                With tbbFirstPage
                    .ImageIndex = index3
                    .ToolTipText = "First Page"
                End With

                ' tbbLastPage is used to proceed to the last page of the document
                With tbbLastPage
                    .ImageIndex = index4
                    .ToolTipText = "Last Page"
                End With


                With tbbGoToPage
                    .ImageIndex = index5
                    .ToolTipText = "Go To Page"
                End With
                ' Add PrintDialogButton 
                MainForm.dlgTMGPrintPreview.ToolBar.Buttons.Insert(2, tbbPrintDialogButton)

                ' Add EditPrintButton 
                MainForm.dlgTMGPrintPreview.ToolBar.Buttons.Insert(4, tbbEditPrintButton)

                ' Add FirstPageButton 
                MainForm.dlgTMGPrintPreview.ToolBar.Buttons.Insert(7, tbbFirstPage)

                ' Add LastPageButton 
                MainForm.dlgTMGPrintPreview.ToolBar.Buttons.Insert(10, tbbLastPage)

                ' Add GoToPageButton 
                MainForm.dlgTMGPrintPreview.ToolBar.Buttons.Insert(11, tbbGoToPage)

                ' One handler serves the whole toolbar, including the dialog's own buttons; clicks
                ' on those fall through every branch of toolBar_ButtonClick.
                AddHandler .ToolBar.ButtonClick, AddressOf toolBar_ButtonClick

            End With

        Catch ex As Exception
            ' Any failure during setup is reported with the routine's name and not rethrown, so
            ' the dialog may be left with only some of the buttons added.
            GeneralErrorRoutine(ex, "SetUpPrintPreviewDialog")
        End Try
    End Sub

    Public Sub RefreshHeaderFooterFieldsForPrintPreview()
        ' The new control is replaced at once by MainForm.txConTemp, so header and footer work
        ' both reuse that shared control.
        Dim TempTxConHeaderFooter As New TXTextControl.TextControl

        TempTxConHeaderFooter = MainForm.txConTemp

        ' When no header RTF is stored, the shared control keeps whatever content it already
        ' holds, and that content is what gets saved below.
        If ReactionData.HeaderTextRTF IsNot Nothing Then
            ' Whitespace-only header text clears the control instead of loading it.
            If Trim(ReactionData.HeaderTextRTF) = "" Then
                TempTxConHeaderFooter.SelectAll()
                TempTxConHeaderFooter.Clear()
            Else
                TempTxConHeaderFooter.Load(ReactionData.HeaderTextRTF,
                                           TXTextControl.StringStreamType.RichTextFormat)
            End If
        End If

        Dim textField As TXTextControl.TextField

        ' Every merge field is rebuilt from current data before the result is saved, so the
        ' preview shows current values.
        For Each textField In TempTxConHeaderFooter.TextFields
            UpdateFieldText(textField)
        Next

        ' Serializes the control's content as RTF into the main form's header box.
        TempTxConHeaderFooter.Save(MainForm.rtbHeader.Rtf, TXTextControl.StringStreamType.RichTextFormat)

        Dim TempTxConFooter As New TXTextControl.TextControl
        ' TempTxConFooter is the same shared control, so loading the footer replaces the header
        ' content that was just saved.
        TempTxConFooter = MainForm.txConTemp

        If ReactionData.FooterTextRTF IsNot Nothing Then
            If Trim(ReactionData.FooterTextRTF) = "" Then
                TempTxConFooter.SelectAll()
                TempTxConFooter.Clear()
            Else
                TempTxConFooter.Load(ReactionData.FooterTextRTF,
                                           TXTextControl.StringStreamType.RichTextFormat)
            End If
        End If

        For Each textField In TempTxConFooter.TextFields
            UpdateFieldText(textField)
        Next

        ' TempTxConHeaderFooter and TempTxConFooter refer to the same control, so this saves the
        ' footer content into the footer box.
        TempTxConHeaderFooter.Save(MainForm.rtbFooter.Rtf, TXTextControl.StringStreamType.RichTextFormat)
    End Sub

    ''' <summary>
    ''' The field name carries its meaning. The first three characters select the detail level
    ''' ("All", "N&amp;A" or "Nam"), GetFieldType picks the data kind, and for reactants, solvents
    ''' and products the trailing number picks the item.
    ''' </summary>
    Public Sub UpdateFieldText(ByVal field As TXTextControl.TextField)
        Dim FieldName As String = Nothing
        Dim ReaProInfoType As String = Nothing
        Dim ReaProNumber As Integer

        FieldName = field.Name

        ' A blank name leaves the field's text as it is; every other field is cleared below before
        ' it is rebuilt.
        If FieldName.Trim = "" Then Exit Sub

        ' Field names are expected to start with a three-character prefix.
        ReaProInfoType = FieldName.Substring(0, 3)


        'Clear field to rebuild it
        field.Text = ""

        Select Case GetFieldType(FieldName)
            Case ExperimentalFieldsDataTypes.reactant
                ReaProNumber = GetReaProNumberFromExpField(FieldName)
                Select Case ReaProInfoType
                    Case "All"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, _
                                ReaProExpInfoTypes.All, ReaProNumber)

                    Case "N&A"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, _
                        ReaProExpInfoTypes.N_A, ReaProNumber)

                    Case "Nam"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.reactant, _
                        ReaProExpInfoTypes.Nam, ReaProNumber)
                End Select

            Case ExperimentalFieldsDataTypes.solvent
                ReaProNumber = GetReaProNumberFromExpField(FieldName)
                ' Solvents have no "All" case, so a solvent field with that prefix stays blank.
                Select Case ReaProInfoType
                    Case "N&A"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, _
                        ReaProExpInfoTypes.N_A, ReaProNumber)

                    Case "Nam"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.solvent, _
                        ReaProExpInfoTypes.Nam, ReaProNumber)
                End Select

            Case ExperimentalFieldsDataTypes.product
                ReaProNumber = GetReaProNumberFromExpField(FieldName)
                Select Case ReaProInfoType
                    Case "All"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.product, _
                                ReaProExpInfoTypes.All, ReaProNumber)

                    Case "N&A"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.product, _
                        ReaProExpInfoTypes.N_A, ReaProNumber)

                    Case "Nam"
                        field.Text = GetFieldText(ExperimentalFieldsDataTypes.product, _
                        ReaProExpInfoTypes.Nam, ReaProNumber)
                End Select

                'Insert information that has no dependance on a reactant, product or solvent
            Case ExperimentalFieldsDataTypes.notebook_no
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.notebook_no_page_no
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.notebook_no_page_no, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.project_no
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.project_no, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.record_date
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.record_date, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.record_no
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.record_no, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.record_page
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.record_page, _
                        ReaProExpInfoTypes.All, 0)
            Case ExperimentalFieldsDataTypes.subject
                field.Text = GetFieldText(ExperimentalFieldsDataTypes.subject, _
                        ReaProExpInfoTypes.All, 0)
        End Select
    End Sub

    Private Sub toolBar_ButtonClick(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)

        With MainForm
            ' Edit Print Button
            If e.Button Is tbbEditPrintButton Then

                ' The preview is hidden and closed, and DoEvents lets pending messages run before
                ' the edit form opens. UsingEditPrintForm records that the edit form is now in
                ' use.
                MainForm.dlgTMGPrintPreview.Hide()
                MainForm.dlgTMGPrintPreview.Close()
                Application.DoEvents()
                UsingEditPrintForm = True

                EditPrintForm = New Experimental
                EditPrintForm.Owner = MainForm
                EditPrintForm.Show()
                EditPrintForm.BringToFront()
                EditPrintForm.txConExp.Focus()

                ' FirstPage
            ElseIf e.Button Is tbbFirstPage Then
                ' StartPage is zero-based, so 0 is the first page and PageCount - 1 is the last.
                .dlgTMGPrintPreview.PrintPreviewControl.StartPage = 0
                ' LastPage
            ElseIf e.Button Is tbbLastPage Then
                .dlgTMGPrintPreview.PrintPreviewControl.StartPage = _
                   .dlgTMGPrintPreview.PageCount - 1
                ' GoToPage
            ElseIf e.Button Is tbbGoToPage Then
                ' The dialog is given the page count, and the user's page is 1-based, so choosing
                ' page 3 sets StartPage to 2. Cancel leaves the current page unchanged.
                Dim frmGoToPage As New GoToPage()
                frmGoToPage.PageCount = .dlgTMGPrintPreview.PageCount
                frmGoToPage.ShowDialog()
                If frmGoToPage.DialogResult _
                   = DialogResult.OK Then
                    .dlgTMGPrintPreview.PrintPreviewControl.StartPage = _
                       frmGoToPage.PageToGoTo - 1
                ElseIf frmGoToPage.DialogResult = _
                   DialogResult.Cancel Then
                    Exit Sub
                End If
                ' PrintDialog
            ElseIf e.Button Is tbbPrintDialogButton Then
                ' After the printer dialog closes, the preview is redrawn so changed printer
                ' settings show.
                .dlgPrintDialog.ShowDialog()
                .dlgTMGPrintPreview.PrintPreviewControl.InvalidatePreview()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Combines the form tag and the item tag with a step of six per form. For example, FormTag 2
    ''' and ReaProTag 3 give (2 - 1) * 6 + 3 = 9. If either tag cannot be converted, the error is
    ''' reported and the function returns the default 0.
    ''' </summary>
    Public Function GetReaProNumber(ByVal FormTag As Object, ByVal ReaProTag As Object) As Integer
        Try
            Return ((CInt(FormTag) - 1) * 6) + CInt(ReaProTag)
        Catch ex As Exception
            GeneralErrorRoutine(ex, "GetReaProNumber")
        End Try
    End Function

    ''' <summary>
    ''' Finds the first of "tant", "duct" or "vent" and parses everything after it as the number.
    ''' For example, in "AllReactant12" "tant" is at index 7, ReaProLoc becomes 11 and the result is
    ''' 12. A match at index 0 counts as not found, and -1 is returned when none of the words
    ''' appears.
    ''' </summary>
    Public Function GetReaProNumberFromExpField(ByVal ReaProName As String) As Integer
        Dim ReaProLoc As Integer = 0

        ReaProLoc = ReaProName.IndexOf("tant") 'Locate just after location of "eactant"
        If ReaProLoc > 0 Then
            ReaProLoc += 4
        Else
            ReaProLoc = ReaProName.IndexOf("duct")
            If ReaProLoc > 0 Then
                ReaProLoc += 4
            Else
                ReaProLoc = ReaProName.IndexOf("vent")
                If ReaProLoc > 0 Then
                    ReaProLoc += 4
                Else
                    Return -1
                End If
            End If
        End If

        'Returns the reactant number of solvent number after it is found
        Return CInt(ReaProName.Substring(ReaProLoc, Len(ReaProName) - ReaProLoc))
    End Function

    'Used to update the current and clicked control info
    Public Sub SetCurrentControl(ByVal sender As Object, ByVal GalridexType As GalridexControlTypes, _
                                 ByVal CurrentForm As System.Windows.Forms.Form)

        ' Records the control, its kind and its form in the shared CurrentControl, so other code
        ' can act on the control the user is working in.
        CurrentControl.ControlObject = sender
        CurrentControl.ControlType = GalridexType
        CurrentControl.ControlParentForm = CurrentForm

    End Sub

    'Used to update the current and clicked control info
    Public Sub SetClickedControl(ByVal sender As Object, ByVal GalridexType As GalridexControlTypes, _
                                 ByVal CurrentForm As System.Windows.Forms.Form, _
                                 Optional ByVal GalridexSubType As GalridexControlSubTypes = _
                                 GalridexControlSubTypes.Unspecified, _
                                 Optional ByVal ControlText As String = "")

        ' ClickedControl is kept separately from CurrentControl and also stores a subtype and
        ' caption text, which default to Unspecified and an empty string.
        ClickedControl.ControlObject = sender
        ClickedControl.ControlType = GalridexType
        ClickedControl.ControlParentForm = CurrentForm
        ClickedControl.ControlSubType = GalridexSubType
        ClickedControl.ControlText = ControlText
    End Sub

    'Handle toggling of subscript from a text box
    Public Sub ToggleSubscriptRoutine(ByVal AtvControl As Control)
        ' The argument must be a ScriptTextBox; for any other control the variable stays Nothing
        ' and the With block fails on its first member access.
        Dim AtvScriptTextBox As ScriptTextBox.ScriptTextBox = Nothing

        If TypeOf AtvControl Is ScriptTextBox.ScriptTextBox Then
            AtvScriptTextBox = DirectCast(AtvControl, ScriptTextBox.ScriptTextBox)
        End If

        With AtvScriptTextBox
            'Toggle subscript on and off
            If .SelectionCharOffset <= -2 Then
                .SelectionCharOffset = 0
                .SelectionFontSize = .Font.Size
            Else
                .SelectionCharOffset = .SubscriptFontOffset
                .SelectionFontSize = .SubscriptFontSize
            End If
        End With
    End Sub

    'Used to reposition cursor after a frame is closed
    Public Sub RepositionCursor(ByVal CurrentForm As System.Windows.Forms.Form)
        ' The pointer moves only when MoveByKeyBoardButtons is set, to 300 pixels right of and 80
        ' pixels below the form's top-left corner.
        If MoveByKeyBoardButtons = True Then
            Dim Newcursor As New System.Drawing.Point
            Newcursor.X = CurrentForm.Left + 300
            Newcursor.Y = CurrentForm.Top + 80
            System.Windows.Forms.Cursor.Position = Newcursor
        End If
    End Sub

    Public Function SolventVolWtSetTo(ByVal ReactantIndex As Integer) _
    As SolventVolWtOfLabelsClass.SolventVolWtLabelTypes

        Dim SolventVolWtOfLabelAtv As SolventVolWtOfLabelsClass

        ' The stored label object must be a SolventVolWtOfLabelsClass, or CType throws. Its SetTo
        ' value is what the function returns.
        SolventVolWtOfLabelAtv = CType( _
                                 ReactantPages.SolventVolWtOfLabels(ReactantIndex), _
                                 SolventVolWtOfLabelsClass)
        Return SolventVolWtOfLabelAtv.SetTo
    End Function

    Public Function DensConcWtPerSetTo(ByVal ReactantIndex As Integer) _
    As DensConcWtLabelClass.DensConcWtPerLabelTypes
        ' Any failure, such as a bad index or a wrong stored type, is ignored, and the function
        ' then returns the enum's default value.
        Try
            Dim DensConcWtLabelAtv As DensConcWtLabelClass

            DensConcWtLabelAtv = CType( _
                                     ReactantPages.DensConcWtLabel(ReactantIndex), _
                                     DensConcWtLabelClass)
            Return DensConcWtLabelAtv.SetTo
        Catch

        End Try
    End Function

#End Region

End Module
