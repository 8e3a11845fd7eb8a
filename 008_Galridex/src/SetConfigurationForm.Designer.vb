Partial Class SetConfigurationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdSaveConfig As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tbDatabases As System.Windows.Forms.TabPage
    Friend WithEvents tbConfigCopy As System.Windows.Forms.TabPage
    Friend WithEvents tbPageSetup As System.Windows.Forms.TabPage
    Friend WithEvents tbAmbiguousAtoms As System.Windows.Forms.TabPage
    Friend WithEvents tbSigFig As System.Windows.Forms.TabPage
    Friend WithEvents gpbSaveCurrentConfigTo As System.Windows.Forms.GroupBox
    Friend WithEvents gpbCurrentDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents gpbSaveOptMsgsSettings As System.Windows.Forms.GroupBox
    Friend WithEvents lblSetConfigMessage As System.Windows.Forms.Label
    Friend WithEvents chkCurrentDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents chkAFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserDefaults As System.Windows.Forms.CheckBox
    Friend WithEvents chkDNS_BaseValueInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkDNS_SolverInput As System.Windows.Forms.CheckBox
    Friend WithEvents chkDNS_MF_Ambiguity As System.Windows.Forms.CheckBox
    Friend WithEvents chkDNS_SolverAdjustedVal As System.Windows.Forms.CheckBox
    Friend WithEvents grpCopyAllReactants As System.Windows.Forms.GroupBox
    Friend WithEvents grpCopyAllProducts As System.Windows.Forms.GroupBox
    Friend WithEvents grpCopyExperimental As System.Windows.Forms.GroupBox
    Friend WithEvents cmdHelpOnConfigCopy As System.Windows.Forms.Button
    Friend WithEvents chkIncludeRecordNameRea As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeDateRea As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeReactantNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeRecordNameExp As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeDateExp As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeRecordNamePro As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeDatePro As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeProductNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents cmdHelpOnPageSetup As System.Windows.Forms.Button
    Friend WithEvents grpPrintReaProExpGra As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAmbiguousAtoms As System.Windows.Forms.Button
    Friend WithEvents lblAmbigAtomsDescription As System.Windows.Forms.Label
    Friend WithEvents lblzSigFigWeightMoles As System.Windows.Forms.Label
    Friend WithEvents lblzReactantVolumes As System.Windows.Forms.Label
    Friend WithEvents lblzSolventVolumes As System.Windows.Forms.Label
    Friend WithEvents chkSetMolWt As System.Windows.Forms.CheckBox
    Friend WithEvents lblSigFigsWeightMoles As System.Windows.Forms.Label
    Friend WithEvents lblSigFigsReactantVolumes As System.Windows.Forms.Label
    Friend WithEvents lblSigFigsSolventVolume As System.Windows.Forms.Label
    Friend WithEvents vsbWeightSigFig As System.Windows.Forms.VScrollBar
    Friend WithEvents vsbReactantsSigFig As System.Windows.Forms.VScrollBar
    Friend WithEvents vsbSolventsSigFig As System.Windows.Forms.VScrollBar
    Friend WithEvents lblzWeightLimits As System.Windows.Forms.Label
    Friend WithEvents lblzReactantLimits As System.Windows.Forms.Label
    Friend WithEvents lblzSolventLimits As System.Windows.Forms.Label
    Friend WithEvents cmdSystemDefaults As System.Windows.Forms.Button
    Friend WithEvents cmdCurrentValues As System.Windows.Forms.Button
    Friend WithEvents cmdHelpOnSigFigs As System.Windows.Forms.Button
    Friend WithEvents lblzHeightforExp As System.Windows.Forms.Label
    Friend WithEvents txtHeightForExpGraphic As System.Windows.Forms.TextBox
    Friend WithEvents lblzPrintOrder As System.Windows.Forms.Label
    Friend WithEvents lblzIncludePB As System.Windows.Forms.Label
    Friend WithEvents tbConfigPages As System.Windows.Forms.TabControl
    Friend WithEvents txtPO_RecordNameDate As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Reaction As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Graphic As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Reactants As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Products As System.Windows.Forms.TextBox
    Friend WithEvents txtPO_Experimental As System.Windows.Forms.TextBox
    Friend WithEvents chkPBAfterReaction As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBAfterGraphic As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBAfterReactants As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBAfterProducts As System.Windows.Forms.CheckBox
    Friend WithEvents chkPBAfterExperimental As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeExperimental As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeProducts As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeReactants As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeGraphic As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeReaction As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeRecordName As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeReaNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSIncludeProNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDefaultAmbAtoms As System.Windows.Forms.Button
    Friend WithEvents opOpenCurrentAsDefault As System.Windows.Forms.RadioButton
    Friend WithEvents opOpenWithNoDB As System.Windows.Forms.RadioButton
    Friend WithEvents opDoNotChangeDefaultDB As System.Windows.Forms.RadioButton
    Friend WithEvents cmdHelpWithDBsMsgs As System.Windows.Forms.Button
    Friend WithEvents cmdHelpWithAmbiguousAtoms As System.Windows.Forms.Button
    Friend WithEvents cmdSpellCheckingOptions As System.Windows.Forms.Button
    Friend WithEvents cmdSpellCheckingDictionaries As System.Windows.Forms.Button
    Friend WithEvents gpbSpellChecking As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPageSetup As System.Windows.Forms.Button
    Friend WithEvents lblzTabSpacingIncrease As System.Windows.Forms.Label
    Friend WithEvents txtTabIncrease As System.Windows.Forms.TextBox
    Friend WithEvents lblzPageBreakAfterRea As System.Windows.Forms.Label
    Friend WithEvents lblzPageBreakAfterPro As System.Windows.Forms.Label
    Friend WithEvents txtPageBreakAfterRea As System.Windows.Forms.TextBox
    Friend WithEvents dlgFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents Values As System.Windows.Forms.Button
    Friend WithEvents chkInsertionsAsText As System.Windows.Forms.CheckBox
    Friend WithEvents tbApplications As System.Windows.Forms.TabPage
    Friend WithEvents cmdAddApp As System.Windows.Forms.Button
    Friend WithEvents lblzFullPathExample As System.Windows.Forms.Label
    Friend WithEvents lblzMenuText As System.Windows.Forms.Label
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents dlgOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbDataBaseBackup As System.Windows.Forms.TabPage
    Friend WithEvents lblzBackupDirectory As System.Windows.Forms.Label
    Friend WithEvents txtBackupFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblzBackupFileName As System.Windows.Forms.Label
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackupDirectory As System.Windows.Forms.Label
    Friend WithEvents dlgFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblzDaysToBackup As System.Windows.Forms.Label
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoBackupOn As System.Windows.Forms.CheckBox
    Friend WithEvents txtPageBreakAfterPro As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetConfigurationForm))
        Me.cmdSaveConfig = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tbConfigPages = New System.Windows.Forms.TabControl
        Me.tbDatabases = New System.Windows.Forms.TabPage
        Me.chkInsertionsAsText = New System.Windows.Forms.CheckBox
        Me.cmdHelpWithDBsMsgs = New System.Windows.Forms.Button
        Me.gpbSaveOptMsgsSettings = New System.Windows.Forms.GroupBox
        Me.chkDNS_SolverAdjustedVal = New System.Windows.Forms.CheckBox
        Me.chkDNS_MF_Ambiguity = New System.Windows.Forms.CheckBox
        Me.chkDNS_SolverInput = New System.Windows.Forms.CheckBox
        Me.chkDNS_BaseValueInput = New System.Windows.Forms.CheckBox
        Me.gpbCurrentDatabase = New System.Windows.Forms.GroupBox
        Me.opDoNotChangeDefaultDB = New System.Windows.Forms.RadioButton
        Me.opOpenWithNoDB = New System.Windows.Forms.RadioButton
        Me.opOpenCurrentAsDefault = New System.Windows.Forms.RadioButton
        Me.gpbSaveCurrentConfigTo = New System.Windows.Forms.GroupBox
        Me.chkUserDefaults = New System.Windows.Forms.CheckBox
        Me.chkAFile = New System.Windows.Forms.CheckBox
        Me.chkCurrentDatabase = New System.Windows.Forms.CheckBox
        Me.tbConfigCopy = New System.Windows.Forms.TabPage
        Me.txtTabIncrease = New System.Windows.Forms.TextBox
        Me.lblzTabSpacingIncrease = New System.Windows.Forms.Label
        Me.gpbSpellChecking = New System.Windows.Forms.GroupBox
        Me.cmdSpellCheckingOptions = New System.Windows.Forms.Button
        Me.cmdSpellCheckingDictionaries = New System.Windows.Forms.Button
        Me.cmdHelpOnConfigCopy = New System.Windows.Forms.Button
        Me.grpCopyExperimental = New System.Windows.Forms.GroupBox
        Me.chkIncludeDateExp = New System.Windows.Forms.CheckBox
        Me.chkIncludeRecordNameExp = New System.Windows.Forms.CheckBox
        Me.grpCopyAllProducts = New System.Windows.Forms.GroupBox
        Me.chkIncludeProductNumbers = New System.Windows.Forms.CheckBox
        Me.chkIncludeDatePro = New System.Windows.Forms.CheckBox
        Me.chkIncludeRecordNamePro = New System.Windows.Forms.CheckBox
        Me.grpCopyAllReactants = New System.Windows.Forms.GroupBox
        Me.chkIncludeReactantNumbers = New System.Windows.Forms.CheckBox
        Me.chkIncludeDateRea = New System.Windows.Forms.CheckBox
        Me.chkIncludeRecordNameRea = New System.Windows.Forms.CheckBox
        Me.tbPageSetup = New System.Windows.Forms.TabPage
        Me.cmdPageSetup = New System.Windows.Forms.Button
        Me.grpPrintReaProExpGra = New System.Windows.Forms.GroupBox
        Me.txtPageBreakAfterPro = New System.Windows.Forms.TextBox
        Me.txtPageBreakAfterRea = New System.Windows.Forms.TextBox
        Me.lblzPageBreakAfterPro = New System.Windows.Forms.Label
        Me.lblzPageBreakAfterRea = New System.Windows.Forms.Label
        Me.chkPBAfterExperimental = New System.Windows.Forms.CheckBox
        Me.chkPBAfterProducts = New System.Windows.Forms.CheckBox
        Me.chkPBAfterReactants = New System.Windows.Forms.CheckBox
        Me.chkPBAfterGraphic = New System.Windows.Forms.CheckBox
        Me.chkPBAfterReaction = New System.Windows.Forms.CheckBox
        Me.txtPO_Experimental = New System.Windows.Forms.TextBox
        Me.txtPO_Products = New System.Windows.Forms.TextBox
        Me.txtPO_Reactants = New System.Windows.Forms.TextBox
        Me.txtPO_Graphic = New System.Windows.Forms.TextBox
        Me.txtPO_Reaction = New System.Windows.Forms.TextBox
        Me.txtPO_RecordNameDate = New System.Windows.Forms.TextBox
        Me.lblzIncludePB = New System.Windows.Forms.Label
        Me.lblzPrintOrder = New System.Windows.Forms.Label
        Me.chkPSIncludeExperimental = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeProNumbers = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeProducts = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeReaNumbers = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeReactants = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeGraphic = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeReaction = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeDate = New System.Windows.Forms.CheckBox
        Me.chkPSIncludeRecordName = New System.Windows.Forms.CheckBox
        Me.cmdHelpOnPageSetup = New System.Windows.Forms.Button
        Me.txtHeightForExpGraphic = New System.Windows.Forms.TextBox
        Me.lblzHeightforExp = New System.Windows.Forms.Label
        Me.tbAmbiguousAtoms = New System.Windows.Forms.TabPage
        Me.cmdHelpWithAmbiguousAtoms = New System.Windows.Forms.Button
        Me.cmdDefaultAmbAtoms = New System.Windows.Forms.Button
        Me.lblAmbigAtomsDescription = New System.Windows.Forms.Label
        Me.cmdAmbiguousAtoms = New System.Windows.Forms.Button
        Me.tbSigFig = New System.Windows.Forms.TabPage
        Me.Values = New System.Windows.Forms.Button
        Me.cmdHelpOnSigFigs = New System.Windows.Forms.Button
        Me.cmdCurrentValues = New System.Windows.Forms.Button
        Me.cmdSystemDefaults = New System.Windows.Forms.Button
        Me.lblzSolventLimits = New System.Windows.Forms.Label
        Me.lblzReactantLimits = New System.Windows.Forms.Label
        Me.lblzWeightLimits = New System.Windows.Forms.Label
        Me.lblSigFigsSolventVolume = New System.Windows.Forms.Label
        Me.lblSigFigsReactantVolumes = New System.Windows.Forms.Label
        Me.lblSigFigsWeightMoles = New System.Windows.Forms.Label
        Me.vsbSolventsSigFig = New System.Windows.Forms.VScrollBar
        Me.vsbReactantsSigFig = New System.Windows.Forms.VScrollBar
        Me.vsbWeightSigFig = New System.Windows.Forms.VScrollBar
        Me.chkSetMolWt = New System.Windows.Forms.CheckBox
        Me.lblzSolventVolumes = New System.Windows.Forms.Label
        Me.lblzReactantVolumes = New System.Windows.Forms.Label
        Me.lblzSigFigWeightMoles = New System.Windows.Forms.Label
        Me.tbApplications = New System.Windows.Forms.TabPage
        Me.lblzMenuText = New System.Windows.Forms.Label
        Me.lblzFullPathExample = New System.Windows.Forms.Label
        Me.tbDataBaseBackup = New System.Windows.Forms.TabPage
        Me.chkAutoBackupOn = New System.Windows.Forms.CheckBox
        Me.lblzDaysToBackup = New System.Windows.Forms.Label
        Me.chkFriday = New System.Windows.Forms.CheckBox
        Me.chkThursday = New System.Windows.Forms.CheckBox
        Me.chkWednesday = New System.Windows.Forms.CheckBox
        Me.chkTuesday = New System.Windows.Forms.CheckBox
        Me.lblBackupDirectory = New System.Windows.Forms.Label
        Me.lblzBackupDirectory = New System.Windows.Forms.Label
        Me.txtBackupFileName = New System.Windows.Forms.TextBox
        Me.lblzBackupFileName = New System.Windows.Forms.Label
        Me.chkMonday = New System.Windows.Forms.CheckBox
        Me.lblSetConfigMessage = New System.Windows.Forms.Label
        Me.dlgFontDialog = New System.Windows.Forms.FontDialog
        Me.cmdAddApp = New System.Windows.Forms.Button
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.dlgOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.dlgFolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.tbConfigPages.SuspendLayout()
        Me.tbDatabases.SuspendLayout()
        Me.gpbSaveOptMsgsSettings.SuspendLayout()
        Me.gpbCurrentDatabase.SuspendLayout()
        Me.gpbSaveCurrentConfigTo.SuspendLayout()
        Me.tbConfigCopy.SuspendLayout()
        Me.gpbSpellChecking.SuspendLayout()
        Me.grpCopyExperimental.SuspendLayout()
        Me.grpCopyAllProducts.SuspendLayout()
        Me.grpCopyAllReactants.SuspendLayout()
        Me.tbPageSetup.SuspendLayout()
        Me.grpPrintReaProExpGra.SuspendLayout()
        Me.tbAmbiguousAtoms.SuspendLayout()
        Me.tbSigFig.SuspendLayout()
        Me.tbApplications.SuspendLayout()
        Me.tbDataBaseBackup.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSaveConfig
        '
        Me.cmdSaveConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveConfig.Location = New System.Drawing.Point(344, 480)
        Me.cmdSaveConfig.Name = "cmdSaveConfig"
        Me.cmdSaveConfig.Size = New System.Drawing.Size(136, 23)
        Me.cmdSaveConfig.TabIndex = 0
        Me.cmdSaveConfig.Text = "&Save Configuration"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(256, 480)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(488, 480)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'tbConfigPages
        '
        Me.tbConfigPages.Controls.Add(Me.tbDatabases)
        Me.tbConfigPages.Controls.Add(Me.tbConfigCopy)
        Me.tbConfigPages.Controls.Add(Me.tbPageSetup)
        Me.tbConfigPages.Controls.Add(Me.tbAmbiguousAtoms)
        Me.tbConfigPages.Controls.Add(Me.tbSigFig)
        Me.tbConfigPages.Controls.Add(Me.tbApplications)
        Me.tbConfigPages.Controls.Add(Me.tbDataBaseBackup)
        Me.tbConfigPages.Location = New System.Drawing.Point(23, 96)
        Me.tbConfigPages.Multiline = True
        Me.tbConfigPages.Name = "tbConfigPages"
        Me.tbConfigPages.SelectedIndex = 0
        Me.tbConfigPages.Size = New System.Drawing.Size(536, 369)
        Me.tbConfigPages.TabIndex = 3
        '
        'tbDatabases
        '
        Me.tbDatabases.Controls.Add(Me.chkInsertionsAsText)
        Me.tbDatabases.Controls.Add(Me.cmdHelpWithDBsMsgs)
        Me.tbDatabases.Controls.Add(Me.gpbSaveOptMsgsSettings)
        Me.tbDatabases.Controls.Add(Me.gpbCurrentDatabase)
        Me.tbDatabases.Controls.Add(Me.gpbSaveCurrentConfigTo)
        Me.tbDatabases.Location = New System.Drawing.Point(4, 40)
        Me.tbDatabases.Name = "tbDatabases"
        Me.tbDatabases.Size = New System.Drawing.Size(528, 325)
        Me.tbDatabases.TabIndex = 0
        Me.tbDatabases.Text = "Databases and Messages"
        Me.tbDatabases.UseVisualStyleBackColor = True
        '
        'chkInsertionsAsText
        '
        Me.chkInsertionsAsText.AutoSize = True
        Me.chkInsertionsAsText.Location = New System.Drawing.Point(240, 190)
        Me.chkInsertionsAsText.Name = "chkInsertionsAsText"
        Me.chkInsertionsAsText.Size = New System.Drawing.Size(207, 17)
        Me.chkInsertionsAsText.TabIndex = 5
        Me.chkInsertionsAsText.Text = "&Insertions in Experimental as Text Only"
        Me.chkInsertionsAsText.UseVisualStyleBackColor = True
        '
        'cmdHelpWithDBsMsgs
        '
        Me.cmdHelpWithDBsMsgs.Location = New System.Drawing.Point(274, 226)
        Me.cmdHelpWithDBsMsgs.Name = "cmdHelpWithDBsMsgs"
        Me.cmdHelpWithDBsMsgs.Size = New System.Drawing.Size(200, 40)
        Me.cmdHelpWithDBsMsgs.TabIndex = 4
        Me.cmdHelpWithDBsMsgs.Text = "&Help with Configuration of Databases and Optional Messages"
        '
        'gpbSaveOptMsgsSettings
        '
        Me.gpbSaveOptMsgsSettings.Controls.Add(Me.chkDNS_SolverAdjustedVal)
        Me.gpbSaveOptMsgsSettings.Controls.Add(Me.chkDNS_MF_Ambiguity)
        Me.gpbSaveOptMsgsSettings.Controls.Add(Me.chkDNS_SolverInput)
        Me.gpbSaveOptMsgsSettings.Controls.Add(Me.chkDNS_BaseValueInput)
        Me.gpbSaveOptMsgsSettings.Location = New System.Drawing.Point(232, 41)
        Me.gpbSaveOptMsgsSettings.Name = "gpbSaveOptMsgsSettings"
        Me.gpbSaveOptMsgsSettings.Size = New System.Drawing.Size(288, 136)
        Me.gpbSaveOptMsgsSettings.TabIndex = 3
        Me.gpbSaveOptMsgsSettings.TabStop = False
        Me.gpbSaveOptMsgsSettings.Text = "Save Optional Message Box Settings"
        '
        'chkDNS_SolverAdjustedVal
        '
        Me.chkDNS_SolverAdjustedVal.Location = New System.Drawing.Point(8, 96)
        Me.chkDNS_SolverAdjustedVal.Name = "chkDNS_SolverAdjustedVal"
        Me.chkDNS_SolverAdjustedVal.Size = New System.Drawing.Size(272, 24)
        Me.chkDNS_SolverAdjustedVal.TabIndex = 4
        Me.chkDNS_SolverAdjustedVal.Text = "Do not show Sol&ver Adjusted Value Dialog Box"
        '
        'chkDNS_MF_Ambiguity
        '
        Me.chkDNS_MF_Ambiguity.Location = New System.Drawing.Point(8, 72)
        Me.chkDNS_MF_Ambiguity.Name = "chkDNS_MF_Ambiguity"
        Me.chkDNS_MF_Ambiguity.Size = New System.Drawing.Size(272, 24)
        Me.chkDNS_MF_Ambiguity.TabIndex = 2
        Me.chkDNS_MF_Ambiguity.Text = "Do not show &MF Ambiguity message"
        '
        'chkDNS_SolverInput
        '
        Me.chkDNS_SolverInput.Location = New System.Drawing.Point(8, 48)
        Me.chkDNS_SolverInput.Name = "chkDNS_SolverInput"
        Me.chkDNS_SolverInput.Size = New System.Drawing.Size(272, 24)
        Me.chkDNS_SolverInput.TabIndex = 1
        Me.chkDNS_SolverInput.Text = "Do not show So&lver Input message"
        '
        'chkDNS_BaseValueInput
        '
        Me.chkDNS_BaseValueInput.Location = New System.Drawing.Point(8, 24)
        Me.chkDNS_BaseValueInput.Name = "chkDNS_BaseValueInput"
        Me.chkDNS_BaseValueInput.Size = New System.Drawing.Size(272, 24)
        Me.chkDNS_BaseValueInput.TabIndex = 0
        Me.chkDNS_BaseValueInput.Text = "Do not show &Base Value Input message"
        '
        'gpbCurrentDatabase
        '
        Me.gpbCurrentDatabase.Controls.Add(Me.opDoNotChangeDefaultDB)
        Me.gpbCurrentDatabase.Controls.Add(Me.opOpenWithNoDB)
        Me.gpbCurrentDatabase.Controls.Add(Me.opOpenCurrentAsDefault)
        Me.gpbCurrentDatabase.Location = New System.Drawing.Point(16, 153)
        Me.gpbCurrentDatabase.Name = "gpbCurrentDatabase"
        Me.gpbCurrentDatabase.Size = New System.Drawing.Size(208, 120)
        Me.gpbCurrentDatabase.TabIndex = 2
        Me.gpbCurrentDatabase.TabStop = False
        Me.gpbCurrentDatabase.Text = "Default Database"
        '
        'opDoNotChangeDefaultDB
        '
        Me.opDoNotChangeDefaultDB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opDoNotChangeDefaultDB.Location = New System.Drawing.Point(8, 88)
        Me.opDoNotChangeDefaultDB.Name = "opDoNotChangeDefaultDB"
        Me.opDoNotChangeDefaultDB.Size = New System.Drawing.Size(192, 16)
        Me.opDoNotChangeDefaultDB.TabIndex = 3
        Me.opDoNotChangeDefaultDB.Text = "Do &not change default database"
        '
        'opOpenWithNoDB
        '
        Me.opOpenWithNoDB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opOpenWithNoDB.Location = New System.Drawing.Point(8, 64)
        Me.opOpenWithNoDB.Name = "opOpenWithNoDB"
        Me.opOpenWithNoDB.Size = New System.Drawing.Size(184, 16)
        Me.opOpenWithNoDB.TabIndex = 2
        Me.opOpenWithNoDB.Text = "Open &GALRIDEX with No Database"
        '
        'opOpenCurrentAsDefault
        '
        Me.opOpenCurrentAsDefault.Checked = True
        Me.opOpenCurrentAsDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opOpenCurrentAsDefault.Location = New System.Drawing.Point(8, 24)
        Me.opOpenCurrentAsDefault.Name = "opOpenCurrentAsDefault"
        Me.opOpenCurrentAsDefault.Size = New System.Drawing.Size(160, 32)
        Me.opOpenCurrentAsDefault.TabIndex = 1
        Me.opOpenCurrentAsDefault.TabStop = True
        Me.opOpenCurrentAsDefault.Text = "&Open with GALRIDEX current database as the default."
        '
        'gpbSaveCurrentConfigTo
        '
        Me.gpbSaveCurrentConfigTo.Controls.Add(Me.chkUserDefaults)
        Me.gpbSaveCurrentConfigTo.Controls.Add(Me.chkAFile)
        Me.gpbSaveCurrentConfigTo.Controls.Add(Me.chkCurrentDatabase)
        Me.gpbSaveCurrentConfigTo.Location = New System.Drawing.Point(16, 49)
        Me.gpbSaveCurrentConfigTo.Name = "gpbSaveCurrentConfigTo"
        Me.gpbSaveCurrentConfigTo.Size = New System.Drawing.Size(208, 96)
        Me.gpbSaveCurrentConfigTo.TabIndex = 1
        Me.gpbSaveCurrentConfigTo.TabStop = False
        Me.gpbSaveCurrentConfigTo.Text = "Save Current Config. To:"
        '
        'chkUserDefaults
        '
        Me.chkUserDefaults.Location = New System.Drawing.Point(8, 64)
        Me.chkUserDefaults.Name = "chkUserDefaults"
        Me.chkUserDefaults.Size = New System.Drawing.Size(120, 24)
        Me.chkUserDefaults.TabIndex = 2
        Me.chkUserDefaults.Text = "&User Defaults"
        '
        'chkAFile
        '
        Me.chkAFile.Location = New System.Drawing.Point(8, 40)
        Me.chkAFile.Name = "chkAFile"
        Me.chkAFile.Size = New System.Drawing.Size(120, 24)
        Me.chkAFile.TabIndex = 1
        Me.chkAFile.Text = "A &File"
        '
        'chkCurrentDatabase
        '
        Me.chkCurrentDatabase.Checked = True
        Me.chkCurrentDatabase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCurrentDatabase.Location = New System.Drawing.Point(8, 16)
        Me.chkCurrentDatabase.Name = "chkCurrentDatabase"
        Me.chkCurrentDatabase.Size = New System.Drawing.Size(120, 24)
        Me.chkCurrentDatabase.TabIndex = 0
        Me.chkCurrentDatabase.Text = "Current &Database"
        '
        'tbConfigCopy
        '
        Me.tbConfigCopy.Controls.Add(Me.txtTabIncrease)
        Me.tbConfigCopy.Controls.Add(Me.lblzTabSpacingIncrease)
        Me.tbConfigCopy.Controls.Add(Me.gpbSpellChecking)
        Me.tbConfigCopy.Controls.Add(Me.cmdHelpOnConfigCopy)
        Me.tbConfigCopy.Controls.Add(Me.grpCopyExperimental)
        Me.tbConfigCopy.Controls.Add(Me.grpCopyAllProducts)
        Me.tbConfigCopy.Controls.Add(Me.grpCopyAllReactants)
        Me.tbConfigCopy.Location = New System.Drawing.Point(4, 22)
        Me.tbConfigCopy.Name = "tbConfigCopy"
        Me.tbConfigCopy.Size = New System.Drawing.Size(528, 343)
        Me.tbConfigCopy.TabIndex = 1
        Me.tbConfigCopy.Text = "Configure Copy and Spell Checking"
        Me.tbConfigCopy.UseVisualStyleBackColor = True
        '
        'txtTabIncrease
        '
        Me.txtTabIncrease.Location = New System.Drawing.Point(176, 232)
        Me.txtTabIncrease.Name = "txtTabIncrease"
        Me.txtTabIncrease.Size = New System.Drawing.Size(24, 20)
        Me.txtTabIncrease.TabIndex = 6
        '
        'lblzTabSpacingIncrease
        '
        Me.lblzTabSpacingIncrease.Location = New System.Drawing.Point(24, 216)
        Me.lblzTabSpacingIncrease.Name = "lblzTabSpacingIncrease"
        Me.lblzTabSpacingIncrease.Size = New System.Drawing.Size(136, 64)
        Me.lblzTabSpacingIncrease.TabIndex = 5
        Me.lblzTabSpacingIncrease.Text = "Change spacing between columns for Reactants and Products for Copy and Print (-50" & _
            " to +50):"
        '
        'gpbSpellChecking
        '
        Me.gpbSpellChecking.Controls.Add(Me.cmdSpellCheckingOptions)
        Me.gpbSpellChecking.Controls.Add(Me.cmdSpellCheckingDictionaries)
        Me.gpbSpellChecking.Location = New System.Drawing.Point(248, 128)
        Me.gpbSpellChecking.Name = "gpbSpellChecking"
        Me.gpbSpellChecking.Size = New System.Drawing.Size(232, 112)
        Me.gpbSpellChecking.TabIndex = 4
        Me.gpbSpellChecking.TabStop = False
        Me.gpbSpellChecking.Text = "Spell Checking"
        '
        'cmdSpellCheckingOptions
        '
        Me.cmdSpellCheckingOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpellCheckingOptions.Location = New System.Drawing.Point(16, 32)
        Me.cmdSpellCheckingOptions.Name = "cmdSpellCheckingOptions"
        Me.cmdSpellCheckingOptions.Size = New System.Drawing.Size(200, 23)
        Me.cmdSpellCheckingOptions.TabIndex = 0
        Me.cmdSpellCheckingOptions.Text = "Spell Checking &Options..."
        '
        'cmdSpellCheckingDictionaries
        '
        Me.cmdSpellCheckingDictionaries.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpellCheckingDictionaries.Location = New System.Drawing.Point(16, 72)
        Me.cmdSpellCheckingDictionaries.Name = "cmdSpellCheckingDictionaries"
        Me.cmdSpellCheckingDictionaries.Size = New System.Drawing.Size(200, 23)
        Me.cmdSpellCheckingDictionaries.TabIndex = 1
        Me.cmdSpellCheckingDictionaries.Text = "Sp&ell Checking Dictionaries..."
        '
        'cmdHelpOnConfigCopy
        '
        Me.cmdHelpOnConfigCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelpOnConfigCopy.Location = New System.Drawing.Point(264, 256)
        Me.cmdHelpOnConfigCopy.Name = "cmdHelpOnConfigCopy"
        Me.cmdHelpOnConfigCopy.Size = New System.Drawing.Size(192, 23)
        Me.cmdHelpOnConfigCopy.TabIndex = 3
        Me.cmdHelpOnConfigCopy.Text = "&Help On Configure Copy"
        '
        'grpCopyExperimental
        '
        Me.grpCopyExperimental.Controls.Add(Me.chkIncludeDateExp)
        Me.grpCopyExperimental.Controls.Add(Me.chkIncludeRecordNameExp)
        Me.grpCopyExperimental.Location = New System.Drawing.Point(16, 120)
        Me.grpCopyExperimental.Name = "grpCopyExperimental"
        Me.grpCopyExperimental.Size = New System.Drawing.Size(200, 80)
        Me.grpCopyExperimental.TabIndex = 2
        Me.grpCopyExperimental.TabStop = False
        Me.grpCopyExperimental.Text = "Copy Experimental"
        '
        'chkIncludeDateExp
        '
        Me.chkIncludeDateExp.Location = New System.Drawing.Point(8, 40)
        Me.chkIncludeDateExp.Name = "chkIncludeDateExp"
        Me.chkIncludeDateExp.Size = New System.Drawing.Size(104, 24)
        Me.chkIncludeDateExp.TabIndex = 1
        Me.chkIncludeDateExp.Text = "Include Da&te"
        '
        'chkIncludeRecordNameExp
        '
        Me.chkIncludeRecordNameExp.Location = New System.Drawing.Point(8, 16)
        Me.chkIncludeRecordNameExp.Name = "chkIncludeRecordNameExp"
        Me.chkIncludeRecordNameExp.Size = New System.Drawing.Size(168, 24)
        Me.chkIncludeRecordNameExp.TabIndex = 0
        Me.chkIncludeRecordNameExp.Text = "Inc&lude Record Name"
        '
        'grpCopyAllProducts
        '
        Me.grpCopyAllProducts.Controls.Add(Me.chkIncludeProductNumbers)
        Me.grpCopyAllProducts.Controls.Add(Me.chkIncludeDatePro)
        Me.grpCopyAllProducts.Controls.Add(Me.chkIncludeRecordNamePro)
        Me.grpCopyAllProducts.Location = New System.Drawing.Point(248, 16)
        Me.grpCopyAllProducts.Name = "grpCopyAllProducts"
        Me.grpCopyAllProducts.Size = New System.Drawing.Size(232, 100)
        Me.grpCopyAllProducts.TabIndex = 1
        Me.grpCopyAllProducts.TabStop = False
        Me.grpCopyAllProducts.Text = "Copy All Products"
        '
        'chkIncludeProductNumbers
        '
        Me.chkIncludeProductNumbers.Checked = True
        Me.chkIncludeProductNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeProductNumbers.Location = New System.Drawing.Point(8, 64)
        Me.chkIncludeProductNumbers.Name = "chkIncludeProductNumbers"
        Me.chkIncludeProductNumbers.Size = New System.Drawing.Size(184, 24)
        Me.chkIncludeProductNumbers.TabIndex = 2
        Me.chkIncludeProductNumbers.Text = "Include &Product Numbers"
        '
        'chkIncludeDatePro
        '
        Me.chkIncludeDatePro.Location = New System.Drawing.Point(8, 40)
        Me.chkIncludeDatePro.Name = "chkIncludeDatePro"
        Me.chkIncludeDatePro.Size = New System.Drawing.Size(184, 24)
        Me.chkIncludeDatePro.TabIndex = 1
        Me.chkIncludeDatePro.Text = "Include D&ate"
        '
        'chkIncludeRecordNamePro
        '
        Me.chkIncludeRecordNamePro.Location = New System.Drawing.Point(8, 16)
        Me.chkIncludeRecordNamePro.Name = "chkIncludeRecordNamePro"
        Me.chkIncludeRecordNamePro.Size = New System.Drawing.Size(184, 24)
        Me.chkIncludeRecordNamePro.TabIndex = 0
        Me.chkIncludeRecordNamePro.Text = "In&clude Record Name"
        '
        'grpCopyAllReactants
        '
        Me.grpCopyAllReactants.Controls.Add(Me.chkIncludeReactantNumbers)
        Me.grpCopyAllReactants.Controls.Add(Me.chkIncludeDateRea)
        Me.grpCopyAllReactants.Controls.Add(Me.chkIncludeRecordNameRea)
        Me.grpCopyAllReactants.Location = New System.Drawing.Point(16, 16)
        Me.grpCopyAllReactants.Name = "grpCopyAllReactants"
        Me.grpCopyAllReactants.Size = New System.Drawing.Size(200, 96)
        Me.grpCopyAllReactants.TabIndex = 0
        Me.grpCopyAllReactants.TabStop = False
        Me.grpCopyAllReactants.Text = "Copy All Reactants"
        '
        'chkIncludeReactantNumbers
        '
        Me.chkIncludeReactantNumbers.Checked = True
        Me.chkIncludeReactantNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeReactantNumbers.Location = New System.Drawing.Point(8, 64)
        Me.chkIncludeReactantNumbers.Name = "chkIncludeReactantNumbers"
        Me.chkIncludeReactantNumbers.Size = New System.Drawing.Size(168, 24)
        Me.chkIncludeReactantNumbers.TabIndex = 2
        Me.chkIncludeReactantNumbers.Text = "Include Reactant &Numbers"
        '
        'chkIncludeDateRea
        '
        Me.chkIncludeDateRea.Checked = True
        Me.chkIncludeDateRea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeDateRea.Location = New System.Drawing.Point(8, 40)
        Me.chkIncludeDateRea.Name = "chkIncludeDateRea"
        Me.chkIncludeDateRea.Size = New System.Drawing.Size(160, 24)
        Me.chkIncludeDateRea.TabIndex = 1
        Me.chkIncludeDateRea.Text = "Include &Date"
        '
        'chkIncludeRecordNameRea
        '
        Me.chkIncludeRecordNameRea.Checked = True
        Me.chkIncludeRecordNameRea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeRecordNameRea.Location = New System.Drawing.Point(8, 16)
        Me.chkIncludeRecordNameRea.Name = "chkIncludeRecordNameRea"
        Me.chkIncludeRecordNameRea.Size = New System.Drawing.Size(160, 24)
        Me.chkIncludeRecordNameRea.TabIndex = 0
        Me.chkIncludeRecordNameRea.Text = "&Include Record Name"
        '
        'tbPageSetup
        '
        Me.tbPageSetup.Controls.Add(Me.cmdPageSetup)
        Me.tbPageSetup.Controls.Add(Me.grpPrintReaProExpGra)
        Me.tbPageSetup.Controls.Add(Me.cmdHelpOnPageSetup)
        Me.tbPageSetup.Controls.Add(Me.txtHeightForExpGraphic)
        Me.tbPageSetup.Controls.Add(Me.lblzHeightforExp)
        Me.tbPageSetup.Location = New System.Drawing.Point(4, 40)
        Me.tbPageSetup.Name = "tbPageSetup"
        Me.tbPageSetup.Size = New System.Drawing.Size(528, 325)
        Me.tbPageSetup.TabIndex = 2
        Me.tbPageSetup.Text = "Page Setup"
        Me.tbPageSetup.UseVisualStyleBackColor = True
        '
        'cmdPageSetup
        '
        Me.cmdPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPageSetup.Location = New System.Drawing.Point(408, 47)
        Me.cmdPageSetup.Name = "cmdPageSetup"
        Me.cmdPageSetup.Size = New System.Drawing.Size(104, 56)
        Me.cmdPageSetup.TabIndex = 3
        Me.cmdPageSetup.Text = "Page Size, Orientation, Margins"
        '
        'grpPrintReaProExpGra
        '
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPageBreakAfterPro)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPageBreakAfterRea)
        Me.grpPrintReaProExpGra.Controls.Add(Me.lblzPageBreakAfterPro)
        Me.grpPrintReaProExpGra.Controls.Add(Me.lblzPageBreakAfterRea)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPBAfterExperimental)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPBAfterProducts)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPBAfterReactants)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPBAfterGraphic)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPBAfterReaction)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_Experimental)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_Products)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_Reactants)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_Graphic)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_Reaction)
        Me.grpPrintReaProExpGra.Controls.Add(Me.txtPO_RecordNameDate)
        Me.grpPrintReaProExpGra.Controls.Add(Me.lblzIncludePB)
        Me.grpPrintReaProExpGra.Controls.Add(Me.lblzPrintOrder)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeExperimental)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeProNumbers)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeProducts)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeReaNumbers)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeReactants)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeGraphic)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeReaction)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeDate)
        Me.grpPrintReaProExpGra.Controls.Add(Me.chkPSIncludeRecordName)
        Me.grpPrintReaProExpGra.Location = New System.Drawing.Point(16, 16)
        Me.grpPrintReaProExpGra.Name = "grpPrintReaProExpGra"
        Me.grpPrintReaProExpGra.Size = New System.Drawing.Size(376, 296)
        Me.grpPrintReaProExpGra.TabIndex = 1
        Me.grpPrintReaProExpGra.TabStop = False
        Me.grpPrintReaProExpGra.Text = "Print Reactants/Products/Experimental/Graphics"
        '
        'txtPageBreakAfterPro
        '
        Me.txtPageBreakAfterPro.Location = New System.Drawing.Point(328, 264)
        Me.txtPageBreakAfterPro.Name = "txtPageBreakAfterPro"
        Me.txtPageBreakAfterPro.Size = New System.Drawing.Size(24, 20)
        Me.txtPageBreakAfterPro.TabIndex = 27
        '
        'txtPageBreakAfterRea
        '
        Me.txtPageBreakAfterRea.Location = New System.Drawing.Point(152, 264)
        Me.txtPageBreakAfterRea.Name = "txtPageBreakAfterRea"
        Me.txtPageBreakAfterRea.Size = New System.Drawing.Size(24, 20)
        Me.txtPageBreakAfterRea.TabIndex = 26
        '
        'lblzPageBreakAfterPro
        '
        Me.lblzPageBreakAfterPro.Location = New System.Drawing.Point(192, 264)
        Me.lblzPageBreakAfterPro.Name = "lblzPageBreakAfterPro"
        Me.lblzPageBreakAfterPro.Size = New System.Drawing.Size(136, 16)
        Me.lblzPageBreakAfterPro.TabIndex = 25
        Me.lblzPageBreakAfterPro.Text = "Page Break after Product:"
        Me.lblzPageBreakAfterPro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblzPageBreakAfterRea
        '
        Me.lblzPageBreakAfterRea.Location = New System.Drawing.Point(8, 264)
        Me.lblzPageBreakAfterRea.Name = "lblzPageBreakAfterRea"
        Me.lblzPageBreakAfterRea.Size = New System.Drawing.Size(144, 16)
        Me.lblzPageBreakAfterRea.TabIndex = 24
        Me.lblzPageBreakAfterRea.Text = "Page Break after Reactant:"
        Me.lblzPageBreakAfterRea.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkPBAfterExperimental
        '
        Me.chkPBAfterExperimental.Location = New System.Drawing.Point(304, 228)
        Me.chkPBAfterExperimental.Name = "chkPBAfterExperimental"
        Me.chkPBAfterExperimental.Size = New System.Drawing.Size(16, 16)
        Me.chkPBAfterExperimental.TabIndex = 23
        '
        'chkPBAfterProducts
        '
        Me.chkPBAfterProducts.Location = New System.Drawing.Point(304, 180)
        Me.chkPBAfterProducts.Name = "chkPBAfterProducts"
        Me.chkPBAfterProducts.Size = New System.Drawing.Size(16, 16)
        Me.chkPBAfterProducts.TabIndex = 22
        '
        'chkPBAfterReactants
        '
        Me.chkPBAfterReactants.Location = New System.Drawing.Point(304, 136)
        Me.chkPBAfterReactants.Name = "chkPBAfterReactants"
        Me.chkPBAfterReactants.Size = New System.Drawing.Size(16, 16)
        Me.chkPBAfterReactants.TabIndex = 21
        '
        'chkPBAfterGraphic
        '
        Me.chkPBAfterGraphic.Location = New System.Drawing.Point(304, 104)
        Me.chkPBAfterGraphic.Name = "chkPBAfterGraphic"
        Me.chkPBAfterGraphic.Size = New System.Drawing.Size(16, 16)
        Me.chkPBAfterGraphic.TabIndex = 20
        '
        'chkPBAfterReaction
        '
        Me.chkPBAfterReaction.Location = New System.Drawing.Point(304, 80)
        Me.chkPBAfterReaction.Name = "chkPBAfterReaction"
        Me.chkPBAfterReaction.Size = New System.Drawing.Size(16, 16)
        Me.chkPBAfterReaction.TabIndex = 19
        '
        'txtPO_Experimental
        '
        Me.txtPO_Experimental.Location = New System.Drawing.Point(232, 226)
        Me.txtPO_Experimental.Name = "txtPO_Experimental"
        Me.txtPO_Experimental.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_Experimental.TabIndex = 18
        '
        'txtPO_Products
        '
        Me.txtPO_Products.Location = New System.Drawing.Point(232, 178)
        Me.txtPO_Products.Name = "txtPO_Products"
        Me.txtPO_Products.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_Products.TabIndex = 17
        '
        'txtPO_Reactants
        '
        Me.txtPO_Reactants.Location = New System.Drawing.Point(232, 134)
        Me.txtPO_Reactants.Name = "txtPO_Reactants"
        Me.txtPO_Reactants.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_Reactants.TabIndex = 16
        '
        'txtPO_Graphic
        '
        Me.txtPO_Graphic.Location = New System.Drawing.Point(232, 102)
        Me.txtPO_Graphic.Name = "txtPO_Graphic"
        Me.txtPO_Graphic.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_Graphic.TabIndex = 15
        '
        'txtPO_Reaction
        '
        Me.txtPO_Reaction.Location = New System.Drawing.Point(232, 78)
        Me.txtPO_Reaction.Name = "txtPO_Reaction"
        Me.txtPO_Reaction.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_Reaction.TabIndex = 14
        '
        'txtPO_RecordNameDate
        '
        Me.txtPO_RecordNameDate.Location = New System.Drawing.Point(232, 40)
        Me.txtPO_RecordNameDate.Name = "txtPO_RecordNameDate"
        Me.txtPO_RecordNameDate.Size = New System.Drawing.Size(16, 20)
        Me.txtPO_RecordNameDate.TabIndex = 13
        '
        'lblzIncludePB
        '
        Me.lblzIncludePB.Location = New System.Drawing.Point(296, 16)
        Me.lblzIncludePB.Name = "lblzIncludePB"
        Me.lblzIncludePB.Size = New System.Drawing.Size(72, 48)
        Me.lblzIncludePB.TabIndex = 12
        Me.lblzIncludePB.Text = "Include a page break after item?"
        '
        'lblzPrintOrder
        '
        Me.lblzPrintOrder.Location = New System.Drawing.Point(216, 16)
        Me.lblzPrintOrder.Name = "lblzPrintOrder"
        Me.lblzPrintOrder.Size = New System.Drawing.Size(72, 23)
        Me.lblzPrintOrder.TabIndex = 11
        Me.lblzPrintOrder.Text = "Print Order"
        '
        'chkPSIncludeExperimental
        '
        Me.chkPSIncludeExperimental.Location = New System.Drawing.Point(16, 224)
        Me.chkPSIncludeExperimental.Name = "chkPSIncludeExperimental"
        Me.chkPSIncludeExperimental.Size = New System.Drawing.Size(144, 24)
        Me.chkPSIncludeExperimental.TabIndex = 8
        Me.chkPSIncludeExperimental.Text = "Include &Experimental"
        '
        'chkPSIncludeProNumbers
        '
        Me.chkPSIncludeProNumbers.Location = New System.Drawing.Point(32, 200)
        Me.chkPSIncludeProNumbers.Name = "chkPSIncludeProNumbers"
        Me.chkPSIncludeProNumbers.Size = New System.Drawing.Size(168, 24)
        Me.chkPSIncludeProNumbers.TabIndex = 7
        Me.chkPSIncludeProNumbers.Text = "Include Product N&umbers"
        '
        'chkPSIncludeProducts
        '
        Me.chkPSIncludeProducts.Location = New System.Drawing.Point(16, 176)
        Me.chkPSIncludeProducts.Name = "chkPSIncludeProducts"
        Me.chkPSIncludeProducts.Size = New System.Drawing.Size(128, 24)
        Me.chkPSIncludeProducts.TabIndex = 6
        Me.chkPSIncludeProducts.Text = "Include &Products"
        '
        'chkPSIncludeReaNumbers
        '
        Me.chkPSIncludeReaNumbers.Location = New System.Drawing.Point(32, 152)
        Me.chkPSIncludeReaNumbers.Name = "chkPSIncludeReaNumbers"
        Me.chkPSIncludeReaNumbers.Size = New System.Drawing.Size(168, 24)
        Me.chkPSIncludeReaNumbers.TabIndex = 5
        Me.chkPSIncludeReaNumbers.Text = "Include Reactant &Numbers"
        '
        'chkPSIncludeReactants
        '
        Me.chkPSIncludeReactants.Location = New System.Drawing.Point(16, 136)
        Me.chkPSIncludeReactants.Name = "chkPSIncludeReactants"
        Me.chkPSIncludeReactants.Size = New System.Drawing.Size(136, 16)
        Me.chkPSIncludeReactants.TabIndex = 4
        Me.chkPSIncludeReactants.Text = "Include R&eactants"
        '
        'chkPSIncludeGraphic
        '
        Me.chkPSIncludeGraphic.Location = New System.Drawing.Point(16, 104)
        Me.chkPSIncludeGraphic.Name = "chkPSIncludeGraphic"
        Me.chkPSIncludeGraphic.Size = New System.Drawing.Size(112, 16)
        Me.chkPSIncludeGraphic.TabIndex = 3
        Me.chkPSIncludeGraphic.Text = "Include &Graphic"
        '
        'chkPSIncludeReaction
        '
        Me.chkPSIncludeReaction.Location = New System.Drawing.Point(16, 80)
        Me.chkPSIncludeReaction.Name = "chkPSIncludeReaction"
        Me.chkPSIncludeReaction.Size = New System.Drawing.Size(120, 16)
        Me.chkPSIncludeReaction.TabIndex = 2
        Me.chkPSIncludeReaction.Text = "Include &Reaction"
        '
        'chkPSIncludeDate
        '
        Me.chkPSIncludeDate.Location = New System.Drawing.Point(16, 56)
        Me.chkPSIncludeDate.Name = "chkPSIncludeDate"
        Me.chkPSIncludeDate.Size = New System.Drawing.Size(88, 16)
        Me.chkPSIncludeDate.TabIndex = 1
        Me.chkPSIncludeDate.Text = "Inlcude &Date"
        '
        'chkPSIncludeRecordName
        '
        Me.chkPSIncludeRecordName.Location = New System.Drawing.Point(16, 32)
        Me.chkPSIncludeRecordName.Name = "chkPSIncludeRecordName"
        Me.chkPSIncludeRecordName.Size = New System.Drawing.Size(144, 16)
        Me.chkPSIncludeRecordName.TabIndex = 0
        Me.chkPSIncludeRecordName.Text = "&Include Record Name"
        '
        'cmdHelpOnPageSetup
        '
        Me.cmdHelpOnPageSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHelpOnPageSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelpOnPageSetup.Location = New System.Drawing.Point(415, 155)
        Me.cmdHelpOnPageSetup.Name = "cmdHelpOnPageSetup"
        Me.cmdHelpOnPageSetup.Size = New System.Drawing.Size(88, 40)
        Me.cmdHelpOnPageSetup.TabIndex = 0
        Me.cmdHelpOnPageSetup.Text = "&Help On Page Setup"
        '
        'txtHeightForExpGraphic
        '
        Me.txtHeightForExpGraphic.Location = New System.Drawing.Point(432, 280)
        Me.txtHeightForExpGraphic.Name = "txtHeightForExpGraphic"
        Me.txtHeightForExpGraphic.Size = New System.Drawing.Size(80, 20)
        Me.txtHeightForExpGraphic.TabIndex = 10
        Me.txtHeightForExpGraphic.Visible = False
        '
        'lblzHeightforExp
        '
        Me.lblzHeightforExp.Location = New System.Drawing.Point(304, 280)
        Me.lblzHeightforExp.Name = "lblzHeightforExp"
        Me.lblzHeightforExp.Size = New System.Drawing.Size(176, 23)
        Me.lblzHeightforExp.TabIndex = 9
        Me.lblzHeightforExp.Text = "Height for Experimental Graphic"
        Me.lblzHeightforExp.Visible = False
        '
        'tbAmbiguousAtoms
        '
        Me.tbAmbiguousAtoms.Controls.Add(Me.cmdHelpWithAmbiguousAtoms)
        Me.tbAmbiguousAtoms.Controls.Add(Me.cmdDefaultAmbAtoms)
        Me.tbAmbiguousAtoms.Controls.Add(Me.lblAmbigAtomsDescription)
        Me.tbAmbiguousAtoms.Controls.Add(Me.cmdAmbiguousAtoms)
        Me.tbAmbiguousAtoms.Location = New System.Drawing.Point(4, 22)
        Me.tbAmbiguousAtoms.Name = "tbAmbiguousAtoms"
        Me.tbAmbiguousAtoms.Size = New System.Drawing.Size(528, 343)
        Me.tbAmbiguousAtoms.TabIndex = 3
        Me.tbAmbiguousAtoms.Text = "Ambiguous Atoms"
        Me.tbAmbiguousAtoms.UseVisualStyleBackColor = True
        '
        'cmdHelpWithAmbiguousAtoms
        '
        Me.cmdHelpWithAmbiguousAtoms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelpWithAmbiguousAtoms.Location = New System.Drawing.Point(164, 272)
        Me.cmdHelpWithAmbiguousAtoms.Name = "cmdHelpWithAmbiguousAtoms"
        Me.cmdHelpWithAmbiguousAtoms.Size = New System.Drawing.Size(200, 23)
        Me.cmdHelpWithAmbiguousAtoms.TabIndex = 3
        Me.cmdHelpWithAmbiguousAtoms.Text = "&Help with Ambiguous Atoms"
        '
        'cmdDefaultAmbAtoms
        '
        Me.cmdDefaultAmbAtoms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDefaultAmbAtoms.Location = New System.Drawing.Point(284, 224)
        Me.cmdDefaultAmbAtoms.Name = "cmdDefaultAmbAtoms"
        Me.cmdDefaultAmbAtoms.Size = New System.Drawing.Size(152, 23)
        Me.cmdDefaultAmbAtoms.TabIndex = 2
        Me.cmdDefaultAmbAtoms.Text = "&Default Ambiguous Atoms"
        '
        'lblAmbigAtomsDescription
        '
        Me.lblAmbigAtomsDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmbigAtomsDescription.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbigAtomsDescription.Location = New System.Drawing.Point(16, 40)
        Me.lblAmbigAtomsDescription.Name = "lblAmbigAtomsDescription"
        Me.lblAmbigAtomsDescription.Size = New System.Drawing.Size(496, 160)
        Me.lblAmbigAtomsDescription.TabIndex = 1
        Me.lblAmbigAtomsDescription.Text = resources.GetString("lblAmbigAtomsDescription.Text")
        '
        'cmdAmbiguousAtoms
        '
        Me.cmdAmbiguousAtoms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAmbiguousAtoms.Location = New System.Drawing.Point(92, 224)
        Me.cmdAmbiguousAtoms.Name = "cmdAmbiguousAtoms"
        Me.cmdAmbiguousAtoms.Size = New System.Drawing.Size(152, 24)
        Me.cmdAmbiguousAtoms.TabIndex = 0
        Me.cmdAmbiguousAtoms.Text = "Set &Ambiguous Atoms"
        '
        'tbSigFig
        '
        Me.tbSigFig.Controls.Add(Me.Values)
        Me.tbSigFig.Controls.Add(Me.cmdHelpOnSigFigs)
        Me.tbSigFig.Controls.Add(Me.cmdCurrentValues)
        Me.tbSigFig.Controls.Add(Me.cmdSystemDefaults)
        Me.tbSigFig.Controls.Add(Me.lblzSolventLimits)
        Me.tbSigFig.Controls.Add(Me.lblzReactantLimits)
        Me.tbSigFig.Controls.Add(Me.lblzWeightLimits)
        Me.tbSigFig.Controls.Add(Me.lblSigFigsSolventVolume)
        Me.tbSigFig.Controls.Add(Me.lblSigFigsReactantVolumes)
        Me.tbSigFig.Controls.Add(Me.lblSigFigsWeightMoles)
        Me.tbSigFig.Controls.Add(Me.vsbSolventsSigFig)
        Me.tbSigFig.Controls.Add(Me.vsbReactantsSigFig)
        Me.tbSigFig.Controls.Add(Me.vsbWeightSigFig)
        Me.tbSigFig.Controls.Add(Me.chkSetMolWt)
        Me.tbSigFig.Controls.Add(Me.lblzSolventVolumes)
        Me.tbSigFig.Controls.Add(Me.lblzReactantVolumes)
        Me.tbSigFig.Controls.Add(Me.lblzSigFigWeightMoles)
        Me.tbSigFig.Location = New System.Drawing.Point(4, 40)
        Me.tbSigFig.Name = "tbSigFig"
        Me.tbSigFig.Size = New System.Drawing.Size(528, 325)
        Me.tbSigFig.TabIndex = 4
        Me.tbSigFig.Text = "Significant Figures"
        Me.tbSigFig.UseVisualStyleBackColor = True
        '
        'Values
        '
        Me.Values.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Values.Location = New System.Drawing.Point(295, 235)
        Me.Values.Name = "Values"
        Me.Values.Size = New System.Drawing.Size(104, 23)
        Me.Values.TabIndex = 16
        Me.Values.Text = "&Default Values"
        Me.Values.UseVisualStyleBackColor = True
        '
        'cmdHelpOnSigFigs
        '
        Me.cmdHelpOnSigFigs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelpOnSigFigs.Location = New System.Drawing.Point(137, 235)
        Me.cmdHelpOnSigFigs.Name = "cmdHelpOnSigFigs"
        Me.cmdHelpOnSigFigs.Size = New System.Drawing.Size(152, 23)
        Me.cmdHelpOnSigFigs.TabIndex = 15
        Me.cmdHelpOnSigFigs.Text = "&Help On Significant Figures"
        '
        'cmdCurrentValues
        '
        Me.cmdCurrentValues.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCurrentValues.Location = New System.Drawing.Point(295, 206)
        Me.cmdCurrentValues.Name = "cmdCurrentValues"
        Me.cmdCurrentValues.Size = New System.Drawing.Size(104, 23)
        Me.cmdCurrentValues.TabIndex = 14
        Me.cmdCurrentValues.Text = "&Current Values"
        '
        'cmdSystemDefaults
        '
        Me.cmdSystemDefaults.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSystemDefaults.Location = New System.Drawing.Point(137, 206)
        Me.cmdSystemDefaults.Name = "cmdSystemDefaults"
        Me.cmdSystemDefaults.Size = New System.Drawing.Size(152, 23)
        Me.cmdSystemDefaults.TabIndex = 13
        Me.cmdSystemDefaults.Text = "&System Defaults"
        '
        'lblzSolventLimits
        '
        Me.lblzSolventLimits.Location = New System.Drawing.Point(337, 134)
        Me.lblzSolventLimits.Name = "lblzSolventLimits"
        Me.lblzSolventLimits.Size = New System.Drawing.Size(32, 23)
        Me.lblzSolventLimits.TabIndex = 12
        Me.lblzSolventLimits.Text = "(1-4)"
        '
        'lblzReactantLimits
        '
        Me.lblzReactantLimits.Location = New System.Drawing.Point(337, 94)
        Me.lblzReactantLimits.Name = "lblzReactantLimits"
        Me.lblzReactantLimits.Size = New System.Drawing.Size(32, 23)
        Me.lblzReactantLimits.TabIndex = 11
        Me.lblzReactantLimits.Text = "(1-5)"
        '
        'lblzWeightLimits
        '
        Me.lblzWeightLimits.Location = New System.Drawing.Point(337, 54)
        Me.lblzWeightLimits.Name = "lblzWeightLimits"
        Me.lblzWeightLimits.Size = New System.Drawing.Size(32, 23)
        Me.lblzWeightLimits.TabIndex = 10
        Me.lblzWeightLimits.Text = "(1-5)"
        '
        'lblSigFigsSolventVolume
        '
        Me.lblSigFigsSolventVolume.Location = New System.Drawing.Point(289, 134)
        Me.lblSigFigsSolventVolume.Name = "lblSigFigsSolventVolume"
        Me.lblSigFigsSolventVolume.Size = New System.Drawing.Size(16, 23)
        Me.lblSigFigsSolventVolume.TabIndex = 9
        Me.lblSigFigsSolventVolume.Text = "2"
        '
        'lblSigFigsReactantVolumes
        '
        Me.lblSigFigsReactantVolumes.Location = New System.Drawing.Point(289, 94)
        Me.lblSigFigsReactantVolumes.Name = "lblSigFigsReactantVolumes"
        Me.lblSigFigsReactantVolumes.Size = New System.Drawing.Size(16, 23)
        Me.lblSigFigsReactantVolumes.TabIndex = 8
        Me.lblSigFigsReactantVolumes.Text = "4"
        '
        'lblSigFigsWeightMoles
        '
        Me.lblSigFigsWeightMoles.Location = New System.Drawing.Point(289, 54)
        Me.lblSigFigsWeightMoles.Name = "lblSigFigsWeightMoles"
        Me.lblSigFigsWeightMoles.Size = New System.Drawing.Size(24, 23)
        Me.lblSigFigsWeightMoles.TabIndex = 7
        Me.lblSigFigsWeightMoles.Text = "4"
        '
        'vsbSolventsSigFig
        '
        Me.vsbSolventsSigFig.LargeChange = 1
        Me.vsbSolventsSigFig.Location = New System.Drawing.Point(313, 126)
        Me.vsbSolventsSigFig.Maximum = 4
        Me.vsbSolventsSigFig.Minimum = 1
        Me.vsbSolventsSigFig.Name = "vsbSolventsSigFig"
        Me.vsbSolventsSigFig.Size = New System.Drawing.Size(17, 32)
        Me.vsbSolventsSigFig.TabIndex = 6
        Me.vsbSolventsSigFig.Value = 1
        '
        'vsbReactantsSigFig
        '
        Me.vsbReactantsSigFig.LargeChange = 1
        Me.vsbReactantsSigFig.Location = New System.Drawing.Point(313, 86)
        Me.vsbReactantsSigFig.Maximum = 5
        Me.vsbReactantsSigFig.Minimum = 1
        Me.vsbReactantsSigFig.Name = "vsbReactantsSigFig"
        Me.vsbReactantsSigFig.Size = New System.Drawing.Size(17, 32)
        Me.vsbReactantsSigFig.TabIndex = 5
        Me.vsbReactantsSigFig.Value = 1
        '
        'vsbWeightSigFig
        '
        Me.vsbWeightSigFig.LargeChange = 1
        Me.vsbWeightSigFig.Location = New System.Drawing.Point(313, 46)
        Me.vsbWeightSigFig.Maximum = 5
        Me.vsbWeightSigFig.Minimum = 1
        Me.vsbWeightSigFig.Name = "vsbWeightSigFig"
        Me.vsbWeightSigFig.Size = New System.Drawing.Size(17, 32)
        Me.vsbWeightSigFig.TabIndex = 4
        Me.vsbWeightSigFig.Value = 1
        '
        'chkSetMolWt
        '
        Me.chkSetMolWt.Checked = True
        Me.chkSetMolWt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSetMolWt.Location = New System.Drawing.Point(121, 174)
        Me.chkSetMolWt.Name = "chkSetMolWt"
        Me.chkSetMolWt.Size = New System.Drawing.Size(256, 24)
        Me.chkSetMolWt.TabIndex = 3
        Me.chkSetMolWt.Text = "Set &Molecular Weight to Two Decimal Places"
        '
        'lblzSolventVolumes
        '
        Me.lblzSolventVolumes.Location = New System.Drawing.Point(73, 134)
        Me.lblzSolventVolumes.Name = "lblzSolventVolumes"
        Me.lblzSolventVolumes.Size = New System.Drawing.Size(208, 23)
        Me.lblzSolventVolumes.TabIndex = 2
        Me.lblzSolventVolumes.Text = "Solvent Volumes/Weights:"
        Me.lblzSolventVolumes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblzReactantVolumes
        '
        Me.lblzReactantVolumes.Location = New System.Drawing.Point(73, 94)
        Me.lblzReactantVolumes.Name = "lblzReactantVolumes"
        Me.lblzReactantVolumes.Size = New System.Drawing.Size(208, 23)
        Me.lblzReactantVolumes.TabIndex = 1
        Me.lblzReactantVolumes.Text = "Reactant Volumes/Solvent Amts:"
        Me.lblzReactantVolumes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblzSigFigWeightMoles
        '
        Me.lblzSigFigWeightMoles.Location = New System.Drawing.Point(73, 54)
        Me.lblzSigFigWeightMoles.Name = "lblzSigFigWeightMoles"
        Me.lblzSigFigWeightMoles.Size = New System.Drawing.Size(208, 23)
        Me.lblzSigFigWeightMoles.TabIndex = 0
        Me.lblzSigFigWeightMoles.Text = "Weight/Moles:"
        Me.lblzSigFigWeightMoles.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbApplications
        '
        Me.tbApplications.AutoScroll = True
        Me.tbApplications.Controls.Add(Me.lblzMenuText)
        Me.tbApplications.Controls.Add(Me.lblzFullPathExample)
        Me.tbApplications.Location = New System.Drawing.Point(4, 40)
        Me.tbApplications.Name = "tbApplications"
        Me.tbApplications.Size = New System.Drawing.Size(528, 325)
        Me.tbApplications.TabIndex = 5
        Me.tbApplications.Text = "Applications to Launch from GALRIDEX"
        Me.tbApplications.UseVisualStyleBackColor = True
        '
        'lblzMenuText
        '
        Me.lblzMenuText.AutoSize = True
        Me.lblzMenuText.Location = New System.Drawing.Point(12, 32)
        Me.lblzMenuText.Name = "lblzMenuText"
        Me.lblzMenuText.Size = New System.Drawing.Size(155, 13)
        Me.lblzMenuText.TabIndex = 1
        Me.lblzMenuText.Text = "Menu Text for item e.g.: Calaco"
        '
        'lblzFullPathExample
        '
        Me.lblzFullPathExample.AutoSize = True
        Me.lblzFullPathExample.Location = New System.Drawing.Point(12, 10)
        Me.lblzFullPathExample.Name = "lblzFullPathExample"
        Me.lblzFullPathExample.Size = New System.Drawing.Size(432, 13)
        Me.lblzFullPathExample.TabIndex = 0
        Me.lblzFullPathExample.Text = "Full Path to .exe file e.g.: C:\Program Files\Zenreza Scientific Software\CALACO\Cala" & _
            "co.exe"
        '
        'tbDataBaseBackup
        '
        Me.tbDataBaseBackup.Controls.Add(Me.chkAutoBackupOn)
        Me.tbDataBaseBackup.Controls.Add(Me.lblzDaysToBackup)
        Me.tbDataBaseBackup.Controls.Add(Me.chkFriday)
        Me.tbDataBaseBackup.Controls.Add(Me.chkThursday)
        Me.tbDataBaseBackup.Controls.Add(Me.chkWednesday)
        Me.tbDataBaseBackup.Controls.Add(Me.chkTuesday)
        Me.tbDataBaseBackup.Controls.Add(Me.lblBackupDirectory)
        Me.tbDataBaseBackup.Controls.Add(Me.lblzBackupDirectory)
        Me.tbDataBaseBackup.Controls.Add(Me.txtBackupFileName)
        Me.tbDataBaseBackup.Controls.Add(Me.lblzBackupFileName)
        Me.tbDataBaseBackup.Controls.Add(Me.chkMonday)
        Me.tbDataBaseBackup.Location = New System.Drawing.Point(4, 40)
        Me.tbDataBaseBackup.Name = "tbDataBaseBackup"
        Me.tbDataBaseBackup.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDataBaseBackup.Size = New System.Drawing.Size(528, 325)
        Me.tbDataBaseBackup.TabIndex = 6
        Me.tbDataBaseBackup.Text = "Database Backup"
        Me.tbDataBaseBackup.UseVisualStyleBackColor = True
        '
        'chkAutoBackupOn
        '
        Me.chkAutoBackupOn.AutoSize = True
        Me.chkAutoBackupOn.Location = New System.Drawing.Point(291, 58)
        Me.chkAutoBackupOn.Name = "chkAutoBackupOn"
        Me.chkAutoBackupOn.Size = New System.Drawing.Size(105, 17)
        Me.chkAutoBackupOn.TabIndex = 10
        Me.chkAutoBackupOn.Text = "Auto Backup On"
        Me.chkAutoBackupOn.UseVisualStyleBackColor = True
        '
        'lblzDaysToBackup
        '
        Me.lblzDaysToBackup.AutoSize = True
        Me.lblzDaysToBackup.Location = New System.Drawing.Point(68, 187)
        Me.lblzDaysToBackup.Name = "lblzDaysToBackup"
        Me.lblzDaysToBackup.Size = New System.Drawing.Size(120, 13)
        Me.lblzDaysToBackup.TabIndex = 9
        Me.lblzDaysToBackup.Text = "Select Days To Backup"
        '
        'chkFriday
        '
        Me.chkFriday.AutoSize = True
        Me.chkFriday.Location = New System.Drawing.Point(416, 226)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(54, 17)
        Me.chkFriday.TabIndex = 8
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoSize = True
        Me.chkThursday.Location = New System.Drawing.Point(328, 226)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(70, 17)
        Me.chkThursday.TabIndex = 7
        Me.chkThursday.Text = "Thursday"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoSize = True
        Me.chkWednesday.Location = New System.Drawing.Point(227, 226)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(83, 17)
        Me.chkWednesday.TabIndex = 6
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoSize = True
        Me.chkTuesday.Location = New System.Drawing.Point(142, 226)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(67, 17)
        Me.chkTuesday.TabIndex = 5
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'lblBackupDirectory
        '
        Me.lblBackupDirectory.AutoSize = True
        Me.lblBackupDirectory.Location = New System.Drawing.Point(68, 129)
        Me.lblBackupDirectory.Name = "lblBackupDirectory"
        Me.lblBackupDirectory.Size = New System.Drawing.Size(160, 13)
        Me.lblBackupDirectory.TabIndex = 4
        Me.lblBackupDirectory.Text = "Click to Select Backup Directory"
        '
        'lblzBackupDirectory
        '
        Me.lblzBackupDirectory.AutoSize = True
        Me.lblzBackupDirectory.Location = New System.Drawing.Point(68, 105)
        Me.lblzBackupDirectory.Name = "lblzBackupDirectory"
        Me.lblzBackupDirectory.Size = New System.Drawing.Size(89, 13)
        Me.lblzBackupDirectory.TabIndex = 3
        Me.lblzBackupDirectory.Text = "Backup Directory"
        '
        'txtBackupFileName
        '
        Me.txtBackupFileName.Location = New System.Drawing.Point(68, 56)
        Me.txtBackupFileName.Name = "txtBackupFileName"
        Me.txtBackupFileName.Size = New System.Drawing.Size(178, 20)
        Me.txtBackupFileName.TabIndex = 2
        '
        'lblzBackupFileName
        '
        Me.lblzBackupFileName.AutoSize = True
        Me.lblzBackupFileName.Location = New System.Drawing.Point(68, 30)
        Me.lblzBackupFileName.Name = "lblzBackupFileName"
        Me.lblzBackupFileName.Size = New System.Drawing.Size(121, 13)
        Me.lblzBackupFileName.TabIndex = 1
        Me.lblzBackupFileName.Text = "Backup File Name(.bak)"
        '
        'chkMonday
        '
        Me.chkMonday.AutoSize = True
        Me.chkMonday.Location = New System.Drawing.Point(60, 226)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(64, 17)
        Me.chkMonday.TabIndex = 0
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'lblSetConfigMessage
        '
        Me.lblSetConfigMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetConfigMessage.Location = New System.Drawing.Point(27, 32)
        Me.lblSetConfigMessage.Name = "lblSetConfigMessage"
        Me.lblSetConfigMessage.Size = New System.Drawing.Size(528, 47)
        Me.lblSetConfigMessage.TabIndex = 4
        Me.lblSetConfigMessage.Text = resources.GetString("lblSetConfigMessage.Text")
        '
        'dlgFontDialog
        '
        '
        'cmdAddApp
        '
        Me.cmdAddApp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddApp.Location = New System.Drawing.Point(27, 480)
        Me.cmdAddApp.Name = "cmdAddApp"
        Me.cmdAddApp.Size = New System.Drawing.Size(95, 23)
        Me.cmdAddApp.TabIndex = 5
        Me.cmdAddApp.Text = "&Add Application"
        Me.cmdAddApp.UseVisualStyleBackColor = True
        Me.cmdAddApp.Visible = False
        '
        'cmdBrowse
        '
        Me.cmdBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBrowse.Location = New System.Drawing.Point(128, 481)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(66, 23)
        Me.cmdBrowse.TabIndex = 6
        Me.cmdBrowse.Text = "&Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        Me.cmdBrowse.Visible = False
        '
        'SetConfigurationForm
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(582, 516)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.cmdAddApp)
        Me.Controls.Add(Me.lblSetConfigMessage)
        Me.Controls.Add(Me.tbConfigPages)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdSaveConfig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SetConfigurationForm"
        Me.ShowInTaskbar = False
        Me.Text = "Set Configuration"
        Me.tbConfigPages.ResumeLayout(False)
        Me.tbDatabases.ResumeLayout(False)
        Me.tbDatabases.PerformLayout()
        Me.gpbSaveOptMsgsSettings.ResumeLayout(False)
        Me.gpbCurrentDatabase.ResumeLayout(False)
        Me.gpbSaveCurrentConfigTo.ResumeLayout(False)
        Me.tbConfigCopy.ResumeLayout(False)
        Me.tbConfigCopy.PerformLayout()
        Me.gpbSpellChecking.ResumeLayout(False)
        Me.grpCopyExperimental.ResumeLayout(False)
        Me.grpCopyAllProducts.ResumeLayout(False)
        Me.grpCopyAllReactants.ResumeLayout(False)
        Me.tbPageSetup.ResumeLayout(False)
        Me.tbPageSetup.PerformLayout()
        Me.grpPrintReaProExpGra.ResumeLayout(False)
        Me.grpPrintReaProExpGra.PerformLayout()
        Me.tbAmbiguousAtoms.ResumeLayout(False)
        Me.tbSigFig.ResumeLayout(False)
        Me.tbApplications.ResumeLayout(False)
        Me.tbApplications.PerformLayout()
        Me.tbDataBaseBackup.ResumeLayout(False)
        Me.tbDataBaseBackup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
