Imports System.Data
Imports System.Reflection

Public Class MaterialsListTests

    ''' <summary>
    ''' The "Materials List" table of the dataset Galridex hands to MaterialsListClass.
    ''' </summary>
    Private Shared Function NewMatList(ByVal ParamArray rows As Object()()) As DataSet
        ' The typed dataset supplies the table, its columns and the primary key that the tests'
        ' Rows.Find calls rely on; rows go into table 0, the table the assertions read back.
        Dim ds As DataSet = New Galridex.dsMaterialsList_SQL_504_Dataset()
        ' Each values array is added in the table's column order. The name fills the first and
        ' seventh places, and the formula is also wrapped in a minimal RTF document for the third
        ' place. The remaining columns get blanks, a null or zeros, and the key goes last. For {1,
        ' "Water", "H2O", "1.0", 18.015}, the row gets key 1, name Water, density "1.0" and weight
        ' 18.015.
        For Each r As Object() In rows
            ' key, name, formula, density, mole weight
            ds.Tables(0).Rows.Add(r(1), r(2), "{\rtf1\ansi " & CStr(r(2)) & "}", r(3), 0S, r(4), r(1), "", DBNull.Value, 0.0F, 0.0F, 0.0F, 0S, r(0))
        Next
        ' AcceptChanges marks the rows Unchanged, as loaded rows would be. Without it, a deleted
        ' row would still be Added and would vanish from Rows instead of staying as Deleted, which
        ' Delete_RemovesTheChosenMaterial checks.
        ds.AcceptChanges()
        Return ds
    End Function

    ''' <summary>
    ''' Keys 1 to 3, with densities held as strings; the tests pick rows by these names and expect
    ''' new rows to take key 4 upward.
    ''' </summary>
    Private Shared Function ThreeMaterials() As DataSet
        Return NewMatList(New Object() {1, "Water", "H2O", "1.0", 18.015},
                          New Object() {2, "Ethanol", "C2H6O", "0.789", 46.07},
                          New Object() {3, "Sodium chloride", "NaCl", "2.16", 58.44})
    End Function

    ''' <summary>
    ''' Gives the list class its state before ShowForm: the unfiltered list, slot 1 of 6 and the
    ''' change flag cleared, so a test can tell whether the dialog set UpdateMatListData.
    ''' </summary>
    Private Shared Function NewList(ByVal ds As DataSet) As MaterialsList.MaterialsListClass
        Dim list As New MaterialsList.MaterialsListClass()
        list.DatasetList = ds
        list.IsMatListFiltered = False
        list.CurrentReaProNumber = 1
        list.TotalNoOfReaPro = 6
        list.UpdateMatListData = False
        Return list
    End Function

    ''' <summary>
    ''' Runs show (which opens modal dialogs) while a timer answers them: each step waits for the
    ''' visible, enabled form of its name and then acts on it; after 30 s the dialogs are closed.
    ''' </summary>
    Private Shared Sub Drive(ByVal show As Action, ByVal ParamArray steps As KeyValuePair(Of String, Action(Of Form))())
        ' Steps run strictly in the order given, one per answered form; a form name may recur, as
        ' MatListForm does after each sub-dialog closes.
        Dim pending As New Queue(Of KeyValuePair(Of String, Action(Of Form)))(steps)
        ' Start of the 30-second limit; a failing step sets it to DateTime.MinValue, so the next
        ' tick finds the limit passed and closes the dialogs at once.
        Dim started As DateTime = DateTime.Now
        Dim failure As Exception = Nothing
        ' Number of consecutive ticks on which the awaited form has been found visible and
        ' enabled.
        Dim ready As Integer
        ' A Windows Forms timer ticks on the UI thread through whatever message loop is running,
        ' including the nested loop of a modal dialog, so it can answer dialogs that show blocks
        ' in.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub(s, e)
                    ' Visible forms owned by this thread, in Application.OpenForms order, so
                    ' LastOrDefault below takes the latest opened form of the awaited name.
                    Dim open As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not f.InvokeRequired).ToArray()
                    ' Past the limit, closing every open form ends the modal loops, so show
                    ' returns and the test can report what went wrong.
                    If (DateTime.Now - started).TotalSeconds > 30 Then
                        For Each f As Form In open : f.Close() : Next
                        Return
                    End If
                    ' With no steps left, ticks do nothing until show returns.
                    If pending.Count = 0 Then Return
                    ' A form that an open dialog has disabled is not the one to answer yet.
                    Dim form As Form = open.LastOrDefault(Function(f) f.Name = pending.Peek().Key AndAlso f.Enabled)
                    ' The step waits until its form has stood ready for a few ticks, as a user would.
                    If form Is Nothing Then ready = 0 : Return
                    ' At the 50 ms interval, the fourth ready tick comes about 200 ms after the
                    ' form is first found; a tick without the form starts the count again.
                    ready += 1
                    If ready < 4 Then Return
                    ' Cleared so the next step, even one for the same form name, waits its own
                    ' four ticks.
                    ready = 0
                    ' Posted, so that the timer (which Mono never re-enters) keeps ticking in the dialogs the step opens.
                    Dim action As Action(Of Form) = pending.Dequeue().Value
                    ' The action runs later on the form's thread, so this tick handler returns
                    ' before the step opens any dialog.
                    form.BeginInvoke(Sub()
                                         Try
                                             action(form)
                                         Catch ex As Exception
                                             ' Only the first failure is kept, to be rethrown as
                                             ' the inner exception once show returns.
                                             failure = If(failure, ex)
                                             started = DateTime.MinValue
                                         End Try
                                     End Sub)
                End Sub
            ' Started before show, because show blocks in its modal loop until the dialogs close.
            timer.Start()
            show()
        End Using
        ' By here End Using has disposed the timer; a recorded failure surfaces as the test's
        ' error.
        If failure IsNot Nothing Then Throw New Exception("A dialog step failed", failure)
        ' A step still queued means its form never stood visible and enabled before show returned.
        Assert.Empty(pending)
    End Sub

    ''' <summary>
    ''' The brackets let the VB keyword Step serve as the method name.
    ''' </summary>
    Private Shared Function [Step](ByVal formName As String, ByVal action As Action(Of Form)) As KeyValuePair(Of String, Action(Of Form))
        Return New KeyValuePair(Of String, Action(Of Form))(formName, action)
    End Function

    ''' <summary>
    ''' Controls.Find with True searches nested containers too; the first match is taken, and a name
    ''' with no match throws on the empty array.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal name As String)
        Find(Of Button)(form, name).PerformClick()
    End Sub

    ''' <summary>
    ''' FindStringExact returns -1 for a name not in the list, which leaves nothing selected.
    ''' </summary>
    Private Shared Sub Pick(ByVal form As Form, ByVal alphaName As String)
        Dim lst As ComboBox = Find(Of ComboBox)(form, "lstMatList")
        lst.SelectedIndex = lst.FindStringExact(alphaName)
    End Sub

    ''' <summary>
    ''' Calls Control's protected On method of that name through reflection, raising the event as
    ''' focus moving into or out of the control would, without moving focus.
    ''' </summary>
    Private Shared Sub RaiseProtected(ByVal target As Control, ByVal method As String)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Ok_ReturnsTheChosenMaterialsValues()
        ' Sodium chloride, key 3, is picked by its listed name and accepted with OK; the class
        ' then exposes that row's values.
        Dim list As MaterialsList.MaterialsListClass = NewList(ThreeMaterials())
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Pick(f, "Sodium chloride")
                                        Click(f, "cmdOK")
                                    End Sub))
        Assert.Equal(DialogResult.OK, list.MatListFormDialogResult)
        Assert.Equal("Sodium chloride", list.ReaProName)
        ' The formula comes back as RTF, so it is loaded into a RichTextBox to compare its plain
        ' text.
        Assert.Equal("NaCl", New RichTextBox With {.Rtf = list.EmpFormulaRTF}.Text.Trim())
        Assert.Equal("2.16", list.Density)
        ' MoleWt is a Single, hence the F literal.
        Assert.Equal(58.44F, list.MoleWt)
        Assert.False(list.ManualMW)
    End Sub

    <Fact>
    Public Sub Cancel_ReturnsNoChoice()
        Dim list As MaterialsList.MaterialsListClass = NewList(ThreeMaterials())
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        ' Cancel leaves UpdateMatListData as NewList set it.
        Assert.Equal(DialogResult.Cancel, list.MatListFormDialogResult)
        Assert.False(list.UpdateMatListData)
    End Sub

    <Fact>
    Public Sub ImportList_LeavesTheOtherRowsAsTheyWere()
        Dim ds As DataSet = ThreeMaterials()
        ' The import's keys 1 and 2 clash with existing keys, but the assertion below shows
        ' imported rows get new keys instead.
        Dim import As DataSet = NewMatList(New Object() {1, "Acetone", "C3H6O", "0.784", 58.08},
                                           New Object() {2, "Water", "H2O", "0.998", 18.015})
        ' Only the imported Water row carries a note, so finding it on the saved Water row shows
        ' the import's values replaced the old ones.
        import.Tables(0).Rows(1)("Miscellaneous Info") = "at 20 C"
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        ' The class raises this event where it needs an import file; the handler hands it the
        ' dataset instead.
        AddHandler list.OpenImportMatListDBFile, Sub() list.ImportDataset = import
        ' Water, shown when the import overwrites it, and then Ethanol, edited, keep their own values.
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Pick(f, "Water")
                                        Click(f, "cmdImportList")
                                    End Sub),
              [Step]("OverWriteQuestion", Sub(f) Click(f, "cmdYes")),
              [Step]("MatListForm", Sub(f)
                                        Pick(f, "Ethanol")
                                        Click(f, "cmdEdit")
                                    End Sub),
              [Step]("AddToMatListForm", Sub(f) Click(f, "cmdYes")),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        ' Imported rows take new keys after the highest existing one, in import order: Acetone 4
        ' and Water 5. The old Water row, key 1, is gone, while Ethanol, opened for editing and
        ' saved unchanged, keeps key 2 and density 0.789.
        Assert.Equal(New String() {"2|Ethanol|0.789|", "3|Sodium chloride|2.16|", "4|Acetone|0.784|", "5|Water|0.998|at 20 C"},
                     ds.Tables(0).Select("", "PrimaryKey").Select(Function(r) r("PrimaryKey") & "|" & r("Reactant Name") & "|" & r("Density") & "|" & r("Miscellaneous Info").ToString().Trim()))
    End Sub

    <Fact>
    Public Sub NextAndPrevious_StepTheSlotNumberRoundTheSlots()
        Dim list As MaterialsList.MaterialsListClass = NewList(ThreeMaterials())
        ' The last of six slots, so Next wraps to slot 1, and two Previous clicks go from 1 to 6
        ' to 5, the slot OK leaves.
        list.CurrentReaProNumber = 6
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Click(f, "cmdNextRea")
                                        Assert.Equal(1, list.CurrentReaProNumber)
                                        Click(f, "cmdPreviousRea")
                                        Click(f, "cmdPreviousRea")
                                        Click(f, "cmdOK")
                                    End Sub))
        Assert.Equal(5, list.CurrentReaProNumber)
    End Sub

    <Fact>
    Public Sub AddMaterial_AddsARowWithTheWeightFromItsFormula()
        Dim ds As DataSet = ThreeMaterials()
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f) Click(f, "cmdAdd")),
              [Step]("AddToMatListForm", Sub(f)
                                             Dim name As TextBox = Find(Of TextBox)(f, "txtReaProName")
                                             ' The name box's Enter and Leave are raised around
                                             ' the typing, as a user tabbing through it would
                                             ' cause.
                                             RaiseProtected(name, "OnEnter")
                                             name.Text = "Acetone"
                                             RaiseProtected(name, "OnLeave")
                                             ' The formula box is a composite control, so its
                                             ' Leave is raised on the inner RichTextBox; after
                                             ' that the lower-case formula reads back capitalised.
                                             Dim formula As ScriptTextBox.ScriptTextBox = Find(Of ScriptTextBox.ScriptTextBox)(f, "stbMoleFormula")
                                             formula.Text = "c3h6o"
                                             RaiseProtected(formula.Controls.OfType(Of RichTextBox)().First(), "OnLeave")
                                             Assert.Equal("C3H6O", formula.Text)
                                             Click(f, "cmdRefreshDisplay")
                                             Click(f, "cmdYes")
                                         End Sub),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        ' The new row takes key 4, after the three existing keys.
        Dim added As DataRow = ds.Tables(0).Rows.Find(4)
        Assert.Equal("Acetone", added("Reactant Name"))
        Assert.Equal("Acetone", added("Alpha Reactant Name"))
        ' C3H6O: 3 × 12.011 + 6 × 1.008 + 15.999 = 58.08, compared to two decimal places.
        Assert.Equal(58.08, CDbl(added("Mole Weight")), 2)
        Assert.True(list.UpdateMatListData)
    End Sub

    <Fact>
    Public Sub EditMaterial_ChangesTheChosenRow()
        Dim ds As DataSet = ThreeMaterials()
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Pick(f, "Water")
                                        Click(f, "cmdEdit")
                                    End Sub),
              [Step]("AddToMatListForm", Sub(f)
                                             ' The edit form opens filled with the picked row.
                                             Assert.Equal("Water", Find(Of TextBox)(f, "txtReaProName").Text)
                                             Find(Of TextBox)(f, "txtDensConcWt").Text = "0.998"
                                             Find(Of TextBox)(f, "txtMiscInfo").Text = "at 20 C"
                                             Click(f, "cmdYes")
                                         End Sub),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        Dim saved As DataRow = ds.Tables(0).Rows.Find(1)
        Assert.Equal("0.998|at 20 C", saved("Density") & "|" & saved("Miscellaneous Info"))
        ' Still three rows, so saving an edit changes the row in place rather than adding one.
        Assert.Equal(3, ds.Tables(0).Rows.Count)
        Assert.True(list.UpdateMatListData)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheChosenMaterial()
        Dim ds As DataSet = ThreeMaterials()
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Pick(f, "Water")
                                        Click(f, "cmdDelete")
                                        Click(f, "cmdCancel")
                                    End Sub))
        ' Rows.Find skips deleted rows, while Rows(0) still holds Water in the Deleted state until
        ' changes are accepted.
        Assert.Null(ds.Tables(0).Rows.Find(1))
        Assert.Equal(DataRowState.Deleted, ds.Tables(0).Rows(0).RowState)
        Assert.True(list.UpdateMatListData)
    End Sub

    <Fact>
    Public Sub ViewAll_ShowsTheWholeListAfterAFilteredOne()
        Dim ds As DataSet = ThreeMaterials()
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        list.IsMatListFiltered = True
        ' The filtered view holds only Water.
        list.FilteredDataView = New DataView(ds.Tables(0), "[Reactant Name] = 'Water'", "", DataViewRowState.CurrentRows)
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f)
                                        Assert.Equal(1, Find(Of ComboBox)(f, "lstMatList").Items.Count)
                                        ' Edit is off while the list is filtered; View All loads
                                        ' the three rows and turns it on.
                                        Assert.False(Find(Of Button)(f, "cmdEdit").Enabled)
                                        Click(f, "cmdViewAll")
                                        Assert.Equal(3, Find(Of ComboBox)(f, "lstMatList").Items.Count)
                                        Assert.True(Find(Of Button)(f, "cmdEdit").Enabled)
                                        Click(f, "cmdCancel")
                                    End Sub))
    End Sub

    <Fact>
    Public Sub SuggestAlphabeticName_MovesThePrefixBehindTheName()
        Dim list As MaterialsList.MaterialsListClass = NewList(ThreeMaterials())
        Dim suggested As String = Nothing
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f) Click(f, "cmdAdd")),
              [Step]("AddToMatListForm", Sub(f)
                                             ' The leading number and hyphen move behind the name
                                             ' after a comma: "2-Propanol" becomes "Propanol, 2-".
                                             Find(Of TextBox)(f, "txtReaProName").Text = "2-Propanol"
                                             Click(f, "cmdSuggestAlphaName")
                                             suggested = Find(Of TextBox)(f, "txtAlphaName").Text
                                             ' The suggestion was read before No closes the form.
                                             Click(f, "cmdNo")
                                         End Sub),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        Assert.Equal("Propanol, 2-", suggested)
    End Sub

    <Fact>
    Public Sub ImportList_AddsNewMaterialsAndAsksBeforeEachOverwrite()
        Dim ds As DataSet = ThreeMaterials()
        ' Water and Ethanol already exist and Benzene is new; the question comes once per clash,
        ' in import order.
        Dim import As DataSet = NewMatList(New Object() {1, "Water", "H2O", "0.998", 18.015},
                                           New Object() {2, "Benzene", "C6H6", "0.876", 78.11},
                                           New Object() {3, "Ethanol", "C2H6O", "0.7893", 46.07})
        Dim list As MaterialsList.MaterialsListClass = NewList(ds)
        AddHandler list.OpenImportMatListDBFile, Sub() list.ImportDataset = import
        Dim asked As New List(Of String)
        Drive(Sub() list.ShowForm(New MaterialsList.MaterialsListClass.ReaProMatListStructure()),
              [Step]("MatListForm", Sub(f) Click(f, "cmdImportList")),
              [Step]("OverWriteQuestion", Sub(f)
                                              asked.Add(Find(Of Label)(f, "lblMessage").Text)
                                              ' No keeps Water's density of 1.0; Yes below
                                              ' replaces Ethanol's density with 0.7893.
                                              Click(f, "cmdNo")
                                          End Sub),
              [Step]("OverWriteQuestion", Sub(f)
                                              asked.Add(Find(Of Label)(f, "lblMessage").Text)
                                              Click(f, "cmdYes")
                                          End Sub),
              [Step]("MatListForm", Sub(f) Click(f, "cmdCancel")))
        Assert.Equal(2, asked.Count)
        Assert.Contains("Water", asked(0))
        Assert.Contains("Ethanol", asked(1))
        Dim rows As DataRow() = ds.Tables(0).Select("", "PrimaryKey")
        Assert.Equal(4, rows.Length)
        Assert.Equal("1.0", rows.First(Function(r) CStr(r("Reactant Name")) = "Water")("Density"))
        Assert.Equal("0.7893", rows.First(Function(r) CStr(r("Reactant Name")) = "Ethanol")("Density"))
        ' Benzene, the one new material, is added with key 5.
        Assert.Equal(5, rows.First(Function(r) CStr(r("Reactant Name")) = "Benzene")("PrimaryKey"))
        Assert.True(list.UpdateMatListData)
    End Sub

End Class
