Partial Public Class DatabaseRepairForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.mnsFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsFileOpenDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsFileUpdateDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsToolsCheckforMissingReactions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsToolsCheckforDuplicateReactants = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsToolsCheckforDuplicateProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsToolsRefreshDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsHelpProgramOverview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsHelpCheckForMissingReaction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsHelpCheckForDuplicateReactants = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsHelpCheckForDuplicateProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.dbgReactionsGrid = New RepairGridView
        Me.ReactionNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactionNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubjectDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotebookNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PageNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExperimentalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrimaryKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InputGramsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoOfReactantsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InputGramsIndexDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InputMLsNotGrmsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoOfProductsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactantSigFigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventSigFigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DensitySigFigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WeightLabelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VolumeLabelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MolesLabelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FindNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExperimentalRTFDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProjectNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FormatString2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintPageBreakAfterReactantsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintPageBreakAfterProductsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintPageBreakAfterGraphicDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HeightForExpGraphicDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dbgReactantsGrid = New RepairGridView
        Me.ReactionNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactantNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactantNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrimaryKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmpFormulaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmpFormulaRTFDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MoleWeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EquivalentsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MillimolesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GramsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MillilitersDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DensityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DensConcWtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventVolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindSolventDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindToReactantDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventFactorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventVolWtOfSolDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DensityOfSolutionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VolWtOfSolutionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SolventDensityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IncludeReactantVolumeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IncludeSolventVolumeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IncludeReactantWeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IncludeSolventWeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactantsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dbgProductsGrid = New RepairGridView
        Me.ReactionNameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrimaryKeyDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdEmpFormulaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdEmpFormulaRTFDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdMolWtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EquivalentsDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProdMmolesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YieldDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TheoYieldDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Dataset_RxnReacPro1 = New DatabaseRepair.Dataset_RxnReacPro
        Me.lblzReactionsTable = New System.Windows.Forms.Label
        Me.lblzReactantsTable = New System.Windows.Forms.Label
        Me.lblzProductsTable = New System.Windows.Forms.Label
        Me.lblNoOfReactionRecords = New System.Windows.Forms.Label
        Me.lblNoOfReactantRecords = New System.Windows.Forms.Label
        Me.lblNoOfProductRecords = New System.Windows.Forms.Label
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.gbxTools = New System.Windows.Forms.GroupBox
        Me.cmdCheckForMissingReactions = New System.Windows.Forms.Button
        Me.cmdCheckForDuplicateReactants = New System.Windows.Forms.Button
        Me.cmdCheckForDuplicateProducts = New System.Windows.Forms.Button
        Me.cmdRefreshDatabase = New System.Windows.Forms.Button
        Me.cmdFileExit = New System.Windows.Forms.Button
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDA_Reactions = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDA_Reactants = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDA_Products = New System.Data.OleDb.OleDbDataAdapter
        Me.MainMenu.SuspendLayout()
        CType(Me.dbgReactionsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbgReactantsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbgProductsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReactantsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dataset_RxnReacPro1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsFile, Me.mnsTools, Me.mnsHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1010, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'mnsFile
        '
        Me.mnsFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsFileOpenDatabase, Me.mnsFileUpdateDatabase, Me.mnsFileExit})
        Me.mnsFile.Name = "mnsFile"
        Me.mnsFile.Text = "&File"
        '
        'mnsFileOpenDatabase
        '
        Me.mnsFileOpenDatabase.Name = "mnsFileOpenDatabase"
        Me.mnsFileOpenDatabase.Text = "&Open Database"
        '
        'mnsFileUpdateDatabase
        '
        Me.mnsFileUpdateDatabase.Name = "mnsFileUpdateDatabase"
        Me.mnsFileUpdateDatabase.Text = "&Update Database"
        '
        'mnsFileExit
        '
        Me.mnsFileExit.Name = "mnsFileExit"
        Me.mnsFileExit.Text = "E&xit"
        '
        'mnsTools
        '
        Me.mnsTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsToolsCheckforMissingReactions, Me.mnsToolsCheckforDuplicateReactants, Me.mnsToolsCheckforDuplicateProducts, Me.mnsToolsRefreshDatabase})
        Me.mnsTools.Name = "mnsTools"
        Me.mnsTools.Text = "&Tools"
        '
        'mnsToolsCheckforMissingReactions
        '
        Me.mnsToolsCheckforMissingReactions.Name = "mnsToolsCheckforMissingReactions"
        Me.mnsToolsCheckforMissingReactions.Text = "Check for &Missing Reactions"
        '
        'mnsToolsCheckforDuplicateReactants
        '
        Me.mnsToolsCheckforDuplicateReactants.Name = "mnsToolsCheckforDuplicateReactants"
        Me.mnsToolsCheckforDuplicateReactants.Text = "Check for Duplicate &Reactants"
        '
        'mnsToolsCheckforDuplicateProducts
        '
        Me.mnsToolsCheckforDuplicateProducts.Name = "mnsToolsCheckforDuplicateProducts"
        Me.mnsToolsCheckforDuplicateProducts.Text = "Check for Duplicate &Products"
        '
        'mnsToolsRefreshDatabase
        '
        Me.mnsToolsRefreshDatabase.Name = "mnsToolsRefreshDatabase"
        Me.mnsToolsRefreshDatabase.Text = "Re&fresh Database"
        '
        'mnsHelp
        '
        Me.mnsHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsHelpProgramOverview, Me.mnsHelpCheckForMissingReaction, Me.mnsHelpCheckForDuplicateReactants, Me.mnsHelpCheckForDuplicateProducts})
        Me.mnsHelp.Name = "mnsHelp"
        Me.mnsHelp.Text = "&Help"
        '
        'mnsHelpProgramOverview
        '
        Me.mnsHelpProgramOverview.Name = "mnsHelpProgramOverview"
        Me.mnsHelpProgramOverview.Text = "Program &Overview"
        '
        'mnsHelpCheckForMissingReaction
        '
        Me.mnsHelpCheckForMissingReaction.Name = "mnsHelpCheckForMissingReaction"
        Me.mnsHelpCheckForMissingReaction.Text = "Check For &Missing Reaction"
        '
        'mnsHelpCheckForDuplicateReactants
        '
        Me.mnsHelpCheckForDuplicateReactants.Name = "mnsHelpCheckForDuplicateReactants"
        Me.mnsHelpCheckForDuplicateReactants.Text = "Check For Duplicate &Reactants"
        '
        'mnsHelpCheckForDuplicateProducts
        '
        Me.mnsHelpCheckForDuplicateProducts.Name = "mnsHelpCheckForDuplicateProducts"
        Me.mnsHelpCheckForDuplicateProducts.Text = "Check For Duplicate &Products"
        '
        'dbgReactionsGrid
        '
        Me.dbgReactionsGrid.AutoGenerateColumns = False
        Me.dbgReactionsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgReactionsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReactionNameDataGridViewTextBoxColumn, Me.ReactionNoDataGridViewTextBoxColumn, Me.SubjectDataGridViewTextBoxColumn, Me.NotebookNumberDataGridViewTextBoxColumn, Me.PageNumberDataGridViewTextBoxColumn, Me.DateDataGridViewTextBoxColumn, Me.ExperimentalDataGridViewTextBoxColumn, Me.PrimaryKeyDataGridViewTextBoxColumn, Me.InputGramsDataGridViewTextBoxColumn, Me.NoOfReactantsDataGridViewTextBoxColumn, Me.InputGramsIndexDataGridViewTextBoxColumn, Me.InputMLsNotGrmsDataGridViewTextBoxColumn, Me.NoOfProductsDataGridViewTextBoxColumn, Me.ReactantSigFigDataGridViewTextBoxColumn, Me.SolventSigFigDataGridViewTextBoxColumn, Me.DensitySigFigDataGridViewTextBoxColumn, Me.WeightLabelDataGridViewTextBoxColumn, Me.VolumeLabelDataGridViewTextBoxColumn, Me.MolesLabelDataGridViewTextBoxColumn, Me.FindNoDataGridViewTextBoxColumn, Me.ExperimentalRTFDataGridViewTextBoxColumn, Me.ProjectNumberDataGridViewTextBoxColumn, Me.FormatString2DataGridViewTextBoxColumn, Me.PrintPageBreakAfterReactantsDataGridViewTextBoxColumn, Me.PrintPageBreakAfterProductsDataGridViewTextBoxColumn, Me.PrintPageBreakAfterGraphicDataGridViewTextBoxColumn, Me.PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn, Me.PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn, Me.HeightForExpGraphicDataGridViewTextBoxColumn})
        Me.dbgReactionsGrid.Location = New System.Drawing.Point(12, 50)
        Me.dbgReactionsGrid.Name = "dbgReactionsGrid"
        Me.dbgReactionsGrid.Size = New System.Drawing.Size(800, 190)
        Me.dbgReactionsGrid.TabIndex = 2
        '
        'ReactionNameDataGridViewTextBoxColumn
        '
        Me.ReactionNameDataGridViewTextBoxColumn.DataPropertyName = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn.HeaderText = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn.Name = "ReactionNameDataGridViewTextBoxColumn"
        '
        'ReactionNoDataGridViewTextBoxColumn
        '
        Me.ReactionNoDataGridViewTextBoxColumn.DataPropertyName = "Reaction No"
        Me.ReactionNoDataGridViewTextBoxColumn.HeaderText = "Reaction No"
        Me.ReactionNoDataGridViewTextBoxColumn.Name = "ReactionNoDataGridViewTextBoxColumn"
        '
        'SubjectDataGridViewTextBoxColumn
        '
        Me.SubjectDataGridViewTextBoxColumn.DataPropertyName = "Subject"
        Me.SubjectDataGridViewTextBoxColumn.HeaderText = "Subject"
        Me.SubjectDataGridViewTextBoxColumn.Name = "SubjectDataGridViewTextBoxColumn"
        '
        'NotebookNumberDataGridViewTextBoxColumn
        '
        Me.NotebookNumberDataGridViewTextBoxColumn.DataPropertyName = "Notebook Number"
        Me.NotebookNumberDataGridViewTextBoxColumn.HeaderText = "Notebook Number"
        Me.NotebookNumberDataGridViewTextBoxColumn.Name = "NotebookNumberDataGridViewTextBoxColumn"
        '
        'PageNumberDataGridViewTextBoxColumn
        '
        Me.PageNumberDataGridViewTextBoxColumn.DataPropertyName = "Page Number"
        Me.PageNumberDataGridViewTextBoxColumn.HeaderText = "Page Number"
        Me.PageNumberDataGridViewTextBoxColumn.Name = "PageNumberDataGridViewTextBoxColumn"
        '
        'DateDataGridViewTextBoxColumn
        '
        Me.DateDataGridViewTextBoxColumn.DataPropertyName = "Date"
        Me.DateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.DateDataGridViewTextBoxColumn.Name = "DateDataGridViewTextBoxColumn"
        '
        'ExperimentalDataGridViewTextBoxColumn
        '
        Me.ExperimentalDataGridViewTextBoxColumn.DataPropertyName = "Experimental"
        Me.ExperimentalDataGridViewTextBoxColumn.HeaderText = "Experimental"
        Me.ExperimentalDataGridViewTextBoxColumn.Name = "ExperimentalDataGridViewTextBoxColumn"
        '
        'PrimaryKeyDataGridViewTextBoxColumn
        '
        Me.PrimaryKeyDataGridViewTextBoxColumn.DataPropertyName = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn.HeaderText = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn.Name = "PrimaryKeyDataGridViewTextBoxColumn"
        '
        'InputGramsDataGridViewTextBoxColumn
        '
        Me.InputGramsDataGridViewTextBoxColumn.DataPropertyName = "Input Grams"
        Me.InputGramsDataGridViewTextBoxColumn.HeaderText = "Input Grams"
        Me.InputGramsDataGridViewTextBoxColumn.Name = "InputGramsDataGridViewTextBoxColumn"
        '
        'NoOfReactantsDataGridViewTextBoxColumn
        '
        Me.NoOfReactantsDataGridViewTextBoxColumn.DataPropertyName = "No of Reactants"
        Me.NoOfReactantsDataGridViewTextBoxColumn.HeaderText = "No of Reactants"
        Me.NoOfReactantsDataGridViewTextBoxColumn.Name = "NoOfReactantsDataGridViewTextBoxColumn"
        '
        'InputGramsIndexDataGridViewTextBoxColumn
        '
        Me.InputGramsIndexDataGridViewTextBoxColumn.DataPropertyName = "InputGrams Index"
        Me.InputGramsIndexDataGridViewTextBoxColumn.HeaderText = "InputGrams Index"
        Me.InputGramsIndexDataGridViewTextBoxColumn.Name = "InputGramsIndexDataGridViewTextBoxColumn"
        '
        'InputMLsNotGrmsDataGridViewTextBoxColumn
        '
        Me.InputMLsNotGrmsDataGridViewTextBoxColumn.DataPropertyName = "Input mLs not Grms"
        Me.InputMLsNotGrmsDataGridViewTextBoxColumn.HeaderText = "Input mLs not Grms"
        Me.InputMLsNotGrmsDataGridViewTextBoxColumn.Name = "InputMLsNotGrmsDataGridViewTextBoxColumn"
        '
        'NoOfProductsDataGridViewTextBoxColumn
        '
        Me.NoOfProductsDataGridViewTextBoxColumn.DataPropertyName = "No of Products"
        Me.NoOfProductsDataGridViewTextBoxColumn.HeaderText = "No of Products"
        Me.NoOfProductsDataGridViewTextBoxColumn.Name = "NoOfProductsDataGridViewTextBoxColumn"
        '
        'ReactantSigFigDataGridViewTextBoxColumn
        '
        Me.ReactantSigFigDataGridViewTextBoxColumn.DataPropertyName = "Reactant SigFig"
        Me.ReactantSigFigDataGridViewTextBoxColumn.HeaderText = "Reactant SigFig"
        Me.ReactantSigFigDataGridViewTextBoxColumn.Name = "ReactantSigFigDataGridViewTextBoxColumn"
        '
        'SolventSigFigDataGridViewTextBoxColumn
        '
        Me.SolventSigFigDataGridViewTextBoxColumn.DataPropertyName = "Solvent SigFig"
        Me.SolventSigFigDataGridViewTextBoxColumn.HeaderText = "Solvent SigFig"
        Me.SolventSigFigDataGridViewTextBoxColumn.Name = "SolventSigFigDataGridViewTextBoxColumn"
        '
        'DensitySigFigDataGridViewTextBoxColumn
        '
        Me.DensitySigFigDataGridViewTextBoxColumn.DataPropertyName = "Density SigFig"
        Me.DensitySigFigDataGridViewTextBoxColumn.HeaderText = "Density SigFig"
        Me.DensitySigFigDataGridViewTextBoxColumn.Name = "DensitySigFigDataGridViewTextBoxColumn"
        '
        'WeightLabelDataGridViewTextBoxColumn
        '
        Me.WeightLabelDataGridViewTextBoxColumn.DataPropertyName = "Weight Label"
        Me.WeightLabelDataGridViewTextBoxColumn.HeaderText = "Weight Label"
        Me.WeightLabelDataGridViewTextBoxColumn.Name = "WeightLabelDataGridViewTextBoxColumn"
        '
        'VolumeLabelDataGridViewTextBoxColumn
        '
        Me.VolumeLabelDataGridViewTextBoxColumn.DataPropertyName = "Volume Label"
        Me.VolumeLabelDataGridViewTextBoxColumn.HeaderText = "Volume Label"
        Me.VolumeLabelDataGridViewTextBoxColumn.Name = "VolumeLabelDataGridViewTextBoxColumn"
        '
        'MolesLabelDataGridViewTextBoxColumn
        '
        Me.MolesLabelDataGridViewTextBoxColumn.DataPropertyName = "Moles Label"
        Me.MolesLabelDataGridViewTextBoxColumn.HeaderText = "Moles Label"
        Me.MolesLabelDataGridViewTextBoxColumn.Name = "MolesLabelDataGridViewTextBoxColumn"
        '
        'FindNoDataGridViewTextBoxColumn
        '
        Me.FindNoDataGridViewTextBoxColumn.DataPropertyName = "Find No"
        Me.FindNoDataGridViewTextBoxColumn.HeaderText = "Find No"
        Me.FindNoDataGridViewTextBoxColumn.Name = "FindNoDataGridViewTextBoxColumn"
        '
        'ExperimentalRTFDataGridViewTextBoxColumn
        '
        Me.ExperimentalRTFDataGridViewTextBoxColumn.DataPropertyName = "ExperimentalRTF"
        Me.ExperimentalRTFDataGridViewTextBoxColumn.HeaderText = "ExperimentalRTF"
        Me.ExperimentalRTFDataGridViewTextBoxColumn.Name = "ExperimentalRTFDataGridViewTextBoxColumn"
        '
        'ProjectNumberDataGridViewTextBoxColumn
        '
        Me.ProjectNumberDataGridViewTextBoxColumn.DataPropertyName = "Project Number"
        Me.ProjectNumberDataGridViewTextBoxColumn.HeaderText = "Project Number"
        Me.ProjectNumberDataGridViewTextBoxColumn.Name = "ProjectNumberDataGridViewTextBoxColumn"
        '
        'FormatString2DataGridViewTextBoxColumn
        '
        Me.FormatString2DataGridViewTextBoxColumn.DataPropertyName = "Format String2"
        Me.FormatString2DataGridViewTextBoxColumn.HeaderText = "Format String2"
        Me.FormatString2DataGridViewTextBoxColumn.Name = "FormatString2DataGridViewTextBoxColumn"
        '
        'PrintPageBreakAfterReactantsDataGridViewTextBoxColumn
        '
        Me.PrintPageBreakAfterReactantsDataGridViewTextBoxColumn.DataPropertyName = "PrintPageBreakAfterReactants"
        Me.PrintPageBreakAfterReactantsDataGridViewTextBoxColumn.HeaderText = "PrintPageBreakAfterReactants"
        Me.PrintPageBreakAfterReactantsDataGridViewTextBoxColumn.Name = "PrintPageBreakAfterReactantsDataGridViewTextBoxColumn"
        '
        'PrintPageBreakAfterProductsDataGridViewTextBoxColumn
        '
        Me.PrintPageBreakAfterProductsDataGridViewTextBoxColumn.DataPropertyName = "PrintPageBreakAfterProducts"
        Me.PrintPageBreakAfterProductsDataGridViewTextBoxColumn.HeaderText = "PrintPageBreakAfterProducts"
        Me.PrintPageBreakAfterProductsDataGridViewTextBoxColumn.Name = "PrintPageBreakAfterProductsDataGridViewTextBoxColumn"
        '
        'PrintPageBreakAfterGraphicDataGridViewTextBoxColumn
        '
        Me.PrintPageBreakAfterGraphicDataGridViewTextBoxColumn.DataPropertyName = "PrintPageBreakAfterGraphic"
        Me.PrintPageBreakAfterGraphicDataGridViewTextBoxColumn.HeaderText = "PrintPageBreakAfterGraphic"
        Me.PrintPageBreakAfterGraphicDataGridViewTextBoxColumn.Name = "PrintPageBreakAfterGraphicDataGridViewTextBoxColumn"
        '
        'PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn
        '
        Me.PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn.DataPropertyName = "PrintPageBreakAfterGraphic_Picture"
        Me.PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn.HeaderText = "PrintPageBreakAfterGraphic_Picture"
        Me.PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn.Name = "PrintPageBreakAfterGraphicPictureDataGridViewTextBoxColumn"
        '
        'PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn
        '
        Me.PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn.DataPropertyName = "PrintPageBreakAfterExperimental"
        Me.PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn.HeaderText = "PrintPageBreakAfterExperimental"
        Me.PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn.Name = "PrintPageBreakAfterExperimentalDataGridViewTextBoxColumn"
        '
        'HeightForExpGraphicDataGridViewTextBoxColumn
        '
        Me.HeightForExpGraphicDataGridViewTextBoxColumn.DataPropertyName = "HeightForExpGraphic"
        Me.HeightForExpGraphicDataGridViewTextBoxColumn.HeaderText = "HeightForExpGraphic"
        Me.HeightForExpGraphicDataGridViewTextBoxColumn.Name = "HeightForExpGraphicDataGridViewTextBoxColumn"
        '
        'ReactionsBindingSource
        '
        Me.ReactionsBindingSource.DataMember = "Reactions"
        Me.ReactionsBindingSource.DataSource = Me.Dataset_RxnReacPro1
        '
        'dbgReactantsGrid
        '
        Me.dbgReactantsGrid.AutoGenerateColumns = False
        Me.dbgReactantsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgReactantsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReactionNameDataGridViewTextBoxColumn1, Me.ReactionPrimaryKeyDataGridViewTextBoxColumn, Me.ReactantNameDataGridViewTextBoxColumn, Me.ReactantNumberDataGridViewTextBoxColumn, Me.PrimaryKeyDataGridViewTextBoxColumn1, Me.EmpFormulaDataGridViewTextBoxColumn, Me.EmpFormulaRTFDataGridViewTextBoxColumn, Me.MoleWeightDataGridViewTextBoxColumn, Me.EquivalentsDataGridViewTextBoxColumn, Me.MillimolesDataGridViewTextBoxColumn, Me.GramsDataGridViewTextBoxColumn, Me.MillilitersDataGridViewTextBoxColumn, Me.DensityDataGridViewTextBoxColumn, Me.DensConcWtDataGridViewTextBoxColumn, Me.SolventVolDataGridViewTextBoxColumn, Me.BindSolventDataGridViewTextBoxColumn, Me.BindToReactantDataGridViewTextBoxColumn, Me.SolventNameDataGridViewTextBoxColumn, Me.SolventFactorDataGridViewTextBoxColumn, Me.SolventVolWtOfSolDataGridViewTextBoxColumn, Me.DensityOfSolutionDataGridViewTextBoxColumn, Me.VolWtOfSolutionDataGridViewTextBoxColumn, Me.SolventDensityDataGridViewTextBoxColumn, Me.IncludeReactantVolumeDataGridViewTextBoxColumn, Me.IncludeSolventVolumeDataGridViewTextBoxColumn, Me.IncludeReactantWeightDataGridViewTextBoxColumn, Me.IncludeSolventWeightDataGridViewTextBoxColumn})
        Me.dbgReactantsGrid.Location = New System.Drawing.Point(12, 268)
        Me.dbgReactantsGrid.Name = "dbgReactantsGrid"
        Me.dbgReactantsGrid.Size = New System.Drawing.Size(800, 190)
        Me.dbgReactantsGrid.TabIndex = 4
        '
        'ReactionNameDataGridViewTextBoxColumn1
        '
        Me.ReactionNameDataGridViewTextBoxColumn1.DataPropertyName = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn1.HeaderText = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn1.Name = "ReactionNameDataGridViewTextBoxColumn1"
        '
        'ReactionPrimaryKeyDataGridViewTextBoxColumn
        '
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn.DataPropertyName = "Reaction PrimaryKey"
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn.HeaderText = "Reaction PrimaryKey"
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn.Name = "ReactionPrimaryKeyDataGridViewTextBoxColumn"
        '
        'ReactantNameDataGridViewTextBoxColumn
        '
        Me.ReactantNameDataGridViewTextBoxColumn.DataPropertyName = "Reactant Name"
        Me.ReactantNameDataGridViewTextBoxColumn.HeaderText = "Reactant Name"
        Me.ReactantNameDataGridViewTextBoxColumn.Name = "ReactantNameDataGridViewTextBoxColumn"
        '
        'ReactantNumberDataGridViewTextBoxColumn
        '
        Me.ReactantNumberDataGridViewTextBoxColumn.DataPropertyName = "Reactant Number"
        Me.ReactantNumberDataGridViewTextBoxColumn.HeaderText = "Reactant Number"
        Me.ReactantNumberDataGridViewTextBoxColumn.Name = "ReactantNumberDataGridViewTextBoxColumn"
        '
        'PrimaryKeyDataGridViewTextBoxColumn1
        '
        Me.PrimaryKeyDataGridViewTextBoxColumn1.DataPropertyName = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn1.HeaderText = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn1.Name = "PrimaryKeyDataGridViewTextBoxColumn1"
        '
        'EmpFormulaDataGridViewTextBoxColumn
        '
        Me.EmpFormulaDataGridViewTextBoxColumn.DataPropertyName = "Emp Formula"
        Me.EmpFormulaDataGridViewTextBoxColumn.HeaderText = "Emp Formula"
        Me.EmpFormulaDataGridViewTextBoxColumn.Name = "EmpFormulaDataGridViewTextBoxColumn"
        '
        'EmpFormulaRTFDataGridViewTextBoxColumn
        '
        Me.EmpFormulaRTFDataGridViewTextBoxColumn.DataPropertyName = "Emp FormulaRTF"
        Me.EmpFormulaRTFDataGridViewTextBoxColumn.HeaderText = "Emp FormulaRTF"
        Me.EmpFormulaRTFDataGridViewTextBoxColumn.Name = "EmpFormulaRTFDataGridViewTextBoxColumn"
        '
        'MoleWeightDataGridViewTextBoxColumn
        '
        Me.MoleWeightDataGridViewTextBoxColumn.DataPropertyName = "Mole Weight"
        Me.MoleWeightDataGridViewTextBoxColumn.HeaderText = "Mole Weight"
        Me.MoleWeightDataGridViewTextBoxColumn.Name = "MoleWeightDataGridViewTextBoxColumn"
        '
        'EquivalentsDataGridViewTextBoxColumn
        '
        Me.EquivalentsDataGridViewTextBoxColumn.DataPropertyName = "Equivalents"
        Me.EquivalentsDataGridViewTextBoxColumn.HeaderText = "Equivalents"
        Me.EquivalentsDataGridViewTextBoxColumn.Name = "EquivalentsDataGridViewTextBoxColumn"
        '
        'MillimolesDataGridViewTextBoxColumn
        '
        Me.MillimolesDataGridViewTextBoxColumn.DataPropertyName = "millimoles"
        Me.MillimolesDataGridViewTextBoxColumn.HeaderText = "millimoles"
        Me.MillimolesDataGridViewTextBoxColumn.Name = "MillimolesDataGridViewTextBoxColumn"
        '
        'GramsDataGridViewTextBoxColumn
        '
        Me.GramsDataGridViewTextBoxColumn.DataPropertyName = "grams"
        Me.GramsDataGridViewTextBoxColumn.HeaderText = "grams"
        Me.GramsDataGridViewTextBoxColumn.Name = "GramsDataGridViewTextBoxColumn"
        '
        'MillilitersDataGridViewTextBoxColumn
        '
        Me.MillilitersDataGridViewTextBoxColumn.DataPropertyName = "milliliters"
        Me.MillilitersDataGridViewTextBoxColumn.HeaderText = "milliliters"
        Me.MillilitersDataGridViewTextBoxColumn.Name = "MillilitersDataGridViewTextBoxColumn"
        '
        'DensityDataGridViewTextBoxColumn
        '
        Me.DensityDataGridViewTextBoxColumn.DataPropertyName = "Density"
        Me.DensityDataGridViewTextBoxColumn.HeaderText = "Density"
        Me.DensityDataGridViewTextBoxColumn.Name = "DensityDataGridViewTextBoxColumn"
        '
        'DensConcWtDataGridViewTextBoxColumn
        '
        Me.DensConcWtDataGridViewTextBoxColumn.DataPropertyName = "Dens Conc Wt"
        Me.DensConcWtDataGridViewTextBoxColumn.HeaderText = "Dens Conc Wt"
        Me.DensConcWtDataGridViewTextBoxColumn.Name = "DensConcWtDataGridViewTextBoxColumn"
        '
        'SolventVolDataGridViewTextBoxColumn
        '
        Me.SolventVolDataGridViewTextBoxColumn.DataPropertyName = "Solvent Vol"
        Me.SolventVolDataGridViewTextBoxColumn.HeaderText = "Solvent Vol"
        Me.SolventVolDataGridViewTextBoxColumn.Name = "SolventVolDataGridViewTextBoxColumn"
        '
        'BindSolventDataGridViewTextBoxColumn
        '
        Me.BindSolventDataGridViewTextBoxColumn.DataPropertyName = "Bind Solvent"
        Me.BindSolventDataGridViewTextBoxColumn.HeaderText = "Bind Solvent"
        Me.BindSolventDataGridViewTextBoxColumn.Name = "BindSolventDataGridViewTextBoxColumn"
        '
        'BindToReactantDataGridViewTextBoxColumn
        '
        Me.BindToReactantDataGridViewTextBoxColumn.DataPropertyName = "Bind to Reactant"
        Me.BindToReactantDataGridViewTextBoxColumn.HeaderText = "Bind to Reactant"
        Me.BindToReactantDataGridViewTextBoxColumn.Name = "BindToReactantDataGridViewTextBoxColumn"
        '
        'SolventNameDataGridViewTextBoxColumn
        '
        Me.SolventNameDataGridViewTextBoxColumn.DataPropertyName = "Solvent Name"
        Me.SolventNameDataGridViewTextBoxColumn.HeaderText = "Solvent Name"
        Me.SolventNameDataGridViewTextBoxColumn.Name = "SolventNameDataGridViewTextBoxColumn"
        '
        'SolventFactorDataGridViewTextBoxColumn
        '
        Me.SolventFactorDataGridViewTextBoxColumn.DataPropertyName = "Solvent Factor"
        Me.SolventFactorDataGridViewTextBoxColumn.HeaderText = "Solvent Factor"
        Me.SolventFactorDataGridViewTextBoxColumn.Name = "SolventFactorDataGridViewTextBoxColumn"
        '
        'SolventVolWtOfSolDataGridViewTextBoxColumn
        '
        Me.SolventVolWtOfSolDataGridViewTextBoxColumn.DataPropertyName = "Solvent VolWt of Sol"
        Me.SolventVolWtOfSolDataGridViewTextBoxColumn.HeaderText = "Solvent VolWt of Sol"
        Me.SolventVolWtOfSolDataGridViewTextBoxColumn.Name = "SolventVolWtOfSolDataGridViewTextBoxColumn"
        '
        'DensityOfSolutionDataGridViewTextBoxColumn
        '
        Me.DensityOfSolutionDataGridViewTextBoxColumn.DataPropertyName = "Density of Solution"
        Me.DensityOfSolutionDataGridViewTextBoxColumn.HeaderText = "Density of Solution"
        Me.DensityOfSolutionDataGridViewTextBoxColumn.Name = "DensityOfSolutionDataGridViewTextBoxColumn"
        '
        'VolWtOfSolutionDataGridViewTextBoxColumn
        '
        Me.VolWtOfSolutionDataGridViewTextBoxColumn.DataPropertyName = "VolWt of Solution"
        Me.VolWtOfSolutionDataGridViewTextBoxColumn.HeaderText = "VolWt of Solution"
        Me.VolWtOfSolutionDataGridViewTextBoxColumn.Name = "VolWtOfSolutionDataGridViewTextBoxColumn"
        '
        'SolventDensityDataGridViewTextBoxColumn
        '
        Me.SolventDensityDataGridViewTextBoxColumn.DataPropertyName = "Solvent Density"
        Me.SolventDensityDataGridViewTextBoxColumn.HeaderText = "Solvent Density"
        Me.SolventDensityDataGridViewTextBoxColumn.Name = "SolventDensityDataGridViewTextBoxColumn"
        '
        'IncludeReactantVolumeDataGridViewTextBoxColumn
        '
        Me.IncludeReactantVolumeDataGridViewTextBoxColumn.DataPropertyName = "Include Reactant Volume"
        Me.IncludeReactantVolumeDataGridViewTextBoxColumn.HeaderText = "Include Reactant Volume"
        Me.IncludeReactantVolumeDataGridViewTextBoxColumn.Name = "IncludeReactantVolumeDataGridViewTextBoxColumn"
        '
        'IncludeSolventVolumeDataGridViewTextBoxColumn
        '
        Me.IncludeSolventVolumeDataGridViewTextBoxColumn.DataPropertyName = "Include Solvent Volume"
        Me.IncludeSolventVolumeDataGridViewTextBoxColumn.HeaderText = "Include Solvent Volume"
        Me.IncludeSolventVolumeDataGridViewTextBoxColumn.Name = "IncludeSolventVolumeDataGridViewTextBoxColumn"
        '
        'IncludeReactantWeightDataGridViewTextBoxColumn
        '
        Me.IncludeReactantWeightDataGridViewTextBoxColumn.DataPropertyName = "Include Reactant Weight"
        Me.IncludeReactantWeightDataGridViewTextBoxColumn.HeaderText = "Include Reactant Weight"
        Me.IncludeReactantWeightDataGridViewTextBoxColumn.Name = "IncludeReactantWeightDataGridViewTextBoxColumn"
        '
        'IncludeSolventWeightDataGridViewTextBoxColumn
        '
        Me.IncludeSolventWeightDataGridViewTextBoxColumn.DataPropertyName = "Include Solvent Weight"
        Me.IncludeSolventWeightDataGridViewTextBoxColumn.HeaderText = "Include Solvent Weight"
        Me.IncludeSolventWeightDataGridViewTextBoxColumn.Name = "IncludeSolventWeightDataGridViewTextBoxColumn"
        '
        'ReactantsBindingSource
        '
        Me.ReactantsBindingSource.DataMember = "Reactants"
        Me.ReactantsBindingSource.DataSource = Me.Dataset_RxnReacPro1
        '
        'dbgProductsGrid
        '
        Me.dbgProductsGrid.AutoGenerateColumns = False
        Me.dbgProductsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbgProductsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReactionNameDataGridViewTextBoxColumn2, Me.ReactionPrimaryKeyDataGridViewTextBoxColumn1, Me.ProdNameDataGridViewTextBoxColumn, Me.ProductNumberDataGridViewTextBoxColumn, Me.PrimaryKeyDataGridViewTextBoxColumn2, Me.ProdEmpFormulaDataGridViewTextBoxColumn, Me.ProdEmpFormulaRTFDataGridViewTextBoxColumn, Me.ProdMolWtDataGridViewTextBoxColumn, Me.EquivalentsDataGridViewTextBoxColumn1, Me.ProdMmolesDataGridViewTextBoxColumn, Me.AmountDataGridViewTextBoxColumn, Me.YieldDataGridViewTextBoxColumn, Me.TheoYieldDataGridViewTextBoxColumn})
        Me.dbgProductsGrid.Location = New System.Drawing.Point(12, 486)
        Me.dbgProductsGrid.Name = "dbgProductsGrid"
        Me.dbgProductsGrid.Size = New System.Drawing.Size(800, 190)
        Me.dbgProductsGrid.TabIndex = 6
        '
        'ReactionNameDataGridViewTextBoxColumn2
        '
        Me.ReactionNameDataGridViewTextBoxColumn2.DataPropertyName = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn2.HeaderText = "Reaction Name"
        Me.ReactionNameDataGridViewTextBoxColumn2.Name = "ReactionNameDataGridViewTextBoxColumn2"
        '
        'ReactionPrimaryKeyDataGridViewTextBoxColumn1
        '
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn1.DataPropertyName = "Reaction PrimaryKey"
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn1.HeaderText = "Reaction PrimaryKey"
        Me.ReactionPrimaryKeyDataGridViewTextBoxColumn1.Name = "ReactionPrimaryKeyDataGridViewTextBoxColumn1"
        '
        'ProdNameDataGridViewTextBoxColumn
        '
        Me.ProdNameDataGridViewTextBoxColumn.DataPropertyName = "Prod Name"
        Me.ProdNameDataGridViewTextBoxColumn.HeaderText = "Prod Name"
        Me.ProdNameDataGridViewTextBoxColumn.Name = "ProdNameDataGridViewTextBoxColumn"
        '
        'ProductNumberDataGridViewTextBoxColumn
        '
        Me.ProductNumberDataGridViewTextBoxColumn.DataPropertyName = "Product Number"
        Me.ProductNumberDataGridViewTextBoxColumn.HeaderText = "Product Number"
        Me.ProductNumberDataGridViewTextBoxColumn.Name = "ProductNumberDataGridViewTextBoxColumn"
        '
        'PrimaryKeyDataGridViewTextBoxColumn2
        '
        Me.PrimaryKeyDataGridViewTextBoxColumn2.DataPropertyName = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn2.HeaderText = "PrimaryKey"
        Me.PrimaryKeyDataGridViewTextBoxColumn2.Name = "PrimaryKeyDataGridViewTextBoxColumn2"
        '
        'ProdEmpFormulaDataGridViewTextBoxColumn
        '
        Me.ProdEmpFormulaDataGridViewTextBoxColumn.DataPropertyName = "Prod EmpFormula"
        Me.ProdEmpFormulaDataGridViewTextBoxColumn.HeaderText = "Prod EmpFormula"
        Me.ProdEmpFormulaDataGridViewTextBoxColumn.Name = "ProdEmpFormulaDataGridViewTextBoxColumn"
        '
        'ProdEmpFormulaRTFDataGridViewTextBoxColumn
        '
        Me.ProdEmpFormulaRTFDataGridViewTextBoxColumn.DataPropertyName = "Prod EmpFormulaRTF"
        Me.ProdEmpFormulaRTFDataGridViewTextBoxColumn.HeaderText = "Prod EmpFormulaRTF"
        Me.ProdEmpFormulaRTFDataGridViewTextBoxColumn.Name = "ProdEmpFormulaRTFDataGridViewTextBoxColumn"
        '
        'ProdMolWtDataGridViewTextBoxColumn
        '
        Me.ProdMolWtDataGridViewTextBoxColumn.DataPropertyName = "Prod Mol Wt"
        Me.ProdMolWtDataGridViewTextBoxColumn.HeaderText = "Prod Mol Wt"
        Me.ProdMolWtDataGridViewTextBoxColumn.Name = "ProdMolWtDataGridViewTextBoxColumn"
        '
        'EquivalentsDataGridViewTextBoxColumn1
        '
        Me.EquivalentsDataGridViewTextBoxColumn1.DataPropertyName = "Equivalents"
        Me.EquivalentsDataGridViewTextBoxColumn1.HeaderText = "Equivalents"
        Me.EquivalentsDataGridViewTextBoxColumn1.Name = "EquivalentsDataGridViewTextBoxColumn1"
        '
        'ProdMmolesDataGridViewTextBoxColumn
        '
        Me.ProdMmolesDataGridViewTextBoxColumn.DataPropertyName = "Prod mmoles"
        Me.ProdMmolesDataGridViewTextBoxColumn.HeaderText = "Prod mmoles"
        Me.ProdMmolesDataGridViewTextBoxColumn.Name = "ProdMmolesDataGridViewTextBoxColumn"
        '
        'AmountDataGridViewTextBoxColumn
        '
        Me.AmountDataGridViewTextBoxColumn.DataPropertyName = "Amount"
        Me.AmountDataGridViewTextBoxColumn.HeaderText = "Amount"
        Me.AmountDataGridViewTextBoxColumn.Name = "AmountDataGridViewTextBoxColumn"
        '
        'YieldDataGridViewTextBoxColumn
        '
        Me.YieldDataGridViewTextBoxColumn.DataPropertyName = "Yield"
        Me.YieldDataGridViewTextBoxColumn.HeaderText = "Yield"
        Me.YieldDataGridViewTextBoxColumn.Name = "YieldDataGridViewTextBoxColumn"
        '
        'TheoYieldDataGridViewTextBoxColumn
        '
        Me.TheoYieldDataGridViewTextBoxColumn.DataPropertyName = "Theo Yield"
        Me.TheoYieldDataGridViewTextBoxColumn.HeaderText = "Theo Yield"
        Me.TheoYieldDataGridViewTextBoxColumn.Name = "TheoYieldDataGridViewTextBoxColumn"
        '
        'ProductsBindingSource
        '
        Me.ProductsBindingSource.DataMember = "Products"
        Me.ProductsBindingSource.DataSource = Me.Dataset_RxnReacPro1
        '
        'Dataset_RxnReacPro1
        '
        Me.Dataset_RxnReacPro1.DataSetName = "Dataset_RxnReacPro"
        '
        'lblzReactionsTable
        '
        Me.lblzReactionsTable.AutoSize = True
        Me.lblzReactionsTable.Location = New System.Drawing.Point(12, 32)
        Me.lblzReactionsTable.Name = "lblzReactionsTable"
        Me.lblzReactionsTable.TabIndex = 1
        Me.lblzReactionsTable.Text = "Reactions Table"
        '
        'lblNoOfReactionRecords
        '
        Me.lblNoOfReactionRecords.Location = New System.Drawing.Point(612, 32)
        Me.lblNoOfReactionRecords.Name = "lblNoOfReactionRecords"
        Me.lblNoOfReactionRecords.Size = New System.Drawing.Size(200, 16)
        Me.lblNoOfReactionRecords.TabIndex = 20
        Me.lblNoOfReactionRecords.Text = "Record 0 of 0"
        Me.lblNoOfReactionRecords.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblzReactantsTable
        '
        Me.lblzReactantsTable.AutoSize = True
        Me.lblzReactantsTable.Location = New System.Drawing.Point(12, 250)
        Me.lblzReactantsTable.Name = "lblzReactantsTable"
        Me.lblzReactantsTable.TabIndex = 3
        Me.lblzReactantsTable.Text = "Reactants Table"
        '
        'lblNoOfReactantRecords
        '
        Me.lblNoOfReactantRecords.Location = New System.Drawing.Point(612, 250)
        Me.lblNoOfReactantRecords.Name = "lblNoOfReactantRecords"
        Me.lblNoOfReactantRecords.Size = New System.Drawing.Size(200, 16)
        Me.lblNoOfReactantRecords.TabIndex = 21
        Me.lblNoOfReactantRecords.Text = "Record 0 of 0"
        Me.lblNoOfReactantRecords.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblzProductsTable
        '
        Me.lblzProductsTable.AutoSize = True
        Me.lblzProductsTable.Location = New System.Drawing.Point(12, 468)
        Me.lblzProductsTable.Name = "lblzProductsTable"
        Me.lblzProductsTable.TabIndex = 5
        Me.lblzProductsTable.Text = "Products Table"
        '
        'lblNoOfProductRecords
        '
        Me.lblNoOfProductRecords.Location = New System.Drawing.Point(612, 468)
        Me.lblNoOfProductRecords.Name = "lblNoOfProductRecords"
        Me.lblNoOfProductRecords.Size = New System.Drawing.Size(200, 16)
        Me.lblNoOfProductRecords.TabIndex = 22
        Me.lblNoOfProductRecords.Text = "Record 0 of 0"
        Me.lblNoOfProductRecords.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(838, 330)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(148, 36)
        Me.cmdUpdate.TabIndex = 8
        Me.cmdUpdate.Text = "Update Database"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'gbxTools
        '
        Me.gbxTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdCheckForMissingReactions, Me.cmdCheckForDuplicateReactants, Me.cmdCheckForDuplicateProducts, Me.cmdRefreshDatabase, Me.cmdFileExit})
        Me.gbxTools.Location = New System.Drawing.Point(826, 50)
        Me.gbxTools.Name = "gbxTools"
        Me.gbxTools.Size = New System.Drawing.Size(172, 256)
        Me.gbxTools.TabIndex = 7
        Me.gbxTools.TabStop = False
        Me.gbxTools.Text = "Tools"
        '
        'cmdCheckForMissingReactions
        '
        Me.cmdCheckForMissingReactions.Location = New System.Drawing.Point(12, 24)
        Me.cmdCheckForMissingReactions.Name = "cmdCheckForMissingReactions"
        Me.cmdCheckForMissingReactions.Size = New System.Drawing.Size(148, 36)
        Me.cmdCheckForMissingReactions.TabIndex = 0
        Me.cmdCheckForMissingReactions.Text = "Check for Missing Reactions"
        Me.cmdCheckForMissingReactions.UseVisualStyleBackColor = True
        '
        'cmdCheckForDuplicateReactants
        '
        Me.cmdCheckForDuplicateReactants.Location = New System.Drawing.Point(12, 70)
        Me.cmdCheckForDuplicateReactants.Name = "cmdCheckForDuplicateReactants"
        Me.cmdCheckForDuplicateReactants.Size = New System.Drawing.Size(148, 36)
        Me.cmdCheckForDuplicateReactants.TabIndex = 1
        Me.cmdCheckForDuplicateReactants.Text = "Check for Duplicate Reactants"
        Me.cmdCheckForDuplicateReactants.UseVisualStyleBackColor = True
        '
        'cmdCheckForDuplicateProducts
        '
        Me.cmdCheckForDuplicateProducts.Location = New System.Drawing.Point(12, 116)
        Me.cmdCheckForDuplicateProducts.Name = "cmdCheckForDuplicateProducts"
        Me.cmdCheckForDuplicateProducts.Size = New System.Drawing.Size(148, 36)
        Me.cmdCheckForDuplicateProducts.TabIndex = 2
        Me.cmdCheckForDuplicateProducts.Text = "Check for Duplicate Products"
        Me.cmdCheckForDuplicateProducts.UseVisualStyleBackColor = True
        '
        'cmdRefreshDatabase
        '
        Me.cmdRefreshDatabase.Location = New System.Drawing.Point(12, 162)
        Me.cmdRefreshDatabase.Name = "cmdRefreshDatabase"
        Me.cmdRefreshDatabase.Size = New System.Drawing.Size(148, 36)
        Me.cmdRefreshDatabase.TabIndex = 3
        Me.cmdRefreshDatabase.Text = "Refresh Database"
        Me.cmdRefreshDatabase.UseVisualStyleBackColor = True
        '
        'cmdFileExit
        '
        Me.cmdFileExit.Location = New System.Drawing.Point(12, 208)
        Me.cmdFileExit.Name = "cmdFileExit"
        Me.cmdFileExit.Size = New System.Drawing.Size(148, 36)
        Me.cmdFileExit.TabIndex = 4
        Me.cmdFileExit.Text = "Exit"
        Me.cmdFileExit.UseVisualStyleBackColor = True
        '
        'OleDbConnection1
        '
        ' The connection string is set by OpenDatabase from the chosen .cdb file.
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic], [PrimaryKey] FROM Reactions"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Reactions ([Reaction Name], [Date], [Input Grams], [No of Reactants], [InputGrams Index], [Input mLs not Grms], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label], [Moles Label], [Reaction No], [Find No], [Experimental], [ExperimentalRTF], [Notebook Number], [Page Number], [Subject], [Project Number], [Format String2], [Graphic], [Graphic_Picture], [PrintPageBreakAfterReactants], [PrintPageBreakAfterProducts], [PrintPageBreakAfterGraphic], [PrintPageBreakAfterGraphic_Picture], [PrintPageBreakAfterExperimental], [HeightForExpGraphic]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.Date, 0, "Date"),  _
            New System.Data.OleDb.OleDbParameter("Input_Grams", System.Data.OleDb.OleDbType.VarWChar, 50, "Input Grams"),  _
            New System.Data.OleDb.OleDbParameter("No_of_Reactants", System.Data.OleDb.OleDbType.SmallInt, 0, "No of Reactants"),  _
            New System.Data.OleDb.OleDbParameter("InputGrams_Index", System.Data.OleDb.OleDbType.SmallInt, 0, "InputGrams Index"),  _
            New System.Data.OleDb.OleDbParameter("Input_mLs_not_Grms", System.Data.OleDb.OleDbType.SmallInt, 0, "Input mLs not Grms"),  _
            New System.Data.OleDb.OleDbParameter("No_of_Products", System.Data.OleDb.OleDbType.SmallInt, 0, "No of Products"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Reactant SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Solvent SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Density_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Density SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Weight_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Weight Label"),  _
            New System.Data.OleDb.OleDbParameter("Volume_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Volume Label"),  _
            New System.Data.OleDb.OleDbParameter("Moles_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Moles Label"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_No", System.Data.OleDb.OleDbType.Integer, 0, "Reaction No"),  _
            New System.Data.OleDb.OleDbParameter("Find_No", System.Data.OleDb.OleDbType.SmallInt, 0, "Find No"),  _
            New System.Data.OleDb.OleDbParameter("Experimental", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Experimental"),  _
            New System.Data.OleDb.OleDbParameter("ExperimentalRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "ExperimentalRTF"),  _
            New System.Data.OleDb.OleDbParameter("Notebook_Number", System.Data.OleDb.OleDbType.VarWChar, 30, "Notebook Number"),  _
            New System.Data.OleDb.OleDbParameter("Page_Number", System.Data.OleDb.OleDbType.Integer, 0, "Page Number"),  _
            New System.Data.OleDb.OleDbParameter("Subject", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Subject"),  _
            New System.Data.OleDb.OleDbParameter("Project_Number", System.Data.OleDb.OleDbType.VarWChar, 100, "Project Number"),  _
            New System.Data.OleDb.OleDbParameter("Format_String2", System.Data.OleDb.OleDbType.VarWChar, 100, "Format String2"),  _
            New System.Data.OleDb.OleDbParameter("Graphic", System.Data.OleDb.OleDbType.LongVarBinary, 0, "Graphic"),  _
            New System.Data.OleDb.OleDbParameter("Graphic_Picture", System.Data.OleDb.OleDbType.LongVarBinary, 0, "Graphic_Picture"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterReactants", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterReactants"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterProducts", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterProducts"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterGraphic", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterGraphic"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterGraphic_Picture", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterGraphic_Picture"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterExperimental", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterExperimental"),  _
            New System.Data.OleDb.OleDbParameter("HeightForExpGraphic", System.Data.OleDb.OleDbType.SmallInt, 0, "HeightForExpGraphic")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Reactions SET [Reaction Name] = ?, [Date] = ?, [Input Grams] = ?, [No of Reactants] = ?, [InputGrams Index] = ?, [Input mLs not Grms] = ?, [No of Products] = ?, [Reactant SigFig] = ?, [Solvent SigFig] = ?, [Density SigFig] = ?, [Weight Label] = ?, [Volume Label] = ?, [Moles Label] = ?, [Reaction No] = ?, [Find No] = ?, [Experimental] = ?, [ExperimentalRTF] = ?, [Notebook Number] = ?, [Page Number] = ?, [Subject] = ?, [Project Number] = ?, [Format String2] = ?, [Graphic] = ?, [Graphic_Picture] = ?, [PrintPageBreakAfterReactants] = ?, [PrintPageBreakAfterProducts] = ?, [PrintPageBreakAfterGraphic] = ?, [PrintPageBreakAfterGraphic_Picture] = ?, [PrintPageBreakAfterExperimental] = ?, [HeightForExpGraphic] = ? WHERE ([PrimaryKey] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.Date, 0, "Date"),  _
            New System.Data.OleDb.OleDbParameter("Input_Grams", System.Data.OleDb.OleDbType.VarWChar, 50, "Input Grams"),  _
            New System.Data.OleDb.OleDbParameter("No_of_Reactants", System.Data.OleDb.OleDbType.SmallInt, 0, "No of Reactants"),  _
            New System.Data.OleDb.OleDbParameter("InputGrams_Index", System.Data.OleDb.OleDbType.SmallInt, 0, "InputGrams Index"),  _
            New System.Data.OleDb.OleDbParameter("Input_mLs_not_Grms", System.Data.OleDb.OleDbType.SmallInt, 0, "Input mLs not Grms"),  _
            New System.Data.OleDb.OleDbParameter("No_of_Products", System.Data.OleDb.OleDbType.SmallInt, 0, "No of Products"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Reactant SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Solvent SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Density_SigFig", System.Data.OleDb.OleDbType.SmallInt, 0, "Density SigFig"),  _
            New System.Data.OleDb.OleDbParameter("Weight_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Weight Label"),  _
            New System.Data.OleDb.OleDbParameter("Volume_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Volume Label"),  _
            New System.Data.OleDb.OleDbParameter("Moles_Label", System.Data.OleDb.OleDbType.SmallInt, 0, "Moles Label"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_No", System.Data.OleDb.OleDbType.Integer, 0, "Reaction No"),  _
            New System.Data.OleDb.OleDbParameter("Find_No", System.Data.OleDb.OleDbType.SmallInt, 0, "Find No"),  _
            New System.Data.OleDb.OleDbParameter("Experimental", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Experimental"),  _
            New System.Data.OleDb.OleDbParameter("ExperimentalRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "ExperimentalRTF"),  _
            New System.Data.OleDb.OleDbParameter("Notebook_Number", System.Data.OleDb.OleDbType.VarWChar, 30, "Notebook Number"),  _
            New System.Data.OleDb.OleDbParameter("Page_Number", System.Data.OleDb.OleDbType.Integer, 0, "Page Number"),  _
            New System.Data.OleDb.OleDbParameter("Subject", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Subject"),  _
            New System.Data.OleDb.OleDbParameter("Project_Number", System.Data.OleDb.OleDbType.VarWChar, 100, "Project Number"),  _
            New System.Data.OleDb.OleDbParameter("Format_String2", System.Data.OleDb.OleDbType.VarWChar, 100, "Format String2"),  _
            New System.Data.OleDb.OleDbParameter("Graphic", System.Data.OleDb.OleDbType.LongVarBinary, 0, "Graphic"),  _
            New System.Data.OleDb.OleDbParameter("Graphic_Picture", System.Data.OleDb.OleDbType.LongVarBinary, 0, "Graphic_Picture"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterReactants", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterReactants"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterProducts", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterProducts"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterGraphic", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterGraphic"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterGraphic_Picture", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterGraphic_Picture"),  _
            New System.Data.OleDb.OleDbParameter("PrintPageBreakAfterExperimental", System.Data.OleDb.OleDbType.SmallInt, 0, "PrintPageBreakAfterExperimental"),  _
            New System.Data.OleDb.OleDbParameter("HeightForExpGraphic", System.Data.OleDb.OleDbType.SmallInt, 0, "HeightForExpGraphic"),  _
            New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Reactions WHERE ([PrimaryKey] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDA_Reactions
        '
        Me.OleDbDA_Reactions.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDA_Reactions.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDA_Reactions.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDA_Reactions.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Reactions")})
        Me.OleDbDA_Reactions.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [Reaction Name], [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Equivalents], [Density], [Dens Conc Wt], [Solvent Vol], [Bind Solvent], [Bind to Reactant], [Solvent Name], [Solvent Factor], [Mole Weight], [millimoles], [milliliters], [grams], [Solvent VolWt of Sol], [Density of Solution], [VolWt of Solution], [Solvent Density], [Include Reactant Volume], [Include Solvent Volume], [Include Reactant Weight], [Include Solvent Weight], [Reactant Number], [PrimaryKey], [Reaction PrimaryKey] FROM Reactants"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Reactants ([Reaction Name], [Reactant Name], [Emp Formula], [Emp FormulaRTF], [Equivalents], [Density], [Dens Conc Wt], [Solvent Vol], [Bind Solvent], [Bind to Reactant], [Solvent Name], [Solvent Factor], [Mole Weight], [millimoles], [milliliters], [grams], [Solvent VolWt of Sol], [Density of Solution], [VolWt of Solution], [Solvent Density], [Include Reactant Volume], [Include Solvent Volume], [Include Reactant Weight], [Include Solvent Weight], [Reactant Number], [Reaction PrimaryKey]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_Name", System.Data.OleDb.OleDbType.VarWChar, 100, "Reactant Name"),  _
            New System.Data.OleDb.OleDbParameter("Emp_Formula", System.Data.OleDb.OleDbType.VarWChar, 30, "Emp Formula"),  _
            New System.Data.OleDb.OleDbParameter("Emp_FormulaRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Emp FormulaRTF"),  _
            New System.Data.OleDb.OleDbParameter("Equivalents", System.Data.OleDb.OleDbType.VarWChar, 50, "Equivalents"),  _
            New System.Data.OleDb.OleDbParameter("Density", System.Data.OleDb.OleDbType.VarWChar, 50, "Density"),  _
            New System.Data.OleDb.OleDbParameter("Dens_Conc_Wt", System.Data.OleDb.OleDbType.SmallInt, 0, "Dens Conc Wt"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Vol", System.Data.OleDb.OleDbType.VarWChar, 50, "Solvent Vol"),  _
            New System.Data.OleDb.OleDbParameter("Bind_Solvent", System.Data.OleDb.OleDbType.SmallInt, 0, "Bind Solvent"),  _
            New System.Data.OleDb.OleDbParameter("Bind_to_Reactant", System.Data.OleDb.OleDbType.SmallInt, 0, "Bind to Reactant"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Name", System.Data.OleDb.OleDbType.VarWChar, 255, "Solvent Name"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Factor", System.Data.OleDb.OleDbType.Single, 0, "Solvent Factor"),  _
            New System.Data.OleDb.OleDbParameter("Mole_Weight", System.Data.OleDb.OleDbType.Double, 0, "Mole Weight"),  _
            New System.Data.OleDb.OleDbParameter("millimoles", System.Data.OleDb.OleDbType.Single, 0, "millimoles"),  _
            New System.Data.OleDb.OleDbParameter("milliliters", System.Data.OleDb.OleDbType.Single, 0, "milliliters"),  _
            New System.Data.OleDb.OleDbParameter("grams", System.Data.OleDb.OleDbType.Single, 0, "grams"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_VolWt_of_Sol", System.Data.OleDb.OleDbType.SmallInt, 0, "Solvent VolWt of Sol"),  _
            New System.Data.OleDb.OleDbParameter("Density_of_Solution", System.Data.OleDb.OleDbType.VarWChar, 50, "Density of Solution"),  _
            New System.Data.OleDb.OleDbParameter("VolWt_of_Solution", System.Data.OleDb.OleDbType.Single, 0, "VolWt of Solution"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Density", System.Data.OleDb.OleDbType.VarWChar, 50, "Solvent Density"),  _
            New System.Data.OleDb.OleDbParameter("Include_Reactant_Volume", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Reactant Volume"),  _
            New System.Data.OleDb.OleDbParameter("Include_Solvent_Volume", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Solvent Volume"),  _
            New System.Data.OleDb.OleDbParameter("Include_Reactant_Weight", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Reactant Weight"),  _
            New System.Data.OleDb.OleDbParameter("Include_Solvent_Weight", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Solvent Weight"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_Number", System.Data.OleDb.OleDbType.SmallInt, 0, "Reactant Number"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_PrimaryKey", System.Data.OleDb.OleDbType.Integer, 0, "Reaction PrimaryKey")})
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Reactants SET [Reaction Name] = ?, [Reactant Name] = ?, [Emp Formula] = ?, [Emp FormulaRTF] = ?, [Equivalents] = ?, [Density] = ?, [Dens Conc Wt] = ?, [Solvent Vol] = ?, [Bind Solvent] = ?, [Bind to Reactant] = ?, [Solvent Name] = ?, [Solvent Factor] = ?, [Mole Weight] = ?, [millimoles] = ?, [milliliters] = ?, [grams] = ?, [Solvent VolWt of Sol] = ?, [Density of Solution] = ?, [VolWt of Solution] = ?, [Solvent Density] = ?, [Include Reactant Volume] = ?, [Include Solvent Volume] = ?, [Include Reactant Weight] = ?, [Include Solvent Weight] = ?, [Reactant Number] = ?, [Reaction PrimaryKey] = ? WHERE ([PrimaryKey] = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_Name", System.Data.OleDb.OleDbType.VarWChar, 100, "Reactant Name"),  _
            New System.Data.OleDb.OleDbParameter("Emp_Formula", System.Data.OleDb.OleDbType.VarWChar, 30, "Emp Formula"),  _
            New System.Data.OleDb.OleDbParameter("Emp_FormulaRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Emp FormulaRTF"),  _
            New System.Data.OleDb.OleDbParameter("Equivalents", System.Data.OleDb.OleDbType.VarWChar, 50, "Equivalents"),  _
            New System.Data.OleDb.OleDbParameter("Density", System.Data.OleDb.OleDbType.VarWChar, 50, "Density"),  _
            New System.Data.OleDb.OleDbParameter("Dens_Conc_Wt", System.Data.OleDb.OleDbType.SmallInt, 0, "Dens Conc Wt"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Vol", System.Data.OleDb.OleDbType.VarWChar, 50, "Solvent Vol"),  _
            New System.Data.OleDb.OleDbParameter("Bind_Solvent", System.Data.OleDb.OleDbType.SmallInt, 0, "Bind Solvent"),  _
            New System.Data.OleDb.OleDbParameter("Bind_to_Reactant", System.Data.OleDb.OleDbType.SmallInt, 0, "Bind to Reactant"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Name", System.Data.OleDb.OleDbType.VarWChar, 255, "Solvent Name"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Factor", System.Data.OleDb.OleDbType.Single, 0, "Solvent Factor"),  _
            New System.Data.OleDb.OleDbParameter("Mole_Weight", System.Data.OleDb.OleDbType.Double, 0, "Mole Weight"),  _
            New System.Data.OleDb.OleDbParameter("millimoles", System.Data.OleDb.OleDbType.Single, 0, "millimoles"),  _
            New System.Data.OleDb.OleDbParameter("milliliters", System.Data.OleDb.OleDbType.Single, 0, "milliliters"),  _
            New System.Data.OleDb.OleDbParameter("grams", System.Data.OleDb.OleDbType.Single, 0, "grams"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_VolWt_of_Sol", System.Data.OleDb.OleDbType.SmallInt, 0, "Solvent VolWt of Sol"),  _
            New System.Data.OleDb.OleDbParameter("Density_of_Solution", System.Data.OleDb.OleDbType.VarWChar, 50, "Density of Solution"),  _
            New System.Data.OleDb.OleDbParameter("VolWt_of_Solution", System.Data.OleDb.OleDbType.Single, 0, "VolWt of Solution"),  _
            New System.Data.OleDb.OleDbParameter("Solvent_Density", System.Data.OleDb.OleDbType.VarWChar, 50, "Solvent Density"),  _
            New System.Data.OleDb.OleDbParameter("Include_Reactant_Volume", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Reactant Volume"),  _
            New System.Data.OleDb.OleDbParameter("Include_Solvent_Volume", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Solvent Volume"),  _
            New System.Data.OleDb.OleDbParameter("Include_Reactant_Weight", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Reactant Weight"),  _
            New System.Data.OleDb.OleDbParameter("Include_Solvent_Weight", System.Data.OleDb.OleDbType.SmallInt, 0, "Include Solvent Weight"),  _
            New System.Data.OleDb.OleDbParameter("Reactant_Number", System.Data.OleDb.OleDbType.SmallInt, 0, "Reactant Number"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_PrimaryKey", System.Data.OleDb.OleDbType.Integer, 0, "Reaction PrimaryKey"),  _
            New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Reactants WHERE ([PrimaryKey] = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDA_Reactants
        '
        Me.OleDbDA_Reactants.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDA_Reactants.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDA_Reactants.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDA_Reactants.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Reactants")})
        Me.OleDbDA_Reactants.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT [Reaction Name], [Prod Name], [Prod EmpFormula], [Prod EmpFormulaRTF], [Prod Mol Wt], [Amount], [Equivalents], [Prod mmoles], [Yield], [Theo Yield], [Product Number], [PrimaryKey], [Reaction PrimaryKey] FROM Products"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO Products ([Reaction Name], [Prod Name], [Prod EmpFormula], [Prod EmpFormulaRTF], [Prod Mol Wt], [Amount], [Equivalents], [Prod mmoles], [Yield], [Theo Yield], [Product Number], [Reaction PrimaryKey]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Prod_Name", System.Data.OleDb.OleDbType.VarWChar, 100, "Prod Name"),  _
            New System.Data.OleDb.OleDbParameter("Prod_EmpFormula", System.Data.OleDb.OleDbType.VarWChar, 30, "Prod EmpFormula"),  _
            New System.Data.OleDb.OleDbParameter("Prod_EmpFormulaRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Prod EmpFormulaRTF"),  _
            New System.Data.OleDb.OleDbParameter("Prod_Mol_Wt", System.Data.OleDb.OleDbType.Double, 0, "Prod Mol Wt"),  _
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Single, 0, "Amount"),  _
            New System.Data.OleDb.OleDbParameter("Equivalents", System.Data.OleDb.OleDbType.VarWChar, 50, "Equivalents"),  _
            New System.Data.OleDb.OleDbParameter("Prod_mmoles", System.Data.OleDb.OleDbType.Single, 0, "Prod mmoles"),  _
            New System.Data.OleDb.OleDbParameter("Yield", System.Data.OleDb.OleDbType.Single, 0, "Yield"),  _
            New System.Data.OleDb.OleDbParameter("Theo_Yield", System.Data.OleDb.OleDbType.Single, 0, "Theo Yield"),  _
            New System.Data.OleDb.OleDbParameter("Product_Number", System.Data.OleDb.OleDbType.SmallInt, 0, "Product Number"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_PrimaryKey", System.Data.OleDb.OleDbType.Integer, 0, "Reaction PrimaryKey")})
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE Products SET [Reaction Name] = ?, [Prod Name] = ?, [Prod EmpFormula] = ?, [Prod EmpFormulaRTF] = ?, [Prod Mol Wt] = ?, [Amount] = ?, [Equivalents] = ?, [Prod mmoles] = ?, [Yield] = ?, [Theo Yield] = ?, [Product Number] = ?, [Reaction PrimaryKey] = ? WHERE ([PrimaryKey] = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Reaction_Name", System.Data.OleDb.OleDbType.VarWChar, 30, "Reaction Name"),  _
            New System.Data.OleDb.OleDbParameter("Prod_Name", System.Data.OleDb.OleDbType.VarWChar, 100, "Prod Name"),  _
            New System.Data.OleDb.OleDbParameter("Prod_EmpFormula", System.Data.OleDb.OleDbType.VarWChar, 30, "Prod EmpFormula"),  _
            New System.Data.OleDb.OleDbParameter("Prod_EmpFormulaRTF", System.Data.OleDb.OleDbType.LongVarWChar, 536870910, "Prod EmpFormulaRTF"),  _
            New System.Data.OleDb.OleDbParameter("Prod_Mol_Wt", System.Data.OleDb.OleDbType.Double, 0, "Prod Mol Wt"),  _
            New System.Data.OleDb.OleDbParameter("Amount", System.Data.OleDb.OleDbType.Single, 0, "Amount"),  _
            New System.Data.OleDb.OleDbParameter("Equivalents", System.Data.OleDb.OleDbType.VarWChar, 50, "Equivalents"),  _
            New System.Data.OleDb.OleDbParameter("Prod_mmoles", System.Data.OleDb.OleDbType.Single, 0, "Prod mmoles"),  _
            New System.Data.OleDb.OleDbParameter("Yield", System.Data.OleDb.OleDbType.Single, 0, "Yield"),  _
            New System.Data.OleDb.OleDbParameter("Theo_Yield", System.Data.OleDb.OleDbType.Single, 0, "Theo Yield"),  _
            New System.Data.OleDb.OleDbParameter("Product_Number", System.Data.OleDb.OleDbType.SmallInt, 0, "Product Number"),  _
            New System.Data.OleDb.OleDbParameter("Reaction_PrimaryKey", System.Data.OleDb.OleDbType.Integer, 0, "Reaction PrimaryKey"),  _
            New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM Products WHERE ([PrimaryKey] = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_PrimaryKey", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PrimaryKey", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbDA_Products
        '
        Me.OleDbDA_Products.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDA_Products.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDA_Products.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDA_Products.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Products")})
        Me.OleDbDA_Products.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'DatabaseRepairForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 690)
        Me.Controls.Add(Me.gbxTools)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.lblNoOfProductRecords)
        Me.Controls.Add(Me.lblNoOfReactantRecords)
        Me.Controls.Add(Me.lblNoOfReactionRecords)
        Me.Controls.Add(Me.dbgProductsGrid)
        Me.Controls.Add(Me.lblzProductsTable)
        Me.Controls.Add(Me.dbgReactantsGrid)
        Me.Controls.Add(Me.lblzReactantsTable)
        Me.Controls.Add(Me.dbgReactionsGrid)
        Me.Controls.Add(Me.lblzReactionsTable)
        Me.Controls.Add(Me.MainMenu)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "DatabaseRepairForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GALRIDEX Database Repair"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        CType(Me.dbgReactionsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbgReactantsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbgProductsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReactantsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dataset_RxnReacPro1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxTools.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
