Imports System.Data.Common
Imports System.Reflection
Imports DatabaseRepair

' DatabaseRepair runs from its Sub Main on a .cdb file (an SQLite file through the OleDb stand-in) that each test
' builds. The program's modal dialogs are answered by a timer: the instructions box is closed, a message box gets the
' next answer queued, the open-file dialog gets the next queued path.
<Collection("DatabaseRepair program")>
Public Class DatabaseRepairTests
    Implements IDisposable

    ''' <summary>
    ''' Builds the three tables and seeds them so each check has one case to find. Reactions gets 2
    ''' rows, Reactants 5 and Products 3, which the open test reads back as "Record 1 of 2", "of 5"
    ''' and "of 3". Reactant 'Orphan' names 'Rxn X', which has no Reactions row. Rxn B's Benzene and
    ''' Toluene share Reactant Number 1, and its Thing and Thing2 share Product Number 1. The
    ''' statements are joined with semicolons and sent as one command by the constructor.
    ''' </summary>
    Private Const Schema As String =
        "CREATE TABLE Reactions ([Reaction Name] VARCHAR(30), [Date] DATETIME, [Input Grams] VARCHAR(50), [No of Reactants] SMALLINT, " &
        "[InputGrams Index] SMALLINT, [Input mLs not Grms] SMALLINT, [No of Products] SMALLINT, [Reactant SigFig] SMALLINT, " &
        "[Solvent SigFig] SMALLINT, [Density SigFig] SMALLINT, [Weight Label] SMALLINT, [Volume Label] SMALLINT, [Moles Label] SMALLINT, " &
        "[Reaction No] INTEGER, [Find No] SMALLINT, Experimental TEXT, ExperimentalRTF TEXT, [Notebook Number] VARCHAR(30), " &
        "[Page Number] INTEGER, Subject TEXT, [Project Number] VARCHAR(100), [Format String2] VARCHAR(100), Graphic BLOB, " &
        "Graphic_Picture BLOB, PrintPageBreakAfterReactants SMALLINT, PrintPageBreakAfterProducts SMALLINT, " &
        "PrintPageBreakAfterGraphic SMALLINT, PrintPageBreakAfterGraphic_Picture SMALLINT, PrintPageBreakAfterExperimental SMALLINT, " &
        "HeightForExpGraphic SMALLINT, PrimaryKey INTEGER PRIMARY KEY AUTOINCREMENT);" &
        "CREATE TABLE Reactants ([Reaction Name] VARCHAR(30), [Reactant Name] VARCHAR(100), [Emp Formula] VARCHAR(30), " &
        "[Emp FormulaRTF] TEXT, Equivalents VARCHAR(50), Density VARCHAR(50), [Dens Conc Wt] SMALLINT, [Solvent Vol] VARCHAR(50), " &
        "[Bind Solvent] SMALLINT, [Bind to Reactant] SMALLINT, [Solvent Name] VARCHAR(255), [Solvent Factor] REAL, [Mole Weight] DOUBLE, " &
        "millimoles REAL, milliliters REAL, grams REAL, [Solvent VolWt of Sol] SMALLINT, [Density of Solution] VARCHAR(50), " &
        "[VolWt of Solution] REAL, [Solvent Density] VARCHAR(50), [Include Reactant Volume] SMALLINT, [Include Solvent Volume] SMALLINT, " &
        "[Include Reactant Weight] SMALLINT, [Include Solvent Weight] SMALLINT, [Reactant Number] SMALLINT, " &
        "PrimaryKey INTEGER PRIMARY KEY AUTOINCREMENT, [Reaction PrimaryKey] INTEGER);" &
        "CREATE TABLE Products ([Reaction Name] VARCHAR(30), [Prod Name] VARCHAR(100), [Prod EmpFormula] VARCHAR(30), " &
        "[Prod EmpFormulaRTF] TEXT, [Prod Mol Wt] DOUBLE, Amount REAL, Equivalents VARCHAR(50), [Prod mmoles] REAL, Yield REAL, " &
        "[Theo Yield] REAL, [Product Number] SMALLINT, PrimaryKey INTEGER PRIMARY KEY AUTOINCREMENT, [Reaction PrimaryKey] INTEGER);" &
        "INSERT INTO Reactions ([Reaction Name], [Date], [Reaction No]) VALUES ('Rxn A', '2020-01-02 00:00:00', 1), ('Rxn B', '2020-02-03 00:00:00', 2);" &
        "INSERT INTO Reactants ([Reaction Name], [Reactant Name], [Reactant Number]) VALUES ('Rxn A', 'Water', 1), ('Rxn A', 'Ethanol', 2), " &
        "('Rxn B', 'Benzene', 1), ('Rxn B', 'Toluene', 1), ('Rxn X', 'Orphan', 1);" &
        "INSERT INTO Products ([Reaction Name], [Prod Name], [Product Number]) VALUES ('Rxn A', 'Ester', 1), ('Rxn B', 'Thing', 1), ('Rxn B', 'Thing2', 1);"

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so the GUID (in "N" form, hex digits
    ''' with no hyphens) gives every test its own folder, database and backup files.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "DatabaseRepairTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Backups are written beside this file, which is why the backup test puts its .bak in the same
    ''' folder.
    ''' </summary>
    Private ReadOnly Database As String = Path.Combine(Folder, "Notebook.cdb")
    ''' <summary>
    ''' Filled by the tests and emptied by Answer in the order dialogs appear: a DialogResult for
    ''' each message box and a path string for each open-file dialog. A dialog met while the queue
    ''' is empty, or while the wrong kind of value is at its head, makes Answer throw.
    ''' </summary>
    Private ReadOnly Answers As New Queue(Of Object)
    ''' <summary>
    ''' Holds one entry per dialog answered, in order, so tests can check which dialogs came up and
    ''' what they said.
    ''' </summary>
    Private ReadOnly Seen As New List(Of String)

    ''' <summary>
    ''' The empty file is in place before Execute names it as Data Source; then the whole schema and
    ''' its seed rows go in through one command.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.WriteAllBytes(Database, New Byte() {})
        Execute(Schema)
        ' LastReaction is reached without a qualifier, so it is not part of this test instance and
        ' its value survives from earlier tests. Resetting it keeps the duplicate-reactants test's
        ' assertions from depending on test order.
        LastReaction = 0
    End Sub

    ''' <summary>
    ''' Removes the folder with everything in it, including any .bak, .ba2 or .ba3 backups made
    ''' during the test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

    ' Runs SQL on the test database, or reads one value with it, through the program's own OleDbConnection.
    Private Function Execute(ByVal sql As String, Optional ByVal scalar As Boolean = False) As Object
        ' A new form is made only to borrow its OleDbConnection1, so the test database is read and
        ' written through the connection class the program itself uses. The Using disposes the
        ' form afterwards.
        Using form As New DatabaseRepairForm()
            Dim conn As DbConnection = form.OleDbConnection1
            conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Database & ";User Id=admin;Password=;"
            conn.Open()
            Dim cmd As DbCommand = conn.CreateCommand()
            cmd.CommandText = sql
            ' With scalar set, the first column of the first row comes back; a COUNT(*) arrives as
            ' a Long, which is why counts are compared with 1L, 2L and so on. Otherwise the number
            ' of rows changed is returned.
            Dim result As Object = If(scalar, cmd.ExecuteScalar(), cmd.ExecuteNonQuery())
            conn.Close()
            Return result
        End Using
    End Function

    ''' <summary>
    ''' Tells the dialog kinds apart by their shape, checked in this order. An InstructionsForm is
    ''' recorded with its ToolType and closed, and takes nothing from the queue. A form with an
    ''' "Open" button is taken for the open-file dialog, and any other modal form for a message box.
    ''' </summary>
    Private Sub Answer(ByVal dialog As Form)
        If TypeOf dialog Is InstructionsForm Then
            Seen.Add("Instructions: " & CType(dialog, InstructionsForm).ToolType.ToString())
            dialog.Close()
        ElseIf dialog.Controls.OfType(Of Button)().Any(Function(b) b.Text = "Open") Then
            Seen.Add("Open file")
            ' The file-name box is the first combo box whose style is DropDown (editable); the
            ' queued path is typed there before Open is clicked.
            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = CStr(Answers.Dequeue())
            dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
        Else
            ' The message text is read from the form's non-public msgbox_text field, so Seen holds
            ' exactly the text the program showed.
            Seen.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)))
            ' Setting DialogResult on a modal form closes it, and ShowDialog then returns that
            ' value to the program.
            dialog.DialogResult = CType(Answers.Dequeue(), DialogResult)
        End If
    End Sub

    ' Starts the program at Sub Main; once its window is up (the start-up dialogs answered), job runs on it and the
    ' window is closed. An error on the way fails the test. Only this thread's dialogs are answered (008's tests keep
    ' their program on a thread of its own).
    Private Sub RunProgram(ByVal job As Action(Of DatabaseRepairForm))
        ' started makes the job run once, however many later ticks find the window up.
        Dim started As Boolean = False
        Dim failure As Exception = Nothing
        ' Exceptions that reach Application.ThreadException from the program's message loops are
        ' kept here instead of being shown; If keeps only the first one.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) failure = If(failure, e.Exception)
        AddHandler Application.ThreadException, onError
        ' A WinForms timer ticks from this thread's message loop, which keeps running inside each
        ' modal dialog's loop. That is how it can answer the dialogs that block Main and the job.
        Using tick As New Timer With {.Interval = 50}
            AddHandler tick.Tick,
                Sub()
                    ' Only modal, visible forms of this thread count, and LastOrDefault takes the
                    ' one opened most recently, so a dialog opened over another is answered first.
                    ' Each tick answers at most one dialog; the next waits for a later tick.
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(
                        Function(f) Not f.InvokeRequired AndAlso f.Modal AndAlso f.Visible AndAlso Not TypeOf f Is DatabaseRepairForm)
                    If dialog IsNot Nothing Then
                        Answer(dialog)
                    ElseIf Not started AndAlso MainForm.Visible AndAlso MainForm.TopMost Then   ' Load ends by setting TopMost
                        started = True
                        ' Posted, not run in the tick: Mono fires no tick while one runs, and the job's dialogs need it.
                        MainForm.BeginInvoke(New MethodInvoker(
                            Sub()
                                Try
                                    ' Dialogs the job causes are answered by later ticks while the
                                    ' job waits in their modal loops.
                                    job(MainForm)
                                Catch ex As Exception
                                    ' Caught so the window is still closed and Main returns; the
                                    ' first failure, whether from the job or from the message
                                    ' loop, is the one reported.
                                    failure = If(failure, ex)
                                End Try
                                ' Closing the main window ends the message loop that Main runs,
                                ' which lets the call to Main return.
                                MainForm.Close()
                            End Sub))
                    End If
                End Sub
            ' Started before Main, since Main does not return until the window closes and the
            ' start-up dialogs come up before that.
            tick.Start()
            PublicRoutinesModule.Main()
        End Using
        ' Application.ThreadException is process-wide, so the handler is taken off before another
        ' test installs its own.
        RemoveHandler Application.ThreadException, onError
        ' Thrown after the timer is disposed, with the first failure kept as the inner exception.
        If failure IsNot Nothing Then Throw New Exception("Failed in the program run", failure)
    End Sub

    ' Start-up answers that open the test database without a backup.
    Private Sub QueueOpenAtStart()
        ' Given in start-up order: Yes to "Open a Database to repair?", No to the backup question,
        ' then the path for the open-file dialog.
        Answers.Enqueue(DialogResult.Yes)
        Answers.Enqueue(DialogResult.No)
        Answers.Enqueue(Database)
    End Sub

    <Fact>
    Public Sub Start_ShowsInstructionsAndAsksToOpen()
        ' No to the open question leaves the program without a database, so the Reactions table
        ' holds no rows.
        Answers.Enqueue(DialogResult.No)
        RunProgram(Sub(form)
                       Assert.Equal(0, form.Dataset_RxnReacPro1.Tables("Reactions").Rows.Count)
                   End Sub)
        ' The instructions box comes first, then the question, and no other dialog appears for the
        ' rest of the run.
        Assert.Equal({"Instructions: InitialProgramInstructions", "Open a Database to repair?"}, Seen)
    End Sub

    <Fact>
    Public Sub FileOpen_MakesTheNextBackupAndShowsTheThreeTablesWithTheirRecordLabels()
        ' With Notebook.bak already there, backups take the next names: the start-up backup
        ' becomes Notebook.ba2 and the one made by the menu open becomes Notebook.ba3.
        File.WriteAllText(Path.Combine(Folder, "Notebook.bak"), "older backup")
        ' Yes to opening, Yes to making a backup, then the path.
        Answers.Enqueue(DialogResult.Yes)
        Answers.Enqueue(DialogResult.Yes)
        Answers.Enqueue(Database)
        RunProgram(Sub(form)
                       Assert.True(File.Exists(Path.Combine(Folder, "Notebook.ba2")))
                       ' Queued before the click, since the click blocks in its dialogs until a
                       ' tick answers them: Yes to the backup, then the path.
                       Answers.Enqueue(DialogResult.Yes)
                       Answers.Enqueue(Database)
                       form.mnsFileOpenDatabase.PerformClick()
                       ' The seed rows give 2 reactions, 5 reactants and 3 products, and each grid
                       ' is on its first record after opening.
                       Assert.Equal("GALRIDEX - " & Database, form.Text)
                       Assert.Equal("Record 1 of 2", form.lblNoOfReactionRecords.Text)
                       Assert.Equal("Record 1 of 5", form.lblNoOfReactantRecords.Text)
                       Assert.Equal("Record 1 of 3", form.lblNoOfProductRecords.Text)
                       ' Rows come back in insertion order: Water is the first reactant and Thing2
                       ' the third product.
                       Assert.Equal("Water", form.dbgReactantsGrid.Rows(0).Cells("ReactantNameDataGridViewTextBoxColumn").Value)
                       Assert.Equal("Thing2", form.dbgProductsGrid.Rows(2).Cells("ProdNameDataGridViewTextBoxColumn").Value)
                   End Sub)
        ' Seen(0) is the instructions box and Seen(1) the open question, so the backup question is
        ' the third dialog, asked before the file dialog.
        Assert.Equal("Make a backup copy of the Database to repair?", Seen(2))
        ' The job writes nothing after the menu open, so its backup still holds the same bytes as
        ' the file.
        Assert.Equal(File.ReadAllBytes(Database), File.ReadAllBytes(Path.Combine(Folder, "Notebook.ba3")))
    End Sub

    ' Types a value into a grid cell and moves to the next row, as a user does, so the edit reaches the dataset.
    Private Shared Sub EditCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As String, ByVal value As String)
        ' Edits through the grid's own editing control, so the value is parsed and committed as
        ' typed input would be.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = value
        grid.EndEdit()
        ' Moving to the next row ends the row's edit and commits it to the dataset. row + 1 must
        ' exist; for the last data row it is the new-record row.
        grid.CurrentCell = grid.Rows(row + 1).Cells(column)
    End Sub

    ' Selects a grid row and presses Delete on it.
    Private Shared Sub DeleteRow(ByVal grid As DataGridView, ByVal row As Integer)
        ' Only the given row is left selected, so the Delete key removes just that row.
        grid.ClearSelection()
        grid.Rows(row).Selected = True
        ' ProcessDeleteKey is the grid's non-public handler for the Delete key, invoked by
        ' reflection so no keyboard input is needed.
        GetType(DataGridView).GetMethod("ProcessDeleteKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {Keys.Delete})
    End Sub

    <Fact>
    Public Sub EditedCell_IsWrittenBackByFileUpdateAndByTheUpdateButton()
        ' Checks both save commands: the File menu's Update Database and the Update button.
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       EditCell(form.dbgReactantsGrid, 1, "ReactantNameDataGridViewTextBoxColumn", "Methanol")
                       form.mnsFileUpdateDatabase.PerformClick()
                       ' Row 1 of the reactants grid is Rxn A's Ethanol, so exactly one Methanol
                       ' row should be in the file after the menu update.
                       Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Reactants WHERE [Reactant Name] = 'Methanol'", True))
                       EditCell(form.dbgReactionsGrid, 0, "SubjectDataGridViewTextBoxColumn", "Esterification")
                       form.cmdUpdate.PerformClick()
                       Assert.Equal("Esterification", Execute("SELECT Subject FROM Reactions WHERE [Reaction Name] = 'Rxn A'", True))
                       ' After the button's update, the dataset has no pending changes left.
                       Assert.False(form.Dataset_RxnReacPro1.HasChanges())
                   End Sub)
    End Sub

    <Fact>
    Public Sub RecordTypedOnTheNewRecordRow_IsWrittenByUpdate()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       ' After this check the Reactions grid holds no reactions, so row 0 is its
                       ' new-record row and the name typed there makes a new record.
                       form.cmdCheckForMissingReactions.PerformClick()
                       EditCell(form.dbgReactionsGrid, 0, "ReactionNameDataGridViewTextBoxColumn", "Rxn X")
                       form.cmdUpdate.PerformClick()
                   End Sub)
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Reactions WHERE [Reaction Name] = 'Rxn X'", True))
        ' The two seed reactions plus Rxn X make 3.
        Assert.Equal(3L, Execute("SELECT COUNT(*) FROM Reactions", True))
    End Sub

    <Fact>
    Public Sub ReturnOnTheLastRowThenUpdate_AddsNoRecord()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       ' Editing the last data row moves the current cell onto the new-record row.
                       ' Moving back to row 0 must not leave a record behind, so the count stays
                       ' at 2.
                       EditCell(form.dbgReactionsGrid, 1, "SubjectDataGridViewTextBoxColumn", "Esters")
                       form.dbgReactionsGrid.CurrentCell = form.dbgReactionsGrid.Rows(0).Cells(0)
                       form.cmdUpdate.PerformClick()
                   End Sub)
        Assert.Equal(2L, Execute("SELECT COUNT(*) FROM Reactions", True))
    End Sub

    <Fact>
    Public Sub LastRowDeleted_ThenAButtonTakesTheFocus_UpdateWritesTheDelete()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactionsGrid
                       ' Sets the form's non-public show_focus_cues field.
                       GetType(Control).GetField("show_focus_cues", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, True) ' as keys do
                       Grid.Focus()
                       Grid.CurrentCell = Grid.Rows(1).Cells(0)
                       ' Rxn B is row 1; the grid has focus and its current cell is on that row
                       ' when Delete is pressed.
                       DeleteRow(Grid, 1)
                       ' Focus moves from the grid to the button before the click, and the delete
                       ' must still reach the file.
                       form.cmdUpdate.Focus()
                       form.cmdUpdate.PerformClick()
                   End Sub)
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Reactions WHERE [Reaction Name] = 'Rxn B'", True))
    End Sub

    ' Presses a key on a grid, as its KeyDown (or its editing box's dialog key) does.
    Private Shared Sub Press(ByVal grid As DataGridView, ByVal key As Keys)
        ' ProcessDataGridViewKey is the grid's non-public key handler; calling it with a
        ' KeyEventArgs runs the same navigation and editing as a key press.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New KeyEventArgs(key)})
    End Sub

    ' Clicks a grid cell, as the mouse does.
    Private Shared Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer)
        ' With column -1 the rectangle is the row header's, which is how a whole row is selected.
        ' The point is 5 pixels in from the cell's top-left corner, so the cell has to be
        ' displayed for the click to land on it.
        Dim Cell As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        GetType(DataGridView).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, Cell.X + 5, Cell.Y + 5, 0)})
    End Sub

    ' Types characters as the keyboard does: each goes to the control that holds the focus (Mono's XplatUI.GetFocus).
    Private Shared Sub TypeKeys(ByVal text As String)
        ' XplatUI is an internal type of the System.Windows.Forms assembly; its non-public
        ' GetFocus returns the handle of the focused window.
        Dim GetFocus As MethodInfo = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", BindingFlags.Static Or BindingFlags.NonPublic)
        For Each Typed As Char In text
            ' Focus is read again for each character, since a typed character can start an edit
            ' and move focus into the grid's editing box.
            Dim Focused As Control = Control.FromHandle(CType(GetFocus.Invoke(Nothing, Nothing), IntPtr))
            ' The character code goes in as the message's wParam, and the message is handed
            ' straight to the focused control's WndProc.
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Focused, New Object() {Message.Create(Focused.Handle, &H102, New IntPtr(AscW(Typed)), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub MovesAlongTheNewRecordRow_BeforeTypingAndAfterACommittedRow_KeepItsRecords()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgProductsGrid
                       Grid.Focus()
                       ' Clicks into the new-record row and moves to column 2; Home then returns
                       ' to the first column before anything is typed.
                       ClickCell(Grid, Grid.NewRowIndex, 0)
                       ClickCell(Grid, Grid.NewRowIndex, 2)
                       Press(Grid, Keys.Home)
                       ' Four values are typed across the row, each committed by Tab, except the
                       ' last.
                       For Each Typed As String In {"Lost reaction", "4", "Biphenyl", "2"}
                           Grid.BeginEdit(True)
                           Grid.EditingControl.Text = Typed
                           ' "2" is the last value, so only it ends with Return.
                           Press(Grid, If(Typed = "2", Keys.Return, Keys.Tab))
                       Next
                       Press(Grid, Keys.Home)
                       ' A second new row is begun at column 2 after Home, with only the product
                       ' name typed.
                       ClickCell(Grid, Grid.NewRowIndex, 2)
                       Grid.BeginEdit(True)
                       Grid.EditingControl.Text = "Naphthalene"
                       Press(Grid, Keys.Tab)
                       form.cmdUpdate.Focus()
                       form.cmdUpdate.PerformClick()
                   End Sub)
        ' The three seed products plus the two typed rows make 5.
        Assert.Equal(5L, Execute("SELECT COUNT(*) FROM Products", True))
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Products WHERE [Reaction Name] = 'Lost reaction' AND [Prod Name] = 'Biphenyl'", True))
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Products WHERE [Prod Name] = 'Naphthalene'", True))
    End Sub

    <Fact>
    Public Sub NewRecordRowClickedTwiceWithNothingTyped_ThenAnotherRowDeleted_AddsNoRecord()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactionsGrid
                       Grid.Focus()
                       ' The second click lands on the cell that is already current.
                       ClickCell(Grid, Grid.NewRowIndex, 0)
                       ClickCell(Grid, Grid.NewRowIndex, 0)   ' its current cell again
                       ' Column -1 clicks the header of row 0 (Rxn A), selecting that row for
                       ' Delete.
                       ClickCell(Grid, 0, -1)   ' the first row's header
                       Press(Grid, Keys.Delete)
                       ' One data row plus the new-record row means the two clicks left no pending
                       ' row behind.
                       Assert.Equal(2, Grid.RowCount)
                       form.cmdUpdate.PerformClick()
                   End Sub)
        ' Only Rxn B remains once the delete is written.
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Reactions", True))
    End Sub

    <Fact>
    Public Sub TextRefusedInAnIntegerCellOfTheNewRecordRow_AddsNoRecord_AndTheRowTakesAValueAfter()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactionsGrid
                       Grid.Focus()
                       ' Column 1 is Reaction No, an INTEGER column, so the text typed next is
                       ' refused.
                       ClickCell(Grid, Grid.NewRowIndex, 1)   ' Reaction No
                       Grid.BeginEdit(True)
                       Grid.EditingControl.Text = "Rxn C"
                       Press(Grid, Keys.Tab)
                       ' The refused value leaves the row unwritten, so the file still holds only
                       ' the 2 seed reactions.
                       form.mnsFileUpdateDatabase.PerformClick()
                       Assert.Equal(2L, Execute("SELECT COUNT(*) FROM Reactions", True))
                       ' The editor is still open on the refused cell, so its text is replaced
                       ' without calling BeginEdit again.
                       Grid.EditingControl.Text = "3"
                       Press(Grid, Keys.Tab)
                       form.mnsFileUpdateDatabase.PerformClick()
                   End Sub)
        ' The row is written once a number is accepted.
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Reactions WHERE [Reaction No] = 3", True))
    End Sub

    <Fact>
    Public Sub F2OnTheNewRecordRow_LeftUntouchedByAClickAKeyOrTheFocus_AddsNoRecord()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactionsGrid
                       Grid.Focus()
                       ' F2 opens the editor on the new-record row, which is then left with
                       ' nothing typed in four ways: a click on another row, the Up key, Return,
                       ' and the focus moving to the button.
                       ClickCell(Grid, Grid.NewRowIndex, 2)   ' Subject
                       Press(Grid, Keys.F2)
                       ClickCell(Grid, 1, 2)   ' a click
                       ClickCell(Grid, Grid.NewRowIndex, 0)
                       Press(Grid, Keys.F2)
                       Press(Grid, Keys.Up)   ' a move
                       ClickCell(Grid, Grid.NewRowIndex, 0)
                       Press(Grid, Keys.F2)
                       Press(Grid, Keys.Return)
                       Press(Grid, Keys.F2)
                       form.cmdUpdate.Focus()   ' the focus leaves
                       ' The last click on row 0 leaves the new-record row before Update.
                       ClickCell(Grid, 0, 0)
                       form.cmdUpdate.PerformClick()
                   End Sub)
        ' None of the four ways adds a reaction, so the count stays at the seeded 2.
        Assert.Equal(2L, Execute("SELECT COUNT(*) FROM Reactions", True))
    End Sub

    <Fact>
    Public Sub EscapeInAnEditor_KeepsTheOldValue_AndTheKeysTypedAfterReachTheGrid()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactantsGrid
                       Grid.Focus()
                       ' Row 2 is Benzene; column 5 is Emp Formula, which the seed leaves null.
                       ClickCell(Grid, 2, 5)   ' Benzene's Emp Formula
                       Press(Grid, Keys.F2)
                       Grid.EditingControl.Text = "C7H8"
                       ' Escape throws away "C7H8", so the cell keeps its DBNull.
                       Press(Grid, Keys.Escape)
                       Assert.Equal(DBNull.Value, Grid.Rows(2).Cells(5).Value)
                       ' The characters go to whatever holds focus after Escape, and the grid
                       ' takes them as a new edit of the same cell.
                       TypeKeys("C6H6")
                       Press(Grid, Keys.Tab)
                       form.cmdUpdate.PerformClick()
                   End Sub)
        Assert.Equal("C6H6", Execute("SELECT [Emp Formula] FROM Reactants WHERE [Reactant Name] = 'Benzene'", True))
    End Sub

    ' A row committed by a click, then a row begun by a click into the new-record row (or typed after a value refused
    ' there and Escape): the row takes the key the database writes, so an edit of it before a Refresh is written.
    <Fact>
    Public Sub RowsBegunByAClickOrAfterEscape_TakeTheDatabasesKeys_AndTheirEditIsWritten()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       Dim Grid As DataGridView = form.dbgReactionsGrid
                       Grid.Focus()
                       ' Each name is typed into the new-record row's first cell, then a click on
                       ' row 1 commits it; both rows are written by the Update that follows.
                       For Each Typed As String In {"Rxn F", "Rxn H"}
                           ClickCell(Grid, Grid.NewRowIndex, 0)
                           TypeKeys(Typed)
                           ClickCell(Grid, 1, 1)
                       Next
                       form.cmdUpdate.PerformClick()
                       ' Rows 0 and 1 are the seeds, so Rxn H is row 3. Its Subject edit is
                       ' written only if the row took the key the database gave it.
                       ClickCell(Grid, 3, 2)   ' Rxn H's Subject
                       TypeKeys("Lab 5")
                       ClickCell(Grid, 1, 1)
                       form.cmdUpdate.PerformClick()
                       Grid = form.dbgReactantsGrid
                       Grid.Focus()
                       ' Column 1 here is Reaction PrimaryKey, an INTEGER column, so "Rxn C" is
                       ' refused and Escape then cancels it.
                       ClickCell(Grid, Grid.NewRowIndex, 1)   ' Reaction PrimaryKey
                       TypeKeys("Rxn C")
                       Press(Grid, Keys.Tab)
                       Press(Grid, Keys.Escape)
                       ' Typed after Escape, the three values fill Reaction PrimaryKey, Reactant
                       ' Name and Reactant Number, as the final assertion checks.
                       For Each Typed As String In {"7", "Anisole", "4"}
                           TypeKeys(Typed)
                           Press(Grid, Keys.Tab)
                       Next
                       ClickCell(Grid, 1, 1)
                       form.cmdUpdate.PerformClick()
                       ' The five seed reactants are rows 0 to 4, so the new Anisole row is row 5.
                       ClickCell(Grid, 5, 2)   ' Anisole
                       TypeKeys("Phenol")
                       ClickCell(Grid, 1, 1)
                       form.cmdUpdate.PerformClick()
                   End Sub)
        Assert.Equal("Lab 5", Execute("SELECT Subject FROM Reactions WHERE [Reaction Name] = 'Rxn H'", True))
        Assert.Equal(1L, Execute("SELECT COUNT(*) FROM Reactants WHERE [Reactant Name] = 'Phenol' AND [Reaction PrimaryKey] = 7 AND [Reactant Number] = 4", True))
    End Sub

    <Fact>
    Public Sub CheckForMissingReactions_ShowsTheOrphansAndFindsNoneOnceTheyAreDeleted()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       ' Only reactants whose reaction name has no Reactions row are shown, which
                       ' leaves Rxn X's 'Orphan' row.
                       form.cmdCheckForMissingReactions.PerformClick()
                       Assert.Equal("Instructions: CheckForMissingReactions", Seen.Last())
                       Assert.Equal(1, form.Dataset_RxnReacPro1.Tables("Reactants").Rows.Count)
                       Assert.Equal("Orphan", form.dbgReactantsGrid.Rows(0).Cells("ReactantNameDataGridViewTextBoxColumn").Value)
                       Assert.Equal("Record 1 of 1", form.lblNoOfReactantRecords.Text)
                       Assert.Equal(1, form.dbgProductsGrid.RowCount)   ' only the new-record row: no pending row was added

                       ' Deleting the orphan and updating removes it from the file, so a second
                       ' check finds nothing.
                       DeleteRow(form.dbgReactantsGrid, 0)
                       form.cmdUpdate.PerformClick()
                       ' OK answers the message box that reports no findings.
                       Answers.Enqueue(DialogResult.OK)
                       form.mnsToolsCheckforMissingReactions.PerformClick()
                       Assert.Equal("No missing Reactions found.", Seen.Last())
                   End Sub)
        Assert.Equal(0L, Execute("SELECT COUNT(*) FROM Reactants WHERE [Reaction Name] = 'Rxn X'", True))
    End Sub

    <Fact>
    Public Sub CheckForMissingReactions_FindsNoneWhereThereAreNoReactants()
        ' With no reactants at all, the check still reports none missing.
        Execute("DELETE FROM Reactants")
        QueueOpenAtStart()
        Answers.Enqueue(DialogResult.OK)
        RunProgram(Sub(form)
                       form.mnsToolsCheckforMissingReactions.PerformClick()
                       Assert.Equal("No missing Reactions found.", Seen.Last())
                   End Sub)
    End Sub

    <Fact>
    Public Sub CheckForDuplicateReactants_ShowsTheReactionAndResumesThereOnceFixed()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       ' Rxn B's Benzene and Toluene share Reactant Number 1, so the check shows
                       ' those two.
                       form.cmdCheckForDuplicateReactants.PerformClick()
                       Assert.Equal("Instructions: CheckForDuplicateReactants", Seen.Last())
                       ' LastReaction is 1 while the duplicate is shown and goes back to 0 once a
                       ' check finds none.
                       Assert.Equal(1, LastReaction)
                       Assert.Equal({"Benzene", "Toluene"}, form.dbgReactantsGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("ReactantNameDataGridViewTextBoxColumn").Value)))

                       ' Deleting Toluene leaves Rxn B with one reactant numbered 1.
                       DeleteRow(form.dbgReactantsGrid, 1)
                       form.mnsFileUpdateDatabase.PerformClick()
                       Answers.Enqueue(DialogResult.OK)
                       form.mnsToolsCheckforDuplicateReactants.PerformClick()
                       Assert.Equal("No Duplicate Reactants Found", Seen.Last())
                       Assert.Equal(0, LastReaction)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CheckForDuplicateProducts_ShowsTheReactionWithRepeatedProductNumbers()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       form.mnsToolsCheckforDuplicateProducts.PerformClick()
                       Assert.Equal("Instructions: CheckForDuplicateProducts", Seen.Last())
                       ' Rxn B's Thing and Thing2 share Product Number 1, so the grid holds those
                       ' 2 rows.
                       Assert.Equal("Record 1 of 2", form.lblNoOfProductRecords.Text)
                       Assert.Equal("Rxn B", form.dbgProductsGrid.Rows(1).Cells("ReactionNameDataGridViewTextBoxColumn2").Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Refresh_ReadsRowsAddedToTheDatabaseSinceItOpened()
        QueueOpenAtStart()
        RunProgram(Sub(form)
                       ' Inserted through a separate connection while the program has the file
                       ' open.
                       Execute("INSERT INTO Reactions ([Reaction Name]) VALUES ('Rxn C')")
                       form.cmdRefreshDatabase.PerformClick()
                       ' The 2 seed reactions plus Rxn C make 3, with the new one last.
                       Assert.Equal("Record 1 of 3", form.lblNoOfReactionRecords.Text)
                       Assert.Equal("Rxn C", form.dbgReactionsGrid.Rows(2).Cells("ReactionNameDataGridViewTextBoxColumn").Value)
                   End Sub)
    End Sub

    <Fact>
    Public Sub HelpItems_ShowTheirInstructions()
        ' No at start, so only the help items add dialogs after the first two.
        Answers.Enqueue(DialogResult.No)
        RunProgram(Sub(form)
                       form.mnsHelpProgramOverview.PerformClick()
                       form.mnsHelpCheckForMissingReaction.PerformClick()
                       form.mnsHelpCheckForDuplicateReactants.PerformClick()
                       form.mnsHelpCheckForDuplicateProducts.PerformClick()
                   End Sub)
        ' Skip(2) drops the start-up instructions and the open question. Each help item shows the
        ' instructions box for its ToolType, and the overview item uses
        ' InitialProgramInstructions.
        Assert.Equal({"Instructions: InitialProgramInstructions", "Instructions: CheckForMissingReactions",
                      "Instructions: CheckForDuplicateReactants", "Instructions: CheckForDuplicateProducts"}, Seen.Skip(2))
    End Sub

    ' Exit ends the whole process, so it runs in a child process (Mono's csharp shell) on the built program.
    <Fact>
    Public Sub FileExit_EndsTheProgram()
        ' The location of the built program assembly, passed to the child shell as a reference.
        Dim exe As String = GetType(DatabaseRepairForm).Assembly.Location
        ' mnsFileExit is a non-public property, so the script reaches it by reflection; the line
        ' after the click prints only if the process is still alive.
        Dim script As String = "var f = new DatabaseRepair.DatabaseRepairForm(); " &
            "((System.Windows.Forms.ToolStripMenuItem)typeof(DatabaseRepair.DatabaseRepairForm).GetProperty(""mnsFileExit"", " &
            "System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(f)).PerformClick(); " &
            "System.Console.WriteLine(""still running"");"
        ' -e runs the script in Mono's csharp shell, and output is redirected so the test can read
        ' what it printed.
        Dim start As New ProcessStartInfo("csharp", "-r:""" & exe & """ -r:System.Windows.Forms -e '" & script & "'") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using child As Process = Process.Start(start)
            ' Output is read to its end before waiting, so a full pipe cannot keep the child from
            ' exiting.
            Dim output As String = child.StandardOutput.ReadToEnd()
            ' Gives the child 60 seconds to end, then expects exit code 0 and no "still running"
            ' line.
            Assert.True(child.WaitForExit(60000))
            Assert.Equal(0, child.ExitCode)
            Assert.DoesNotContain("still running", output)
        End Using
    End Sub

End Class

' The program runs its own message loops, so its tests run alone, not beside other tests' forms.
<CollectionDefinition("DatabaseRepair program", DisableParallelization:=True)>
Public Class DatabaseRepairProgramCollection
End Class
