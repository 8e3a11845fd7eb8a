Imports System
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports TMG.Shared.Collections
Imports System.Drawing.Printing
Imports SetConfigurationSpace.RTBEx

Partial Public Class SetConfigurationForm
    Private WithEvents TextBoxMenuLabelTextArray As ArrayTextBoxClassAppConfig
    Private WithEvents TextBoxFullPathTextArray As ArrayExpandTextBoxAppConfigClass
    Private WithEvents LabelMenuLabelArray As ArrayLabelAppConfigClass
    Private WithEvents LabelFullPathArray As ArrayLabelAppConfigClass
    ''' <summary>
    ''' Holds the number of launch rows the form knows of.
    ''' </summary>
    Private NoOfLaunchAppItems As Integer
    Private ItemNoToAdd As Integer  'index of next item to add - starts at 1
    ''' <summary>
    ''' Holds the zero-based Tag of the row entered last. Browse writes its path into that row.
    ''' </summary>
    Private ExpandBoxFocusIndex As Integer  'Index of the Most recent ExpandBox to Receive Focus

    'the following is the directory for the backup database file
    Private BackupFileDir As String  'root directory for backing up files

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'create the arrays that manage the label/text box pairs for applications to launch
        TextBoxMenuLabelTextArray = New ArrayTextBoxClassAppConfig(Me)
        ' These four arrays grow together, one entry per row, and must stay aligned by index.
        TextBoxFullPathTextArray = New ArrayExpandTextBoxAppConfigClass(Me)
        LabelFullPathArray = New ArrayLabelAppConfigClass(Me)
        LabelMenuLabelArray = New ArrayLabelAppConfigClass(Me)
        AddHandler cmdAmbiguousAtoms.Click, AddressOf cmdAmbiguousAtoms_Click
    End Sub

    Private Sub SetConfigurationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'the following code is used to set the attributes of the Set Configuration screen to the values 
        'set in the configuration file and to set the value in the configuration file when the user saves the configuration
        'On the Databases tabpage are found the original checkboxes for saving messages to daily hash table and
        ' the Current Database and Default Database options

        'set the values of the save in databases section controls from what was found in the config file
        chkDNS_BaseValueInput.Checked = ConfigurationValuesToSave.MessageBaseValue
        chkDNS_SolverInput.Checked = ConfigurationValuesToSave.MessageSolverInput
        chkDNS_MF_Ambiguity.Checked = ConfigurationValuesToSave.MessageMFAmbAtoms
        chkDNS_SolverAdjustedVal.Checked = ConfigurationValuesToSave.MessageSolverAdjusted

        'set values on configure copy portion of form
        'the copy by default always includes the record name and date for reactants
        chkIncludeRecordNameRea.Checked = ConfigurationValuesToSave.CopyIncludeReaName
        chkIncludeDateRea.Checked = ConfigurationValuesToSave.CopyIncludeReaDate
        chkIncludeReactantNumbers.Checked = ConfigurationValuesToSave.CopyIncludeReaNos

        'copy by default does not include the record name or date for each product
        chkIncludeRecordNamePro.Checked = ConfigurationValuesToSave.CopyIncludeProName
        chkIncludeDatePro.Checked = ConfigurationValuesToSave.CopyIncludeProDate
        chkIncludeProductNumbers.Checked = ConfigurationValuesToSave.CopyIncludeProNos


        'set the record name and date options for copying the experimental
        chkIncludeRecordNameExp.Checked = ConfigurationValuesToSave.CopyIncludeExpName
        chkIncludeDateExp.Checked = ConfigurationValuesToSave.CopyIncludeExpDate


        'set values on PageSetup portion of form based on values in the configuration file
        txtPO_RecordNameDate.Text = ConfigurationValuesToSave.PrintOrderNameDate
        txtPO_Reaction.Text = ConfigurationValuesToSave.PrintOrderGraphic_Structure
        txtPO_Graphic.Text = ConfigurationValuesToSave.PrintOrderGraphic_OLE
        txtPO_Reactants.Text = ConfigurationValuesToSave.PrintOrderReactants
        txtPO_Products.Text = ConfigurationValuesToSave.PrintOrderProducts
        txtPO_Experimental.Text = ConfigurationValuesToSave.PrintOrderExperimental


        chkPSIncludeRecordName.Checked = ConfigurationValuesToSave.PrintIncludeRecordName
        chkPSIncludeDate.Checked = ConfigurationValuesToSave.PrintIncludeDate
        chkPSIncludeReaction.Checked = ConfigurationValuesToSave.PrintIncludeGraphic
        chkPSIncludeGraphic.Checked = ConfigurationValuesToSave.PrintIncludeGraphic_OLE
        chkPSIncludeReactants.Checked = ConfigurationValuesToSave.PrintIncludeReactants
        chkPSIncludeReaNumbers.Checked = ConfigurationValuesToSave.PrintIncludeReaNos
        chkPSIncludeProducts.Checked = ConfigurationValuesToSave.PrintIncludeProducts
        chkPSIncludeProNumbers.Checked = ConfigurationValuesToSave.PrintIncludeProNos

        chkPSIncludeExperimental.Checked = ConfigurationValuesToSave.PrintIncludeExperimental
        chkPBAfterExperimental.Checked = ConfigurationValuesToSave.PageBreakAfterExperimental
        chkPBAfterGraphic.Checked = ConfigurationValuesToSave.PageBreakAfterGraphic
        chkPBAfterProducts.Checked = ConfigurationValuesToSave.PageBreakAfterProducts
        chkPBAfterReactants.Checked = ConfigurationValuesToSave.PageBreakAfterReactants
        chkPBAfterReaction.Checked = ConfigurationValuesToSave.PageBreakAfterReaction

        txtPageBreakAfterRea.Text = ConfigurationValuesToSave.PageBreakAfterRea
        txtPageBreakAfterPro.Text = ConfigurationValuesToSave.PageBreakAfterPro

        'set the value for height for experimental graphic
        If ConfigurationValuesToSave.HeightForExperimentalGraphic = 0 Then
            'the default value is 0 so none will be printed
            'the value has not been set if it is 0 other than the default value
            txtHeightForExpGraphic.Text = ""
        Else
            txtHeightForExpGraphic.Text = ConfigurationValuesToSave.HeightForExperimentalGraphic
        End If

        'set the value of the sigfig controls from the values in reaction data
        Call Me.SetSigFigValuesToControls()


        'set the molecular weights control check value
        chkSetMolWt.Checked = ConfigurationValuesToSave.SetMWto2Places
        'set the value of the space between columns when copying reactants and products
        txtTabIncrease.Text = ConfigurationValuesToSave.PrintCopyTabIncrease
        'set the value to show in experimental fields as text only
        chkInsertionsAsText.Checked = ConfigurationValuesToSave.InsertionsAsText

        'Default Backup File Name
        txtBackupFileName.Text = ConfigurationValuesToSave.BackupFileName
        lblBackupDirectory.Text = ConfigurationValuesToSave.BackupDirectory

        'Default Backup Days
        chkMonday.Checked = ConfigurationValuesToSave.BackupMonday
        chkTuesday.Checked = ConfigurationValuesToSave.BackupTuesday
        chkWednesday.Checked = ConfigurationValuesToSave.BackupWednesday
        chkThursday.Checked = ConfigurationValuesToSave.BackupThursday
        chkFriday.Checked = ConfigurationValuesToSave.BackupFriday

        'Default Auto Backup
        chkAutoBackupOn.Checked = ConfigurationValuesToSave.AutoBackupOn

        'code to load Text Box and labels for applications to launch is below.
        ItemNoToAdd = 1 'default Item to Add - first pair
        'add configured fields and labels next
        Call LoadAppsToLaunchControls()

    End Sub

    Private Sub grpPrintReaProExpGra_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grpPrintReaProExpGra.Paint
        ' Coordinates are in the group box's client area and are tied to the control layout. Each
        ' line ends at x 228, just left of the print order boxes at x 232, and each y is the
        ' middle of a box. For example, txtPO_Reaction at top 78 with height 20 gives y 88. The
        ' first three lines bracket the Record Name row (y 40) and the Date row (y 64) so both
        ' feed the single order box centred at y 50. Moving any of these controls means moving
        ' these lines too.
        Dim g As System.Drawing.Graphics = e.Graphics   'get graphics object from event object
        'create the "Z" for includePB After
        Dim penBlack As New Pen(Color.Black, 1)
        'line # 1
        g.DrawLine(penBlack, 140, 40, 200, 40)
        'line #2
        g.DrawLine(penBlack, 120, 64, 200, 64)
        'line #3
        g.DrawLine(penBlack, 200, 40, 200, 64)    'connects lines #1 and #2
        'line #4
        g.DrawLine(penBlack, 200, 50, 228, 50)  'points and connects to Record Name / Date CB
        'line #5
        g.DrawLine(penBlack, 125, 88, 228, 88)  'points and connects to Reactions CB
        'line #6
        g.DrawLine(penBlack, 125, 112, 228, 112)    'points and connects to Graphics CB
        'line #7
        g.DrawLine(penBlack, 125, 144, 228, 144)    'points and connects to Reactants CB
        'line #8
        g.DrawLine(penBlack, 125, 188, 228, 188)    'points and connects to Products CB
        'line #9
        g.DrawLine(penBlack, 125, 236, 228, 236)    'points and connects to Experimental CB
        penBlack.Dispose()


    End Sub

    'the following code sets the significant figures sections of the configuration screen based on values
    'saved in PublicVariableModule.ReactionData
    Private Sub SetSigFigValuesToControls()

        '.reactantsigfig is weight/moles and is from 1 to 5
        'the scroll bar value must be 6 minus this value
        lblSigFigsWeightMoles.Text = ReactionData.ReactantSigFig
        ' A vertical scroll bar's Value rises as the thumb moves down, so the setting is stored
        ' inverted. Weight sig figs 1 to 5 map to Values 5 to 1; for example, 4 figures gives
        ' Value 2. With Minimum 1, Maximum 5 and LargeChange 1, Value 5 is reachable. A figure
        ' outside 1 to 5 makes this assignment throw.
        vsbWeightSigFig.Value = 6 - ReactionData.ReactantSigFig

        'densitysigfig values range from 1 to 5
        'the scroll bar value must be 6 minus this value
        lblSigFigsReactantVolumes.Text = ReactionData.DensitySigFig
        vsbReactantsSigFig.Value = 6 - ReactionData.DensitySigFig

        'solventSigfig values range from 1 to 4
        'the scroll bar value must be 5 minus this value
        lblSigFigsSolventVolume.Text = ReactionData.SolventSigFig
        ' Solvent uses 5 because its range is 1 to 4. For example, 2 figures gives Value 3.
        vsbSolventsSigFig.Value = 5 - ReactionData.SolventSigFig

    End Sub

    'the Values_Click event causes the significant figures settings for WT/moles,
    'reactant volumes, and solvent volumes to be set to the currently established values
    'this control does not need any module level validating code
    Private Sub Values_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Values.Click

        ' Uses the same inverted mapping as SetSigFigValuesToControls, but reads the SigFig
        ' structure instead of ReactionData.
        lblSigFigsWeightMoles.Text = SigFig.Weight_Moles
        vsbWeightSigFig.Value = 6 - PublicVariablesModule.SigFig.Weight_Moles

        lblSigFigsReactantVolumes.Text = SigFig.ReaVolumes_SolutionAmts
        vsbReactantsSigFig.Value = 6 - PublicVariablesModule.SigFig.ReaVolumes_SolutionAmts

        lblSigFigsSolventVolume.Text = SigFig.SolventVolWts
        vsbSolventsSigFig.Value = 5 - PublicVariablesModule.SigFig.SolventVolWts

    End Sub

    'The Checked Change for the Insertions as Text checkbox is handled here to update the value if
    'the user checks the value on the fly and no change to config file is made.
    Private Sub chkInsertionsAsText_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInsertionsAsText.CheckedChanged
        ' The new value takes effect at once, before OK or Cancel, and Cancel does not undo it.
        ' The event also fires during Load when the saved value differs from the designer default,
        ' which writes the same value back.
        If ExperimentalForm.Visible Then
            If Me.chkInsertionsAsText.Checked Then
                PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = True
                PublicVariablesModule.ReactionData.FieldsAsText = True
                'set the menu check on the Experimental form to the same value
                ExperimentalForm.mnsInsertFieldsAsText.Checked = True
            Else
                PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = False
                PublicVariablesModule.ReactionData.FieldsAsText = False
                'set the menu check on the Experimental form to the same value
                ExperimentalForm.mnsInsertFieldsAsText.Checked = False
            End If

        Else 'Experimental form is not visible and do not have fields to set so just use the check marks
            ' Only the stored values change here. cmdOK_Click sets the Experimental form menu
            ' check later.
            If Me.chkInsertionsAsText.Checked Then
                PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = True  'save this value to the config file
                PublicVariablesModule.ReactionData.FieldsAsText = True  'set value to show text
            Else
                PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = False  'save this value to the config file
                PublicVariablesModule.ReactionData.FieldsAsText = False  'set value to show text
            End If
        End If
    End Sub

    Private Sub tbApplications_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbApplications.Enter
        ' Nothing in this form hides these buttons again, so once this page has been entered they
        ' stay visible on every tab page.
        Me.cmdAddApp.Visible = True
        Me.cmdBrowse.Visible = True
        'set flag to change menu next time just in case program has been configured to not leave the menu as configured
        ' "do not change default database"
        PublicVariablesModule.ChangeLaunchAppMenu = True
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so focus always moves on. Bad text is replaced with 0, -50 or 50
    ''' rather than being kept for correction.
    ''' </summary>
    Private Sub txtTabIncrease_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTabIncrease.Validating
        'txt Tab Increase provides a range of -50 to +50
        Dim myMessage As String = "The value must be between -50 and +50."
        Dim myTitle As String = "GALRIDEX Spacing"
        'IsNumeric returns true for text like 2. or 2.4 so need to test if numeric and integer
        If IsNumeric(Me.txtTabIncrease.Text) = False Then
            'if the value is not numeric - provide an error message and set value to default value which is 0
            myMessage = "The value must be a number."
            MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Non-numeric text includes a blank box.
            Me.txtTabIncrease.Text = "0"  'default value
        Else
            ' The implicit conversion rounds to the nearest integer, with halves going to the even
            ' number: "2.4" becomes 2, "2.5" becomes 2 and "3.5" becomes 4. Text outside the
            ' Integer range, such as "1e10", passes IsNumeric and then throws here.
            Dim myReaSpacing As Integer = Me.txtTabIncrease.Text
            If myReaSpacing < -50 Then
                MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtTabIncrease.Text = "-50"  'minimum allowed value
            ElseIf myReaSpacing > 50 Then
                MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtTabIncrease.Text = "50"  'maximum allowed value
            Else
                ' Writes the rounded whole number back so that SaveConfigureCopy can read the box
                ' with CInt.
                Me.txtTabIncrease.Text = CType(myReaSpacing, Integer)
            End If
        End If
    End Sub

    Private Sub txtPageBreakAfterRea_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPageBreakAfterRea.Validating
        'the number must be positive. it also must be an integer
        'a blank or non-numeric value is replaced by the default value
        If Not IsNumeric(Me.txtPageBreakAfterRea.Text) Then
            ' Blank or non-numeric text becomes 0 without a message.
            Me.txtPageBreakAfterRea.Text = "0"  'default value
            Exit Sub
        End If
        Dim reaNo As Integer = CInt(Me.txtPageBreakAfterRea.Text)
        Dim myMessage As String = "The Reactant number must be a positive integer."
        Dim myTitle As String = "GALRIDEX Reactant Number"
        If reaNo < 0 Then
            MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtPageBreakAfterRea.Text = "0"  'default value
        Else
            ' CInt above rounded the value, so comparing it with the unrounded Single detects a
            ' fraction. For example, "3.7" gives reaNo 4; since 4 differs from 3.7, the message
            ' shows and the box becomes "4". "-0.2" rounds to 0, passes the negative test, and
            ' also ends here, becoming "0".
            If reaNo = CType(Me.txtPageBreakAfterRea.Text, Single) Then
                'the value is an integer
            Else
                MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtPageBreakAfterRea.Text = CType(reaNo, String)
            End If
        End If

    End Sub

    Private Sub txtPageBreakAfterPro_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPageBreakAfterPro.Validating
        'the number must be positive. it also must be an integer
        'a blank or non-numeric value is replaced by the default value
        If Not IsNumeric(Me.txtPageBreakAfterPro.Text) Then
            Me.txtPageBreakAfterPro.Text = "0"  'default value
            Exit Sub
        End If
        ' Follows the same rules and rounding as txtPageBreakAfterRea_Validating.
        Dim proNo As Integer = CInt(Me.txtPageBreakAfterPro.Text)
        Dim myMessage As String = "The Product number must be a positive integer."
        Dim myTitle As String = "GALRIDEX Product Number"
        If proNo < 0 Then
            MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtPageBreakAfterPro.Text = "0"  'default value
        Else
            If proNo = CType(Me.txtPageBreakAfterPro.Text, Single) Then
                'the value is an integer
            Else
                MessageBox.Show(myMessage, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtPageBreakAfterPro.Text = CType(proNo, String)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing here writes no configuration, but changes already applied on the fly stay in effect:
    ''' insertions as text, spell checking options and the launch menu flag.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub vsbWeightSigFig_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbWeightSigFig.Scroll
        'The lblSigFigsWeightMoles receives its value from the vsbWeightSigFig and
        'provides visual feedback (to the user) for the value that will be saved
        Me.lblSigFigsWeightMoles.Text = 6 - Me.vsbWeightSigFig.Value
    End Sub

    Private Sub vsbReactantsSigFig_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbReactantsSigFig.Scroll
        'The lblSigFigsReactantVolumes receives its value from the vsbReactantsSigFig and
        'provides visual feedback (to the user) for the value that will be saved
        Me.lblSigFigsReactantVolumes.Text = 6 - Me.vsbReactantsSigFig.Value
    End Sub

    Private Sub vsbSolventsSigFig_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbSolventsSigFig.Scroll
        'The lblSigFigsSolventVolume receives its value from the vsbSolventsSigFig and
        'provides visual feedback (to the user) for the value that will be saved
        Me.lblSigFigsSolventVolume.Text = 5 - Me.vsbSolventsSigFig.Value
    End Sub

    'this event occurs when user clicks on the Save Configuration button.
    Private Sub cmdSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveConfig.Click
        Dim strFilePath As String = Nothing
        Dim strConfigSectionName As String = "" 'this is the current database name)
        Dim blnChosenFileWritten As Boolean = True
        ' The main configuration lives beside the executable. The A File check below refuses any
        ' name containing this file name.
        Dim strSaveConfigFilePath As String = Application.StartupPath & "\GalridexConfiguration.xml"

        ' Passing this sender makes cmdOK_Click skip its Me.Close call, so the form stays open for
        ' the file writes below. Every hash table value is updated first, so the files receive the
        ' current settings.
        Call cmdOK_Click(sender, e) 'saves all the checkbox values before actually saving the config values to disk

        'let user choose where to save config file if
        'checkbox A File is checked
        '--------------------------------------------


        If Me.chkAFile.Checked Then  'saves config values in a specific file specified by user.
            'the user might choose to save to the same configuration file which would then be different from the
            'original configuration file. So do not allow \bin\GalridexConfiguration.xml to be chosen
            Do While True

                ' The dialog belongs to MainForm and is set up for configuration files again on
                ' each pass of the loop.
                Call PublicRoutinesModule.CommonFileDialogSettings(MainForm.dlgNewSaveDatabase, FileOpenSaveType.ConfigurationFiles)
                MainForm.dlgNewSaveDatabase.InitialDirectory = PublicVariablesModule.CurrentDBDirectory
                ' Cancel leaves the whole method, so neither file is written. OK with an accepted
                ' name leaves the loop and continues to the write.
                Dim myDlgResult As DialogResult = MainForm.dlgNewSaveDatabase.ShowDialog()  'open config from a file chosen by user

                If myDlgResult = Windows.Forms.DialogResult.OK Then
                    'code to accept the file specified by the user
                    'first check if user has specified the same file as the existing config file
                    strFilePath = MainForm.dlgNewSaveDatabase.FileName

                    ' InStr is case-sensitive and matches anywhere in the path. Any file name
                    ' containing this exact text is refused and the dialog opens again, while a
                    ' name that differs only in case is accepted.
                    If InStr(strFilePath, "GalridexConfiguration.xml") > 0 Then
                        Dim strText1 = "Do Not modify the file ""GalridexConfiguration.xml."" Choose another file name."
                        MessageBox.Show(strText1, "GALRIDEX Configuration File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        Exit Do
                    End If

                ElseIf myDlgResult = Windows.Forms.DialogResult.Cancel Then
                    'user chose not to save the program to a file so just exit
                    'no need to prompt if user wants to save the specific config file

                    Exit Sub

                Else
                    Exit Do
                End If
            Loop
            'write the configuration values directly to the xml file
            strConfigSectionName = "Saved GALRIDEX Configuration"
            ' Set before SaveConfigurationToHashTable so the values are stored under this section.
            PublicVariablesModule.SetConfig.SectionName = strConfigSectionName

            Call PublicRoutinesModule.SaveConfigurationToHashTable() 'save final values in config file for this config
            'write the values for the current database to the file indicated by strFilePath
            PublicVariablesModule.ConfigWrittenToFile = False
            Call PublicRoutinesModule.WriteConfigurationToFile(strFilePath, strConfigSectionName)
            blnChosenFileWritten = PublicVariablesModule.ConfigWrittenToFile

        End If

        'always save the current configurations.
        strConfigSectionName = ""
        ' The main file in the startup folder is written with an empty section name, whether or
        ' not a separate file was chosen.
        PublicVariablesModule.ConfigWrittenToFile = False
        Call PublicRoutinesModule.WriteConfigurationToFile(strSaveConfigFilePath, strConfigSectionName)
        Dim myTitle As String
        ' Success is reported from the flags that WriteConfigurationToFile leaves, so both
        ' writes decide the message.
        If PublicVariablesModule.ConfigWrittenToFile AndAlso blnChosenFileWritten Then
            myTitle = "GALRIDEX Configuration"
            Dim strText1 = "Configuration Values Saved Successfuly."
            MessageBox.Show(strText1, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim strText1 = "Configuration Values Not Saved."
            myTitle = "GALRIDEX Configuration"
            MessageBox.Show(strText1, myTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' SaveCurrentConfigTo must run first, because it sets the three destination flags that decide
    ''' whether copy, page setup and significant figure values are stored. The default database
    ''' choice and backup values are stored even when no destination is checked.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'All of the following code except five lines can be run no matter which if any of the configuration 
        'methods are chosen.
        'this code runs and saves to the hash table first
        'the rest of the code executes if any of the 3 save configuration options were selected on the form
        'the 3 valid config methods are SaveToDBFile, SaveToConfigFile, or UserDefaults
        'this code executes whether the user clicks OK or Save Configuration button
        Dim strCurrentDatabaseName As String

        'code saves to hash table information in which databases should be saved with the configuration  
        'configuration is always saved to the hash table
        'this code saves values to the hash table - whether SaveToDB, UserDefaults, or SaveToFile 
        '--------------------------------------------
        Call SaveCurrentConfigTo()
        'execute the message section of the configuration save which is valid regardless of the save to db, file, program
        Dim strActiveConfigMethod As Boolean = ConfigurationValuesToSave.CurrentDatabase Or ConfigurationValuesToSave.CurrentDB_ToFile Or ConfigurationValuesToSave.CurrentUserDefaults

        'the open Databases section resides on the Databases page but is not part of the
        'CurrentDatabase, AFile, UserDefault group
        If Me.opOpenCurrentAsDefault.Checked Then
            ' Stores the name of the database that is open now.
            ConfigurationValuesToSave.DefaultDatabaseName = ReactionData.CurrentDatabaseName
        ElseIf Me.opOpenWithNoDB.Checked Then
            ' These fixed strings are stored as DefaultDatabaseName in place of a real name, so
            ' changing their text changes what is saved.
            ConfigurationValuesToSave.DefaultDatabaseName = "No Database Selected"
        Else
            ConfigurationValuesToSave.DefaultDatabaseName = "Do Not Change"
        End If


        'code sets the configure copy, page setup, and one of the sig fig values in the hash table
        'only store if strActiveConfigMethod is true.
        'when the OK or Save Config button is clicked the configuration
        'value that is currently selected will be saved to the actual xml file.

        If strActiveConfigMethod Then
            'this code saves values to the hash table - whether SaveToDB, UserDefaults, or SaveToFile 
            'code saves to hash table all copy options following this check
            Call SaveConfigureCopy()

            'code saves to hash table all page setup options following this check
            Call SavePageSetup()

            'code saves to hash table all sig fig options  following this check
            Call SaveSignificantFigures()
        End If

        'code sets the backup file path in the configuration hash table
        Call SaveBackupDatabaseValues()

        ' follow code executes when the program is configured to save to the database that is open.
        If ConfigurationValuesToSave.CurrentDatabase Then
            'code to write the values to the configuration file for the currently open database.
            'the code writes only the current values configured in the hash table to the xml file
            strCurrentDatabaseName = ReactionData.CurrentDatabaseName
            ' SectionName is shared state. It is set immediately before each
            ' SaveConfigurationToHashTable call so each save goes to its own section.
            SetConfig.SectionName = strCurrentDatabaseName
            'save the current hash table to the config file
            Call SaveConfigurationToHashTable()
        End If

        'Code to save User Defaults
        If ConfigurationValuesToSave.CurrentUserDefaults Then
            'code to write the values to the configuration file for the user defaults.
            'the code writes only the current values configured in the hash table to the xml file
            strCurrentDatabaseName = "User__Defaults"
            ' Runs after the current database save, so with both boxes checked the same values are
            ' stored under both sections.
            SetConfig.SectionName = strCurrentDatabaseName
            'save the current hash table to the config file
            Call SaveConfigurationToHashTable()
        End If

        'Code to save Insertions as text for fields to any configuration
        If Me.chkInsertionsAsText.Checked Then
            'make sure the same value is applied to the menu item on the Experimental form
            ExperimentalForm.mnsInsertFieldsAsText.Checked = True
        Else
            'make sure the same value is applied to the menu item on the Experimental form
            ExperimentalForm.mnsInsertFieldsAsText.Checked = False
        End If

        'commit the launch apps as a last step before updating the hash table
        strCurrentDatabaseName = "Application__Specific"
        ' Stays set to Application__Specific, which is also the section in effect for the final
        ' SaveConfigurationToHashTable call below.
        SetConfig.SectionName = strCurrentDatabaseName
        ' Compacts the launch rows and stores the saved count before
        ' LaunchAppsMenuSet rebuilds the menu.
        Call SaveLaunchAppsConfigValues()

        'Save the spell checking dictionary values
        Call PublicRoutinesModule.SaveSpellCheckingOptions()
        'Following code used to refresh the hash table so it shows the current configuration set.
        Call SaveConfigurationToHashTable()
        ' Clean-up after saving the configuration
        'call the MainForm_OK_Click event so all of the applicable code will be executed with the
        'single line of code
        MainForm.cmdOK_Click(sender, e)
        'When clicking on OK from save configuration form create the menu to match new configuration
        LaunchAppsMenuSet()

        ' Only the Save Configuration path keeps the form open. Any other sender, including the OK
        ' button, closes it.
        If sender Is cmdSaveConfig Then
        Else
            Me.Close()
        End If

    End Sub

    Private Sub cmdDefaultAmbAtoms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDefaultAmbAtoms.Click
        ' This procedure sets ChosenMultiples array to default. This is the same array in which condensed molecular
        '  formulae that appear more than once are listed.  This switch is transferred to the AA form and then the
        '  Ambiguous Atoms form is called

        MolControl.UseDefaultAAPairs = True  'must set flag so MolControl knows to switch multiples to default.
        ' The flag above is set first so that it is already in place when the form opens.
        MolControl.ShowAAForm()  'call MolControl's ShowAAForm procedure
    End Sub

    Private Sub cmdAmbiguousAtoms_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Ambiguous Atoms form opens on the pairs as they are now set.
        MolControl.UseDefaultAAPairs = False
        MolControl.ShowAAForm()
    End Sub

    'code in this section launches the Spell Checking options when user clicks on the
    'Spell Checking Options button
    Private Sub cmdSpellCheckingOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpellCheckingOptions.Click
        ' Spell checking options are stored as soon as the dialog closes, so Cancel on this form
        ' does not undo them.
        MainForm.wspAxWSpell1.ShowOptionsDialog()
        'save the new spell checking option to the configuration file
        Call PublicRoutinesModule.SaveSpellCheckingOptions()

    End Sub

    Private Sub cmdSpellCheckingDictionaries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpellCheckingDictionaries.Click
        MainForm.wspAxWSpell1.ShowUserDictionaryDialog()
    End Sub

    Private Sub cmdPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPageSetup.Click
        'the procedure below launches the Page Settup Form
        PageSettingsSetup()

    End Sub
    Private Sub cmdSystemDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSystemDefaults.Click

        ' Each label and its scroll bar must be set as a pair that obeys the 6 - n or 5 - n
        ' mapping: 4 with 2, 4 with 2, and 2 with 3.
        Me.lblSigFigsWeightMoles.Text = 4  'default weight sig figs
        Me.vsbWeightSigFig.Value = 2  'corresponding vsb scroll vlaue

        Me.lblSigFigsReactantVolumes.Text = 4  'default reactant density sig figs
        Me.vsbReactantsSigFig.Value = 2  'corresponding vsb scroll value

        Me.lblSigFigsSolventVolume.Text = 2  'default solvent density sig figs
        Me.vsbSolventsSigFig.Value = 3  'corresponding vsb scroll value

    End Sub

    Private Sub cmdCurrentValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCurrentValues.Click
        Call SetSigFigValuesToControls()
    End Sub

    Private Sub cmdHelpOnConfigCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpOnConfigCopy.Click
        'launch HTML help file to the appropriate topic
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXSet_Configuration.htm#ConfigureCopy")
    End Sub

    Private Sub cmdHelpWithDBsMsgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpWithDBsMsgs.Click
        'launch HTML help file to the appropriate topic
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXSet_Configuration.htm#OptionalMessageBoxes")
    End Sub


    Private Sub cmdHelpOnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpOnPageSetup.Click
        'launch HTML help file to the appropriate topic
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXPage_Setup.htm")
    End Sub

    Private Sub cmdHelpWithAmbiguousAtoms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpWithAmbiguousAtoms.Click
        'launch HTML help file to the appropriate topic
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXAmbiguous_Atoms.htm")
    End Sub

    Private Sub cmdHelpOnSigFigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelpOnSigFigs.Click
        'launch HTML help file to the appropriate topic
        Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXSignificant_Figures.htm")
    End Sub
    'code to execute when user clicks on the Add button
    Private Sub cmdAddApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddApp.Click
        Call AddTextBox(ItemNoToAdd, False)
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        'setup open file dialog to look for .EXE file to determine path for application
        With dlgOpenFileDialog
            .Title = "Select Application (.exe File)"
            .ReadOnlyChecked = True
            .Multiselect = False
            .CheckFileExists = True
            .InitialDirectory = "c:\Program Files"
            .Filter = "Application files (*.exe)|*.exe|All files (*.*)|*.*"
        End With

        '  if the user chooses to abort, exit quietly.
        If dlgOpenFileDialog.ShowDialog() = DialogResult.Cancel Then
            ' Cancel leaves every path unchanged.
            Exit Sub
        End If

        'set the path textbox for the appropriate index
        For I As Integer = 0 To TextBoxFullPathTextArray.Count - 1
            ' ExpandBoxFocusIndex starts at 0, so if no row has been entered, the path goes to the
            ' first row. With no rows, nothing is written.
            If ExpandBoxFocusIndex = TextBoxFullPathTextArray(I).Tag Then
                TextBoxFullPathTextArray(I).Text = dlgOpenFileDialog.FileName
            End If
        Next I


    End Sub


    ''' <summary>
    ''' Runs on every OK or Save. cmdOK_Click reads the destination flags set here straight
    ''' afterwards.
    ''' </summary>
    Public Sub SaveCurrentConfigTo()
        'this method gets the values from the SaveCurrentConfig To section on the Databases

        If Me.chkCurrentDatabase.Checked Then
            ConfigurationValuesToSave.CurrentDatabase = True
        Else
            ConfigurationValuesToSave.CurrentDatabase = False
        End If

        If Me.chkAFile.Checked Then
            ConfigurationValuesToSave.CurrentDB_ToFile = True
        Else
            ConfigurationValuesToSave.CurrentDB_ToFile = False
        End If

        If Me.chkUserDefaults.Checked Then
            ConfigurationValuesToSave.CurrentUserDefaults = True
        Else
            ConfigurationValuesToSave.CurrentUserDefaults = False
        End If

        'Save Messages values
        '-----------------

        'for the MessageBaseValue the configuration file value is inverted "DoNot"
        'MessageBaseValue is used in code to display the message
        If Me.chkDNS_BaseValueInput.Checked Then
            ConfigurationValuesToSave.MessageBaseValue = True
        Else
            ConfigurationValuesToSave.MessageBaseValue = False
        End If

        'for MessageSolverInput value the configuration file value is inverted "DoNot"
        'MessageSolverInput is used in code to display the message
        If Me.chkDNS_SolverInput.Checked Then
            ConfigurationValuesToSave.MessageSolverInput = True
        Else
            ConfigurationValuesToSave.MessageSolverInput = False
        End If

        'for the MessageMFAmbAtoms the configuration file value is inverted "DoNot"
        'MessageMFAmbAtoms is used in code to display the message
        If Me.chkDNS_MF_Ambiguity.Checked Then
            ConfigurationValuesToSave.MessageMFAmbAtoms = True
        Else
            ConfigurationValuesToSave.MessageMFAmbAtoms = False
        End If

        'for the MessageSolverAdjusted the configuration file value is inverted "DoNot"
        'MessageSolverAdjusted is used in code to display the message
        If Me.chkDNS_SolverAdjustedVal.Checked Then
            ConfigurationValuesToSave.MessageSolverAdjusted = True
        Else
            ConfigurationValuesToSave.MessageSolverAdjusted = False
        End If

        'Set value for fields as text
        If Me.chkInsertionsAsText.Checked Then
            ReactionData.FieldsAsText = True
            PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = True

        Else
            ReactionData.FieldsAsText = False
            PublicVariablesModule.ConfigurationValuesToSave.InsertionsAsText = False
        End If

    End Sub

    ''' <summary>
    ''' Called only when at least one save destination is checked.
    ''' </summary>
    Public Sub SaveConfigureCopy()
        If Me.chkIncludeRecordNameRea.Checked Then
            ConfigurationValuesToSave.CopyIncludeReaName = True
        Else
            ConfigurationValuesToSave.CopyIncludeReaName = False
        End If

        If Me.chkIncludeDateRea.Checked Then
            ConfigurationValuesToSave.CopyIncludeReaDate = True
        Else
            ConfigurationValuesToSave.CopyIncludeReaDate = False
        End If

        If Me.chkIncludeReactantNumbers.Checked Then
            ConfigurationValuesToSave.CopyIncludeReaNos = True
        Else
            ConfigurationValuesToSave.CopyIncludeReaNos = False
        End If

        If Me.chkIncludeRecordNamePro.Checked Then
            ConfigurationValuesToSave.CopyIncludeProName = True
        Else
            ConfigurationValuesToSave.CopyIncludeProName = False
        End If

        If Me.chkIncludeDatePro.Checked Then
            ConfigurationValuesToSave.CopyIncludeProDate = True
        Else
            ConfigurationValuesToSave.CopyIncludeProDate = False
        End If

        If Me.chkIncludeProductNumbers.Checked Then
            ConfigurationValuesToSave.CopyIncludeProNos = True
        Else
            ConfigurationValuesToSave.CopyIncludeProNos = False
        End If

        If Me.chkIncludeRecordNameExp.Checked Then
            ConfigurationValuesToSave.CopyIncludeExpName = True
        Else
            ConfigurationValuesToSave.CopyIncludeExpName = False
        End If

        If Me.chkIncludeDateExp.Checked Then
            ConfigurationValuesToSave.CopyIncludeExpDate = True
        Else
            ConfigurationValuesToSave.CopyIncludeExpDate = False
        End If

        ' Relies on txtTabIncrease_Validating having left a whole number from -50 to 50. If the
        ' box was never entered, it still holds the value set in Load.
        ConfigurationValuesToSave.PrintCopyTabIncrease = CInt(Me.txtTabIncrease.Text)
    End Sub

    Public Sub SavePageSetup()
        'code to record user values on Page Setup that are always written to the configuration
        'hash table 

        'Name/Date, reaction graphic, ole graphic, reactants, products, experimental
        ConfigurationValuesToSave.PrintOrderNameDate = CType(Me.txtPO_RecordNameDate.Text, Short)
        ConfigurationValuesToSave.PrintOrderGraphic_Structure = CType(Me.txtPO_Reaction.Text, Short)
        ConfigurationValuesToSave.PrintOrderGraphic_OLE = CType(Me.txtPO_Graphic.Text, Short)
        ConfigurationValuesToSave.PrintOrderReactants = CType(Me.txtPO_Reactants.Text, Short)
        ConfigurationValuesToSave.PrintOrderProducts = CType(Me.txtPO_Products.Text, Short)
        ConfigurationValuesToSave.PrintOrderExperimental = CType(Me.txtPO_Experimental.Text, Short)

        If Me.chkPSIncludeRecordName.Checked Then
            ConfigurationValuesToSave.PrintIncludeRecordName = True
        Else
            ConfigurationValuesToSave.PrintIncludeRecordName = False
        End If

        If Me.chkPSIncludeDate.Checked Then
            ConfigurationValuesToSave.PrintIncludeDate = True
        Else
            ConfigurationValuesToSave.PrintIncludeDate = False
        End If

        If Me.chkPSIncludeReaction.Checked Then
            ConfigurationValuesToSave.PrintIncludeGraphic = True
        Else
            ConfigurationValuesToSave.PrintIncludeGraphic = False
        End If

        If Me.chkPSIncludeGraphic.Checked Then
            ConfigurationValuesToSave.PrintIncludeGraphic_OLE = True
        Else
            ConfigurationValuesToSave.PrintIncludeGraphic_OLE = False
        End If

        If Me.chkPSIncludeReactants.Checked Then
            ConfigurationValuesToSave.PrintIncludeReactants = True
        Else
            ConfigurationValuesToSave.PrintIncludeReactants = False
        End If

        If Me.chkPSIncludeReaNumbers.Checked Then
            ConfigurationValuesToSave.PrintIncludeReaNos = True
        Else
            ConfigurationValuesToSave.PrintIncludeReaNos = False
        End If

        If Me.chkPSIncludeProducts.Checked Then
            ConfigurationValuesToSave.PrintIncludeProducts = True
        Else
            ConfigurationValuesToSave.PrintIncludeProducts = False
        End If

        If Me.chkPSIncludeProNumbers.Checked Then
            ConfigurationValuesToSave.PrintIncludeProNos = True
        Else
            ConfigurationValuesToSave.PrintIncludeProNos = False
        End If

        If Me.chkPSIncludeExperimental.Checked Then
            ConfigurationValuesToSave.PrintIncludeExperimental = True
        Else
            ConfigurationValuesToSave.PrintIncludeExperimental = False
        End If


        If Me.chkPBAfterReaction.Checked Then
            ConfigurationValuesToSave.PageBreakAfterReaction = True
        Else
            ConfigurationValuesToSave.PageBreakAfterReaction = False
        End If

        If Me.chkPBAfterGraphic.Checked Then
            ConfigurationValuesToSave.PageBreakAfterGraphic = True
        Else
            ConfigurationValuesToSave.PageBreakAfterGraphic = False
        End If

        If Me.chkPBAfterReactants.Checked Then
            ConfigurationValuesToSave.PageBreakAfterReactants = True
        Else
            ConfigurationValuesToSave.PageBreakAfterReactants = False
        End If

        If Me.chkPBAfterProducts.Checked Then
            ConfigurationValuesToSave.PageBreakAfterProducts = True
        Else
            ConfigurationValuesToSave.PageBreakAfterProducts = False
        End If

        If Me.chkPBAfterExperimental.Checked Then
            ConfigurationValuesToSave.PageBreakAfterExperimental = True
        Else
            ConfigurationValuesToSave.PageBreakAfterExperimental = False
        End If

        'if user has not entered a value then assign a 0 to the Rea/Pro Page Break Number
        If Me.txtPageBreakAfterRea.Text.Trim = "" Then
            ConfigurationValuesToSave.PageBreakAfterRea = CType(0, Integer)
        Else
            ConfigurationValuesToSave.PageBreakAfterRea = CType(txtPageBreakAfterRea.Text, Integer)
        End If

        If Me.txtPageBreakAfterPro.Text.Trim = "" Then
            ConfigurationValuesToSave.PageBreakAfterPro = CType(0, Integer)
        Else
            ConfigurationValuesToSave.PageBreakAfterPro = CType(txtPageBreakAfterPro.Text, Integer)
        End If

    End Sub

    ''' <summary>
    ''' Updates the saved values and also the live values in ReactionData and SigFig, so a change
    ''' applies to the open data at once.
    ''' </summary>
    Public Sub SaveSignificantFigures()
        ' The saved values come from the label text, so each label must hold text that converts to
        ' a Short.
        ConfigurationValuesToSave.ReaSigFig = CType(Me.lblSigFigsWeightMoles.Text, Short)
        ConfigurationValuesToSave.DensSigFig = CType(Me.lblSigFigsReactantVolumes.Text, Short)
        ConfigurationValuesToSave.SolSigFig = CType(Me.lblSigFigsSolventVolume.Text, Short)
        'determine if the sig fig data was changed and set the DataChanged flag to true which will
        'prompt to save the database if user exits.
        Dim ConfigCurrentSigFigDifference As Boolean = (ReactionData.ReactantSigFig <> ConfigurationValuesToSave.ReaSigFig) Or
                                                       (ReactionData.DensitySigFig <> ConfigurationValuesToSave.DensSigFig) Or
                                                       (ReactionData.SolventSigFig <> ConfigurationValuesToSave.SolSigFig)

        'set datachanged if there is a difference in current sig fig values and values that will be saved
        If ConfigCurrentSigFigDifference Then
            PublicVariablesModule.DataChanged = True
        End If
        'set the values for reactant significant figures from  PublicVariablesModule.ConfigurationValuesToSave
        PublicVariablesModule.ReactionData.ReactantSigFig = PublicVariablesModule.ConfigurationValuesToSave.ReaSigFig
        PublicVariablesModule.ReactionData.DensitySigFig = PublicVariablesModule.ConfigurationValuesToSave.DensSigFig
        PublicVariablesModule.ReactionData.SolventSigFig = PublicVariablesModule.ConfigurationValuesToSave.SolSigFig

        'Set values of SigFig Structure for displaying different attributes 
        SigFig.Weight_Moles = PublicVariablesModule.ConfigurationValuesToSave.ReaSigFig
        SigFig.ReaVolumes_SolutionAmts = PublicVariablesModule.ConfigurationValuesToSave.DensSigFig
        SigFig.SolventVolWts = PublicVariablesModule.ConfigurationValuesToSave.SolSigFig

        'the following code should set the entry on the hash table with the value of the checkbox.
        If Me.chkSetMolWt.Checked Then
            PublicVariablesModule.ConfigurationValuesToSave.SetMWto2Places = True
            PublicVariablesModule.SigFig.SetMWto2Places = True  'no sig figs set this to true
        Else
            PublicVariablesModule.ConfigurationValuesToSave.SetMWto2Places = False
            PublicVariablesModule.SigFig.SetMWto2Places = False
        End If

    End Sub

    Public Sub SaveLaunchAppsConfigValues()
        'code executed to save application related values to the configuration file
        'in the section entitled "Application__Specific" 

        Dim I As Integer = -1  'serves as index number for the first record in the file
        'one entry serves to save both the application file path and the Menu Item Text
        ReDim PublicVariablesModule.ConfigurationValuesToSave.LaunchAppFullPath(NoOfLaunchAppItems + 1)
        ReDim PublicVariablesModule.ConfigurationValuesToSave.LaunchAppMenuText(NoOfLaunchAppItems + 1)

        'only pairs with both an app fullpath and a Menu Label are saved
        For indx As Integer = 0 To NoOfLaunchAppItems - 1
            ' A row is skipped when its path or its menu text is blank after trimming, and later
            ' rows move up. Example: rows 1, 2, 3 with row 2 blank are saved as slots 1 and 2.
            If TextBoxFullPathTextArray(indx).Text.Trim = "" Or TextBoxMenuLabelTextArray(indx).Text.Trim = "" Then
            Else
                I += 1  ' increment when writing to index between 0 and NoOfLaunchAppItems - 1
                With TextBoxFullPathTextArray
                    ConfigurationValuesToSave.LaunchAppFullPath(I + 1) = .Item(indx).Text
                End With
                With TextBoxMenuLabelTextArray
                    ConfigurationValuesToSave.LaunchAppMenuText(I + 1) = .Item(indx).Text
                End With
            End If
        Next indx
        'now that all values have been saved to the array store the saved count, I + 1
        PublicVariablesModule.ConfigurationValuesToSave.NoOfLaunchApps = I + 1


    End Sub

    Public Sub SaveBackupDatabaseValues()
        'save the Backup database values to the configuration hash table

        With PublicVariablesModule.ConfigurationValuesToSave
            ' The label text itself is stored as the directory. Load replaces the designer caption
            ' with the saved value.
            .BackupDirectory = Me.lblBackupDirectory.Text
            .BackupFileName = Me.txtBackupFileName.Text
            .BackupMonday = Me.chkMonday.Checked
            .BackupTuesday = Me.chkTuesday.Checked
            .BackupWednesday = Me.chkWednesday.Checked
            .BackupThursday = Me.chkThursday.Checked
            .BackupFriday = Me.chkFriday.Checked
            .AutoBackupOn = Me.chkAutoBackupOn.Checked
        End With
    End Sub

    Public Sub LoadAppsToLaunchControls()
        'code to load the text boxes for apps to launch from the ConfigurationValuesToSave stuctures
        'use PublicVariablesModule.ConfigurationValuesToSave to store configuration information
        NoOfLaunchAppItems = PublicVariablesModule.ConfigurationValuesToSave.NoOfLaunchApps

        For i As Integer = 1 To NoOfLaunchAppItems
            Call AddTextBox(i, True)
        Next i

    End Sub

    ''' <summary>
    ''' Item numbers are 1-based, and each array index and Tag is the item number minus 1. The
    ''' caller must pass the next number in sequence, because .Item(intItemNoToAdd - 1) assumes the
    ''' control just appended sits at that index.
    ''' </summary>
    Public Sub AddTextBox(ByVal intItemNoToAdd As Integer, Optional ByVal LoadingControls As Boolean = False)
        'add command to dim label and text box variables 
        Dim intOffset As Integer = 50  'this variable determines the spacing between the new label/textbox pairs
        'add a New Label

        With LabelFullPathArray
            .AddNewLabel()  'add new label to specific location
            .Item(intItemNoToAdd - 1).Left = 2
            ' Rows are 50 pixels apart, and each row holds four controls at offsets 14, 22, 34 and
            ' 42. Example: item 1 gets tops 64, 72, 84 and 92, and item 2 gets 114, 122, 134 and
            ' 142.
            .Item(intItemNoToAdd - 1).Top = 14 + intItemNoToAdd * intOffset
            .Item(intItemNoToAdd - 1).Width = 145
            .Item(intItemNoToAdd - 1).Text = ".EXE File Path:"
            .Item(intItemNoToAdd - 1).TextAlign = ContentAlignment.BottomRight
        End With

        'add new text box
        'add New FullPath expand text Box
        With TextBoxFullPathTextArray
            .AddNewExpandTextBox()
            .Item(intItemNoToAdd - 1).Left = 150
            .Item(intItemNoToAdd - 1).Top = 22 + intItemNoToAdd * intOffset
            .Item(intItemNoToAdd - 1).Width = 350
            .Item(intItemNoToAdd - 1).BackColor = Color.White
            ' The path box and the menu text box of one row share this Tag. Entering either one
            ' therefore selects the row that Browse writes to.
            .Item(intItemNoToAdd - 1).Tag = intItemNoToAdd - 1
            ' LaunchAppFullPath is read 1-based here, matching the slots
            ' SaveLaunchAppsConfigValues fills.
            If LoadingControls Then .Item(intItemNoToAdd - 1).Text = ConfigurationValuesToSave.LaunchAppFullPath(intItemNoToAdd)
        End With

        'Add the Menu Label Label
        With LabelMenuLabelArray
            .AddNewLabel()
            .Item(intItemNoToAdd - 1).Left = 2
            .Item(intItemNoToAdd - 1).Top = 34 + intItemNoToAdd * intOffset
            .Item(intItemNoToAdd - 1).Width = 145
            .Item(intItemNoToAdd - 1).Text = "Launch App Menu Text:"
            .Item(intItemNoToAdd - 1).TextAlign = ContentAlignment.BottomRight
        End With

        'Add the Menu Label Text box for managing text for each of the menu items
        With TextBoxMenuLabelTextArray
            .AddNewTextBox()
            .Item(intItemNoToAdd - 1).Left = 150
            .Item(intItemNoToAdd - 1).Top = 42 + intItemNoToAdd * intOffset
            .Item(intItemNoToAdd - 1).Width = 350
            .Item(intItemNoToAdd - 1).Tag = intItemNoToAdd - 1
            If LoadingControls Then .Item(intItemNoToAdd - 1).Text = ConfigurationValuesToSave.LaunchAppMenuText(intItemNoToAdd)

        End With
        ' When loading, NoOfLaunchAppItems was already set from the configuration, so it only
        ' grows for rows the user adds.
        If Not LoadingControls Then NoOfLaunchAppItems += 1
        ' After loading N rows this holds N + 1, so the Add button appends the next row.
        ItemNoToAdd += 1  'increment access parameter for next label/text box pair

    End Sub

    Private Sub TextBoxFullPathTextArray_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxFullPathTextArray.Enter
        'this code is used to check to see which textbox has the current focus whenever the Browse Button is clicked.
        Dim txtExpTextBox As New ExpandTextBox.ExpandTextBox 'variable used to access specific text box
        txtExpTextBox = sender 'sender is the control that initiates the event
        ' The Tag holds the zero-based row index set in AddTextBox.
        ExpandBoxFocusIndex = txtExpTextBox.Tag
    End Sub

    Private Sub TextBoxMenuLabelTextArray_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMenuLabelTextArray.Enter
        'this code is used to check to see which menu text box has the current focus.
        'user can click on any one of the pairs of textboxes and browse will apply
        Dim txtMenuLblTextBox As New TextBox 'variable used to access specific text box
        txtMenuLblTextBox = sender 'sender is the control that initiates the event
        ExpandBoxFocusIndex = txtMenuLblTextBox.Tag  'this tag is the same for the two associated text fields

    End Sub

    Private Sub lblBackupDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackupDirectory.Click
        'the procedure below supports the lblBackupDirectory Label.  Clicking on this label causes 
        'the lblBackupDirectory to display the directory chosen for the backup file
        Me.dlgFolderBrowser.SelectedPath = PublicVariablesModule.CurrentDBDirectory
        Dim myDlgFolderResults As DialogResult = Me.dlgFolderBrowser.ShowDialog
        ' Cancel keeps the label's current text, which SaveBackupDatabaseValues later stores as
        ' the directory.
        If myDlgFolderResults = Windows.Forms.DialogResult.Cancel Then
            Exit Sub  'user chose not to change default value.
        End If
        BackupFileDir = Me.dlgFolderBrowser.SelectedPath
        Me.lblBackupDirectory.Text = BackupFileDir

    End Sub


End Class
