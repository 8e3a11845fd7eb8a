' Turns bracketed field codes such as [name] in experimental text into reaction data, shows
' structure images stored as byte arrays, and copies saved configuration into the running
' settings. FieldSearchText finds the next innermost [..] pair. It returns 1-based bracket
' positions and stores the code's start and length in FieldCodePosition and FieldCodeLength. One
' of the Get*_Data functions then builds the replacement text and records its length in the shared
' TextFieldsTextLength, which FieldSearchTextAddField and AddFieldToExperimentalManual use to
' splice the text in and to move positions past it. GetRe1_Data has to run before GetRe2_Data or
' GetRea_Data, because it fills the module strings TextToAddGrams and TextToAddRea, which those
' two only combine.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports RTB = RTBExVB.LocalizeRTB
Imports System.IO.Path
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.ValueType
Imports BrariRen.Shared.TMGHelper
Imports rtn = Galridex.PublicRoutinesModule

Partial Module PublicRoutinesModule
    'This subroutine searches for any "Words and Phrases" 
    '   that are between any two [..] sets, the text 
    '   produced is then made lowercase.
    'If Pos1Text = 0 then no "Words and Phrases" with the field is found
    'Modified 03/25/09
    Public Sub FieldSearchText(ByVal UseControl As Boolean, ByVal TextWithFields As String, ByRef FieldName As String, _
                               ByRef StartPosText As Integer, ByRef Pos1Text As Integer, ByRef Pos2Text As Integer, _
                               ByRef Pos3Text As Integer, ByVal RTFControl As TXTextControl.TextControl)
        ' Any exception is passed to GeneralErrorRoutine and the ByRef outputs keep whatever
        ' values they had reached; a StartPosText beyond the end of the text, for example, makes
        ' IndexOf throw and lands there.
        Try
            With RTFControl
LoopPoint:
                ' With UseControl the text is re-read from the control on every pass, including
                ' after the GoTo below, so TextWithFields only matters when UseControl is False.
                If UseControl = True Then TextWithFields = .Text
                'need to change the "Carriage Return, Line Feed" to "line feeds"
                '    or else the char location in .Selection will be off
                TextWithFields = TextWithFields.Replace(vbCrLf, vbLf)
                ' IndexOf is 0-based and returns -1 when nothing is found, so adding 1 gives a
                ' 1-based position with 0 meaning none; read as a 0-based index, the same number
                ' points at the character just after the bracket.
                Pos1Text = TextWithFields.IndexOf("[", StartPosText) + 1
                ' The search for ']' starts one character beyond that, so the character right
                ' after '[' is never taken as the closing bracket; StartPosText is also left
                ' advanced for the caller's next call.
                StartPosText = Pos1Text + 1
                Pos2Text = TextWithFields.IndexOf("]", StartPosText) + 1
                ' Pos3Text is the next '[' after the opening one; if it comes before the ']', the
                ' first '[' does not open this field.
                Pos3Text = TextWithFields.IndexOf("[", StartPosText) + 1
                ' No '[' or no ']' after it: Pos3Text is zeroed and FieldName blanked, Pos1Text
                ' keeps its value, and StartPosText has already moved to Pos1Text + 1, which is 1
                ' when no '[' exists.
                If Pos1Text = 0 Or Pos2Text = 0 Then
                    Pos3Text = 0
                    FieldName = ""
                    Exit Sub
                End If 'If Pos1Text = 0 Then
                ' A second '[' before the ']' restarts the search at that later bracket, so the
                ' innermost pair wins. For "[a [bc]" the first pass gives Pos1Text 1, Pos2Text 7
                ' and Pos3Text 4, so StartPosText becomes 3; the second pass finds Pos1Text 4,
                ' Pos2Text 7 and no further '[', and the field is "bc".
                If Pos3Text < Pos2Text And Pos3Text <> 0 Then
                    StartPosText = Pos3Text - 1
                    GoTo LoopPoint
                End If
                ' Takes the characters strictly between the brackets. For "ab [X] c", '[' gives
                ' Pos1Text 4 and ']' gives Pos2Text 6, so Substring(4, 6 - 4 - 1) is "X", which is
                ' then lowered to "x".
                FieldName = TextWithFields.Substring(Pos1Text, Pos2Text - Pos1Text - 1)
                FieldName = FieldName.ToLower
                ' FieldSearchTextAddField reads these module fields to shift the saved cursor
                ' after an insert; FieldCodeLength is set to the length of the bracketed code.
                FieldCodePosition = Pos1Text
                ' For the same example FieldCodePosition is 4 and FieldCodeLength is 6 - 4 + 1 =
                ' 3, the length of "[X]".
                FieldCodeLength = Pos2Text - Pos1Text + 1
            End With
        Catch ex As Exception
            Call GeneralErrorRoutine(ex, "FieldSearchText")
        End Try
    End Sub

    'This subroutine adds all the Reaction information to 
    '   "Fields".
    'Modified 05/21/10

    'Modified 09/02/09 'add field code
    'Modified 10/02/09 'fix other bug introduced by above

    'Modified 06/20/11 'made changes because of putting any type of data
    '   between the field must be a valid field at the time of generation
    '   moved the code to a new subroutine
    Public Sub FieldSearchTextAddField(ByVal UseControl As Boolean, ByRef TextToSearch As String, _
                                       ByVal Pos1 As Integer, ByVal Pos2 As Integer, ByVal TextToAdd As String, _
                                       ByVal RTFControl As TXTextControl.TextControl, Optional ByVal ReaIndex As Integer = 0)
        ' Errors jump to L1, which shows the error number and description and then resumes at the
        ' statement after the one that failed, so a failed step does not stop the ones after it.
        On Error GoTo L1

        Dim StartText As String
        Dim EndText As String
        Dim NewText As String

        With RTFControl
            If UseControl = True Then
                Call .Save(RTFText, TXTextControl.StringStreamType.RichTextFormat)

                'Replace the field codes w/the new text
                .Selection.Start = Pos1 - 1
                ' Pos1 and Pos2 are the 1-based bracket positions from FieldSearchText, so Start
                ' Pos1 - 1 is the 0-based index of '[' and the length runs through ']'; with Pos1
                ' 4 and Pos2 6 this selects the three characters of "[X]".
                .Selection.Length = Pos2 - Pos1 + 1
                .Selection.Text = TextToAdd
                ' The edited contents are saved to RTFText and loaded straight back into the
                ' control, so the control then holds its own RTF after the replacement.
                Call .Save(RTFText, TXTextControl.StringStreamType.RichTextFormat)

                Call .Load(RTFText, TXTextControl.StringStreamType.RichTextFormat)
                Dim NewField As New TXTextControl.TextField
                With ExperimentalForm
                    NewText = RTFText.Substring(0, Pos1 - 1) & "\par }"
                    If ReactionData.FieldsAsText = True Then _
                        NewText = RTFText.Substring(0, Pos1 - 1) & TextToAdd & "\par }"
                    ' The saved cursor moves only when it lay after the field code, and then by
                    ' the difference between the new text and the code it replaced: with the
                    ' cursor at 20, code "[X]" of length 3 and text "benzene" of length 7, it
                    ' moves to 20 + 7 - 3 = 24. FieldSearchText must have set FieldCodePosition
                    ' and FieldCodeLength for this same field.
                    If ExperimentalCursorPosition > FieldCodePosition Then
                        RTFControl.Selection.Start = ExperimentalCursorPosition + Len(TextToAdd) - FieldCodeLength
                        ExperimentalCursorPosition = RTFControl.Selection.Start
                    Else
                        RTFControl.Selection.Start = ExperimentalCursorPosition
                    End If
                End With
            Else
                ' String mode keeps the Pos1 - 1 characters before '[' and everything after ']'.
                ' For "ab [X] c" with Pos1 4 and Pos2 6, StartText is "ab " and EndText is " c",
                ' giving "ab benzene c"; TextToSearch is ByRef, so the caller sees the new string.
                StartText = TextToSearch.Substring(0, Pos1 - 1)
                EndText = TextToSearch.Substring(Pos2, Len(TextToSearch) - Pos2)
                TextToSearch = StartText & TextToAdd & EndText
            End If
        End With
L0:
        Exit Sub
L1:
        ' With Err.Number 0 there is nothing to report, so control goes to the normal exit.
        If Err.Number = 0 Then Resume L0
        Call MsgBox("Error: " & Err.Number & vbCr & Err.Description)
        Resume Next
    End Sub
    'Modified 10/22/10, moved the individual pieces of code to this subroutine
    Public Sub AddFieldToExperimentalManual(ByVal TextBoxControl As TXTextControl.TextControl, ByVal TextToAdd As String, _
                                            ByVal Pos1 As Integer, ByVal Pos2 As Integer, _
                                            ByVal Pos1Text As Integer, ByRef Pos2Text As Integer, _
                                            Optional ByVal ExpFieldType As ExperimentalFieldsDataTypes = _
                                            ExperimentalFieldsDataTypes.reactant, Optional ByVal DataInfoType As _
                                            ReaProExpInfoTypes = ReaProExpInfoTypes.All, Optional ByVal ReaIndex As Integer = 0, _
                                            Optional ByVal AsText As Boolean = False)
        ' Replaces the bracketed code at Pos1Text..Pos2Text in the control, either with plain text
        ' or with a named TX text field, and then moves Pos2Text to the end of what was inserted.
        With TextBoxControl
            Dim SaveInputPosition As TXTextControl.InputPosition = .InputPosition
            ' Pos1Text and Pos2Text are 1-based bracket positions, so this selects the code from
            ' '[' through ']'.
            .Selection.Start = Pos1Text - 1
            .Selection.Length = Pos2Text - Pos1Text + 1
            Dim DeleteLen As Integer = Pos2Text - Pos1Text + 1

            ' Missing or blank text leaves the code in place and returns before Pos2Text is
            ' adjusted, so the caller's position still points at the ']'.
            If IsNothing(TextToAdd) Then Exit Sub
            If TextToAdd.Trim = "" Then Exit Sub

            ' AsText puts the text in directly; otherwise it goes into a field whose name
            ' GetFieldNameByType builds from the field type, the info type and the reactant index.
            If AsText = True Then
                .Selection.Text = TextToAdd
            Else
                Dim NewField As New TXTextControl.TextField
                ' IDs are one past the current field count, so the first field in the control gets
                ' ID 1.
                NewField.ID = .TextFields.Count + 1
                NewField.Name = GetFieldNameByType(ExpFieldType, DataInfoType, ReaIndex)
                NewField.Text = TextToAdd
                NewField.ShowActivated = True
                NewField.DoubledInputPosition = True
                ' The code is deleted first, so the field goes in at the spot the code occupied
                ' instead of beside it.
                .Selection.Text = ""
                .TextFields.Add(NewField)
            End If

            ' TextFieldsTextLength is the length that the Get*_Data function producing TextToAdd
            ' just stored, so that call must come right before this one. With Pos1Text 4, Pos2Text
            ' 6 (DeleteLen 3) and a 7-character text, Pos2Text becomes 6 - 3 + 7 = 10, the 1-based
            ' position of the last inserted character.
            Pos2Text = Pos2Text - DeleteLen + TextFieldsTextLength
        End With
    End Sub

    'Modified 07/14/10 'changed "justification" variable from a string to an integer
    'Modified 09/02/09 'add field code
    Public Function GetR_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        'Modified 04/09/11
        If Reactants.Count < ReaIndex Or ReaIndex = -1 Then Return Nothing

        ' ReaIndex is 1-based into Reactants. An index above the count, or -1, has already
        ' returned Nothing, and 0 fails in the Try below and also returns Nothing.
        Dim ReaName As String
        Try
            ReaName = Reactants(ReaIndex - 1).Name
        Catch ex As Exception
            ReaName = ""
            Return Nothing
        End Try
        ' In VB, comparing a String to Nothing with = also matches an empty string, so an empty
        ' name returns Nothing too, and TextFieldsTextLength is then left as it was.
        If ReaName = Nothing Then Return Nothing

        If ConvertToLCase = True Then ReaName = ReaName.ToLower
        ' Each Get*_Data records the length of its result here for the routine that splices the
        ' text into the document.
        TextFieldsTextLength = ReaName.Length
        Return ReaName
    End Function

    'Modified 06/07/09 Text2 =
    Sub GetRe1_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean)
        ' Returns no value itself: it fills TextToAddGrams with the amount phrase and TextToAddRea
        ' with the name for GetRe2_Data and GetRea_Data. Both label helpers also set
        ' TextFieldsTextLength, which the end of this routine overwrites.
        Dim PowderLabelText As String = GetWeightLabelTextForFields()
        Dim MleLabelText As String = GetVolumeLabelTextForFields()

        Dim ReaWeight As Single
        Dim RoundedReaWeight As String
        Dim ReaName As String

        ' A bad index, such as 0 or one past the count, exits here and leaves TextToAddGrams and
        ' TextToAddRea as the previous call left them.
        Try
            ReaName = Reactants(ReaIndex - 1).Name
        Catch ex As Exception
            Exit Sub
        End Try
        With Reactants(ReaIndex - 1)
            If Reactants(ReaIndex - 1) Is Nothing Then
                TextToAddRea = ""
                Exit Sub
            End If
            ' A density label gives the rounded weight with the weight label. Concentration or
            ' weight percent gives the rounded volume or weight amount followed by "of a <Density>
            ' M solution" or "of a <Density> Wt% solution" when Density is non-zero, and the plain
            ' weight otherwise. Any other label type leaves TextToAddGrams unchanged.
            If .DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.density Then
                ReaWeight = .WeightAmount
                ''Generate the number weight string
                RoundedReaWeight = RoundToSigFig(ReaWeight, ReactionData.ReactantSigFig)
                TextToAddGrams = RoundedReaWeight & " " & PowderLabelText
            ElseIf .DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.concentration Then
                ' Val of a blank Density, or one that does not start with a number, is 0, so such
                ' reactants fall back to the plain weight phrase.
                If Val(.Density) <> 0 Then
                    ReaWeight = .VolumeWtAmount
                    ''Generate the number weight and volume strings
                    RoundedReaWeight = RoundToSigFig(ReaWeight, ReactionData.DensitySigFig).Trim
                    TextToAddGrams = RoundedReaWeight & " " & MleLabelText & " of a " & .Density & " M solution"
                Else
                    ''Generate the number weight and volume strings
                    RoundedReaWeight = _
                        RoundToSigFig(Val(.WeightAmount), ReactionData.ReactantSigFig)
                    TextToAddGrams = RoundedReaWeight & " " & PowderLabelText
                    TextToAddGrams = TextToAddGrams.ToLower
                End If
            ElseIf .DensConcWtPerLabel = ReactantClass.Reactant.DensConcWtPerLabelTypes.weight_percent Then
                If Val(.Density) <> 0 Then
                    ReaWeight = Val(.VolumeWtAmount)
                    ''Generate the number weight and volume strings
                    RoundedReaWeight = RoundToSigFig(ReaWeight, ReactionData.ReactantSigFig).Trim
                    TextToAddGrams = RoundedReaWeight & " " & PowderLabelText & " of a " & .Density & " Wt% solution"
                Else
                    ''Generate the number weight and volume strings
                    RoundedReaWeight = RoundToSigFig(Val(.WeightAmount), ReactionData.ReactantSigFig)
                    TextToAddGrams = RoundedReaWeight & " " & PowderLabelText
                    TextToAddGrams = TextToAddGrams.ToLower
                End If
            End If
            ' The name is lowered only on request, and its length is stored only when it is not
            ' Nothing.
            TextToAddRea = .Name

            If ConvertToLCase = True Then TextToAddRea = TextToAddRea.ToLower

            If TextToAddRea Is Nothing = False Then TextFieldsTextLength = TextToAddRea.Length
        End With
    End Sub

    'Modified 06/07/09, added TXtControl
    'Modified 05/21/10, only positions two, four and six are different
    Function GetRe2_Data() As String
        ' Needs GetRe1_Data first. Returns "<amount> of <name>", or just the name when the amount
        ' is blank, and Nothing if no amount has been built yet.
        If TextToAddGrams Is Nothing = True Then Return Nothing

        Dim TextToReturn As String
        If TextToAddGrams.Trim <> "" Then
            TextToReturn = TextToAddGrams & " of " & TextToAddRea
        Else
            TextToReturn = TextToAddRea
        End If

        TextFieldsTextLength = TextToReturn.Length
        Return TextToReturn
    End Function

    'Modified 04/20/11 fixed bug pulled from wrong array
    Function GetRea_Data(ByVal ReaIndex As Integer) As String
        'Modified 04/13/11
        If ReaIndex = -1 Then Return Nothing

        ' Builds "<amount> (<moles> <moles label>, <equivalents> eq) of <name>": amount and name
        ' come from the last GetRe1_Data call, and only the moles and equivalence are read here.
        ' An index of -1 or an empty slot returns Nothing.
        Dim ReaMoles As Single
        Dim EqsFieldText As String
        Dim RoundedReaMoles As String

        If Reactants(ReaIndex - 1) Is Nothing = True Then
            GetRea_Data = ""
            Return Nothing
        End If
        ReaMoles = Val(Reactants(ReaIndex - 1).MolesAmount)
        ' Moles are rounded with ReactantSigFig after Val, which turns a blank amount into 0.
        RoundedReaMoles = RoundToSigFig(ReaMoles, ReactionData.ReactantSigFig)
        EqsFieldText = Reactants(ReaIndex - 1).Equivalence
        GetRea_Data = TextToAddGrams & " (" & _
            RoundedReaMoles & " " & MolesLabelText(ReactionData.MolesLabel) & _
                ", " & EqsFieldText & " eq) of " & TextToAddRea

        TextFieldsTextLength = GetRea_Data.Length
        Return GetRea_Data
    End Function

    'Modified 06/14/11
    Function GetP_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        ' Product name for a 1-based index; -1, an out-of-range index or an empty name return
        ' Nothing and leave TextFieldsTextLength unchanged.
        If ReaIndex = -1 Then Return Nothing

        Dim ProdName As String
        Try
            ProdName = Products(ReaIndex - 1).Name
        Catch ex As Exception
            ProdName = ""
            Return Nothing
        End Try
        If ProdName = Nothing Then
            ProdName = ""
            Return Nothing
        End If
        If ConvertToLCase = True Then ProdName = LCase(ProdName)
        TextFieldsTextLength = ProdName.Length
        Return ProdName
    End Function

    'Modified 05/20/11, added a period at the end "Then Return Nothing"
    'Modified 05/21/10, only positions nine and ten are different
    Function GetPr_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        ' Returns "<weight> <weight label> of <name>" with the product's weight as stored,
        ' unrounded. A weight whose Val is 0 gives "" rather than Nothing, and the stored length
        ' is then 0.
        Dim PrName As String = Nothing
        Dim WtLabelText As String = GetWeightLabelTextForFields()
        Try
            PrName = Products(ReaIndex - 1).Name
        Catch ex As Exception
            PrName = ""
            Return Nothing
        End Try
        If ConvertToLCase = True Then PrName = PrName.ToLower

        If Val(Products(ReaIndex - 1).WeightAmount) = 0 Then
            PrName = ""
        Else
            PrName = Products(ReaIndex - 1).WeightAmount & " " & WtLabelText & " of " & PrName
        End If

        TextFieldsTextLength = PrName.Length
        Return PrName
    End Function

    'Modified 06/14/11
    Function GetPro_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        ' Returns "<weight> <weight label> of <name> (<yield>% yield) " with a trailing space that
        ' is counted in TextFieldsTextLength; the yield is rounded with ReactantSigFig while the
        ' weight is used as stored.
        If ReaIndex = -1 Then Return Nothing

        Dim ProdYield As Single
        Dim RoundedProdYield As String
        Dim WtLabelText As String
        Dim ProWtNumber As String
        Dim ProdName As String

        Try
            ProdName = Products(ReaIndex - 1).Name
        Catch ex As Exception
            ProdName = ""
            Return Nothing
        End Try
        If Products(ReaIndex - 1) Is Nothing = False Then
            WtLabelText = GetWeightLabelTextForFields()

            ProdYield = Val(Products(ReaIndex - 1).Yield)
            RoundedProdYield = RoundToSigFig(ProdYield, ReactionData.ReactantSigFig)
            ProWtNumber = Products(ReaIndex - 1).WeightAmount

            If ConvertToLCase = True Then ProdName = LCase(ProdName)

            ProdName = ProWtNumber & " " & WtLabelText & " of " & ProdName & " (" & _
                    RoundedProdYield & "% yield) "
            TextFieldsTextLength = ProdName.Length
            Return ProdName
        Else
            ProdName = ""
            Return Nothing
        End If
    End Function

    'Modified 04/09/11, 04/18/11
    'Modified 11/11/15, removed the personal pronouns and added "the" to solvent
    Function GetS_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        ' Solvent name of the 1-based reactant; a missing or empty name returns Nothing, because =
        ' Nothing also matches "".
        If Reactants(ReaIndex - 1) Is Nothing = True Then Return Nothing
        Dim SolName As String = Reactants(ReaIndex - 1).SolventName
        If SolName = Nothing Then Return Nothing

        If ConvertToLCase = True Then SolName = LCase(SolName)
        TextFieldsTextLength = SolName.Length
        Return SolName
    End Function

    'Modified 10/22/10, moved the 6-line "if" statement to below so it doesn't have to be repeated in other routines
    Function GetSol_Data(ByVal ReaIndex As Integer, ByVal ConvertToLCase As Boolean) As String
        If Reactants(ReaIndex - 1) Is Nothing = True Then Return Nothing
        ' The absolute value is used, so a stored -5 is shown as the rounding of 5.
        Dim SolV As Single = Math.Abs(Val(Reactants(ReaIndex - 1).SolventVolWt))

        Dim RoundedSolventVolume As String = RoundToSigFig(SolV, ReactionData.SolventSigFig).Trim
        'get the label text for one or two solvents
        Dim SolName As String = Reactants(ReaIndex - 1).SolventName
        If ConvertToLCase = True Then SolName = SolName.ToLower
        ' The amount, this reactant's entry in SolventVolWtLabels and the name are joined with no
        ' spaces added, so any spacing must be part of the label entry; SolventVolWtLabels is
        ' indexed 0-based like Reactants.
        SolName = RoundedSolventVolume & SolventVolWtLabels(ReaIndex - 1) & SolName
        TextFieldsTextLength = SolName.Length
        Return SolName
    End Function

    'Modified 09/02/09 'add field code, deleted GetSubject_ & GetNotebook_
    Function GetRxnName_Data() As String
        TextFieldsTextLength = ReactionData.OrigReactionName.Length
        Return ReactionData.OrigReactionName
    End Function

    ''' <summary>
    ''' This header getter and the ones for subject, notebook and project number return the value
    ''' unchanged and store its length only when it is not Nothing; a Nothing value leaves
    ''' TextFieldsTextLength at its previous value.
    ''' </summary>
    Function GetPageNo_Data() As String
        If ReactionData.PageNumber Is Nothing = False Then _
            TextFieldsTextLength = ReactionData.PageNumber.Length
        Return ReactionData.PageNumber
    End Function

    Function GetSubject_Data() As String
        If ReactionData.Subject Is Nothing = False Then _
            TextFieldsTextLength = ReactionData.Subject.Length
        Return ReactionData.Subject
    End Function

    Function GetNotebookNo_Data() As String
        If ReactionData.NotebookNumber Is Nothing = False Then _
             TextFieldsTextLength = ReactionData.NotebookNumber.Length
        Return ReactionData.NotebookNumber
    End Function

    'Modified 10/18/11
    'Modified 11/28/11 'add back in notebook-page no.
    Function GetNotebookNo_PageNo_Data() As String
        ' Nothing in either counts as an empty string. The +1 counts the hyphen: "NB12" and
        ' "045" give 4 + 3 + 1 = 8.
        TextFieldsTextLength = Len(ReactionData.NotebookNumber) + Len(ReactionData.PageNumber) + 1
        Return ReactionData.NotebookNumber & "-" & ReactionData.PageNumber
    End Function

    Function GetProjectNo_Data() As String
        If ReactionData.ProjectNumber Is Nothing = False Then _
             TextFieldsTextLength = ReactionData.ProjectNumber.Length
        Return ReactionData.ProjectNumber
    End Function
    'Modified 09/01/09
    Function GetDate_Data() As String
        ' A missing date becomes "" with length 0, so unlike the other header getters this one
        ' never returns Nothing; otherwise the value's ToString form is used.
        Dim DateString As String
        If ReactionData.DateValue Is Nothing Then
            DateString = ""
        Else
            DateString = ReactionData.DateValue.ToString
        End If
        TextFieldsTextLength = DateString.Length
        Return DateString
    End Function

    ''' <summary>
    ''' Takes the SolventVolWtOfWtLabelText entry for the current weight label and removes its last
    ''' three characters, so a 7-character entry keeps its first 4; an entry shorter than three
    ''' characters makes Substring throw.
    ''' </summary>
    Function GetWeightLabelTextForFields() As String
        Dim WeightLabel As String = SolventVolWtOfWtLabelText(ReactionData.WeightLabel)
        Dim WeightLabel2 As String = WeightLabel.Substring(0, Len(WeightLabel) - 3)
        TextFieldsTextLength = WeightLabel2.Length
        Return WeightLabel2
    End Function

    ''' <summary>
    ''' Looks up the volume label for the current volume label index and returns it unchanged; like
    ''' the weight helper, it also stores the label's length.
    ''' </summary>
    Function GetVolumeLabelTextForFields() As String
        Dim VolumeLabel As String = VolumeDensLabelText(ReactionData.VolumeLabel)
        TextFieldsTextLength = VolumeLabel.Length
        Return VolumeLabel
    End Function

    'Set it to LeftSideData Right Side
    Sub SetTX_Margins(ByVal TX_Cont As TXTextControl.TextControl)
        Dim MarginLength As Integer = ConfigurationValuesToSave.MarginLeft + ConfigurationValuesToSave.MarginRight

        With TX_Cont
        End With
    End Sub

    '"Low level" routines
    'This does the actual structure picturebox and current record determination (the "add code" is inbetween there somewhere)
    Sub DisplayStructure(ByVal StrPictureBox As PictureBox, ByVal StrFieldName As String, _
                         ByVal dsTempDataSet As dsRxnsReasPros, _
                         Optional ByVal RestoreCurrentRecord As Boolean = False)
        ' Reads the picture for the Reactions row that the MainForm binding currently points at,
        ' not from dsTempDataSet; StrFieldName names the column that holds the image bytes.
        With MainForm
            Dim RecordNo As Integer = _
                .BindingContext(.DsRxnReaPro_SQL_504_Dataset1, "Reactions").Position
            Dim CurrentDataRow As DataRow = _
                .DsRxnReaPro_SQL_504_Dataset1.Tables("Reactions").Rows(RecordNo)
            Dim ByteBLOBData() As Byte

            Try
                ' A DBNull column clears the box and stops; otherwise the value is cast to a Byte
                ' array, which throws if the column holds another type.
                If IsDBNull(CurrentDataRow.Item(StrFieldName)) = False Then
                    ByteBLOBData = CType(CurrentDataRow.Item(StrFieldName), Byte())
                Else
                    Call ClearPictureBox(StrPictureBox)
                    Exit Sub
                End If
                If CurrentDataRow.IsNull(StrFieldName) = False Then
                    'load saved graphic image from database
                    If DisplayStrutureFromBLOBData(StrPictureBox, ByteBLOBData) = False Then ' PictureBoxStructure to picStructure

                        ' Bytes that cannot be read as an image clear the box, so an earlier
                        ' picture does not stay on screen.
                        Call ClearPictureBox(StrPictureBox)
                    End If
                End If

            Catch ex As Exception
                ' Errors whose Err.Number is 5 are dropped silently; all others go to
                ' GeneralErrorRoutine.
                If Err.Number <> 5 Then Call GeneralErrorRoutine(ex, "DisplayStructure")
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns False only when Image.FromStream rejects the bytes with ArgumentException; any other
    ''' exception reaches the caller. A hidden box is left untouched and the result is still True.
    ''' </summary>
    Function DisplayStrutureFromBLOBData(ByVal StrPictureBox As PictureBox, _
                                         ByVal byteBLOBData() As Byte) As Boolean
        Try
            If StrPictureBox.Visible = True Then
                ' The stream is not closed, because Image.FromStream needs its stream to stay open
                ' for as long as the image is in use.
                Dim NewMemoryStream As New IO.MemoryStream(byteBLOBData)
                StrPictureBox.Image = Image.FromStream(CType(NewMemoryStream, IO.Stream))
            End If

            Return True
        Catch eax As ArgumentException
            Return False
        End Try
    End Function

    'Modified 01/16/08 'add ".picStructure"
    Public Sub DisplayGraphicPicOnForm()
        ' Shows GraphicPicByteBlob in GraphicPicForm's picture box; a missing blob or unreadable
        ' bytes clear the box instead. DisplayStructureOnForm does the same for GraphicStrForm and
        ' GraphicByteBlob.
        With GraphicPicForm
            If GraphicPicByteBlob Is Nothing = False Then
                If DisplayStrutureFromBLOBData(.picStructure, GraphicPicByteBlob) = False Then _
                    Call ClearPictureBox(.picStructure)
            Else
                Call ClearPictureBox(.picStructure)
            End If
        End With
    End Sub

    Sub DisplayStructureOnForm()
        With GraphicStrForm
            If GraphicByteBlob Is Nothing = False Then
                If DisplayStrutureFromBLOBData(.picStructure, GraphicByteBlob) = False Then _
                    Call ClearPictureBox(.picStructure)
            Else
                Call ClearPictureBox(.picStructure)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The old image is disposed before it is dropped, so its resources are freed at once; an
    ''' already empty box is left alone and DataChanged is not set.
    ''' </summary>
    Sub ClearPictureBox(ByVal PictureBoxControl As PictureBox)
        If Not PictureBoxControl.Image Is Nothing Then
            PictureBoxControl.Image.Dispose()
            PictureBoxControl.Image = Nothing
            'This makes sure that the datachanged is set to true regardless of whether it was changed or not

            DataChanged = True
        End If
    End Sub

    'Modified 12/08/11 add ConfigurationValuesToSave variables
    'Modified 06/11/12
    Sub ReadApplicationSpecificData()
        ''Now read all application, non-user specific, information
        ''the below code has been modified to read the needed data from SetConfiguration class
        'Name of Auxiliary database
        ReactionData.CurrentDatabaseName = SetConfig.DefaultDatabaseName
        ''database connection string
        GlobalConnectionString = SetConfig.DefaultConnectionString
        ''Message box data
        ConfigurationValuesToSave.MessageBaseValue = SetConfig.DontShowBaseValueGrmMsgBox
        ' Each Dont-show flag from SetConfig is copied into ConfigurationValuesToSave under a
        ' shorter Message name, alongside the database name and connection string copied into the
        ' live ReactionData and GlobalConnectionString.
        ConfigurationValuesToSave.MessageCharaters = SetConfig.DontShowAvoidedChrsMsgBox
        ConfigurationValuesToSave.MessageMFAmbAtoms = SetConfig.DontShowAmbiguityMsgBox
        ConfigurationValuesToSave.MessageSolverAdjusted = SetConfig.DontShowSolverAdjValDiaBox
        ConfigurationValuesToSave.MessageSolverInput = SetConfig.DontShowIndirectInputMsgBox
        ''Interface formula data
        ConfigurationValuesToSave.AMB_bi = SetConfig.AMB_bi
        ConfigurationValuesToSave.AMB_bk = SetConfig.AMB_bk
        ConfigurationValuesToSave.AMB_cd = SetConfig.AMB_cd
        ConfigurationValuesToSave.AMB_cf = SetConfig.AMB_cf
        ConfigurationValuesToSave.AMB_co = SetConfig.AMB_co
        ConfigurationValuesToSave.AMB_cs = SetConfig.AMB_cs
        ConfigurationValuesToSave.AMB_cu = SetConfig.AMB_cu
        ConfigurationValuesToSave.AMB_dy = SetConfig.AMB_dy
        ConfigurationValuesToSave.AMB_hf = SetConfig.AMB_hf
        ConfigurationValuesToSave.AMB_ho = SetConfig.AMB_ho
        ConfigurationValuesToSave.AMB_in = SetConfig.AMB_in
        ConfigurationValuesToSave.AMB_nb = SetConfig.AMB_nb
        ConfigurationValuesToSave.AMB_nd = SetConfig.AMB_nd
        ConfigurationValuesToSave.AMB_ni = SetConfig.AMB_ni
        ConfigurationValuesToSave.AMB_no = SetConfig.AMB_no
        ConfigurationValuesToSave.AMB_np = SetConfig.AMB_np
        ConfigurationValuesToSave.AMB_os = SetConfig.AMB_os
        ConfigurationValuesToSave.AMB_pb = SetConfig.AMB_pb
        ConfigurationValuesToSave.AMB_pd = SetConfig.AMB_pd
        ConfigurationValuesToSave.AMB_po = SetConfig.AMB_po
        ConfigurationValuesToSave.AMB_pt = SetConfig.AMB_pt
        ConfigurationValuesToSave.AMB_pu = SetConfig.AMB_pu
        ConfigurationValuesToSave.AMB_sb = SetConfig.AMB_sb
        ConfigurationValuesToSave.AMB_sc = SetConfig.AMB_sc
        ConfigurationValuesToSave.AMB_si = SetConfig.AMB_si
        ConfigurationValuesToSave.AMB_sn = SetConfig.AMB_sn
        ConfigurationValuesToSave.AMB_tb = SetConfig.AMB_tb
        ConfigurationValuesToSave.AMB_tc = SetConfig.AMB_tc
        ConfigurationValuesToSave.AMB_th = SetConfig.AMB_th
        ConfigurationValuesToSave.AMB_ti = SetConfig.AMB_ti
        ConfigurationValuesToSave.AMB_yb = SetConfig.AMB_yb
        'Report page data (including printer page size and orientation)
        ConfigurationValuesToSave.MarginLeft = SetConfig.MarginLeft
        ConfigurationValuesToSave.MarginRight = SetConfig.MarginRight
        ConfigurationValuesToSave.MarginTop = SetConfig.MarginTop
        ConfigurationValuesToSave.MarginBottom = SetConfig.MarginBottom
        ConfigurationValuesToSave.OrientationLandscape = SetConfig.OrientationLandscape
        ConfigurationValuesToSave.PaperSizeHeight = SetConfig.PaperSizeHeight
        ConfigurationValuesToSave.PaperSizeWidth = SetConfig.PaperSizeWidth
        Try
            ' PaperSizeKind is read in its own Try, so if reading or assigning it fails the
            ' previous value stays and the remaining settings still load.
            ConfigurationValuesToSave.PaperSizeKind = SetConfig.PaperSizeKind
        Catch ex As Exception

        End Try
        'File most recently used list
        ConfigurationValuesToSave.FileNameList1 = SetConfig.FileNameList1
        ConfigurationValuesToSave.FileNameList2 = SetConfig.FileNameList2
        ConfigurationValuesToSave.FileNameList3 = SetConfig.FileNameList3
        ConfigurationValuesToSave.FileNameList4 = SetConfig.FileNameList4
        ''Launch third-part application data
        ConfigurationValuesToSave.NoOfLaunchApps = SetConfig.NoOfLaunchApps
        Dim ArraySize As Integer = ConfigurationValuesToSave.NoOfLaunchApps
        ' ReDim makes arrays of NoOfLaunchApps + 1 elements; the loop fills elements 1 to
        ' NoOfLaunchApps and leaves element 0 empty. With a count of 0 the arrays hold one element
        ' and the loop does not run.
        ReDim ConfigurationValuesToSave.LaunchAppFullPath(ArraySize)
        ReDim ConfigurationValuesToSave.LaunchAppMenuText(ArraySize)
        For BtnIndex As Integer = 1 To ConfigurationValuesToSave.NoOfLaunchApps
            ConfigurationValuesToSave.LaunchAppFullPath(BtnIndex) = SetConfig.LaunchAppFullPath(BtnIndex)
            ConfigurationValuesToSave.LaunchAppMenuText(BtnIndex) = SetConfig.LaunchAppMenuText(BtnIndex)
        Next
        ConfigurationValuesToSave.ReaSigFig = SetConfig.ReaSigFig
        ConfigurationValuesToSave.DensSigFig = SetConfig.DensSigFig
        ConfigurationValuesToSave.SolSigFig = SetConfig.SolSigFig
        ConfigurationValuesToSave.SetMWto2Places = SetConfig.SetMWto2Places
        ' Significant-figure settings pass along a chain, from SetConfig to
        ' ConfigurationValuesToSave to SigFig and then, on the next line, into ReactionData, whose
        ' values the Get*_Data routines round with.
        SigFig.Weight_Moles = ConfigurationValuesToSave.ReaSigFig
        SigFig.ReaVolumes_SolutionAmts = ConfigurationValuesToSave.DensSigFig
        SigFig.SolventVolWts = ConfigurationValuesToSave.SolSigFig
        SigFig.SetMWto2Places = ConfigurationValuesToSave.SetMWto2Places
        ' Until a record loads, the reaction takes these defaults (Set Configuration shows them).
        ReactionData.ReactantSigFig = SigFig.Weight_Moles : ReactionData.DensitySigFig = SigFig.ReaVolumes_SolutionAmts : ReactionData.SolventSigFig = SigFig.SolventVolWts
        'Spell checker configuration
        ConfigurationValuesToSave.IgnoreCapitalizedWords = SetConfig.IgnoreCapitalizedWords
        ConfigurationValuesToSave.IgnoreAllCapsWords = SetConfig.IgnoreAllCapsWords
        ConfigurationValuesToSave.IgnoreWordsWithDigits = SetConfig.IgnoreWordsWithDigits
        ConfigurationValuesToSave.IgnoreMixedCaseWords = SetConfig.IgnoreMixedCaseWords
        ConfigurationValuesToSave.IgnoreDomainNames = SetConfig.IgnoreDomainNames
        ConfigurationValuesToSave.CatchDoubledWords = SetConfig.CatchDoubledWords
        ConfigurationValuesToSave.CaseSensitive = SetConfig.CaseSensitive
        ConfigurationValuesToSave.AutoCorrect = SetConfig.AutoCorrect
        ConfigurationValuesToSave.PhoneticSuggestions = SetConfig.PhoneticSuggestions
        ConfigurationValuesToSave.TypographicalSuggestions = SetConfig.TypographicalSuggestions
        ConfigurationValuesToSave.SuggestSplitWords = SetConfig.SuggestSplitWords
        ConfigurationValuesToSave.InsertionsAsText = SetConfig.InsertionsAsText
        ' The insertions setting is kept both as a saved value and as ReactionData.FieldsAsText
        ' for the current reaction.
        ReactionData.FieldsAsText = SetConfig.InsertionsAsText
    End Sub


    'Read only the user-specific information
    Sub ReadUserInfo()
        ' Only the user name and serial number are copied here, separately from the
        ' application-wide settings.
        ConfigurationValuesToSave.UserName = SetConfig.UserName
        ConfigurationValuesToSave.SerialNumber = SetConfig.SerialNumber

    End Sub

End Module
