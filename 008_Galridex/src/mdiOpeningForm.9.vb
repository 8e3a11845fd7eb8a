' Numbers search results in the reactions table and lets the user step through them, plus helpers
' for the Find form and toolbar. NumberFindRecordsSQL2 matches each search-result row to a row in
' DataSetSQL_Reactions by reaction name, writes a 1-based find number into one find column and
' records that row's primary key in an array in the same order. cmdFindMoveGen then moves a
' 1-based index through that array and passes the chosen key to MoveToSelectedFind, which
' repositions ReactionsBindingSource1 and shows the reaction. ClearFindNoFieldSQL nulls the same
' columns afterwards, choosing the column by the same flags as the numbering. The other members
' escape search text for SQL, save and restore Find form settings, and forward toolbar clicks to
' menu handlers.
Imports System.Text

Partial Public Class mdiOpeningForm
    Inherits Form

#Region " Methods For Find "

#Region " Number Find Records SQL "

    ''' <summary>
    ''' Reads the results from table index 2 of the search dataset. Each row's "Reaction Name" is
    ''' looked up in the main reactions table, also at table index 2. SetFindListsQueries chooses
    ''' between the single "Find No" column with ReactionReactionNoArray and one of four "Find ListN
    ''' No" columns with SearchRecordsLists(SetFindListNumber).PrimaryKeyArray. The numbered rows
    ''' are then written back through DataTableAdapterSQL_Reactions. Any exception leaves the loop
    ''' and skips that Update without a message, for example when a name has no match and
    ''' rowDataSetFound(0) throws.
    ''' </summary>
    Public Sub NumberFindRecordsSQL2(ByVal FindRecordsDataSet As dsSearch_SQL_504_Dataset)
        '' Numbers find records in the dataset table
        Dim bytPrimaryKeyCount As Integer = 0
        Dim rowDataSetFound() As System.Data.DataRow
        Dim strSQLReactionNameKey As String
        ' The result count sizes the key array. bytPrimaryKeyCount runs from 0 to count-1 as the
        ' array index, and count+1 is stored as the number the user sees.
        Dim bytDataSetRecordsCount As Integer = CInt(FindRecordsDataSet.Tables(2).Rows.Count)
        ''==========================================
        '' Initialise the required Arrays
        If SetFindListsQueries Then
            ' The array is rebuilt on every search. For n results it has n slots, indexes 0 to
            ' n-1, and for 0 results it is empty.
            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray = Nothing
            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray = New Integer((bytDataSetRecordsCount) - 1) {}
        Else
            ReactionReactionNoArray = Nothing
            ReactionReactionNoArray = New Integer((bytDataSetRecordsCount) - 1) {}
        End If
        ''==========================================
        '' Error trap clause to avoid closing down the system for unexpected errors
        Try
            ''==========================================
            '' Find...loop through the Find records in the Reactions Table
            For Each rowDataSetChild As dsSearch_SQL_504_Dataset.ReactionsRow In FindRecordsDataSet.Tables(2).Rows
                ''==========================================
                '' Use the unique reaction name as the Primary key
                strSQLReactionNameKey = FindRecordsDataSet.Tables(2).Rows(bytPrimaryKeyCount)("Reaction Name").ToString
                ''==========================================
                '' Now find the record that matches, in the Dataset
                rowDataSetFound = DataSetSQL_Reactions.Tables(2).Select("[Reaction Name] = '" + strSQLReactionNameKey.Replace("'", "''") + "'")
                ''==========================================
                '' Number depending on the Find List number
                If SetFindListsQueries Then
                    ''==========================================
                    '' Number the original Reaction Table
                    Select Case FindListNavClicked
                        ' FindListNavClicked picks which of the four list columns receives the
                        ' number. For example, the third result (bytPrimaryKeyCount = 2) writes 3
                        ' into "Find List2 No" and its key into PrimaryKeyArray(2).
                        Case FindListType.List1
                            ''==========================================
                            '' Assign the find record number to the appropriate record
                            rowDataSetFound(0)("Find List1 No") = bytPrimaryKeyCount + 1
                            ''==========================================
                            '' Store the Primary keys in the Ordered dataset table
                            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(bytPrimaryKeyCount) = CInt(rowDataSetFound(0)("PrimaryKey"))
                        Case FindListType.List2
                            rowDataSetFound(0)("Find List2 No") = bytPrimaryKeyCount + 1
                            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(bytPrimaryKeyCount) = CInt(rowDataSetFound(0)("PrimaryKey"))
                        Case FindListType.List3
                            rowDataSetFound(0)("Find List3 No") = bytPrimaryKeyCount + 1
                            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(bytPrimaryKeyCount) = CInt(rowDataSetFound(0)("PrimaryKey"))
                        Case FindListType.List4
                            rowDataSetFound(0)("Find List4 No") = bytPrimaryKeyCount + 1
                            SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(bytPrimaryKeyCount) = CInt(rowDataSetFound(0)("PrimaryKey"))
                    End Select
                Else
                    ''==========================================
                    '' Number the original Reaction Table
                    rowDataSetFound(0)("Find No") = bytPrimaryKeyCount + 1
                    ' Slot k holds the key of find number k+1. cmdFindMoveGen relies on this when
                    ' it reads ReactionReactionNoArray(bytFindRecNum - 1).
                    ReactionReactionNoArray(bytPrimaryKeyCount) = CInt(rowDataSetFound(0)("PrimaryKey"))
                End If
                ' The counter is the row index used at the top of the loop, so it must advance
                ' once per row, in step with the For Each.
                bytPrimaryKeyCount += 1
            Next
            ''==========================================
            DataTableAdapterSQL_Reactions.Update(DataSetSQL_Reactions.Reactions)
            ''==========================================
            '' Error code to avoid closing down the system for unexpected errors
        Catch ex As Exception
        End Try
        ' An Integer compared with Nothing is compared with 0, so the message appears only when
        ' the result table had no rows.
        If (bytDataSetRecordsCount = Nothing) Then
            MessageBox.Show("No Records Found")
        End If
    End Sub
#End Region

#Region " Move To Selected Find "

    ''' <summary>
    ''' Takes a primary key, not a find number. The key is turned into a binding-source index by
    ''' searching the "PrimaryKey" column.
    ''' </summary>
    Private Sub MoveToSelectedFind(ByVal intFindRecord As Integer)
        Dim bytCurrentReaction As Integer
        ''==========================================
        '' Set the boolean var, that changes the behaviour of the positionchanged event
        MoveThroughSearch = True
        ''==========================================
        '' Find the binding source index of the reaction record to show for the slected field
        bytCurrentReaction = ReactionsBindingSource1.Find("PrimaryKey", intFindRecord)
        '' Move to the record selected by the current search
        ReactionsBindingSource1.Position = bytCurrentReaction
        ' MoveThroughSearch is True from before the Find until the end, so the position handler
        ' called here and cmdOK_Click both run while it is set.
        DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)
        ''==========================================
        '' Set the view reaction screen
        cmdOK_Click(Nothing, Nothing)
        ''==========================================
        '' Reset this variable
        MoveThroughSearch = False
    End Sub
#End Region

#Region " cmdFindMoveGen_Click "

    ''' <summary>
    ''' Handles the four find buttons and is also called with a ToolStripMenuItem as sender. The
    ''' order is: guard on an empty find, save pending changes with UpdateDatabase, work out the new
    ''' 1-based find index, map it to a primary key, then move. FindRecordsListsNavClicked selects
    ''' the list-based counters or the single FindRecordIndex/FindRecordCount pair throughout.
    ''' </summary>
    Public Sub cmdFindMoveGen(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFindFirst.Click, cmdFindPrev.Click, cmdFindNext.Click, cmdFindLast.Click


        ''==========================================
        '' make sure the find button only works when there are find form criteria available
        If FindRecordsListsNavClicked Then
            ' An index of 0 is taken to mean no find results exist yet, so nothing moves.
            If SearchRecordsLists(SetFindListNumber).RecordIndex = 0 Then Exit Sub
        Else
            If FindRecordIndex = 0 Then Exit Sub
        End If
        ''==========================================
        '' Set the Boolean variable to avoid adding to the undo stack and any double item selection
        ChangingPosition = True
        ''==========================================
        '' Update the database if required
        Dim blnMoveToR2B4Update As Boolean = True
        ''==========================================
        '' Update before movement
        UpdateDatabase(blnMoveToR2B4Update, False, False, False)
        ''==========================================
        '' Deal with any cancelled update
        If CancelUpdate Then
            ' ChangingPosition is cleared before leaving, so an abandoned move does not leave it
            ' set.
            ChangingPosition = False
            Exit Sub
        End If
        ''==========================================
        ''       Find Requested Record Number
        Dim bytFindRecNum As Integer
        Dim bytFindPrimaryKeyNo As Integer
        Dim strCmdFindRecChoice As String
        ' Buttons are matched by control Name and menu items by their Text. Any other sender type
        ' makes DirectCast throw.
        If TypeOf sender Is System.Windows.Forms.Button Then
            strCmdFindRecChoice = DirectCast(sender, Button).Name
        Else
            strCmdFindRecChoice = DirectCast(sender, ToolStripMenuItem).Text
        End If
        ''==========================================
        '' Truncate the long string
        If FindListsFormOpen AndAlso TypeOf sender Is System.Windows.Forms.Button Then strCmdFindRecChoice = strCmdFindRecChoice.Substring(0, 11)

        ''==========================================
        '' Now test against the possibles
        Select Case strCmdFindRecChoice

            ' While the find lists form is open, button names are cut to 11 characters.
            ' "cmdFindFirst" becomes "cmdFindFirs", hence that extra label. "cmdFindPrev",
            ' "cmdFindNext" and "cmdFindLast" are already 11 characters and are unchanged.
            Case "cmdFindFirst", "F&ind First", "Search F&irst", "cmdFindFirs"
                ' First always sets the index to 1, whatever its previous value.
                If FindRecordsListsNavClicked Then
                    SearchRecordsLists(SetFindListNumber).RecordIndex = 1
                    bytFindRecNum = SearchRecordsLists(SetFindListNumber).RecordIndex
                Else
                    FindRecordIndex = 1
                    bytFindRecNum = FindRecordIndex
                End If

            ' At index 1, Previous changes nothing and leaves bytFindRecNum at 0. The boundary
            ' checks below turn that 0 into 1.
            Case "cmdFindPrev", "Find Pre&vious", "Search Pre&vious"
                If FindRecordsListsNavClicked Then
                    If SearchRecordsLists(SetFindListNumber).RecordIndex <> 1 Then
                        SearchRecordsLists(SetFindListNumber).RecordIndex -= 1
                        bytFindRecNum = SearchRecordsLists(SetFindListNumber).RecordIndex
                    End If
                Else
                    If FindRecordIndex <> 1 Then
                        FindRecordIndex -= 1
                        bytFindRecNum = FindRecordIndex
                    End If
                End If

            ' At the last index, the list branch leaves bytFindRecNum at 0 for the boundary check
            ' to fill, while the single-list branch sets it to the count directly.
            Case "cmdFindNext", "Find Ne&xt", "Search Ne&xt"
                If FindRecordsListsNavClicked Then
                    If SearchRecordsLists(SetFindListNumber).RecordIndex <> SearchRecordsLists(SetFindListNumber).RecordCount Then
                        SearchRecordsLists(SetFindListNumber).RecordIndex += 1
                        bytFindRecNum = SearchRecordsLists(SetFindListNumber).RecordIndex
                    Else
                        SearchRecordsLists(SetFindListNumber).RecordIndex = SearchRecordsLists(SetFindListNumber).RecordCount
                    End If
                Else
                    If FindRecordIndex <> FindRecordCount Then
                        FindRecordIndex += 1
                        bytFindRecNum = FindRecordIndex
                    Else
                        bytFindRecNum = FindRecordCount
                    End If
                End If

            ' Last jumps straight to the count. With 5 results, bytFindRecNum becomes 5 and key
            ' slot 4 is used.
            Case "cmdFindLast", "Find Las&t", "Search Las&t"
                If FindRecordsListsNavClicked Then
                    SearchRecordsLists(SetFindListNumber).RecordIndex = SearchRecordsLists(SetFindListNumber).RecordCount
                    bytFindRecNum = SearchRecordsLists(SetFindListNumber).RecordIndex
                Else
                    FindRecordIndex = FindRecordCount
                    bytFindRecNum = FindRecordIndex
                End If
        End Select

        ''==========================================
        '' Boundary Check
        If FindRecordsListsNavClicked Then

            ' Fills bytFindRecNum when Previous or Next stopped at an end. For example, with
            ' RecordCount 5 and index 5, Next leaves 0, this sets 5, and PrimaryKeyArray(4) is
            ' read.
            If SearchRecordsLists(SetFindListNumber).RecordIndex = SearchRecordsLists(SetFindListNumber).RecordCount Then
                bytFindRecNum = SearchRecordsLists(SetFindListNumber).RecordIndex
            End If
            If SearchRecordsLists(SetFindListNumber).RecordIndex = 1 Then
                bytFindRecNum = 1
            End If
            ''==========================================
            '' Get the reaction Primary Key Number
            bytFindPrimaryKeyNo = SearchRecordsLists(SetFindListNumber).PrimaryKeyArray(bytFindRecNum - 1)
        Else
            ' Previous at index 1 leaves 0 here. Clamping to 1 keeps
            ' ReactionReactionNoArray(bytFindRecNum - 1) at slot 0.
            If bytFindRecNum <= 0 Then bytFindRecNum = 1

            ''==========================================
            '' Get the reaction Primary Key Number
            bytFindPrimaryKeyNo = ReactionReactionNoArray(bytFindRecNum - 1)
        End If



        ''==========================================
        '' Move to the record selected by the current search
        MoveToSelectedFind(bytFindPrimaryKeyNo)

        ''==========================================
        '' Reset this variable
        ChangingPosition = False

        ' Focus goes back to the find list form only when FindListHasFocus is set.
        If FindListHasFocus Then FindListForm.Focus()

    End Sub

#End Region

#Region " Clear Find No Field For Non SQl Version "

    ''' <summary>
    ''' Clears "Find No" only in the in-memory Reactions table of DsRxnReaPro_SQL_504_Dataset1; no
    ''' adapter Update is made. EndCurrentEdit runs before the loop and again after it, committing
    ''' pending edits of the bound current row around the clearing. Exceptions are swallowed.
    ''' </summary>
    Private Sub ClearFindNoField()
        ''==========================================
        '' Clear the Find Number after the search has been done
        Dim tablDataTable As DataTable = DsRxnReaPro_SQL_504_Dataset1.Tables("Reactions")
        Dim rowDataSource As DataRow
        Dim DsRxnsReasProsNew As New dsRxnsReasPros
        Me.BindingContext(DsRxnReaPro_SQL_504_Dataset1, "Reactions").EndCurrentEdit()
        Try
            For Each rowDataSource In tablDataTable.Rows
                ' Rows that are already null are skipped, so only rows that held a number change
                ' state.
                If rowDataSource("Find No") IsNot DBNull.Value Then
                    rowDataSource("Find No") = DBNull.Value
                End If
            Next
            '' Update the Binding Context
            Me.BindingContext(DsRxnReaPro_SQL_504_Dataset1, "Reactions").EndCurrentEdit()
        Catch ex As Exception
        End Try

        tablDataTable = Nothing
    End Sub
#End Region

#Region " Clear Find No Field For SQl Version "

    ''' <summary>
    ''' The cleanup for NumberFindRecordsSQL2. It uses the same SetFindListsQueries and
    ''' FindListNavClicked choice, so it nulls the column that was numbered, then writes the changes
    ''' through DataTableAdapterSQL_Reactions. Concurrency and other exceptions are swallowed, which
    ''' can leave numbers unsaved without notice.
    ''' </summary>
    Public Sub ClearFindNoFieldSQL()
        Dim tablDataTable As DataTable = DataSetSQL_Reactions.Tables("Reactions")
        Dim rowDataSource As DataRow
        If (SetFindListsQueries) Then
            Try
                For Each rowDataSource In tablDataTable.Rows
                    Select Case FindListNavClicked
                        Case FindListType.List1
                            ' Only non-null cells are assigned, so rows that were never numbered
                            ' stay unchanged and are not sent in the Update.
                            If rowDataSource("Find List1 No") IsNot DBNull.Value Then
                                rowDataSource("Find List1 No") = DBNull.Value
                            End If
                        Case FindListType.List2
                            If rowDataSource("Find List2 No") IsNot DBNull.Value Then
                                rowDataSource("Find List2 No") = DBNull.Value
                            End If
                        Case FindListType.List3
                            If rowDataSource("Find List3 No") IsNot DBNull.Value Then
                                rowDataSource("Find List3 No") = DBNull.Value
                            End If
                        Case FindListType.List4
                            If rowDataSource("Find List4 No") IsNot DBNull.Value Then
                                rowDataSource("Find List4 No") = DBNull.Value
                            End If
                    End Select
                Next
                '' Update the Data Table Adapter
                DataTableAdapterSQL_Reactions.Update(DataSetSQL_Reactions.Reactions)
                ''==========================================
                '' Error code to avoid closing down the system for unexpected errors
            Catch ex As Data.DBConcurrencyException
            Catch ex As Exception
            End Try
        Else
            ''==========================================
            '' Clear the Find Number after the search has been done
            Try
                ' In single-find mode only "Find No" is cleared; the four list columns keep their
                ' numbers.
                For Each rowDataSource In tablDataTable.Rows
                    If rowDataSource("Find No") IsNot DBNull.Value Then
                        rowDataSource("Find No") = DBNull.Value
                    End If
                Next
                '' Update the Data Table Adapter
                DataTableAdapterSQL_Reactions.Update(DataSetSQL_Reactions.Reactions)
                ''==========================================
                '' Error code to avoid closing down the system for unexpected errors
            Catch ex As Data.DBConcurrencyException
            Catch ex As Exception
            End Try
        End If
        tablDataTable = Nothing
    End Sub
#End Region

#Region " Convert To SQL Search Statement "

    ''' <summary>
    ''' Escapes text for use inside a quoted LIKE pattern. "%", "_" and "[" are wrapped in brackets
    ''' so they match literally, and a single quote is doubled to stay inside the string literal.
    ''' For example, 50%_a'b becomes 50[%][_]a''b. A "]" passes through unchanged, and an empty
    ''' string returns an empty string.
    ''' </summary>
    Public Function ConvertToSQLSearch(ByVal SearchString As String) As String
        Dim str2DatabaseChoice As StringBuilder = New StringBuilder()
        Dim chrSearchChar As Char
        For intCharCount As Integer = 0 To SearchString.Length - 1
            chrSearchChar = SearchString(intCharCount)
            Select Case CStr(chrSearchChar)
                Case "%", "["
                    str2DatabaseChoice.Append("[").Append(chrSearchChar).Append("]")
                Case "_"
                    str2DatabaseChoice.Append("[").Append(chrSearchChar).Append("]")
                Case "'"
                    str2DatabaseChoice.Append("'").Append("'")
                Case Else
                    str2DatabaseChoice.Append(chrSearchChar)
            End Select
        Next
        Return str2DatabaseChoice.ToString
    End Function
#End Region

#Region " Replace Square Brackets With Augmented Text "

    ''' <summary>
    ''' Wraps both "[" and "]" in brackets. For example, a[1] becomes a[[][]]. Unlike
    ''' ConvertToSQLSearch, it does not touch "%", "_" or quotes, and when the text has no brackets
    ''' it returns the input string itself.
    ''' </summary>
    Public Function ReplaceSqBrackestsInSearchTerm(ByVal SearchString As String) As String
        Dim str2DatabaseChoice As StringBuilder = New StringBuilder()
        Dim chrSearchChar As Char
        Dim blnContainsSqBrackets As Boolean = False
        ''==========================================
        ''   Find for any sq brackets ( [ or ] )
        For i As Integer = 0 To SearchString.Length - 1
            chrSearchChar = SearchString(i)
            Select Case CStr(chrSearchChar)
                Case "[", "]"
                    str2DatabaseChoice.Append("[").Append(chrSearchChar).Append("]")
                    blnContainsSqBrackets = True
                Case Else
                    str2DatabaseChoice.Append(chrSearchChar)
            End Select
        Next
        ''==========================================
        '' If the input string has no Square Brackets return original
        If Not blnContainsSqBrackets Then Return SearchString
        ''==========================================
        '' Return the augmented input string, with rules from the SQL 2000 stored procedures
        Return str2DatabaseChoice.ToString
    End Function
#End Region

#Region " Save Old Fields and Wild Card Settings "

    ''' <summary>
    ''' Captures the Find form's text, field option and search-type option so that SetOldFindValues
    ''' can put them back later. The two methods must cover the same options.
    ''' </summary>
    Private Sub SaveOldFindValues(ByVal FndForm As Find)
        ''==========================================
        '' Make Code Easy
        With FndForm
            ''==========================================
            '' Save the values so that they can be set back if the search is cancelled
            OldFindText = .txtInputText.Text
            ' Checks run in a fixed order and the first checked option wins. If none is checked,
            ' OldFieldToSearch keeps its earlier value.
            If .optRecordName.Checked Then
                OldFieldToSearch = FieldToSearchType.RecordName
            ElseIf .optSubject.Checked Then
                OldFieldToSearch = FieldToSearchType.Subject
            ElseIf .optReactantName.Checked Then
                OldFieldToSearch = FieldToSearchType.ReactantName
            ElseIf .optReactantMF.Checked Then
                OldFieldToSearch = FieldToSearchType.ReactantMF
            ElseIf .optProductName.Checked Then
                OldFieldToSearch = FieldToSearchType.ProductName
            ElseIf .optProductMF.Checked Then
                OldFieldToSearch = FieldToSearchType.ProductMF
            ElseIf .optExperimental.Checked Then
                OldFieldToSearch = FieldToSearchType.Experimental
            End If
            ' As above, if no search-type option is checked, OldSearchTyp is left as it was.
            If .optFindText.Checked Then
                OldSearchTyp = SearchType.FindText
            ElseIf .optMatchWholeWord.Checked Then
                OldSearchTyp = SearchType.MatchWholeWord
            ElseIf .optExplicitSearch.Checked Then
                OldSearchTyp = SearchType.ExplicitSearch
            End If
        End With
    End Sub

#End Region

#Region " Set Old Fields and Wild Card Settings "

    ''' <summary>
    ''' Reverses SaveOldFindValues by checking the option that matches each saved value.
    ''' </summary>
    Private Sub SetOldFindValues(ByVal FndForm As Find)
        ''==========================================
        '' Make Code Easy
        With FndForm
            ''==========================================
            '' Set the values as they were before
            .txtInputText.Text = OldFindText
            ' A saved value outside these cases leaves the form's field options as they are.
            Select Case OldFieldToSearch
                Case FieldToSearchType.RecordName
                    .optRecordName.Checked = True
                Case FieldToSearchType.Subject
                    .optSubject.Checked = True
                Case FieldToSearchType.ReactantName
                    .optReactantName.Checked = True
                Case FieldToSearchType.ReactantMF
                    .optReactantMF.Checked = True
                Case FieldToSearchType.ProductName
                    .optProductName.Checked = True
                Case FieldToSearchType.ProductMF
                    .optProductMF.Checked = True
                Case FieldToSearchType.Experimental
                    .optExperimental.Checked = True
            End Select

            ' A saved search type outside these three cases leaves the search-type options as they
            ' are.
            Select Case OldSearchTyp
                Case SearchType.FindText
                    .optFindText.Checked = True
                Case SearchType.MatchWholeWord
                    .optMatchWholeWord.Checked = True
                Case SearchType.ExplicitSearch
                    .optExplicitSearch.Checked = True
            End Select
        End With
    End Sub
#End Region

#End Region

#Region " Tool Strip Buttons "

    '' this functions as a split button, with current action for clicking directly on the toolstripbutton
    '' and a drop down arrow which activates the drop down menu
    Friend Sub tsbDropReactantPg1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles _
    tsbDropReactantPg1.ButtonClick

        ' With no reactant page open, a click opens one through the menu handler. Otherwise the
        ' first page in ReactantPages is restored from minimized or maximized and brought to the
        ' front.
        If ReactantPages.Count = 0 Then
            mnsViewAddReactantsPage_Click(sender, e)
        Else
            ReactantPages.Item(0).WindowState = FormWindowState.Normal
            ReactantPages.Item(0).BringToFront()
        End If

    End Sub
    '' this functions as a split button, with current action for clicking directly on the toolstripbutton
    '' and a drop down arrow which activates the drop down menu
    Friend Sub tsbDropProductsPg1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles _
    tsbDropProductPg1.ButtonClick
        ' Same behaviour as the reactant button, using ProductPages and the add-products menu
        ' handler.
        If ProductPages.Count = 0 Then
            mnsViewAddProductsPage_Click(sender, e)
        Else
            ProductPages.Item(0).WindowState = FormWindowState.Normal
            ProductPages.Item(0).BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Each of these toolbar buttons passes its sender and arguments straight to the matching View
    ''' menu handler, so the button and the menu item behave identically.
    ''' </summary>
    Private Sub tbsButtonExperimental_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsButtonExperimental.Click
        mnsViewExperimental_Click(sender, e)
    End Sub
    Private Sub tbsButtonReaction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsButtonReaction.Click
        mnsViewReaction_Click(sender, e)
    End Sub
    Private Sub tbsButtonGraphic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsButtonGraphic.Click
        mnsViewGraphic_Click(sender, e)
    End Sub

#End Region

End Class
