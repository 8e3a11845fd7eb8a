Imports System.Data.Common
Imports System.Data

''' <summary>
''' Each test fills a new database with four reactions, opens it through File &gt; Open Database and
''' reads the find numbers back from the Reactions table to see what was found and in what order.
''' </summary>
Public Class FindJobsTests

    ' The filled database: 1 Aspirin (reactants salicylic acid, acetic acid anhydride), 2 Grignard,
    ' 3 Ester 50% run (reactant acetic acid, product ethyl acetate), 4 Bromination (Br2 -> C7H7Br).

    <Fact>
    Public Sub FindRecord_ReactantName_NumbersEachFoundRecordOnce()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindReactant")
        ' Numbers follow reaction name order, not key order: Aspirin gets 1 and Ester 50% run 2.
        Answering(Sub() Window.mnsDataConFindRecord.PerformClick(), FindAnswer("acid", "optReactantName", "optFindText"))
        ' Aspirin has two "acid" reactants but is found once.
        Assert.Equal({"1|1", "2|", "3|2", "4|"}, FindNumbers("FindReactant"))
        OnUiThread(Sub()
                       Assert.Equal("Aspirin", Window.etbRxnName.Text)
                       Assert.Equal("Find: 1 of 2", Window.lblFindNav.Text)
                       ' The description label shows the LIKE clause the Find dialog built, with
                       ' the typed text wrapped in % for a Find Text search.
                       Assert.Equal("[Reactant Name] LIKE '%acid%'", Window.lblzFind_SearchListDescrition.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FindRecord_NothingFound_SaysSoAndClearsTheNumbers()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindNothing")
        Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("acid", "optReactantName", "optFindText"))
        ' Messages from the first find are cleared so the check reads only what the failed search
        ' reported.
        Messages.Clear()
        Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("nothing", "optRecordName", "optFindText"))
        Assert.Contains("No Records Found", Messages)
        ' The failed search also wipes the numbers the first find set, and FindRecordCount drops
        ' to 0.
        Assert.Equal({"1|", "2|", "3|", "4|"}, FindNumbers("FindNothing"))
        OnUiThread(Sub() Assert.Equal(0, Galridex.FindRecordCount))
    End Sub

    <Fact>
    Public Sub FindRecord_TextWholeWordAndExplicitSearches_BuildTheirLike()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindKinds")
        ' Found runs one find and returns only the records that got a number, joined by commas,
        ' for example 2|2,4|1.
        Dim Found As Func(Of String, String, String, String) =
            Function(Text, Field, Kind)
                Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer(Text, Field, Kind))
                Return String.Join(",", FindNumbers("FindKinds").Where(Function(r) Not r.EndsWith("|")))
            End Function
        ' Find Text takes % literally: only the record named "Ester 50% run".
        Assert.Equal("3|1", Found("50%", "optRecordName", "optFindText"))
        ' The typed % is escaped as [%] inside the LIKE, so it matches a literal percent sign.
        OnUiThread(Sub() Assert.Equal("[Reaction Name] LIKE '%50[%]%'", Window.lblzFind_SearchListDescrition.Text))
        ' Find Text finds part of a word; Whole Word only a word between spaces.
        Assert.Equal("2|2,4|1", Found("brom", "optExperimental", "optFindText"))
        ' Neither write-up has brom standing alone: Grignard has bromide and Bromination has
        ' bromine, so the whole-word search finds nothing.
        Assert.Equal("", Found("brom", "optExperimental", "optMatchWholeWord"))
        Assert.Equal("4|1", Found("bromine", "optExperimental", "optMatchWholeWord"))
        ' An explicit search is the LIKE pattern as typed.
        Assert.Equal("4|1", Found("C%Br", "optProductMF", "optExplicitSearch"))
        OnUiThread(Sub() Assert.Equal("[Prod EmpFormula] LIKE 'C%Br'", Window.lblzFind_SearchListDescrition.Text))
        Assert.Equal("3|1", Found("ethyl", "optProductName", "optFindText"))
        Assert.Equal("2|1", Found("Mg", "optReactantMF", "optFindText"))
        ' Upper-case ESTERIFICATION still matches the lower-case subjects of records 1 and 3,
        ' numbered by name.
        Assert.Equal("1|1,3|2", Found("ESTERIFICATION", "optSubject", "optFindText"))
    End Sub

    <Fact>
    Public Sub FindMoves_StepThroughTheFoundRecords()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindMoves")
        ' The letter a occurs in Aspirin, Bromination and Grignard but not Ester 50% run, so three
        ' records are numbered in name order.
        Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("a", "optRecordName", "optFindText"))
        Dim Shown As Func(Of String) = Function()
                                           Dim Text As String = Nothing
                                           OnUiThread(Sub() Text = Window.etbRxnName.Text & " " & Window.lblFindNav.Text)
                                           Return Text
                                       End Function
        ' OnKeyDown is protected, so Key invokes it on the window through reflection inside
        ' Answering, as a key press on the form would.
        Dim Key As Action(Of Keys) = Sub(KeyData) Answering(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Window, New Object() {New KeyEventArgs(KeyData)}))
        Assert.Equal("Aspirin Find: 1 of 3", Shown())
        Answering(Sub() Window.cmdFindNext.PerformClick())
        Assert.Equal("Bromination Find: 2 of 3", Shown())
        Answering(Sub() Window.mnsDataConFindLast.PerformClick())
        Assert.Equal("Grignard Find: 3 of 3", Shown())
        Answering(Sub() Window.cmdFindNext.PerformClick())
        ' Next at the last found record stays there and does not wrap; Prev at the first does the
        ' same at the other end.
        Assert.Equal("Grignard Find: 3 of 3", Shown())
        ' Ctrl+Left steps back one found record and Ctrl+Shift+Left jumps to the first.
        Key(Keys.Control Or Keys.Left)
        Assert.Equal("Bromination Find: 2 of 3", Shown())
        Key(Keys.Control Or Keys.Shift Or Keys.Left)
        Assert.Equal("Aspirin Find: 1 of 3", Shown())
        Answering(Sub() Window.mnsDataConFindPrev.PerformClick())
        Assert.Equal("Aspirin Find: 1 of 3", Shown())
    End Sub

    <Fact>
    Public Sub QueryBuilder_RunsShowsSavesAndReadsAQuery()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindQuery")
        Dim Folder As String = TempFolder()
        ' Only Ester 50% run both starts with E and has an acid reactant, acetic acid.
        Dim QueryText As String = "[Record Name] Like 'E%' And [Reactant Name] Like '%acid%'"
        Dim Builder As Galridex.QueryBuilder = Galridex.QueryBuilderForm
        Try
            Answering(Sub()
                          Window.mnsToolsQueryBuilder.PerformClick()
                          Builder.txtQueryString.Text = QueryText
                          Builder.cmdRunQuery.PerformClick()
                          Builder.cmdShowQuery.PerformClick()
                      End Sub)
            Assert.Equal({"1|", "2|", "3|1", "4|"}, FindNumbers("FindQuery"))
            OnUiThread(Sub()
                           Assert.Equal("Ester 50% run", Window.etbRxnName.Text)
                           ' Show Query opens a SQL text form; the newest is taken, and its SQL
                           ' joins Products and turns [Record Name] into Reactions.[Reaction
                           ' Name].
                           Dim Sql As Galridex.SQLQueryString = Application.OpenForms.OfType(Of Galridex.SQLQueryString)().Last()
                           Assert.Contains("INNER JOIN Products ON Reactions.[Reaction Name] = Products.[Reaction Name] WHERE Reactions.[Reaction Name] Like 'E%' And [Reactant Name] Like '%acid%' ORDER BY Reactions.[Reaction Name]", Sql.txtSQLQueryString.Text)
                           Sql.Close()
                       End Sub)
            Dim QueryFile As String = Path.Combine(Folder, "query.txt")
            Answering(Sub() Builder.cmdSaveQuery.PerformClick(), FileAnswer(QueryFile))
            ' Save writes the query as the file's first line; reading it into the emptied box
            ' brings back the same text.
            Assert.Equal(QueryText, File.ReadAllLines(QueryFile)(0))
            Answering(Sub()
                          Builder.txtQueryString.Text = ""
                          Builder.cmdReadQuery.PerformClick()
                      End Sub, FileAnswer(QueryFile))
            OnUiThread(Sub() Assert.Equal(QueryText, Builder.txtQueryString.Text))
        Finally
            ' The builder is hidden, not closed, since the same QueryBuilderForm serves the other
            ' tests here; the temp folder is deleted too.
            OnUiThread(Sub() Builder.Hide())
            Directory.Delete(Folder, True)
        End Try
    End Sub

    ''' <summary>[Date] conditions compare dates (the records are dated 1 to 4 January 2020), not the text of the dates.</summary>
    <Theory>
    <InlineData("[Date] >= 1/3/2020", "1|,2|,3|2,4|1")>
    <InlineData("[Date] Between 1/2/2020 And 01/03/20", "1|,2|2,3|1,4|")>
    Public Sub QueryBuilder_DateConditions_CompareDates(ByVal QueryText As String, ByVal Expected As String)
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindDates")
        Dim Builder As Galridex.QueryBuilder = Galridex.QueryBuilderForm
        Try
            Answering(Sub()
                          Window.mnsToolsQueryBuilder.PerformClick()
                          Builder.txtQueryString.Text = QueryText
                          Builder.cmdRunQuery.PerformClick()
                      End Sub)
            ' With each date's day equal to the key, >= 1/3/2020 keeps records 3 and 4, numbered
            ' Bromination 1 and Ester 50% run 2 by name; the Between range keeps 2 and 3, with
            ' 01/03/20 read as 2020.
            Assert.Equal(Expected, String.Join(",", FindNumbers("FindDates")))
        Finally
            OnUiThread(Sub() Builder.Hide())
        End Try
    End Sub

    <Fact>
    Public Sub FindDialog_Advanced_OpensTheQueryBuilder()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindAdvanced")
        Answering(Sub()
                      Window.cmdFind.PerformClick()
                      Assert.True(Galridex.QueryBuilderForm.Visible)
                      ' The Find dialog is answered with Advanced Search after the tick; once
                      ' cmdFind's click returns the builder must be showing, and it is hidden
                      ' again.
                      Galridex.QueryBuilderForm.Hide()
                  End Sub,
                  Function(Dialog As Form) Dialog.Name = "Find" AndAlso Later(Dialog, Sub() ClickButton(Dialog, "cmdAdvancedSearch")))
    End Sub

    <Fact>
    Public Sub SearchLists_RunAQueryIntoListOneAndReadItsFileIntoListTwo()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindLists")
        Dim Folder As String = TempFolder()
        Dim ListFile As String = Path.Combine(Folder, "list1.txt")
        Dim Lists As Galridex.FindLists = Nothing
        Try
            Answering(Sub()
                          Window.mnsToolsQueryBuilder.PerformClick()
                          ' Br appears in the reactant formulas of Grignard and Bromination and in
                          ' Bromination's product, so two records match.
                          Galridex.QueryBuilderForm.txtQueryString.Text = "[Emp Formula] Like '%Br%' Or [Prod EmpFormula] Like '%Br%'"
                          Window.mnsToolsShowSearchLists.PerformClick()
                          Lists = Galridex.FindListForm
                          ' List 1 numbers them by name, Bromination 1 and Grignard 2, and Find
                          ' Next moves to Grignard.
                          Lists.cmdRunQuery1.PerformClick()
                          Assert.Equal("List1: 1 of 2", Lists.lblNav1.Text)
                          Lists.cmdFindNext1.PerformClick()
                          Assert.Equal("Grignard", Window.etbRxnName.Text)
                      End Sub)
            ' Two columns come back per row, so each entry is key|list1|list2; list 2 is still
            ' empty.
            Assert.Equal({"1||", "2|2|", "3||", "4|1|"}, FindNumbers("FindLists", "[Find List1 No], [Find List2 No]"))
            Answering(Sub() Lists.cmdSave1.PerformClick(), FileAnswer(ListFile))
            Messages.Clear()
            Answering(Sub()
                          Lists.cmdRead2.PerformClick()
                          ' The file's first line becomes list 2's description, and list 2 takes
                          ' the same numbers as list 1.
                          Assert.Equal("[Emp Formula] Like '%Br%' Or [Prod EmpFormula] Like '%Br%'", Lists.txtDescription2.Text)
                          Lists.cmdTable1.PerformClick()
                          Assert.Equal("2 records", Application.OpenForms.OfType(Of Galridex.RecordsList)().Last().lblRecordCount.Text)
                          ' Table 2 answers with a message that list 2 was read in from a file,
                          ' which is checked below.
                          Lists.cmdTable2.PerformClick()
                      End Sub, FileAnswer(ListFile))
            Assert.Equal({"1||", "2|2|2", "3||", "4|1|1"}, FindNumbers("FindLists", "[Find List1 No], [Find List2 No]"))
            Assert.Contains(Messages, Function(m) m.StartsWith("Search List 2 was read in from a file"))
        Finally
            OnUiThread(Sub()
                           ' The lists and any records tables are closed and the builder hidden so
                           ' no form carries over; ToList copies OpenForms before closing changes
                           ' it.
                           If Lists IsNot Nothing Then Lists.Close()
                           Galridex.QueryBuilderForm.Hide()
                           For Each Table As Form In Application.OpenForms.OfType(Of Galridex.RecordsList)().ToList()
                               Table.Close()
                           Next
                       End Sub)
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub FindListFile_SavedAndReadBack_RenumbersTheRecords()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindFile")
        Dim Folder As String = TempFolder()
        Dim ListFile As String = Path.Combine(Folder, "found.txt")
        Try
            Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("a", "optRecordName", "optFindText"))
            Answering(Sub() Window.mnsToolsSaveFindSearchList.PerformClick(), FileAnswer(ListFile))
            ' The file holds the description, then each found record's key in find order, 1, 4 and
            ' 2, with a separator line before, between and after them.
            Assert.Equal({"[Reaction Name] LIKE '%a%'", "= = = = = =", "1", "= = = = = =", "4", "= = = = = =", "2", "= = = = = ="}, File.ReadAllLines(ListFile))
            ' A different find, for Mg, renumbers the records first so the file has numbers to
            ' replace.
            Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("Mg", "optReactantMF", "optFindText"))
            Answering(Sub() Window.mnsToolsReadFindSearchList.PerformClick(), FileAnswer(ListFile))
            ' Reading the file restores the saved order: key 1 gets 1, key 4 gets 2, key 2 gets 3
            ' and key 3 none.
            Assert.Equal({"1|1", "2|3", "3|", "4|2"}, FindNumbers("FindFile"))
            OnUiThread(Sub() Assert.Equal("Aspirin Find: 1 of 3", Window.etbRxnName.Text & " " & Window.lblFindNav.Text))
            ' A list read from a file has no table to show.
            Messages.Clear()
            Answering(Sub() Window.mnsDataConShowFindListTable.PerformClick())
            Assert.Contains(Messages, Function(m) m.StartsWith("The Find/Search List was read in from a file"))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ShowFindListTable_ListsTheFoundRecords()
        Dim Window As Galridex.mdiOpeningForm = OpenFilled("FindTable")
        Answering(Sub() Window.cmdFind.PerformClick(), FindAnswer("acid", "optReactantName", "optFindText"))
        OnUiThread(Sub()
                       Window.mnsDataConShowFindListTable.PerformClick()
                       Dim Table As Galridex.RecordsList = Application.OpenForms.OfType(Of Galridex.RecordsList)().Last()
                       Assert.Equal("Records List - Find List", Table.Text)
                       ' The grid's new row is skipped; the rows are Aspirin and Ester 50% run,
                       ' the records with an acid reactant.
                       Assert.Equal({"Aspirin", "Ester 50% run"}, Table.dgvRecords.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Reaction Name").Value)))
                       Table.Close()
                   End Sub)
    End Sub

    ''' <summary>Each reaction's PrimaryKey and find number(s), as "key|number".</summary>
    Private Shared Function FindNumbers(ByVal Name As String, Optional ByVal Columns As String = "[Find No]") As List(Of String)
        ' Columns is spliced into the SELECT as given, so callers pass bracketed names; rows come
        ' back in PrimaryKey order.
        Return Query(Name, "SELECT PrimaryKey, " & Columns & " FROM Reactions ORDER BY PrimaryKey")
    End Function

    Private Shared Function TempFolder() As String
        ' A GUID in N form gives each call its own folder under the temp path.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "FindJobs_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>Answers a file dialog with this file.</summary>
    Private Shared Function FileAnswer(ByVal FileName As String) As Func(Of Form, Boolean)
        Return Function(Dialog As Form)
                   ' A file dialog is known by a box of exactly the ComboBox type with DropDown
                   ' style; any other dialog is left to the other answers.
                   Dim NameBox As ComboBox = AllControls(Dialog).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   If NameBox Is Nothing Then Return False
                   Return Later(Dialog, Sub()
                                            NameBox.Text = FileName
                                            ' Open is tried only when clicking Save reports no
                                            ' such button, so one answer serves both save and open
                                            ' dialogs.
                                            If Not ClickButton(Dialog, "Save") Then ClickButton(Dialog, "Open")
                                        End Sub)
               End Function
    End Function

    ''' <summary>Opens a filled database through File > Open Database (server ".", then the database name).</summary>
    Private Shared Function OpenFilled(ByVal Name As String) As Galridex.mdiOpeningForm
        Messages.Clear()
        Dim Window As Galridex.mdiOpeningForm = MainWindow()
        FilledDatabase(Name)
        Answering(Sub() Window.mnsFileOpenDatabase.PerformClick(),
                  Function(Dialog As Form)
                      ' The message is dismissed with cmdOK after the tick; unnamed dialogs with a
                      ' TextBox are taken as the input boxes.
                      If Dialog.Name = "OpenSQL_DB_Message" Then Return Later(Dialog, Sub() ClickButton(Dialog, "cmdOK"))
                      Dim Box As TextBox = AllControls(Dialog).OfType(Of TextBox)().FirstOrDefault()
                      If Box Is Nothing OrElse Dialog.Name <> "" Then Return False
                      Return Later(Dialog, Sub()
                                               ' A box already reading . is accepted for the
                                               ' server; any other gets the database name.
                                               If Box.Text <> "." Then Box.Text = Name
                                               ClickButton(Dialog, "OK")
                                           End Sub)
                  End Function)
        Return Window
    End Function

    ''' <summary>Answers the Find dialog: the text, the field and the kind of search, then OK.</summary>
    Private Shared Function FindAnswer(ByVal Text As String, ByVal Field As String, ByVal Kind As String) As Func(Of Form, Boolean)
        Return Function(Dialog As Form)
                   If Dialog.Name <> "Find" Then Return False
                   Return Later(Dialog, Sub()
                                            Dim FindForm As Galridex.Find = CType(Dialog, Galridex.Find)
                                            FindForm.txtInputText.Text = Text
                                            ' Controls.Find searches nested controls by name, and
                                            ' indexing 0 throws when the named option is absent.
                                            CType(FindForm.Controls.Find(Field, True)(0), RadioButton).Checked = True
                                            CType(FindForm.Controls.Find(Kind, True)(0), RadioButton).Checked = True
                                            ClickButton(Dialog, "cmdOK")
                                        End Sub)
               End Function
    End Function

    Private Shared Function StandInConnection(ByVal Name As String) As DbConnection
        ' The connection type is looked up by name in the program's own assembly, not in
        ' System.Data, and made with a catalog named after the database.
        Dim ConnectionType As Type = GetType(Galridex.mdiOpeningForm).Assembly.GetType("System.Data.SqlClient.SqlConnection")
        Return CType(Activator.CreateInstance(ConnectionType, "Data Source=.;Initial Catalog=" & Name), DbConnection)
    End Function

    ''' <summary>
    ''' Dialogs with an answer queued for their current showing.
    ''' </summary>
    Private Shared ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>Answers a dialog once a showing, after the answering timer's tick has returned (the answer may open further dialogs).</summary>
    Private Shared Function Later(ByVal Dialog As Form, ByVal Answer As Action) As Boolean
        ' Add returns False for a dialog already queued, so the answer is posted once per showing;
        ' the return is always True.
        If Answered.Add(Dialog) Then
            ' Forget is hooked so that hiding the dialog makes it answerable again when it is next
            ' shown.
            AddHandler Dialog.VisibleChanged, AddressOf Forget
            Dialog.BeginInvoke(New MethodInvoker(Sub() Answer()))
        End If
        Return True
    End Function

    Private Shared Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Dim Dialog As Form = CType(sender, Form)
        ' Becoming visible is ignored; only hiding ends a showing.
        If Dialog.Visible Then Exit Sub
        Answered.Remove(Dialog)
        RemoveHandler Dialog.VisibleChanged, AddressOf Forget
    End Sub

    ''' <summary>
    ''' Depth-first: each child comes before its own children.
    ''' </summary>
    Private Shared Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        For Each Child As Control In Parent.Controls
            Found.Add(Child)
            Found.AddRange(AllControls(Child))
        Next
        Return Found
    End Function

    ''' <summary>A database made from the template holding four reactions with reactants and products, written through the SQL Server stand-in.</summary>
    Private Shared Function FilledDatabase(ByVal Name As String) As String
        NewDatabase(Name)
        Using Connection As DbConnection = StandInConnection(Name)
            Connection.Open()
            Using Clear As DbCommand = Connection.CreateCommand()
                Clear.CommandText = "DELETE FROM Reactions" ' the template's "Enter Name" record
                Clear.ExecuteNonQuery()
            End Using
            Dim Reactions As Object()() = {
                New Object() {1, "Aspirin", "esterification of salicylic acid", "Heat salicylic acid with acetic anhydride."},
                New Object() {2, "Grignard", "carbon carbon bond", "Add the bromide to magnesium turnings."},
                New Object() {3, "Ester 50% run", "esterification", "Reflux the acid in ethanol."},
                New Object() {4, "Bromination", "halogenation", "Add bromine dropwise."}}
            ' Each reaction's key also serves as its number and as the January day of its date.
            For Each R As Object() In Reactions
                Insert(Connection, "Reactions", "PrimaryKey", R(0), "[Reaction Name]", R(1), "Subject", R(2), "Experimental", R(3),
                       "[No of Reactants]", 2, "[No of Products]", 1, "[Reaction No]", R(0), "[Date]", New DateTime(2020, 1, CInt(R(0))))
            Next
            Dim Reactants As Object()() = {
                New Object() {1, "Aspirin", "salicylic acid", "C7H6O3"}, New Object() {2, "Aspirin", "acetic acid anhydride", "C4H6O3"},
                New Object() {3, "Grignard", "bromobenzene", "C6H5Br"}, New Object() {4, "Grignard", "magnesium", "Mg"},
                New Object() {5, "Ester 50% run", "acetic acid", "C2H4O2"}, New Object() {6, "Ester 50% run", "ethanol", "C2H6O"},
                New Object() {7, "Bromination", "toluene", "C7H8"}, New Object() {8, "Bromination", "bromine", "Br2"}}
            For Each R As Object() In Reactants
                ' Reactant keys run 1 to 8 in pairs: (k + 1) \ 2 gives the reaction key, so 3 and
                ' 4 both go to 2, and (k + 1) Mod 2 numbers them 0 and 1.
                Insert(Connection, "Reactants", "PrimaryKey", R(0), "[Reaction Name]", R(1), "[Reactant Name]", R(2), "[Emp Formula]", R(3),
                       "[Reactant Number]", (CInt(R(0)) + 1) Mod 2, "[Reaction PrimaryKey]", (CInt(R(0)) + 1) \ 2)
            Next
            Dim Products As Object()() = {
                New Object() {1, "Aspirin", "aspirin", "C9H8O4"}, New Object() {2, "Grignard", "biphenyl", "C12H10"},
                New Object() {3, "Ester 50% run", "ethyl acetate", "C4H8O2"}, New Object() {4, "Bromination", "bromotoluene", "C7H7Br"}}
            For Each R As Object() In Products
                ' Each reaction has one product, number 0, whose key equals the reaction key.
                Insert(Connection, "Products", "PrimaryKey", R(0), "[Reaction Name]", R(1), "[Prod Name]", R(2), "[Prod EmpFormula]", R(3),
                       "[Product Number]", 0, "[Reaction PrimaryKey]", R(0))
            Next
        End Using
        Return Name
    End Function

    Private Shared Sub Insert(ByVal Connection As DbConnection, ByVal Table As String, ByVal ParamArray NamesAndValues() As Object)
        Using Command As DbCommand = Connection.CreateCommand()
            Dim Names As New List(Of String)
            ' Names and values alternate; an odd count fails on the missing value.
            For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
                Dim Parameter As DbParameter = Command.CreateParameter()
                ' Parameter names use the index of the column name, so they run @p0, @p2, @p4.
                Parameter.ParameterName = "@p" & i
                Parameter.Value = NamesAndValues(i + 1)
                ' Dates are typed DateTime explicitly and not left to the provider to infer.
                If TypeOf Parameter.Value Is Date Then Parameter.DbType = DbType.DateTime
                Command.Parameters.Add(Parameter)
                Names.Add(CStr(NamesAndValues(i)))
            Next
            ' Column names go in as given, brackets included, and the values only through
            ' parameters.
            Command.CommandText = "INSERT INTO " & Table & " (" & String.Join(", ", Names) & ") VALUES (" &
                String.Join(", ", Command.Parameters.Cast(Of DbParameter)().Select(Function(p) p.ParameterName)) & ")"
            Command.ExecuteNonQuery()
        End Using
    End Sub

End Class
