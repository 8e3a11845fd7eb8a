' Handles the main window's menu commands for configuration, printing, editing and record
' navigation. Choosing a configuration closes the open child forms and reactant and product pages,
' then hands a section name to SetConfigValuesToApp. Printing and print preview both refresh the
' header and footer, reset the page counter and margins through PreprintSetup, and build one RTF
' document in SetupRTFString. SetupRTFString fills that document by calling the Copy handlers in
' this file, which place content on the clipboard, and pasting the result into TempRTFBox. Because
' of this, printing replaces whatever the clipboard held. Data-control menu items pass their
' events to the matching command-button handlers.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.IO
Imports System
Imports BrariRen.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class mdiOpeningForm

#Region "Members"

    Inherits System.Windows.Forms.Form


#End Region

#Region "File Menu Events"
#Region "Set Config File Events - PreSetConfig, SetConfigurationOption"
    ''' <summary>
    ''' Loads the "User Defaults" section. The current-database item below loads the section named
    ''' after the open database instead.
    ''' </summary>
    Private Sub mnsFileUserDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileUserDefaults.Click

        PreSetConfigValuesToApp("User Defaults")

    End Sub
    Private Sub mnsFileCurrentDBDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileCurrentDBDefaults.Click

        PreSetConfigValuesToApp(ReactionData.CurrentDatabaseName)

    End Sub
    Private Sub mnsFileSetConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileSetConfig.Click
        Dim SCForm As New SetConfigurationForm
        ' Shown modally, so this handler returns only after the configuration form closes.
        SCForm.ShowDialog()
    End Sub
    Public Sub PreSetConfigValuesToApp(ByVal SectionName As String)
        ' The section passed in is applied: "User Defaults", the current database's name, or the
        ' section of a configuration file just read.
        SetConfig.SectionName = SectionName
        If ExperimentalForm.Visible Then ExperimentalForm.Close()
        If GraphicPicForm.Visible Then GraphicPicForm.Close()
        If GraphicStrForm.Visible Then GraphicStrForm.Close()

        Dim cp As Integer
        ' Counting down from the last index keeps the remaining indexes valid even if closing a
        ' page removes it from the collection. Pages are closed before the new values are applied,
        ' so none of them keeps layout from the old section.
        For cp = ReactantPages.Count - 1 To 0 Step -1
            ReactantPages.Item(cp).Close()
        Next

        For cp = ProductPages.Count - 1 To 0 Step -1
            ProductPages.Item(cp).Close()
        Next

        ' Applies the section only after every child form is closed. The window focus then returns
        ' to the reaction name box.
        SetConfigValuesToApp(SectionName)
        etbRxnName.Focus()

    End Sub
    ''' <summary>
    ''' Does the same closing as PreSetConfigValuesToApp, but first builds a fixed "System" section
    ''' in code instead of reading one, and resets the significant-figure settings.
    ''' </summary>
    Private Sub mnsFileSystemDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFileSystemDefaults.Click
        If ExperimentalForm.Visible Then ExperimentalForm.Close()
        If GraphicPicForm.Visible Then GraphicPicForm.Close()
        If GraphicStrForm.Visible Then GraphicStrForm.Close()


        Dim cp As Integer
        For cp = ReactantPages.Count - 1 To 0 Step -1
            ReactantPages.Item(cp).Close()
        Next

        For cp = ProductPages.Count - 1 To 0 Step -1
            ProductPages.Item(cp).Close()
        Next

        ' Keys are the layout names SetConfigValuesToApp reads: position, size, visibility and
        ' window state for the application, the structure page and the experimental page.
        Dim SystemDefaults As New Hashtable

        Try
            'Return the system defaults & reset the global paramters back to defaults.
            SystemDefaults.Add("AppTop", 74)
            SystemDefaults.Add("AppLeft", 70)
            SystemDefaults.Add("AppHeight", 1058)
            SystemDefaults.Add("AppWidth", 1512)
            SystemDefaults.Add("AppWindowState", FormWindowState.Normal)
            SystemDefaults.Add("StructurePageVisible", True)
            SystemDefaults.Add("StructurePageTop", 0)
            SystemDefaults.Add("StructurePageLeft", 0)
            SystemDefaults.Add("StructurePageHeight", 265)
            SystemDefaults.Add("StructurePageWidth", 640)
            SystemDefaults.Add("StructurePageWindowState", FormWindowState.Normal)
            SystemDefaults.Add("ExperimentalPageVisible", True)
            SystemDefaults.Add("ExperimentalPageTop", 0)
            SystemDefaults.Add("ExperimentalPageLeft", 639)
            SystemDefaults.Add("ExperimentalPageHeight", 864)
            SystemDefaults.Add("ExperimentalPageWidth", 860)
            SystemDefaults.Add("ExperimentalPageWindowState", FormWindowState.Normal)
            ' Hashtable.Add throws ArgumentException if "System" is already a key, for example on
            ' a second click. VB reports that as Err.Number 5, which the Catch below ignores. In
            ' that case the significant-figure assignments that follow are not reached.
            ConfigHashTable.Add("System", SystemDefaults)

            ' Reaction data and the SigFig settings are given the same three values: 4 for amounts
            ' and densities, 2 for solvents.
            ReactionData.ReactantSigFig = 4
            ReactionData.DensitySigFig = 4
            ReactionData.SolventSigFig = 2

            SigFig.Weight_Moles = 4
            SigFig.ReaVolumes_SolutionAmts = 4
            SigFig.SolventVolWts = 2

        Catch ex As Exception
            If Err.Number = 5 Then
                'Wrong value just bypass
            Else
                GeneralErrorRoutine(ex, "mnsFileSystemDefaults_Click")
            End If
        End Try
        SetConfig.SectionName = "System"

        SetConfigValuesToApp(SetConfig.SectionName)
        etbRxnName.Focus()
    End Sub
#End Region
#Region "Printing Events - mnsFilePrint_Click, mnsFilePageSettings_Click, mnsFilePrintHeader_Click, "
#Region "Printing Code"
    Private Sub mnsFilePrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFilePrint.Click
        ' Steps run in a fixed order: header/footer fields, then counters and margins, then the
        ' RTF body, then the dialog. PrintRichTextBox1 prints only after the user confirms.
        RefreshHeaderFooterFieldsForPrintPreview()

        With dlgPrintDialog
            PreprintSetup()
            SetupRTFString()
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintRichTextBox1.Print()
            End If
        End With
    End Sub
    Private Sub mnsFilePageSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFilePageSettings.Click

        PageSettingsSetup()

    End Sub
    Public Sub mnsFilePrintPreview_Click() Handles mnsFilePrintPreview.Click
        ' PrintPreview stays True only while the preview runs, and is reset on the last line. The
        ' Catch swallows errors, so that reset is still reached after a failure.
        PrintPreview = True
        RefreshHeaderFooterFieldsForPrintPreview()
        With dlgTMGPrintPreview
            Try
                .Text = "GALRIDEX Print Preview"
                .Location = PrintPreviewLocPoint
                .Size = PrintPreviewRectSize
                PreprintSetup()

                .SetDesktopLocation(0, 0)
                .ControlBox = False

                ' SkipRTFSetup is a one-shot flag. When it is set, the RTF already in
                ' rtbPrintLayout is shown again without being rebuilt, and the flag is cleared so
                ' the next preview rebuilds.
                If SkipRTFSetup Then
                    SkipRTFSetup = False
                Else
                    SetupRTFString()
                End If

                If .ShowDialog() = DialogResult.OK Then
                    PrintForm1.Print()
                End If

            Catch ex As Exception
                GeneralErrorRoutine(ex, "mnsFilePrintPreview_Click")

            End Try

        End With
        PrintPreview = False
    End Sub
    Public Sub PreprintSetup()
        ' PageCounter must be 0 before printing starts, because PrintPage treats the page where it
        ' reaches 1 as the start of a new job.
        PageCounter = 0
        PagePrintSettings()
        SetPrintMargins()

    End Sub
    Public Sub SetupRTFString()
        Dim RTFBox As New RichTextBox
        Dim dummyobj As New Object
        dummyobj = Nothing
        Dim dummye As EventArgs = Nothing

        RTFString = ""
        TempRTFBox.Clear()

        Dim tabs As Integer
        With ConfigurationValuesToSave
            tabs = .PrintCopyTabIncrease
            ' Six tab stops, each shifted by the configured increase. For example, an increase of
            ' 20 gives 200, 270, 340, 420, 480 and 550.
            Dim TabArray() As Integer = {180 + tabs, 250 + tabs, 320 + tabs, 400 + tabs, 460 + tabs, 530 + tabs}
            TempRTFBox.SelectionTabs = TabArray


            Dim formattedfont As Font

            ' Each section prints at the position (1 to 6) stored in its PrintOrder setting.
            ' Select Case runs only the first Case that matches, so if two sections share a
            ' number, only the earlier Case prints. A section whose number is outside 1 to 6 never
            ' prints.
            For PrintOrder As Integer = 1 To 6
                Select Case PrintOrder
                    Case .PrintOrderNameDate
                        PrintCopyIncludeNameDate(.PrintIncludeRecordName, .PrintIncludeDate, TempRTFBox, False)
                    Case .PrintOrderExperimental
                        If .PrintIncludeExperimental Then
                            '--------- add the graphic items
                            PrintCopy = PrintCopyType.Print
                            mnsEditCopyExperimentalTextAndGraphics_Click(dummyobj, dummye)
                            PrintCopy = PrintCopyType.Copy
                            TempRTFBox.Paste()
                            TempRTFBox.AppendText(Chr(13) & Chr(10))
                            ' Chr(12), a form feed, is appended as the page break after a section
                            ' when that section's page-break option is on.
                            If ConfigurationValuesToSave.PageBreakAfterExperimental Then TempRTFBox.AppendText(Chr(12))
                        End If
                    Case .PrintOrderGraphic_Structure
                        If .PrintIncludeGraphic Then
                            ' With no stored structure image, the copy handler would exit without
                            ' changing the clipboard. Checking here first stops stale clipboard
                            ' content from being pasted.
                            If GraphicByteBlob Is Nothing Then
                                'do nothing
                            Else
                                mnsEditCopyReaction_Click(dummyobj, dummye)
                                ' Moves the caret to the end so the image is appended after the
                                ' sections already added.
                                TempRTFBox.Select(TempRTFBox.Text.Length, 0)
                                TempRTFBox.Paste()
                                TempRTFBox.AppendText(Chr(13))

                                If ConfigurationValuesToSave.PageBreakAfterReaction Then TempRTFBox.AppendText(Chr(12))
                            End If

                        End If
                    Case .PrintOrderGraphic_OLE
                        If .PrintIncludeGraphic_OLE Then
                            If GraphicPicByteBlob Is Nothing Then
                                'do nothing
                            Else
                                mnsEditCopyGraphic_Click(dummyobj, dummye)
                                TempRTFBox.Select(TempRTFBox.Text.Length, 0)
                                TempRTFBox.Paste()
                                TempRTFBox.AppendText(Chr(13))

                                If ConfigurationValuesToSave.PageBreakAfterGraphic Then TempRTFBox.AppendText(Chr(12))
                            End If
                        End If
                    Case .PrintOrderReactants
                        If .PrintIncludeReactants Then
                            If .PrintIncludeReaNos Then
                                PrintCopyReactantData(TempRTFBox, True)
                            Else
                                PrintCopyReactantData(TempRTFBox, False)
                            End If
                        End If
                    Case .PrintOrderProducts
                        If .PrintIncludeProducts Then
                            If .PrintIncludeProNos Then
                                PrintCopyProductData(TempRTFBox, True)
                            Else
                                PrintCopyProductData(TempRTFBox, False)
                            End If
                        End If
                End Select
            Next
        End With

        RTFString = System.Text.RegularExpressions.Regex.Replace(TempRTFBox.Rtf, "\r(?!\n)", "\par ") ' Mono writes a lone Chr(13) into the RTF as it is, which reading drops: it is made the paragraph end it is
        rtbPrintLayout.Rtf = RTFString

    End Sub
    ''' <summary>
    ''' Places a lone carriage return on the clipboard through a scratch RichTextBox and pastes it
    ''' into RTFBox at its selection. This overwrites the clipboard.
    ''' </summary>
    Private Sub PasteCR_in_RTFBox(ByVal RTFBox As RichTextBox)
        Dim CRRTFBox As New RichTextBox
        CRRTFBox.Text = Chr(13)
        CRRTFBox.SelectAll()
        CRRTFBox.Copy()
        RTFBox.Paste()
    End Sub

    Private Sub PrintRichTextBox1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintRichTextBox1.PrintPage
        ' PageCounter counts pages in this job. PageCounterTotal keeps counting across jobs until
        ' it is reset on a job's first page, so it holds the last number written into the header
        ' and footer. Example: a 3-page job rewrites "[page]" to "-1-", then "-1-" to "-2-", then
        ' "-2-" to "-3-", leaving PageCounterTotal at 3. On the next job's first page the total
        ' becomes 4, and "-3-" is rewritten back to "-1-".
        PageCounter = PageCounter + 1
        PageCounterTotal += 1

        If PageCounter = 1 Then
            rtbFooter.Rtf = rtbFooter.Rtf.Replace("[page]", "-" & PageCounter & "-")
            rtbHeader.Rtf = rtbHeader.Rtf.Replace("[page]", "-" & PageCounter & "-")
            rtbFooter.Rtf = rtbFooter.Rtf.Replace("-" & PageCounterTotal - 1 & "-", "-1-")
            rtbHeader.Rtf = rtbHeader.Rtf.Replace("-" & PageCounterTotal - 1 & "-", "-1-")
            PageCounterTotal = 1
        Else
            rtbFooter.Rtf = rtbFooter.Rtf.Replace("-" & PageCounter - 1 & "-", "-" & PageCounter & "-")
            rtbHeader.Rtf = rtbHeader.Rtf.Replace("-" & PageCounter - 1 & "-", "-" & PageCounter & "-")
        End If

        ' Print the header and footer.
        PrintControlScaledToBodyWidth(PrintForm1, e, _
            PrintForm1.HeaderContainer, PageItem.Header)

        PrintControlScaledToBodyWidth(PrintForm1, e, _
            PrintForm1.FooterContainer, PageItem.Footer)
    End Sub
    ''' <summary>
    ''' Scales the control so its width fills the margin width. Example: a margin width of 650 and a
    ''' control 325 wide and 50 high give a ratio of 2, so a rectangle 650 by 100.
    ''' </summary>
    Private Sub PrintControlScaledToBodyWidth( _
    ByVal pf As PrintForm, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
    ByVal c As Control, ByVal pageItem As PageItem)
        If Not c Is Nothing Then
            ' Print c scaled to the e.MarginBounds width.
            Dim ratio As Single = CSng(e.MarginBounds.Width) / CSng(c.Width)
            Dim r As Rectangle = e.MarginBounds
            r.Height = CInt(ratio * c.Height)
            r.Width = CInt(ratio * c.Width)

            ' Adjust the top of the rectangle if the control is to
            ' be printed at the bottom of the page.
            If pageItem = PageItem.Header Then
                ' The header is moved up by its own height so it ends at the top margin. The
                ' footer is moved down by the margin height so it starts at the bottom margin.
                ' Both therefore print in the margins, outside the body.
                r.Offset(0, -r.Height)
            Else
                r.Offset(0, e.MarginBounds.Height)
            End If

            pf.PrintControl(e.Graphics, r, c, ratio)
        End If
    End Sub
    Private Sub SetPrintMargins()

        ' Store a reference to the page settings of the dialog.

        Dim ps As PageSettings = PublicVariablesModule.MainForm.dlgPageSetupDialog.PageSettings

        ' Margins takes its arguments in the order left, right, top, bottom. The copied Margins
        ' object and the orientation become the default settings for every page of
        ' PrintRichTextBox1.
        With New Margins(ConfigurationValuesToSave.MarginLeft, ConfigurationValuesToSave.MarginRight, ConfigurationValuesToSave.MarginTop, ConfigurationValuesToSave.MarginBottom) ' the values PagePrintSettings gave ps (Mono: ps.Margins throws without a printer)
            Dim m As New Margins(.Left, .Right, .Top, .Bottom)
            PrintRichTextBox1.DefaultPageSettings.Margins = m
            PrintRichTextBox1.DefaultPageSettings.Landscape = ConfigurationValuesToSave.OrientationLandscape

        End With

    End Sub
    Private Sub PrintRichTextBox1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintRichTextBox1.QueryPageSettings

    End Sub
    Private Sub mnsFilePrintHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFilePrintHeader.Click

        ' The "Default" name is what makes a saved header/footer the one used for printing
        ' records.
        Dim message As String = "Save a Header/Footer with the name ""Default"" and this Header/Footer will be used as the default Header/Footer for printing records."

        MessageBox.Show(message)

        Dim hf As New HeaderFooter

        ' The flag is True only while the modal header/footer dialog is open, and is cleared once
        ' it closes.
        PublicVariablesModule.UsingHeaderFooterForm = True

        With hf
            .ShowDialog()
        End With

        With ConfigurationValuesToSave
            ' After editing, the header and footer boxes are resized so their heights equal the
            ' top and bottom margins.
            rtbHeader.Height = .MarginTop
            rtbFooter.Height = .MarginBottom
        End With

        PublicVariablesModule.UsingHeaderFooterForm = False

    End Sub
    Private Sub ResizeHeaderFooterForm(ByVal HFForm As HeaderFooter)
        HFForm.SuspendLayout()

        With ConfigurationValuesToSave
            HFForm.txConHeader.Height = .MarginTop
            HFForm.txConFooter.Height = .MarginBottom

            Dim LeftPlusRightMargins As Integer = .MarginLeft + .MarginRight
            Dim PaperWidth As Integer = .PaperSizeWidth
            ' The editing width is the paper width minus the left and right margins, but the form
            ' is never narrower than 850. Example: paper 1100 with margins 100 and 100 gives 900.
            ' Paper 850 with the same margins gives 650 for the boxes, and the form stays at 850.
            Dim FormWidth As Integer = PaperWidth - LeftPlusRightMargins

            HFForm.txRulerHeader.Width = FormWidth
            HFForm.txConHeader.Width = FormWidth
            HFForm.txRulerFooter.Width = FormWidth
            HFForm.txConFooter.Width = FormWidth

            If FormWidth > 850 Then
                HFForm.Width = FormWidth
            Else
                HFForm.Width = 850
            End If

            ' The form's height ends 10 units below the OK button.
            HFForm.Height = HFForm.cmdOK.Top + HFForm.cmdOK.Height + 10

        End With
        HFForm.ResumeLayout()
    End Sub
#End Region
#End Region
#Region "File Menu Database Options"
    Private Sub mnsFileDatabaseRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFileDatabaseRepair.Click
        'Adding the /CurrentDBDirectory variable beacuse an option to add this had to be added
        'to the command line for the /compact option.  If there is a space in the current file directory
        'the MDB/ACCDB files will not compact and repair correctly.  
        ' Mono's Shell looks for a bare name on the PATH only; Windows looks in the program's folder first.
        Shell(IO.Path.Combine(Application.StartupPath, "DatabaseRepair.exe") & " /" & CurrentDBDirectory, AppWinStyle.NormalFocus, False, -1)
    End Sub
#End Region
#End Region

#Region "Edit Menu Options Events"
#Region "Routine used to process edit events sent to the selected control"
#Region "Undo/Redo, Decrease/Increase Font Size, Replace Script, SubScript, BOLD, Italics"
    Private Sub mnsEditUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditUndo.Click
        ' Mono's SendKeys reaches no control here: the text box being edited, or the one inside the
        ' control being edited, takes the Ctrl+Z itself.
        Dim Edited As Control = TryCast(CurrentControl.ControlObject, Control)
        ' Uses the edited control itself if it is a text box. Otherwise it uses the first text box
        ' among that control's direct children. If ControlObject is not a Control, or no text box
        ' is found, Box is Nothing and nothing happens.
        Dim Box As TextBoxBase = If(TypeOf Edited Is TextBoxBase, CType(Edited, TextBoxBase), Edited?.Controls.OfType(Of TextBoxBase)().FirstOrDefault())
        Try
            If Box IsNot Nothing Then Box.Undo()
        Catch ex As NullReferenceException      ' Mono's RichTextBox loses its undo steps on an RTF load
        End Try
    End Sub
    Private Sub mnsEditRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditRedo.Click
        mnsEditUndo_Click(sender, e)    ' Ctrl+Z, as Undo
    End Sub
#End Region
#End Region
#End Region

#Region "Edit Menu Events"
    Private Sub mnEditCopy_Click_Alternate(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#Region "Routine used to process edit events sent to the selected control"
#Region "Cut,Copy, Paste"
    Public Sub mnsEditCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopy.Click
        ' The flag selects the mode: True copies and False cuts. Copy and Cut share one routine.
        Copy_CutRoutineGen(True)
    End Sub
    Public Sub mnsEditPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditPaste.Click
        PasteRoutineGen()

    End Sub
    Public Sub mnsEditCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCut.Click
        Copy_CutRoutineGen(False)
    End Sub
#End Region
    Private Sub mnsEditCopyExperimentalText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyExperimentalText.Click
        Dim RTFBox As New RichTextBox
        Dim copytext As String
        With ConfigurationValuesToSave
            PrintCopyIncludeNameDate(.CopyIncludeExpName, .CopyIncludeExpDate, RTFBox, True)
        End With

        ' Builds plain text only: the name/date header, then CR LF, then the experimental text.
        ' RTF formatting is not included.
        copytext = RTFBox.Text & Chr(13) & Chr(10) & ReactionData.Experimental
        Clipboard.SetDataObject(copytext)
    End Sub
    Private Sub mnsEditCopyExperimentalTextAndGraphics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyExperimentalTextAndGraphics.Click
        Dim RTFBox As New RichTextBox
        With ConfigurationValuesToSave
            ' The name/date header goes into the scratch box only for a menu copy. When printing,
            ' the layout adds its own.
            If PrintCopy = PrintCopyType.Copy Then
                PrintCopyIncludeNameDate(.CopyIncludeExpName, .CopyIncludeExpDate, RTFBox, False)
            End If

        End With

        ' Offers both RTF and plain text. Pasting into the scratch box takes the RTF, placing it
        ' after any header, and copying the whole box puts header and body on the clipboard
        ' together.
        Dim dtObj As New DataObject
        dtObj.SetData(DataFormats.Rtf, ReactionData.ExperimentalRTF)
        dtObj.SetData(DataFormats.Text, ReactionData.Experimental)

        Try
            Clipboard.Clear()
            Clipboard.SetDataObject(dtObj)
            RTFBox.Paste()
            RTFBox.SelectAll()
            RTFBox.Copy()
        Catch ex As Exception
            GeneralErrorRoutine(ex, "mnsEditCopyExperimentalTextAndGraphics_Click")
        End Try

    End Sub
    Public Sub mnsEditCopyReaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyReaction.Click
        If GraphicByteBlob Is Nothing Then
            Exit Sub
        End If

        Dim ms As New IO.MemoryStream(GraphicByteBlob)
        Dim ScalableImage As Image = Image.FromStream(ms)

        ' The image type is chosen by its runtime class name. A Bitmap goes on the clipboard
        ' through a DataObject, and True keeps it there after the program exits. A Metafile is
        ' cloned and placed through the metafile helper with this window's handle. Any other type
        ' places nothing.
        If ScalableImage.GetType.Name = "Bitmap" Then
            Clipboard.SetDataObject(New DataObject(ScalableImage), True)
        ElseIf ScalableImage.GetType.Name = "Metafile" Then
            Dim SI As Imaging.Metafile = CType(ScalableImage, Imaging.Metafile)
            Dim tempmeta As Imaging.Metafile = CType(SI.Clone(), Imaging.Metafile)
            ClipboardMetafileHelper.PutEnhMetafileOnClipboard(Me.Handle, tempmeta)
        End If
    End Sub
    Public Sub mnsEditCopyGraphic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyGraphic.Click
        Dim ms As IO.MemoryStream
        ' Does the same as mnsEditCopyReaction, but for the stored graphic image
        ' (GraphicPicByteBlob) instead of the structure image.
        If GraphicPicByteBlob Is Nothing Then
            Exit Sub
        End If
        ms = New IO.MemoryStream(GraphicPicByteBlob)
        Dim ScalableImage As Image = Image.FromStream(ms)

        If ScalableImage.GetType.Name = "Bitmap" Then
            Clipboard.SetDataObject(New DataObject(ScalableImage), True)
        ElseIf ScalableImage.GetType.Name = "Metafile" Then
            Dim SI As Imaging.Metafile = CType(ScalableImage, Imaging.Metafile)
            Dim tempmeta As Imaging.Metafile = CType(SI.Clone(), Imaging.Metafile)
            ClipboardMetafileHelper.PutEnhMetafileOnClipboard(Me.Handle, tempmeta)
        End If
    End Sub
    Public Sub mnsSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsSelectAll.Click
        ' Control types other than these four are left unchanged.
        Select Case CurrentControl.ControlType
            Case GalridexControlTypes.ScriptTextBox
                ' Selecting all for the three text-box types means selection start 0 and a length
                ' equal to the text length. The rich text box uses its own SelectAll.
                Dim SC As ScriptTextBox.ScriptTextBox = CType(CurrentControl.ControlObject, ScriptTextBox.ScriptTextBox)
                SC.SelectionStart = 0
                SC.SelectionLength = Len(SC.Text)
            Case GalridexControlTypes.ExpandTextBox
                Dim ETB As ExpandTextBox.ExpandTextBox = CType(CurrentControl.ControlObject, ExpandTextBox.ExpandTextBox)
                ETB.SelectionStart = 0
                ETB.SelectionLength = Len(ETB.Text)
            Case GalridexControlTypes.TextBox
                Dim TB As TextBox = CType(CurrentControl.ControlObject, TextBox)
                TB.SelectionStart = 0
                TB.SelectionLength = Len(TB.Text)
            Case GalridexControlTypes.RTFBox
                CType(CurrentControl.ControlObject, RichTextBox).SelectAll()
        End Select


    End Sub
#Region "Copy/Paste Subject,Copying Reactants, Products"
    Private Sub mnsEditPasteProdInSubject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditPasteProdInSubject.Click
        If ReactionData.NoOfProducts = 1 Then
            ' With exactly one product, the name is read from the first product page's name box.
            ' Otherwise it is read from the Products array.
            etbSubject.SelectedText = ProductPages.Item(0).etbName1.Text

        Else
            ' Input that is not numeric, or no product's number, cancels. The number is 1-based
            ' and is converted to a 0-based index into Products.
            Dim response As String = InputBox("Which Product#?", "GALRIDEX Paste Product", "1")
            If Not IsNumeric(response) OrElse Products(CInt(response) - 1) Is Nothing Then Exit Sub
            etbSubject.SelectedText = Products(CInt(response) - 1).Name

        End If
    End Sub
    Private Sub mnsEditCopyAllReas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyAllReas.Click
        Dim RTFBox As New RichTextBox
        Dim ReaNos As Boolean
        With ConfigurationValuesToSave
            ' The name/date header is written first, so the reactant table follows it in the same
            ' box.
            PrintCopyIncludeNameDate(.CopyIncludeReaName, .CopyIncludeReaDate, RTFBox, False)

            If .CopyIncludeReaNos = True Then
                ReaNos = True
            Else
                ReaNos = False
            End If
        End With

        PrintCopyReactantData(RTFBox, ReaNos)
        ' The box is copied as RTF, so the formatting of the reactant table reaches the clipboard.
        ' (Select, as Mono's SelectAll selects nothing where the text ends in an empty line.)
        RTFBox.Select(0, RTFBox.TextLength)
        RTFBox.Copy()
    End Sub
    Private Sub mnsEditCopyAllPros_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyAllPros.Click
        Dim RTFBox As New RichTextBox
        Dim ReaNos As Boolean
        With ConfigurationValuesToSave
            PrintCopyIncludeNameDate(.CopyIncludeProName, .CopyIncludeProDate, RTFBox, False)

            If .CopyIncludeProNos = True Then
                ReaNos = True
            Else
                ReaNos = False
            End If
        End With

        PrintCopyProductData(RTFBox, ReaNos)
        RTFBox.Select(0, RTFBox.TextLength)
        RTFBox.Copy()

    End Sub
    Private Sub mnsEditCopyAllReasSimple_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyAllReasSimple.Click
        ' The two flags choose reactants (True, False) or products (False, True).
        CopyDataSimple(True, False)
    End Sub
    Private Sub mnsEditCopyAllProsSimple_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyAllProsSimple.Click
        CopyDataSimple(False, True)
    End Sub
#End Region
#End Region
#End Region
#Region "Data Control Events"
    Private Sub mnsDataConAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConAddNew.Click

        ' Each data-control menu item calls the matching command-button handler, so the menu and
        ' the buttons behave the same.
        cmdAddNew_Click(sender, e)
    End Sub
    Private Sub mnsDataConDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConDelete.Click

        cmdDelete_Click(sender, e)
    End Sub
    Private Sub mnsDataConUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConUpdate.Click

        cmdUpdate_Click(sender, e)
    End Sub
    Private Sub mnsDataConRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConRestore.Click

        cmdRestore_Click(sender, e)
    End Sub
#End Region

#Region "Edit Menu Events"
    ''' <summary>
    ''' Runs when the Edit menu opens. It relabels menu items on the active page so they name that
    ''' page (from its Tag) and say whether its solvent entry is a volume or a weight.
    ''' </summary>
    Private Sub mnsEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEdit.Click
        If TypeOf ActiveControl Is frOpeningformBase Then
            Dim ReactantForm As frOpeningformBase = CType(ActiveControl, frOpeningformBase)
            ReactantForm.mnsEditClearReaPage.Text = "&Clear Reactant Page " & CStr(ReactantForm.Tag)
            ' The label type is read for the current control's index, so it follows the row being
            ' edited.
            Select Case SolventVolWtSetTo(CurrentControl.ControlIndex)
                Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
                    ReactantForm.mnsEditInputSolventVolume.Text = "Input Solvent &Volume"
                Case SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.weight
                    ReactantForm.mnsEditInputSolventVolume.Text = "Input Solvent &Weight"
            End Select
        ElseIf TypeOf ActiveControl Is ProductsFormBase Then
            Dim ProductForm As ProductsFormBase = CType(ActiveControl, ProductsFormBase)
            ProductForm.mnsEditClearProPage.Text = "Clear Products Page " & CStr(ProductForm.Tag)
        ElseIf TypeOf ActiveControl Is Graphic_Structure Then
            Dim StructureForm As Graphic_Structure = CType(ActiveControl, Graphic_Structure)
        End If
    End Sub
#Region "Edit Experimental file events"


    Private Sub mnsEditSignificantFigures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditSignificantFigures.Click
        Dim SF As New SignificantFigures
        SF.Show()
    End Sub
    Private Sub mnsEditInsertCurrentDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditInsertCurrentDate.Click
        lblToday_Click(sender, e)
    End Sub

    Private Sub mnsEditClearAllPages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearAllPages.Click
        Dim FirstRxtant As Integer
        Dim LastRxtant As Integer
        Dim FirstProd As Integer
        Dim LastProd As Integer

        For ReaCounter As Integer = 1 To ReactantPages.Count
            ' Each page holds six entries. Page 1 clears entries 1 to 6, and page 3 clears 13 to
            ' 18.
            FirstRxtant = ((ReaCounter - 1) * 6) + 1
            LastRxtant = FirstRxtant + 5
            ClearReactantPage(FirstRxtant, LastRxtant)
        Next
        ' The base value box exists only on the first reactant page, so it is cleared only when at
        ' least one page exists.
        If ReactantPages.Count >= 1 Then ReactantPages.Item(0).etbBaseValue.Text = ""

        For ProCounter As Integer = 1 To ProductPages.Count
            FirstProd = ((ProCounter - 1) * 6) + 1
            LastProd = FirstProd + 5
            ClearProductPage(FirstProd, LastProd)

        Next
        If ExperimentalForm IsNot Nothing Then
            With ExperimentalForm
                .txConExp.Focus()
                .txConExp.SelectAll()
                .txConExp.Clear()
            End With
        End If
        If GraphicStrForm IsNot Nothing Then
            ClearPictureBox(GraphicStrForm.picStructure)
            ' Clearing the blobs, not just the picture boxes, makes the copy handlers exit early
            ' and makes SetupRTFString leave out both graphics.
            GraphicByteBlob = Nothing
        End If
        If GraphicPicForm IsNot Nothing Then
            ClearPictureBox(GraphicPicForm.picStructure)
            GraphicPicByteBlob = Nothing
        End If
    End Sub
    Private Sub mnsEditClearAllData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditClearAllData.Click
        ' Clears every page first, then puts the menus in their add-new state and flags the
        ' reaction name as changed.
        mnsEditClearAllPages_Click(sender, e)
        Dim MenuVisibility As New Control_MenuVisibilityClass
        MenuVisibility.ControlMenuVisibility = Control_MenuVisibilityClass.ControlMenuVisibilityType.AddNew
        ReactionNameChanged = True
    End Sub
#End Region
    Private Sub mnsRepositionMoveClickGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConMoveFirst.Click, mnsDataConMovePrevious.Click, mnsDataConMoveNext.Click, mnsDataConMoveLast.Click
        Dim mnsNav As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' The item is matched by its Text against each navigation item's Text. Two items with the
        ' same text would both run the first matching command. The sender must be a
        ' ToolStripMenuItem for the cast to succeed.
        Select Case mnsNav.Text

            Case mnsDataConMoveFirst.Text
                cmdMoveClickCommand(sender, e, MoveCommands.MoveFirst)
            Case mnsDataConMovePrevious.Text
                cmdMoveClickCommand(sender, e, MoveCommands.MovePrev)
            Case mnsDataConMoveNext.Text
                cmdMoveClickCommand(sender, e, MoveCommands.MoveNext)
            Case mnsDataConMoveLast.Text
                cmdMoveClickCommand(sender, e, MoveCommands.MoveLast)
        End Select

    End Sub
    Private Sub mnsDataConFindRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsDataConFindRecord.Click
        ' Find uses the same handler as its command button.
        cmdFind_Click(sender, e)
    End Sub
#End Region

End Class
