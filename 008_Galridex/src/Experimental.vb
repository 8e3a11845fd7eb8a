''' <summary>
''' The experimental write-up page (View > Experimental), an MDI child of the main window. Its
''' Edit, Insert, Format, Spell Check and Table menus merge into the main window's menus while it
''' is the active page. The text is kept in ReactionData.Experimental/ExperimentalRTF, which the
''' record update saves. Closing the page only hides it, so ExperimentalForm keeps its text for
''' the next View > Experimental. Opened from the print preview's Edit Print button (as
''' EditPrintForm, owned by the main window) it edits the print layout instead.
''' </summary>
Public Class Experimental

    Private FindText As String = ""

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing AndAlso Owner Is Nothing AndAlso MainForm IsNot Nothing AndAlso MainForm.IsMdiContainer Then
            MdiParent = MainForm
        End If
        MyBase.SetVisibleCore(value)
    End Sub

    Private Sub Experimental_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me Is EditPrintForm AndAlso UsingEditPrintForm Then
            Text = "Edit Print"
            txConExp.Load(MainForm.rtbPrintLayout.Rtf, TXTextControl.StringStreamType.RichTextFormat)
        Else
            mnsInsertFieldsAsText.Checked = ReactionData.FieldsAsText
            SetInsertMenu(False, False)
        End If
    End Sub

    Private Sub Experimental_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me Is EditPrintForm AndAlso UsingEditPrintForm Then
            ' The edited layout goes back to the print preview, which shows it as it is instead of
            ' building the pages again.
            MainForm.rtbPrintLayout.Rtf = txConExp.Rtf
            SkipRTFSetup = True
            UsingEditPrintForm = False
            MainForm.BeginInvoke(New MethodInvoker(AddressOf MainForm.mnsFilePrintPreview_Click))
        ElseIf e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
            ConfigurationValuesToSave.ExperimentalPageVisible = False
        End If
    End Sub

    Private Sub Experimental_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me IsNot ExperimentalForm Then Exit Sub
        ExperimentalFormVisible = Visible
        If Visible Then ConfigurationValuesToSave.ExperimentalPageVisible = True
    End Sub

    ''' <summary>Places the page where the configuration section last had it.</summary>
    Public Sub MoveResizeForm(ByVal SectionName As String)
        With ConfigurationValuesToSave
            WindowState = .ExperimentalPageWindowState
            If WindowState = FormWindowState.Normal AndAlso .ExperimentalPageWidth > 0 AndAlso .ExperimentalPageHeight > 0 Then
                SetBounds(.ExperimentalPageLeft, .ExperimentalPageTop, .ExperimentalPageWidth, .ExperimentalPageHeight)
            End If
        End With
    End Sub

    Private Sub Experimental_MoveResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        If Me IsNot ExperimentalForm OrElse Not Visible Then Exit Sub
        With ConfigurationValuesToSave
            .ExperimentalPageWindowState = WindowState
            If WindowState = FormWindowState.Normal Then
                .ExperimentalPageTop = Top
                .ExperimentalPageLeft = Left
                .ExperimentalPageHeight = Height
                .ExperimentalPageWidth = Width
                ExperimentalFormLocation = Location
            End If
        End With
    End Sub

    Private Sub txConExp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txConExp.Enter
        TxTextContFields = txConExp
        If Me IsNot ExperimentalForm Then Exit Sub
        SetCurrentControl(txConExp, GalridexControlTypes.RTFBox, Me)
        EnterControlGlobal(FormType.ExperimantalPageForm)
    End Sub

    Private Sub txConExp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txConExp.TextChanged
        ' Only typing on the record's page changes the record; the program's own loads come while
        ' the focus is elsewhere, or put the data-changed flag back themselves.
        If Me Is ExperimentalForm AndAlso txConExp.Focused Then ExperimentalChanged()
    End Sub

    ''' <summary>Copies the page's text, as RTF and as plain text, into the record's data.</summary>
    Public Sub SaveRTFData()
        txConExp.Save(ReactionData.ExperimentalRTF, TXTextControl.StringStreamType.RichTextFormat)
        ReactionData.Experimental = txConExp.Text
    End Sub

    Private Sub ExperimentalChanged()
        If Me IsNot ExperimentalForm Then Exit Sub
        SaveRTFData()
        DataChanged = True
    End Sub

#Region "Insert menu"

    ''' <summary>
    ''' Fills Insert > Reactant, Solvent and Product with a field item for each row of the open
    ''' pages (six a page). A page being closed from the View menu is still counted in
    ''' ReactantPages/ProductPages, so the flags leave its rows out.
    ''' </summary>
    Public Sub SetInsertMenu(ByVal ReactantPageClosing As Boolean, ByVal ProductPageClosing As Boolean)
        Dim NoOfReactants As Integer = (ReactantPages.Count - If(ReactantPageClosing, 1, 0)) * 6
        Dim NoOfProducts As Integer = (ProductPages.Count - If(ProductPageClosing, 1, 0)) * 6
        FillFieldMenu(mnsInsertReactant, ExperimentalFieldsDataTypes.reactant, NoOfReactants,
                      ReaProExpInfoTypes.All, ReaProExpInfoTypes.N_A, ReaProExpInfoTypes.Nam)
        FillFieldMenu(mnsInsertSolvent, ExperimentalFieldsDataTypes.solvent, NoOfReactants,
                      ReaProExpInfoTypes.N_A, ReaProExpInfoTypes.Nam)
        FillFieldMenu(mnsInsertProduct, ExperimentalFieldsDataTypes.product, NoOfProducts,
                      ReaProExpInfoTypes.All, ReaProExpInfoTypes.N_A, ReaProExpInfoTypes.Nam)
    End Sub

    ' AddNewField_Click takes the row from an item's text ("N&A Reactant 3") and the kind of
    ' field from its MergeIndex (its place among the row's items).
    Private Sub FillFieldMenu(ByVal Menu As ToolStripMenuItem, ByVal FieldType As ExperimentalFieldsDataTypes,
                              ByVal NoOfRows As Integer, ByVal ParamArray InfoTypes() As ReaProExpInfoTypes)
        Menu.DropDownItems.Clear()
        For Row As Integer = 1 To NoOfRows
            For Index As Integer = 0 To InfoTypes.Length - 1
                Dim Item As New ToolStripMenuItem(GetFieldNameByType(FieldType, InfoTypes(Index), Row))
                Item.MergeIndex = Index
                AddHandler Item.Click, AddressOf mnsInsertFieldGen_Click
                Menu.DropDownItems.Add(Item)
            Next
        Next
    End Sub

    Private Sub mnsInsertFieldGen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertDate.Click, mnsInsertRecordNumber.Click, mnsInsertPageNumber.Click, mnsInsertNotebookNumber.Click, mnsInsertNotebookNoPageNo.Click, mnsInsertProjectNumber.Click, mnsInsertSubject.Click
        TxTextContFields = txConExp
        AddNewField_Click(sender, e)
        ExperimentalChanged()
    End Sub

    Private Sub mnsInsertFieldsAsText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertFieldsAsText.Click
        ReactionData.FieldsAsText = mnsInsertFieldsAsText.Checked
        ConfigurationValuesToSave.InsertionsAsText = mnsInsertFieldsAsText.Checked
    End Sub

    Private Sub mnsInsertPageBreak_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertPageBreak.Click
        ' A form feed is the page break of the printed layout.
        txConExp.Selection.Text = Chr(12)
        ExperimentalChanged()
    End Sub

    Private Sub mnsInsertUpdateFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertUpdateFields.Click
        For Each Field As TXTextControl.TextField In txConExp.TextFields
            UpdateFieldText(Field)
        Next
        ExperimentalChanged()
    End Sub

    Private Sub mnsInsertConvertFieldCodes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertConvertFieldCodes.Click
        ConvertFieldCodes()
        ExperimentalChanged()
    End Sub

    Private Sub mnsInsertFieldsHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsInsertFieldsHelp.Click
        Dim Help As New FieldsHelp
        Help.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Turns the bracketed field codes typed in the text ([r1], [pro2], [date], ... as Fields Help
    ''' lists them) into fields holding the record's values, or into plain text with Fields as
    ''' Text. A code that names nothing, or an empty value, is left as typed.
    ''' </summary>
    Public Sub ConvertFieldCodes()
        Dim FieldName As String = ""
        Dim StartPos, Pos1, Pos2, Pos3 As Integer
        Do
            FieldSearchText(True, "", FieldName, StartPos, Pos1, Pos2, Pos3, txConExp)
            If Pos1 = 0 OrElse Pos2 = 0 Then Exit Do
            Dim FieldType As ExperimentalFieldsDataTypes
            Dim InfoType As ReaProExpInfoTypes = ReaProExpInfoTypes.All
            Dim Row As Integer = 0
            If Not FieldCodeType(FieldName, FieldType, InfoType, Row) Then Continue Do
            Dim TextToAdd As String
            Try
                TextToAdd = GetFieldText(FieldType, InfoType, Row)
            Catch ex As ArgumentOutOfRangeException
                Continue Do           ' a row past the last one
            End Try
            If TextToAdd Is Nothing OrElse TextToAdd.Trim = "" Then Continue Do
            AddFieldToExperimentalManual(txConExp, TextToAdd, 0, 0, Pos1, Pos2, FieldType, InfoType, Row, ReactionData.FieldsAsText)
            ' Pos2 is now the position of the last character put in, so the search goes on after it.
            StartPos = Pos2
        Loop
    End Sub

    ''' <summary>What a field code (lower case, without its brackets) stands for.</summary>
    Friend Shared Function FieldCodeType(ByVal Code As String, ByRef FieldType As ExperimentalFieldsDataTypes,
                                         ByRef InfoType As ReaProExpInfoTypes, ByRef Row As Integer) As Boolean
        InfoType = ReaProExpInfoTypes.All
        Row = 0
        Select Case Code
            Case "date" : FieldType = ExperimentalFieldsDataTypes.record_date
            Case "record" : FieldType = ExperimentalFieldsDataTypes.record_no
            Case "proj", "project" : FieldType = ExperimentalFieldsDataTypes.project_no
            Case "sub", "subject" : FieldType = ExperimentalFieldsDataTypes.subject
            Case "nb", "notebook", "notebook number" : FieldType = ExperimentalFieldsDataTypes.notebook_no
            Case "nbp", "nbpage", "page number" : FieldType = ExperimentalFieldsDataTypes.record_page
            Case "nb-p" : FieldType = ExperimentalFieldsDataTypes.notebook_no_page_no
            Case Else
                ' A reactant, product or solvent code: letters, then the row number.
                Dim Letters As String = Code.TrimEnd("0123456789".ToCharArray())
                If Letters.Length = Code.Length OrElse Not Integer.TryParse(Code.Substring(Letters.Length), Row) Then Return False
                Select Case Letters
                    Case "r" : FieldType = ExperimentalFieldsDataTypes.reactant : InfoType = ReaProExpInfoTypes.Nam
                    Case "re" : FieldType = ExperimentalFieldsDataTypes.reactant : InfoType = ReaProExpInfoTypes.N_A
                    Case "rea" : FieldType = ExperimentalFieldsDataTypes.reactant : InfoType = ReaProExpInfoTypes.All
                    Case "p" : FieldType = ExperimentalFieldsDataTypes.product : InfoType = ReaProExpInfoTypes.Nam
                    Case "pr" : FieldType = ExperimentalFieldsDataTypes.product : InfoType = ReaProExpInfoTypes.N_A
                    Case "pro" : FieldType = ExperimentalFieldsDataTypes.product : InfoType = ReaProExpInfoTypes.All
                    Case "s" : FieldType = ExperimentalFieldsDataTypes.solvent : InfoType = ReaProExpInfoTypes.Nam
                    Case "so", "sol" : FieldType = ExperimentalFieldsDataTypes.solvent : InfoType = ReaProExpInfoTypes.N_A
                    Case Else : Return False
                End Select
        End Select
        Return True
    End Function

#End Region

#Region "Edit, Format, Spell Check and Table menus"

    Private Sub mnsEditToggleSubscript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditToggleSubscript.Click
        ToggleCharOffset(-4)
    End Sub

    Private Sub mnsEditToggleSuperscript_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditToggleSuperscript.Click
        ToggleCharOffset(4)
    End Sub

    Private Sub ToggleCharOffset(ByVal Offset As Integer)
        If txConExp.SelectionCharOffset = Offset Then
            txConExp.SelectionCharOffset = 0
        Else
            txConExp.SelectionCharOffset = Offset
        End If
        ExperimentalChanged()
    End Sub

    Private Sub mnsEditFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditFind.Click
        FindText = InputBox("Find what:", "Find", FindText)
        If FindText <> "" AndAlso Not FindNext(FindText) Then
            MessageBox.Show("""" & FindText & """ was not found.", "Find")
        End If
    End Sub

    ''' <summary>Selects the next place of the text after the selection, going round to the start.</summary>
    Public Function FindNext(ByVal TextToFind As String) As Boolean
        Dim Found As Integer = txConExp.Text.IndexOf(TextToFind, txConExp.SelectionStart + txConExp.SelectionLength,
                                                     StringComparison.CurrentCultureIgnoreCase)
        If Found < 0 Then Found = txConExp.Text.IndexOf(TextToFind, StringComparison.CurrentCultureIgnoreCase)
        If Found < 0 Then Return False
        txConExp.Select(Found, TextToFind.Length)
        Return True
    End Function

    Private Sub mnsEditReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditReplace.Click
        FindText = InputBox("Find what:", "Replace", FindText)
        If FindText = "" Then Exit Sub
        Dim ReplaceWith As String = InputBox("Replace with:", "Replace")
        MessageBox.Show(CStr(ReplaceAll(FindText, ReplaceWith)) & " replaced.", "Replace")
    End Sub

    ''' <summary>Replaces every place of the text, keeping the fields around them.</summary>
    Public Function ReplaceAll(ByVal TextToFind As String, ByVal ReplaceWith As String) As Integer
        Dim Count As Integer = 0
        Dim Found As Integer = txConExp.Text.IndexOf(TextToFind, StringComparison.CurrentCultureIgnoreCase)
        While Found >= 0
            txConExp.Select(Found, TextToFind.Length)
            txConExp.Selection.Text = ReplaceWith
            Count += 1
            Found = txConExp.Text.IndexOf(TextToFind, Found + ReplaceWith.Length, StringComparison.CurrentCultureIgnoreCase)
        End While
        If Count > 0 Then ExperimentalChanged()
        Return Count
    End Function

    Private Sub mnsFormatFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsFormatFont.Click
        Using FontDlg As New FontDialog
            If txConExp.SelectionFont IsNot Nothing Then FontDlg.Font = txConExp.SelectionFont
            If FontDlg.ShowDialog(Me) = DialogResult.OK Then
                txConExp.SelectionFont = FontDlg.Font
                ExperimentalChanged()
            End If
        End Using
    End Sub

    Private Sub mnsSpellCheckExperimental_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsSpellCheckExperimental.Click
        Dim TextBefore As String = txConExp.Text
        With MainForm.wspAxWSpell1
            .TextControlHWnd = txConExp.Handle.ToInt32
            txConExp.HideSelection = False
            .Start()
        End With
        If txConExp.Text <> TextBefore Then ExperimentalChanged()
    End Sub

    Private Sub mnsTableInsertTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsTableInsertTable.Click
        Dim Rows As Integer = CInt(Val(InputBox("Number of rows:", "Insert Table", "2")))
        Dim Columns As Integer = CInt(Val(InputBox("Number of columns:", "Insert Table", "2")))
        If Rows < 1 OrElse Columns < 1 Then Exit Sub
        ' An RTF table of empty cells, each an inch wide, at the input position.
        Dim TableRow As String = "\trowd"
        For Column As Integer = 1 To Columns
            TableRow &= "\cellx" & CStr(Column * 1440)
        Next
        TableRow &= String.Concat(Enumerable.Repeat("\pard\intbl\cell", Columns)) & "\row"
        txConExp.SelectedRtf = "{\rtf1\ansi " & String.Concat(Enumerable.Repeat(TableRow, Rows)) & "\pard}"
        ExperimentalChanged()
    End Sub

#End Region

End Class
