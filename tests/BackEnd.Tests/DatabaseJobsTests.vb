Imports Galridex

''' <summary>008's database and record jobs: open, recent list, new folder, close, navigate, add, save, restore, delete, crash backup, record list.</summary>
Public Class DatabaseJobsTests

    ''' <summary>
    ''' Dialogs that already have a click queued. The answer functions are tried again on each timer
    ''' tick while a dialog stays open, and this set keeps each open dialog to one click and one
    ''' note. It is shared by every test in the class.
    ''' </summary>
    Private Shared ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>
    ''' Clicks a dialog's button after the answering timer's tick has returned: Mono's timer does not tick
    ''' again while a tick is running, so a dialog opened by the click (the InputBox after the open message)
    ''' would otherwise go unanswered.
    ''' </summary>
    Private Shared Function ClickLater(ByVal Dialog As Form, ByVal buttonText As String) As Boolean
        ' A later tick on the same open dialog reports it as handled without queuing a second
        ' click.
        If Answered.Contains(Dialog) Then Return True
        Answered.Add(Dialog)
        ' A common dialog's form is shown again for the next ShowDialog.
        AddHandler Dialog.VisibleChanged, Sub() If Not Dialog.Visible Then Answered.Remove(Dialog)
        ' BeginInvoke posts the click to the dialog's message queue, so it runs after the current
        ' tick has returned.
        Dialog.BeginInvoke(New MethodInvoker(Sub() ClickButton(Dialog, buttonText)))
        Return True
    End Function

    ''' <summary>Answers the program's own dialog form of this name with the button.</summary>
    Private Shared Function FormAnswer(ByVal formName As String, ByVal buttonText As String) As Func(Of Form, Boolean)
        ' Because of AndAlso, ClickLater runs only for a form with this Name. Any other form is
        ' left to the remaining answers.
        Return Function(Dialog) Dialog.Name = formName AndAlso ClickLater(Dialog, buttonText)
    End Function

    ''' <summary>Answers Mono's InputBox (a plain form with a label, a text box and OK) whose prompt holds the words.</summary>
    Private Shared Function InputAnswer(ByVal words As String, ByVal value As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   ' This is an exact type test. The program's own forms derive from Form and are
                   ' skipped, which leaves the plain form built for the InputBox.
                   If Dialog.GetType() IsNot GetType(Form) Then Return False
                   If Not Dialog.Controls.OfType(Of Label)().Any(Function(l) l.Text.Contains(words)) Then Return False
                   ' The value is typed only the first time the dialog is seen, so later ticks do
                   ' not type it again.
                   If Not Answered.Contains(Dialog) Then Dialog.Controls.OfType(Of TextBox)().First().Text = value
                   Return ClickLater(Dialog, "OK")
               End Function
    End Function

    ''' <summary>A message box whose text holds the words, answered with the button after the tick.</summary>
    Private Shared Function MessageLater(ByVal words As String, ByVal buttonText As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Not IsMessageBox(Dialog) OrElse Not MessageText(Dialog).Contains(words) Then Return False
                   ' The text is recorded once per showing, so Messages keeps the messages in the
                   ' order they appeared. Tests call Messages.Clear before checking that list.
                   If Not Answered.Contains(Dialog) Then Messages.Add(MessageText(Dialog))
                   Return ClickLater(Dialog, buttonText)
               End Function
    End Function

    ''' <summary>
    ''' Nothing in these tests clears this list, so each Assert.Empty(Errors) also covers every
    ''' earlier Run.
    ''' </summary>
    Private Shared ReadOnly Errors As New List(Of String)

    ''' <summary>Runs the action answering its dialogs; the program's error form is noted in Errors and closed.</summary>
    Private Shared Sub Run(ByVal action As Action, ByVal ParamArray answers() As Func(Of Form, Boolean))
        ' The caller's answers are copied first, and the two catch-all answers below are appended
        ' after them.
        Dim All As New List(Of Func(Of Form, Boolean))(answers)
        All.Add(Function(Dialog)
                    If Dialog.Name <> "ErrorMessageForm" Then Return False
                    ' Notes the dialog's title and the text of its first child control, as "title:
                    ' text".
                    If Not Answered.Contains(Dialog) Then Errors.Add(Dialog.Text & ": " & Dialog.Controls(0).Text)
                    Return ClickLater(Dialog, "OK")
                End Function)
        ' A rename dialog no answer expected is cancelled (and noted), so a failing test does not hang the run.
        All.Add(Function(Dialog)
                    If Dialog.Name <> "UpdateRecord" Then Return False
                    If Not Answered.Contains(Dialog) Then Errors.Add("Unexpected: " & Dialog.Controls(0).Text)
                    Return ClickLater(Dialog, "cmdCancel")
                End Function)
        ' Answering is handed the action together with every answer function.
        Answering(action, All.ToArray())
    End Sub

    ''' <summary>File > Open Database as the user does it: OK on the message, server ".", then the database name.</summary>
    Private Shared Sub OpenThroughMenu(ByVal Window As mdiOpeningForm, ByVal name As String, ByVal ParamArray more() As Func(Of Form, Boolean))
        Dim Answers As New List(Of Func(Of Form, Boolean)) From {
            FormAnswer("OpenSQL_DB_Message", "OK"),
            InputAnswer("Server Name", "."),
            InputAnswer("Database Name", name)}
        ' Answers for any later dialogs follow the three for the open sequence.
        Answers.AddRange(more)
        Run(Sub() Window.mnsFileOpenDatabase.PerformClick(), Answers.ToArray())
    End Sub

    ''' <summary>A new database holding the named records (the template's "Enter Name" record renamed to the first) and opened through the menu.</summary>
    Private Shared Function OpenWithRecords(ByVal name As String, ByVal ParamArray records() As String) As mdiOpeningForm
        Dim Window As mdiOpeningForm = MainWindow()
        NewDatabase(name)
        ' For example, records ("One", "Two") rename the template record to One and insert
        ' PrimaryKey 2, Reaction No 2, Subject "Subject Two". Restore_DiscardsTheEdits relies on
        ' that subject.
        For i As Integer = 0 To records.Length - 1
            If i = 0 Then
                ' The UPDATE has no WHERE clause, so every row takes the first name; the new
                ' database holds only the template's record at this point.
                Sql(name, "UPDATE Reactions SET [Reaction Name] = '" & records(0) & "'")
            Else
                ' The key and Reaction No are both i + 1, so the records follow the template's row
                ' in order.
                Sql(name, "INSERT INTO Reactions (PrimaryKey, [Reaction Name], [Reaction No], Subject) VALUES (" & (i + 1) & ", '" & records(i) & "', " & (i + 1) & ", 'Subject " & records(i) & "')")
            End If
        Next
        OpenThroughMenu(Window, name)
        Return Window
    End Function

    ''' <summary>
    ''' Types into a box of the main window as the user does: focus in, text, focus out, which writes the
    ''' text into the bound record (done here by the binding itself: Mono's focus changes in a test are unreliable).
    ''' </summary>
    Private Shared Sub TypeInto(ByVal Window As mdiOpeningForm, ByVal Box As ExpandTextBox.ExpandTextBox, ByVal text As String)
        Box.Focus()
        Box.Text = text
        ' WriteValue pushes the box's text into each bound field at once, as leaving the box
        ' would.
        For Each BoxBinding As Binding In Box.DataBindings
            BoxBinding.WriteValue()
        Next
        ' Moving focus to the Update button ends the edit, as the user's click on it would.
        Window.cmdUpdate.Focus()
    End Sub

    <Fact>
    Public Sub OpenDatabase_ShowsNameInTitleAndLoadsRecords()
        Dim Window As mdiOpeningForm = OpenWithRecords("J01Open", "First", "Second")
        OnUiThread(Sub()
                       Assert.Equal("GALRIDEX - J01Open", Window.Text)
                       Assert.Equal(2, DataSetSQL_Reactions.Tables("Reactions").Rows.Count)
                       ' After opening, the last record is shown: "Second" at position "2 of  2",
                       ' with two spaces as the label writes it.
                       Assert.Equal("Second", Window.etbRxnName.Text)
                       Assert.Equal("2 of  2", Window.lblNavLocation.Text)
                       ' The database just opened heads the recent-file list as entry 1.
                       Assert.Equal("&1 J01Open", Window.mnsFileNameList1.Text)
                       Assert.Empty(Errors)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OpenDatabase_NotAttachedOrNotGalridex_TellsAndKeepsTheOpenDatabase()
        Dim Window As mdiOpeningForm = OpenWithRecords("J01Kept", "Kept")
        NewDatabase("J01NoStatus")
        ' Dropping Status makes an attached database that fails the GALRIDEX check.
        Sql("J01NoStatus", "DROP TABLE Status")
        Messages.Clear()
        ' J01NotThere is never created, so it is not attached.
        OpenThroughMenu(Window, "J01NotThere")
        OpenThroughMenu(Window, "J01NoStatus")
        OnUiThread(Sub()
                       Assert.Contains("Cannot Open database ""J01NotThere"" This database is not attached to the current SQL Server.", Messages)
                       Assert.Contains("Cannot Open database ""J01NoStatus"" This database is not a GALRIDEX Database.", Messages)
                       ' After both refusals, the database opened first stays open with its record
                       ' shown.
                       Assert.Equal("GALRIDEX - J01Kept", Window.Text)
                       Assert.Equal("J01Kept", ReactionData.CurrentDatabaseName)
                       Assert.Equal("Kept", Window.etbRxnName.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CloseDatabase_LeavesNoDatabase()
        Dim Window As mdiOpeningForm = OpenWithRecords("J04Close", "Closing")
        ' Closing asks nothing, so only the catch-all answers are passed.
        Run(Sub() Window.mnsFileCloseDatabase.PerformClick())
        OnUiThread(Sub()
                       Assert.Equal("GALRIDEX - No Database Selected", Window.Text)
                       Assert.Equal("No Database Selected", ReactionData.CurrentDatabaseName)
                       Assert.Equal(0, DataSetSQL_Reactions.Tables("Reactions").Rows.Count)
                       Assert.Equal("", Window.etbRxnName.Text)
                       Assert.Empty(Errors)
                   End Sub)
        ' A database opened next shows its own last record; its first keeps its name.
        OpenWithRecords("J04Reopen", "Again", "Last")
        OnUiThread(Sub()
                       Assert.Equal("Last", Window.etbRxnName.Text)
                       Assert.Equal("Again", DataSetSQL_Reactions.Tables("Reactions").Rows(0)("Reaction Name"))
                       Assert.Empty(Errors)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Navigate_ButtonsMenuAndKeys()
        Dim Window As mdiOpeningForm = OpenWithRecords("J20Move", "One", "Two", "Three")
        Dim Shown As New List(Of String)
        ' Each step notes the shown name and position, for example "Two 2 of  3".
        Dim Note As Action = Sub() Shown.Add(Window.etbRxnName.Text & " " & Window.lblNavLocation.Text)
        Run(Sub()
                Window.cmdMoveFirst.PerformClick() : Note()
                Window.cmdMoveNext.PerformClick() : Note()
                Window.mnsDataConMoveLast.PerformClick() : Note()
                Window.cmdMovePrev.PerformClick() : Note()
                ' A key-down of Alt+Up sent to the form moves back one record, from Two to One, as
                ' the fifth expected entry shows.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Window, New Object() {New KeyEventArgs(Keys.Alt Or Keys.Up)}) : Note()
                Window.mnsDataConMoveNext.PerformClick() : Note()
            End Sub)
        ' The expected sequence is: first (One), next (Two), last by menu (Three), previous (Two),
        ' Alt+Up (One), next by menu (Two).
        Assert.Equal({"One 1 of  3", "Two 2 of  3", "Three 3 of  3", "Two 2 of  3", "One 1 of  3", "Two 2 of  3"}, Shown)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Navigate_WithNoReactantOrProductPage_AnEditOfTheRecordsBoxesIsSaved()
        Dim Window As mdiOpeningForm = OpenWithRecords("J20NoPage", "One", "Two")
        Run(Sub()
                ' Closing the first reactant page and the first product page leaves the window
                ' without those pages during the move and the save.
                ReactantPages(0).Close()
                ProductPages(0).Close()
                Window.cmdMovePrev.PerformClick()
                TypeInto(Window, Window.etbNotebookNumber, "NB-7")
                Window.cmdUpdate.PerformClick()
            End Sub, MessageLater("Update Database?", "Yes"))
        ' The previous button, pressed from the last record, reaches One, so NB-7 is expected on
        ' One's row.
        Assert.Equal({"NB-7"}, Sql("J20NoPage", "SELECT [Notebook Number] FROM Reactions WHERE [Reaction Name] = 'One'"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Update_KeepsADateWithLeadingZerosAndRefusesNoDate()
        Dim Window As mdiOpeningForm = OpenWithRecords("J23Date", "One", "Two")
        Messages.Clear()
        ' The first pass saves a date on the shown record, Two. The second pass moves to One and
        ' types text that is not a date.
        For Each Typed As String In {"03/01/2026", "abc"}
            Run(Sub()
                    If Typed = "abc" Then Window.cmdMovePrev.PerformClick()
                    Window.txtDateFormated.Text = Typed
                    Window.cmdUpdate.PerformClick()
                End Sub, MessageLater("Update Database?", "Yes"), MessageLater("Enter a valid date", "OK"))
        Next
        ' "03/01/2026" is stored as 2026-03-01, so it is read month first. One keeps no date,
        ' which IFNULL turns into an empty string.
        Assert.Equal({"One ", "Two 2026-03-01 00:00:00"}, Sql("J23Date", "SELECT [Reaction Name] || ' ' || IFNULL([Date], '') FROM Reactions ORDER BY PrimaryKey"))
        ' The refusal comes after the second "Update Database?", so the date is checked only once
        ' the save has been confirmed.
        Assert.Equal({"Update Database?", "Update Database?", "Enter a valid date in the Date box"}, Messages)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub GoToRecordNumber_RefusesANumberOutOfRange()
        Dim Window As mdiOpeningForm = OpenWithRecords("J21GoTo", "One", "Two", "Three")
        Messages.Clear()
        ' The first entry, 7, is out of range for three records, so the prompt is shown again and
        ' takes 2.
        Dim Entries As New Queue(Of String)({"7", "2"})
        Run(Sub() Window.cmdRecNum.PerformClick(),
            Function(Dialog)
                ' Message boxes share this title, so they are excluded here and only the InputBox
                ' is answered.
                If Dialog.Text <> "GALRIDEX View Record" OrElse IsMessageBox(Dialog) Then Return False
                ' This check comes before Dequeue, so repeated ticks on the same prompt do not use
                ' up another entry.
                If Answered.Contains(Dialog) Then Return True
                Return InputAnswer("Record Number", Entries.Dequeue())(Dialog)
            End Function)
        OnUiThread(Sub()
                       Assert.Contains("The input must be a number between 1 and 3.", Messages)
                       Assert.Equal("Two", Window.etbRxnName.Text)
                       Assert.Equal("2 of  3", Window.lblNavLocation.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ShowRecordList_ListsEveryRecord()
        Dim Window As mdiOpeningForm = OpenWithRecords("J27List", "One", "Two")
        OnUiThread(Sub()
                       Window.mnsDataConShowRecordList.PerformClick()
                       ' Single fails the test unless exactly one records list is open.
                       Dim List As RecordsList = Application.OpenForms.OfType(Of RecordsList)().Single()
                       Assert.Equal("Records List - All Records", List.Text)
                       Assert.Equal("2 records", List.lblRecordCount.Text)
                       Assert.Equal("One", List.dgvRecords.Rows(0).Cells("Reaction Name").Value)
                       List.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddNew_ClearsTheRecordInAddMode()
        Dim Window As mdiOpeningForm = OpenWithRecords("J22Add", "Existing")
        ' Answering Yes to "Clear All Data?" is what puts the window into Add Mode.
        Run(Sub() Window.cmdAddNew.PerformClick(), MessageLater("Clear All Data?", "Yes"))
        OnUiThread(Sub()
                       Assert.Equal("Add Mode", Window.lblAddEditMode.Text)
                       Assert.Equal("", Window.txtDateFormated.Text)
                       Assert.Empty(Errors)
                   End Sub)
        ' Restoring, with its question answered, takes the window out of Add Mode before the test
        ' ends.
        Run(Sub() Window.cmdRestore.PerformClick(), MessageLater("Restore Current Record?", "Yes"))
    End Sub

    <Fact>
    Public Sub Update_WritesTheAddedRecordAndTheBackupFiles()
        Dim Window As mdiOpeningForm = OpenWithRecords("J23Save", "Existing")
        Run(Sub()
                Window.cmdAddNew.PerformClick()
                TypeInto(Window, Window.etbSubject, "A subject")
                Window.etbRxnName.Text = "Added" ' typed, and saved by Data Control > Update without leaving the box
                Window.mnsDataConUpdate.PerformClick()
            End Sub, MessageLater("Clear All Data?", "Yes"), MessageLater("Update Database?", "Yes"))
        Assert.Equal({"Existing", "Added"}, Sql("J23Save", "SELECT [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        Assert.Equal({"A subject"}, Sql("J23Save", "SELECT Subject FROM Reactions WHERE [Reaction Name] = 'Added'"))
        ' The added record's reactant and product rows carry its name, not the name of the record shown before.
        Assert.Equal({"Added", "Added"}, Sql("J23Save", "SELECT [Reaction Name] FROM Reactants UNION ALL SELECT [Reaction Name] FROM Products"))
        OnUiThread(Sub()
                       Assert.Equal("Edit Mode", Window.lblAddEditMode.Text)
                       Assert.Equal("Added", Window.etbRxnName.Text)
                       Assert.Equal("2 of  2", Window.lblNavLocation.Text)
                       ' A write time within the last minute shows the file was written by this
                       ' save.
                       Assert.True(File.GetLastWriteTime(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Reactants_Backup.txt")) > DateTime.Now.AddMinutes(-1))
                       Assert.True(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Products_Backup.txt")))
                       Assert.Empty(Errors)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Update_FirstSaveOverwritesTheEnterNameRecordWithoutAsking()
        ' A fresh database keeps the template's "Enter Name" record and is opened without
        ' OpenWithRecords.
        Dim Window As mdiOpeningForm = MainWindow()
        NewDatabase("J23First")
        OpenThroughMenu(Window, "J23First")
        ' No "Update Database?" answer is passed, so this first save is expected to ask nothing. A
        ' rename dialog would be cancelled and noted in Errors by Run.
        Run(Sub()
                TypeInto(Window, Window.etbRxnName, "My first reaction")
                Window.cmdUpdate.PerformClick()
            End Sub)
        Assert.Equal({"My first reaction"}, Sql("J23First", "SELECT [Reaction Name] FROM Reactions"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Update_RenameAsksAddNewOrOverwrite()
        Dim Window As mdiOpeningForm = OpenWithRecords("J23Rename", "One", "Two")
        ' Adding under a name already taken is refused, and the overwrite after it still overwrites.
        Run(Sub()
                TypeInto(Window, Window.etbRxnName, "One")
                ' Record Two is shown. Adding it under the taken name "One" is refused, so nothing
                ' is written.
                Window.cmdUpdate.PerformClick()
            End Sub, FormAnswer("UpdateRecord", "cmdAddNew"))
        Run(Sub()
                TypeInto(Window, Window.etbRxnName, "Two renamed")
                ' cmdReplace overwrites the shown record, Two, under its new name.
                Window.cmdUpdate.PerformClick()
            End Sub, FormAnswer("UpdateRecord", "cmdReplace"))
        Assert.Empty(Errors)
        ' In PrimaryKey order, One (key 1) is unchanged and the renamed record keeps key 2.
        Assert.Equal({"One", "Two renamed"}, Sql("J23Rename", "SELECT [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        Run(Sub()
                TypeInto(Window, Window.etbRxnName, "Three")
                ' cmdAddNew adds a third row, and the window then shows that row.
                Window.cmdUpdate.PerformClick()
            End Sub, FormAnswer("UpdateRecord", "cmdAddNew"))
        Assert.Equal({"One", "Two renamed", "Three"}, Sql("J23Rename", "SELECT [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        OnUiThread(Sub() Assert.Equal("Three", Window.etbRxnName.Text))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Restore_DiscardsTheEdits()
        Dim Window As mdiOpeningForm = OpenWithRecords("J24Restore", "One", "Two")
        Run(Sub()
                TypeInto(Window, Window.etbSubject, "Changed subject")
                ' Restore is pressed while the edited subject is still unsaved on record Two.
                Window.cmdRestore.PerformClick()
            End Sub, MessageLater("Restore Current Record?", "Yes"))
        OnUiThread(Sub() Assert.Equal("Subject Two", Window.etbSubject.Text))
        ' The database still holds the subject written by OpenWithRecords.
        Assert.Equal({"Subject Two"}, Sql("J24Restore", "SELECT Subject FROM Reactions WHERE PrimaryKey = 2"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheRecord()
        Dim Window As mdiOpeningForm = OpenWithRecords("J25Delete", "One", "Two", "Three")
        Run(Sub()
                ' Moving back from Three reaches Two, which is the record deleted.
                Window.cmdMovePrev.PerformClick()
                Window.cmdDelete.PerformClick()
            End Sub, MessageLater("Delete Current Record?", "Yes"))
        Assert.Equal({"One", "Three"}, Sql("J25Delete", "SELECT [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        OnUiThread(Sub() Assert.Equal(2, DataSetSQL_Reactions.Tables("Reactions").Rows.Count))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>A reactant of record 1 ("One") in a database made by OpenWithRecords, written before it is opened.</summary>
    Private Shared Sub AddReactant(ByVal name As String, ByVal key As Integer, ByVal reactantName As String, ByVal number As Integer)
        ' Reaction PrimaryKey 1 and Reaction Name 'One' tie the row to the first record. Mole
        ' Weight 78.11 and Equivalents '1' are the same on every call, and key must be unique
        ' within the database.
        Sql(name, "INSERT INTO Reactants (PrimaryKey, [Reaction PrimaryKey], [Reaction Name], [Reactant Name], [Reactant Number], [Mole Weight], Equivalents) VALUES (" & key & ", 1, 'One', '" & reactantName & "', " & number & ", 78.11, '1')")
    End Sub

    <Fact>
    Public Sub RestoreReactants_FromTheCrashBackupFiles()
        NewDatabase("J26Backup")
        ' The 4 grams set on One is the amount the restored reactant comes back with.
        Sql("J26Backup", "UPDATE Reactions SET [Reaction Name] = 'One', [Input Grams] = '4'")
        Sql("J26Backup", "INSERT INTO Reactions (PrimaryKey, [Reaction Name], [Reaction No]) VALUES (2, 'Two', 2)")
        AddReactant("J26Backup", 1, "Benzene", 0)
        Dim Window As mdiOpeningForm = MainWindow()
        OpenThroughMenu(Window, "J26Backup")
        ' A save writes the shown record's reactants to the backup files.
        Run(Sub()
                Window.cmdMoveFirst.PerformClick()
                TypeInto(Window, Window.etbSubject, "Saved once")
                Window.cmdUpdate.PerformClick()
            End Sub, MessageLater("Update Database?", "Yes"))
        Assert.Equal({"Saved once"}, Sql("J26Backup", "SELECT Subject FROM Reactions WHERE PrimaryKey = 1"))
        ' After the save there is still exactly one Benzene row, tied to record 1.
        Assert.Equal({"Benzene 1"}, Sql("J26Backup", "SELECT [Reactant Name] || ' ' || [Reaction PrimaryKey] FROM Reactants"))
        ' The menu item's text names the record whose reactants the backup holds.
        OnUiThread(Sub() Assert.Equal("Restore Reactants for One", Window.mnsDataConRestoreReactants.Text))
        ' Restored on another record, they come back with their amounts (the backup's base value).
        Run(Sub()
                ' Moving to Two before restoring puts One's backed-up reactants on a different
                ' record.
                Window.cmdMoveNext.PerformClick()
                Window.mnsDataConRestoreReactants.PerformClick()
            End Sub)
        OnUiThread(Sub()
                       Assert.Equal(1, Reactants.Count)
                       Assert.Equal("Benzene", Reactants.Item(0).Name)
                       ' 4 divided by the 78.11 mole weight, times 1000, gives 51.21.
                       Assert.Equal({4.0, 51.21}, {Math.Round(Reactants.Item(0).WeightAmount, 2), Math.Round(Reactants.Item(0).MolesAmount, 2)})
                       Assert.True(DataChanged)
                   End Sub)
        Assert.Empty(Errors)
        ' Restore discards the restored reactants, so the test ends with no change pending.
        Run(Sub() Window.cmdRestore.PerformClick(), MessageLater("Restore Current Record?", "Yes"))
    End Sub

    <Fact>
    Public Sub Delete_AlsoRemovesTheReactantsOfTheRecord()
        NewDatabase("J25Children")
        Sql("J25Children", "UPDATE Reactions SET [Reaction Name] = 'One'")
        Sql("J25Children", "INSERT INTO Reactions (PrimaryKey, [Reaction Name], [Reaction No]) VALUES (2, 'Two', 2)")
        AddReactant("J25Children", 1, "Benzene", 0)
        Dim Window As mdiOpeningForm = MainWindow()
        OpenThroughMenu(Window, "J25Children")
        Run(Sub()
                Window.cmdMoveFirst.PerformClick()
                Window.cmdDelete.PerformClick()
            End Sub, MessageLater("Delete Current Record?", "Yes"))
        ' Deleting One also removes its Benzene row, leaving Reactants empty.
        Assert.Equal({"Two"}, Sql("J25Children", "SELECT [Reaction Name] FROM Reactions"))
        Assert.Empty(Sql("J25Children", "SELECT [Reactant Name] FROM Reactants"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub Update_AddNewWithAnExistingName_IsRefusedAndNothingIsWritten()
        Dim Window As mdiOpeningForm = OpenWithRecords("RuleDuplicate", "One", "Two")
        Messages.Clear()
        Run(Sub()
                Window.cmdAddNew.PerformClick()
                TypeInto(Window, Window.etbRxnName, "One")
                Window.cmdUpdate.PerformClick()
            End Sub, MessageLater("Clear All Data?", "Yes"))
        Assert.Contains("The Record Name ""One"" already exists. This field must be unique. Please use another name.", Messages)
        ' Both rows are unchanged and no third row was added.
        Assert.Equal({"One", "Two"}, Sql("RuleDuplicate", "SELECT [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        ' Restoring leaves Add Mode with nothing written.
        Run(Sub() Window.cmdRestore.PerformClick(), MessageLater("Restore Current Record?", "Yes"))
    End Sub

    <Fact>
    Public Sub OpenRecent_ReopensADatabaseFromTheFileList()
        Dim Window As mdiOpeningForm = OpenWithRecords("J02First", "In first")
        ' Opening a second database moves the first one down to entry 2.
        OpenWithRecords("J02Second", "In second")
        OnUiThread(Sub()
                       Assert.Equal("&1 J02Second", Window.mnsFileNameList1.Text)
                       Assert.Equal("&2 J02First", Window.mnsFileNameList2.Text)
                   End Sub)
        ' The recent list is kept in GalridexConfiguration.xml in the program's startup folder.
        Assert.Contains("J02First", File.ReadAllText(Path.Combine(Application.StartupPath, "GalridexConfiguration.xml")))
        ' Entry 2 reopens J02First and shows its record.
        Run(Sub() Window.mnsFileNameList2.PerformClick())
        OnUiThread(Sub()
                       Assert.Equal("GALRIDEX - J02First", Window.Text)
                       Assert.Equal("In first", Window.etbRxnName.Text)
                   End Sub)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub NewDatabaseFolder_CopiesTheTemplateFiles()
        Dim Window As mdiOpeningForm = MainWindow()
        ' A GUID in the folder name keeps it apart from other runs. The Finally block deletes it
        ' and its contents whether or not the asserts pass.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "J03_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Try
            Messages.Clear()
            ' The folder is preset on the browser component, so answering the dialog with OK
            ' chooses it.
            OnUiThread(Sub() Window.dlgFolderBrowser.SelectedPath = Folder)
            Run(Sub() Window.mnsNewDatabaseFolder.PerformClick(), Function(Dialog) Dialog.Text = "Browse For Folder" AndAlso ClickLater(Dialog, "OK"))
            Assert.True(File.Exists(Path.Combine(Folder, "GalridexDB_Ver5_04New.mdf")))
            Assert.True(File.Exists(Path.Combine(Folder, "GalridexDB_Ver5_04New_log.ldf")))
            ' The message telling the user to attach the file starts with the chosen folder's
            ' path.
            Assert.Contains(Messages, Function(m) m.StartsWith("Attach the file " & Folder))
            ' File > New Database, as the code has it, only shows the chosen folder.
            Run(Sub() Window.mnsFileNewDatabase.PerformClick(), Function(Dialog) Dialog.Text = "Browse For Folder" AndAlso ClickLater(Dialog, "OK"))
            ' The last message is the chosen folder's path itself.
            Assert.Equal(Folder, Messages.Last())
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Update_WritesDeletedChildrenThenTheReactionThenAddedChildren()
        NewDatabase("RuleOrder")
        Sql("RuleOrder", "UPDATE Reactions SET [Reaction Name] = 'One'")
        AddReactant("RuleOrder", 1, "Benzene", 0)
        ' The order the rows reach the database, noted by triggers.
        Sql("RuleOrder", "CREATE TABLE UpdateOrder (Step text)")
        ' Each trigger appends a row to UpdateOrder, so rowid order is the order the writes
        ' reached the database.
        Sql("RuleOrder", "CREATE TRIGGER ReactantGone AFTER DELETE ON Reactants BEGIN INSERT INTO UpdateOrder VALUES ('reactant deleted'); END")
        Sql("RuleOrder", "CREATE TRIGGER ReactionSaved AFTER UPDATE ON Reactions BEGIN INSERT INTO UpdateOrder VALUES ('reaction updated'); END")
        Sql("RuleOrder", "CREATE TRIGGER ReactantAdded AFTER INSERT ON Reactants BEGIN INSERT INTO UpdateOrder VALUES ('reactant added'); END")
        Dim Window As mdiOpeningForm = MainWindow()
        OpenThroughMenu(Window, "RuleOrder")
        Run(Sub()
                TypeInto(Window, Window.etbSubject, "Saved")
                Window.cmdUpdate.PerformClick()
            End Sub, MessageLater("Update Database?", "Yes"))
        ' Saving a record with one unchanged reactant deletes that reactant row, then updates the
        ' reaction, then inserts the reactant again.
        Assert.Equal({"reactant deleted", "reaction updated", "reactant added"}, Sql("RuleOrder", "SELECT Step FROM UpdateOrder ORDER BY rowid"))
        Assert.Empty(Errors)
    End Sub

End Class
