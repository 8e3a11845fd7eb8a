''' <summary>
''' Tools > Show Search Lists: four named search lists beside the find list. Each list runs the
''' Query Builder's query into its own data set (FindDataset1-4) and numbers the found records in
''' Reactions.[Find ListN No]; its buttons step through them, save the list to a file, read one
''' back and show it as a table.
''' </summary>
Public Class FindLists

    ''' <summary>The list number (1-4) is the last character of each button's name.</summary>
    Private Function ListNumber(ByVal sender As Object) As Integer
        ' The sender has to be a Control whose name ends in the list's digit. For example,
        ' "cmdFindNext3" gives 3 and "txtDescription1" gives 1. A name ending in anything else
        ' makes CInt throw.
        Dim Name As String = CType(sender, Control).Name
        Return CInt(Name.Substring(Name.Length - 1))
    End Function

    ''' <summary>Makes list ListNo the one the find routines work on.</summary>
    Private Sub SetList(ByVal ListNo As Integer)
        ' These three shared values together tell the find routines that a search list is being
        ' worked on, and which one. FindListNavClicked carries the same number as a FindListType.
        SetFindListsQueries = True
        SetFindListNumber = ListNo
        FindListNavClicked = CType(ListNo, FindListType)
    End Sub

    Private Sub FindLists_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Other code can tell from this flag that the window is open. FindLists_FormClosed clears
        ' it again.
        FindListsFormOpen = True
        Me.Size = New Size(FindListFormWidth, FindListFormHeight)
        ' A saved position of 0,0 counts as no saved position, so on a first open the form keeps
        ' its default start position.
        If FindListFormTop <> 0 Or FindListFormLeft <> 0 Then
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(FindListFormLeft, FindListFormTop)
        End If
        For ListNo As Integer = 1 To 4
            ' Setting Text raises txtDescription_TextChanged, which writes the same text back into
            ' the list, so filling the box here leaves the list's description as it was.
            Me.Controls("txtDescription" & ListNo).Text = SearchRecordsLists(ListNo).DescriptionText
            ShowListState(ListNo)
        Next
    End Sub

    Private Sub FindLists_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The bounds saved here are the ones FindLists_Load reads back on the next open. The open
        ' and focus flags that the rest of the program reads are cleared with them.
        FindListFormTop = Me.Top
        FindListFormLeft = Me.Left
        FindListFormWidth = Me.Width
        FindListFormHeight = Me.Height
        FindListsFormOpen = False
        FindListHasFocus = False
    End Sub

    ''' <summary>The list's position label, and its buttons enabled only while it holds records.</summary>
    Private Sub ShowListState(ByVal ListNo As Integer)
        With SearchRecordsLists(ListNo)
            ' A list with no records turns off all six of its step, save and table buttons. Run
            ' Query and Read are not in the set, so they stay usable as the ways to fill an empty
            ' list.
            .ControlsActivated = .RecordCount > 0
            .NavBarText = MainForm.FindSearchNavLabel(.RecordIndex, True, ListNo)
            Me.Controls("lblNav" & ListNo).Text = .NavBarText
            For Each ButtonName As String In New String() {"cmdFindFirst", "cmdFindPrev", "cmdFindNext", "cmdFindLast", "cmdSave", "cmdTable"}
                ' Each button is found by its base name plus the list number in the form's own
                ' Controls collection. For example, "cmdSave" and 2 give "cmdSave2".
                Me.Controls(ButtonName & ListNo).Enabled = .ControlsActivated
            Next
        End With
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription1.TextChanged, txtDescription2.TextChanged, txtDescription3.TextChanged, txtDescription4.TextChanged
        SearchRecordsLists(ListNumber(sender)).DescriptionText = CType(sender, TextBox).Text
    End Sub

    ''' <summary>Runs the Query Builder's query into the list.</summary>
    Private Sub cmdRunQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunQuery1.Click, cmdRunQuery2.Click, cmdRunQuery3.Click, cmdRunQuery4.Click
        Dim ListNo As Integer = ListNumber(sender)
        ' The Query Builder is shown first so that the query text checked on the next line is the
        ' one it holds.
        ShowQueryBuilder()
        If QueryBuilderForm.txtQueryString.Text.Trim = "" Then
            MessageBox.Show("Build the query in the Query Builder first, then click Run Query for the list.")
            Exit Sub
        End If
        SetList(ListNo)
        ' These flags are set only for the length of the Query Builder's run and are cleared right
        ' after it, so that run can tell it was started from a search list.
        FindRecordsListsNavClicked = True
        FindListRunQueryClicked = True
        QueryBuilderForm.cmdRunQuery.PerformClick()
        FindListRunQueryClicked = False
        FindRecordsListsNavClicked = False
        With SearchRecordsLists(ListNo)
            ' A list filled by a query is marked as neither read from a file nor made by list
            ' logic. cmdTable_Click relies on this to show the list's own data set.
            .ReadFromFile = False
            .FromListLogic = False
            If .DescriptionText Is Nothing OrElse .DescriptionText.Trim = "" Then
                ' Only an empty description is replaced. The query text then reaches the list
                ' through txtDescription_TextChanged.
                Me.Controls("txtDescription" & ListNo).Text = QueryBuilderForm.txtQueryString.Text.Trim
            End If
        End With
        ShowListState(ListNo)
    End Sub

    Private Sub cmdFindMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmdFindFirst1.Click, cmdFindPrev1.Click, cmdFindNext1.Click, cmdFindLast1.Click,
        cmdFindFirst2.Click, cmdFindPrev2.Click, cmdFindNext2.Click, cmdFindLast2.Click,
        cmdFindFirst3.Click, cmdFindPrev3.Click, cmdFindNext3.Click, cmdFindLast3.Click,
        cmdFindFirst4.Click, cmdFindPrev4.Click, cmdFindNext4.Click, cmdFindLast4.Click
        Dim ListNo As Integer = ListNumber(sender)
        SetList(ListNo)
        ' The flags and SetList stand for the list number that the cut button name no longer
        ' holds. For example, "cmdFindPrev2" cut to 11 characters is "cmdFindPrev".
        FindRecordsListsNavClicked = True
        FindListHasFocus = True
        ' The main window's find move reads the button's name cut to 11 characters.
        MainForm.cmdFindMoveGen(sender, e)
        FindListHasFocus = False
        FindRecordsListsNavClicked = False
        ShowListState(ListNo)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave1.Click, cmdSave2.Click, cmdSave3.Click, cmdSave4.Click
        With SearchRecordsLists(ListNumber(sender))
            ' The file gets the list's primary keys together with its description.
            WriteSearchListToFile(.PrimaryKeyArray, .DescriptionText)
        End With
    End Sub

    Private Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead1.Click, cmdRead2.Click, cmdRead3.Click, cmdRead4.Click
        Dim ListNo As Integer = ListNumber(sender)
        SetList(ListNo)
        ' DescriptionGeneral is cleared first so its value after SetUpReadList tells whether a
        ' list was read. If it is still Nothing, the method leaves the list untouched.
        DescriptionGeneral = Nothing
        MainForm.SetUpReadList()
        ' SetUpReadList leaves the search lists switched off.
        SetFindListsQueries = True
        If DescriptionGeneral Is Nothing Then Exit Sub
        With SearchRecordsLists(ListNo)
            .ReadFromFile = True
            .FromListLogic = False
            ' A record index of 1 points at the first record read, and 0 marks an empty list.
            .RecordIndex = If(.RecordCount > 0, 1, 0)
        End With
        Me.Controls("txtDescription" & ListNo).Text = DescriptionGeneral
        ShowListState(ListNo)
        ' Clicking the list's First button shows the first record read and refreshes the list's
        ' label through cmdFindMove_Click.
        If SearchRecordsLists(ListNo).RecordCount > 0 Then CType(Me.Controls("cmdFindFirst" & ListNo), Button).PerformClick()
    End Sub

    Private Sub cmdTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTable1.Click, cmdTable2.Click, cmdTable3.Click, cmdTable4.Click
        Dim ListNo As Integer = ListNumber(sender)
        ' Lists read from a file and lists made by list logic each get their own message. Only a
        ' list filled by a query has a data set to show as a table.
        If SearchRecordsLists(ListNo).ReadFromFile Then
            ReadFromFileShowListTableMessage(ListNo)
        ElseIf SearchRecordsLists(ListNo).FromListLogic Then
            ListLogicTableMessage(ListNo)
        Else
            Dim ShowList As New RecordsList
            ShowList.DataSourceName = "Search List " & ListNo
            ' Choose counts from 1, so list 3 takes FindDataset3.
            ShowList.SourceDataset = CType(Choose(ListNo, FindDataset1, FindDataset2, FindDataset3, FindDataset4), DataSet)
            ShowList.Show()
        End If
    End Sub

End Class
