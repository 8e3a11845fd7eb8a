Partial Public Class DatabaseRepairForm
    Inherits System.Windows.Forms.Form

#Region "Form Load and smaller routines"

    Private Sub DatabaseRepairForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is stored so other handlers can reach this form through MainForm.
        MainForm = Me
        ShowInstructions(InstructionsForm.Check_FixToolType.InitialProgramInstructions)
        Dim res As DialogResult
        res = MessageBox.Show("Open a Database to repair?", "Open Database?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If res = Windows.Forms.DialogResult.Yes Then
            OpenDatabase()
        End If
        ' These are set after the open prompt, so the form stays above other windows for the rest
        ' of the session.
        Me.TopLevel = True
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' The record count labels follow the grid selection, so they are refreshed on every change.
    ''' </summary>
    Private Sub dbgReactionsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbgReactionsGrid.SelectionChanged
        RefreshNumberOfRecordsLabels(TableType.Reactions)
    End Sub

    Private Sub dbgReactantsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbgReactantsGrid.SelectionChanged
        RefreshNumberOfRecordsLabels(TableType.Reactants)
    End Sub

    Private Sub dbgProductsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbgProductsGrid.SelectionChanged
        RefreshNumberOfRecordsLabels(TableType.Products)
    End Sub


    ''' <summary>
    ''' Updates the database with the changes in the Datasets.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' When there are no pending changes, nothing is written and the count labels are left as
        ' they are.
        If Dataset_RxnReacPro1.HasChanges Then
            ' Reactions are written first, then Reactants, then Products. The labels are refreshed
            ' only after all three adapters have run.
            OleDbDA_Reactions.Update(DS_GalridexDataset)
            OleDbDA_Reactants.Update(DS_GalridexDataset)
            OleDbDA_Products.Update(DS_GalridexDataset)

            RefreshNumberOfRecordsLabels(TableType.All)
        End If
    End Sub

    Private Sub cmdCheckForMissingReactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckForMissingReactions.Click
        ' The buttons forward to the menu handlers so both controls share one code path.
        mnsToolsCheckforMissingReactions_Click(sender, e)
    End Sub

    Private Sub cmdCheckForDuplicateReactants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckForDuplicateReactants.Click
        mnsToolsCheckforDuplicateReactants_Click(sender, e)
    End Sub

    Private Sub cmdCheckForDuplicateProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckForDuplicateProducts.Click
        mnsToolsCheckforDuplicateProducts_Click(sender, e)
    End Sub

    Public Sub cmdRefreshDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefreshDatabase.Click
        mnsToolsRefreshDatabase_Click(sender, e)
    End Sub

#End Region

#Region "Main Menubar"
    ''' <summary>
    ''' Exits the program.
    ''' </summary>
    Private Sub cmdFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileExit.Click
        mnsFileExit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' End stops the process at once without the usual form closing, so edits not yet sent with
    ''' Update are lost.
    ''' </summary>
    Private Sub mnsFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFileExit.Click
        End
    End Sub

    ''' <summary>
    ''' Mono's Application.Exit, which it takes after an unhandled error, closes and disposes the forms while it holds
    ''' its list of forms; a second error meanwhile ended the process there, and the exit hung on that lock. The program
    ''' ends once Exit has returned.
    ''' </summary>
    Private Sub DatabaseRepairForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            e.Cancel = True
            BeginInvoke(New MethodInvoker(Sub() mnsFileExit_Click(Me, EventArgs.Empty)))
        End If
    End Sub

    ''' <summary>
    ''' Handles opening a new database.
    ''' </summary>
    Private Sub mnsFileOpenDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFileOpenDatabase.Click
        'clear any data from a previous opened Database
        DS_GalridexDataset.Clear()
        OpenDatabase()
    End Sub

    ''' <summary>
    ''' Handles checking for missing reactions and fills a datasest if missing reactions are found.
    ''' </summary>
    Private Sub mnsToolsCheckforMissingReactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsCheckforMissingReactions.Click
        ' The Dataset is reloaded first so the scan below sees the rows now in the database, not
        ' stale or edited ones. The call goes through MainForm, which the Load handler sets to
        ' this form.
        MainForm.cmdRefreshDatabase_Click(Nothing, Nothing)

        Dim reactantrow As Dataset_RxnReacPro.ReactantsRow
        Dim reactantname As String = ""
        Dim PrimaryKey As Long
        Dim rowd As Dataset_RxnReacPro.ReactionsRow
        Dim found As Boolean = False
        Dim strSQL As String

        Try
            'Search Reactants through the whole table to have full reaction names.
            For Each reactantrow In DS_GalridexDataset.Tables("Reactants").Rows()
                'Refresh reaction name variable to match reaction name of current reactant row. 
                reactantname = reactantrow.Item("Reaction Name").ToString
                'Search Reactions for missing reaction
                For Each rowd In DS_GalridexDataset.Tables("Reactions").Rows()
                    'Check that reactant row names match up with reaction name
                    If reactantname = rowd.Item("Reaction Name").ToString Then
                        'Reaction found so no action is needed for this reaction.
                        found = True
                        ' Stop at the first matching reaction so a later non-match cannot reset
                        ' found to False.
                        Exit For
                    Else
                        'Reaction isn't found
                        found = False
                    End If
                Next
                If found = False Then
                    'loop has been completed and the reaction name cannot be found in the reactions table.
                    'Dataset files must be updated...
                    PrimaryKey = CLng(reactantrow.Item("PrimaryKey").ToString)
                    ' Only the first reactant with no matching reaction is acted on. Its name in
                    ' reactantname selects the rows loaded below.
                    Exit For
                End If
            Next

            ' found is True only when every reactant matched a reaction, because the outer loop
            ' exits as soon as one fails.
            If found = True OrElse DS_GalridexDataset.Tables("Reactants").Rows.Count = 0 Then
                'No missing reaction was found so a message is displayed to inform the user.
                MessageBox.Show("No missing Reactions found.", "Missing Reactions Search", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Fill Reactants Dataset
            strSQL = "SELECT * FROM [Reactants] WHERE [Reaction Name] LIKE '" & reactantname.Replace("'", "''") & "'" & "ORDER BY [Reaction Name], [Reactant Number]"
            ' Single quotes in the name are doubled above so an apostrophe stays inside the SQL
            ' string literal.
            FillDataset(strSQL, "Reactants", True)

            'Fill Products Dataset
            strSQL = "SELECT * FROM [Products] WHERE [Reaction Name] LIKE '" & reactantname.Replace("'", "''") & "'" & "ORDER BY [Reaction Name], [Product Number]"
            FillDataset(strSQL, "Products", False)
            RefreshNumberOfRecordsLabels(TableType.All)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Missing Reactions Search", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' This runs after a search that found a missing reaction. The Exit Sub statements above
        ' skip it when nothing is missing or the search raised an error.
        ShowInstructions(InstructionsForm.Check_FixToolType.CheckForMissingReactions)


    End Sub

    ''' <summary>
    ''' Re-fresh Dataset
    ''' </summary>
    Private Sub mnsToolsRefreshDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsRefreshDatabase.Click
        RefreshDataset()
    End Sub

    ''' <summary>
    ''' Handles checking the database for duplicate rows in the Reactants datagrid
    ''' </summary>
    Private Sub mnsToolsCheckforDuplicateReactants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsCheckforDuplicateReactants.Click
        ' Set this before the call, because CheckForDuplicateRecords takes no argument naming the
        ' table to check.
        CheckDuplicates = CheckDuplicatesType.Reactants
        CheckForDuplicateRecords()
    End Sub


    Private Sub mnsToolsCheckforDuplicateProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsToolsCheckforDuplicateProducts.Click
        ' Set this before the call, for the same reason as in the Reactants check.
        CheckDuplicates = CheckDuplicatesType.Products
        CheckForDuplicateRecords()
    End Sub

    Private Sub mnsFileUpdateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsFileUpdateDatabase.Click
        cmdUpdate_Click(sender, e)

    End Sub
#End Region

#Region "Program Instructions"

    Private Sub mnsHelpProgramOverview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpProgramOverview.Click
        ShowInstructions(InstructionsForm.Check_FixToolType.InitialProgramInstructions)

    End Sub
    Private Sub mnsHelpCheckForMissingReaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpCheckForMissingReaction.Click
        ShowInstructions(InstructionsForm.Check_FixToolType.CheckForMissingReactions)

    End Sub
    Private Sub mnsHelpCheckForDuplicateReactants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpCheckForDuplicateReactants.Click
        ShowInstructions(InstructionsForm.Check_FixToolType.CheckForDuplicateReactants)

    End Sub

    Private Sub mnsHelpCheckForDuplicateProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnsHelpCheckForDuplicateProducts.Click
        ShowInstructions(InstructionsForm.Check_FixToolType.CheckForDuplicateProducts)


    End Sub

#End Region

End Class
