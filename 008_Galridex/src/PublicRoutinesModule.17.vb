' Shared helper routines for the main forms: moving keyboard focus between the reactant and
' product entry boxes, formatting numbers to a set count of significant figures, saving and
' loading lists of reaction primary keys as text files and writing their positions into the
' reactions table, and keyboard shortcuts that drive find and record navigation on MainForm.
' Number formatting is a chain of three steps: RoundToSigFig picks a magnitude band, FormatValue3
' pre-rounds large values in place, and FormatValue2 builds the pattern handed to Format. A search
' list goes from WriteSearchListToFile to disk, then back through ReadSearchListFromFile into
' ReactionReactionNoArray or SearchRecordsLists, and then to WriteSearchListNumbersFromFileToDB.
' That last routine relies on the record count the reader leaves behind, so the read must come
' first. The navigation routines read the module-level CurrentControl and set the shared flags
' Alt_Arrow_Navigating and MoveByKeyBoardButtons.
Option Explicit On
Option Infer Off

Imports BrariRen.PrintForm
Imports ScriptTextBox
Imports SplashScreen
Imports BrariRen.PrintAdapters
Imports BrariRen.PrintPreview
Imports BrariRen.Shared
Imports System.Drawing.Printing
Imports RTBExVB
Imports ExpandLabel
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms.VisualStyles
Imports System.Text

Imports Galridex.EnumerationsAndDelegates

Partial Module PublicRoutinesModule


#Region "General Information"
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                                                                                     '
    '           '   MODULE SAC: $ PROCEDURES                                              '
    '                                                                                     '
    '           '   MODULE NUMBER FIVE                                                    '
    '                                                                                     '
    '               Stores Procedures                                                     '
    '               Single Routines and Questions                                         '
    '               Does Not Execute Reactions                                            '
    '                                                                                     '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
#End Region


#Region "Generic"
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                                                                                     '
    '           '   MODULE SAC $ PROCEDURES                                               '
    '                                                                                     '
    '           '   GENERIC                                                               '
    '                                                                                     '
    '               Code Could be Placed In Any Module                                    '
    '                                                                                     '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
#Region "SAC $ - GENERIC $ - Move Input With ArrowKeys"
    ' GENERIC ' Move Input With ArrowKeys

    Public Sub MoveInputWithArrowKeys(ByVal DownArrow As Boolean)
        ' Routine to move between input textboxes.

        Dim ThisControlIndex As Int32 = CurrentControl.ControlIndex

        Dim ThisControlBox As New ExpandTextBox.ExpandTextBox
        Dim ThisControlScript As New ScriptTextBox.ScriptTextBox
        Dim ThisControlText As New TextBox

        ' Only controls whose parent form is frOpeningformBase or ProductsFormBase are navigated;
        ' on any other form the routine returns and focus stays where it is.
        If Not TypeOf CurrentControl.ControlParentForm Is frOpeningformBase _
            And Not TypeOf CurrentControl.ControlParentForm Is ProductsFormBase Then
            Exit Sub
        End If

        ' IsInput selects the target page set: True when the control sits directly on
        ' frOpeningformBase, which leads to ReactantPages, and False otherwise, which leads to
        ' ProductPages.
        Dim IsInput As Boolean

        If TypeOf CurrentControl.ControlObject Is ExpandTextBox.ExpandTextBox Then
            ThisControlBox = CurrentControl.ControlObject
            If TypeOf ThisControlBox.Parent Is frOpeningformBase _
                Then
                IsInput = True
            Else
                IsInput = False
            End If
        ElseIf TypeOf CurrentControl.ControlObject Is ScriptTextBox.ScriptTextBox Then
            ThisControlScript = CurrentControl.ControlObject
            If TypeOf ThisControlScript.Parent Is frOpeningformBase _
                Then
                IsInput = True
            Else
                IsInput = False
            End If
        Else
            ' Any control that is neither an ExpandTextBox nor a ScriptTextBox is handled here as
            ' a plain TextBox.
            ThisControlText = CurrentControl.ControlObject
            If TypeOf ThisControlText.Parent Is frOpeningformBase _
                Then
                IsInput = True
            Else
                IsInput = False
            End If
        End If

        ' Indices come in blocks of six (1–6, 7–12, …), and Navigatingfinished records that the
        ' move wrapped inside its block. Down adds one first and wraps when the result lands on
        ' the first index of the next block, so 6 becomes 7 and then 1. Up wraps when the index is
        ' already the first of a block, so 7 becomes 13, and a later minus one gives 12.
        Dim Navigatingfinished As Boolean = False

        If DownArrow = True Then
            ThisControlIndex += 1
            If ThisControlIndex Mod 6 = 1 Then
                ThisControlIndex -= 6
                Navigatingfinished = True
            End If
        Else
            If ThisControlIndex Mod 6 = 1 Then
                ThisControlIndex += 6
                Navigatingfinished = True
            End If
        End If

        If IsInput = True Then
            ' the cursor must be in a reactant or product
            ' we want to move to a reactant or product
            If TypeOf CurrentControl.ControlObject Is ExpandTextBox.ExpandTextBox Then
                '*****************************************************************
                ' CMD keyStrokes
                If ThisControlBox.Name.Substring(0, 7) = "etbName" Then
                    '*****************************************************************
                    If DownArrow = False Then
                        ' A name box at index i moves to formula box i+1 on Down, and name 6 wraps
                        ' to formula 1. On Up it moves to formula i: the minus six cancels the Up
                        ' wrap, so name 7, bumped to 13, maps back to formula 7.
                        If Navigatingfinished = True Then
                            ThisControlIndex -= 6
                        End If
                    End If
                    ThisControlScript = ReactantPages.MolFormulaSTXBox(ThisControlIndex)
                    ThisControlScript.Focus()
                    Exit Sub

                ElseIf ThisControlBox.Name.Substring(0, 8) = "etbEquiv" Then
                    '*****************************************************************
                    If DownArrow = False Then
                        ' Equivalence boxes move to the same kind of box one row away. From 3,
                        ' Down gives 4 and Up gives 2; from 6, Down wraps to 1; from 7, Up gives
                        ' 13 minus 1, which is 12.
                        ThisControlIndex -= 1
                    End If
                    ThisControlBox = ReactantPages.EquivalenceEXPBox(ThisControlIndex)
                    ThisControlBox.Focus()
                    Exit Sub

                ElseIf ThisControlBox.Name.Substring(0, 7) = "etbDens" Then
                    '*****************************************************************
                    If DownArrow = False Then
                        ' Density boxes use the same one-row rule as the equivalence boxes.
                        ThisControlIndex -= 1
                    End If
                    ThisControlBox = ReactantPages.DensityEXPBox(ThisControlIndex)
                    ThisControlBox.Focus()
                    Exit Sub

                End If
            End If


            If TypeOf CurrentControl.ControlObject Is ScriptTextBox.ScriptTextBox Then
                '*****************************************************************
                If DownArrow = True Then
                    ' A formula box at index i moves to name box i on Down and name box i-1 on Up.
                    ' The plus six undoes a Down wrap: formula 6 gives 7, wraps to 1, returns to 7
                    ' and lands on name 6. An Up wrap stays, so formula 1 goes to 7 minus 1, which
                    ' is name 6.
                    If Navigatingfinished = True Then
                        ThisControlIndex += 6
                    End If
                End If
                ThisControlBox = ReactantPages.ReaNameEXPBox(ThisControlIndex - 1)
                ThisControlBox.Focus()

            End If

        Else
            ' the cursor must be in a reactant or product
            ' we want to move to a reactant or product

            If TypeOf CurrentControl.ControlObject Is ExpandTextBox.ExpandTextBox Then
                '*****************************************************************
                ' CMD keyStrokes
                If ThisControlBox.Name.Substring(0, 7) = "etbName" Then
                    '*****************************************************************
                    If DownArrow = False Then
                        ' Product name and equivalence boxes follow the same index rules as the
                        ' reactant ones, but against ProductPages; this branch has no density
                        ' case.
                        If Navigatingfinished = True Then
                            ThisControlIndex -= 6
                        End If
                    End If
                    ThisControlScript = ProductPages.MolFormulaSTXBox(ThisControlIndex)
                    ThisControlScript.Focus()
                    Exit Sub

                ElseIf ThisControlBox.Name.Substring(0, 8) = "etbEquiv" Then
                    '*****************************************************************
                    If DownArrow = False Then
                        ThisControlIndex -= 1
                    End If
                    ThisControlBox = ProductPages.EquivalenceEXPBox(ThisControlIndex)
                    ThisControlBox.Focus()
                    Exit Sub
                End If

            End If


            If TypeOf CurrentControl.ControlObject Is ScriptTextBox.ScriptTextBox Then
                '*****************************************************************
                If DownArrow = True Then
                    ' Product formula boxes move to ProNameEXPBox using the same index rule as
                    ' reactant formula boxes.
                    If Navigatingfinished = True Then
                        ThisControlIndex += 6
                    End If
                End If
                ThisControlBox = ProductPages.ProNameEXPBox(ThisControlIndex - 1)
                ThisControlBox.Focus()

            ElseIf TypeOf CurrentControl.ControlObject Is TextBox Then

                ' Plain TextBoxes on the product side move to the WeightAmount box one row away,
                ' using the equivalence-box rule.
                If DownArrow = False Then
                    ThisControlIndex -= 1
                End If
                ThisControlText = ProductPages.WeightAmount(ThisControlIndex)
                ThisControlText.Focus()

            End If

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Returns InputValue as text rounded to SigFigs significant figures. Each branch covers one
    ''' power of ten for both signs, and its edges sit just below the exact power (for example
    ''' 0.9999999), so a value such as 0.99999995 is treated as belonging to the 1–10 band. The band
    ''' number tells FormatValue2 how many integer digits or leading decimal zeros to allow for.
    ''' </summary>
    Public Function RoundToSigFig(ByVal InputValue As Single, ByVal SigFigs As Int32) As String
        '___________________________________________________________________________________________________
        ' 20090608 Copied with minor changes from V4 version.
        '___________________________________________________________________________________________________

        Dim Value As Single = InputValue

        ' Zero gives an empty string rather than a formatted zero.
        If Value = 0 Then
            Return ""
        End If

        ' Magnitudes below about 1e-5 use band -5, which FormatValue2 turns into a scientific
        ' pattern; with 3 figures that is #.00E-00, so 0.0000012345 shows as 1.23E-06.
        If Value < 0.000009999999 And Value > -0.000009999999 Then

            RoundToSigFig = Format(Value, FormatValue2(-5, SigFigs))

        ElseIf Value < 0.00009999999 And Value >= 0.000009999999 _
            Or Value > -0.00009999999 And Value <= -0.000009999999 Then

            ' For 1e-5 to 1e-4 with 3 figures the pattern is 0.0000000, so 0.000012345 becomes
            ' 0.0000123.
            RoundToSigFig = Format(Value, FormatValue2(-4, SigFigs))

        ElseIf Value < 0.0009999999 And Value >= 0.00009999999 _
            Or Value > -0.0009999999 And Value <= -0.00009999999 Then

            RoundToSigFig = Format(Value, FormatValue2(-3, SigFigs))

        ElseIf Value < 0.009999999 And Value >= 0.0009999999 _
            Or Value > -0.009999999 And Value <= -0.0009999999 Then

            RoundToSigFig = Format(Value, FormatValue2(-2, SigFigs))

        ElseIf Value < 0.09999999 And Value >= 0.009999999 _
            Or Value > -0.09999999 And Value <= -0.009999999 Then

            RoundToSigFig = Format(Value, FormatValue2(-1, SigFigs))

        ElseIf Value < 0.9999999 And Value >= 0.09999999 _
            Or Value > -0.9999999 And Value <= -0.09999999 Then

            ' In the 0.1–1 band with 3 figures the pattern is 0.000, so 0.45678 becomes 0.457.
            RoundToSigFig = Format(Value, FormatValue2(0, SigFigs))

        ElseIf Value >= 0.9999999 And Value < 9.999999 _
            Or Value <= -0.9999999 And Value > -9.999999 Then

            ' From 1 to 10 one figure is taken by the integer digit, so 3 figures give the pattern
            ' 0.00, and 4.5678 becomes 4.57.
            RoundToSigFig = Format(Value, FormatValue2(1, SigFigs))

        ElseIf Value >= 9.999999 And Value < 99.99999 _
            Or Value <= -9.999999 And Value > -99.99999 Then

            ' From 10 upward, FormatValue3 first rounds Value in place whenever fewer figures are
            ' wanted than there are integer digits, because a # pattern never drops integer
            ' digits. With 1 figure, 47 becomes 4.7, rounds to 5 and scales back to 50, which the
            ' pattern #0 prints as 50.
            FormatValue3(Value, 2, SigFigs)
            RoundToSigFig = Format(Value, FormatValue2(2, SigFigs))

        ElseIf Value >= 99.99999 And Value < 999.9999 _
            Or Value <= -99.99999 And Value > -999.9999 Then

            FormatValue3(Value, 3, SigFigs)
            RoundToSigFig = Format(Value, FormatValue2(3, SigFigs))

        ElseIf Value >= 999.9999 And Value < 9999.999 _
            Or Value <= -999.9999 And Value > -9999.999 Then

            FormatValue3(Value, 4, SigFigs)
            RoundToSigFig = Format(Value, FormatValue2(4, SigFigs))

        ElseIf Value >= 9999.999 And Value < 99999.99 _
            Or Value <= -9999.999 And Value > -99999.99 Then

            FormatValue3(Value, 5, SigFigs)
            RoundToSigFig = Format(Value, FormatValue2(5, SigFigs))

        ElseIf Value >= 99999.99 And Value < 999999.9 _
            Or Value <= -99999.99 And Value > -999999.9 Then

            FormatValue3(Value, 6, SigFigs)
            RoundToSigFig = Format(Value, FormatValue2(6, SigFigs))

        ElseIf Value >= 99999.99 Or Value <= -99999.99 Then

            ' Values from about 999999.9 upward, including infinity, reach this branch because
            ' smaller values matched the one before. They get the same scientific pattern as band
            ' -5.
            RoundToSigFig = Format(Value, FormatValue2(7, SigFigs))

        Else
            ' Reached only by values that fail every comparison above, such as NaN.
            RoundToSigFig = Format(Value, FormatValue2(6, SigFigs))
        End If

        Return RoundToSigFig

    End Function

    ''' <summary>
    ''' Builds the custom numeric format string for magnitude band DecIndex and SigFig significant
    ''' figures. Bands 0 and below give "0.", then -DecIndex leading zeros, then SigFig digit
    ''' places, so (-2, 3) gives 0.00000 and prints 0.00123. Bands 2 to 6 mean DecIndex integer
    ''' digits. With fewer figures than digits you get # places followed by forced zeros, so (4, 2)
    ''' gives ##00. With equal counts every place is #. With more figures, decimals are added, so
    ''' (3, 5) gives ###.00.
    ''' </summary>
    Public Function FormatValue2(ByVal DecIndex As Int32, ByVal SigFig As Int32) As String
        '___________________________________________________________________________________________________
        ' 20090608 Copied with minor changes from V4 version.
        '___________________________________________________________________________________________________

        Dim SB1stPart As New StringBuilder

        Try
            'Build first part - add preceding '0' to the '0.000x??', etc.
            Select Case DecIndex

                Case Is = -4
                    SB1stPart.Append("0.0000")

                    'Add the proper number of '0' for sig figs
                    SB1stPart.Append("0"c, SigFig)

                Case Is = -3
                    SB1stPart.Append("0.000")

                    'Add the proper number of '0' for sig figs
                    SB1stPart.Append("0"c, SigFig)

                Case Is = -2
                    SB1stPart.Append("0.00")

                    'Add the proper number of '0' for sig figs
                    SB1stPart.Append("0"c, SigFig)

                Case Is = -1
                    SB1stPart.Append("0.0")

                    'Add the proper number of '0' for sig figs
                    SB1stPart.Append("0"c, SigFig)

                Case Is = 0
                    SB1stPart.Append("0.")

                    'Add the proper number of '0' for sig figs
                    SB1stPart.Append("0"c, SigFig)

                ' Band 1 has one integer digit, so only SigFig - 1 decimal places follow it; one
                ' figure gives plain 0.
                Case Is = 1
                    'if sig fig = 1 just return "0"

                    If SigFig = 1 Then
                        SB1stPart.Append("0")
                    Else
                        SB1stPart.Append("0.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 1)
                    End If

                Case Is = 2
                    'if sig fig = 1 just return "#", if sig fig = 2 just return "##"

                    If SigFig < 2 Then
                        SB1stPart.Append("#"c, SigFig)
                        SB1stPart.Append("0"c, 2 - SigFig)

                    ElseIf SigFig = 2 Then
                        SB1stPart.Append("##")
                    Else
                        SB1stPart.Append("##.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 2)
                    End If

                Case Is = 3
                    'if sig fig < 3 just return "##", if sig fig = 3 just return "###"

                    If SigFig < 3 Then
                        SB1stPart.Append("#"c, SigFig)
                        SB1stPart.Append("0"c, 3 - SigFig)

                    ElseIf SigFig = 3 Then
                        SB1stPart.Append("###")
                    Else
                        SB1stPart.Append("###.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 3)
                    End If

                Case Is = 4
                    'if sig fig < 4 just return "###", ...

                    If SigFig < 4 Then
                        SB1stPart.Append("#"c, SigFig)
                        SB1stPart.Append("0"c, 4 - SigFig)

                    ElseIf SigFig = 4 Then
                        SB1stPart.Append("####")
                    Else
                        SB1stPart.Append("####.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 4)
                    End If

                Case Is = 5
                    'if sig fig < 5 just return "###", ...

                    If SigFig < 5 Then
                        SB1stPart.Append("#"c, SigFig)
                        SB1stPart.Append("0"c, 5 - SigFig)

                    ElseIf SigFig = 5 Then
                        SB1stPart.Append("#####")
                    Else
                        SB1stPart.Append("#####.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 5)
                    End If

                Case Is = 6
                    'if sig fig < 6 just return "###", ...

                    If SigFig < 6 Then
                        SB1stPart.Append("#"c, SigFig)
                        SB1stPart.Append("0"c, 6 - SigFig)

                    ElseIf SigFig = 6 Then
                        SB1stPart.Append("######")
                    Else
                        SB1stPart.Append("######.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 6)
                    End If

                ' Bands 7 and -5 share scientific notation: one leading digit followed by SigFig -
                ' 1 decimals. E-00 prints an exponent of at least two digits, with a sign only
                ' when it is negative.
                Case Is = 7, -5
                    'case 7 is not in the DataBase

                    If SigFig = 1 Then
                        SB1stPart.Append("#E-00")
                    Else
                        SB1stPart.Append("#.")

                        'Add the proper number of '0' for sig figs
                        SB1stPart.Append("0"c, SigFig - 1)
                        SB1stPart.Append("E-00")
                    End If

            End Select

        Catch ex As Exception
            ' A repeat count below zero makes Append throw; for example, SigFig 0 in band 1 gives
            ' -1. The error goes to GeneralErrorRoutine, and the partly built pattern is still
            ' returned.
            GeneralErrorRoutine(ex, "FormatValue2")
        End Try

        Return SB1stPart.ToString

    End Function 'FormatValue2 

    ''' <summary>
    ''' Rounds Number in place, through ByRef, to SigFig significant figures when it has SigFigIndex
    ''' integer digits and SigFig is the smaller; otherwise Number is left unchanged. It scales down
    ''' by 10^(SigFigIndex - SigFig), rounds to an integer through the ######## pattern and Val,
    ''' then scales back. For example, 12345 with index 5 and 2 figures becomes 12.345, then 12,
    ''' then 12000.
    ''' </summary>
    Public Sub FormatValue3(ByRef Number As Single, ByVal SigFigIndex As Int32, ByVal SigFig As Int32)
        '___________________________________________________________________________________________________
        ' 20090608 Copied with minor changes from V4 version.
        '___________________________________________________________________________________________________

        'e.g. FV(2) = 100

        Dim StrgNumber As String

        Try
            If SigFig < SigFigIndex Then

                Number /= (10 ^ (SigFigIndex - SigFig))
                StrgNumber = Format(Number, "########")

                ' Rounding can carry into a new digit: 96 with one figure becomes 9.6, then 10,
                ' then 100, and band 2's pattern #0 prints all three digits.
                Number = CSng(Val(StrgNumber)) * CSng(10 ^ (SigFigIndex - SigFig))

            End If

        Catch ex As Exception
            GeneralErrorRoutine(ex, "FormatValue3")
        End Try

    End Sub

#Region "SAC $ - GENERIC $ - Show QueryBuilder"
    ' GENERIC ' Show QueryBuilder

    Public Sub ShowQueryBuilder()

        ' TopMost keeps the query builder above the other windows while it is shown modelessly.
        QueryBuilderForm.TopMost = True
        QueryBuilderForm.Show()

    End Sub
#End Region

#Region "SAC $ - GENERIC $ - WriteSearchListToFile"
    ' GENERIC ' WriteSearchListToFile

    Public Sub WriteSearchListToFile(ByVal PrimeKeyArray() As Int32,
                                   ByVal Descrip As String)

        ' A Nothing array writes no file and shows no dialog.
        If PrimeKeyArray Is Nothing Then Exit Sub

        Dim Output As New StringBuilder
        ' The file layout is the description, a separator line, then each key followed by its own
        ' separator line; ReadSearchListFromFile depends on this alternation.
        Dim First As Boolean = True
        Output.AppendLine(Descrip)
        Output.AppendLine("= = = = = =")

        For Each element As Int32 In PrimeKeyArray
            ' The first key is written even when it is zero; every later zero is skipped, so
            ' zero-filled slots never reach the file.
            If First Then
                Output.AppendLine(CStr(element))
                Output.AppendLine("= = = = = =")
                First = False
            Else
                If element = 0 Then Continue For
                Output.AppendLine(CStr(element))
                Output.AppendLine("= = = = = =")
            End If
        Next element

        ' The dialog opens in CurrentDBDirectory. Cancelling returns without writing anything, and
        ' if the chosen file already exists it is overwritten.
        Call CommonFileDialogSettings(QueryBuilderForm.dlgSaveQuery,
                                               FileOpenSaveType.SearchListFiles)
        With QueryBuilderForm.dlgSaveQuery
            .InitialDirectory = CurrentDBDirectory
            Dim Result As DialogResult = .ShowDialog
            If Result = DialogResult.Cancel Then Exit Sub 'Calling routines must deal with Dlg var. If Cancel.

            Dim FileName As String = .FileName

            Using sw As New StreamWriter(FileName)
                sw.Write(Output.ToString)
            End Using

        End With
    End Sub

#End Region


#Region "SAC $ - GENERIC $ - ReadSearchListFromFile"
    ' GENERIC ' ReadSearchListFromFile

    Public Sub ReadSearchListFromFile(ByVal ListIndex As Int32)

        ' "Reads from a file chosen by the user, the contents of 'qksrData.txt.'
        ' It makes sure the data in the file is correct and will work OK.
        Call CommonFileDialogSettings(QueryBuilderForm.dlgReadQuery,
                                       FileOpenSaveType.SearchListFiles)

        Dim NumberOfRecords As Int32
        Dim line As String
        Dim i As Int32

        Try

            ' Reads a file in the WriteSearchListToFile layout into ReactionReactionNoArray when
            ' ListIndex is 0, or into SearchRecordsLists(ListIndex) otherwise. It makes two
            ' passes: the first counts lines to size the array, and the second fills it.
            Call CommonFileDialogSettings(QueryBuilderForm.dlgReadQuery,
                                           FileOpenSaveType.SearchListFiles)

            With QueryBuilderForm.dlgReadQuery
                .InitialDirectory = CurrentDBDirectory
                Dim Result As DialogResult = .ShowDialog
                If Result = DialogResult.Cancel Then Exit Sub 'Calling routines must deal with Dlg var. If Cancel.

                Dim FileName As String = .FileName

                Dim sw As StreamReader = File.OpenText(FileName)
                ' Each loop pass consumes two lines, and the pass that reaches end of file is
                ' counted too, hence the subtraction below. A file holding a description, a
                ' separator and two key/separator pairs takes three passes, giving NumberOfRecords
                ' 2 and an array of three slots, 0 to 2.
                line = sw.ReadLine
                While Not line Is Nothing
                    line = sw.ReadLine
                    line = sw.ReadLine
                    NumberOfRecords += 1
                End While
                sw.Close()
                NumberOfRecords -= 1 'because the header record was counted

                'Assign array size based on number of lines in the text file.
                'Array sizing in VB.NET includes the 0 element so 
                ' if array is 15 the above lin is (N - 1).
                Using sr As StreamReader = File.OpenText(FileName)
                If ListIndex = 0 Then
                    ReactionReactionNoArray = New Int32(NumberOfRecords) {}
                Else
                    SearchRecordsLists(ListIndex).PrimaryKeyArray = New Int32(NumberOfRecords) {}
                End If

                ' The first line becomes DescriptionGeneral, and the next read takes the
                ' separator, so each loop pass reads a key and then skips the following separator.
                line = sr.ReadLine()
                DescriptionGeneral = line 'This line is the Description, first line.

                line = sr.ReadLine()
                While Not line Is Nothing
                    line = sr.ReadLine()
                    ' FindRecordCount and RecordCount are set to the index just written, not to a
                    ' count of keys. WriteSearchListNumbersFromFileToDB loops from 0 to that value
                    ' minus 1.
                    If ListIndex = 0 Then

                        ReactionReactionNoArray.SetValue(CInt(line), i)
                        FindRecordCount = i

                    Else

                        SearchRecordsLists(ListIndex).PrimaryKeyArray.SetValue(CInt(line), i)
                        SearchRecordsLists(ListIndex).RecordCount = i

                    End If
                    i += 1
                    line = sr.ReadLine()
                End While
                End Using
            End With

        Catch myException As Exception
            ' Any failure, including a key line that is not numeric, is reported in a message box,
            ' and whatever was filled before it stays in the array.
            MessageBox.Show(myException.Message)
        End Try
    End Sub
#End Region

#Region "SAC $ - GENERIC $ - WriteSearchListNumbersFromFileToDB"
    ' GENERIC ' WriteSearchListNumbersFromFileToDB

    Public Sub WriteSearchListNumbersFromFileToDB(ByVal ListIndex As Int32)

        'From DataBase Tables
        Dim intPrimeKey As Int32
        ' Stamps each reaction row named in the list with its one-based position. List 0 fills
        ' Find_No, and lists 1 to 4 fill Find_List1_No to Find_List4_No; any other ListIndex walks
        ' the list but changes no column.
        If ListIndex = 0 Then

            ' The loop bound is the count left by ReadSearchListFromFile, so that routine must
            ' fill the list first.
            For i As Int32 = 0 To FindRecordCount - 1
                intPrimeKey = CInt(ReactionReactionNoArray(i).ToString)
                DataSetSQL_Reactions.Reactions.FindByPrimaryKey(intPrimeKey).Find_No = i + 1
            Next

        Else

            For i As Int32 = 0 To SearchRecordsLists(ListIndex).RecordCount - 1
                intPrimeKey = CInt(SearchRecordsLists(ListIndex).PrimaryKeyArray(i).ToString)
                Select Case ListIndex
                    Case 1
                        DataSetSQL_Reactions.Reactions.FindByPrimaryKey(intPrimeKey).Find_List1_No = i + 1
                    Case 2
                        DataSetSQL_Reactions.Reactions.FindByPrimaryKey(intPrimeKey).Find_List2_No = i + 1
                    Case 3
                        DataSetSQL_Reactions.Reactions.FindByPrimaryKey(intPrimeKey).Find_List3_No = i + 1
                    Case 4
                        DataSetSQL_Reactions.Reactions.FindByPrimaryKey(intPrimeKey).Find_List4_No = i + 1
                End Select
            Next
        End If

        Dim dataSQL As New dsRxnReaPro_SQL_504_Dataset

        ' GetChanges returns only the rows with pending edits, or Nothing when there are none, in
        ' which case no database update is made.
        dataSQL = CType(DataSetSQL_Reactions.GetChanges, dsRxnReaPro_SQL_504_Dataset)

        If Not dataSQL Is Nothing Then

            ' Update the DB to save changes.
            Try
                ' Only the change set is sent to the database. AcceptChanges on the full dataset
                ' then clears the pending state, so these rows are not sent again.
                DataTableAdapterSQL_Reactions.Update(dataSQL)
                DataSetSQL_Reactions.AcceptChanges()

            Catch df As DBConcurrencyException
                ' Concurrency errors and all other errors go to GeneralErrorRoutine. AcceptChanges
                ' is skipped in that case, so the edits stay pending in DataSetSQL_Reactions.
                GeneralErrorRoutine(df, "WriteSearchListNumbersFromFileToDB")

            Catch ex As Exception
                GeneralErrorRoutine(ex, "Transfer to Main Form")

            Finally
                dataSQL = Nothing

            End Try
        End If

    End Sub
#End Region

#Region "SAC $ - GENERIC $ - TMsg"
    ' GENERIC ' TMsg

    Public Sub TMsg(ByVal Title1 As String, ByVal Value1 As String _
                    , Optional ByVal Title2 As String = "" _
                    , Optional ByVal Value2 As String = "" _
                    , Optional ByVal Title3 As String = "" _
                    , Optional ByVal Value3 As String = "" _
                    , Optional ByVal Title4 As String = "" _
                    , Optional ByVal Value4 As String = ""
                    )
        ' Shows the values of string and numeric variables in a Message Box.
        MessageBox.Show(Title1 & " : " & Value1 & Chr(13) _
&       Title2 & " : " & Value2 & Chr(13) _
&       Title3 & " : " & Value3 & Chr(13) _
&       Title4 & " : " & Value4)
    End Sub
#End Region

#Region "SAC $ - GENERIC $ - Activate Buttons With KeyPress"
    ' GENERIC ' Activate Buttons With KeyPress

    Public Sub ActivateButtonsWithKeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Modifiers are not checked, so N alone, or N with Ctrl, Shift or Alt, runs the find
        ' button handler with this key event.
        If e.KeyCode = Keys.N Then
            MainForm.cmdFind_Click(sender, e)
        End If
    End Sub
#End Region

#Region "SAC $ - GENERIC $ - FormKeyDownMove_FindKeyPress"
    ' GENERIC ' FormKeyDownMove_FindKeyPress

    Public Sub FormKeyDownMove_FindKeyPress(ByVal sender As Object,
                                            ByVal e As KeyEventArgs,
                                            Optional ByVal NoMenu As Boolean = False)

        ' MoveCommand is set only in the Alt section below, and it is used only when MoveControl
        ' has been turned on.
        Dim MoveCommand As mdiOpeningForm.MoveCommands
        Dim MoveControl As Boolean = False

        Dim ThisCurrent As mdiOpeningForm = MainForm

        '=======================================================
        If e.Control Then
            '*****************************************************************
            ' Find
            Select Case e.KeyCode
                ' Ctrl+1 to Ctrl+4 map to find first, previous, next and last. Ctrl+comma and
                ' Ctrl+period give previous and next, or first and last when Shift is also held.
                Case Keys.D1
                    ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindFirst, e)
                Case Keys.D2
                    ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindPrev, e)
                Case Keys.D3
                    ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindNext, e)
                Case Keys.D4
                    ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindLast, e)
                ' Ctrl+Left and Ctrl+Right follow the same first/previous/next/last pattern but do
                ' nothing while the current control is an Experimental.
                Case Keys.Left
                    If e.Shift = True And Not TypeOf CurrentControl.ControlObject Is Experimental Then
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindFirst, e)
                    Else
                        If Not TypeOf CurrentControl.ControlObject Is Experimental Then ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindPrev, e)
                    End If

                Case Keys.Right
                    If e.Shift = True And Not TypeOf CurrentControl.ControlObject Is Experimental Then
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindLast, e)
                    Else
                        If Not TypeOf CurrentControl.ControlObject Is Experimental Then ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindNext, e)
                    End If
                Case Keys.Oemcomma
                    If e.Shift Then
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindFirst, e)
                    Else
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindPrev, e)
                    End If
                Case Keys.OemPeriod
                    If e.Shift Then
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindLast, e)
                    Else
                        ThisCurrent.cmdFindMoveGen(ThisCurrent.cmdFindNext, e)
                    End If

            End Select
        End If


        '*****************************************************************
        ' Main Menu base on Nav organized toolbar

        '_______________________________________________________________________________
        ' This code handles jumping in the nav organized toolbar.

        If e.Alt Then
            ' With Alt+Shift, Down and Up jump to the last and first record, and when NoMenu is
            ' set Left or comma and Right or period do the same. The Ctrl and Alt sections both
            ' run for Ctrl+Alt keys, so Ctrl+Alt+1 triggers both find-first and move-first.
            If e.Shift Then
                Select Case e.KeyCode
                    Case Keys.Down
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MoveLast
                    Case Keys.Up
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MoveFirst
                End Select
                If NoMenu Then
                    Select Case e.KeyCode
                        '20090826 This is wrong, but Word 2003 is strange.
                        Case Keys.Left, Keys.Oemcomma
                            Alt_Arrow_Navigating = True
                            MoveControl = True
                            MoveCommand = mdiOpeningForm.MoveCommands.MoveFirst
                        Case Keys.Right, Keys.OemPeriod
                            Alt_Arrow_Navigating = True
                            MoveControl = True
                            MoveCommand = mdiOpeningForm.MoveCommands.MoveLast
                    End Select
                End If
            Else
                ' With plain Alt, Down or 3 gives next, Up or 2 previous, 1 first and 4 last. When
                ' NoMenu is set, Left or comma gives previous and Right or period gives next.
                Select Case e.KeyCode
                    Case Keys.Down, Keys.D3
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MoveNext
                    Case Keys.Up, Keys.D2
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MovePrev
                    Case Keys.D1
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MoveFirst
                    Case Keys.D4
                        Alt_Arrow_Navigating = True
                        MoveControl = True
                        MoveCommand = mdiOpeningForm.MoveCommands.MoveLast
                End Select
                If NoMenu Then
                    Select Case e.KeyCode
                        '20090826 This is wrong, but Word 2003 is strange.
                        Case Keys.Left, Keys.Oemcomma
                            Alt_Arrow_Navigating = True
                            MoveControl = True
                            MoveCommand = mdiOpeningForm.MoveCommands.MovePrev
                        Case Keys.Right, Keys.OemPeriod
                            Alt_Arrow_Navigating = True
                            MoveControl = True
                            MoveCommand = mdiOpeningForm.MoveCommands.MoveNext
                    End Select
                End If
            End If
            ' MoveByKeyBoardButtons is True from just before Application.DoEvents processes
            ' pending messages until cmdMoveClickCommand returns. It is cleared on every Alt
            ' keystroke, whereas Alt_Arrow_Navigating is left True here.
            If MoveControl Then
                MoveByKeyBoardButtons = True
                Application.DoEvents()
                ThisCurrent.cmdMoveClickCommand(sender, e, MoveCommand)
            End If
            MoveByKeyBoardButtons = False
        End If

        ThisCurrent = Nothing

    End Sub
#End Region

#End Region
End Module
