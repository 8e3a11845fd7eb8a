' Restores a reaction from backup text files in the user's Documents folder. Each property-name
' line in the reactant and product files is matched by reflection to a property of the reactant or
' product class, and the value line after it is converted by that property's type. The results go
' to the shared Reactants and Products, and MainForm is then refreshed. The molarity and
' concentration functions convert between weight percent and molarity, using validators that show
' a message and substitute a value for blank or non-positive input. A timer routine decides
' whether a nightly backup is due and passes a per-weekday path to BackupDatabase, while the
' visibility class turns one of four modes into a bit mask that shows or enables MainForm's menus
' and buttons.
Imports Galridex.PublicVariablesModule
Imports System.Windows.Forms.Application
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms
Imports stdole
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.IO
Imports System.Text
Imports TXTextControl.Windows.Forms

Partial Module PublicRoutinesModule

#Region "Public Routines"

    ''' <summary>
    ''' Reads four backup files in a fixed order: reactants, products, experimental text and
    ''' experimental RTF. All four are opened inside one Try, so a missing or unreadable file, or a
    ''' bad header value, jumps to the outer Catch and leaves Reactants and Products as they were. A
    ''' bad value for a single property only shows a message, and reading carries on.
    ''' </summary>
    Public Sub ReadReactants_ProductsFromFile()
        ' Paths are built by appending a backslash and a fixed file name to the Documents folder.
        ' ReadSavedReactionName builds the same reactant path on its own, so a rename must be made
        ' in both places.
        Dim docs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim Rcts_FilePath As String = docs + "\Reactants_Backup.txt"
        Dim Prds_FilePath As String = docs + "\Products_Backup.txt"
        Dim Expts_FilePath As String = docs + "\Experimental_Backup.txt"
        Dim ExptsRTF_FilePath As String = docs + "\ExperimentalRTF_Backup.txt"

        Dim Line As String
        ' Position of the record being filled in tempRctants, and later in tempPrds. It stays 0
        ' for the first record, which is added before each read loop, and rises by one at every
        ' "Name" line.
        Dim index = 0
        Dim FieldList As New List(Of String)
        Dim Rct As New ReactantClass.Reactant
        Dim Prd As New ProductClass.Product


        'Set up the properties stuff to loop through the Rct class object fields
        Dim RctType As Type = Rct.GetType
        Dim PrdType As Type = Prd.GetType
        Dim RctProperties As PropertyInfo() = RctType.GetProperties
        Dim PrdProperties As PropertyInfo() = PrdType.GetProperties
        Dim PropertyType As String
        Dim FieldName As String
        Dim MolecularFormulaRTFText As New StringBuilder
        Dim MolecularFormulaRTFTextPrd As New StringBuilder
        ' New collections are filled instead of the shared Reactants and Products, so a failure
        ' part way through leaves the shared lists untouched.
        Dim tempRctants As New ReactantClass.Reactants
        Dim tempPrds As New ProductClass.Products
        Dim ReactionName As String
        ' Set when a multi-line value has already consumed the separator line that would otherwise
        ' be skipped at the top of the next loop pass.
        Dim MultiLineString As Boolean


        'Read in the reactants from the text files
        Try
            ' Reactant header: the first line is the reactant count, the third the base amount,
            ' the fifth the volume-not-weight flag, the seventh the base index, the ninth the
            ' reaction name and the twelfth the first reactant's name. The lines in between are
            ' read and dropped.
            Using swFile As StreamReader = New StreamReader(Rcts_FilePath)
                Line = swFile.ReadLine

                ' The count is converted from the text and written before the rest is read, which
                ' is why the outer Catch writes the counts back from the current collections.
                ReactionData.NoOfReactants = Line

                Line = swFile.ReadLine() 'No. of Rcts
                Line = swFile.ReadLine()      'Base Amount Control

                ' BaseValue fields are set straight from the header and are not put back if a
                ' later step fails.
                BaseValue.Amount = Line.Trim

                Line = swFile.ReadLine       'Base Value Karl Fischer
                Line = swFile.ReadLine()
                BaseValue.BaseValueVolNotWeight = CBool(Line)

                Line = swFile.ReadLine       'Base Value index
                Line = swFile.ReadLine()

                BaseValue.Index = CInt(Line)

                Line = swFile.ReadLine       '  "O2 grams)"
                Line = swFile.ReadLine()
                ' Kept in a local and applied to ReactionData only after the whole restore
                ' succeeds.
                ReactionName = Line
                Line = swFile.ReadLine       '  First Name
                Line = swFile.ReadLine()
                Line = swFile.ReadLine()       'Name of reactant 1

                ' The first reactant is created here, before the loop, because its name comes from
                ' the header rather than from a "Name" property line.
                tempRctants.AddNewReactant()

                tempRctants.Item(0).Name = Line


                ' Each remaining record has three lines: a separator, a property name, then its
                ' value. The loop ends once the property-name read reaches the end of the file,
                ' because Nothing matches no property name and the next test sees Nothing.
                Do Until Line Is Nothing

                    ' Skips the separator line unless the multi-line read just consumed it.
                    If MultiLineString = False Then
                        Line = swFile.ReadLine()       'Property Name (1st property)
                        MultiLineString = False
                    End If

                    'Gets the first property name
                    Line = swFile.ReadLine()       'Get the property name

                    ' A "Name" line starts the next reactant; the For loop below then matches the
                    ' Name property and stores the value line on that new record.
                    If Line = "Name" Then
                        tempRctants.AddNewReactant()
                        index = index + 1
                    End If


                    For Each RctProp As PropertyInfo In RctProperties
                        'Looping through each property of the Rct class
                        If Line = RctProp.Name Then 'The same property name as the Rct class to assign values to
                            FieldName = Line
                            Line = swFile.ReadLine()       'Read in the value

                            Try
                                ' PropertyInfo.ToString gives the property's type name followed by
                                ' the property's own name, so the InStr tests below look at both,
                                ' and the first test in the chain that matches decides the
                                ' conversion.
                                PropertyType = RctProp.ToString

                                If InStr(PropertyType, "String") > 0 Then
                                    If FieldName = "MolFormulaRTF" Then
                                        ' The RTF value spans several lines and runs up to the
                                        ' separator line or to the end of the file, whichever
                                        ' comes first.
                                        Do While Line IsNot Nothing AndAlso Line <> "= = = = = ="

                                            MolecularFormulaRTFText.AppendLine(Line)
                                            Line = swFile.ReadLine

                                            ' The separator has now been read into Line, so the
                                            ' next pass must not skip another line.
                                            If Line = "= = = = = =" Then 'There is a line for sure
                                                MultiLineString = True
                                            End If

                                        Loop
                                        ' AppendLine leaves a line break after every line,
                                        ' including the last. The builder is then emptied so the
                                        ' next record's RTF starts empty.
                                        RctProp.SetValue(tempRctants(index), MolecularFormulaRTFText.ToString, Nothing)
                                        MolecularFormulaRTFText.Remove(0, MolecularFormulaRTFText.Length)

                                    Else
                                        RctProp.SetValue(tempRctants(index), Line, Nothing)
                                    End If
                                ElseIf InStr(PropertyType, "Int") > 0 Or   'Integer
                                    InStr(PropertyType, "DensConcWtPer") > 0 Or
                                    InStr(PropertyType, "SolventVolWt") > 0 Or
                                    InStr(PropertyType, "SolventDensOfSolution") > 0 Then

                                    ' CInt rounds a fractional text value to the nearest integer,
                                    ' with halves going to the even neighbour, so "2.5" becomes 2.
                                    RctProp.SetValue(tempRctants(index), CInt(Line), Nothing)
                                ElseIf InStr(PropertyType, "Sing") > 0 Then 'Single
                                    RctProp.SetValue(tempRctants(index), CSng(Line), Nothing)
                                ElseIf InStr(PropertyType, "Double") > 0 Then 'Double
                                    RctProp.SetValue(tempRctants(index), CDbl(Line), Nothing)
                                ElseIf InStr(PropertyType, "Bool") > 0 Then 'Boolean
                                    RctProp.SetValue(tempRctants(index), CBool(Line), Nothing)
                                Else
                                    'Some other type for defence
                                    RctProp.SetValue(tempRctants(index), Line, Nothing)
                                End If

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try


                            ' Stops the search once the name has matched, so each property-name
                            ' line sets at most one property.
                            Exit For
                        End If
                    Next

                Loop

            End Using

            ' The product pass reuses the index and the flag. This is the only place the flag is
            ' cleared, so within one file it stays set once a multi-line value has been read.
            index = 0
            MultiLineString = False
            'Read in the products from the text file
            Using swFile As StreamReader = New StreamReader(Prds_FilePath)
                ' The product header is shorter: the first line holds the product count, the next
                ' two are dropped, and the fourth is the first product's name.
                Line = swFile.ReadLine

                ReactionData.NoOfProducts = Line

                Line = swFile.ReadLine() 'No. of Prds
                Line = swFile.ReadLine()
                Line = swFile.ReadLine

                ' As with reactants, the first product exists before the loop because its name is
                ' taken from the header.
                tempPrds.AddNewProduct()
                tempPrds.Item(0).Name = Line

                Do Until Line Is Nothing

                    If MultiLineString = False Then
                        Line = swFile.ReadLine()       'Property Name (1st property)
                        MultiLineString = False
                    End If

                    'Gets the first property name
                    Line = swFile.ReadLine()       'Get the property name

                    If Line = "Name" Then
                        tempPrds.AddNewProduct()
                        index = index + 1
                    End If

                    For Each PrdProp In PrdProperties
                        'Looping through each property of the Prd class
                        If Line = PrdProp.Name Then 'The same property name as the Prd class to assign values to
                            FieldName = Line
                            Line = swFile.ReadLine() 'Read in the value

                            Try
                                PropertyType = PrdProp.ToString

                                If InStr(PropertyType, "String") > 0 Then
                                    If FieldName = "MolFormulaRTF" Then
                                        Do While Line IsNot Nothing AndAlso Line <> "= = = = = ="

                                            MolecularFormulaRTFTextPrd.AppendLine(Line)
                                            Line = swFile.ReadLine

                                            If Line = "= = = = = =" Then 'There is a line for sure
                                                MultiLineString = True
                                            End If

                                        Loop
                                        PrdProp.SetValue(tempPrds(index), MolecularFormulaRTFTextPrd.ToString, Nothing)
                                        MolecularFormulaRTFTextPrd.Remove(0, MolecularFormulaRTFTextPrd.Length)
                                    Else
                                        PrdProp.SetValue(tempPrds(index), Line, Nothing)
                                    End If
                                ElseIf InStr(PropertyType, "Int") > 0 Or InStr(PropertyType, "DensConcWtPer") > 0 Then  'Integer
                                    PrdProp.SetValue(tempPrds(index), CInt(Line), Nothing)
                                ElseIf InStr(PropertyType, "Sing") > 0 Then 'Single
                                    PrdProp.SetValue(tempPrds(index), CSng(Line), Nothing)
                                ElseIf InStr(PropertyType, "Double") > 0 Then 'Double
                                    PrdProp.SetValue(tempPrds(index), CDbl(Line), Nothing)
                                ElseIf InStr(PropertyType, "Bool") > 0 Then 'Boolean
                                    PrdProp.SetValue(tempPrds(index), CBool(Line), Nothing)
                                Else
                                    'Some other type for defence
                                    PrdProp.SetValue(tempPrds(index), Line, Nothing)
                                End If

                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                            Exit For
                        End If
                    Next

                Loop

            End Using

            ' Both experimental files are read whole. Because they sit inside the same Try, a
            ' missing one also stops Reactants and Products from being replaced.
            Using swFile As StreamReader = New StreamReader(Expts_FilePath)
                'using streams in this was as will dispose of the file even if an exception raised ensuring file released
                ReactionData.Experimental = swFile.ReadToEnd
            End Using

            Using swFile As StreamReader = New StreamReader(ExptsRTF_FilePath)
                'using streams in this was as will dispose of the file even if an exception raised ensuring file released
                ReactionData.ExperimentalRTF = swFile.ReadToEnd
            End Using

        Catch ex As Exception
            ' Any failure in the four files shows the full exception text and leaves early. The
            ' counts already written from the headers are reset to the sizes of the unchanged
            ' shared collections.
            MessageBox.Show(ex.ToString)
            ReactionData.NoOfReactants = Reactants.Count
            ReactionData.NoOfProducts = Products.Count
            Exit Sub
        End Try

        ' These lines run only when every backup file was read without an exception, so Reactants
        ' and Products are replaced only by completely read data.
        Reactants = tempRctants
        Products = tempPrds

        ' Set to True before MainForm is told of a position change, and not reset in this routine.
        ChangingPosition = True

        ' MainForm's position-change handler and then its OK click handler are called directly, in
        ' this order, with the restored collections already in place.
        MainForm.DsRxnsReasProsSQL_Reactions_PositionChanged(False, True)

        MainForm.cmdOK_Click(Nothing, Nothing)

        ' Assigned after the MainForm calls, so any value those calls give CurrReactionName is
        ' replaced by the restored name.
        ReactionData.CurrReactionName = ReactionName
        DataChanged = True

    End Sub

    ''' <summary>
    ''' Reads only the reactant backup header and returns the reaction name from its ninth line,
    ''' using the same layout as ReadReactants_ProductsFromFile, so the two must change together.
    ''' The other header values are converted but not used. Any exception is swallowed, so a missing
    ''' file or a header value that fails to convert before the name is reached gives Nothing.
    ''' </summary>
    Public Function ReadSavedReactionName() As String
        Dim Rcts_FilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\Reactants_Backup.txt"
        Dim Line As String, NoCopies As Integer, BaseValueControl As String, BaseType As Boolean, BaseIndex As Integer,
            ReactionNameTemp As String

        Try
            Using swFile As StreamReader = New StreamReader(Rcts_FilePath)
                Line = swFile.ReadLine

                ' Assigning the text to an Integer converts it, so a non-numeric first line throws
                ' here and the function returns Nothing.
                NoCopies = Line

                Line = swFile.ReadLine() 'No. of Rcts
                Line = swFile.ReadLine()      'Base Amount Control

                BaseValueControl = Line.Trim

                Line = swFile.ReadLine       'Base Value Karl Fischer
                Line = swFile.ReadLine()
                BaseType = CBool(Line)

                Line = swFile.ReadLine       'Base Value index
                Line = swFile.ReadLine()

                BaseIndex = CInt(Line)

                Line = swFile.ReadLine       '  "O2 grams)"
                Line = swFile.ReadLine()
                ReactionNameTemp = Line
                Line = swFile.ReadLine       '  First Name

            End Using
        Catch ex As Exception
        End Try

        ' Nothing when the read failed before the name line.
        Return ReactionNameTemp
    End Function

    ''' <summary>
    ''' Converts a weight percent to molarity: (weight percent ÷ molecular weight) × density × 10,
    ''' divided by StockSolConcFactor and multiplied by StockSolMolarityFactor. Every early exit
    ''' returns Nothing, so callers must handle a missing result. Non-numeric text in the weight
    ''' percent or molecular weight strings makes CSng throw to the caller.
    ''' </summary>
    Public Function CalculateSolutionMolarity(ByVal elbMWtRea1 As String,
                                              ByVal StockSolConcFactor As Single,
                                               ByVal StockSolMolarityFactor As Single,
                                               ByVal txtStockSolutionWtPer As String,
                                               ByVal txtSolutionDensity As TextBox) As String

        Dim dblMWtRea1 As Single
        Dim dblStockSoln As Single, dblGMW As Single, dblFinalSoln As Single, dblSolutionDensity As Single

        ' An empty molecular weight becomes 0 and is rejected by the next test.
        If elbMWtRea1 = "" Then
            dblMWtRea1 = 0
        Else
            dblMWtRea1 = CSng(elbMWtRea1)
        End If

        If dblMWtRea1 <= 0 Then
            MessageBox.Show("The Solute molecular weight must be greater than 0.", "Molecular Weight Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        ' Called before the weight percent is checked, so a blank or non-positive density box is
        ' reset to "1" even when the function then returns Nothing.
        dblSolutionDensity = SolutionDensValidate(txtSolutionDensity)

        dblMWtRea1 = MWOfSoluteValidate(elbMWtRea1)

        If dblMWtRea1 < 0 Then
            MessageBox.Show("Molecular Weights cannot be less than 0", "MW Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Function
        End If

        ' A blank weight percent returns Nothing without a message.
        If txtStockSolutionWtPer = "" Then Exit Function

        dblStockSoln = CSng(txtStockSolutionWtPer)

        dblGMW = dblMWtRea1

        If dblGMW < 0 Then
            MessageBox.Show("Molecular Weights cannot be less than 0", "MW Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Function
        End If

        ' Example with both factors 1: 10 % by weight, molecular weight 58.44 and density 1.07
        ' give 10 / 58.44 × 1.07 × 10 ≈ 1.83. A StockSolConcFactor of 0 gives an infinite Single
        ' rather than an exception.
        dblFinalSoln = (dblStockSoln / dblGMW) * dblSolutionDensity * 10 / StockSolConcFactor * StockSolMolarityFactor
        Return CStr(dblFinalSoln)

    End Function

    ''' <summary>
    ''' Inverse of CalculateSolutionMolarity: molecular weight × molarity ÷ density ÷ 10, multiplied
    ''' by StockSolConcFactor and divided by StockSolMolarityFactor. A blank molarity counts as 0,
    ''' giving "0".
    ''' </summary>
    Public Function CalculateSolutionConcentration(ByVal elbMWtRea1 As String,
                                                   ByVal txtStockSolutionMolarity As String,
                                                    ByVal StockSolConcFactor As Single,
                                                    ByVal StockSolMolarityFactor As Single,
                                                    ByVal txtSolutionDensity As TextBox) As String

        Dim dblSolutionMolarity As Single
        Dim dblStockSoln As Single, dblGMW As Single, dblFinalSoln As Single, dblSolutionDensity As Single

        If txtStockSolutionMolarity = "" Then
            dblSolutionMolarity = 0
        Else
            dblSolutionMolarity = CSng(txtStockSolutionMolarity)
        End If

        dblSolutionDensity = SolutionDensValidate(txtSolutionDensity)

        ' MWOfSoluteValidate returns 0 after its own message when the weight is blank or not
        ' positive, so a bad weight shows that message and the result then comes out as "0".
        dblGMW = MWOfSoluteValidate(elbMWtRea1)

        If dblGMW < 0 Then
            MessageBox.Show("Molecular Weights cannot be less than 0", "MW Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Function
        End If

        ' Example with both factors 1: molecular weight 58.44, molarity 1.83 and density 1.07 give
        ' 58.44 × 1.83 / 1.07 / 10 ≈ 10.0, which recovers the 10 % of the molarity example.
        dblFinalSoln = dblGMW * dblSolutionMolarity / dblSolutionDensity / 10 * StockSolConcFactor /
                       StockSolMolarityFactor
        Return CStr(dblFinalSoln)
    End Function

    ''' <summary>
    ''' Returns the density in the given text box, or 1 when it is blank or not positive. In that
    ''' case it also writes "1" back into the box after a message, so the caller's form changes as a
    ''' side effect.
    ''' </summary>
    Public Function SolutionDensValidate(ByVal txtSolutionDensity As TextBox) As Single
        'Make sure that the solution density is a reasonable value
        Dim dblSolutionDensity As Single

        If txtSolutionDensity.Text.Trim = "" Then
            dblSolutionDensity = 0
        Else
            ' Non-numeric text makes CSng throw to the caller; no message is shown for it.
            dblSolutionDensity = CSng(txtSolutionDensity.Text.Trim)
        End If

        If dblSolutionDensity <= 0 Then
            MessageBox.Show("The density must be greater than 0. A value of 1 will be used.", "Density Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSolutionDensity.Text = "1"
            dblSolutionDensity = 1
        End If

        Return dblSolutionDensity
    End Function

    ''' <summary>
    ''' Returns the molecular weight parsed from the string, or 0 after an error message when it is
    ''' blank or not positive.
    ''' </summary>
    Public Function MWOfSoluteValidate(ByVal elbMWtRea1 As String) As Single
        'Make sure that the molecular weight is a reasonable value
        Dim dblMWtRea1 As Single, dblGMW As Single

        If elbMWtRea1 = "" Then
            dblMWtRea1 = 0
        Else
            dblMWtRea1 = CSng(elbMWtRea1)
        End If

        If dblMWtRea1 <= 0 Then
            MessageBox.Show("The Solute molecular weight must be greater than 0.", "Molecular Weight Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaving without Return yields the Single default of 0.
            Exit Function
        End If

        dblGMW = dblMWtRea1
        Return dblGMW

    End Function

    ''' <summary>
    ''' Runs a database backup at most once per night when automatic backup is on. A backup is due
    ''' only in minutes 30 to 59 of hours 22 and 23, on a weekday enabled in the configuration, and
    ''' only while BackupPerformedToday is False. For example, a call at 22:45 on a Tuesday with
    ''' BackupTuesday on and the flag False writes the backup, while calls at 22:10 or 21:50 exit.
    ''' </summary>
    Public Sub BackupDatabaseFromTimer()
        Dim BackupFilePathName, DayOfthisWeek As String

        With ConfigurationValuesToSave

            If .AutoBackupOn = False Then
                Exit Sub
            End If

            ' The flag is cleared only between 01:00 and 19:59, so after a backup at 22:30 every
            ' call until 00:59 still sees it True and exits.
            If DateAndTime.Now.TimeOfDay.Hours > 0 And DateAndTime.Now.TimeOfDay.Hours < 20 Then
                BackupPerformedToday = False
            End If

            If BackupPerformedToday Then
                Exit Sub

            ElseIf DateAndTime.Now.TimeOfDay.Hours >= 22 Then
                ' Within 22:00 to 23:59, only minutes 30 and later go on to the backup.
                If DateAndTime.Now.Minute >= 30 Then
                    'Then do nothing, continue with Backup

                Else
                    Exit Sub
                End If

            Else 'BackupPerformedToday = False And the time is before 22:00
                'Set BackupPerformedToday to False as need to cater for the first backup to be performed at this time
                BackupPerformedToday = False

                ' Every call before 22:00 exits either by this branch or by the flag test above.
                Exit Sub
            End If

            ' The backup always gets the configured file name with ".bak" appended.
            Dim BackupFileName As String = .BackupFileName + ".bak"

            Dim BackupDirectory As String = .BackupDirectory

            'Check whether a backup is due on this day of the week

            If DateAndTime.Now.DayOfWeek = DayOfWeek.Monday And .BackupMonday Then
                DayOfthisWeek = "Monday"
            ElseIf DateAndTime.Now.DayOfWeek = DayOfWeek.Tuesday And .BackupTuesday Then
                DayOfthisWeek = "Tuesday"
            ElseIf DateAndTime.Now.DayOfWeek = DayOfWeek.Wednesday And .BackupWednesday Then
                DayOfthisWeek = "Wednesday"
            ElseIf DateAndTime.Now.DayOfWeek = DayOfWeek.Thursday And .BackupThursday Then
                DayOfthisWeek = "Thursday"
            ElseIf DateAndTime.Now.DayOfWeek = DayOfWeek.Friday And .BackupFriday Then
                DayOfthisWeek = "Friday"
            Else
                'Otherwise no backup this day
                BackupPerformedToday = False
                ' Only Monday to Friday are tested, so Saturday and Sunday always end here, as do
                ' weekdays whose backup option is off.
                Exit Sub
            End If

            'Check that the directory exists

            Dim FullBackupDir = BackupDirectory + "\" + DayOfthisWeek

            ' The weekday folder is created on first use under the configured backup directory, so
            ' each enabled weekday keeps its own file, replaced the following week.
            If Not Directory.Exists(FullBackupDir) Then
                Directory.CreateDirectory(FullBackupDir)
            End If

            ' For example, a directory Backups, a file name Rxns and a Wednesday give
            ' Backups\Wednesday\Rxns.bak.
            BackupFilePathName = FullBackupDir + "\" + BackupFileName
            ' Set before BackupDatabase runs, so an exception from the backup still counts as
            ' tonight's backup, and no further attempt is made until the flag is cleared after
            ' 01:00.
            BackupPerformedToday = True

            BackupDatabase(BackupFilePathName)

        End With

    End Sub

    ''' <summary>
    ''' Shows a please-wait form, deletes any existing file at the target path, and hands the path
    ''' to MainForm.blank with the "backup" keyword, closing the form when that call returns.
    ''' </summary>
    Public Sub BackupDatabase(ByVal BackupFilePathName As String)
        Dim DBOOpeningForm As New OpeningDataBase
        DBOOpeningForm.FormText = "Backing Up Database - Please Wait"

        ' The form's position and size are copied into the shared DBOForm values before it is
        ' shown.
        DBOFormTop = DBOOpeningForm.Top
        DBOFormLeft = DBOOpeningForm.Left
        DBOFormHeight = DBOOpeningForm.Height
        DBOFormWidth = DBOOpeningForm.Width


        DBOOpeningForm.Show()
        ' Refresh repaints the form at once, so the message is drawn before the synchronous backup
        ' work starts.
        DBOOpeningForm.Refresh()

        If File.Exists(BackupFilePathName) Then File.Delete(BackupFilePathName)

        MainForm.blank("backup", BackupFilePathName)

        DBOOpeningForm.Close()

    End Sub

#End Region


#Region "Enums and Classes"

    ''' <summary>
    ''' Values follow declaration order, from Yes = 0 through Never = 3.
    ''' </summary>
    Public Enum OverWriteType
        Yes
        Always
        No
        Never
    End Enum

    ''' <summary>
    ''' Stores one of four visibility modes and, each time the mode is set, applies it to the
    ''' default MainForm instance through a bit mask. The read-only Boolean properties report what
    ''' the last application switched on.
    ''' </summary>
    Public Class Control_MenuVisibilityClass
        Private mDatabaseFileOpenMenu As Boolean, mDataControlMenu As Boolean, mMaterialsMenu As Boolean,
        mSearchMenu As Boolean
        Private mAddDeleteButton As Boolean, mUpdateRestoreButton As Boolean, mMoveButtons As Boolean,
            mUpdateButton As Boolean
        Private mControlMenuVisibility As ControlMenuVisibilityType
        ''' <summary>
        ''' Mask of the current mode. It starts at 0, so every read-only property reads False until
        ''' ControlMenuVisibility is first set.
        ''' </summary>
        Private ControlMenuVisibilityConstant As Integer
        ''' <summary>
        ''' Each constant is a single bit from 2 to 256, so the masks below are sums of these bits.
        ''' </summary>
        Private Const MenuDatabaseFileCloseConst = 2, MenuDataControlConst = 4, MenuMaterialsListConst = 8,
                      MenuSearchConst = 16
        Private Const ButtonMenuAddDelete = 32, ButtonMenuUpdateRestore = 64, ButtonMenuMove = 128, ButtonMenuUpdate = 256
        ''' <summary>
        ''' 254 = 2 + 4 + 8 + 16 + 32 + 64 + 128, which covers every menu and button group except
        ''' the 256 bit.
        ''' </summary>
        Private Const RestoreAllControlsConst = 254
        ''' <summary>
        ''' 76 = 4 + 8 + 64: the data-control menu, the materials flag and the update/restore
        ''' buttons, with add/delete, move and search off.
        ''' </summary>
        Private Const AddNewControlsConst = 76
        ''' <summary>
        ''' 0 clears every bit, hiding the menus and disabling the buttons handled below.
        ''' </summary>
        Private Const DatabaseCloseControlsConst = 0
        ''' <summary>
        ''' NoRecords has the same value, 256, as ButtonMenuUpdate and sets only that bit.
        ''' </summary>
        Private Const NoRecords = 256

        Public ReadOnly Property DatabaseFileOpenMenu As Boolean
            Get
                Return mDatabaseFileOpenMenu
            End Get
        End Property

        Public ReadOnly Property DataControlMenu As Boolean
            Get
                Return mDataControlMenu
            End Get
        End Property

        Public ReadOnly Property MaterialsMenu As Boolean
            Get
                Return mMaterialsMenu
            End Get
        End Property

        Public ReadOnly Property SearchMenu As Boolean
            Get
                Return mSearchMenu
            End Get
        End Property

        Public ReadOnly Property AddDeleteButton As Boolean
            Get
                Return mAddDeleteButton
            End Get
        End Property

        Public ReadOnly Property UpdateRestoreButton As Boolean
            Get
                Return mUpdateRestoreButton
            End Get
        End Property

        Public ReadOnly Property MoveButtons As Boolean
            Get
                Return mMoveButtons
            End Get
        End Property

        Public ReadOnly Property UpdateButton As Boolean
            Get
                Return mUpdateButton
            End Get
        End Property

        ''' <summary>
        ''' Setting the property recomputes the mask and updates the form at once; getting it
        ''' returns the last mode set.
        ''' </summary>
        Public Property ControlMenuVisibility As ControlMenuVisibilityType
            Get
                Return mControlMenuVisibility
            End Get
            Set
                mControlMenuVisibility = Value

                ' Each of the four enum values has a Case, so the mask always changes with the
                ' mode.
                Select Case mControlMenuVisibility
                    Case ControlMenuVisibilityType.RestoreAll
                        ControlMenuVisibilityConstant = RestoreAllControlsConst
                    Case ControlMenuVisibilityType.DatabaseClose
                        ControlMenuVisibilityConstant = DatabaseCloseControlsConst
                    Case ControlMenuVisibilityType.AddNew
                        ControlMenuVisibilityConstant = AddNewControlsConst
                    Case ControlMenuVisibilityType.NoRecords
                        ControlMenuVisibilityConstant = NoRecords
                End Select

                SetControlMenuVisibility()
            End Set
        End Property

        ''' <summary>
        ''' Tests each bit of the mask in turn and sets the Visible or Enabled state of the matching
        ''' MainForm controls. The result is recorded in the backing field of the matching read-only
        ''' property.
        ''' </summary>
        Private Sub SetControlMenuVisibility()
            With MainForm

                'Menu:
                If (ControlMenuVisibilityConstant And MenuDatabaseFileCloseConst) = MenuDatabaseFileCloseConst Then
                    .mnsFileCloseDatabase.Visible = True
                    mDatabaseFileOpenMenu = True
                Else
                    .mnsFileCloseDatabase.Visible = False
                    mDatabaseFileOpenMenu = False
                End If

                If (ControlMenuVisibilityConstant And MenuDataControlConst) = MenuDataControlConst Then
                    .mnsDataCon.Visible = True
                    mDataControlMenu = True
                Else
                    .mnsDataCon.Visible = False
                    mDataControlMenu = False
                End If

                ' Only recorded; no MainForm control is changed for this bit.
                mMaterialsMenu = (ControlMenuVisibilityConstant And MenuMaterialsListConst) = MenuMaterialsListConst

                If (ControlMenuVisibilityConstant And MenuSearchConst) = MenuSearchConst Then
                    .mnsToolsQueryBuilder.Visible = True
                    .mnsToolsSep2.Visible = True
                    mSearchMenu = True
                Else
                    .mnsToolsQueryBuilder.Visible = False
                    .mnsToolsSep2.Visible = False
                    mSearchMenu = False
                End If

                'Buttons and menu
                If (ControlMenuVisibilityConstant And ButtonMenuAddDelete) = ButtonMenuAddDelete Then
                    .mnsDataConAddNew.Enabled = True
                    .mnsDataConDelete.Enabled = True
                    .cmdAddNew.Enabled = True
                    .cmdDelete.Enabled = True
                    mAddDeleteButton = True
                Else
                    .mnsDataConAddNew.Enabled = False
                    .mnsDataConDelete.Enabled = False
                    .cmdAddNew.Enabled = False
                    .cmdDelete.Enabled = False
                    mAddDeleteButton = False
                End If

                ' This block runs before the NoRecords block, which can afterwards re-enable the
                ' update controls.
                If (ControlMenuVisibilityConstant And ButtonMenuUpdateRestore) = ButtonMenuUpdateRestore Then
                    .mnsDataConUpdate.Enabled = True
                    .mnsDataConRestore.Enabled = True
                    .cmdUpdate.Enabled = True
                    .cmdRestore.Enabled = True
                    mUpdateRestoreButton = True
                Else
                    .mnsDataConUpdate.Enabled = False
                    .mnsDataConRestore.Enabled = False
                    .cmdUpdate.Enabled = False
                    .cmdRestore.Enabled = False
                    mUpdateRestoreButton = False
                End If
                If (ControlMenuVisibilityConstant And ButtonMenuMove) = ButtonMenuMove Then
                    .mnsDataConMoveFirst.Enabled = True
                    .mnsDataConMoveLast.Enabled = True
                    .mnsDataConMoveNext.Enabled = True
                    .mnsDataConMovePrevious.Enabled = True

                    .cmdMoveFirst.Enabled = True
                    .cmdMoveLast.Enabled = True
                    .cmdMoveNext.Enabled = True
                    .cmdMovePrev.Enabled = True

                    mMoveButtons = True

                    .mnsDataConFindFirst.Enabled = True
                    .mnsDataConFindLast.Enabled = True
                    .mnsDataConFindNext.Enabled = True
                    .mnsDataConFindPrev.Enabled = True
                    .mnsDataConFindRecord.Enabled = True
                    .mnsDataConRecordNo.Enabled = True

                    .cmdFind.Enabled = True
                    .cmdFindFirst.Enabled = True
                    .cmdFindLast.Enabled = True
                    .cmdFindNext.Enabled = True
                    .cmdFindPrev.Enabled = True
                    .cmdRecNum.Enabled = True

                Else

                    .mnsDataConMoveFirst.Enabled = False
                    .mnsDataConMoveLast.Enabled = False
                    .mnsDataConMoveNext.Enabled = False
                    .mnsDataConMovePrevious.Enabled = False

                    .cmdMoveFirst.Enabled = False
                    .cmdMoveLast.Enabled = False
                    .cmdMoveNext.Enabled = False
                    .cmdMovePrev.Enabled = False

                    mMoveButtons = False

                    .mnsDataConFindFirst.Enabled = False
                    .mnsDataConFindLast.Enabled = False
                    .mnsDataConFindNext.Enabled = False
                    .mnsDataConFindPrev.Enabled = False
                    .mnsDataConFindRecord.Enabled = False
                    .mnsDataConRecordNo.Enabled = False

                    .cmdFind.Enabled = False
                    .cmdFindFirst.Enabled = False
                    .cmdFindLast.Enabled = False
                    .cmdFindNext.Enabled = False
                    .cmdFindPrev.Enabled = False
                    .cmdRecNum.Enabled = False

                End If

                ' In NoRecords mode the update menu item and button are enabled and restore stays
                ' disabled. Every other group was switched off above because no other bit is set,
                ' so the data-control menu itself is hidden in this mode.
                If (ControlMenuVisibilityConstant And NoRecords) = NoRecords Then
                    .mnsDataConUpdate.Enabled = True
                    .cmdUpdate.Enabled = True

                    .mnsDataConRestore.Enabled = False
                    .cmdRestore.Enabled = False

                    mUpdateButton = True

                Else
                    mUpdateButton = False

                End If

            End With
        End Sub

        ''' <summary>
        ''' Values follow declaration order, from RestoreAll = 0 to NoRecords = 3; the property
        ''' setter maps each one to one of the masks above.
        ''' </summary>
        Enum ControlMenuVisibilityType
            RestoreAll
            DatabaseClose
            AddNew
            NoRecords
        End Enum

    End Class

#End Region

End Module
