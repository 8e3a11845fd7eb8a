' Startup, the recent-file menu, closing, focus and text-change tracking for the header boxes, and
' record navigation for the main form. Load builds the default RTF string, reads the XML
' configuration into the shared ConfigHashTable and SetConfig, opens the configured database when
' one is named, fills the four recent-file menu items and binds ReactionsBindingSource1 to the
' Reactions table. Shared flags such as SkipDataChangeOnLoading, OpeningDatabaseFile,
' ChangingPosition, CancelUpdate and DataChanged are set and cleared around these steps, so that
' text changes the code makes are not taken as user edits. Closing cancels the first close request
' and posts CloseApplication, and FormClosing saves pending edits before End.
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic

Partial Public Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

#Region "Start Up and Closing Events"

    Private Sub mdiOpeningForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' load the default text control document format if the style sheet has Blank ""
            sb.Append("{\rtf1\ansi\ansicpg1252\uc0\deff0{\fonttbl")
            ' The font table defines f0 as Arial and f1 as Symbol, and the body later selects f0
            ' at size fs20, which RTF counts in half-points, so 10 point.
            sb.Append("{\f0\fswiss\fcharset0\fprq2 Arial;}{\f1\froman\fcharset2\fprq2 Symbol;}}")
            sb.Append("{\colortbl;\red0\green0\blue0;\red255\green255\blue255;}")
            sb.Append("{\stylesheet{\s0\itap0\f0\fs24 [Normal];}{\*\cs10\additive Default Paragraph Font;}}")
            sb.Append("{\*\generator TX_RTF32 11.0.401.501;}")
            ' RTF page sizes and margins are in twips, 1440 to the inch, so each margin of 360 is
            ' a quarter inch.
            sb.Append("\deftab1134\paperw12240\paperh15840\margl360\margt360\margr360\margb360\pard\itap0\li150\tx150")
            ' The closing brace here ends the group opened by {\rtf1 at the start, so the pieces
            ' only form valid RTF once all of them are appended in this order.
            sb.Append("\tx720\tx1440\tx2160\tx2880\tx3600\tx4320\tx5040\tx5760\tx6480\tx7200\tx7920\tx8640\tx9360\plain\f0\fs20\par\par }")

            DefaultExpRTFString = sb.ToString    'When a ReactionText control is cleared it reverts to this format.

            Dim SearchListtxt As String = "Search Materials List" & ControlChars.NewLine & "Shift Click - View List All"
            ttpToolTipMainForm.SetToolTip(cmdSearchList, SearchListtxt)
            ' The restore item is enabled only when a saved reaction name comes back non-empty,
            ' and its text then names that reaction.
            Dim TempReactionName As String = ReadSavedReactionName()
            If TempReactionName = "" Then
                mnsDataConRestoreReactants.Enabled = False
            Else
                mnsDataConRestoreReactants.Enabled = True
                mnsDataConRestoreReactants.Text = "Restore Reactants for " & TempReactionName
            End If

            ' These flags are set before any config or database work so that TextChanged events
            ' raised while fields are filled are not taken as user edits; SkipDataChangeOnLoading
            ' is cleared again when the load ends, also after an error.
            mdiOpeningFormLoading = True
            SkipDataChangeOnLoading = True

            ' since this is the start up form it will make itself the main form
            MainForm = Me

            ' The configuration file is looked for in the folder of the executable.
            Dim ConfigurationFilePath As String = Application.StartupPath & "\GalridexConfiguration.xml"
            Dim NewReadConfig As New ReadConfigurationClass(ConfigurationFilePath, True, False)
            ReadConfig = NewReadConfig
            ConfigHashTable = ReadConfig.ConfigurationSettingsHashTable

            ' SetConfig starts in the Application__Specific section for the two reads below and is
            ' switched to User__Info before ReadUserInfo, so each group of reads depends on the
            ' section name set just before it.
            Dim NewSetConfig As New SetConfigurationClass(ConfigHashTable, "Application__Specific")
            SetConfig = NewSetConfig
'******************************  Read application specific data ******************************
            ReadApplicationSpecificData()
            ReadSpellCheckingOptions()
            SetConfig.SectionName = "User__Info"
            ReadUserInfo()

            SplashScreenControl(True)

            ' if database is not named, at least give it a name
            If ReactionData.CurrentDatabaseName = "" Then
                ' An empty name becomes the placeholder, so the test below opens a file only when
                ' the configuration held a real name.
                ReactionData.CurrentDatabaseName = "No Database Selected"
                ReactionData.FileOpenedFromConfigFile = False
            End If

            If ReactionData.CurrentDatabaseName <> "No Database Selected" Then
                ReactionData.FileOpenedFromConfigFile = True
                FindDB_FileType(ReactionData.CurrentDatabaseName)
                ' The open moves to the last record through the binding source, so it is bound first.
                ReactionsBindingSource1.DataSource = DataSetSQL_Reactions.Reactions
                OpenDatabaseFile(OpenDBPurposeTypes.MainDatabase)
                ' System defaults are applied only when the open did not set CannotOpenDatabase.
                If Not ReactionData.CannotOpenDatabase Then mnsFileSystemDefaults_Click(sender, e)
            End If

            UpdateFileNameList()

            etbRxnName.Focus()

            SetUpPrintPreviewDialog()
            ' set up the print form
            PrintForm1.BodyContainer = rtbPrintLayout

            ' ListPopulated becomes True if any of the four slots holds a non-blank name, and then
            ' shows the closing separator.
            Dim ListPopulated As Boolean = False

            With ConfigurationValuesToSave
                For count As Integer = 1 To 4
                    Select Case count
                        Case 1
                            ' A slot that is blank after Trim hides its item, and slot 1 also
                            ' hides or shows mnsFileSep3. Otherwise the "&n " prefix makes the
                            ' digit the access key, and mnFileNameListClick relies on that prefix
                            ' to find the slot.
                            If .FileNameList1.Trim = "" Then
                                mnsFileNameList1.Visible = False
                                mnsFileSep3.Visible = False
                            Else
                                mnsFileNameList1.Visible = True
                                mnsFileSep3.Visible = True
                                mnsFileNameList1.Text = "&1 " & .FileNameList1
                                ListPopulated = True
                            End If
                        Case 2
                            If .FileNameList2.Trim = "" Then
                                mnsFileNameList2.Visible = False
                            Else
                                mnsFileNameList2.Visible = True
                                mnsFileNameList2.Text = "&2 " & .FileNameList2
                                ListPopulated = True
                            End If
                        Case 3
                            If .FileNameList3.Trim = "" Then
                                mnsFileNameList3.Visible = False
                            Else
                                mnsFileNameList3.Visible = True
                                mnsFileNameList3.Text = "&3 " & .FileNameList3
                                ListPopulated = True
                            End If
                        Case 4
                            If .FileNameList4.Trim = "" Then
                                mnsFileNameList4.Visible = False
                            Else
                                mnsFileNameList4.Visible = True
                                mnsFileNameList4.Text = "&4 " & .FileNameList4
                                ListPopulated = True
                            End If
                    End Select
                Next
            End With

            ' This separator is only ever shown here, never hidden, when a slot is filled.
            If ListPopulated Then
                mnsFileSep4.Visible = True
            End If

            ' The binding is set again whether or not a database was opened above, so navigation
            ' always works against the Reactions table.
            ReactionsBindingSource1.DataSource = DataSetSQL_Reactions.Reactions

            SplashScreenClass.MoveToTop()

            ChangeLaunchAppMenu = True

            LaunchAppsMenuSet()

            ' set up the autoclose timer for the message form
            Dim MessageTimer As New TimerClass(6000)
            MessageTimer.StartTimer()

        Catch ex As NullReferenceException
            ' Null references go to GeneralErrorRoutine together with the method name. The two
            ' access errors below show the same run-as-administrator message, and any other
            ' exception shows its message in an ErrorMessageClass dialog.
            GeneralErrorRoutine(ex, "mdiOpeningForm_Load")
        Catch ex As AccessViolationException
            Dim ErrMessage As String = "Error: Access Denied." & ControlChars.NewLine & ControlChars.NewLine & _
            "To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
            MessageBox.Show(ErrMessage, "Access Denied Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As UnauthorizedAccessException
            Dim ErrMessage As String = "Error: Access Denied." & ControlChars.NewLine & ControlChars.NewLine & _
            "To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
            MessageBox.Show(ErrMessage, "Access Denied Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            Dim msg = New ErrorMessageClass() With _
            {.ErrorMessage = ex.Message, _
            .FormText = "GALRIDEX: mdiOpeningForm_Load Error "}
            msg.ShowDialogForm()

        Finally
            SkipDataChangeOnLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' The slot is found from the clicked item's text, which ToString returns for a menu item. The
    ''' tests run in order from &amp;1 to &amp;4 and the first match wins. If nothing matches,
    ''' FileToOpen keeps its previous value.
    ''' </summary>
    Public Sub mnFileNameListClick(ByVal sender As Object, ByVal e As System.EventArgs)

        With ConfigurationValuesToSave
            If InStr(sender.ToString, "&1") > 0 Then
                FileToOpen = .FileNameList1

            ElseIf InStr(sender.ToString, "&2") > 0 Then
                FileToOpen = .FileNameList2

            ElseIf InStr(sender.ToString, "&3") > 0 Then
                FileToOpen = .FileNameList3

            ElseIf InStr(sender.ToString, "&4") > 0 Then
                FileToOpen = .FileNameList4

            End If
        End With

        ' File.Exists is also False for an empty or missing path, so an unset FileToOpen is
        ' reported as not found.
        If IO.File.Exists(FileToOpen) = False Then
            MessageBox.Show("Cannot find Database: " & FileToOpen, "GALRIDEX Open Database", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            FileListClicked = False
        Else
            ' FileListClicked is True only while mnsFileOpenDatabase_Click runs, and it is False
            ' again after either branch.
            FileListClicked = True
            mnsFileOpenDatabase_Click(sender, e)
            FileListClicked = False
        End If

    End Sub

    Private Sub mdiOpeningForm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Shown

        ' Runs once, on the first activation after loading, because the flag is cleared here.
        ' (Also on Shown: under Mono with no window manager the window is never activated.)
        If mdiOpeningFormLoading Then
            If mdiOpeningFormLoading Then
                mdiOpeningFormLoading = False
            End If

            ' SolverAdjustedValueForm is raised to TopMost only on this first pass, and only if it
            ' exists.
            If SolverAdjustedValueForm IsNot Nothing Then
                SolverAdjustedValueForm.TopMost = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Entering the form forwards to cmdEnableDataControl_Click on MainForm, which Load set to this
    ''' form.
    ''' </summary>
    Private Sub mdiOpeningForm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

        MainForm.cmdEnableDataControl_Click(sender, e)

    End Sub

    Private Sub mdiOpeningForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Mono's Application.Exit, which it takes after an unhandled error, raises these events while it holds its
        ' list of forms; an End there kept that lock from the forms finalized as the process ends, and the exit hung.
        ' The close is taken once the events have returned.
        e.Cancel = True
        BeginInvoke(New MethodInvoker(AddressOf CloseApplication))

    End Sub

    Private Sub mdiOpeningForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Windows Forms passes the same cancel state from Closing to FormClosing, so a close
        ' already cancelled, as mdiOpeningForm_Closing does, stops here. Only a close that goes
        ' ahead saves edits.
        If e.Cancel Then Exit Sub

        ' Pending edits are saved before End, because End stops the program at once and raises no
        ' further events.
        If DataChanged Then
            cmdUpdate_Click(sender, e)
        End If

        End

    End Sub
#End Region

#Region "Gotfocus, LostFocus and Change events"


    ''' <summary>
    ''' While the dataset holds at most one reaction and the box still shows the "Enter Name"
    ''' prompt, the whole text is selected, so typing replaces the prompt.
    ''' </summary>
    Private Sub etbRxnName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbRxnName.Click
        If MainForm.DsRxnReaPro_SQL_504_Dataset1.Reactions.Count <= 1 And etbRxnName.Text = "Enter Name" Then
            etbRxnName.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' ControlIndex is reset to 0 and SubjectHasFocus is raised for etbSubject only, to be cleared
    ''' by etbSubject_Leave. cmdToggleFormat stays disabled while any of these boxes has focus, and
    ''' EnterControlGlobal is told the focus is on the main form.
    ''' </summary>
    Private Sub EnterControlETB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbRxnName.Enter, etbNotebookNumber.Enter, etbProjectNumber.Enter, etbSubject.Enter

        Dim Current As FormType = FormType.MainForm

        CurrentControl.ControlIndex = 0

        If CType(sender, ExpandTextBox.ExpandTextBox).Name = "etbSubject" Then
            SubjectHasFocus = True
        End If

        If TypeOf (sender) Is ExpandTextBox.ExpandTextBox Then
            ETBName_DataIndicatorVisibleStatus_ChangeGen(sender, e)
        End If

        If MainForm.DsRxnReaPro_SQL_504_Dataset1.Reactions.Count <= 1 And etbRxnName.Text = "Enter Name" Then
            etbRxnName.SelectAll()
        End If

        SetCurrentControl(sender, GalridexControlTypes.ExpandTextBox, Me)
        ControlAreaHasFocus = True
        cmdToggleFormat.Enabled = False
        EnterControlGlobal(Current)

    End Sub

    ''' <summary>
    ''' This is the TextBox counterpart of EnterControlETB, without the subject flag, the
    ''' data-indicator call or the "Enter Name" selection.
    ''' </summary>
    Private Sub EnterControlTXB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextToFind.Enter, txtDateFormated.Enter, txtPgeNumberFormated.Enter

        Dim Current As FormType = FormType.MainForm

        CurrentControl.ControlIndex = 0
        SetCurrentControl(sender, GalridexControlTypes.TextBox, Me)
        ControlAreaHasFocus = True
        cmdToggleFormat.Enabled = False
        EnterControlGlobal(Current)

    End Sub

    Private Sub etbSubject_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbSubject.Leave
        SubjectHasFocus = False
    End Sub

    Private Sub LeaveControlETB(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles etbRxnName.Leave, etbNotebookNumber.Leave, etbProjectNumber.Leave, etbSubject.Leave

        ControlAreaHasFocus = False
        Dim ControlObject As ExpandTextBox.ExpandTextBox = CType(sender, ExpandTextBox.ExpandTextBox)
        Dim FieldType As ExperimentalFieldsDataTypes

        ' do data checking after leaving if character warning suppressed.
        If ConfigurationValuesToSave.MessageCharaters = False Then

            ' Each box maps to its field type: name to record_no, notebook to notebook_no, project
            ' to project_no and subject to subject.
            Select Case ControlObject.Name
                Case "etbRxnName"
                    FieldType = ExperimentalFieldsDataTypes.record_no
                Case "etbNotebookNumber"
                    FieldType = ExperimentalFieldsDataTypes.notebook_no
                Case "etbProjectNumber"
                    FieldType = ExperimentalFieldsDataTypes.project_no
                Case "etbSubject"
                    FieldType = ExperimentalFieldsDataTypes.subject
            End Select

            ' do data checking after leaving if character warning suppressed.
            AvoidedCharatersSearch(ControlObject.Text, FieldType, 0)
        End If

    End Sub

    Private Sub LeaveControlTXT(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextToFind.Leave, txtDateFormated.Leave, txtPgeNumberFormated.Leave

        ControlAreaHasFocus = False
        Dim ControlObject As TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim FieldType As ExperimentalFieldsDataTypes

        If ConfigurationValuesToSave.MessageCharaters = False Then

            ' txtTextToFind matches neither case, so its text is checked with FieldType left at
            ' the enum's default value of zero.
            Select Case ControlObject.Name
                Case "txtDateFormated"
                    FieldType = ExperimentalFieldsDataTypes.record_date
                Case "txtPgeNumberFormated" : FieldType = ExperimentalFieldsDataTypes.record_page
            End Select

            AvoidedCharatersSearch(ControlObject.Text, FieldType, 0)

        End If

    End Sub

    ''' <summary>
    ''' Changes made while a database opens or the form loads return before DataChangeEvent, so they
    ''' do not mark the record as changed. ReactionPart is passed as False for these header boxes.
    ''' </summary>
    Private Sub ETBChange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles etbRxnName.TextChanged, etbNotebookNumber.TextChanged, etbProjectNumber.TextChanged, etbSubject.TextChanged
        If OpeningDatabaseFile Or SkipDataChangeOnLoading Then Exit Sub
        Dim ReactionPart As Boolean = False

        DataChangeEvent(sender, ReactionPart)

        If mdiOpeningFormInitializing Or ChangingPosition Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Unlike the handler above, this one has no opening or loading check, so the date and page
    ''' boxes report every change to DataChangeEvent.
    ''' </summary>
    Private Sub TXTBoxChange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateFormated.TextChanged, txtPgeNumberFormated.TextChanged
        Dim ReactionPart As Boolean = False
        DataChangeEvent(sender, ReactionPart)
    End Sub

#End Region

#Region "Button Clicks"

    ''' <summary>
    ''' MoveLast is passed only as the fallback. For a Button sender, cmdMoveClickCommand picks the
    ''' direction from the button's name, so each button moves its own way.
    ''' </summary>
    Public Sub cmdMoveClickGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMoveFirst.Click, cmdMovePrev.Click, cmdMoveNext.Click, cmdMoveLast.Click
        cmdMoveClickCommand(sender, e, MoveCommands.MoveLast)
        cmdOK_Click(sender, e)
        DataChanged = False

    End Sub

    Public Sub cmdMoveClickCommand(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal MoveCommand As MoveCommands = MoveCommands.MoveLast)

        ' With no records there is nothing to move, and the flags at the end are left untouched.
        If DataSetSQL_Reactions.Reactions.Count = 0 Then
            Exit Sub
        End If

        ChangingPosition = True

        If PopulatingForms Then
            Exit Sub
        End If

        Dim MoveCancel As Boolean = True
        ' The current record is saved before moving, and the move goes ahead only if CancelUpdate
        ' is still False afterwards.
        UpdateDatabase(MoveCancel, False, False, False)

        If Not CancelUpdate Then

            MoveButtonClicked = True

            ' check if this routine has moved records using the key strokes
            Dim SenderString As String

            ' Button senders are matched by name, and anything else falls back to the enum name,
            ' for example MoveCommands.MovePrev gives "MovePrev".
            If TypeOf (sender) Is Button Then
                SenderString = DirectCast(sender, Button).Name
            Else
                SenderString = MoveCommand.ToString
            End If

            ' A string matching no case leaves the position unchanged, but the position-changed
            ' refresh and cmdOK_Click still run.
            Select Case SenderString

                Case "cmdMoveFirst", "cmdKeyBoardMoveFirst", "MoveFirst"
                    ReactionsBindingSource1.MoveFirst()

                Case "cmdMoveNext", "cmdKeyBoardMoveNext", "MoveNext"
                    ReactionsBindingSource1.MoveNext()

                Case "cmdMoveLast", "cmdKeyBoardMoveLast", "MoveLast"
                    ReactionsBindingSource1.MoveLast()

                Case "cmdMovePrev", "cmdKeyBoardMovePrev", "MovePrev"
                    ReactionsBindingSource1.MovePrevious()

            End Select

            ' The form is refreshed for the new position before cmdOK_Click runs.
            DsRxnsReasProsSQL_Reactions_PositionChanged(False, False)

            cmdOK_Click(Nothing, Nothing)

        End If

        ChangingPosition = False

        ' The flags are reset whether or not the move took place, so a cancelled update does not
        ' carry over to the next move and an edit of the record's boxes after it counts as a change.
        CancelUpdate = False
        DataChanged = False
        MoveButtonClicked = False

    End Sub

    Private Sub cmdKeyBoardMoveClickGen(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKeyBoardMoveFirst.Click, cmdKeyBoardMovePrev.Click, cmdKeyBoardMoveNext.Click, cmdKeyBoardMoveLast.Click

        ' MoveByKeyBoardButtons is True only for the duration of the shared move routine, so
        ' anything that reads it during the move sees a keyboard-button move.
        MoveByKeyBoardButtons = True

        cmdMoveClickGen(sender, e)

        MoveByKeyBoardButtons = False

    End Sub

#End Region

End Class
