' Module-level routines shared by the program's forms. They start the application with the opening
' MDI form and decide at startup whether the splash screen runs on a timer or waits for
' registration. They route Cut, Copy and Paste to whichever control CurrentControl reports, and
' fill and show the shared ManualMWtInputForm for a reactant, product or solution molecular
' weight. The BoxExpander and the manual input form are single module-wide instances, so each
' click handler reconfigures the same object before showing it. BoxExpanderOK_Click then relies on
' the SenderObject and InputBoxType left by the last click. Option Strict Off lets ControlObject
' and array elements be assigned to typed variables with only a runtime cast.
Option Strict Off
Option Explicit On

Partial Module PublicRoutinesModule

    Private Property LastEvent As String

    ''' <summary>
    ''' One splash instance for the whole run; SplashScreenControl configures it and
    ''' SetSplashScreenCommonValues receives it as a parameter.
    ''' </summary>
    Public SplashScreenClass As New SplashScreen.SplashScreenClass()
    ''' <summary>
    ''' Declared WithEvents so BoxExpanderOK_Click can handle its OK event; the three DataIndicator
    ''' click handlers all reuse this instance.
    ''' </summary>
    Friend WithEvents clsBoxExpanderClass As New BoxExpander.BoxExpander()
    ''' <summary>
    ''' One dialog instance reused for every molecular weight edit; MWtLabelExpander_Click resets
    ''' its title, options and input before each ShowDialog.
    ''' </summary>
    Friend WithEvents ManualMWtInputForm As New ManualMWtInput()
    Public DeletingRecord As Boolean = False
    Public WithEvents MatListObjForImportList As New MaterialsList.MaterialsListClass()
    Private FieldFound As Boolean
    Private FieldCodeLength As Integer
    Private FieldCodePosition As Integer
    Private ExperimentalCursorPosition As Integer
    Private RTFText As String = ""
    Private TextToAddGrams As String
    Private TextToAddRea As String

    ''' <summary>
    ''' Application.Run shows the opening form and pumps messages, returning only when that form
    ''' closes.
    ''' </summary>
    Sub Main()

        Dim NewMainForm As New mdiOpeningForm()
        System.Windows.Forms.Application.Run(NewMainForm)

    End Sub

    ''' <summary>
    ''' A registered user whose name and serial number pass VerifyUnameSNo gets the splash and an
    ''' early return. Anyone else gets a days-left check, an optional command-line renewal and the
    ''' splash with the register controls. The process ends on an access error, too many tries or
    ''' expiry. A registration made in that dialog is written back to the configuration file.
    ''' ProgramStartup only matters on the registered path.
    ''' </summary>
    Public Sub SplashScreenControl(ByVal ProgramStartup As Boolean)

        'This subroutine controls the display of the SplashScreen and Register Forms.

        Dim DaysBeforeDELETE As Integer = 60 'Also used as the TotalTimeDays for Demo version
        Dim SplashTime As Integer = 7000 'Length of time to display the splash screen prior to the form loading
        Dim VersionLetters As String = "EB"
        Dim ApplicationCode As String = "CRA"
        ' With RetailCopy False the trial path applies: GetDaysLeft runs and expiry can end the
        ' process. With True, DaysLeft is forced to 60 and both expiry checks are skipped.
        Dim RetailCopy As Boolean = False
        Dim RetailCopy2 As Boolean 'used for testing purposes

        Dim RegCont As New FENNODEX201.RegisterClass

        RegCont.VersionLetters = VersionLetters
        RegCont.ApplicationCode = ApplicationCode
        RegCont.DotNetSerialNumber = True

        SplashScreenClass.EncryptionKey = "ENCRYPTION_KEY_PLACEHOLDER"
        SplashScreenClass.HFileName = "H40rn107.dll" 'This allows the spash screen to be differnet for each application
        SplashScreenClass.DFileName = "Dt107n40.dll" 'This allows the spash screen to be differnet for each application
        SplashScreenClass.EncryptionString = "ENCRYPTION_STRING_PLACEHOLDER"
        SplashScreenClass.NumberOfTries = 5

        'Set values common in both the register form call and the splashscreen call
        Call SetSplashScreenCommonValues(SplashScreenClass, RetailCopy)

        Dim CustomerNumber As String

        ' A serial longer than four characters gives the customer code from characters at index 3
        ' to 6, e.g. "ABC1234XYZ" gives "1234". A five- or six-character serial makes Substring
        ' throw; the Catch sets only the local value, so RegCont.CustomerNumber stays unset and
        ' UserName is kept.
        If ConfigurationValuesToSave.SerialNumber IsNot Nothing Then
            If ConfigurationValuesToSave.SerialNumber.Length > 4 Then
                Try
                    RegCont.CustomerNumber = ConfigurationValuesToSave.SerialNumber.Substring(3, 4) 'Bytes 4-7 = customer code
                    CustomerNumber = ConfigurationValuesToSave.SerialNumber
                Catch ex As Exception
                    CustomerNumber = "1000"
                End Try
            Else
                CustomerNumber = "1000"
                RegCont.CustomerNumber = CustomerNumber 'Bytes 4-7 = customer code
                ConfigurationValuesToSave.UserName = "Not Registered"
            End If
        Else
            CustomerNumber = "1000"
            RegCont.CustomerNumber = CustomerNumber 'Bytes 4-7 = customer code
            ConfigurationValuesToSave.UserName = "Not Registered"
        End If

        If ConfigurationValuesToSave.UserName = "Not Registered" Then
            RegCont.RetailCopy = RetailCopy
            SplashScreenClass.Registered = False
        Else

            RegCont.UsersName = ConfigurationValuesToSave.UserName
            RegCont.SerialNumber = ConfigurationValuesToSave.SerialNumber
            RegCont.RetailCopy = RetailCopy
            ' The stored serial counts as valid only if RegCont.SerialNumber still equals it after
            ' VerifyUnameSNo, as tested on the next line.
            RegCont.VerifyUnameSNo()

            If RegCont.SerialNumber = ConfigurationValuesToSave.SerialNumber Then
                'Registered Full version of Galridex
                SplashScreenClass.Registered = True

                If ProgramStartup Then
                    SplashScreenClass.TimeInterval = SplashTime
                    SplashScreenClass.TimeSplashScreen = True
                    SplashScreenClass.ShowSplashForm(False) 'If revision is false, the timer will just be started
                Else
                    SplashScreenClass.TimeSplashScreen = False
                    SplashScreenClass.ShowSplashForm(True) 'If revision is fale, the timer will just be started
                End If

                ' The registered path returns here, so it never reaches the trial checks, the
                ' register dialog or the configuration save below.
                Exit Sub
            Else
                SplashScreenClass.Registered = False
            End If
        End If

        'Not Registered
        If Not RetailCopy Then
            ' TotalTimeDays and GetDaysLeft together set DaysLeft; if GetDaysLeft reports
            ' AccessDeniedError, End stops the process at once.
            SplashScreenClass.TotalTimeDays = DaysBeforeDELETE
            SplashScreenClass.GetDaysLeft()
            If SplashScreenClass.AccessDeniedError = True Then
                End
            End If
        Else
            SplashScreenClass.DaysLeft = 60
        End If

        ' A renewal is read from the command line only once the trial has run out. Remove keeps
        ' everything from the last "/re " onward, e.g. "app.exe /re XYZ" gives RenewString "/re
        ' XYZ". If RegCont judges it valid, DaysLeft takes DaysToRenew and the date and string
        ' files are rewritten, unless Clean is set: then the files are deleted and the process
        ' ends.
        If Not RetailCopy Then
            If SplashScreenClass.DaysLeft <= 0 And Not SplashScreenClass.Registered Then
                Dim CmdLineString As String = System.Environment.CommandLine
                'Check to see if valid string is available from the commandline
                'Find out if string is in the command line
                If CmdLineString.IndexOf("/re ") >= 0 Then
                    'String is available from the commandline. Get string
                    RegCont.RenewString = System.Environment.CommandLine.Remove(0, CmdLineString.LastIndexOf("/re "))
                    If RegCont.ValidRenewString Then
                        'The string is valid .. Add the days to the string file       
                        SplashScreenClass.DaysLeft = RegCont.DaysToRenew
                        If RegCont.Clean Then
                            SplashScreenClass.DeleteFiles = True
                            SplashScreenClass.GetDaysLeft()
                            End
                        End If
                        SplashScreenClass.WriteDateAndStringFiles()
                    Else
                        'The string is invalid .. Do not put string to file. Ask the user to restart the program to display a valid renewal string
                    End If
                End If
            End If
        End If

        ' RegCont goes to the splash so its register form can check what the user types; showing
        ' with True means no timer on this path.
        SplashScreenClass.RegisterClassCont = RegCont
        SplashScreenClass.ShowSplashForm(True)

        ' TooManyTries follows the NumberOfTries limit of 5 set above; passing it ends the
        ' process.
        If SplashScreenClass.TooManyTries Then
            End
        End If

        ' A trial that is still expired and unregistered after the dialog ends the program here.
        If SplashScreenClass.DaysLeft <= 0 And Not RetailCopy Then
            'User has not registered and program has expired
            If SplashScreenClass.Registered = False Then
                End
            End If
        End If

        ' A registration accepted in the dialog copies the name and serial back, stores them in
        ' the "User__Info" section and writes the XML file beside the executable, so the next
        ' start takes the registered path.
        If SplashScreenClass.Registered Then
            ConfigurationValuesToSave.UserName = RegCont.UsersName
            ConfigurationValuesToSave.SerialNumber = RegCont.SerialNumber
            SetConfig.SectionName = "User__Info"
            SaveConfigurationToHashTable()
            Dim FileName As String = System.Windows.Forms.Application.StartupPath & "\GalridexConfiguration.xml"            'Write the config information to file without notification of success.
            Call WriteConfigurationToFile(FileName, "")
        End If

    End Sub

    ''' <summary>
    ''' Fills the splash fields that both the splash call and the register form need. It reads
    ''' UserName and SerialNumber from ConfigurationValuesToSave as they stand when called.
    ''' </summary>
    Public Sub SetSplashScreenCommonValues(ByVal SplashScreenClass As SplashScreen.SplashScreenClass, ByVal RetailCopy As Boolean)

        SplashScreenClass.RetailCopy = RetailCopy
        SplashScreenClass.VersionNumber = System.Windows.Forms.Application.ProductVersion

        SplashScreenClass.ApplicationName = "GALRIDEX"
        SplashScreenClass.ApplicationText = "Chemical Information And Reaction Assistant"
        SplashScreenClass.CopyrightString = "1996, 2008"
        SplashScreenClass.UserName = ConfigurationValuesToSave.UserName
        SplashScreenClass.SerialNumber = ConfigurationValuesToSave.SerialNumber
        ' Image.FromFile throws if the bitmap is missing from the startup folder, which would stop
        ' SplashScreenControl before any registration check.
        SplashScreenClass.AppIcon = System.Drawing.Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "RXNREA5.BMP"))
        ' Needs MainForm to exist, since its Icon is read here.
        SplashScreenClass.AppFormIcon = MainForm.Icon

    End Sub

    ''' <summary>
    ''' If data is unsaved and a database is open, the save button's click handler runs first. End
    ''' then stops the process without raising the forms' closing events.
    ''' </summary>
    Public Sub CloseApplication()

        'This subroutine verifies the closing of the applicaiton.

        Dim NoArgs As System.EventArgs

        'If there is data is not saved, the user proceeds with the save.
        If DataChanged = True And ReactionData.CurrentDatabaseName <> "No Database Selected" Then
            MainForm.cmdUpdate_Click(Nothing, NoArgs)
        End If

        End

    End Sub

    Public OverWrite As OverWriteType
    Private OverWriteForm As New MaterialsList.OverWriteQuestion()

    Private tbbPageSetupButton As ToolBarButton
    Private tbbPrintDialogButton As ToolBarButton
    Private tbbEditPrintButton As ToolBarButton
    Private tbbFirstPage As ToolBarButton
    Private tbbLastPage As ToolBarButton
    Private tbbGoToPage As ToolBarButton
    Public QueryBuilderForm As New QueryBuilder()

    ''' <summary>
    ''' Dispatches on CurrentControl.ControlType; IsCopy False means Cut. Control types not listed
    ''' here do nothing.
    ''' </summary>
    Public Sub Copy_CutRoutineGen(ByVal IsCopy As Boolean)

        Select Case CurrentControl.ControlType
            ' Cut on this box removes the selected text after it is placed on the
            ' clipboard.
            Case GalridexControlTypes.ScriptTextBox : Dim CurrentSTB As ScriptTextBox.ScriptTextBox = CurrentControl.ControlObject
                Clipboard.SetDataObject(CurrentSTB.SelectedText)
                If Not IsCopy Then CurrentSTB.SelectedText = ""
            Case GalridexControlTypes.ExpandTextBox
                Try
                    Dim CurrentETB As ExpandTextBox.ExpandTextBox = CurrentControl.ControlObject
                    ' Clipboard.SetText throws on an empty string, so with nothing selected the
                    ' Catch skips the clear and Cut leaves the box unchanged. With a selection,
                    ' Cut removes only the selected text.
                    Clipboard.SetText(CurrentETB.SelectedText)
                    If Not IsCopy Then CurrentETB.SelectedText = ""
                Catch EX As Exception
                End Try
            ' Works as the expand box above: an empty selection makes SetText throw, so Cut then
            ' clears nothing.
            Case GalridexControlTypes.TextBox
                Try
                    Dim CurrentTextbox As TextBox = CurrentControl.ControlObject
                    Clipboard.SetText(CurrentTextbox.SelectedText)
                    If Not IsCopy Then CurrentTextbox.SelectedText = ""
                Catch EX As Exception
                End Try
            ' RichTextBox Copy and Cut move the selection with its formatting, not only plain
            ' text.
            Case GalridexControlTypes.RTFBox        ' the write-up
                If IsCopy Then CType(CurrentControl.ControlObject, RichTextBox).Copy() Else CType(CurrentControl.ControlObject, RichTextBox).Cut()
            Case GalridexControlTypes.PictureBox    ' the Reaction and Graphic pages (Ctrl+C, Ctrl+X)
                ' ControlParentForm decides which graphic form's menu handler runs; both are
                ' called on the form's default instance with no sender.
                If TypeOf CurrentControl.ControlParentForm Is Graphic_Structure Then
                    If IsCopy Then Graphic_Structure.mnsEditCopy_Click(Nothing, EventArgs.Empty) Else Graphic_Structure.mnsEditCut_Click(Nothing, EventArgs.Empty)
                Else
                    If IsCopy Then Graphic_Picture.mnsEditCopy_Click(Nothing, EventArgs.Empty) Else Graphic_Picture.mnsEditCut_Click(Nothing, EventArgs.Empty)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Picture boxes are handed to their form's paste handler without reading the clipboard. Other
    ''' types paste only when Text data is present; anything else on the clipboard is ignored.
    ''' </summary>
    Public Sub PasteRoutineGen()

        Dim TempIDA As IDataObject
        ' The Reaction and Graphic pages take a picture (Ctrl+V).
        If CurrentControl.ControlType = GalridexControlTypes.PictureBox Then
            If TypeOf CurrentControl.ControlParentForm Is Graphic_Structure Then Graphic_Structure.mnsEditPaste_Click(Nothing, EventArgs.Empty) Else Graphic_Picture.mnsEditPaste_Click(Nothing, EventArgs.Empty)
            Exit Sub
        End If
        Try
            ' Only ExecutionEngineException is caught; any other clipboard failure propagates to
            ' the caller.
            TempIDA = Clipboard.GetDataObject
        Catch ex As ExecutionEngineException ' Mono can't read another program's picture ("String conversion error")
            Exit Sub
        End Try

        If TempIDA.GetDataPresent(DataFormats.Text) Then
            Select Case CurrentControl.ControlType
                ' The start and length are captured before the selection is replaced, so
                ' TextPasted receives exactly the inserted range. For example, pasting "H2O" with
                ' the caret at 5 calls TextPasted(5, 3).
                Case GalridexControlTypes.ScriptTextBox : Dim TempSTB As ScriptTextBox.ScriptTextBox = CurrentControl.ControlObject
                    Dim StartBox As Integer = TempSTB.SelectionStart
                    Dim TextAdded As String = CStr(TempIDA.GetData(DataFormats.Text))
                    Dim TextLength As Integer = TextAdded.Length
                    TempSTB.SelectedText = CStr(TempIDA.GetData(DataFormats.Text))
                    TempSTB.TextPasted(StartBox, TextLength)
                Case GalridexControlTypes.ExpandTextBox
                    Dim TempETB As ExpandTextBox.ExpandTextBox = CurrentControl.ControlObject
                    TempETB.SelectedText = CStr(TempIDA.GetData(DataFormats.Text))
                Case GalridexControlTypes.TextBox
                    Dim TempText As TextBox = CurrentControl.ControlObject
                    TempText.SelectedText = CStr(TempIDA.GetData(DataFormats.Text))
                Case GalridexControlTypes.RTFBox        ' the Unicode text: Mono gives Text as Latin-1, so a copied beta came back as "?"
                    ' If() takes the UnicodeText data when it is not Nothing and falls back to
                    ' Text otherwise.
                    CType(CurrentControl.ControlObject, RichTextBox).SelectedText = CStr(If(TempIDA.GetData(DataFormats.UnicodeText), TempIDA.GetData(DataFormats.Text)))
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Sends the script box's RTF to the shared expander; the OK handler later writes the edited
    ''' RTF back to the same box.
    ''' </summary>
    Public Sub DataIndicatorSTB_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ThisObjectBEC As BoxExpander.BoxExpander = clsBoxExpanderClass
        Dim CurrentSTB As ScriptTextBox.ScriptTextBox = CType(sender, ScriptTextBox.ScriptTextBox)
        ' The box's parent must be a Form; any other container makes this assignment throw
        ' InvalidCastException at runtime.
        Dim CurrentParentForm As Form = CurrentSTB.Parent

        ThisObjectBEC.InputBoxType = BoxExpander.BoxExpander.BoxType.ScriptTextBox
        ThisObjectBEC.InputValue = CurrentSTB.RTF
        ThisObjectBEC.SenderObject = CurrentSTB

        If TypeOf CurrentParentForm Is frOpeningformBase Then
            ThisObjectBEC.SenderFormType = BoxExpander.BoxExpander.FormType.OpeningFormBase
        Else
            ThisObjectBEC.SenderFormType = BoxExpander.BoxExpander.FormType.OtherForm
        End If

        ThisObjectBEC.ShowForm()
        ' Clears only the local reference; the module-level expander keeps the settings for
        ' BoxExpanderOK_Click.
        ThisObjectBEC = Nothing

    End Sub

    Public Sub DataIndicatorETB_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ThisObjectBEC As BoxExpander.BoxExpander = clsBoxExpanderClass
        Dim CurrentETB As ExpandTextBox.ExpandTextBox = CType(sender, ExpandTextBox.ExpandTextBox)

        ' The box type comes from the control's name prefix via InputBoxType, so a renamed box
        ' changes which editor mode opens.
        ThisObjectBEC.InputBoxType = InputBoxType(CurrentETB)
        ThisObjectBEC.InputValue = CurrentETB.Text
        ThisObjectBEC.SenderObject = CurrentETB

        If TypeOf CurrentETB.Parent Is frOpeningformBase Then
            ThisObjectBEC.SenderFormType = BoxExpander.BoxExpander.FormType.OpeningFormBase
        Else
            ThisObjectBEC.SenderFormType = BoxExpander.BoxExpander.FormType.OtherForm
        End If

        ThisObjectBEC.ShowForm()
        ThisObjectBEC = Nothing

    End Sub
    Public Sub DataIndicatorETB_LaunchApp_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'Revision History
        'Updated and Tested      9/26/08. Print and Test containing Form for all
        '                               possibilities when input box is set up to
        '                               launch one Galridex Application.

        Dim ThisObjectBEC As BoxExpander.BoxExpander = clsBoxExpanderClass
        Dim CurrentETB As ExpandTextBox.ExpandTextBox = CType(sender, ExpandTextBox.ExpandTextBox)

        ' Every launcher box is treated as sitting on the opening form, whatever its real parent.
        ThisObjectBEC.InputBoxType = BoxExpander.BoxExpander.BoxType.ApplicationLauncher
        ThisObjectBEC.InputValue = CurrentETB.Text
        ThisObjectBEC.SenderObject = CurrentETB
        ThisObjectBEC.SenderFormType = BoxExpander.BoxExpander.FormType.OpeningFormBase

        ThisObjectBEC.ShowForm()
        ThisObjectBEC = Nothing

    End Sub

    ''' <summary>
    ''' Maps the first six characters of the box name to a BoxType, e.g. "etbDensity1" gives
    ''' "etbDen", which gives DensityBox. A name shorter than six characters makes Substring throw.
    ''' An unmatched prefix falls off the end and returns the enum's default value.
    ''' </summary>
    Private Function InputBoxType(ByVal TempExpandTextBox As ExpandTextBox.ExpandTextBox) As BoxExpander.BoxExpander.BoxType

        Dim CurrentName As String = TempExpandTextBox.Name.Substring(0, 6)

        Select Case CurrentName
            Case "etbNam" : Return BoxExpander.BoxExpander.BoxType.NameBox
            Case "etbDen" : Return BoxExpander.BoxExpander.BoxType.DensityBox
            Case "etbSol" : Return BoxExpander.BoxExpander.BoxType.SolventsBox
            Case "etbEqu" : Return BoxExpander.BoxExpander.BoxType.EquipmentBox
            Case "etbRxn" : Return BoxExpander.BoxExpander.BoxType.ReactionSchemeBox
            Case "etbNot" : Return BoxExpander.BoxExpander.BoxType.NotesBox
            Case "etbPag" : Return BoxExpander.BoxExpander.BoxType.CopyrightBox
            Case "etbPro" : Return BoxExpander.BoxExpander.BoxType.ProtocolBox
            Case "etbSub" : Return BoxExpander.BoxExpander.BoxType.ReferencesBox
            Case "etbBas" : Return BoxExpander.BoxExpander.BoxType.BaseBox

        End Select

    End Function

    ''' <summary>
    ''' Writes the expander's result back to the control that opened it, found through SenderObject.
    ''' </summary>
    Private Sub BoxExpanderOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clsBoxExpanderClass.BoxExpanderFormOK_Click

        If clsBoxExpanderClass.InputBoxType = BoxExpander.BoxExpander.BoxType.ScriptTextBox Then
            Dim TempSTB As ScriptTextBox.ScriptTextBox = CType(clsBoxExpanderClass.SenderObject, ScriptTextBox.ScriptTextBox)
            TempSTB.RTF = clsBoxExpanderClass.OutputValue
        Else
            ' Every type other than ScriptTextBox, launcher boxes included, is cast to
            ' ExpandTextBox and receives plain text.
            Dim TempETB As ExpandTextBox.ExpandTextBox = CType(clsBoxExpanderClass.SenderObject, ExpandTextBox.ExpandTextBox)
            TempETB.Text = clsBoxExpanderClass.OutputValue
            ' Runs after the new text is set, so the button text matches the edited value.
            ToggleExponetialButtonText(TempETB)
        End If

    End Sub

    ''' <summary>
    ''' Finds the molecular weight label and its parent form from the sender and the flags. It
    ''' builds the title and the manual-input or use-formula option for a reactant, product or
    ''' solution, then shows the shared dialog modally.
    ''' </summary>
    Public Sub MWtLabelExpander_Click(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal IsSenderMFLabel As Boolean = False, Optional ByVal IsSolByDilForm As Boolean = False, Optional ByVal IsSolFromScratchForm As Boolean = False, Optional ByVal IsSenderMWLabel As Boolean = False)

        Dim CurrentParentForm As New Form
        Dim CurrentLabel As New ExpandLabel.ExpandLabel
        Dim ReaProNumber As Integer

        ' Set before the dialog opens, so the record counts as changed even if the dialog is
        ' cancelled.
        DataChanged = True 'Set the data changed flag.

        ' For a reactant or product, GetReaProNumber turns the form Tag and control Tag into a
        ' 1-based number that indexes ReactantPages or ProductPages. Which one depends on whether
        ' the parent is the opening form.
        If IsSenderMWLabel Then
            Dim MWLabel As ExpandLabel.ExpandLabel = CType(sender, ExpandLabel.ExpandLabel)
            Dim MWControl As Control = CType(sender, Control)
            CurrentParentForm = CType(MWControl.Parent, Form)
            If Not IsSolByDilForm And Not IsSolFromScratchForm Then
                ReaProNumber = GetReaProNumber(CurrentParentForm.Tag, MWControl.Tag) 'Get the reactant number
                If TypeOf CurrentParentForm Is frOpeningformBase Then
                    CurrentLabel = CType(ReactantPages.MWtLabels(ReaProNumber), ExpandLabel.ExpandLabel)
                Else
                    CurrentLabel = CType(ProductPages.MWtLabels(ReaProNumber), ExpandLabel.ExpandLabel)
                End If
            End If
        Else
            ' Solution forms have a single label, elbMWtRea1, so no number is looked up for them.
            If IsSolByDilForm Then
                CurrentLabel = SolutionbyDilutionForm.elbMWtRea1
                Dim MWControl As Control = CType(CurrentLabel, Control)
                CurrentParentForm = CType(MWControl.Parent, Form)
            ElseIf IsSolFromScratchForm Then
                CurrentLabel = SolutionFromScratchForm.elbMWtRea1
                Dim MWControl As Control = CType(CurrentLabel, Control)
                CurrentParentForm = CType(MWControl.Parent, Form)
            End If
        End If

        ' A click on the formula label edits the weight label with the same number, not the
        ' formula label itself.
        If IsSenderMFLabel Then
            Dim MFLabel As Label = CType(sender, Label)
            Dim MFControl As Control = CType(sender, Control)
            CurrentParentForm = CType(MFControl.Parent, Form)

            If Not IsSolByDilForm And Not IsSolFromScratchForm Then
                ReaProNumber = GetReaProNumber(CurrentParentForm.Tag, MFControl.Tag)
                If TypeOf CurrentParentForm Is frOpeningformBase Then
                    CurrentLabel = CType(ReactantPages.MWtLabels(ReaProNumber), ExpandLabel.ExpandLabel)
                Else
                    CurrentLabel = CType(ProductPages.MWtLabels(ReaProNumber), ExpandLabel.ExpandLabel)
                End If
            End If
        Else
            If IsSolByDilForm Then
                CurrentLabel = SolutionbyDilutionForm.elbMWtRea1
                Dim MFControl As Control = CType(CurrentLabel, Control)
                CurrentParentForm = CType(MFControl.Parent, Form)
            ElseIf IsSolFromScratchForm Then
                CurrentLabel = SolutionFromScratchForm.elbMWtRea1
                Dim MFControl As Control = CType(CurrentLabel, Control)
                CurrentParentForm = CType(MFControl.Parent, Form)
            End If
        End If

        Dim TitleLabel As String = "Use this dialog box to manually input the molecular weight for"

        If Not IsSolByDilForm And Not IsSolFromScratchForm Then
            ' The number is taken again from the weight label's own Tag and overrides the one from
            ' the sender. That is the number shown in the dialog title.
            ReaProNumber = GetReaProNumber(CurrentParentForm.Tag, CType(CurrentLabel, Control).Tag)
        End If

        ' SettingUpform stays True across all the option and input assignments below and is
        ' cleared only just before the dialog is shown.
        ManualMWtInputForm.SettingUpform = True

        ' A formula title label reading "MI" means manual input is in force, so the manual option
        ' starts checked; any other text selects the use-formula option.
        If TypeOf CurrentParentForm Is frOpeningformBase Then
            ManualMWtInputForm.TitleLabel = TitleLabel + " Reactant " & CStr(ReaProNumber)
            ManualMWtInputForm.CurrentParentForm = ManualMWtInput.ParentFormType.ReactantPageForm
            If CType(ReactantPages.MFTitleLabel(ReaProNumber), Label).Text = "MI" Then
                ManualMWtInputForm.opManualInput.Checked = True
            Else
                ManualMWtInputForm.opUseMF.Checked = True
            End If
        ElseIf TypeOf CurrentParentForm Is ProductsFormBase Then
            ManualMWtInputForm.TitleLabel = TitleLabel + " Product " & CStr(ReaProNumber)
            ManualMWtInputForm.CurrentParentForm = ManualMWtInput.ParentFormType.ProductPageForm
            If CType(ProductPages.MFTitleLabel(ReaProNumber), Label).Text = "MI" Then
                ManualMWtInputForm.opManualInput.Checked = True
            Else
                ManualMWtInputForm.opUseMF.Checked = True
            End If
        ElseIf TypeOf CurrentParentForm Is SolutionbyDilutionForm Then
            'For a Solution by dilution
            ManualMWtInputForm.TitleLabel = TitleLabel + " Solution "
            ManualMWtInputForm.CurrentParentForm = ManualMWtInput.ParentFormType.SolutionByDilution
            ' For solution forms the label is taken from the form's namespace-qualified default
            ' instance, replacing whatever was found above.
            CurrentLabel = SolutionByDilution.SolutionByDilutionForm.elbMWtRea1
            If SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MI" Then
                ManualMWtInputForm.opManualInput.Checked = True
            Else
                ManualMWtInputForm.opUseMF.Checked = True
            End If
        ElseIf TypeOf CurrentParentForm Is SolutionFromScratchForm Then
            'For a Solutions from scratch
            ManualMWtInputForm.TitleLabel = TitleLabel + " Solution "
            ManualMWtInputForm.CurrentParentForm = ManualMWtInput.ParentFormType.SolutionFromScratch
            CurrentLabel = SolutionFromScratch.SolutionFromScratchForm.elbMWtRea1
            If SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MI" Then
                ManualMWtInputForm.opManualInput.Checked = True
            Else
                ManualMWtInputForm.opUseMF.Checked = True
            End If
        End If

        ManualMWtInputForm.ReaProClicked = ReaProNumber
        Dim CurrentMWt As String = CurrentLabel.Text
        Dim LabelLength As Integer = CType(CurrentLabel, Control).Width
        ' The dialog receives the label width less 10 pixels as LabelLength.
        ManualMWtInputForm.LabelLength = LabelLength - 10
        ManualMWtInputForm.MWtInput = ""
        ManualMWtInputForm.MWtInput = CurrentMWt
        ManualMWtInputForm.SettingUpform = False
        ' Only the dilution form shows the dialog without repositioning it; all other cases place
        ' it 50 pixels right of and below MainForm.
        If Not IsSolByDilForm Then
            ManualMWtInputForm.Location = New System.Drawing.Point(MainForm.Location.X + 50, MainForm.Location.Y + 50)
            ManualMWtInputForm.ShowDialog(CurrentParentForm)
        Else
            ManualMWtInputForm.ShowDialog(SolutionbyDilutionForm)
        End If
    End Sub

    ''' <summary>
    ''' Runs when the formula box loses focus and skips while a reactant or product form is closing.
    ''' MatNo is 1-based for the page arrays and is offset by one for the Reactants and Products
    ''' records, e.g. MatNo 2 uses MWtLabels(2) and Reactants(1).
    ''' </summary>
    Public Sub stbEmpFormulaLeaveEvent(ByVal sender As Object, ByVal MatNo As Integer, ByVal CurForm As PublicVariablesModule.FormType)

        'This function handles updates to the Empirical Formula. It should be called in the
        'Leave event of the Empirical Formula Box.

        If ReaProFormClosing Then
            Exit Sub
        End If

        Dim TempSTB As ScriptTextBox.ScriptTextBox = CType(sender, ScriptTextBox.ScriptTextBox)
        Dim TempELB As ExpandLabel.ExpandLabel
        ' Saved so that recomputing the molecular weight from the formula does not by itself mark
        ' the record as changed.
        Dim CurrentDataChanged As Boolean = DataChanged
        Dim MolFor As String = TempSTB.Text
        If CurForm = FormType.ReactantPageForm Then
            ' Under manual input only the formula text is stored in the record, read from the
            ' page's box rather than the sender, and the weight label is left alone.
            If CType(ReactantPages.MFTitleLabel(MatNo), Label).Text = "MI" Then
                'If MFTitleLabel is set at MI, then Manual input is selected.
                Reactants(MatNo - 1).MolFormula = CType(ReactantPages.MolFormulaSTXBox(MatNo), ScriptTextBox.ScriptTextBox).Text
                Exit Sub
            Else
                TempELB = CType(ReactantPages.MWtLabels(MatNo), ExpandLabel.ExpandLabel) 'If manual input is not selected, get the molecular weight
            End If

            ' Trim makes a formula of spaces only count as blank, which clears the weight label
            ' instead of recalculating it.
            If TempSTB.Text.Trim = "" Then
                TempELB.Text = ""  'If the molecular formula of a reactant is blanked out, then the molecular weight of that 
                'reactant is should also be blanked.
                Exit Sub
            End If
        ElseIf CurForm = FormType.ProductPageForm Then
            If CType(ProductPages.MFTitleLabel(MatNo), Label).Text = "MI" Then
                'If MFTitleLabel is set at MI, then Manual input is selected.
                Products(MatNo - 1).MolFormula = CType(ProductPages.MolFormulaSTXBox(MatNo), ScriptTextBox.ScriptTextBox).Text
                Exit Sub
            Else
                TempELB = CType(ProductPages.MWtLabels(MatNo), ExpandLabel.ExpandLabel) 'If manual input is not selected, get the molecular weight
            End If
            If TempSTB.Text.Trim = "" Then
                TempELB.Text = ""  'If the molecular formula of a reactant is blanked out, then the molecular weight of that 
                'reactant is should also be blanked.
                Exit Sub

            End If
        Else
            ' Any other form type returns without changing anything.
            Exit Sub
        End If
        ' UpdateEmpFormulaBox receives both the formula box and the weight label it should
        ' refresh.
        UpdateEmpFormulaBox(sender, TempELB)
        ' Restores the flag saved on entry, undoing any change made during the recalculation.
        DataChanged = CurrentDataChanged

    End Sub

End Module
