Imports System.Reflection
Imports Galridex

''' <summary>
''' 008's materials-list jobs (Search/Use List, View List All, Add To List, Import) and File > Export
''' Records, each through the main window's buttons and menus on databases made from the template.
''' </summary>
Public Class MaterialsExportJobsTests

    <Fact>
    Public Sub SearchList_FillsTheReactantOrProductRowWithTheChosenMaterial()
        ' Each test makes its own database under its own name, so the materials of one test never
        ' show in another.
        Dim Name As String = NewDatabase("MatSearch")
        AddMaterial(Name, 1, "Water", "1.00", 18.02)
        AddMaterial(Name, 2, "Sodium chloride", "2.16", 58.44)
        OpenDatabase(Name)
        Dim Listed As String = Nothing
        ' "chloride" is the filter for Search List: of the two materials only Sodium chloride
        ' holds it, so the list shows one item.
        OnUiThread(Sub() EnterReactantName("chloride"))
        ' Every answer given here returns False for a dialog that is not its own; the
        ' materials-list answer counts the items and then takes the one material with OK.
        Answering(Sub() MainWindow().cmdSearchList.PerformClick(),
                  MatListAnswer(Sub(d)
                                    Listed = ItemCount(d)
                                    ClickButton(d, "cmdOK")
                                End Sub))
        ' The count is the text of the list's item label, so it is compared as a string.
        Assert.Equal("1", Listed)
        OnUiThread(Sub()
                       ' OK copies the chosen material's name, density and weight into the first
                       ' reactant row, with the weight 58.44 shown as "58.44".
                       Dim Page As frOpeningformBase = ReactantPages(0)
                       Assert.Equal("Sodium chloride", Page.etbName1.Text)
                       Assert.Equal("2.16", Page.etbDens1.Text)
                       Assert.Equal("58.44", Page.elbMWtRea1.Text)
                   End Sub)
        ' Materials > Use List does the same for a product row.
        OnUiThread(Sub() EnterName(ProductPages(0).etbName1, "wat"))
        ' The product row is answered by the same kind of answer as the reactant row; OK takes the
        ' list's first match.
        Answering(Sub() MainWindow().mnsMaterialsUseList.PerformClick(), MatListAnswer(Sub(d) ClickButton(d, "cmdOK")))
        OnUiThread(Sub()
                       Assert.Equal("Water", ProductPages(0).etbName1.Text)
                       Assert.Equal("18.02", ProductPages(0).elbMWtRea1.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ViewListAll_ShowsEveryMaterialWhateverTheRowHolds()
        Dim Name As String = NewDatabase("MatViewAll")
        AddMaterial(Name, 1, "Water", "1.00", 18.02)
        AddMaterial(Name, 2, "Sodium chloride", "2.16", 58.44)
        OpenDatabase(Name)
        Dim Listed As New List(Of String)
        ' One action serves both routes: it records the count and then cancels, which leaves the
        ' reactant row's text untouched.
        Dim CountAndCancel As Action(Of Form) = Sub(d)
                                                    Listed.Add(ItemCount(d))
                                                    ClickButton(d, "cmdCancel")
                                                End Sub
        OnUiThread(Sub() EnterReactantName("chloride"))
        ' View List All ignores the "chloride" in the row and lists both materials.
        Answering(Sub() MainWindow().mnsMaterialsViewListAll.PerformClick(), MatListAnswer(CountAndCancel))
        ' Shift held down while Search List is clicked does the same.
        Answering(Sub()
                      ' OnKeyDown is protected on Control, so reflection raises it with Shift to
                      ' stand for the key being held while Search List is clicked.
                      GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {New KeyEventArgs(Keys.ShiftKey Or Keys.Shift)})
                      MainWindow().cmdSearchList.PerformClick()
                  End Sub, MatListAnswer(CountAndCancel))
        ' Both routes list "2", the whole list, even though the row holds a filter that only one
        ' material matches.
        Assert.Equal(New String() {"2", "2"}, Listed)
        ' Cancel puts nothing into the row, so the typed filter stays as it was.
        OnUiThread(Sub() Assert.Equal("chloride", ReactantPages(0).etbName1.Text))
    End Sub

    <Fact>
    Public Sub AddToList_SavesTheReactantRowInTheMaterialsList()
        Dim Name As String = NewDatabase("MatAdd")
        OpenDatabase(Name)
        OnUiThread(Sub()
                       ' The density is typed before the name is entered; the row the test expects
                       ' carries that 0.79.
                       ReactantPages(0).etbDens1.Text = "0.79"
                       EnterReactantName("Ethanol")
                   End Sub)
        Dim Added As Boolean = False
        ' CloseList is built once, so its step count lasts across the calls made for the several
        ' dialogs that open.
        Dim CloseList As Func(Of Form, Boolean) = MatListAnswer(Sub(d) ClickButton(d, "cmdOK"))
        Answering(Sub() MainWindow().cmdAddList.PerformClick(),
                  Function(d)
                      ' Returning False for any other dialog lets the next answer handle it.
                      If d.Name <> "AddToMatListForm" Then Return False
                      ' The name comes filled in; Refresh Display checks it and enables Add.
                      ClickButton(d, "cmdRefreshDisplay")
                      ' Added records whether Yes was clicked; the third answer takes the
                      ' materials list only after that, so the list is not closed before the
                      ' material is added.
                      Added = ClickButton(d, "cmdYes")
                      Return True
                  End Function,
                  Function(d) Added AndAlso CloseList(d))
        ' The empty list gives the new row key 1, and the name goes into both name columns; "||"
        ' joins each row's columns into one string to compare.
        Assert.Equal(New String() {"1|Ethanol|Ethanol|0.79"}, Sql(Name, "SELECT PrimaryKey || '|' || [Reactant Name] || '|' || [Alpha Reactant Name] || '|' || Density FROM [Materials List]"))
    End Sub

    ''' <summary>
    ''' Edit Material takes the material the list shows, not clicked, once the name box has been
    ''' left: in the list Use List fills with no name, in the list of a name shown whole by View
    ''' List All, and after Delete; again after that edit. Yes changes its row, which closing the
    ''' list writes to the database.
    ''' </summary>
    <Theory>
    <InlineData("", "", "Benzene|0.882,Toluene|0.867,Xylene|0.861")>
    <InlineData("Benzene", "cmdViewAll", "Benzene|0.882,Toluene|0.867,Xylene|0.861")>
    <InlineData("", "cmdDelete", "Toluene|0.882,Xylene|0.861")>
    Public Sub EditMaterial_OnTheItemTheListShows_WritesItsRow(ByVal reactant As String, ByVal button As String, ByVal expected As String)
        ' The theory's data goes into the name, so each case gets a database of its own.
        Dim Name As String = NewDatabase("MatEditFirst" & reactant & button)
        AddMaterial(Name, 1, "Benzene", "0.876", 78.11)
        AddMaterial(Name, 2, "Toluene", "0.867", 92.14)
        AddMaterial(Name, 3, "Xylene", "0.861", 106.17)
        OpenDatabase(Name)
        Dim Failure As Exception = Nothing
        Dim Edits As Integer = 0
        OnUiThread(Sub() EnterReactantName(reactant))
        Answering(Sub() MainWindow().mnsMaterialsUseList.PerformClick(),
                  MatListAnswer(Sub(d)
                                    ' Raising OnValidating on the list's name box stands for
                                    ' leaving it; only then does an optional View All or Delete
                                    ' follow.
                                    Raise(d.Controls.Find("txtReaProName", True)(0), "OnValidating", New ComponentModel.CancelEventArgs())
                                    ' The steps run in turn, each only once no other dialog covers
                                    ' the list: this one, Edit, Edit again after the first edit
                                    ' dialog has closed, then Cancel.
                                    If button <> "" Then ClickButton(d, button)
                                End Sub, Sub(d) ClickButton(d, "cmdEdit"), Sub(d) ClickButton(d, "cmdEdit"), Sub(d) ClickButton(d, "cmdCancel")),
                  FormAnswer("AddToMatListForm", Sub(d)
                                                     Edits += 1
                                                     ' The first edit types 0.881 and the second 0.882 on
                                                     ' the same shown item, so only 0.882 survives; in
                                                     ' the Delete case Benzene is gone and the 0.882
                                                     ' lands on Toluene.
                                                     d.Controls.Find("txtDensConcWt", True)(0).Text = "0.88" & Edits
                                                     ' Catching the exception lets No still close the
                                                     ' edit dialog, so the run goes on and fails on the
                                                     ' Null assert instead of stalling.
                                                     Try
                                                         ClickButton(d, "cmdYes")
                                                     Catch ex As Exception
                                                         Failure = ex
                                                         ClickButton(d, "cmdNo")
                                                     End Try
                                                 End Sub))
        Assert.Null(Failure)
        ' Rows come as "name|density" in key order: for example, in the Delete case Benzene is
        ' gone, Toluene carries the second edit's 0.882, and Xylene is unchanged.
        Assert.Equal(expected.Split(","c), Sql(Name, "SELECT [Reactant Name] || '|' || Density FROM [Materials List] ORDER BY PrimaryKey"))
    End Sub

    ''' <summary>
    ''' After View List All another material is chosen and the name box left; the next list's first
    ''' material, edited with Yes, keeps its own name.
    ''' </summary>
    <Fact>
    Public Sub ViewListAll_ThenAnotherMaterial_LeavesTheFilteredMaterialsName()
        Dim Name As String = NewDatabase("MatViewAllPick")
        AddMaterial(Name, 1, "Benzene", "0.876", 78.11)
        AddMaterial(Name, 2, "Toluene", "0.867", 92.14)
        OpenDatabase(Name)
        OnUiThread(Sub() EnterReactantName("Benzene"))
        Answering(Sub() MainWindow().mnsMaterialsUseList.PerformClick(),
                  MatListAnswer(Sub(d)
                                    ClickButton(d, "cmdViewAll")
                                    ' With View All listing both materials, index 1 picks the
                                    ' second item, and the name box is then left as a user would
                                    ' leave it.
                                    CType(d.Controls.Find("lstMatList", True)(0), ComboBox).SelectedIndex = 1
                                    Raise(d.Controls.Find("txtReaProName", True)(0), "OnValidating", New ComponentModel.CancelEventArgs())
                                    ' Cancel closes the list without writing anything.
                                    ClickButton(d, "cmdCancel")
                                End Sub))
        ' An empty name opens the whole list; its first item is then edited and taken with Yes and
        ' no changes.
        OnUiThread(Sub() EnterReactantName(""))
        Answering(Sub() MainWindow().mnsMaterialsUseList.PerformClick(),
                  MatListAnswer(Sub(d) ClickButton(d, "cmdEdit"), Sub(d) ClickButton(d, "cmdCancel")),
                  FormAnswer("AddToMatListForm", Sub(d) ClickButton(d, "cmdYes")))
        ' Each row still has its own name in both name columns, so the earlier pick did not rename
        ' Benzene.
        Assert.Equal(New String() {"Benzene|Benzene", "Toluene|Toluene"}, Sql(Name, "SELECT [Reactant Name] || '|' || [Alpha Reactant Name] FROM [Materials List] ORDER BY PrimaryKey"))
    End Sub

    ''' <summary>
    ''' Methanol deleted, Edit Material on Toluene, then shown, and Yes; then Add Material NaCl and again
    ''' Edit Material on Toluene and Yes. Toluene keeps its own formula, weight and density, and the
    ''' Delete and the Add reach the database when the list closes.
    ''' </summary>
    <Fact>
    Public Sub EditMaterial_AfterADeleteAndAnAdd_WritesTheShownMaterialsOwnValues()
        Dim Name As String = NewDatabase("MatDeleteAdd")
        AddMaterial(Name, 1, "Benzene", "0.876", 78.11, "C6H6")
        AddMaterial(Name, 2, "Toluene", "0.867", 92.14, "C7H8")
        AddMaterial(Name, 3, "Methanol", "0.791", 32.04, "CH4O")
        OpenDatabase(Name)
        Dim Failure As Exception = Nothing
        ' The list is opened with no name; the steps are Delete of the selected item, Edit, Add,
        ' Edit again, then Cancel.
        OnUiThread(Sub() EnterReactantName(""))
        Answering(Sub() MainWindow().mnsMaterialsUseList.PerformClick(),
                  MatListAnswer(Sub(d)
                                    CType(d.Controls.Find("lstMatList", True)(0), ComboBox).SelectedIndex = 1
                                    ClickButton(d, "cmdDelete")
                                End Sub, Sub(d) ClickButton(d, "cmdEdit"), Sub(d) ClickButton(d, "cmdAdd"), Sub(d) ClickButton(d, "cmdEdit"), Sub(d) ClickButton(d, "cmdCancel")),
                  FormAnswer("AddToMatListForm", Sub(d)
                                                     Try
                                                         ' One answer serves both the edit and the add
                                                         ' dialogs; they are told apart by the caption.
                                                         If d.Text = "Add Material" Then
                                                             ' EnterBox and LeaveBox around the typed name raise
                                                             ' the focus events that typing into the box would.
                                                             EnterBox(d.Controls.Find("txtReaProName", True)(0))
                                                             d.Controls.Find("txtReaProName", True)(0).Text = "NaCl"
                                                             LeaveBox(d.Controls.Find("txtReaProName", True)(0))
                                                             Dim Formula As ScriptTextBox.ScriptTextBox = CType(d.Controls.Find("stbMoleFormula", True)(0), ScriptTextBox.ScriptTextBox)
                                                             Formula.Text = "NaCl"
                                                             ' The formula box is left as well after its text is
                                                             ' set, as a user would leave it.
                                                             LeaveBox(Formula)
                                                             d.Controls.Find("txtDensConcWt", True)(0).Text = "2.165"
                                                             ClickButton(d, "cmdRefreshDisplay")
                                                         End If
                                                         ClickButton(d, "cmdYes")
                                                     Catch ex As Exception
                                                         Failure = ex
                                                         ClickButton(d, "cmdNo")
                                                     End Try
                                                 End Sub))
        ' Any exception from Yes is held in Failure, so it shows up here rather than inside the
        ' dialog.
        Assert.Null(Failure)
        Dim Rows As New List(Of String)
        ' IFNULL turns a missing value into an empty string, so each row splits into four parts.
        For Each Row As String In Sql(Name, "SELECT [Alpha Reactant Name] || '|' || IFNULL([Mole Weight], '') || '|' || IFNULL(Density, '') || '|' || IFNULL([Emp FormulaRTF], '') FROM [Materials List] ORDER BY PrimaryKey")
            Dim Parts() As String = Row.Split("|"c)
            ' The formula is stored as RTF; a RichTextBox turns it back into plain text so it can
            ' be compared.
            Rows.Add(String.Join("|", Parts(0), Parts(1), Parts(2), New RichTextBox With {.Rtf = Parts(3)}.Text.Trim()))
        Next
        ' The weight 58.44 for NaCl was never typed, yet the test expects it; the Toluene row
        ' keeps its C7H8, 92.14 and 0.867.
        Assert.Equal(New String() {"Benzene|78.11|0.876|C6H6", "Toluene|92.14|0.867|C7H8", "NaCl|58.44|2.165|NaCl"}, Rows)
    End Sub

    <Fact>
    Public Sub SavingTheMaterialsList_WritesEachDeletionChangeAndAdditionOnce()
        Dim Name As String = NewDatabase("MatSaveOnce")
        AddMaterial(Name, 1, "Benzene", "0.876", 78.11)
        AddMaterial(Name, 2, "Toluene", "0.867", 92.14)
        OpenDatabase(Name)
        OnUiThread(Sub()
                       ' The adapter is pointed at the open database before it fills the table.
                       DataTableAdapterSQL_MaterialsList.Connection.ConnectionString = GlobalConnectionString
                       Dim List As DataTable = DataSetSQL_MaterialsList.Tables(0)
                       ' Clearing the table before Fill leaves exactly the database's two rows.
                       List.Clear()
                       DataTableAdapterSQL_MaterialsList.Fill(DataSetSQL_MaterialsList.Materials_List)
                       ' A deleted row stays in Rows until AcceptChanges, so Rows(1) is still
                       ' Toluene after Rows(0) is deleted.
                       List.Rows(0).Delete()
                       List.Rows(1)("Alpha Reactant Name") = "Toluene, dry"
                       Dim Added As DataRow = List.NewRow()
                       Added("PrimaryKey") = 3 : Added("Alpha Reactant Name") = "Water"
                       List.Rows.Add(Added)
                       ' GetChanges passes only the deleted, changed and added rows. AcceptChanges
                       ' then marks all of them unchanged, so a second save of the same table
                       ' writes nothing again.
                       UpdateDataSourceMatListSQL(CType(DataSetSQL_MaterialsList.GetChanges(), dsMaterialsList_SQL_504_Dataset))
                       List.AcceptChanges()
                   End Sub)
        ' Benzene is gone, Toluene is renamed and Water is added, each once; a row written twice
        ' would fail on its key or show up twice.
        Assert.Equal({"Toluene, dry", "Water"}, Sql(Name, "SELECT [Alpha Reactant Name] FROM [Materials List] ORDER BY PrimaryKey"))
    End Sub

    <Fact>
    Public Sub Import_AddsTheOtherDatabasesMaterialsAndAsksBeforeOverwriting()
        Dim Source As String = NewDatabase("MatImportFrom")
        AddMaterial(Source, 5, "Water", "0.998", 18.02)
        AddMaterial(Source, 6, "Ethanol", "0.79", 46.07)
        Dim Name As String = NewDatabase("MatImportTo")
        AddMaterial(Name, 1, "Water", "1.00", 18.02)
        OpenDatabase(Name)
        Dim Listed As String = Nothing
        Dim Asked As New List(Of String)
        OnUiThread(Sub() EnterReactantName(""))
        ' The answers follow the dialogs in order: Import on the list, OK on the message, then the
        ' server and database boxes, the overwrite question, and finally OK on the list once it is
        ' shown again.
        Answering(Sub() MainWindow().cmdUseList.PerformClick(),
                  MatListAnswer(Sub(d) ClickButton(d, "cmdImportList"),
                                Sub(d)
                                    Listed = ItemCount(d)
                                    ClickButton(d, "cmdOK")
                                End Sub),
                  ClickLater("OpenSQL_DB_Message", "cmdOK"),
                  InputBoxAnswer("Server Name", "."), InputBoxAnswer("Database Name", Source),
                  OverwriteAnswer(Asked, "cmdYes"))
        ' Only Water is on both lists, so only one question is asked.
        Assert.Equal(New String() {"The Material Water is on the Materials List. Overwrite with new data?"}, Asked)
        ' After the import the list shows two items, because the overwritten Water replaces the
        ' old one and Ethanol is added.
        Assert.Equal("2", Listed)
        ' Imported rows take keys above the largest one there (1): 2 and 3 in the order read.
        Assert.Equal(New String() {"2|Water|0.998", "3|Ethanol|0.79"}, Sql(Name, "SELECT PrimaryKey || '|' || [Reactant Name] || '|' || Density FROM [Materials List] ORDER BY PrimaryKey"))
    End Sub

    <Fact>
    Public Sub ExportRecords_WritesTheReactionsMaterialsHeaderFooterAndAStatusRow()
        Dim Target As String = NewDatabase("ExpTo")
        ' The target already holds a reactant with key 4, so the exported reactant must take 5.
        Sql(Target, "INSERT INTO Reactants (PrimaryKey, [Reaction Name], [Reactant Name], [Reactant Number], [Reaction PrimaryKey]) VALUES (4, 'Enter Name', 'Toluene', 1, 1)")
        Dim Name As String = NewDatabase("ExpFrom")
        ' The template's one reaction is renamed here only; in the target it keeps the name Enter
        ' Name.
        Sql(Name, "UPDATE Reactions SET [Reaction Name] = 'Aspirin'")
        Sql(Name, "INSERT INTO Reactants (PrimaryKey, [Reaction Name], [Reactant Name], [Reactant Number], [Reaction PrimaryKey]) VALUES (7, 'Aspirin', 'Salicylic acid', 1, 1)")
        Sql(Name, "INSERT INTO Products (PrimaryKey, [Reaction Name], [Prod Name], [Product Number], [Reaction PrimaryKey]) VALUES (3, 'Aspirin', 'Acetylsalicylic acid', 1, 1)")
        AddMaterial(Name, 1, "Water", "1.00", 18.02)
        OpenDatabase(Name)
        Answering(Sub() MainWindow().mnsFileExportRecords.PerformClick(),
                  Steps("ExportRecords", Sub(d)
                                             ' The first step chooses the whole database together
                                             ' with the materials list and exports; the second
                                             ' step closes the dialog once the export's own
                                             ' dialogs are gone.
                                             CType(d, ExportRecords).rdbEntireDatabase.Checked = True
                                             CType(d, ExportRecords).chkExportMaterialsList.Checked = True
                                             ClickButton(d, "cmdExport")
                                         End Sub,
                                         Sub(d) ClickButton(d, "cmdClose")),
                  ClickLater("OpenSQL_DB_Message", "cmdOK"),
                  InputBoxAnswer("Server Name", "."), InputBoxAnswer("Database Name", Target))
        Assert.Contains("1 record(s) exported to ExpTo.", Messages)
        ' The target's one reaction has key 1, so the exported one gets 2.
        Assert.Equal(New String() {"1|Enter Name", "2|Aspirin"}, Sql(Target, "SELECT PrimaryKey || '|' || [Reaction Name] FROM Reactions ORDER BY PrimaryKey"))
        ' New reactant and product keys follow the largest ones there; they point at the new reaction.
        Assert.Equal(New String() {"4|Toluene|1", "5|Salicylic acid|2"}, Sql(Target, "SELECT PrimaryKey || '|' || [Reactant Name] || '|' || [Reaction PrimaryKey] FROM Reactants ORDER BY PrimaryKey"))
        ' The target has no products, so the exported product takes key 1 and points at reaction
        ' 2.
        Assert.Equal(New String() {"1|Acetylsalicylic acid|2"}, Sql(Target, "SELECT PrimaryKey || '|' || [Prod Name] || '|' || [Reaction PrimaryKey] FROM Products"))
        ' The materials list is written anew, its keys ten above the largest one there was.
        Assert.Equal(New String() {"10|Water"}, Sql(Target, "SELECT PrimaryKey || '|' || [Reactant Name] FROM [Materials List]"))
        ' The header/footer row arrives as Default.
        Assert.Equal(New String() {"Default"}, Sql(Target, "SELECT HeaderFooterDescription FROM HeaderFooter"))
        ' The target's template status row is joined by one row for the import.
        Assert.Equal(New String() {"001: DB Created", "002: Records Imported"}, Sql(Target, "SELECT [Event] FROM Status ORDER BY [Event]"))
    End Sub

    ''' <summary>
    ''' Import asks about each material already on the list: Yes and No answer for that one and ask
    ''' again, Always and Never answer for the rest. Each imported row takes the largest key there
    ''' plus one plus its place in the other list, an overwritten row too.
    ''' </summary>
    <Theory>
    <InlineData("NoAlways", "cmdNo", "cmdAlways", "1|A|old,5|B|new,6|C|new")>
    <InlineData("YesNever", "cmdYes", "cmdNever", "2|B|old,3|C|old,4|A|new")>
    Public Sub Import_OverwritesAsAnswered(ByVal test As String, ByVal first As String, ByVal second As String, ByVal expected As String)
        ' The case's name goes into both database names, so each case has its own pair.
        Dim Source As String = NewDatabase("MatImportRuleFrom" & test)
        Dim Name As String = NewDatabase("MatImportRule" & test)
        For Each Material As String In New String() {"A", "B", "C"}
            ' Keys are 75, 76 and 77 for A, B and C in the source (10 plus Asc) and 1, 2 and 3 in
            ' the target (Asc less 64); the densities "new" and "old" show which side a row came
            ' from.
            AddMaterial(Source, 10 + Asc(Material), Material, "new", 1)
            AddMaterial(Name, Asc(Material) - 64, Material, "old", 1)
        Next
        OpenDatabase(Name)
        Dim Asked As New List(Of String)
        OnUiThread(Sub() EnterReactantName(""))
        Answering(Sub() MainWindow().cmdUseList.PerformClick(),
                  MatListAnswer(Sub(d) ClickButton(d, "cmdImportList"), Sub(d) ClickButton(d, "cmdOK")),
                  ClickLater("OpenSQL_DB_Message", "cmdOK"),
                  InputBoxAnswer("Server Name", "."), InputBoxAnswer("Database Name", Source),
                  OverwriteAnswer(Asked, first, second))
        ' The first answer covers A only; Always or Never given for B also covers C, so only two
        ' questions are asked.
        Assert.Equal(2, Asked.Count)
        Assert.Contains("The Material A is on the Materials List. Overwrite with new data?", Asked)
        ' The largest key in the target is 3, so imported rows take 4, 5 and 6 by their place.
        ' With No then Always, A keeps old at 1 and B and C become 5 and 6. With Yes then Never, A
        ' becomes 4 and B and C stay old.
        Assert.Equal(expected.Split(","c), Sql(Name, "SELECT PrimaryKey || '|' || [Reactant Name] || '|' || Density FROM [Materials List] ORDER BY PrimaryKey"))
    End Sub

    ''' <summary>
    ''' Export asks about each reaction already in the other database, with the same four answers;
    ''' an overwritten reaction keeps its key there and its reactants are replaced by the exported
    ''' ones under new keys.
    ''' </summary>
    <Theory>
    <InlineData("NoAlways", "cmdNo", "cmdAlways", "A|old|9 OldReactant,B|new|,C|new|", 2)>
    <InlineData("YesNever", "cmdYes", "cmdNever", "A|new|10 Benzene,B|old|,C|old|", 1)>
    Public Sub ExportRecords_OverwritesAsAnswered(ByVal test As String, ByVal first As String, ByVal second As String, ByVal expected As String, ByVal exported As Integer)
        Dim Target As String = NewDatabase("ExpRuleTo" & test)
        Dim Name As String = NewDatabase("ExpRuleFrom" & test)
        For Each Db As String In New String() {Target, Name}
            ' Both databases hold reactions A, B and C; Subject old or new shows which side a
            ' reaction came from.
            Dim Subject As String = If(Db = Target, "old", "new")
            Sql(Db, "UPDATE Reactions SET [Reaction Name] = 'A', Subject = '" & Subject & "'")
            Sql(Db, "INSERT INTO Reactions (PrimaryKey, [Reaction Name], [Reaction No], Subject) VALUES (2, 'B', 2, '" & Subject & "'), (3, 'C', 3, '" & Subject & "')")
        Next
        ' Reaction A in the target has reactant key 9, and in the source it has Benzene, so a
        ' replaced reactant gets key 10.
        Sql(Target, "INSERT INTO Reactants (PrimaryKey, [Reaction Name], [Reactant Name], [Reactant Number], [Reaction PrimaryKey]) VALUES (9, 'A', 'OldReactant', 1, 1)")
        Sql(Name, "INSERT INTO Reactants (PrimaryKey, [Reaction Name], [Reactant Name], [Reactant Number], [Reaction PrimaryKey]) VALUES (1, 'A', 'Benzene', 1, 1)")
        OpenDatabase(Name)
        Dim Asked As New List(Of String)
        Answering(Sub() MainWindow().mnsFileExportRecords.PerformClick(),
                  Steps("ExportRecords", Sub(d)
                                             CType(d, ExportRecords).rdbEntireDatabase.Checked = True
                                             ClickButton(d, "cmdExport")
                                         End Sub,
                                         Sub(d) ClickButton(d, "cmdClose")),
                  ClickLater("OpenSQL_DB_Message", "cmdOK"),
                  InputBoxAnswer("Server Name", "."), InputBoxAnswer("Database Name", Target),
                  OverwriteAnswer(Asked, first, second))
        ' A is asked about and B is asked about; the Always or Never given for B covers C without
        ' a third question.
        Assert.Equal(New String() {"The record ""A"" already exists in the export database. Overwrite it?", "The record ""B"" already exists in the export database. Overwrite it?"}, Asked)
        Assert.Contains(exported & " record(s) exported to " & Target & ".", Messages)
        ' With No then Always, A keeps its old reactant 9 and B and C are exported, 2 in all. With
        ' Yes then Never, A alone is replaced and gets reactant 10 Benzene, 1 in all.
        Assert.Equal(expected.Split(","c), Sql(Target, "SELECT r.[Reaction Name] || '|' || r.Subject || '|' || IFNULL(a.PrimaryKey || ' ' || a.[Reactant Name], '') FROM Reactions r LEFT JOIN Reactants a ON a.[Reaction PrimaryKey] = r.PrimaryKey ORDER BY r.PrimaryKey"))
    End Sub

#Region "Helpers"

    ''' <summary>Opens the database through File > Open Database (server ".", the given name).</summary>
    Private Shared Sub OpenDatabase(ByVal name As String)
        MainWindow()
        Answering(Sub() MainWindow().mnsFileOpenDatabase.PerformClick(),
                  ClickLater("OpenSQL_DB_Message", "cmdOK"),
                  InputBoxAnswer("Server Name", "."), InputBoxAnswer("Database Name", name))
        ' Without a window manager Mono raises no Activated for the main window; a desktop does on the first click.
        OnUiThread(Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {EventArgs.Empty}))
    End Sub

    Private Shared Sub EnterReactantName(ByVal text As String)
        EnterName(ReactantPages(0).etbName1, text)
    End Sub

    ''' <summary>Types the name into a reactant or product name box and enters it, as a click into it does.</summary>
    Private Shared Sub EnterName(ByVal NameBox As ExpandTextBox.ExpandTextBox, ByVal text As String)
        ' After the text is set, OnEnter is raised on the inner txtTextBox when the control has
        ' one, and otherwise on the box itself.
        NameBox.Text = text
        Dim Box As Control = NameBox
        Box = If(Box.Controls.ContainsKey("txtTextBox"), Box.Controls("txtTextBox"), Box)
        GetType(Control).GetMethod("OnEnter", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' An answer for the dialog with this name: each time no other dialog is open (its own open over
    ''' it), the next of the steps runs on it, after the timer's tick has returned.
    ''' </summary>
    Private Shared Function Steps(ByVal dialogName As String, ByVal ParamArray actions() As Action(Of Form)) As Func(Of Form, Boolean)
        ' NextStep and Busy are captured by the returned function, so each call to Steps keeps its
        ' own progress.
        Dim NextStep As Integer = 0
        Dim Busy As Boolean = False
        ' A dialog counts as covered while any other visible modal form is open, such as a message
        ' or a dialog it has opened itself.
        Dim Covered As Func(Of Form, Boolean) = Function(d) Application.OpenForms.Cast(Of Form)().Any(Function(f) f IsNot d AndAlso f.Modal AndAlso f.Visible)
        Return Function(d)
                   If d.Name <> dialogName Then Return False
                   ' Returning True while busy, finished or covered claims the dialog, so no later
                   ' answer acts on it in the meantime.
                   If Busy OrElse NextStep >= actions.Length OrElse Covered(d) Then Return True
                   Busy = True
                   ' BeginInvoke runs the step after the tick returns, so a modal dialog the step
                   ' opens can still be answered by later ticks.
                   d.BeginInvoke(New MethodInvoker(Sub()
                                                       ' A dialog of its own may have opened meanwhile (its Load opens one).
                                                       If Not Covered(d) Then
                                                           ' NextStep moves on before the action runs, because
                                                           ' an action that opens a modal dialog does not
                                                           ' return until that dialog closes.
                                                           NextStep += 1
                                                           actions(NextStep - 1)(d)
                                                       End If
                                                       ' Busy clears only when the action returns, so the
                                                       ' dialog's further ticks are ignored until then.
                                                       Busy = False
                                                   End Sub))
                   Return True
               End Function
    End Function

    Private Shared Function MatListAnswer(ByVal ParamArray actions() As Action(Of Form)) As Func(Of Form, Boolean)
        ' The materials list is the dialog named MatListForm; its steps run in the order given.
        Return Steps("MatListForm", actions)
    End Function

    ''' <summary>Answers the overwrite question with the buttons in turn, noting each question.</summary>
    Private Shared Function OverwriteAnswer(ByVal asked As List(Of String), ByVal ParamArray buttons() As String) As Func(Of Form, Boolean)
        Return Function(d)
                   If d.Name <> "OverWriteQuestion" Then Return False
                   ' The question's text is recorded first, and the count it makes picks the
                   ' button: buttons(0) answers the first question and buttons(1) the second.
                   asked.Add(d.Controls.Find("lblMessage", True)(0).Text)
                   Return ClickButton(d, buttons(asked.Count - 1))
               End Function
    End Function

    Private Shared Function ItemCount(ByVal d As Form) As String
        ' The item count is read from the list's label as it reads on screen.
        Return d.Controls.Find("lblNoOfItems", True)(0).Text
    End Function

    ''' <summary>
    ''' The set is shared by all answers and tests, so each dialog instance is clicked only once,
    ''' even though it keeps being offered while it stays open.
    ''' </summary>
    Private Shared ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>
    ''' An answer that clicks a button of the dialog with this name once, after the timer's tick has
    ''' returned (the timer does not tick inside its own tick, so a dialog the click opens could not
    ''' be answered otherwise).
    ''' </summary>
    Private Shared Function ClickLater(ByVal dialogName As String, ByVal buttonName As String) As Func(Of Form, Boolean)
        Return Function(d)
                   If d.Name <> dialogName Then Return False
                   ' HashSet.Add returns False for a form already in the set, which stops a second
                   ' click on a dialog that is still closing.
                   If Answered.Add(d) Then d.BeginInvoke(New MethodInvoker(Sub() ClickButton(d, buttonName)))
                   Return True
               End Function
    End Function

    ''' <summary>An answer for an InputBox whose prompt holds the words.</summary>
    Private Shared Function InputBoxAnswer(ByVal words As String, ByVal value As String) As Func(Of Form, Boolean)
        Return Function(d)
                   ' The InputBox is recognised by a label holding the words, and its first
                   ' TextBox takes the value before OK is clicked.
                   If Not d.Controls.OfType(Of Label)().Any(Function(l) l.Text.Contains(words)) Then Return False
                   Dim Box As TextBox = d.Controls.OfType(Of TextBox)().FirstOrDefault()
                   If Box Is Nothing Then Return False
                   Box.Text = value
                   Return ClickButton(d, "OK")
               End Function
    End Function

    Private Shared Sub AddMaterial(ByVal name As String, ByVal key As Integer, ByVal material As String, ByVal density As String, ByVal moleWeight As Double, Optional ByVal formula As String = "")
        ' The formula goes in as the parameter @p0, as RTF, or as an empty string when none is
        ' given; the weight is written in the invariant culture, so 18.02 never becomes "18,02".
        Sql(name, "INSERT INTO [Materials List] (PrimaryKey, [Reactant Name], [Alpha Reactant Name], [Emp FormulaRTF], Density, [Dens Conc Wt], [Mole Weight]) VALUES (" &
            key & ", '" & material & "', '" & material & "', @p0, '" & density & "', 0, " & moleWeight.ToString(Globalization.CultureInfo.InvariantCulture) & ")",
            If(formula = "", "", New RichTextBox With {.Text = formula}.Rtf))
    End Sub

#End Region

End Class
