Imports System.Drawing.Printing
Imports BrariRen.Windows.Forms
Imports Galridex

' 008's printing: print preview, print and the print header and footer.
Public Class PrintingJobsTests

    <Fact>
    Public Sub PrintPreview_ShowsTheRecordsPagesInPrintOrderNumbered_FirstLastAndGoToPage()
        ' The record has two reactants, one product and a 120-line experimental section, so its
        ' layout runs past one page.
        Dim W As mdiOpeningForm = NewRecord("PjJ15")
        ' The [page] placeholder in header and footer is replaced on each page.
        SetHeaderFooter("Notebook [page]", "Footer [page]")
        Dim Count As Integer
        Dim Starts As New List(Of Integer)
        Dim Pages As List(Of String) = PreviewPages(W, Sub(P)
                                                           Count = P.PageCount
                                                           ' StartPage is zero-based: Last Page shows Count -
                                                           ' 1, First Page shows 0, and page 2 from Go To Page
                                                           ' is 1, so with two pages Starts is {1, 0, 1}.
                                                           ClickTool(P, "Last Page") : Starts.Add(P.PrintPreviewControl.StartPage)
                                                           ClickTool(P, "First Page") : Starts.Add(P.PrintPreviewControl.StartPage)
                                                           ClickTool(P, "Go To Page") : Starts.Add(P.PrintPreviewControl.StartPage)
                                                       End Sub, FormAnswer("GoToPage", Sub(G)
                                                                                           ' The Go To Page tool opened this dialog, which is
                                                                                           ' answered with page 2.
                                                                                           CType(G, GoToPage).nudPageToGoTo.Value = 2
                                                                                           ClickButton(G, "cmdOK")
                                                                                       End Sub))
        Assert.InRange(Count, 2, 3)
        ' [page] becomes -n-, so page 2 reads "Notebook -2-|Footer -2-"; one entry per page shows
        ' PrintPage fired once per page.
        Assert.Equal(Enumerable.Range(1, Count).Select(Function(n) "Notebook -" & n & "-|Footer -" & n & "-"), Pages)
        Assert.Equal({Count - 1, 0, 1}, Starts)
        ' The default print order: name and date, reaction graphic, reactants, products, experimental, picture.
        Dim Layout As String = W.rtbPrintLayout.Text
        ' The layout opens with the record name, two tabs and the date, then the Reactants header
        ' with its MW column.
        Assert.StartsWith("PjJ15" & vbTab & vbTab & "03/14/2024" & vbLf & "Reactants" & vbTab & "MW", Layout)
        ' 78.11 = 6 × 12.011 + 6 × 1.008, rounded to two decimals.
        Assert.Contains(vbLf & "1.  C6H6 " & vbTab & "78.11" & vbTab, Layout) ' the formula in line with its figures
        Assert.Contains(vbTab & "0.874" & vbTab, Layout)
        ' The name goes on the line after the formula's figures, then a blank line comes before
        ' reactant 2, where Br2 = 2 × 79.904 = 159.81.
        Assert.Contains(vbLf & "Benzene" & vbLf & vbLf & "2.  Br2 " & vbTab & "159.81" & vbTab, Layout)
        ' Reactants come before Products, and the product comes before the experimental steps.
        Assert.True(Layout.IndexOf("Bromine") < Layout.IndexOf("Products") AndAlso Layout.IndexOf("Bromobenzene") < Layout.IndexOf("Step 1."))
    End Sub

    <Fact>
    Public Sub FormulasWithNoClosingParagraph_StayInThePrintLayoutAndTheFormattedCopy_OneRowALine()
        Dim W As mdiOpeningForm = NewRecord("PjFormulas")
        Dim Copied As New RichTextBox()
        OnUiThread(Sub()
                       ' Formulas as Mono's RichTextBox keeps them after an edit: no closing \par.
                       Reactants(0).MolFormulaRTF = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil Arial;}}\pard\f0\fs20 C\fs16 6\fs20 H\fs16 6}"
                       Reactants(1).MolFormulaRTF = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil Arial;}}\pard\f0\fs20 Br\fs16 2}"
                       ' Copy All Reactants puts the reactant rows on the clipboard, read back as
                       ' RTF into a RichTextBox for its plain text.
                       W.mnsEditCopyAllReas.PerformClick()
                       Copied.Rtf = CStr(Clipboard.GetData(DataFormats.Rtf))
                   End Sub)
        ' The preview rebuilds rtbPrintLayout from the same formulas.
        PreviewPages(W, Sub(P)
                        End Sub)
        ' Both texts must keep each formula in line with its figures, with the name on the
        ' following line.
        For Each Text As String In {W.rtbPrintLayout.Text, Copied.Text}
            Assert.Contains(vbLf & "1.  C6H6 " & vbTab & "78.11" & vbTab, Text)
            Assert.Contains(vbLf & "Benzene" & vbLf & vbLf & "2.  Br2 " & vbTab & "159.81" & vbTab, Text)
        Next
    End Sub

    <Fact>
    Public Sub PrintPreview_AfterAnOpenFromTheRecentList_HoldsTheRecord()
        Dim W As mdiOpeningForm = NewRecord("PjRecent")
        Try
            ' The print options as a start holds them before any configuration is applied.
            With ConfigurationValuesToSave
                ' Every section's order is zero here; the assertions below need the record name
                ' and first reactant in the layout after the open.
                .PrintOrderNameDate = 0 : .PrintOrderGraphic_Structure = 0 : .PrintOrderReactants = 0
                .PrintOrderProducts = 0 : .PrintOrderExperimental = 0 : .PrintOrderGraphic_OLE = 0
            End With
            ' Opens the first entry of the recent list, which the assertions expect to be this
            ' record.
            Answering(Sub() W.mnsFileNameList1.PerformClick())
            PreviewPages(W, Sub(P)
                            End Sub)
            Assert.StartsWith("PjRecent", W.rtbPrintLayout.Text)
            Assert.Contains(vbLf & "1.  C6H6 ", W.rtbPrintLayout.Text)
        Finally
            ' ConfigurationValuesToSave is shared, so the defaults are restored even when an
            ' assertion fails.
            PrintDefaults()
        End Try
    End Sub

    <Fact>
    Public Sub PreviewButtons_PrinterSetupAndEditPrint_TheEditedLayoutIsPreviewedAgain()
        Dim W As mdiOpeningForm = NewRecord("PjEdit")
        Dim Dialogs As New List(Of String)
        Dim Second As String = Nothing
        ' Counts appearances of the preview: the first is driven to Printer Setup and Edit Print,
        ' and the second has its layout read.
        Dim Showing As Integer = 0
        Answering(Sub()
                      W.mnsFilePrintPreview.PerformClick()
                      ' Edit Print closed the preview and opened the layout in an Experimental window.
                      Assert.Equal("Edit Print", EditPrintForm.Text)
                      Assert.StartsWith("PjEdit", EditPrintForm.txConExp.Text)
                      EditPrintForm.txConExp.Select(0, 0)
                      EditPrintForm.txConExp.Selection.Text = "Checked by hand. "
                      EditPrintForm.Close()
                      ' Pumps messages for up to 200 × 20 ms, about 4 s, until the second preview
                      ' has been read and closed.
                      For i As Integer = 1 To 200
                          If Second IsNot Nothing AndAlso Not W.dlgTMGPrintPreview.Visible Then Exit For
                          Application.DoEvents() : Threading.Thread.Sleep(20)
                      Next
                  End Sub, FormAnswer("dlgTMGPrintPreview", Sub(D)
                                                                Showing += 1
                                                                If Showing = 1 Then
                                                                    ' Printer Setup opens a dialog titled Print, which
                                                                    ' the last answerer records and cancels.
                                                                    ClickTool(CType(D, PrintPreviewDialog), "Printer Setup Dialog")
                                                                    ClickTool(CType(D, PrintPreviewDialog), "Edit Print")
                                                                Else
                                                                    ' The layout now holds the edit typed into the Edit
                                                                    ' Print window.
                                                                    Second = W.rtbPrintLayout.Text
                                                                    D.Close()
                                                                End If
                                                            End Sub),
                  Function(D)
                      ' Answers only the common Print dialog; any other form returns False from
                      ' this function.
                      If D.Text <> "Print" OrElse Not D.GetType().FullName.Contains("CommonDialog") Then Return False
                      Dialogs.Add(D.Text)
                      Return ClickButton(D, "Cancel")
                  End Function)
        ' Printer Setup showed one Print dialog and no other.
        Assert.Equal({"Print"}, Dialogs)
        Assert.StartsWith("Checked by hand. PjEdit", Second)
        ' The flag is False again once the edited layout has gone through the preview.
        Assert.False(SkipRTFSetup)
    End Sub

    <Fact>
    Public Sub PreviewPrint_PrintsOnce_ClosingThePreviewLaterPrintsNothingMore()
        Dim W As mdiOpeningForm = NewRecord("PjOnce")
        ' Print in the preview writes pages; a later preview closed without printing must write
        ' none, so the earlier Print is not repeated.
        Dim Printed As List(Of String) = PrintedPages(Sub() PreviewPages(W, Sub(P) ClickTool(P, "Print")))
        Dim Again As List(Of String) = PrintedPages(Sub() PreviewPages(W, Sub(P)
                                                                       End Sub))
        Assert.NotEmpty(Printed)
        Assert.Empty(Again)
    End Sub

    <Fact>
    Public Sub Print_AnsweredOK_TheRecordsPagesGoToTheStandInPrinter_NoPrinterHere()
        Dim W As mdiOpeningForm = NewRecord("PjJ16")
        Dim Count As Integer
        ' The preview's page count gives the number of page files the print must write.
        PreviewPages(W, Sub(P) Count = P.PageCount)
        Dim Printed As List(Of String) = PrintedPages(Sub() Answering(Sub() W.mnsFilePrint.PerformClick(),
                  Function(D) D.Text = "Print" AndAlso D.GetType().FullName.Contains("CommonDialog") AndAlso ClickButton(D, "OK")))
        ' Pages are saved as document-1.png upward, and none carries the " (blank)" suffix, so
        ' each page has ink inside its margins.
        Assert.Equal(Enumerable.Range(1, Count).Select(Function(n) "document-" & n & ".png"), Printed)
        ' The printing control prints the layout box itself.
        Assert.Same(W.rtbPrintLayout, W.PrintRichTextBox1.RichTextBox)
        Assert.StartsWith("PjJ16", W.rtbPrintLayout.Text)
    End Sub

    <Fact>
    Public Sub PrintHeader_SavedToTheDefaultRowAndUsedByTheNextPreview()
        Dim W As mdiOpeningForm = NewRecord("PjJ17")
        SetHeaderFooter("Project X [page]", "Confidential")
        ' Saving under the name Default reports a message starting with this text.
        Assert.Contains(Messages, Function(m) m.StartsWith("Save a Header/Footer with the name ""Default"""))
        ' trim(..., char(10)) strips line feeds at the ends of the stored texts, leaving the row
        ' as typed.
        Assert.Equal({"Default|Project X [page]|Confidential"}, Query("PjJ17", "SELECT HeaderFooterDescription, trim(HeaderText, char(10)), trim(FooterText, char(10)) FROM HeaderFooter"))
        Dim Pages As List(Of String) = PreviewPages(W, Sub(P)
                                                       End Sub)
        ' The next preview uses the saved header, its [page] turned into -1- on the first page.
        Assert.Equal("Project X -1-|Confidential", Pages.First())
    End Sub

    <Fact>
    Public Sub PrintOrder_SectionsFollowTheirNumbers_OneOutsideOneToSixOrNotIncludedIsLeftOut()
        Dim W As mdiOpeningForm = NewRecord("PjOrder")
        Try
            With ConfigurationValuesToSave
                ' Experimental comes first, name and date second and Products third; 7 lies
                ' outside 1 to 6, so Reactants is left out.
                .PrintOrderExperimental = 1 : .PrintOrderNameDate = 2 : .PrintOrderProducts = 3 : .PrintOrderReactants = 7
            End With
            ' SetupRTFString rebuilds the layout directly, without a preview.
            OnUiThread(Sub() W.SetupRTFString())
            Assert.StartsWith("Step 1.", W.rtbPrintLayout.Text)
            Assert.Contains("Step 120." & vbLf, W.rtbPrintLayout.Text)
            Assert.True(W.rtbPrintLayout.Text.IndexOf("PjOrder" & vbTab) < W.rtbPrintLayout.Text.IndexOf("Products" & vbTab))
            Assert.DoesNotContain("Reactants", W.rtbPrintLayout.Text)
            ' Reactants return at 4, and Products go once their include flag is off, whatever
            ' their order number.
            ConfigurationValuesToSave.PrintOrderReactants = 4 : ConfigurationValuesToSave.PrintIncludeProducts = False
            OnUiThread(Sub() W.SetupRTFString())
            Assert.Contains("Reactants", W.rtbPrintLayout.Text)
            Assert.DoesNotContain("Products", W.rtbPrintLayout.Text)
        Finally
            PrintDefaults()
        End Try
    End Sub

    <Fact>
    Public Sub HeaderFooterPlaceholder_EachPageNumbered_PlainTextKept_ANewPreviewStartsAgainAtOne()
        Dim W As mdiOpeningForm = NewRecord("PjPages")
        SetHeaderFooter("Plain header", "Page [page]")
        ' Two previews in a row: the second's page numbers restart at 1, so both lists match, and
        ' the plain header is kept as typed.
        Dim First As List(Of String) = PreviewPages(W, Sub(P)
                                                       End Sub)
        Dim Again As List(Of String) = PreviewPages(W, Sub(P)
                                                       End Sub)
        Assert.Equal(Enumerable.Range(1, First.Count).Select(Function(n) "Plain header|Page -" & n & "-"), First)
        Assert.Equal(First, Again)
    End Sub

    <Fact>
    Public Sub HeaderIsPrintedAcrossTheBodyWidth_WhateverTheMargins()
        Dim W As mdiOpeningForm = NewRecord("PjWidth")
        ' Forty copies of "Header" make a header far wider than the body.
        SetHeaderFooter(String.Join(" ", Enumerable.Repeat("Header", 40)), "")
        Dim Folder As String = Path.Combine(DataFolder, "Printed_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("BRARIREN_PRINT_FOLDER", Folder)
        Try
            ' A body 550 wide: the 750-wide header is printed at 550/750, reaching the right margin at 700.
            ConfigurationValuesToSave.MarginLeft = 150 : ConfigurationValuesToSave.MarginRight = 150
            Answering(Sub() W.mnsFilePrint.PerformClick(),
                      Function(D) D.Text = "Print" AndAlso D.GetType().FullName.Contains("CommonDialog") AndAlso ClickButton(D, "OK"))
            Using Page As New Bitmap(Path.Combine(Folder, "document-1.png"))
                ' Looks for dark ink at x 600 to 699, the last 100 units before the right margin
                ' at 700, and at y 10 to 49, above the default top margin of 50.
                Assert.True(Enumerable.Range(600, 100).Any(Function(x) Enumerable.Range(10, 40).Any(Function(y) Page.GetPixel(x, y).GetBrightness() < 0.5)))
            End Using
        Finally
            Environment.SetEnvironmentVariable("BRARIREN_PRINT_FOLDER", Nothing)
            ' As in PrintedPages, the folder variable is cleared and the folder removed even when
            ' the test fails.
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
            PrintDefaults()
        End Try
    End Sub

    ' ---- helpers ----

    ''' <summary>
    ''' Opens the print preview (File > Print Preview), runs the action on the preview and closes it; returns
    ''' the header and footer of each page the preview drew, as "header|footer".
    ''' </summary>
    Private Shared Function PreviewPages(ByVal W As mdiOpeningForm, ByVal action As Action(Of PrintPreviewDialog), ByVal ParamArray more() As Func(Of Form, Boolean)) As List(Of String)
        Dim Pages As New List(Of String)
        ' The header and footer boxes are read as each page prints, so each entry holds that
        ' page's texts with [page] replaced.
        Dim Recorder As PrintPageEventHandler = Sub(s, e) Pages.Add(W.rtbHeader.Text.Trim & "|" & W.rtbFooter.Text.Trim)
        AddHandler W.PrintRichTextBox1.PrintPage, Recorder
        Try
            ' The preview answer, the error window answer and any extra answerers go to Answering
            ' together.
            Answering(Sub() W.mnsFilePrintPreview.PerformClick(),
                      {FormAnswer("dlgTMGPrintPreview", Sub(D)
                                                            Dim P As PrintPreviewDialog = CType(D, PrintPreviewDialog)
                                                            Dim Count As Integer = P.PageCount
                                                            action(P)
                                                            ' Closing the preview ends its modal loop, so the
                                                            ' menu click returns.
                                                            P.Close()
                                                        End Sub), AddressOf ErrorAnswer}.Concat(more).ToArray())
        Finally
            ' Detached so later previews of the same window are not recorded into this list.
            RemoveHandler W.PrintRichTextBox1.PrintPage, Recorder
        End Try
        Return Pages
    End Function

    ''' <summary>Answers the program's error window (GeneralErrorRoutine) with OK, its text going to Messages.</summary>
    Private Shared Function ErrorAnswer(ByVal D As Form) As Boolean
        ' Only the error window is answered; other forms return False.
        If D.Name <> "ErrorMessageForm" Then Return False
        ' The window's title and the text of its text boxes are kept for the tests' assertions.
        Messages.Add(D.Text & ": " & String.Join(" ", D.Controls.OfType(Of TextBox)().Select(Function(t) t.Text)))
        Return ClickButton(D, "OK")
    End Function

    ''' <summary>
    ''' Runs the action with the stand-in printer's folder (BRARIREN_PRINT_FOLDER) a new one of its own, and
    ''' returns the names of the page files printed there, each followed by " (blank)" when nothing is drawn
    ''' inside the page's margins (where the record's text goes); the folder is removed afterwards.
    ''' </summary>
    Private Shared Function PrintedPages(ByVal action As Action) As List(Of String)
        ' A new GUID-named folder per call keeps pages from earlier calls out of the list.
        Dim Folder As String = Path.Combine(DataFolder, "Printed_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("BRARIREN_PRINT_FOLDER", Folder)
        Try
            action()
            ' No folder means no page files, so the result is empty.
            If Not Directory.Exists(Folder) Then Return New List(Of String)
            ' Sorted by path, so document-1.png comes before document-2.png.
            Return Directory.GetFiles(Folder).OrderBy(Function(f) f).Select(Function(f) Path.GetFileName(f) & If(HasBodyInk(f), "", " (blank)")).ToList()
        Finally
            ' Cleared in Finally, so later printing does not write into the folder removed next.
            Environment.SetEnvironmentVariable("BRARIREN_PRINT_FOLDER", Nothing)
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        End Try
    End Function

    Private Shared Function HasBodyInk(ByVal file As String) As Boolean
        Using Page As New Bitmap(file)
            With ConfigurationValuesToSave
                ' Scans inside the configured margins, for example x 50 to width - 51 at the
                ' default 50; the first pixel with brightness below 0.5 counts as ink.
                For y As Integer = .MarginTop To Page.Height - .MarginBottom - 1
                    For x As Integer = .MarginLeft To Page.Width - .MarginRight - 1
                        If Page.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
                    Next
                Next
            End With
        End Using
        Return False
    End Function

    ''' <summary>Clicks the preview's toolbar button with this tool tip (or, for the preview's own buttons, text).</summary>
    Private Shared Sub ClickTool(ByVal P As PrintPreviewDialog, ByVal toolTip As String)
        ' First throws when no button matches, failing the test at the missing tool.
        Dim Button As ToolBarButton = P.ToolBar.Buttons.Cast(Of ToolBarButton)().First(Function(b) b.ToolTipText = toolTip OrElse b.Text = toolTip)
        ' Calls the toolbar's protected OnButtonClick, raising ButtonClick as a click on that
        ' button would.
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(P.ToolBar, New Object() {New ToolBarButtonClickEventArgs(Button)})
    End Sub

    ''' <summary>File > Print Header: types the header and footer into the HeaderFooter form and clicks OK.</summary>
    Private Shared Sub SetHeaderFooter(ByVal header As String, ByVal footer As String)
        ' The header form opens from the main window's menu and is filled and confirmed once it
        ' shows.
        Answering(Sub() MainWindow().mnsFilePrintHeader.PerformClick(),
                  FormAnswer("HeaderFooter", Sub(D)
                                                 Dim F As HeaderFooter = CType(D, HeaderFooter)
                                                 F.txConHeader.Text = header
                                                 F.txConFooter.Text = footer
                                                 F.cmdOK.PerformClick()
                                             End Sub))
    End Sub

    ''' <summary>The configuration's print settings at their defaults (a configuration file others' runs left may differ).</summary>
    Private Shared Sub PrintDefaults()
        With ConfigurationValuesToSave
            ' Sections 1 to 6 in the default order, every section included, no page breaks and
            ' margins of 50.
            .PrintOrderNameDate = 1 : .PrintOrderGraphic_Structure = 2 : .PrintOrderReactants = 3
            .PrintOrderProducts = 4 : .PrintOrderExperimental = 5 : .PrintOrderGraphic_OLE = 6
            .PrintIncludeRecordName = True : .PrintIncludeDate = True : .PrintIncludeReactants = True : .PrintIncludeReaNos = True
            .PrintIncludeProducts = True : .PrintIncludeProNos = True : .PrintIncludeExperimental = True
            .PrintIncludeGraphic = True : .PrintIncludeGraphic_OLE = True : .PrintCopyTabIncrease = 0
            .PageBreakAfterExperimental = False : .PageBreakAfterGraphic = False : .PageBreakAfterReaction = False
            .PageBreakAfterReactants = False : .PageBreakAfterProducts = False : .PageBreakAfterRea = 0 : .PageBreakAfterPro = 0
            .MarginLeft = 50 : .MarginRight = 50 : .MarginTop = 50 : .MarginBottom = 50 : .OrientationLandscape = False
        End With
        ' Significant figures are reset too, as they shape the printed numbers.
        SigFig.Weight_Moles = 4 : SigFig.ReaVolumes_SolutionAmts = 4 : SigFig.SolventVolWts = 2
    End Sub

    ''' <summary>
    ''' A saved record named after a new database: dated 03/14/2024, benzene and bromine, bromobenzene, and an
    ''' experimental write-up of 120 lines ("Step 1." ...), which takes two pages.
    ''' </summary>
    Private Shared Function NewRecord(ByVal name As String) As mdiOpeningForm
        Dim W As mdiOpeningForm = MainWindow()
        ' Opens a new record, then resets the print options, which an earlier test may have
        ' changed.
        OpenNewRecord(name)
        PrintDefaults()
        Answering(Sub()
                      Dim Page As frOpeningformBase = ReactantPages(0)
                      ProductPages(0).Activate()
                      Page.Activate()
                      W.txtDateFormated.Text = "03/14/2024"
                      ' Benzene with equivalent 1 and density 0.874, and bromine with 1.1, the
                      ' values the layout assertions look for.
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbDens1, "0.874")
                      Row(Page.etbBaseValue, "7.811")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      Page.cmdOK.PerformClick()
                      ' One product, bromobenzene, which the layout must print before the
                      ' experimental steps.
                      Row(ProductPages(0).etbName1, "Bromobenzene") : Row(ProductPages(0).stbEmpFormula1, "C6H5Br")
                      W.mnsViewExperimental.PerformClick()
                      ExperimentalForm.txConExp.Focus()
                      ' 120 lines joined with CRLF push the experimental section onto a second
                      ' page.
                      ExperimentalForm.txConExp.Selection.Text = String.Join(vbCrLf, Enumerable.Range(1, 120).Select(Function(n) "Step " & n & "."))
                      ' The update handler is called directly, and its Update Database question is
                      ' answered Yes.
                      W.cmdUpdate_Click(Nothing, EventArgs.Empty)
                  End Sub, MessageAnswer("Update Database", "Yes"))
        Return W
    End Function

End Class
