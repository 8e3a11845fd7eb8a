' Builds a search window in which the user puts together the WHERE part of a query by
' double-clicking field names and operators into a text box, then wraps that text in a full SELECT
' over the joined Reactions, Reactants and Products tables. List indices tie the parts together:
' the field list and the field-type list share one selected index, and each handler maps an index
' to the text it inserts or the help label it shows. RunQuery passes the typed text through
' ConvertToRealFiledNames and then ConvertDateQuery, which quotes recognised dates, before adding
' the SELECT and ORDER BY. It also stores the query in shared state (QueryString, SaveQueryString,
' Search_vs_Find_List), which Load reads back. The window is hidden instead of closed, so its
' lists and query text last between openings.
Imports System.Text.RegularExpressions

Public Class QueryBuilder
    ''' <summary>
    ''' Remembers the last list that received focus, so cmdAddFieldOperator_Click knows which list's
    ''' selection to insert. Until a list is entered, it holds a new ListBox that is not on the
    ''' form, so that button inserts nothing.
    ''' </summary>
    Dim ListType As New ListBox
    Dim Collapse As Boolean

    Private Sub QueryBuilder_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this form instance alive with its filled lists
    ''' and query text, so showing it again resumes where the user left off.
    ''' </summary>
    Private Sub QueryBuilder_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True 'Stop the form from closing.
        Me.Hide() 'Hides the form.
    End Sub

    Private Sub QueryBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Set the form position.
        Me.Top = MainForm.Top
        ' The left edge is placed so that the right edge lands at x = MainForm.Width in screen
        ' coordinates; e.g. a MainForm 1200 wide and this form 400 wide give Left = 800.
        Me.Left = MainForm.Width - Me.Width
        ' Search_vs_Find_List is set True by RunQuery, so once a query has been built the last
        ' query text (SaveQueryString, also set by cmdReadQuery_Click) is restored; otherwise the
        ' box starts empty. Either assignment fires txtQueryString_TextChanged, which empties the
        ' description box.
        If Search_vs_Find_List Then
            txtQueryString.Text = SaveQueryString
        Else
            txtQueryString.Text = ""
        End If
        lblzQueryStringInstruc.Text = "To add Field Names and Operators to " & vbCrLf & _
         "the Query String, double click them on the lists below."

        lblzTextStr.Text = "For text fields, surround the text with single quotes and use the ""Like"" operator. e.g. [Record Name] Like '%55%'"

        ' Guard so the three lists are filled only once; the label texts above are still reset
        ' each time Load runs. The field and operator lists below are index-matched to the Select
        ' Case blocks in the click and double-click handlers, so any insertion or reordering here
        ' must be mirrored there.
        If lstGalridexFields.Items.Count > 1 Then
            Exit Sub
        End If
        'Add Galridex Fields to the listbox.
        lstGalridexFields.Items.Add("--[REACTION FIELDS]--")
        lstGalridexFields.Items.Add("    Record Name")
        lstGalridexFields.Items.Add("    Date")
        lstGalridexFields.Items.Add("    Notebook Number")
        lstGalridexFields.Items.Add("    Page Number")
        lstGalridexFields.Items.Add("    Project Number")
        lstGalridexFields.Items.Add("    Subject")
        lstGalridexFields.Items.Add("    Experimental")
        lstGalridexFields.Items.Add("    Weight Label")
        lstGalridexFields.Items.Add("       grams")
        lstGalridexFields.Items.Add("       kg")
        lstGalridexFields.Items.Add("       pounds")
        lstGalridexFields.Items.Add("    Volume Label")
        lstGalridexFields.Items.Add("       milliliters")
        lstGalridexFields.Items.Add("       liters")
        lstGalridexFields.Items.Add("       gallons")

        lstGalridexFields.Items.Add("--[REACTANT FIELDS]--")
        lstGalridexFields.Items.Add("    Reactant Name")
        lstGalridexFields.Items.Add("    Empirical Formula")
        lstGalridexFields.Items.Add("    Molecular Weight")
        lstGalridexFields.Items.Add("    Weight")
        lstGalridexFields.Items.Add("    Solvent Name")

        lstGalridexFields.Items.Add("--[PRODUCT FIELDS]--")
        lstGalridexFields.Items.Add("    Product Name")
        lstGalridexFields.Items.Add("    Empirical Formula")
        lstGalridexFields.Items.Add("    Molecular Weight")
        lstGalridexFields.Items.Add("    Amount")
        lstGalridexFields.Items.Add("    Yield")

        ' The field type list runs index for index with lstGalridexFields, 28 entries each (0 to 27),
        ' and the two lists keep the same selected index. A row added to one list must be added at
        ' the same index in the other, or every type shown below that row moves down by one.
        lstFieldType.Items.Add("----")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Date")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Numeric")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Label")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("Label")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("Label Tag")
        lstFieldType.Items.Add("----")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Numeric")
        lstFieldType.Items.Add("Nuneric")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("----")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Text")
        lstFieldType.Items.Add("Numeric")
        lstFieldType.Items.Add("Numeric")
        lstFieldType.Items.Add("Numeric")

        'Add operators to the list box.
        lstOperators.Items.Add("=")
        lstOperators.Items.Add(">=")
        lstOperators.Items.Add("<=")
        lstOperators.Items.Add("<>")
        lstOperators.Items.Add("<")
        lstOperators.Items.Add(">")
        lstOperators.Items.Add("= ''")
        lstOperators.Items.Add(">= ''")
        lstOperators.Items.Add("<= ''")
        lstOperators.Items.Add("<> ''")
        lstOperators.Items.Add("< ''")
        lstOperators.Items.Add("> ''")
        lstOperators.Items.Add("Like ''")
        lstOperators.Items.Add("Like '%'")
        lstOperators.Items.Add("Like '%%'")

        ' Operators take indices 0 to 28: comparisons 0-5, quoted comparisons 6-11, Like forms
        ' 12-14, and from here logic, Between, In, parentheses, wildcards and bracket sets 15-28,
        ' matching the cases in lstOperators_Click, ClearHelpLabels and lstOperators_DoubleClick.
        lstOperators.Items.Add("And")
        lstOperators.Items.Add("Or")
        lstOperators.Items.Add("Not")
        lstOperators.Items.Add("Between X And Y")
        lstOperators.Items.Add("Between 'X' And 'Y'")
        lstOperators.Items.Add("In (A, B, C)")
        lstOperators.Items.Add("In ('A', 'B', 'C')")
        lstOperators.Items.Add("(")
        lstOperators.Items.Add(")")
        lstOperators.Items.Add("%")
        lstOperators.Items.Add("_")
        lstOperators.Items.Add("[ ]")
        lstOperators.Items.Add("[A-B]")
        lstOperators.Items.Add("[A,B]")
    End Sub

    Private Sub QueryBuilder_KeyDown(sender As Object, _
        e As System.Windows.Forms.KeyEventArgs) _
        Handles MyBase.KeyDown
        'Handle the arrow keys for the frame navigators.
        FormKeyDownMove_FindKeyPress(sender, e, True)
    End Sub

    ''' <summary>
    ''' Inserts the database-side token for the selected field at the caret, replacing any selected
    ''' text. The index is read from whichever list arrives as sender: this list, lstFieldType via
    ''' lstFieldType_DoubleClick, or ListType via cmdAddFieldOperator_Click. Both lists give the
    ''' same field because their indices match. Header rows 0, 16 and 22 fall through every case and
    ''' insert nothing. Tokens end in a space because ConvertToRealFiledNames only recognises them
    ''' with that trailing space.
    ''' </summary>
    Private Sub lstGalridexFields_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGalridexFields.DoubleClick
        Dim lst As New ListBox
        lst = sender
        With txtQueryString

            ' Several inserted names differ from the displayed ones. For example, Empirical
            ' Formula inserts [Emp Formula] for reactants but [Prod EmpFormula] for products. The
            ' unit rows insert placeholders such as -grams-, which ConvertToRealFiledNames turns
            ' into 0, 1 or 2.
            Select Case lst.SelectedIndex
                Case 1  '"    Record Name"
                    .SelectedText = "[Record Name] "
                Case 2  '    "    Date"
                    .SelectedText = "[Date] "
                Case 3  '    "    Notebook Number"
                    .SelectedText = "[Notebook Number] "
                Case 4  '    "    Page Number"
                    .SelectedText = "[Page Number] "
                Case 5  '    "    Project Number"
                    .SelectedText = "[Project Number] "
                Case 6  '    "    Subject"
                    .SelectedText = "[Subject] "
                Case 7  '    "    Experimental"
                    .SelectedText = "[Experimental] "
                Case 8  '    "    Weight Label"
                    ' The label rows insert a trailing '= ' so that a following unit row completes
                    ' the test, e.g. '[Weight Label] = -pounds- ', which later becomes '[Weight
                    ' Label] = 2 '.
                    .SelectedText = "[Weight Label] = "
                Case 9  '    "       grams"
                    .SelectedText = "-grams- "
                Case 10 '    "       kg"
                    .SelectedText = "-killograms- "
                Case 11 '    "       pounds"
                    .SelectedText = "-pounds- "
                Case 12 '    "    Volume Label"
                    .SelectedText = "[Volume Label] = "
                Case 13 '    "       milliliters"
                    .SelectedText = "-milliliters- "
                Case 14 '    "       liters"
                    .SelectedText = "-liters- "
                Case 15 '    "       gallons"
                    .SelectedText = "-gallons- "

                ''"--[REACTANT FIELDS]--"
                Case 17 '    "    Reactant Name"
                    .SelectedText = "[Reactant Name] "
                Case 18 '    "    Empirical Formula"
                    .SelectedText = "[Emp Formula] "
                Case 19 '    "    Molecular Weight"
                    .SelectedText = "[Mole Weight] "
                Case 20 '    "    Weight"
                    ' ConvertToRealFiledNames rewrites this token to [grams] before the query
                    ' runs.
                    .SelectedText = "[Reactant Weight] "
                Case 21 '    "    Solvent Name"
                    .SelectedText = "[Solvent Name] "

                ''"--[PRODUCT FIELDS]--"
                Case 23 '    "    Product Name"
                    .SelectedText = "[Prod Name] "
                Case 24 '    "    Empirical Formula"
                    .SelectedText = "[Prod EmpFormula] "
                Case 25 '    "    Molecular Weight"
                    .SelectedText = "[Prod Mol Wt] "
                Case 26 '    "    Amount"
                    .SelectedText = "[Amount] "
                Case 27 '    "    Yield"
                    .SelectedText = "[Yield] "
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Hides all operator help labels, then shows the one for the clicked operator, so only one
    ''' operator explanation is visible. Also run from lstOperators_SelectedValueChanged, so moving
    ''' the selection with the keyboard updates the help too. A selected index of -1 matches no case
    ''' and leaves every label hidden.
    ''' </summary>
    Private Sub lstOperators_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOperators.Click
        ClearHelpLabels()

        Dim lst As New ListBox
        lst = sender
        With txtQueryString

            Select Case lst.SelectedIndex
                Case 0
                    lblEqualsOperator.Visible = True
                Case 1
                    lblGreaterThanOrEqualOperator.Visible = True
                Case 2
                    lblLessThanOrEqualOperator.Visible = True
                Case 3
                    lblNotEqualOperator.Visible = True
                Case 4
                    lblLessThanOperator.Visible = True
                Case 5
                    lblGreaterThanOperator.Visible = True

                Case 6
                    lblEqualsOperatorText.Visible = True
                Case 7
                    lblGreaterThanOrEqualOperatorText.Visible = True
                Case 8
                    lblLessThanOrEqualOperatorText.Visible = True
                Case 9
                    lblNotEqualOperatorText.Visible = True
                Case 10
                    lblLessThanOperatorText.Visible = True
                Case 11
                    lblGreaterThanOperatorText.Visible = True

                Case 12
                    lblLikeExactOperator.Visible = True
                Case 13
                    lblLikeOneWildCardOperator.Visible = True
                Case 14
                    lblLikeTwoWildCardOperator.Visible = True


                Case 15
                    lblAndOperator.Visible = True
                Case 16
                    lblOrOperator.Visible = True
                Case 17
                    lblNotOperator.Visible = True

                Case 18
                    lblBetweenOperator.Visible = True
                Case 19
                    lblBetweenOperatorText.Visible = True
                Case 20
                    lblInOperator.Visible = True
                Case 21
                    lblInOperatorText.Visible = True


                Case 22
                    lblLeftParenOperator.Visible = True
                Case 23
                    lblRightParenOperator.Visible = True

                Case 24
                    lblAstericOperator.Visible = True
                Case 25
                    lblQuestionMarkOperator.Visible = True

                Case 26
                    lblBrackets.Visible = True
                Case 27
                    lblBracketsA_B.Visible = True
                Case 28
                    lblBracketsAcB.Visible = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Hides every operator help label that lstOperators_Click can show, one per operator index 0
    ''' to 28. A label added there must be added here too, or it stays visible after another
    ''' operator is chosen.
    ''' </summary>
    Private Sub ClearHelpLabels()
        lblGreaterThanOrEqualOperator.Visible = False
        lblEqualsOperator.Visible = False
        lblLessThanOrEqualOperator.Visible = False
        lblNotEqualOperator.Visible = False
        lblLessThanOperator.Visible = False
        lblGreaterThanOperator.Visible = False

        lblGreaterThanOrEqualOperatorText.Visible = False
        lblEqualsOperatorText.Visible = False
        lblLessThanOrEqualOperatorText.Visible = False
        lblNotEqualOperatorText.Visible = False
        lblLessThanOperatorText.Visible = False
        lblGreaterThanOperatorText.Visible = False

        lblLikeExactOperator.Visible = False
        lblLikeOneWildCardOperator.Visible = False
        lblLikeTwoWildCardOperator.Visible = False
        lblAndOperator.Visible = False
        lblOrOperator.Visible = False
        lblNotOperator.Visible = False
        lblBetweenOperator.Visible = False
        lblBetweenOperatorText.Visible = False
        lblInOperator.Visible = False
        lblInOperatorText.Visible = False
        lblLeftParenOperator.Visible = False
        lblRightParenOperator.Visible = False
        lblAstericOperator.Visible = False
        lblQuestionMarkOperator.Visible = False
        lblBrackets.Visible = False
        lblBracketsA_B.Visible = False
        lblBracketsAcB.Visible = False
    End Sub

    ''' <summary>
    ''' Inserts the chosen operator text at the caret, replacing any selection. Most entries add a
    ''' trailing space. The Like forms, '(', '%' and '_' do not, so wildcards and an opening
    ''' parenthesis join directly to what follows; e.g. '(' then the Date field gives '([Date] '.
    ''' Placeholders such as X, Y and A, B, C are inserted literally for the user to overwrite.
    ''' </summary>
    Private Sub lstOperators_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOperators.DoubleClick
        Dim lst As New ListBox
        lst = sender
        With txtQueryString

            Select Case lst.SelectedIndex
                Case 0 '  "="
                    .SelectedText = "= "
                Case 1 '  ">="
                    .SelectedText = ">= "
                Case 2 '  "<="
                    .SelectedText = "<= "
                Case 3 '  "<>"
                    .SelectedText = "<> "
                Case 4 '  "<"
                    .SelectedText = "< "
                Case 5 '  ">"
                    .SelectedText = "> "

                Case 6 ' "= ''"
                    .SelectedText = "= '' "
                Case 7 ' ">= ''"
                    .SelectedText = ">= '' "
                Case 8 ' "<= ''"
                    .SelectedText = "<= '' "
                Case 9 ' "<> ''"
                    .SelectedText = "<> '' "
                Case 10 ' "< ''"
                    .SelectedText = "< '' "
                Case 11 ' "> ''"
                    .SelectedText = "> '' "

                ' The quotes are inserted empty, or around the % wildcards, for the user to type
                ' the search text into, e.g. Like '%55%' after typing 55 between the two percent
                ' signs.
                Case 12 '  "Like ''"
                    .SelectedText = "Like ''"
                Case 13 '  "Like '%'"
                    .SelectedText = "Like '%'"
                Case 14 '  "Like '%%'"
                    .SelectedText = "Like '%%'"

                Case 15 '  "And"
                    .SelectedText = "And "
                Case 16 '  "Or"
                    .SelectedText = "Or "
                Case 17 '  "Not"
                    .SelectedText = "Not "

                Case 18 '  "Between X And Y"
                    .SelectedText = "Between X And Y "
                Case 19 '  "Between 'X' And 'Y'"
                    .SelectedText = "Between 'X' And 'Y' "

                Case 20 '  "In (A, B, C)"
                    .SelectedText = "In (A, B, C) "
                Case 21 '  "In ('A', 'B', 'C')"
                    .SelectedText = "In ('A', 'B', 'C') "

                Case 22 '  "("
                    .SelectedText = "("
                Case 23 '  ")"
                    .SelectedText = ") "
                Case 24 '  "%"
                    .SelectedText = "%"
                Case 25 '  "_"
                    .SelectedText = "_"
                Case 26 '  "[ ]"
                    .SelectedText = "[ ] "
                Case 27 '  "[A-B]"
                    .SelectedText = "[A-B] "
                Case 28 '  "[A,B]"
                    .SelectedText = "[A,B] "
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Keeps lstFieldType on the same row so the field's data type is highlighted beside it, then
    ''' shows the single help label for the field or section header.
    ''' lstFieldType_SelectedIndexChanged sets this index back in return, which keeps the two lists
    ''' aligned whichever one the user moves.
    ''' </summary>
    Private Sub lstGalridexFields_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGalridexFields.SelectedIndexChanged
        'Determine the data type and display it in the lstFieldTypes.
        ClearFieldsHelpLabels()
        lstFieldType.SelectedIndex = lstGalridexFields.SelectedIndex

        Select Case lstGalridexFields.SelectedIndex
            Case 0 'REACTION FIELDS
                lblReactionFields.Visible = True
            Case 1 '  "    Record Name"
                lblReactionNameField.Visible = True
            Case 2 '    "    Date"
                lblDateField.Visible = True
            Case 3 '    "    Notebook Number"
                lblNotebookNumberField.Visible = True
            Case 4 '    "    Page Number"
                lblPageNumberField.Visible = True
            Case 5 '    "    Project Number"
                lblProjectNumberField.Visible = True
            Case 6 '    "    Subject"
                lblSubjectField.Visible = True
            Case 7 '    "    Experimental"
                lblExperimentalField.Visible = True
            Case 8 '    "    Weight Label"
                lblWeightLabelField.Visible = True
            Case 9 '    "       grams"
                lblWeightLabelGramsField.Visible = True
            Case 10 '    "       kg"
                lblWeightLabelKilogramsField.Visible = True
            Case 11 '    "       pounds"
                lblWeightLabelPoundsField.Visible = True
            Case 12 '    "    Volume Label"
                lblVolumeLabelField.Visible = True
            Case 13 '    "       milliliters"
                lblVolumeLabelMillilitersField.Visible = True
            Case 14 '    "       liters"
                lblVolumeLabelLitersField.Visible = True
            Case 15 '    "       gallons"
                lblVolumeLabelGallonsField.Visible = True

            'REACTANT FIELDS
            Case 16 '"--[REACTANT FIELDS]--"
                lblReactantFields.Visible = True
            Case 17 '    "    Reactant Name"
                lblReactantNameField.Visible = True
            Case 18 '    "    Empirical Formula"
                lblReactantEmpericalFormulaField.Visible = True
            Case 19 '    "    Molecular Weight"
                lblReactantMolecularWeightField.Visible = True
            Case 20 '    "    Weight"
                lblReactantWeightField.Visible = True
            Case 21 '    "    Solvent Name"
                lblReactantSolventNameField.Visible = True

            'PRODUCT FIELDS
            Case 22 ' "--[PRODUCT FIELDS]--"
                lblProductFields.Visible = True
            Case 23 '    "    Product Name"
                lblProductNameField.Visible = True
            Case 24 '    "    Empirical Formula"
                lblProductEmericalFormulaField.Visible = True
            Case 25 '    "    Molecular Weight"
                lblProductMolecularWeightField.Visible = True
            Case 26 '    "    Amount"
                lblProductAmountField.Visible = True
            Case 27 '    "    Yield"
                lblProductYieldField.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Hides every field help label that lstGalridexFields_SelectedIndexChanged can show, one per
    ''' row 0 to 27, so choosing a new row never leaves the previous explanation visible.
    ''' </summary>
    Private Sub ClearFieldsHelpLabels()
        lblReactionFields.Visible = False
        lblReactionNameField.Visible = False
        lblDateField.Visible = False
        lblNotebookNumberField.Visible = False
        lblPageNumberField.Visible = False
        lblProjectNumberField.Visible = False
        lblSubjectField.Visible = False
        lblExperimentalField.Visible = False

        lblWeightLabelField.Visible = False
        lblWeightLabelGramsField.Visible = False
        lblWeightLabelKilogramsField.Visible = False
        lblWeightLabelPoundsField.Visible = False

        lblVolumeLabelField.Visible = False
        lblVolumeLabelMillilitersField.Visible = False
        lblVolumeLabelLitersField.Visible = False
        lblVolumeLabelGallonsField.Visible = False

        lblReactantFields.Visible = False
        lblReactantNameField.Visible = False
        lblReactantEmpericalFormulaField.Visible = False
        lblReactantMolecularWeightField.Visible = False
        lblReactantWeightField.Visible = False
        lblReactantSolventNameField.Visible = False

        lblProductFields.Visible = False
        lblProductNameField.Visible = False
        lblProductEmericalFormulaField.Visible = False
        lblProductMolecularWeightField.Visible = False
        lblProductAmountField.Visible = False
        lblProductYieldField.Visible = False
    End Sub

    ''' <summary>
    ''' Mirrors the field list's index, so clicking a type row selects its field and, through
    ''' lstGalridexFields_SelectedIndexChanged, shows that field's help.
    ''' </summary>
    Private Sub lstFieldType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFieldType.SelectedIndexChanged
        'Set the two lists to same index so when you move betwene them the corresponding
        'fields get added.
        lstGalridexFields.SelectedIndex = lstFieldType.SelectedIndex
    End Sub

    Private Sub lstFieldType_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFieldType.DoubleClick
        Dim lst As New ListBox
        lst = sender
        ' Passes lstFieldType as sender. Its index equals the field list's, so the same field name
        ' is inserted as a double-click on the field list would give.
        lstGalridexFields_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Entering the field type list also points at lstGalridexFields. The two share one index, so the
    ''' field name is inserted either way.
    ''' </summary>
    Private Sub lstGalridexFields_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGalridexFields.Enter, lstFieldType.Enter
        ListType = lstGalridexFields
    End Sub

    Private Sub lstOperators_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOperators.Enter
        ' Makes cmdAddFieldOperator_Click insert the selected operator instead of a field.
        ListType = lstOperators
    End Sub

    Private Sub cmdClearQueryString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearQueryString.Click
        ' Setting Text also triggers txtQueryString_TextChanged, which empties the description
        ' box.
        txtQueryString.Text = ""
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs the built query. It rejects a blank query, defaults the list description to the query
    ''' text, saves pending experimental text, then shows a wait window while
    ''' MainForm.FindRxnNameExperimentalSQL searches with the SQL from RunQuery. If a date in the
    ''' query is invalid, RunQuery has already shown an error and returns Nothing, which is still
    ''' passed on.
    ''' </summary>
    Private Sub cmdRunQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunQuery.Click
        'Open the opened databases and match the two.

        Dim QueryStringBlank As Boolean = False
        Try
            ' The blank test reads the query box through QueryBuilderForm. Whitespace-only text
            ' counts as blank, and any exception while reading is treated the same way.
            If QueryBuilderForm.txtQueryString.Text.Trim = "" Then QueryStringBlank = True
        Catch exp As Exception
            QueryStringBlank = True
        End Try
        If QueryStringBlank Then
            Dim MsgBoxString As String = "The Query is blank. Enter a proper Query first."
            MessageBox.Show(MsgBoxString)
            Exit Sub
        End If

        'Set the found list string as the general description unless this is the search from the
        'find lists save query which happens in the find lists search routines.
        If txtSearchListDescription.Text.Trim = "" And Not FindListRunQueryClicked Then txtSearchListDescription.Text = txtQueryString.Text.Trim

        Dim Opening As New Galridex.OpeningDataBase
        'Make sure Data are saved
        If Galridex.DataChanged Then ExperimentalForm.SaveRTFData()

        UpdateDatabase(False, False, False, False)

        Opening.FormText = "Please Wait - Searching"
        ' The wait cursor set here is reset to the default inside RunQuery once the SQL string has
        ' been built.
        Cursor.Current = Cursors.WaitCursor
        Opening.Show()
        Opening.Refresh()

        'Make the flash screen sit at the top of the stack.
        Opening.TopPosition = -1
        'Get the text from the query builder text box.
        Call Galridex.MainForm.FindRxnNameExperimentalSQL(RunQuery(), "", False, 0) ' 0 added because the routine requires the calling routine as an integer

        'Add DB Description, if any, to list form.
        If Not FindRecordsListsNavClicked Then
            ' The description is stored in shared state and copied to the main form only when
            ' FindRecordsListsNavClicked is False.
            FindSearchListGeneralDescription = txtSearchListDescription.Text
            Galridex.MainForm.lblzFind_SearchListDescrition.Text = FindSearchListGeneralDescription
        End If
        Opening.Hide()
        Opening.Dispose()
    End Sub
    Private Sub cmdAddFieldOperator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFieldOperator.Click

        ' Acts like a double-click on whichever list last had focus, passing that list as sender
        ' so its selected index decides the inserted text.
        If ListType Is lstGalridexFields Or ListType Is lstFieldType Then
            lstGalridexFields_DoubleClick(ListType, e)
        ElseIf ListType Is lstOperators Then
            lstOperators_DoubleClick(ListType, e)
        End If
    End Sub
    ''' <summary>
    ''' Each Find button saves pending experimental text first. It then calls
    ''' MainForm.cmdFindMoveGen with MainForm's own matching button as sender, so the move is the
    ''' same as clicking that button on the main form.
    ''' </summary>
    Private Sub cmdFindFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindFirst.Click
        'Make sure Data are save.
        If Galridex.DataChanged Then ExperimentalForm.SaveRTFData()
        With Galridex.MainForm
            .cmdFindMoveGen(.cmdFindFirst, e)
        End With
    End Sub
    Private Sub cmdFindPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindPrev.Click
        'Make sure Data are save.
        If Galridex.DataChanged Then ExperimentalForm.SaveRTFData()
        With Galridex.MainForm
            .cmdFindMoveGen(.cmdFindPrev, e)
        End With
    End Sub
    Private Sub cmdFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindNext.Click
        'Make sure Data are save.
        If Galridex.DataChanged Then ExperimentalForm.SaveRTFData()
        With Galridex.MainForm
            .cmdFindMoveGen(.cmdFindNext, e)
        End With
    End Sub
    Private Sub cmdFindLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindLast.Click
        'Make sure Data are save.
        If Galridex.DataChanged Then ExperimentalForm.SaveRTFData()
        With Galridex.MainForm
            .cmdFindMoveGen(.cmdFindLast, e)
        End With
    End Sub

    ''' <summary>
    ''' Toggles between a full height of 863 and a collapsed height of 240. Only an exact 863 counts
    ''' as expanded, so a form at any other height, e.g. 700 after a manual resize, is expanded to
    ''' 863 on the next click.
    ''' </summary>
    Private Sub cmdCollapseExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCollapseExpand.Click
        If Me.Height = 863 Then
            Me.Height = 240
            cmdCollapseExpand.Text = "&Expand"
        Else
            Me.Height = 863
            cmdCollapseExpand.Text = "C&ollapse"
        End If
    End Sub

    Private Sub cmdSaveQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveQuery.Click
        'Save the query to a file.
        CommonFileDialogSettings(dlgSaveQuery, FileOpenSaveType.QueryFiles)

        With dlgSaveQuery
            .InitialDirectory = CurrentDBDirectory

            ' The most simple method of having the user locate the file.
            Dim result As DialogResult = .ShowDialog()

            ' If the user clicked cancel, cancel this event.
            If result = DialogResult.Cancel Then Exit Sub
            Dim SaveFileName As String = .FileName
            ' CreateText creates the file or overwrites an existing one. WriteLine stores the
            ' query text followed by a line break, which cmdReadQuery_Click reads back with
            ' ReadLine.
            Dim FileStream As System.IO.StreamWriter = System.IO.File.CreateText(SaveFileName)
            FileStream.WriteLine(txtQueryString.Text)
            FileStream.Close()

        End With
    End Sub

    Private Sub cmdReadQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReadQuery.Click
        'Read in a query from a file and paste it into the textbox.
        CommonFileDialogSettings(dlgReadQuery, FileOpenSaveType.QueryFiles)

        With dlgReadQuery
            .InitialDirectory = CurrentDBDirectory
            Dim result As DialogResult = .ShowDialog()
            If result = DialogResult.Cancel Then Exit Sub
            Dim SaveFileName As String = .FileName

            Dim FileStream As System.IO.StreamReader = System.IO.File.OpenText(SaveFileName)
            ' ReadLine returns only the first line of the file, or Nothing for an empty file, in
            ' which case the text box ends up empty. The value also goes to SaveQueryString, so
            ' Load restores it when Search_vs_Find_List is set.
            SaveQueryString = FileStream.ReadLine()
            FileStream.Close()
            ' Setting Text clears the description box through txtQueryString_TextChanged.
            txtQueryString.Text = SaveQueryString
        End With
    End Sub

    ''' <summary>
    ''' Opens a new SQLQueryString window on each click, showing the full SQL from RunQuery.
    ''' RunQuery also updates QueryString, SaveQueryString and Search_vs_Find_List and may show a
    ''' date error, so previewing has the same side effects as building the query for a run. On a
    ''' date error, the window shows an empty box.
    ''' </summary>
    Private Sub cmdShowQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdShowQuery.Click
        Dim ShowQuery As New SQLQueryString
        With ShowQuery
            .txtSQLQueryString.Text = RunQuery()
            .Show()
        End With
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXQuery_Builder.htm")
    End Sub

    Private Sub lstOperators_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOperators.SelectedValueChanged
        ' Routes selection changes, including keyboard moves, to the same help-label logic as a
        ' mouse click.
        lstOperators_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Maps the display tokens inserted by lstGalridexFields_DoubleClick to database names and
    ''' codes with plain case-sensitive replacements, each requiring the trailing space. Example:
    ''' '[Record Name] Like '%55%'' becomes 'Reactions.[Reaction Name] Like '%55%''. Tokens not
    ''' listed here, such as [Date] or [Prod Name], go into the SQL unchanged.
    ''' </summary>
    Private Function ConvertToRealFiledNames(ByVal InputQueryString As String) As String
        'Change the human readable "user friendly" field names into actual database field names.
        'Weight Radio Buttons
        InputQueryString = InputQueryString.Replace("[Record Name] ", "Reactions.[Reaction Name] ")
        ' The unit placeholders become 0, 1 and 2 in list order, so weights and volumes share the
        ' same three codes. Record Name is qualified with the Reactions table because [Reaction
        ' Name] appears in all three tables joined in RunQuery's FROM clause.
        InputQueryString = InputQueryString.Replace("-grams- ", "0 ")
        InputQueryString = InputQueryString.Replace("-killograms- ", "1 ")
        InputQueryString = InputQueryString.Replace("-pounds- ", "2 ")
        InputQueryString = InputQueryString.Replace("-milliliters- ", "0 ")
        InputQueryString = InputQueryString.Replace("-liters- ", "1 ")
        InputQueryString = InputQueryString.Replace("-gallons- ", "2 ")
        InputQueryString = InputQueryString.Replace("[Reactant Weight] ", "[grams] ")
        Return InputQueryString
    End Function

    ''' <summary>
    ''' Finds dates in three kinds of context and rewrites each as a quoted date literal. Each pass
    ''' runs on the output of the one before, so its match positions fit the string it edits.
    ''' DateError is ByRef and comes back True as soon as any date fails to parse, which stops the
    ''' remaining passes.
    ''' </summary>
    Private Function ConvertDateQuery(ByVal InputQueryString As String, ByRef DateError As Boolean) As String
        'Change all date strings to '5/20/2011' instead of '05002011', 5/20/11', '05201', etc.  Use regular expressions to do this,
        'no code needed.
        Dim RegExOptions As RegexOptions = RegexOptions.IgnoreCase
        ' Matches month/day/year with -, space or / separators and a two- or four-digit year, e.g.
        ' 5/20/2011, 05-20-11 or 5 20 2011. Digits without separators, such as 05202011, do not
        ' match.
        Dim DatePattern As String = "(0?[1-9]|1[012])[- /](0?[1-9]|[12][0-9]|3[01])[- /](19|20)?\d\d"
        ' Matches a date after [Date] and a comparison (<, <=, <>, >, >=, =, =< or =>), with
        ' optional spaces around the operator, e.g. '[Date] >= 5/1/11'.
        Dim BasicDates As String = "\[Date\] *(<[>=]?|>=|=[<>]?|>) *" & DatePattern
        ' Matches Between with two dates joined by AND. IgnoreCase lets 'between' and 'and' match
        ' in any case.
        Dim BetweenDates As String = "Between *" & DatePattern & " *AND *" & DatePattern & " *"
        ' This ignores case and matches the word In followed by its parenthesised list.
        Dim InDates As String = "\bIn *\([^)]*\)"
        Dim r As New Regex(BasicDates, RegExOptions)
        Dim r2 As New Regex(BetweenDates, RegExOptions)
        Dim r3 As New Regex(InDates, RegExOptions)

        Dim st As String = InputQueryString

        Dim Matches As MatchCollection = r.Matches(st)
        Dim Matches2 As MatchCollection
        DateError = False
        ' Quotes the dates found inside each match. On a bad date, the string comes back with only
        ' the dates before it rewritten.
        st = ConvertDateInString(st, Matches, DatePattern, DateError)
        If DateError Then Return st
        Matches2 = r2.Matches(st)
        st = ConvertDateInString(st, Matches2, DatePattern, DateError)
        If DateError Then Return st
        Matches2 = r3.Matches(st)
        st = ConvertDateInString(st, Matches2, DatePattern, DateError)
        Return st
    End Function

    ''' <summary>
    ''' Rewrites every date inside each supplied match as a quoted date. DatePattern is run again on
    ''' the match text to find the dates, each one is checked with IsDate, and CDate's string form
    ''' is inserted in single quotes. IsDate and CDate both read the text under the current culture,
    ''' so under a US setting 05-20-11 becomes '5/20/2011', while a month/day order the culture
    ''' rejects counts as invalid.
    ''' </summary>
    Private Function ConvertDateInString(ByVal Input As String, ByVal Matches As MatchCollection, ByVal DatePattern As String, ByRef DateError As Boolean) As String
        Dim DateText, ErrorMessageString As String
        ' Count - 1 is the loop bound, so an empty collection skips the loop and returns Input
        ' unchanged.
        Dim Numbers As Integer = Matches.Count - 1
        Dim Offset As Integer = 0
        For i As Integer = 0 To Numbers
            Dim mc As System.Text.RegularExpressions.MatchCollection = System.Text.RegularExpressions.Regex.Matches(Matches(i).Value, DatePattern)
            Dim Numbers2 As Integer = mc.Count - 1
            For ii As Integer = 0 To Numbers2
                DateText = System.Text.RegularExpressions.Regex.Match(mc(ii).Value, DatePattern).Value
                If IsDate(DateText) Then
                    ' Only this occurrence is rewritten, at its own position inside the current match.
                    Dim DatePos As Integer = Matches(i).Index + mc(ii).Index + Offset
                    Dim Quoted As String = "'" & CDate(DateText) & "'"
                    Input = Input.Remove(DatePos, DateText.Length).Insert(DatePos, Quoted)
                    ' Match indexes refer to the string as it was before this call, so Offset
                    ' carries the total length added by earlier replacements. Example under a US
                    ' setting: 'Between 1/2/11 AND 3/4/11' has dates at 8 and 19. Turning '1/2/11'
                    ' (6 chars) into ''1/2/2011'' (10 chars) adds 4, so the second date is edited
                    ' at 23.
                    Offset += Quoted.Length - DateText.Length
                    DateError = False
                Else
                    ' A date-shaped value that is not a real date, such as 2/31/2011, shows the
                    ' error and returns at once; replacements already made stay in the returned
                    ' string.
                    DateError = True
                    ErrorMessageString = "Invlaid date string in query."
                    MessageBox.Show(ErrorMessageString, "GALRIDEX Query Builder", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return Input
                End If
            Next

        Next

        Return Input
    End Function

    ''' <summary>
    ''' Builds the complete SQL. After field-name conversion and date quoting, the user's text
    ''' becomes the WHERE clause of a SELECT over Reactions joined to Reactants and Products on
    ''' [Reaction Name], ordered by reaction name. Example: '[Record Name] Like '%55%'' yields '...
    ''' WHERE Reactions.[Reaction Name] Like '%55%' ORDER BY Reactions.[Reaction Name]'. Returns
    ''' Nothing when a date is invalid; the shared flags and strings set before that point keep
    ''' their new values.
    ''' </summary>
    Private Function RunQuery() As String
        'Execute the query on the Join of Reaction, Reactant and Product tables.  Copy the Reaction name
        'into the local list box.  This will lock the Reactions into the local list box and be
        'what NavigateReactants and MoveReactions routines use.  This will allow the Moves Forms
        'to work in Query Search mode.
        Search_vs_Find_List = True

        ' The columns come from SelectFields, with the Products primary key and reaction name
        ' appended. The query text follows 'WHERE ' directly, which is why cmdRunQuery_Click
        ' rejects a blank query before calling this.
        Dim ForwardQueryString As String = "SELECT " & SelectFields() & ", Products.[Reaction PrimaryKey], Products.[Reaction Name] " & _
                "FROM (Reactions INNER JOIN " & _
                "Reactants ON Reactions.[Reaction Name] = Reactants.[Reaction Name]) INNER JOIN " & _
                "Products ON Reactions.[Reaction Name] = Products.[Reaction Name] " & _
                "WHERE "

        'Transfer the data into the module level QueryString for use by the 
        'NavigateRecord procedure.
        QueryString = txtQueryString.Text
        ' SaveQueryString keeps the unconverted text the user typed, which Load puts back into the
        ' box. QueryString goes on to hold the converted text and finally the complete SQL.
        SaveQueryString = QueryString

        QueryString = ConvertToRealFiledNames(QueryString)

        Dim DateError As Boolean
        QueryString = ConvertDateQuery(QueryString, DateError)
        If DateError Then Return Nothing
        ' Trimming and then adding one space leaves exactly one separator before ORDER BY, e.g.
        ' '[Yield] > 50   ' becomes '[Yield] > 50 '.
        QueryString = QueryString.Trim & " " 'In case the User left out the " " at the end of the query.
        QueryString = ForwardQueryString & QueryString & "ORDER BY Reactions.[Reaction Name]"
        ' Restores the cursor that cmdRunQuery_Click set to wait.
        Cursor.Current = Cursors.Default

        Return QueryString
    End Function

    Private Sub cmdFindLists_Click(sender As Object, e As EventArgs) Handles cmdFindLists.Click
        SetFindListsQueries = True
        ' Sets the SetFindListsQueries flag first, then clicks the main form's search-lists menu
        ' item in code, which runs that item's Click handlers as if the user had chosen it.
        MainForm.mnsToolsShowSearchLists.PerformClick()
    End Sub

    Private Sub txtQueryString_TextChanged(sender As Object, e As EventArgs) Handles txtQueryString.TextChanged
        ' Any change to the query text, typed or set in code, clears the description.
        ' cmdRunQuery_Click then defaults it to the new query text unless the user types a
        ' description after the last edit.
        txtSearchListDescription.Text = ""
    End Sub
End Class
