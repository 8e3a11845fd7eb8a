' The main window's layout: menus, page toolbar, record panels, hidden helpers, components.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiOpeningForm))
        Me.ilstGeneralImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ilstGeneralImages2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ilstReactantsPages = New System.Windows.Forms.ImageList(Me.components)
        Me.ilstProductsPages = New System.Windows.Forms.ImageList(Me.components)
        Me.ilstPages = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrMoveClickDelay = New System.Windows.Forms.Timer(Me.components)
        Me.tmrOpenUpgradeDB = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBackupRestore = New System.Windows.Forms.Timer(Me.components)
        Me.ttpToolTipMainForm = New System.Windows.Forms.ToolTip(Me.components)
        Me.dlgOpenDatabase = New System.Windows.Forms.OpenFileDialog()
        Me.dlgNewSaveDatabase = New System.Windows.Forms.SaveFileDialog()
        Me.dlgFolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.dlgPrintDialog = New System.Windows.Forms.PrintDialog()
        Me.dlgPageSetupDialog = New System.Windows.Forms.PageSetupDialog()
        Me.dlgPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintForm1 = New BrariRen.Windows.Forms.PrintForm()
        Me.PrintRichTextBox1 = New BrariRen.Windows.Forms.PrintRichTextBox()
        Me.dlgTMGPrintPreview = New BrariRen.Windows.Forms.PrintPreviewDialog()
        Me.PrintPreviewDialog1 = New BrariRen.Windows.Forms.PrintPreviewDialog()
        Me.DsRxnReaPro_SQL_500_DataSet = New Galridex.dsRxnReaPro_SQL_500_DataSet()
        Me.ReactionsBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReactionsTableAdapter = New Galridex.dsRxnReaPro_SQL_500_DataSetTableAdapters.ReactionsTableAdapter()
        Me.MaterialsListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Materials_ListTableAdapter = New Galridex.dsMaterialsList_SQL_500_DataSetTableAdapters.Materials_ListTableAdapter()
        Me.DsRxnReaPro_SQL_504_Dataset1 = New Galridex.dsRxnReaPro_SQL_504_Dataset()
        Me.ReactionsTableAdapter1 = New Galridex.dsRxnReaPro_SQL_504_DatasetTableAdapters.ReactionsTableAdapter()
        Me.DsMaterialsList_SQL_504_Dataset1 = New Galridex.dsMaterialsList_SQL_504_Dataset()
        Me.Materials_ListTableAdapter1 = New Galridex.dsMaterialsList_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter()
        Me.DsStatus_SQL_504_Dataset1 = New Galridex.dsStatus_SQL_504_Dataset()
        Me.DsHeaderFooter_SQL_504_Dataset1 = New Galridex.dsHeaderFooter_SQL_504_Dataset()
        Me.DsSearch_SQL_504_Dataset1 = New Galridex.dsSearch_SQL_504_Dataset()
        Me.mnsGalridexMainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnsFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileOpenDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileNewDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsNewDatabaseFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileCloseDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileBackupDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileRestoreDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileDatabaseRepair = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileExportRecords = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsFileSetConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileReadConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSaveConfiguration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSystemDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileUserDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileCurrentDBDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsFilePageSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFilePrintHeader = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFilePrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileLaunchApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsFileNameList1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileNameList2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileNameList3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileNameList4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFileSep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsEditCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsEditCopyAllReas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyAllPros = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyReactant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditPasteReactant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditPasteProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyAllReasSimple = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyAllProsSimple = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditPasteProdInSubject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyExperimentalText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyExperimentalTextAndGraphics = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyReaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyGraphic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsEditClearAllPages = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditClearAllData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsEditExpandBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSignificantFigures = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditInsertCurrentDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditToggleExponential = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSolver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditClearReactant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditInsertReactant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditClearProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditInsertProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditInputSolventVolume = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditManualMWInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditToggelSubscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditToggleSuperscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditReplace = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataCon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConMoveFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConMovePrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConMoveNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConMoveLast = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConRecordNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsDataConAddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConRestoreReactants = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsDataConFindRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConFindFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConFindPrev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConFindNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConFindLast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsDataConShowRecordList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsDataConShowFindListTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnstInsertGreekLetter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekAlpha = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekBeta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekGamma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekDelta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekEpsilon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekZeta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekEta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekTheta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekIota = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekKapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekLambda = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekMu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekNu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekXi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekOmicron = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekPi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekRho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekSigma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekTau = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekUpsilon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekPhi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekChi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekPsi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekOmega = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsAlpha = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsBeta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsGamma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsDelta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsEpsilon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsZeta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsEta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsTheta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsIota = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsKapa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsLambda = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsMu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsNu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsXi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsOmicron = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsPi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsRho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsSigma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsTau = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsUpsilon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsPhi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsChi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsPsi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertGreekCapsOmega = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathDivision = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathApproximate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathPlusMinus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathInfinity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathIntegral = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathPartialDiff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathIncrement = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathSummation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathNotEqual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathLessThenEqual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathGreaterThenEqual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMathPerMil = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath1_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath1_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath3_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath5_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath3_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMath7_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDagger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDoubleDagger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscElipse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDoubleEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDegrees = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscRegistered = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscCopyright = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscTrademark = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscCareOf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscSection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscBrokenBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscCent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscPound = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscEuro = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscCurrency = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscYen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscFrFranc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscLira = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscPeseta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscNewSheqel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertMiscDong = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsMaterials = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsMaterialsAddToList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsMaterialsUseList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsMaterialsViewListAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewAddReactantsPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewAddProductsPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewExperimental = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewReaction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewGraphic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsViewRemoveReactantsPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsViewRemoveProductsPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabels = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsDensConcWt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsDensConcWt_Density = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsDensConcWt_Concentration = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsDensConcWt_WeightPercent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsWeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsWeight_Grams = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsWeight_Kilograms = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsWeight_Pounds = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsVolume = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsVolume_Milliliters = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsVolume_Liters = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsVolume_Gallons = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsMoles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsMoles_Millimoles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsMoles_Moles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolutionSolvent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolutionSolvent_Solution = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolutionSolvent_Solvent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolventVolumeWeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolventVolumeWeight_Volume = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsLabelsSolventVolumeWeight_Weight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSpellCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSpellCheckOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSpellCheckDictionaries = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsSolutionByDilutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsSolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsElementalAnalysis = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsToolsShowTotalVolume = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsShowTotalWeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsGreenChemistry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsToolsQueryBuilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsShowSearchLists = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsSaveFindSearchList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsToolsReadFindSearchList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsWindowArrangeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsWindowCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsWindowTileChildrenVertically = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsWindowTileChildrenHorizontally = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsHelpGalridexHelpIndex = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsHelpDatabaseStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsHelpAboutGalridex = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbsPages = New System.Windows.Forms.ToolStrip()
        Me.tsbDropReactantPg1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsbDropProductPg1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.tbsButtonExperimental = New System.Windows.Forms.ToolStripButton()
        Me.tbsButtonReaction = New System.Windows.Forms.ToolStripButton()
        Me.tbsButtonGraphic = New System.Windows.Forms.ToolStripButton()
        Me.tsbDropReactantPg2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropReactantPg9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDropProductPg9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlDataControl = New System.Windows.Forms.Panel()
        Me.pnlCommonData = New System.Windows.Forms.Panel()
        Me.lblzRecordName = New System.Windows.Forms.Label()
        Me.etbRxnName = New ExpandTextBox.ExpandTextBox()
        Me.lblzDate = New System.Windows.Forms.Label()
        Me.txtDateFormated = New System.Windows.Forms.TextBox()
        Me.picCalIcon = New System.Windows.Forms.PictureBox()
        Me.lblToday = New System.Windows.Forms.Label()
        Me.lblAddEditMode = New System.Windows.Forms.Label()
        Me.lblNoOfReactants = New System.Windows.Forms.Label()
        Me.lblNoOfProducts = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdMoveFirst = New System.Windows.Forms.Button()
        Me.cmdMovePrev = New System.Windows.Forms.Button()
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.cmdMoveNext = New System.Windows.Forms.Button()
        Me.cmdMoveLast = New System.Windows.Forms.Button()
        Me.cmdRecNum = New System.Windows.Forms.Button()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdRestore = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.txtTextToFind = New System.Windows.Forms.TextBox()
        Me.cmdFindFirst = New System.Windows.Forms.Button()
        Me.cmdFindPrev = New System.Windows.Forms.Button()
        Me.lblFindNav = New System.Windows.Forms.Label()
        Me.cmdFindNext = New System.Windows.Forms.Button()
        Me.cmdFindLast = New System.Windows.Forms.Button()
        Me.cmdUseList = New System.Windows.Forms.Button()
        Me.cmdAddList = New System.Windows.Forms.Button()
        Me.cmdSearchList = New System.Windows.Forms.Button()
        Me.cmdToggleFormat = New System.Windows.Forms.Button()
        Me.lblzFind_SearchListDescrition = New System.Windows.Forms.Label()
        Me.pgbProgressBar = New System.Windows.Forms.ProgressBar()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtPageNumber = New System.Windows.Forms.TextBox()
        Me.cmdKeyBoardMoveFirst = New System.Windows.Forms.Button()
        Me.cmdKeyBoardMovePrev = New System.Windows.Forms.Button()
        Me.cmdKeyBoardMoveNext = New System.Windows.Forms.Button()
        Me.cmdKeyBoardMoveLast = New System.Windows.Forms.Button()
        Me.cmdGotFocus = New System.Windows.Forms.Button()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.cmdTest2 = New System.Windows.Forms.Button()
        Me.cmdTest3 = New System.Windows.Forms.Button()
        Me.lblzNotebookNumber = New System.Windows.Forms.Label()
        Me.etbNotebookNumber = New ExpandTextBox.ExpandTextBox()
        Me.lblzPageNumber = New System.Windows.Forms.Label()
        Me.txtPgeNumberFormated = New System.Windows.Forms.TextBox()
        Me.lblzProjectNumber = New System.Windows.Forms.Label()
        Me.etbProjectNumber = New ExpandTextBox.ExpandTextBox()
        Me.lblzSubject = New System.Windows.Forms.Label()
        Me.etbSubject = New ExpandTextBox.ExpandTextBox()
        Me.cmdEnableDataControl = New System.Windows.Forms.Button()
        Me.txConTemp = New TXTextControl.TextControl()
        Me.wspAxWSpell1 = New AxWSPELLLib.AxWSpell()
        Me.rtbPrintLayout = New System.Windows.Forms.RichTextBox()
        Me.rtbHeader = New System.Windows.Forms.RichTextBox()
        Me.rtbFooter = New System.Windows.Forms.RichTextBox()
        Me.mnsGalridexMainMenu.SuspendLayout()
        Me.tlbsPages.SuspendLayout()
        Me.pnlDataControl.SuspendLayout()
        Me.pnlCommonData.SuspendLayout()
        CType(Me.picCalIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRxnReaPro_SQL_500_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRxnReaPro_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMaterialsList_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsStatus_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsHeaderFooter_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSearch_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReactionsBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaterialsListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ilstGeneralImages
        '
        Me.ilstGeneralImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstGeneralImages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstGeneralImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images0"), System.Drawing.Image))
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images1"), System.Drawing.Image))
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images2"), System.Drawing.Image))
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images3"), System.Drawing.Image))
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images4"), System.Drawing.Image))
        Me.ilstGeneralImages.Images.Add(CType(resources.GetObject("ilstGeneralImages.Images5"), System.Drawing.Image))
        '
        'ilstGeneralImages2
        '
        Me.ilstGeneralImages2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstGeneralImages2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstGeneralImages2.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstGeneralImages2.Images.Add(CType(resources.GetObject("ilstGeneralImages2.Images0"), System.Drawing.Image))
        Me.ilstGeneralImages2.Images.Add(CType(resources.GetObject("ilstGeneralImages2.Images1"), System.Drawing.Image))
        '
        'ilstReactantsPages
        '
        Me.ilstReactantsPages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstReactantsPages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstReactantsPages.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images0"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images1"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images2"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images3"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images4"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images5"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images6"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images7"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images8"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images9"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images10"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images11"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images12"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images13"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images14"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images15"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images16"), System.Drawing.Image))
        Me.ilstReactantsPages.Images.Add(CType(resources.GetObject("ilstReactantsPages.Images17"), System.Drawing.Image))
        '
        'ilstProductsPages
        '
        Me.ilstProductsPages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstProductsPages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstProductsPages.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images0"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images1"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images2"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images3"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images4"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images5"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images6"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images7"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images8"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images9"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images10"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images11"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images12"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images13"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images14"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images15"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images16"), System.Drawing.Image))
        Me.ilstProductsPages.Images.Add(CType(resources.GetObject("ilstProductsPages.Images17"), System.Drawing.Image))
        '
        'ilstPages
        '
        Me.ilstPages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstPages.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilstPages.TransparentColor = System.Drawing.Color.Transparent
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images0"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images1"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images2"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images3"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images4"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images5"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images6"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images7"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images8"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images9"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images10"), System.Drawing.Image))
        Me.ilstPages.Images.Add(CType(resources.GetObject("ilstPages.Images11"), System.Drawing.Image))
        '
        'tmrMoveClickDelay
        '
        Me.tmrMoveClickDelay.Interval = 300
        '
        'tmrOpenUpgradeDB
        '
        Me.tmrOpenUpgradeDB.Interval = 3000
        '
        'tmrBackupRestore
        '
        Me.tmrBackupRestore.Enabled = True
        Me.tmrBackupRestore.Interval = 60000
        '
        'dlgOpenDatabase
        '
        Me.dlgOpenDatabase.Filter = "GALRIDEX Databases (*.mdf)|*.mdf|All Files (*.*)|*.*"
        '
        'dlgNewSaveDatabase
        '
        Me.dlgNewSaveDatabase.Filter = "GALRIDEX Databases (*.mdf)|*.mdf|All Files (*.*)|*.*"
        '
        'dlgPrintDialog
        '
        Me.dlgPrintDialog.Document = Me.PrintRichTextBox1
        Me.dlgPrintDialog.UseEXDialog = True
        '
        'dlgPageSetupDialog
        '
        Me.dlgPageSetupDialog.Document = Me.PrintRichTextBox1
        '
        'dlgPrintPreviewDialog
        '
        Me.dlgPrintPreviewDialog.Document = Me.PrintDocument1
        '
        'PrintForm1
        '
        Me.PrintForm1.BodyContainer = Me.rtbPrintLayout
        Me.PrintForm1.HeaderContainer = Me.rtbHeader
        Me.PrintForm1.FooterContainer = Me.rtbFooter
        '
        'PrintRichTextBox1
        '
        Me.PrintRichTextBox1.RichTextBox = Me.rtbPrintLayout
        '
        'dlgTMGPrintPreview
        '
        Me.dlgTMGPrintPreview.Document = Me.PrintRichTextBox1
        Me.dlgTMGPrintPreview.Name = "dlgTMGPrintPreview"
        Me.dlgTMGPrintPreview.Text = "GALRIDEX Print Preview"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintForm1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Text = "GALRIDEX Print Preview"
        '
        'DsRxnReaPro_SQL_500_DataSet
        '
        Me.DsRxnReaPro_SQL_500_DataSet.DataSetName = "dsRxnReaPro_SQL_500_DataSet"
        Me.DsRxnReaPro_SQL_500_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsRxnReaPro_SQL_504_Dataset1
        '
        Me.DsRxnReaPro_SQL_504_Dataset1.DataSetName = "dsRxnReaPro_SQL_504_Dataset"
        Me.DsRxnReaPro_SQL_504_Dataset1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsMaterialsList_SQL_504_Dataset1
        '
        Me.DsMaterialsList_SQL_504_Dataset1.DataSetName = "dsMaterialsList_SQL_504_Dataset"
        Me.DsMaterialsList_SQL_504_Dataset1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsStatus_SQL_504_Dataset1
        '
        Me.DsStatus_SQL_504_Dataset1.DataSetName = "dsStatus_SQL_504_Dataset"
        Me.DsStatus_SQL_504_Dataset1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsHeaderFooter_SQL_504_Dataset1
        '
        Me.DsHeaderFooter_SQL_504_Dataset1.DataSetName = "dsHeaderFooter_SQL_504_Dataset"
        Me.DsHeaderFooter_SQL_504_Dataset1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DsSearch_SQL_504_Dataset1
        '
        Me.DsSearch_SQL_504_Dataset1.DataSetName = "dsSearch_SQL_504_Dataset"
        Me.DsSearch_SQL_504_Dataset1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReactionsBindingSource1
        '
        Me.ReactionsBindingSource1.DataMember = "Reactions"
        Me.ReactionsBindingSource1.DataSource = Me.DsRxnReaPro_SQL_500_DataSet
        '
        'ReactionsTableAdapter
        '
        Me.ReactionsTableAdapter.ClearBeforeFill = True
        '
        'Materials_ListTableAdapter
        '
        Me.Materials_ListTableAdapter.ClearBeforeFill = True
        '
        'ReactionsTableAdapter1
        '
        Me.ReactionsTableAdapter1.ClearBeforeFill = True
        '
        'Materials_ListTableAdapter1
        '
        Me.Materials_ListTableAdapter1.ClearBeforeFill = True
        '
        'MaterialsListBindingSource
        '
        Me.MaterialsListBindingSource.DataMember = "Materials List"
        Me.MaterialsListBindingSource.DataSource = Me.DsMaterialsList_SQL_504_Dataset1
        '
        'mnsGalridexMainMenu
        '
        Me.mnsGalridexMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsFile, Me.mnsEdit, Me.mnsDataCon, Me.mnsInsert, Me.mnsMaterials, Me.ViewToolStripMenuItem, Me.mnsLabels, Me.mnsFormat, Me.mnsSpellCheck, Me.mnsTable, Me.mnsTools, Me.mnsWindow, Me.mnsHelp})
        Me.mnsGalridexMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnsGalridexMainMenu.MdiWindowListItem = Me.mnsWindow
        Me.mnsGalridexMainMenu.Name = "mnsGalridexMainMenu"
        Me.mnsGalridexMainMenu.Size = New System.Drawing.Size(880, 24)
        Me.mnsGalridexMainMenu.TabIndex = 0
        '
        'mnsFile
        '
        Me.mnsFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsFileOpenDatabase, Me.mnsFileNewDatabase, Me.mnsNewDatabaseFolder, Me.mnsFileCloseDatabase, Me.mnsFileBackupDB, Me.mnsFileRestoreDB, Me.mnsFileDatabaseRepair, Me.mnsFileExportRecords, Me.mnsFileSep1, Me.mnsFileSetConfig, Me.mnsFileReadConfig, Me.mnsFileSaveConfiguration, Me.mnsFileSystemDefaults, Me.mnsFileUserDefaults, Me.mnsFileCurrentDBDefaults, Me.mnsFileSep2, Me.mnsFilePageSettings, Me.mnsFilePrintHeader, Me.mnsFilePrintPreview, Me.mnsFilePrint, Me.mnsFileLaunchApp, Me.mnsFileSep3, Me.mnsFileNameList1, Me.mnsFileNameList2, Me.mnsFileNameList3, Me.mnsFileNameList4, Me.mnsFileSep4, Me.mnsFileExit})
        Me.mnsFile.Name = "mnsFile"
        Me.mnsFile.Text = "&File"
        '
        'mnsFileOpenDatabase
        '
        Me.mnsFileOpenDatabase.Name = "mnsFileOpenDatabase"
        Me.mnsFileOpenDatabase.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnsFileOpenDatabase.Text = "&Open Database..."
        '
        'mnsFileNewDatabase
        '
        Me.mnsFileNewDatabase.Name = "mnsFileNewDatabase"
        Me.mnsFileNewDatabase.Text = "&New Database..."
        '
        'mnsNewDatabaseFolder
        '
        Me.mnsNewDatabaseFolder.Name = "mnsNewDatabaseFolder"
        Me.mnsNewDatabaseFolder.Text = "New Database &Folder..."
        '
        'mnsFileCloseDatabase
        '
        Me.mnsFileCloseDatabase.Name = "mnsFileCloseDatabase"
        Me.mnsFileCloseDatabase.Text = "&Close Database"
        '
        'mnsFileBackupDB
        '
        Me.mnsFileBackupDB.Name = "mnsFileBackupDB"
        Me.mnsFileBackupDB.Text = "&Backup Database..."
        '
        'mnsFileRestoreDB
        '
        Me.mnsFileRestoreDB.Name = "mnsFileRestoreDB"
        Me.mnsFileRestoreDB.Text = "R&estore Database..."
        '
        'mnsFileDatabaseRepair
        '
        Me.mnsFileDatabaseRepair.Name = "mnsFileDatabaseRepair"
        Me.mnsFileDatabaseRepair.Text = "Database &Repair..."
        '
        'mnsFileExportRecords
        '
        Me.mnsFileExportRecords.Name = "mnsFileExportRecords"
        Me.mnsFileExportRecords.Text = "E&xport Records..."
        '
        'mnsFileSep1
        '
        Me.mnsFileSep1.Name = "mnsFileSep1"
        '
        'mnsFileSetConfig
        '
        Me.mnsFileSetConfig.Name = "mnsFileSetConfig"
        Me.mnsFileSetConfig.Text = "Se&t Configuration..."
        '
        'mnsFileReadConfig
        '
        Me.mnsFileReadConfig.Name = "mnsFileReadConfig"
        Me.mnsFileReadConfig.Text = "Rea&d Configuration..."
        '
        'mnsFileSaveConfiguration
        '
        Me.mnsFileSaveConfiguration.Name = "mnsFileSaveConfiguration"
        Me.mnsFileSaveConfiguration.Text = "Sa&ve Configuration..."
        '
        'mnsFileSystemDefaults
        '
        Me.mnsFileSystemDefaults.Name = "mnsFileSystemDefaults"
        Me.mnsFileSystemDefaults.Text = "S&ystem Defaults"
        '
        'mnsFileUserDefaults
        '
        Me.mnsFileUserDefaults.Name = "mnsFileUserDefaults"
        Me.mnsFileUserDefaults.Text = "&User Defaults"
        '
        'mnsFileCurrentDBDefaults
        '
        Me.mnsFileCurrentDBDefaults.Name = "mnsFileCurrentDBDefaults"
        Me.mnsFileCurrentDBDefaults.Text = "Current Database Defa&ults"
        '
        'mnsFileSep2
        '
        Me.mnsFileSep2.Name = "mnsFileSep2"
        '
        'mnsFilePageSettings
        '
        Me.mnsFilePageSettings.Name = "mnsFilePageSettings"
        Me.mnsFilePageSettings.Text = "Page Se&ttings..."
        '
        'mnsFilePrintHeader
        '
        Me.mnsFilePrintHeader.Name = "mnsFilePrintHeader"
        Me.mnsFilePrintHeader.Text = "Print &Header..."
        '
        'mnsFilePrintPreview
        '
        Me.mnsFilePrintPreview.Name = "mnsFilePrintPreview"
        Me.mnsFilePrintPreview.Text = "Print Pre&view..."
        '
        'mnsFilePrint
        '
        Me.mnsFilePrint.Name = "mnsFilePrint"
        Me.mnsFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnsFilePrint.Text = "&Print..."
        '
        'mnsFileLaunchApp
        '
        Me.mnsFileLaunchApp.Name = "mnsFileLaunchApp"
        Me.mnsFileLaunchApp.Text = "&Launch Application"
        '
        'mnsFileSep3
        '
        Me.mnsFileSep3.Name = "mnsFileSep3"
        '
        'mnsFileNameList1
        '
        Me.mnsFileNameList1.Name = "mnsFileNameList1"
        Me.mnsFileNameList1.Text = "&1"
        Me.mnsFileNameList1.Visible = False
        '
        'mnsFileNameList2
        '
        Me.mnsFileNameList2.Name = "mnsFileNameList2"
        Me.mnsFileNameList2.Text = "&2"
        Me.mnsFileNameList2.Visible = False
        '
        'mnsFileNameList3
        '
        Me.mnsFileNameList3.Name = "mnsFileNameList3"
        Me.mnsFileNameList3.Text = "&3"
        Me.mnsFileNameList3.Visible = False
        '
        'mnsFileNameList4
        '
        Me.mnsFileNameList4.Name = "mnsFileNameList4"
        Me.mnsFileNameList4.Text = "&4"
        Me.mnsFileNameList4.Visible = False
        '
        'mnsFileSep4
        '
        Me.mnsFileSep4.Name = "mnsFileSep4"
        Me.mnsFileSep4.Visible = False
        '
        'mnsFileExit
        '
        Me.mnsFileExit.Name = "mnsFileExit"
        Me.mnsFileExit.Text = "E&xit"
        '
        'mnsEdit
        '
        Me.mnsEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEditUndo, Me.mnsEditRedo, Me.mnsEditSep0, Me.mnsEditCut, Me.mnsEditCopy, Me.mnsEditPaste, Me.mnsSelectAll, Me.mnsEditSep1, Me.mnsEditCopyAllReas, Me.mnsEditCopyAllPros, Me.mnsEditCopyReactant, Me.mnsEditPasteReactant, Me.mnsEditCopyProduct, Me.mnsEditPasteProduct, Me.mnsEditCopyAllReasSimple, Me.mnsEditCopyAllProsSimple, Me.mnsEditPasteProdInSubject, Me.mnsEditCopyExperimentalText, Me.mnsEditCopyExperimentalTextAndGraphics, Me.mnsEditCopyReaction, Me.mnsEditCopyGraphic, Me.mnsEditSep2, Me.mnsEditClearAllPages, Me.mnsEditClearAllData, Me.mnsEditSep3, Me.mnsEditExpandBox, Me.mnsEditSignificantFigures, Me.mnsEditInsertCurrentDate, Me.mnsEditToggleExponential, Me.mnsEditSolver, Me.mnsEditClearReactant, Me.mnsEditInsertReactant, Me.mnsEditClearProduct, Me.mnsEditInsertProduct, Me.mnsEditInputSolventVolume, Me.mnsEditManualMWInput, Me.mnsEditToggelSubscript, Me.mnsEditToggleSuperscript, Me.mnsEditFind, Me.mnsEditReplace})
        Me.mnsEdit.Name = "mnsEdit"
        Me.mnsEdit.Text = "&Edit"
        '
        'mnsEditUndo
        '
        Me.mnsEditUndo.Name = "mnsEditUndo"
        Me.mnsEditUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnsEditUndo.Text = "&Undo"
        '
        'mnsEditRedo
        '
        Me.mnsEditRedo.Name = "mnsEditRedo"
        Me.mnsEditRedo.Text = "&Redo"
        '
        'mnsEditSep0
        '
        Me.mnsEditSep0.Name = "mnsEditSep0"
        '
        'mnsEditCut
        '
        Me.mnsEditCut.Name = "mnsEditCut"
        Me.mnsEditCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnsEditCut.Text = "Cu&t"
        '
        'mnsEditCopy
        '
        Me.mnsEditCopy.Name = "mnsEditCopy"
        Me.mnsEditCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnsEditCopy.Text = "&Copy"
        '
        'mnsEditPaste
        '
        Me.mnsEditPaste.Name = "mnsEditPaste"
        Me.mnsEditPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnsEditPaste.Text = "&Paste"
        '
        'mnsSelectAll
        '
        Me.mnsSelectAll.Name = "mnsSelectAll"
        Me.mnsSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnsSelectAll.Text = "Select &All"
        '
        'mnsEditSep1
        '
        Me.mnsEditSep1.Name = "mnsEditSep1"
        '
        'mnsEditCopyAllReas
        '
        Me.mnsEditCopyAllReas.Name = "mnsEditCopyAllReas"
        Me.mnsEditCopyAllReas.Text = "Copy All Reactants"
        '
        'mnsEditCopyAllPros
        '
        Me.mnsEditCopyAllPros.Name = "mnsEditCopyAllPros"
        Me.mnsEditCopyAllPros.Text = "Copy All Products"
        '
        'mnsEditCopyReactant
        '
        Me.mnsEditCopyReactant.Name = "mnsEditCopyReactant"
        Me.mnsEditCopyReactant.Text = "C&opy Reactant"
        Me.mnsEditCopyReactant.Visible = False
        '
        'mnsEditPasteReactant
        '
        Me.mnsEditPasteReactant.Name = "mnsEditPasteReactant"
        Me.mnsEditPasteReactant.Text = "Past&e Reactant"
        Me.mnsEditPasteReactant.Visible = False
        '
        'mnsEditCopyProduct
        '
        Me.mnsEditCopyProduct.Name = "mnsEditCopyProduct"
        Me.mnsEditCopyProduct.Text = "C&opy Product"
        Me.mnsEditCopyProduct.Visible = False
        '
        'mnsEditPasteProduct
        '
        Me.mnsEditPasteProduct.Name = "mnsEditPasteProduct"
        Me.mnsEditPasteProduct.Text = "Past&e Product"
        Me.mnsEditPasteProduct.Visible = False
        '
        'mnsEditCopyAllReasSimple
        '
        Me.mnsEditCopyAllReasSimple.Name = "mnsEditCopyAllReasSimple"
        Me.mnsEditCopyAllReasSimple.Text = "Copy All Reactants Simple"
        '
        'mnsEditCopyAllProsSimple
        '
        Me.mnsEditCopyAllProsSimple.Name = "mnsEditCopyAllProsSimple"
        Me.mnsEditCopyAllProsSimple.Text = "Copy All Products Simple"
        '
        'mnsEditPasteProdInSubject
        '
        Me.mnsEditPasteProdInSubject.Name = "mnsEditPasteProdInSubject"
        Me.mnsEditPasteProdInSubject.Text = "Paste Product in Subject"
        '
        'mnsEditCopyExperimentalText
        '
        Me.mnsEditCopyExperimentalText.Name = "mnsEditCopyExperimentalText"
        Me.mnsEditCopyExperimentalText.Text = "Copy Experimental Text"
        '
        'mnsEditCopyExperimentalTextAndGraphics
        '
        Me.mnsEditCopyExperimentalTextAndGraphics.Name = "mnsEditCopyExperimentalTextAndGraphics"
        Me.mnsEditCopyExperimentalTextAndGraphics.Text = "Copy Experimental Text and Graphics"
        '
        'mnsEditCopyReaction
        '
        Me.mnsEditCopyReaction.Name = "mnsEditCopyReaction"
        Me.mnsEditCopyReaction.Text = "Copy Reaction"
        '
        'mnsEditCopyGraphic
        '
        Me.mnsEditCopyGraphic.Name = "mnsEditCopyGraphic"
        Me.mnsEditCopyGraphic.Text = "Copy Graphic"
        '
        'mnsEditSep2
        '
        Me.mnsEditSep2.Name = "mnsEditSep2"
        '
        'mnsEditClearAllPages
        '
        Me.mnsEditClearAllPages.Name = "mnsEditClearAllPages"
        Me.mnsEditClearAllPages.Text = "Clear All Pages"
        '
        'mnsEditClearAllData
        '
        Me.mnsEditClearAllData.Name = "mnsEditClearAllData"
        Me.mnsEditClearAllData.Text = "Clear All Data"
        '
        'mnsEditSep3
        '
        Me.mnsEditSep3.Name = "mnsEditSep3"
        '
        'mnsEditExpandBox
        '
        Me.mnsEditExpandBox.Name = "mnsEditExpandBox"
        Me.mnsEditExpandBox.Text = "E&xpand Box..."
        '
        'mnsEditSignificantFigures
        '
        Me.mnsEditSignificantFigures.Name = "mnsEditSignificantFigures"
        Me.mnsEditSignificantFigures.Text = "&Significant Figures..."
        '
        'mnsEditInsertCurrentDate
        '
        Me.mnsEditInsertCurrentDate.Name = "mnsEditInsertCurrentDate"
        Me.mnsEditInsertCurrentDate.Text = "Insert Current &Date"
        '
        'mnsEditToggleExponential
        '
        Me.mnsEditToggleExponential.Name = "mnsEditToggleExponential"
        Me.mnsEditToggleExponential.Text = "To&ggle Exponential ON"
        Me.mnsEditToggleExponential.Visible = False
        '
        'mnsEditSolver
        '
        Me.mnsEditSolver.Name = "mnsEditSolver"
        Me.mnsEditSolver.Text = "Sol&ver..."
        Me.mnsEditSolver.Visible = False
        '
        'mnsEditClearReactant
        '
        Me.mnsEditClearReactant.Name = "mnsEditClearReactant"
        Me.mnsEditClearReactant.Text = "C&lear Reactant"
        Me.mnsEditClearReactant.Visible = False
        '
        'mnsEditInsertReactant
        '
        Me.mnsEditInsertReactant.Name = "mnsEditInsertReactant"
        Me.mnsEditInsertReactant.Text = "&Insert Reactant"
        Me.mnsEditInsertReactant.Visible = False
        '
        'mnsEditClearProduct
        '
        Me.mnsEditClearProduct.Name = "mnsEditClearProduct"
        Me.mnsEditClearProduct.Text = "C&lear Product"
        Me.mnsEditClearProduct.Visible = False
        '
        'mnsEditInsertProduct
        '
        Me.mnsEditInsertProduct.Name = "mnsEditInsertProduct"
        Me.mnsEditInsertProduct.Text = "&Insert Product"
        Me.mnsEditInsertProduct.Visible = False
        '
        'mnsEditInputSolventVolume
        '
        Me.mnsEditInputSolventVolume.Name = "mnsEditInputSolventVolume"
        Me.mnsEditInputSolventVolume.Text = "Input Solvent &Volume"
        Me.mnsEditInputSolventVolume.Visible = False
        '
        'mnsEditManualMWInput
        '
        Me.mnsEditManualMWInput.Name = "mnsEditManualMWInput"
        Me.mnsEditManualMWInput.Text = "&Manual MW Input"
        Me.mnsEditManualMWInput.Visible = False
        '
        'mnsEditToggelSubscript
        '
        Me.mnsEditToggelSubscript.Name = "mnsEditToggelSubscript"
        Me.mnsEditToggelSubscript.Text = "&Toggle Subscript"
        Me.mnsEditToggelSubscript.Visible = False
        '
        'mnsEditToggleSuperscript
        '
        Me.mnsEditToggleSuperscript.Name = "mnsEditToggleSuperscript"
        Me.mnsEditToggleSuperscript.Text = "Toggle Su&perscript"
        Me.mnsEditToggleSuperscript.Visible = False
        '
        'mnsEditFind
        '
        Me.mnsEditFind.Name = "mnsEditFind"
        Me.mnsEditFind.Text = "&Find..."
        Me.mnsEditFind.Visible = False
        '
        'mnsEditReplace
        '
        Me.mnsEditReplace.Name = "mnsEditReplace"
        Me.mnsEditReplace.Text = "R&eplace..."
        Me.mnsEditReplace.Visible = False
        '
        'mnsDataCon
        '
        Me.mnsDataCon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsDataConMoveFirst, Me.mnsDataConMovePrevious, Me.mnsDataConMoveNext, Me.mnsDataConMoveLast, Me.mnsDataConRecordNo, Me.mnsDataConSep1, Me.mnsDataConAddNew, Me.mnsDataConDelete, Me.mnsDataConUpdate, Me.mnsDataConRestore, Me.mnsDataConRestoreReactants, Me.mnsDataConSep2, Me.mnsDataConFindRecord, Me.mnsDataConFindFirst, Me.mnsDataConFindPrev, Me.mnsDataConFindNext, Me.mnsDataConFindLast, Me.ToolStripSeparator1, Me.mnsDataConShowRecordList, Me.mnsDataConShowFindListTable})
        Me.mnsDataCon.Name = "mnsDataCon"
        Me.mnsDataCon.Text = "&Data Control"
        '
        'mnsDataConMoveFirst
        '
        Me.mnsDataConMoveFirst.Name = "mnsDataConMoveFirst"
        Me.mnsDataConMoveFirst.Text = "Move &First"
        '
        'mnsDataConMovePrevious
        '
        Me.mnsDataConMovePrevious.Name = "mnsDataConMovePrevious"
        Me.mnsDataConMovePrevious.Text = "Move &Previous"
        '
        'mnsDataConMoveNext
        '
        Me.mnsDataConMoveNext.Name = "mnsDataConMoveNext"
        Me.mnsDataConMoveNext.Text = "Move &Next"
        '
        'mnsDataConMoveLast
        '
        Me.mnsDataConMoveLast.Name = "mnsDataConMoveLast"
        Me.mnsDataConMoveLast.Text = "Move &Last"
        '
        'mnsDataConRecordNo
        '
        Me.mnsDataConRecordNo.Name = "mnsDataConRecordNo"
        Me.mnsDataConRecordNo.Text = "&Record No..."
        '
        'mnsDataConSep1
        '
        Me.mnsDataConSep1.Name = "mnsDataConSep1"
        '
        'mnsDataConAddNew
        '
        Me.mnsDataConAddNew.Name = "mnsDataConAddNew"
        Me.mnsDataConAddNew.Text = "&Add New"
        '
        'mnsDataConDelete
        '
        Me.mnsDataConDelete.Name = "mnsDataConDelete"
        Me.mnsDataConDelete.Text = "&Delete"
        '
        'mnsDataConUpdate
        '
        Me.mnsDataConUpdate.Name = "mnsDataConUpdate"
        Me.mnsDataConUpdate.Text = "&Update"
        '
        'mnsDataConRestore
        '
        Me.mnsDataConRestore.Name = "mnsDataConRestore"
        Me.mnsDataConRestore.Text = "R&estore"
        '
        'mnsDataConRestoreReactants
        '
        Me.mnsDataConRestoreReactants.Name = "mnsDataConRestoreReactants"
        Me.mnsDataConRestoreReactants.Text = "Restore Reactants"
        '
        'mnsDataConSep2
        '
        Me.mnsDataConSep2.Name = "mnsDataConSep2"
        '
        'mnsDataConFindRecord
        '
        Me.mnsDataConFindRecord.Name = "mnsDataConFindRecord"
        Me.mnsDataConFindRecord.Text = "Find Re&cord..."
        '
        'mnsDataConFindFirst
        '
        Me.mnsDataConFindFirst.Name = "mnsDataConFindFirst"
        Me.mnsDataConFindFirst.Text = "Find First"
        '
        'mnsDataConFindPrev
        '
        Me.mnsDataConFindPrev.Name = "mnsDataConFindPrev"
        Me.mnsDataConFindPrev.Text = "Find Previous"
        '
        'mnsDataConFindNext
        '
        Me.mnsDataConFindNext.Name = "mnsDataConFindNext"
        Me.mnsDataConFindNext.Text = "Find Next"
        '
        'mnsDataConFindLast
        '
        Me.mnsDataConFindLast.Name = "mnsDataConFindLast"
        Me.mnsDataConFindLast.Text = "Find Last"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'mnsDataConShowRecordList
        '
        Me.mnsDataConShowRecordList.Name = "mnsDataConShowRecordList"
        Me.mnsDataConShowRecordList.Text = "Show Record &List"
        '
        'mnsDataConShowFindListTable
        '
        Me.mnsDataConShowFindListTable.Name = "mnsDataConShowFindListTable"
        Me.mnsDataConShowFindListTable.Text = "Show Find List &Table"
        '
        'mnsInsert
        '
        Me.mnsInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnstInsertGreekLetter, Me.mnsInsertGreekCaps, Me.mnsInsertMath, Me.mnsInsertMisc})
        Me.mnsInsert.Name = "mnsInsert"
        Me.mnsInsert.Text = "&Insert"
        '
        'mnstInsertGreekLetter
        '
        Me.mnstInsertGreekLetter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInsertGreekAlpha, Me.mnsInsertGreekBeta, Me.mnsInsertGreekGamma, Me.mnsInsertGreekDelta, Me.mnsInsertGreekEpsilon, Me.mnsInsertGreekZeta, Me.mnsInsertGreekEta, Me.mnsInsertGreekTheta, Me.mnsInsertGreekIota, Me.mnsInsertGreekKapa, Me.mnsInsertGreekLambda, Me.mnsInsertGreekMu, Me.mnsInsertGreekNu, Me.mnsInsertGreekXi, Me.mnsInsertGreekOmicron, Me.mnsInsertGreekPi, Me.mnsInsertGreekRho, Me.mnsInsertGreekSigma, Me.mnsInsertGreekTau, Me.mnsInsertGreekUpsilon, Me.mnsInsertGreekPhi, Me.mnsInsertGreekChi, Me.mnsInsertGreekPsi, Me.mnsInsertGreekOmega})
        Me.mnstInsertGreekLetter.Name = "mnstInsertGreekLetter"
        Me.mnstInsertGreekLetter.Text = "&Greek Letter"
        '
        'mnsInsertGreekAlpha
        '
        Me.mnsInsertGreekAlpha.Name = "mnsInsertGreekAlpha"
        Me.mnsInsertGreekAlpha.Text = "α"
        '
        'mnsInsertGreekBeta
        '
        Me.mnsInsertGreekBeta.Name = "mnsInsertGreekBeta"
        Me.mnsInsertGreekBeta.Text = "β"
        '
        'mnsInsertGreekGamma
        '
        Me.mnsInsertGreekGamma.Name = "mnsInsertGreekGamma"
        Me.mnsInsertGreekGamma.Text = "γ"
        '
        'mnsInsertGreekDelta
        '
        Me.mnsInsertGreekDelta.Name = "mnsInsertGreekDelta"
        Me.mnsInsertGreekDelta.Text = "δ"
        '
        'mnsInsertGreekEpsilon
        '
        Me.mnsInsertGreekEpsilon.Name = "mnsInsertGreekEpsilon"
        Me.mnsInsertGreekEpsilon.Text = "ε"
        '
        'mnsInsertGreekZeta
        '
        Me.mnsInsertGreekZeta.Name = "mnsInsertGreekZeta"
        Me.mnsInsertGreekZeta.Text = "ζ"
        '
        'mnsInsertGreekEta
        '
        Me.mnsInsertGreekEta.Name = "mnsInsertGreekEta"
        Me.mnsInsertGreekEta.Text = "η"
        '
        'mnsInsertGreekTheta
        '
        Me.mnsInsertGreekTheta.Name = "mnsInsertGreekTheta"
        Me.mnsInsertGreekTheta.Text = "θ"
        '
        'mnsInsertGreekIota
        '
        Me.mnsInsertGreekIota.Name = "mnsInsertGreekIota"
        Me.mnsInsertGreekIota.Text = "ι"
        '
        'mnsInsertGreekKapa
        '
        Me.mnsInsertGreekKapa.Name = "mnsInsertGreekKapa"
        Me.mnsInsertGreekKapa.Text = "κ"
        '
        'mnsInsertGreekLambda
        '
        Me.mnsInsertGreekLambda.Name = "mnsInsertGreekLambda"
        Me.mnsInsertGreekLambda.Text = "λ"
        '
        'mnsInsertGreekMu
        '
        Me.mnsInsertGreekMu.Name = "mnsInsertGreekMu"
        Me.mnsInsertGreekMu.Text = "μ"
        '
        'mnsInsertGreekNu
        '
        Me.mnsInsertGreekNu.Name = "mnsInsertGreekNu"
        Me.mnsInsertGreekNu.Text = "ν"
        '
        'mnsInsertGreekXi
        '
        Me.mnsInsertGreekXi.Name = "mnsInsertGreekXi"
        Me.mnsInsertGreekXi.Text = "ξ"
        '
        'mnsInsertGreekOmicron
        '
        Me.mnsInsertGreekOmicron.Name = "mnsInsertGreekOmicron"
        Me.mnsInsertGreekOmicron.Text = "ο"
        '
        'mnsInsertGreekPi
        '
        Me.mnsInsertGreekPi.Name = "mnsInsertGreekPi"
        Me.mnsInsertGreekPi.Text = "π"
        '
        'mnsInsertGreekRho
        '
        Me.mnsInsertGreekRho.Name = "mnsInsertGreekRho"
        Me.mnsInsertGreekRho.Text = "ρ"
        '
        'mnsInsertGreekSigma
        '
        Me.mnsInsertGreekSigma.Name = "mnsInsertGreekSigma"
        Me.mnsInsertGreekSigma.Text = "σ"
        '
        'mnsInsertGreekTau
        '
        Me.mnsInsertGreekTau.Name = "mnsInsertGreekTau"
        Me.mnsInsertGreekTau.Text = "τ"
        '
        'mnsInsertGreekUpsilon
        '
        Me.mnsInsertGreekUpsilon.Name = "mnsInsertGreekUpsilon"
        Me.mnsInsertGreekUpsilon.Text = "υ"
        '
        'mnsInsertGreekPhi
        '
        Me.mnsInsertGreekPhi.Name = "mnsInsertGreekPhi"
        Me.mnsInsertGreekPhi.Text = "φ"
        '
        'mnsInsertGreekChi
        '
        Me.mnsInsertGreekChi.Name = "mnsInsertGreekChi"
        Me.mnsInsertGreekChi.Text = "χ"
        '
        'mnsInsertGreekPsi
        '
        Me.mnsInsertGreekPsi.Name = "mnsInsertGreekPsi"
        Me.mnsInsertGreekPsi.Text = "ψ"
        '
        'mnsInsertGreekOmega
        '
        Me.mnsInsertGreekOmega.Name = "mnsInsertGreekOmega"
        Me.mnsInsertGreekOmega.Text = "ω"
        '
        'mnsInsertGreekCaps
        '
        Me.mnsInsertGreekCaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInsertGreekCapsAlpha, Me.mnsInsertGreekCapsBeta, Me.mnsInsertGreekCapsGamma, Me.mnsInsertGreekCapsDelta, Me.mnsInsertGreekCapsEpsilon, Me.mnsInsertGreekCapsZeta, Me.mnsInsertGreekCapsEta, Me.mnsInsertGreekCapsTheta, Me.mnsInsertGreekCapsIota, Me.mnsInsertGreekCapsKapa, Me.mnsInsertGreekCapsLambda, Me.mnsInsertGreekCapsMu, Me.mnsInsertGreekCapsNu, Me.mnsInsertGreekCapsXi, Me.mnsInsertGreekCapsOmicron, Me.mnsInsertGreekCapsPi, Me.mnsInsertGreekCapsRho, Me.mnsInsertGreekCapsSigma, Me.mnsInsertGreekCapsTau, Me.mnsInsertGreekCapsUpsilon, Me.mnsInsertGreekCapsPhi, Me.mnsInsertGreekCapsChi, Me.mnsInsertGreekCapsPsi, Me.mnsInsertGreekCapsOmega})
        Me.mnsInsertGreekCaps.Name = "mnsInsertGreekCaps"
        Me.mnsInsertGreekCaps.Text = "Greek &Caps"
        '
        'mnsInsertGreekCapsAlpha
        '
        Me.mnsInsertGreekCapsAlpha.Name = "mnsInsertGreekCapsAlpha"
        Me.mnsInsertGreekCapsAlpha.Text = "Α"
        '
        'mnsInsertGreekCapsBeta
        '
        Me.mnsInsertGreekCapsBeta.Name = "mnsInsertGreekCapsBeta"
        Me.mnsInsertGreekCapsBeta.Text = "Β"
        '
        'mnsInsertGreekCapsGamma
        '
        Me.mnsInsertGreekCapsGamma.Name = "mnsInsertGreekCapsGamma"
        Me.mnsInsertGreekCapsGamma.Text = "Γ"
        '
        'mnsInsertGreekCapsDelta
        '
        Me.mnsInsertGreekCapsDelta.Name = "mnsInsertGreekCapsDelta"
        Me.mnsInsertGreekCapsDelta.Text = "Δ"
        '
        'mnsInsertGreekCapsEpsilon
        '
        Me.mnsInsertGreekCapsEpsilon.Name = "mnsInsertGreekCapsEpsilon"
        Me.mnsInsertGreekCapsEpsilon.Text = "Ε"
        '
        'mnsInsertGreekCapsZeta
        '
        Me.mnsInsertGreekCapsZeta.Name = "mnsInsertGreekCapsZeta"
        Me.mnsInsertGreekCapsZeta.Text = "Ζ"
        '
        'mnsInsertGreekCapsEta
        '
        Me.mnsInsertGreekCapsEta.Name = "mnsInsertGreekCapsEta"
        Me.mnsInsertGreekCapsEta.Text = "Η"
        '
        'mnsInsertGreekCapsTheta
        '
        Me.mnsInsertGreekCapsTheta.Name = "mnsInsertGreekCapsTheta"
        Me.mnsInsertGreekCapsTheta.Text = "Θ"
        '
        'mnsInsertGreekCapsIota
        '
        Me.mnsInsertGreekCapsIota.Name = "mnsInsertGreekCapsIota"
        Me.mnsInsertGreekCapsIota.Text = "Ι"
        '
        'mnsInsertGreekCapsKapa
        '
        Me.mnsInsertGreekCapsKapa.Name = "mnsInsertGreekCapsKapa"
        Me.mnsInsertGreekCapsKapa.Text = "Κ"
        '
        'mnsInsertGreekCapsLambda
        '
        Me.mnsInsertGreekCapsLambda.Name = "mnsInsertGreekCapsLambda"
        Me.mnsInsertGreekCapsLambda.Text = "Λ"
        '
        'mnsInsertGreekCapsMu
        '
        Me.mnsInsertGreekCapsMu.Name = "mnsInsertGreekCapsMu"
        Me.mnsInsertGreekCapsMu.Text = "Μ"
        '
        'mnsInsertGreekCapsNu
        '
        Me.mnsInsertGreekCapsNu.Name = "mnsInsertGreekCapsNu"
        Me.mnsInsertGreekCapsNu.Text = "Ν"
        '
        'mnsInsertGreekCapsXi
        '
        Me.mnsInsertGreekCapsXi.Name = "mnsInsertGreekCapsXi"
        Me.mnsInsertGreekCapsXi.Text = "Ξ"
        '
        'mnsInsertGreekCapsOmicron
        '
        Me.mnsInsertGreekCapsOmicron.Name = "mnsInsertGreekCapsOmicron"
        Me.mnsInsertGreekCapsOmicron.Text = "Ο"
        '
        'mnsInsertGreekCapsPi
        '
        Me.mnsInsertGreekCapsPi.Name = "mnsInsertGreekCapsPi"
        Me.mnsInsertGreekCapsPi.Text = "Π"
        '
        'mnsInsertGreekCapsRho
        '
        Me.mnsInsertGreekCapsRho.Name = "mnsInsertGreekCapsRho"
        Me.mnsInsertGreekCapsRho.Text = "Ρ"
        '
        'mnsInsertGreekCapsSigma
        '
        Me.mnsInsertGreekCapsSigma.Name = "mnsInsertGreekCapsSigma"
        Me.mnsInsertGreekCapsSigma.Text = "Σ"
        '
        'mnsInsertGreekCapsTau
        '
        Me.mnsInsertGreekCapsTau.Name = "mnsInsertGreekCapsTau"
        Me.mnsInsertGreekCapsTau.Text = "Τ"
        '
        'mnsInsertGreekCapsUpsilon
        '
        Me.mnsInsertGreekCapsUpsilon.Name = "mnsInsertGreekCapsUpsilon"
        Me.mnsInsertGreekCapsUpsilon.Text = "Υ"
        '
        'mnsInsertGreekCapsPhi
        '
        Me.mnsInsertGreekCapsPhi.Name = "mnsInsertGreekCapsPhi"
        Me.mnsInsertGreekCapsPhi.Text = "Φ"
        '
        'mnsInsertGreekCapsChi
        '
        Me.mnsInsertGreekCapsChi.Name = "mnsInsertGreekCapsChi"
        Me.mnsInsertGreekCapsChi.Text = "Χ"
        '
        'mnsInsertGreekCapsPsi
        '
        Me.mnsInsertGreekCapsPsi.Name = "mnsInsertGreekCapsPsi"
        Me.mnsInsertGreekCapsPsi.Text = "Ψ"
        '
        'mnsInsertGreekCapsOmega
        '
        Me.mnsInsertGreekCapsOmega.Name = "mnsInsertGreekCapsOmega"
        Me.mnsInsertGreekCapsOmega.Text = "Ω"
        '
        'mnsInsertMath
        '
        Me.mnsInsertMath.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInsertMathDivision, Me.mnsInsertMathApproximate, Me.mnsInsertMathPlusMinus, Me.mnsInsertMathInfinity, Me.mnsInsertMathIntegral, Me.mnsInsertMathPartialDiff, Me.mnsInsertMathIncrement, Me.mnsInsertMathProduct, Me.mnsInsertMathSummation, Me.mnsInsertMathNotEqual, Me.mnsInsertMathLessThenEqual, Me.mnsInsertMathGreaterThenEqual, Me.mnsInsertMathPerMil, Me.mnsInsertMath1_8, Me.mnsInsertMath1_4, Me.mnsInsertMath3_8, Me.mnsInsertMath1_2, Me.mnsInsertMath5_8, Me.mnsInsertMath3_4, Me.mnsInsertMath7_8})
        Me.mnsInsertMath.Name = "mnsInsertMath"
        Me.mnsInsertMath.Text = "&Math"
        '
        'mnsInsertMathDivision
        '
        Me.mnsInsertMathDivision.Name = "mnsInsertMathDivision"
        Me.mnsInsertMathDivision.Text = "÷"
        '
        'mnsInsertMathApproximate
        '
        Me.mnsInsertMathApproximate.Name = "mnsInsertMathApproximate"
        Me.mnsInsertMathApproximate.Text = "≈"
        '
        'mnsInsertMathPlusMinus
        '
        Me.mnsInsertMathPlusMinus.Name = "mnsInsertMathPlusMinus"
        Me.mnsInsertMathPlusMinus.Text = "±"
        '
        'mnsInsertMathInfinity
        '
        Me.mnsInsertMathInfinity.Name = "mnsInsertMathInfinity"
        Me.mnsInsertMathInfinity.Text = "∞"
        '
        'mnsInsertMathIntegral
        '
        Me.mnsInsertMathIntegral.Name = "mnsInsertMathIntegral"
        Me.mnsInsertMathIntegral.Text = "∫"
        '
        'mnsInsertMathPartialDiff
        '
        Me.mnsInsertMathPartialDiff.Name = "mnsInsertMathPartialDiff"
        Me.mnsInsertMathPartialDiff.Text = "∂"
        '
        'mnsInsertMathIncrement
        '
        Me.mnsInsertMathIncrement.Name = "mnsInsertMathIncrement"
        Me.mnsInsertMathIncrement.Text = "∆"
        '
        'mnsInsertMathProduct
        '
        Me.mnsInsertMathProduct.Name = "mnsInsertMathProduct"
        Me.mnsInsertMathProduct.Text = "∏"
        '
        'mnsInsertMathSummation
        '
        Me.mnsInsertMathSummation.Name = "mnsInsertMathSummation"
        Me.mnsInsertMathSummation.Text = "∑"
        '
        'mnsInsertMathNotEqual
        '
        Me.mnsInsertMathNotEqual.Name = "mnsInsertMathNotEqual"
        Me.mnsInsertMathNotEqual.Text = "≠"
        '
        'mnsInsertMathLessThenEqual
        '
        Me.mnsInsertMathLessThenEqual.Name = "mnsInsertMathLessThenEqual"
        Me.mnsInsertMathLessThenEqual.Text = "≤"
        '
        'mnsInsertMathGreaterThenEqual
        '
        Me.mnsInsertMathGreaterThenEqual.Name = "mnsInsertMathGreaterThenEqual"
        Me.mnsInsertMathGreaterThenEqual.Text = "≥"
        '
        'mnsInsertMathPerMil
        '
        Me.mnsInsertMathPerMil.Name = "mnsInsertMathPerMil"
        Me.mnsInsertMathPerMil.Text = "‰"
        '
        'mnsInsertMath1_8
        '
        Me.mnsInsertMath1_8.Name = "mnsInsertMath1_8"
        Me.mnsInsertMath1_8.Text = "⅛"
        '
        'mnsInsertMath1_4
        '
        Me.mnsInsertMath1_4.Name = "mnsInsertMath1_4"
        Me.mnsInsertMath1_4.Text = "¼"
        '
        'mnsInsertMath3_8
        '
        Me.mnsInsertMath3_8.Name = "mnsInsertMath3_8"
        Me.mnsInsertMath3_8.Text = "⅜"
        '
        'mnsInsertMath1_2
        '
        Me.mnsInsertMath1_2.Name = "mnsInsertMath1_2"
        Me.mnsInsertMath1_2.Text = "½"
        '
        'mnsInsertMath5_8
        '
        Me.mnsInsertMath5_8.Name = "mnsInsertMath5_8"
        Me.mnsInsertMath5_8.Text = "⅝"
        '
        'mnsInsertMath3_4
        '
        Me.mnsInsertMath3_4.Name = "mnsInsertMath3_4"
        Me.mnsInsertMath3_4.Text = "¾"
        '
        'mnsInsertMath7_8
        '
        Me.mnsInsertMath7_8.Name = "mnsInsertMath7_8"
        Me.mnsInsertMath7_8.Text = "⅞"
        '
        'mnsInsertMisc
        '
        Me.mnsInsertMisc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInsertMiscDot, Me.mnsInsertMiscDagger, Me.mnsInsertMiscDoubleDagger, Me.mnsInsertMiscElipse, Me.mnsInsertMiscDoubleEx, Me.mnsInsertMiscDegrees, Me.mnsInsertMiscRegistered, Me.mnsInsertMiscCopyright, Me.mnsInsertMiscTrademark, Me.mnsInsertMiscCareOf, Me.mnsInsertMiscSection, Me.mnsInsertMiscBrokenBar, Me.mnsInsertMiscCent, Me.mnsInsertMiscPound, Me.mnsInsertMiscEuro, Me.mnsInsertMiscCurrency, Me.mnsInsertMiscYen, Me.mnsInsertMiscFrFranc, Me.mnsInsertMiscLira, Me.mnsInsertMiscPeseta, Me.mnsInsertMiscNewSheqel, Me.mnsInsertMiscDong})
        Me.mnsInsertMisc.Name = "mnsInsertMisc"
        Me.mnsInsertMisc.Text = "M&isc"
        '
        'mnsInsertMiscDot
        '
        Me.mnsInsertMiscDot.Name = "mnsInsertMiscDot"
        Me.mnsInsertMiscDot.Text = "·"
        '
        'mnsInsertMiscDagger
        '
        Me.mnsInsertMiscDagger.Name = "mnsInsertMiscDagger"
        Me.mnsInsertMiscDagger.Text = "†"
        '
        'mnsInsertMiscDoubleDagger
        '
        Me.mnsInsertMiscDoubleDagger.Name = "mnsInsertMiscDoubleDagger"
        Me.mnsInsertMiscDoubleDagger.Text = "‡"
        '
        'mnsInsertMiscElipse
        '
        Me.mnsInsertMiscElipse.Name = "mnsInsertMiscElipse"
        Me.mnsInsertMiscElipse.Text = "…"
        '
        'mnsInsertMiscDoubleEx
        '
        Me.mnsInsertMiscDoubleEx.Name = "mnsInsertMiscDoubleEx"
        Me.mnsInsertMiscDoubleEx.Text = "‼"
        '
        'mnsInsertMiscDegrees
        '
        Me.mnsInsertMiscDegrees.Name = "mnsInsertMiscDegrees"
        Me.mnsInsertMiscDegrees.Text = "°"
        '
        'mnsInsertMiscRegistered
        '
        Me.mnsInsertMiscRegistered.Name = "mnsInsertMiscRegistered"
        Me.mnsInsertMiscRegistered.Text = "®"
        '
        'mnsInsertMiscCopyright
        '
        Me.mnsInsertMiscCopyright.Name = "mnsInsertMiscCopyright"
        Me.mnsInsertMiscCopyright.Text = "©"
        '
        'mnsInsertMiscTrademark
        '
        Me.mnsInsertMiscTrademark.Name = "mnsInsertMiscTrademark"
        Me.mnsInsertMiscTrademark.Text = "™"
        '
        'mnsInsertMiscCareOf
        '
        Me.mnsInsertMiscCareOf.Name = "mnsInsertMiscCareOf"
        Me.mnsInsertMiscCareOf.Text = "℅"
        '
        'mnsInsertMiscSection
        '
        Me.mnsInsertMiscSection.Name = "mnsInsertMiscSection"
        Me.mnsInsertMiscSection.Text = "§"
        '
        'mnsInsertMiscBrokenBar
        '
        Me.mnsInsertMiscBrokenBar.Name = "mnsInsertMiscBrokenBar"
        Me.mnsInsertMiscBrokenBar.Text = "¦"
        '
        'mnsInsertMiscCent
        '
        Me.mnsInsertMiscCent.Name = "mnsInsertMiscCent"
        Me.mnsInsertMiscCent.Text = "¢"
        '
        'mnsInsertMiscPound
        '
        Me.mnsInsertMiscPound.Name = "mnsInsertMiscPound"
        Me.mnsInsertMiscPound.Text = "£"
        '
        'mnsInsertMiscEuro
        '
        Me.mnsInsertMiscEuro.Name = "mnsInsertMiscEuro"
        Me.mnsInsertMiscEuro.Text = "€"
        '
        'mnsInsertMiscCurrency
        '
        Me.mnsInsertMiscCurrency.Name = "mnsInsertMiscCurrency"
        Me.mnsInsertMiscCurrency.Text = "¤"
        '
        'mnsInsertMiscYen
        '
        Me.mnsInsertMiscYen.Name = "mnsInsertMiscYen"
        Me.mnsInsertMiscYen.Text = "¥"
        '
        'mnsInsertMiscFrFranc
        '
        Me.mnsInsertMiscFrFranc.Name = "mnsInsertMiscFrFranc"
        Me.mnsInsertMiscFrFranc.Text = "₣"
        '
        'mnsInsertMiscLira
        '
        Me.mnsInsertMiscLira.Name = "mnsInsertMiscLira"
        Me.mnsInsertMiscLira.Text = "₤"
        '
        'mnsInsertMiscPeseta
        '
        Me.mnsInsertMiscPeseta.Name = "mnsInsertMiscPeseta"
        Me.mnsInsertMiscPeseta.Text = "₧"
        '
        'mnsInsertMiscNewSheqel
        '
        Me.mnsInsertMiscNewSheqel.Name = "mnsInsertMiscNewSheqel"
        Me.mnsInsertMiscNewSheqel.Text = "₪"
        '
        'mnsInsertMiscDong
        '
        Me.mnsInsertMiscDong.Name = "mnsInsertMiscDong"
        Me.mnsInsertMiscDong.Text = "₫"
        '
        'mnsMaterials
        '
        Me.mnsMaterials.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsMaterialsAddToList, Me.mnsMaterialsUseList, Me.mnsMaterialsViewListAll})
        Me.mnsMaterials.Name = "mnsMaterials"
        Me.mnsMaterials.Text = "&Materials"
        '
        'mnsMaterialsAddToList
        '
        Me.mnsMaterialsAddToList.Name = "mnsMaterialsAddToList"
        Me.mnsMaterialsAddToList.Text = "&Add To List"
        '
        'mnsMaterialsUseList
        '
        Me.mnsMaterialsUseList.Name = "mnsMaterialsUseList"
        Me.mnsMaterialsUseList.Text = "&Use List"
        '
        'mnsMaterialsViewListAll
        '
        Me.mnsMaterialsViewListAll.Name = "mnsMaterialsViewListAll"
        Me.mnsMaterialsViewListAll.Text = "&View List All"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsViewAddReactantsPage, Me.mnsViewAddProductsPage, Me.mnsViewExperimental, Me.mnsViewReaction, Me.mnsViewGraphic, Me.mnsViewSep1, Me.mnsViewRemoveReactantsPage, Me.mnsViewRemoveProductsPage})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'mnsViewAddReactantsPage
        '
        Me.mnsViewAddReactantsPage.Name = "mnsViewAddReactantsPage"
        Me.mnsViewAddReactantsPage.Text = "Add &Reactants Page"
        '
        'mnsViewAddProductsPage
        '
        Me.mnsViewAddProductsPage.Name = "mnsViewAddProductsPage"
        Me.mnsViewAddProductsPage.Text = "Add &Products Page"
        '
        'mnsViewExperimental
        '
        Me.mnsViewExperimental.Name = "mnsViewExperimental"
        Me.mnsViewExperimental.Text = "&Experimental"
        '
        'mnsViewReaction
        '
        Me.mnsViewReaction.Name = "mnsViewReaction"
        Me.mnsViewReaction.Text = "Re&action"
        '
        'mnsViewGraphic
        '
        Me.mnsViewGraphic.Name = "mnsViewGraphic"
        Me.mnsViewGraphic.Text = "&Graphic"
        '
        'mnsViewSep1
        '
        Me.mnsViewSep1.Name = "mnsViewSep1"
        '
        'mnsViewRemoveReactantsPage
        '
        Me.mnsViewRemoveReactantsPage.Name = "mnsViewRemoveReactantsPage"
        Me.mnsViewRemoveReactantsPage.Text = "Remove Reactants Page"
        '
        'mnsViewRemoveProductsPage
        '
        Me.mnsViewRemoveProductsPage.Name = "mnsViewRemoveProductsPage"
        Me.mnsViewRemoveProductsPage.Text = "Remove Products Page"
        '
        'mnsLabels
        '
        Me.mnsLabels.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsDensConcWt, Me.mnsLabelsWeight, Me.mnsLabelsVolume, Me.mnsLabelsMoles, Me.mnsLabelsSolutionSolvent, Me.mnsLabelsSolventVolumeWeight})
        Me.mnsLabels.Name = "mnsLabels"
        Me.mnsLabels.Text = "&Labels"
        '
        'mnsLabelsDensConcWt
        '
        Me.mnsLabelsDensConcWt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsDensConcWt_Density, Me.mnsLabelsDensConcWt_Concentration, Me.mnsLabelsDensConcWt_WeightPercent})
        Me.mnsLabelsDensConcWt.Name = "mnsLabelsDensConcWt"
        Me.mnsLabelsDensConcWt.Text = "&Dens/Conc/Wt %"
        '
        'mnsLabelsDensConcWt_Density
        '
        Me.mnsLabelsDensConcWt_Density.Name = "mnsLabelsDensConcWt_Density"
        Me.mnsLabelsDensConcWt_Density.Text = "Density"
        '
        'mnsLabelsDensConcWt_Concentration
        '
        Me.mnsLabelsDensConcWt_Concentration.Name = "mnsLabelsDensConcWt_Concentration"
        Me.mnsLabelsDensConcWt_Concentration.Text = "Concentration"
        '
        'mnsLabelsDensConcWt_WeightPercent
        '
        Me.mnsLabelsDensConcWt_WeightPercent.Name = "mnsLabelsDensConcWt_WeightPercent"
        Me.mnsLabelsDensConcWt_WeightPercent.Text = "Weight Percent"
        '
        'mnsLabelsWeight
        '
        Me.mnsLabelsWeight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsWeight_Grams, Me.mnsLabelsWeight_Kilograms, Me.mnsLabelsWeight_Pounds})
        Me.mnsLabelsWeight.Name = "mnsLabelsWeight"
        Me.mnsLabelsWeight.Text = "&Weight"
        '
        'mnsLabelsWeight_Grams
        '
        Me.mnsLabelsWeight_Grams.Name = "mnsLabelsWeight_Grams"
        Me.mnsLabelsWeight_Grams.Text = "Grams"
        '
        'mnsLabelsWeight_Kilograms
        '
        Me.mnsLabelsWeight_Kilograms.Name = "mnsLabelsWeight_Kilograms"
        Me.mnsLabelsWeight_Kilograms.Text = "Kilograms"
        '
        'mnsLabelsWeight_Pounds
        '
        Me.mnsLabelsWeight_Pounds.Name = "mnsLabelsWeight_Pounds"
        Me.mnsLabelsWeight_Pounds.Text = "Pounds"
        '
        'mnsLabelsVolume
        '
        Me.mnsLabelsVolume.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsVolume_Milliliters, Me.mnsLabelsVolume_Liters, Me.mnsLabelsVolume_Gallons})
        Me.mnsLabelsVolume.Name = "mnsLabelsVolume"
        Me.mnsLabelsVolume.Text = "&Volume"
        '
        'mnsLabelsVolume_Milliliters
        '
        Me.mnsLabelsVolume_Milliliters.Name = "mnsLabelsVolume_Milliliters"
        Me.mnsLabelsVolume_Milliliters.Text = "Milliliters"
        '
        'mnsLabelsVolume_Liters
        '
        Me.mnsLabelsVolume_Liters.Name = "mnsLabelsVolume_Liters"
        Me.mnsLabelsVolume_Liters.Text = "Liters"
        '
        'mnsLabelsVolume_Gallons
        '
        Me.mnsLabelsVolume_Gallons.Name = "mnsLabelsVolume_Gallons"
        Me.mnsLabelsVolume_Gallons.Text = "Gallons"
        '
        'mnsLabelsMoles
        '
        Me.mnsLabelsMoles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsMoles_Millimoles, Me.mnsLabelsMoles_Moles})
        Me.mnsLabelsMoles.Name = "mnsLabelsMoles"
        Me.mnsLabelsMoles.Text = "&Moles"
        '
        'mnsLabelsMoles_Millimoles
        '
        Me.mnsLabelsMoles_Millimoles.Name = "mnsLabelsMoles_Millimoles"
        Me.mnsLabelsMoles_Millimoles.Text = "Millimoles"
        '
        'mnsLabelsMoles_Moles
        '
        Me.mnsLabelsMoles_Moles.Name = "mnsLabelsMoles_Moles"
        Me.mnsLabelsMoles_Moles.Text = "Moles"
        '
        'mnsLabelsSolutionSolvent
        '
        Me.mnsLabelsSolutionSolvent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsSolutionSolvent_Solution, Me.mnsLabelsSolutionSolvent_Solvent})
        Me.mnsLabelsSolutionSolvent.Name = "mnsLabelsSolutionSolvent"
        Me.mnsLabelsSolutionSolvent.Text = "&Solution/Solvent"
        '
        'mnsLabelsSolutionSolvent_Solution
        '
        Me.mnsLabelsSolutionSolvent_Solution.Name = "mnsLabelsSolutionSolvent_Solution"
        Me.mnsLabelsSolutionSolvent_Solution.Text = "Solution"
        '
        'mnsLabelsSolutionSolvent_Solvent
        '
        Me.mnsLabelsSolutionSolvent_Solvent.Name = "mnsLabelsSolutionSolvent_Solvent"
        Me.mnsLabelsSolutionSolvent_Solvent.Text = "Solvent"
        '
        'mnsLabelsSolventVolumeWeight
        '
        Me.mnsLabelsSolventVolumeWeight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsLabelsSolventVolumeWeight_Volume, Me.mnsLabelsSolventVolumeWeight_Weight})
        Me.mnsLabelsSolventVolumeWeight.Name = "mnsLabelsSolventVolumeWeight"
        Me.mnsLabelsSolventVolumeWeight.Text = "Solvent V&olume/Weight"
        '
        'mnsLabelsSolventVolumeWeight_Volume
        '
        Me.mnsLabelsSolventVolumeWeight_Volume.Name = "mnsLabelsSolventVolumeWeight_Volume"
        Me.mnsLabelsSolventVolumeWeight_Volume.Text = "Volume"
        '
        'mnsLabelsSolventVolumeWeight_Weight
        '
        Me.mnsLabelsSolventVolumeWeight_Weight.Name = "mnsLabelsSolventVolumeWeight_Weight"
        Me.mnsLabelsSolventVolumeWeight_Weight.Text = "Weight"
        '
        'mnsFormat
        '
        Me.mnsFormat.Name = "mnsFormat"
        Me.mnsFormat.Text = "F&ormat"
        '
        'mnsSpellCheck
        '
        Me.mnsSpellCheck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsSpellCheckOptions, Me.mnsSpellCheckDictionaries})
        Me.mnsSpellCheck.Name = "mnsSpellCheck"
        Me.mnsSpellCheck.Text = "&Spell Check"
        '
        'mnsSpellCheckOptions
        '
        Me.mnsSpellCheckOptions.Name = "mnsSpellCheckOptions"
        Me.mnsSpellCheckOptions.Text = "&Options..."
        '
        'mnsSpellCheckDictionaries
        '
        Me.mnsSpellCheckDictionaries.Name = "mnsSpellCheckDictionaries"
        Me.mnsSpellCheckDictionaries.Text = "&Dictionaries..."
        '
        'mnsTable
        '
        Me.mnsTable.Name = "mnsTable"
        Me.mnsTable.Text = "T&able"
        '
        'mnsTools
        '
        Me.mnsTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsToolsSolutionByDilutionToolStripMenuItem, Me.mnsToolsSolutionToolStripMenuItem, Me.mnsToolsElementalAnalysis, Me.mnsToolsSep1, Me.mnsToolsShowTotalVolume, Me.mnsToolsShowTotalWeight, Me.mnsToolsGreenChemistry, Me.mnsToolsSep2, Me.mnsToolsQueryBuilder, Me.mnsToolsShowSearchLists, Me.mnsToolsSaveFindSearchList, Me.mnsToolsReadFindSearchList})
        Me.mnsTools.Name = "mnsTools"
        Me.mnsTools.Text = "&Tools"
        '
        'mnsToolsSolutionByDilutionToolStripMenuItem
        '
        Me.mnsToolsSolutionByDilutionToolStripMenuItem.Name = "mnsToolsSolutionByDilutionToolStripMenuItem"
        Me.mnsToolsSolutionByDilutionToolStripMenuItem.Text = "Solution By &Dilution..."
        '
        'mnsToolsSolutionToolStripMenuItem
        '
        Me.mnsToolsSolutionToolStripMenuItem.Name = "mnsToolsSolutionToolStripMenuItem"
        Me.mnsToolsSolutionToolStripMenuItem.Text = "&Solution..."
        '
        'mnsToolsElementalAnalysis
        '
        Me.mnsToolsElementalAnalysis.Name = "mnsToolsElementalAnalysis"
        Me.mnsToolsElementalAnalysis.Text = "&Elemental Analysis..."
        '
        'mnsToolsSep1
        '
        Me.mnsToolsSep1.Name = "mnsToolsSep1"
        '
        'mnsToolsShowTotalVolume
        '
        Me.mnsToolsShowTotalVolume.Name = "mnsToolsShowTotalVolume"
        Me.mnsToolsShowTotalVolume.Text = "Show Total &Volume..."
        '
        'mnsToolsShowTotalWeight
        '
        Me.mnsToolsShowTotalWeight.Name = "mnsToolsShowTotalWeight"
        Me.mnsToolsShowTotalWeight.Text = "Show Total &Weight..."
        '
        'mnsToolsGreenChemistry
        '
        Me.mnsToolsGreenChemistry.Name = "mnsToolsGreenChemistry"
        Me.mnsToolsGreenChemistry.Text = "&Green Chemistry..."
        '
        'mnsToolsSep2
        '
        Me.mnsToolsSep2.Name = "mnsToolsSep2"
        '
        'mnsToolsQueryBuilder
        '
        Me.mnsToolsQueryBuilder.Name = "mnsToolsQueryBuilder"
        Me.mnsToolsQueryBuilder.Text = "&Query Builder..."
        '
        'mnsToolsShowSearchLists
        '
        Me.mnsToolsShowSearchLists.Name = "mnsToolsShowSearchLists"
        Me.mnsToolsShowSearchLists.Text = "Show Search &Lists..."
        '
        'mnsToolsSaveFindSearchList
        '
        Me.mnsToolsSaveFindSearchList.Name = "mnsToolsSaveFindSearchList"
        Me.mnsToolsSaveFindSearchList.Text = "Sa&ve Find Search List..."
        '
        'mnsToolsReadFindSearchList
        '
        Me.mnsToolsReadFindSearchList.Name = "mnsToolsReadFindSearchList"
        Me.mnsToolsReadFindSearchList.Text = "&Read Find Search List..."
        '
        'mnsWindow
        '
        Me.mnsWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsWindowArrangeIcons, Me.mnsWindowCascade, Me.mnsWindowTileChildrenVertically, Me.mnsWindowTileChildrenHorizontally})
        Me.mnsWindow.Name = "mnsWindow"
        Me.mnsWindow.Text = "&Window"
        '
        'mnsWindowArrangeIcons
        '
        Me.mnsWindowArrangeIcons.Name = "mnsWindowArrangeIcons"
        Me.mnsWindowArrangeIcons.Text = "&Arrange Icons"
        '
        'mnsWindowCascade
        '
        Me.mnsWindowCascade.Name = "mnsWindowCascade"
        Me.mnsWindowCascade.Text = "&Cascade"
        '
        'mnsWindowTileChildrenVertically
        '
        Me.mnsWindowTileChildrenVertically.Name = "mnsWindowTileChildrenVertically"
        Me.mnsWindowTileChildrenVertically.Text = "Tile &Vertically"
        '
        'mnsWindowTileChildrenHorizontally
        '
        Me.mnsWindowTileChildrenHorizontally.Name = "mnsWindowTileChildrenHorizontally"
        Me.mnsWindowTileChildrenHorizontally.Text = "Tile &Horizontally"
        '
        'mnsHelp
        '
        Me.mnsHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsHelpGalridexHelpIndex, Me.mnsHelpDatabaseStatus, Me.mnsHelpAboutGalridex})
        Me.mnsHelp.Name = "mnsHelp"
        Me.mnsHelp.Text = "&Help"
        '
        'mnsHelpGalridexHelpIndex
        '
        Me.mnsHelpGalridexHelpIndex.Name = "mnsHelpGalridexHelpIndex"
        Me.mnsHelpGalridexHelpIndex.ShortcutKeys = CType((System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnsHelpGalridexHelpIndex.Text = "GALRIDEX &Help Index"
        '
        'mnsHelpDatabaseStatus
        '
        Me.mnsHelpDatabaseStatus.Name = "mnsHelpDatabaseStatus"
        Me.mnsHelpDatabaseStatus.Text = "&Database Status..."
        '
        'mnsHelpAboutGalridex
        '
        Me.mnsHelpAboutGalridex.Name = "mnsHelpAboutGalridex"
        Me.mnsHelpAboutGalridex.Text = "&About GALRIDEX..."
        '
        'tlbsPages
        '
        Me.tlbsPages.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDropReactantPg1, Me.tsbDropProductPg1, Me.tbsButtonExperimental, Me.tbsButtonReaction, Me.tbsButtonGraphic})
        Me.tlbsPages.Location = New System.Drawing.Point(0, 24)
        Me.tlbsPages.Name = "tlbsPages"
        Me.tlbsPages.Size = New System.Drawing.Size(880, 25)
        Me.tlbsPages.TabIndex = 1
        '
        'tsbDropReactantPg1
        '
        Me.tsbDropReactantPg1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDropReactantPg2, Me.tsbDropReactantPg3, Me.tsbDropReactantPg4, Me.tsbDropReactantPg5, Me.tsbDropReactantPg6, Me.tsbDropReactantPg7, Me.tsbDropReactantPg8, Me.tsbDropReactantPg9})
        Me.tsbDropReactantPg1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tsbDropReactantPg1.Image = CType(resources.GetObject("tsbDropReactantPg1.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg1.Name = "tsbDropReactantPg1"
        Me.tsbDropReactantPg1.Text = "Reactants"
        '
        'tsbDropProductPg1
        '
        Me.tsbDropProductPg1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbDropProductPg2, Me.tsbDropProductPg3, Me.tsbDropProductPg4, Me.tsbDropProductPg5, Me.tsbDropProductPg6, Me.tsbDropProductPg7, Me.tsbDropProductPg8, Me.tsbDropProductPg9})
        Me.tsbDropProductPg1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tsbDropProductPg1.Image = CType(resources.GetObject("tsbDropProductPg1.Image"), System.Drawing.Image)
        Me.tsbDropProductPg1.Name = "tsbDropProductPg1"
        Me.tsbDropProductPg1.Text = "Products"
        '
        'tbsButtonExperimental
        '
        Me.tbsButtonExperimental.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tbsButtonExperimental.Image = CType(resources.GetObject("tbsButtonExperimental.Image"), System.Drawing.Image)
        Me.tbsButtonExperimental.Name = "tbsButtonExperimental"
        Me.tbsButtonExperimental.Text = "Experimental"
        '
        'tbsButtonReaction
        '
        Me.tbsButtonReaction.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tbsButtonReaction.Image = CType(resources.GetObject("tbsButtonReaction.Image"), System.Drawing.Image)
        Me.tbsButtonReaction.Name = "tbsButtonReaction"
        Me.tbsButtonReaction.Text = "Reaction"
        '
        'tbsButtonGraphic
        '
        Me.tbsButtonGraphic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.tbsButtonGraphic.Image = CType(resources.GetObject("tbsButtonGraphic.Image"), System.Drawing.Image)
        Me.tbsButtonGraphic.Name = "tbsButtonGraphic"
        Me.tbsButtonGraphic.Text = "Graphic"
        '
        'tsbDropReactantPg2
        '
        Me.tsbDropReactantPg2.Image = CType(resources.GetObject("tsbDropReactantPg2.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg2.MergeIndex = 2
        Me.tsbDropReactantPg2.Name = "tsbDropReactantPg2"
        Me.tsbDropReactantPg2.Text = "Reactants Page 2"
        '
        'tsbDropReactantPg3
        '
        Me.tsbDropReactantPg3.Image = CType(resources.GetObject("tsbDropReactantPg3.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg3.MergeIndex = 3
        Me.tsbDropReactantPg3.Name = "tsbDropReactantPg3"
        Me.tsbDropReactantPg3.Text = "Reactants Page 3"
        Me.tsbDropReactantPg3.Visible = False
        '
        'tsbDropReactantPg4
        '
        Me.tsbDropReactantPg4.Image = CType(resources.GetObject("tsbDropReactantPg4.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg4.MergeIndex = 4
        Me.tsbDropReactantPg4.Name = "tsbDropReactantPg4"
        Me.tsbDropReactantPg4.Text = "Reactants Page 4"
        Me.tsbDropReactantPg4.Visible = False
        '
        'tsbDropReactantPg5
        '
        Me.tsbDropReactantPg5.Image = CType(resources.GetObject("tsbDropReactantPg5.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg5.MergeIndex = 5
        Me.tsbDropReactantPg5.Name = "tsbDropReactantPg5"
        Me.tsbDropReactantPg5.Text = "Reactants Page 5"
        Me.tsbDropReactantPg5.Visible = False
        '
        'tsbDropReactantPg6
        '
        Me.tsbDropReactantPg6.Image = CType(resources.GetObject("tsbDropReactantPg6.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg6.MergeIndex = 6
        Me.tsbDropReactantPg6.Name = "tsbDropReactantPg6"
        Me.tsbDropReactantPg6.Text = "Reactants Page 6"
        Me.tsbDropReactantPg6.Visible = False
        '
        'tsbDropReactantPg7
        '
        Me.tsbDropReactantPg7.Image = CType(resources.GetObject("tsbDropReactantPg7.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg7.MergeIndex = 7
        Me.tsbDropReactantPg7.Name = "tsbDropReactantPg7"
        Me.tsbDropReactantPg7.Text = "Reactants Page 7"
        Me.tsbDropReactantPg7.Visible = False
        '
        'tsbDropReactantPg8
        '
        Me.tsbDropReactantPg8.Image = CType(resources.GetObject("tsbDropReactantPg8.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg8.MergeIndex = 8
        Me.tsbDropReactantPg8.Name = "tsbDropReactantPg8"
        Me.tsbDropReactantPg8.Text = "Reactants Page 8"
        Me.tsbDropReactantPg8.Visible = False
        '
        'tsbDropReactantPg9
        '
        Me.tsbDropReactantPg9.Image = CType(resources.GetObject("tsbDropReactantPg9.Image"), System.Drawing.Image)
        Me.tsbDropReactantPg9.MergeIndex = 9
        Me.tsbDropReactantPg9.Name = "tsbDropReactantPg9"
        Me.tsbDropReactantPg9.Text = "Reactants Page 9"
        Me.tsbDropReactantPg9.Visible = False
        '
        'tsbDropProductPg2
        '
        Me.tsbDropProductPg2.Image = CType(resources.GetObject("tsbDropProductPg2.Image"), System.Drawing.Image)
        Me.tsbDropProductPg2.MergeIndex = 2
        Me.tsbDropProductPg2.Name = "tsbDropProductPg2"
        Me.tsbDropProductPg2.Text = "Products Page 2"
        '
        'tsbDropProductPg3
        '
        Me.tsbDropProductPg3.Image = CType(resources.GetObject("tsbDropProductPg3.Image"), System.Drawing.Image)
        Me.tsbDropProductPg3.MergeIndex = 3
        Me.tsbDropProductPg3.Name = "tsbDropProductPg3"
        Me.tsbDropProductPg3.Text = "Products Page 3"
        Me.tsbDropProductPg3.Visible = False
        '
        'tsbDropProductPg4
        '
        Me.tsbDropProductPg4.Image = CType(resources.GetObject("tsbDropProductPg4.Image"), System.Drawing.Image)
        Me.tsbDropProductPg4.MergeIndex = 4
        Me.tsbDropProductPg4.Name = "tsbDropProductPg4"
        Me.tsbDropProductPg4.Text = "Products Page 4"
        Me.tsbDropProductPg4.Visible = False
        '
        'tsbDropProductPg5
        '
        Me.tsbDropProductPg5.Image = CType(resources.GetObject("tsbDropProductPg5.Image"), System.Drawing.Image)
        Me.tsbDropProductPg5.MergeIndex = 5
        Me.tsbDropProductPg5.Name = "tsbDropProductPg5"
        Me.tsbDropProductPg5.Text = "Products Page 5"
        Me.tsbDropProductPg5.Visible = False
        '
        'tsbDropProductPg6
        '
        Me.tsbDropProductPg6.Image = CType(resources.GetObject("tsbDropProductPg6.Image"), System.Drawing.Image)
        Me.tsbDropProductPg6.MergeIndex = 6
        Me.tsbDropProductPg6.Name = "tsbDropProductPg6"
        Me.tsbDropProductPg6.Text = "Products Page 6"
        Me.tsbDropProductPg6.Visible = False
        '
        'tsbDropProductPg7
        '
        Me.tsbDropProductPg7.Image = CType(resources.GetObject("tsbDropProductPg7.Image"), System.Drawing.Image)
        Me.tsbDropProductPg7.MergeIndex = 7
        Me.tsbDropProductPg7.Name = "tsbDropProductPg7"
        Me.tsbDropProductPg7.Text = "Products Page 7"
        Me.tsbDropProductPg7.Visible = False
        '
        'tsbDropProductPg8
        '
        Me.tsbDropProductPg8.Image = CType(resources.GetObject("tsbDropProductPg8.Image"), System.Drawing.Image)
        Me.tsbDropProductPg8.MergeIndex = 8
        Me.tsbDropProductPg8.Name = "tsbDropProductPg8"
        Me.tsbDropProductPg8.Text = "Products Page 8"
        Me.tsbDropProductPg8.Visible = False
        '
        'tsbDropProductPg9
        '
        Me.tsbDropProductPg9.Image = CType(resources.GetObject("tsbDropProductPg9.Image"), System.Drawing.Image)
        Me.tsbDropProductPg9.MergeIndex = 9
        Me.tsbDropProductPg9.Name = "tsbDropProductPg9"
        Me.tsbDropProductPg9.Text = "Products Page 9"
        Me.tsbDropProductPg9.Visible = False
        '
        'pnlDataControl
        '
        Me.pnlDataControl.Controls.Add(Me.lblzRecordName)
        Me.pnlDataControl.Controls.Add(Me.etbRxnName)
        Me.pnlDataControl.Controls.Add(Me.lblzDate)
        Me.pnlDataControl.Controls.Add(Me.txtDateFormated)
        Me.pnlDataControl.Controls.Add(Me.picCalIcon)
        Me.pnlDataControl.Controls.Add(Me.lblToday)
        Me.pnlDataControl.Controls.Add(Me.lblAddEditMode)
        Me.pnlDataControl.Controls.Add(Me.lblNoOfReactants)
        Me.pnlDataControl.Controls.Add(Me.lblNoOfProducts)
        Me.pnlDataControl.Controls.Add(Me.cmdOK)
        Me.pnlDataControl.Controls.Add(Me.cmdMoveFirst)
        Me.pnlDataControl.Controls.Add(Me.cmdMovePrev)
        Me.pnlDataControl.Controls.Add(Me.lblNavLocation)
        Me.pnlDataControl.Controls.Add(Me.cmdMoveNext)
        Me.pnlDataControl.Controls.Add(Me.cmdMoveLast)
        Me.pnlDataControl.Controls.Add(Me.cmdRecNum)
        Me.pnlDataControl.Controls.Add(Me.cmdAddNew)
        Me.pnlDataControl.Controls.Add(Me.cmdUpdate)
        Me.pnlDataControl.Controls.Add(Me.cmdRestore)
        Me.pnlDataControl.Controls.Add(Me.cmdDelete)
        Me.pnlDataControl.Controls.Add(Me.cmdFind)
        Me.pnlDataControl.Controls.Add(Me.txtTextToFind)
        Me.pnlDataControl.Controls.Add(Me.cmdFindFirst)
        Me.pnlDataControl.Controls.Add(Me.cmdFindPrev)
        Me.pnlDataControl.Controls.Add(Me.lblFindNav)
        Me.pnlDataControl.Controls.Add(Me.cmdFindNext)
        Me.pnlDataControl.Controls.Add(Me.cmdFindLast)
        Me.pnlDataControl.Controls.Add(Me.cmdUseList)
        Me.pnlDataControl.Controls.Add(Me.cmdAddList)
        Me.pnlDataControl.Controls.Add(Me.cmdSearchList)
        Me.pnlDataControl.Controls.Add(Me.cmdToggleFormat)
        Me.pnlDataControl.Controls.Add(Me.lblzFind_SearchListDescrition)
        Me.pnlDataControl.Controls.Add(Me.pgbProgressBar)
        Me.pnlDataControl.Controls.Add(Me.txtDate)
        Me.pnlDataControl.Controls.Add(Me.txtPageNumber)
        Me.pnlDataControl.Controls.Add(Me.cmdKeyBoardMoveFirst)
        Me.pnlDataControl.Controls.Add(Me.cmdKeyBoardMovePrev)
        Me.pnlDataControl.Controls.Add(Me.cmdKeyBoardMoveNext)
        Me.pnlDataControl.Controls.Add(Me.cmdKeyBoardMoveLast)
        Me.pnlDataControl.Controls.Add(Me.cmdGotFocus)
        Me.pnlDataControl.Controls.Add(Me.cmdTest)
        Me.pnlDataControl.Controls.Add(Me.cmdTest2)
        Me.pnlDataControl.Controls.Add(Me.cmdTest3)
        Me.pnlDataControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDataControl.Location = New System.Drawing.Point(0, 49)
        Me.pnlDataControl.Name = "pnlDataControl"
        Me.pnlDataControl.Size = New System.Drawing.Size(880, 86)
        Me.pnlDataControl.TabIndex = 2
        '
        'pnlCommonData
        '
        Me.pnlCommonData.Controls.Add(Me.lblzNotebookNumber)
        Me.pnlCommonData.Controls.Add(Me.etbNotebookNumber)
        Me.pnlCommonData.Controls.Add(Me.lblzPageNumber)
        Me.pnlCommonData.Controls.Add(Me.txtPgeNumberFormated)
        Me.pnlCommonData.Controls.Add(Me.lblzProjectNumber)
        Me.pnlCommonData.Controls.Add(Me.etbProjectNumber)
        Me.pnlCommonData.Controls.Add(Me.lblzSubject)
        Me.pnlCommonData.Controls.Add(Me.etbSubject)
        Me.pnlCommonData.Controls.Add(Me.cmdEnableDataControl)
        Me.pnlCommonData.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommonData.Location = New System.Drawing.Point(0, 135)
        Me.pnlCommonData.Name = "pnlCommonData"
        Me.pnlCommonData.Size = New System.Drawing.Size(880, 32)
        Me.pnlCommonData.TabIndex = 3
        '
        'lblzRecordName
        '
        Me.lblzRecordName.AutoSize = False
        Me.lblzRecordName.Location = New System.Drawing.Point(4, 8)
        Me.lblzRecordName.Name = "lblzRecordName"
        Me.lblzRecordName.Size = New System.Drawing.Size(76, 16)
        Me.lblzRecordName.TabIndex = 0
        Me.lblzRecordName.Text = "Record Name:"
        '
        'etbRxnName
        '
        Me.etbRxnName.BackColor = System.Drawing.Color.White
        Me.etbRxnName.DataIndicatorVisible = False
        Me.etbRxnName.DataBindings.Add(New System.Windows.Forms.Binding("TextProp", Me.ReactionsBindingSource1, "Reaction Name", True))
        Me.etbRxnName.Location = New System.Drawing.Point(84, 5)
        Me.etbRxnName.MaxLength = 30
        Me.etbRxnName.Name = "etbRxnName"
        Me.etbRxnName.Size = New System.Drawing.Size(200, 20)
        Me.etbRxnName.TabIndex = 1
        Me.etbRxnName.TextProp = ""
        '
        'lblzDate
        '
        Me.lblzDate.AutoSize = False
        Me.lblzDate.Location = New System.Drawing.Point(290, 8)
        Me.lblzDate.Name = "lblzDate"
        Me.lblzDate.Size = New System.Drawing.Size(34, 16)
        Me.lblzDate.TabIndex = 2
        Me.lblzDate.Text = "Date:"
        '
        'txtDateFormated
        '
        Me.txtDateFormated.Location = New System.Drawing.Point(326, 5)
        Me.txtDateFormated.Name = "txtDateFormated"
        Me.txtDateFormated.Size = New System.Drawing.Size(76, 20)
        Me.txtDateFormated.TabIndex = 3
        '
        'picCalIcon
        '
        Me.picCalIcon.Image = CType(resources.GetObject("picCalIcon.Image"), System.Drawing.Image)
        Me.picCalIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picCalIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCalIcon.Location = New System.Drawing.Point(406, 6)
        Me.picCalIcon.Name = "picCalIcon"
        Me.picCalIcon.Size = New System.Drawing.Size(18, 18)
        Me.picCalIcon.TabIndex = 4
        '
        'lblToday
        '
        Me.lblToday.AutoSize = False
        Me.lblToday.Location = New System.Drawing.Point(428, 8)
        Me.lblToday.Name = "lblToday"
        Me.lblToday.Size = New System.Drawing.Size(40, 16)
        Me.lblToday.TabIndex = 5
        Me.lblToday.Text = "Today"
        '
        'lblAddEditMode
        '
        Me.lblAddEditMode.AutoSize = False
        Me.lblAddEditMode.Location = New System.Drawing.Point(472, 8)
        Me.lblAddEditMode.Name = "lblAddEditMode"
        Me.lblAddEditMode.Size = New System.Drawing.Size(64, 16)
        Me.lblAddEditMode.TabIndex = 6
        Me.lblAddEditMode.Text = "Edit Mode"
        '
        'lblNoOfReactants
        '
        Me.lblNoOfReactants.AutoSize = False
        Me.lblNoOfReactants.Location = New System.Drawing.Point(540, 8)
        Me.lblNoOfReactants.Name = "lblNoOfReactants"
        Me.lblNoOfReactants.Size = New System.Drawing.Size(80, 16)
        Me.lblNoOfReactants.TabIndex = 7
        Me.lblNoOfReactants.Text = "Reactants: 0"
        '
        'lblNoOfProducts
        '
        Me.lblNoOfProducts.AutoSize = False
        Me.lblNoOfProducts.Location = New System.Drawing.Point(624, 8)
        Me.lblNoOfProducts.Name = "lblNoOfProducts"
        Me.lblNoOfProducts.Size = New System.Drawing.Size(80, 16)
        Me.lblNoOfProducts.TabIndex = 8
        Me.lblNoOfProducts.Text = "Products: 0"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(708, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(40, 22)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdMoveFirst
        '
        Me.cmdMoveFirst.Location = New System.Drawing.Point(4, 32)
        Me.cmdMoveFirst.Name = "cmdMoveFirst"
        Me.cmdMoveFirst.Size = New System.Drawing.Size(28, 22)
        Me.cmdMoveFirst.TabIndex = 10
        Me.cmdMoveFirst.Text = "|<"
        Me.cmdMoveFirst.UseVisualStyleBackColor = True
        '
        'cmdMovePrev
        '
        Me.cmdMovePrev.Location = New System.Drawing.Point(32, 32)
        Me.cmdMovePrev.Name = "cmdMovePrev"
        Me.cmdMovePrev.Size = New System.Drawing.Size(28, 22)
        Me.cmdMovePrev.TabIndex = 11
        Me.cmdMovePrev.Text = "<"
        Me.cmdMovePrev.UseVisualStyleBackColor = True
        '
        'lblNavLocation
        '
        Me.lblNavLocation.AutoSize = False
        Me.lblNavLocation.Location = New System.Drawing.Point(62, 36)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(70, 16)
        Me.lblNavLocation.TabIndex = 12
        Me.lblNavLocation.Text = "0 of  0"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdMoveNext
        '
        Me.cmdMoveNext.Location = New System.Drawing.Point(134, 32)
        Me.cmdMoveNext.Name = "cmdMoveNext"
        Me.cmdMoveNext.Size = New System.Drawing.Size(28, 22)
        Me.cmdMoveNext.TabIndex = 13
        Me.cmdMoveNext.Text = ">"
        Me.cmdMoveNext.UseVisualStyleBackColor = True
        '
        'cmdMoveLast
        '
        Me.cmdMoveLast.Location = New System.Drawing.Point(162, 32)
        Me.cmdMoveLast.Name = "cmdMoveLast"
        Me.cmdMoveLast.Size = New System.Drawing.Size(28, 22)
        Me.cmdMoveLast.TabIndex = 14
        Me.cmdMoveLast.Text = ">|"
        Me.cmdMoveLast.UseVisualStyleBackColor = True
        '
        'cmdRecNum
        '
        Me.cmdRecNum.Location = New System.Drawing.Point(190, 32)
        Me.cmdRecNum.Name = "cmdRecNum"
        Me.cmdRecNum.Size = New System.Drawing.Size(28, 22)
        Me.cmdRecNum.TabIndex = 15
        Me.cmdRecNum.Text = "#"
        Me.cmdRecNum.UseVisualStyleBackColor = True
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Location = New System.Drawing.Point(224, 32)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(60, 22)
        Me.cmdAddNew.TabIndex = 16
        Me.cmdAddNew.Text = "Add New"
        Me.cmdAddNew.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(286, 32)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(60, 22)
        Me.cmdUpdate.TabIndex = 17
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdRestore
        '
        Me.cmdRestore.Location = New System.Drawing.Point(348, 32)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(60, 22)
        Me.cmdRestore.TabIndex = 18
        Me.cmdRestore.Text = "Restore"
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(410, 32)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdDelete.TabIndex = 19
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdFind
        '
        Me.cmdFind.Location = New System.Drawing.Point(476, 32)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(40, 22)
        Me.cmdFind.TabIndex = 20
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'txtTextToFind
        '
        Me.txtTextToFind.Location = New System.Drawing.Point(518, 33)
        Me.txtTextToFind.Name = "txtTextToFind"
        Me.txtTextToFind.Size = New System.Drawing.Size(80, 20)
        Me.txtTextToFind.TabIndex = 21
        '
        'cmdFindFirst
        '
        Me.cmdFindFirst.Location = New System.Drawing.Point(602, 32)
        Me.cmdFindFirst.Name = "cmdFindFirst"
        Me.cmdFindFirst.Size = New System.Drawing.Size(28, 22)
        Me.cmdFindFirst.TabIndex = 22
        Me.cmdFindFirst.Text = "|<"
        Me.cmdFindFirst.UseVisualStyleBackColor = True
        '
        'cmdFindPrev
        '
        Me.cmdFindPrev.Location = New System.Drawing.Point(630, 32)
        Me.cmdFindPrev.Name = "cmdFindPrev"
        Me.cmdFindPrev.Size = New System.Drawing.Size(28, 22)
        Me.cmdFindPrev.TabIndex = 23
        Me.cmdFindPrev.Text = "<"
        Me.cmdFindPrev.UseVisualStyleBackColor = True
        '
        'lblFindNav
        '
        Me.lblFindNav.AutoSize = False
        Me.lblFindNav.Location = New System.Drawing.Point(660, 36)
        Me.lblFindNav.Name = "lblFindNav"
        Me.lblFindNav.Size = New System.Drawing.Size(70, 16)
        Me.lblFindNav.TabIndex = 24
        Me.lblFindNav.Text = "Search List"
        Me.lblFindNav.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdFindNext
        '
        Me.cmdFindNext.Location = New System.Drawing.Point(732, 32)
        Me.cmdFindNext.Name = "cmdFindNext"
        Me.cmdFindNext.Size = New System.Drawing.Size(28, 22)
        Me.cmdFindNext.TabIndex = 25
        Me.cmdFindNext.Text = ">"
        Me.cmdFindNext.UseVisualStyleBackColor = True
        '
        'cmdFindLast
        '
        Me.cmdFindLast.Location = New System.Drawing.Point(760, 32)
        Me.cmdFindLast.Name = "cmdFindLast"
        Me.cmdFindLast.Size = New System.Drawing.Size(28, 22)
        Me.cmdFindLast.TabIndex = 26
        Me.cmdFindLast.Text = ">|"
        Me.cmdFindLast.UseVisualStyleBackColor = True
        '
        'cmdUseList
        '
        Me.cmdUseList.Location = New System.Drawing.Point(4, 59)
        Me.cmdUseList.Name = "cmdUseList"
        Me.cmdUseList.Size = New System.Drawing.Size(64, 22)
        Me.cmdUseList.TabIndex = 27
        Me.cmdUseList.Text = "Use List"
        Me.cmdUseList.UseVisualStyleBackColor = True
        '
        'cmdAddList
        '
        Me.cmdAddList.Location = New System.Drawing.Point(70, 59)
        Me.cmdAddList.Name = "cmdAddList"
        Me.cmdAddList.Size = New System.Drawing.Size(70, 22)
        Me.cmdAddList.TabIndex = 28
        Me.cmdAddList.Text = "Add to List"
        Me.cmdAddList.UseVisualStyleBackColor = True
        '
        'cmdSearchList
        '
        Me.cmdSearchList.Location = New System.Drawing.Point(142, 59)
        Me.cmdSearchList.Name = "cmdSearchList"
        Me.cmdSearchList.Size = New System.Drawing.Size(74, 22)
        Me.cmdSearchList.TabIndex = 29
        Me.cmdSearchList.Text = "Search List"
        Me.cmdSearchList.UseVisualStyleBackColor = True
        '
        'cmdToggleFormat
        '
        Me.cmdToggleFormat.Enabled = False
        Me.cmdToggleFormat.Location = New System.Drawing.Point(218, 59)
        Me.cmdToggleFormat.Name = "cmdToggleFormat"
        Me.cmdToggleFormat.Size = New System.Drawing.Size(140, 22)
        Me.cmdToggleFormat.TabIndex = 30
        Me.cmdToggleFormat.Text = "To&ggle Exponential ON"
        Me.cmdToggleFormat.UseVisualStyleBackColor = True
        '
        'lblzFind_SearchListDescrition
        '
        Me.lblzFind_SearchListDescrition.AutoSize = False
        Me.lblzFind_SearchListDescrition.Location = New System.Drawing.Point(364, 63)
        Me.lblzFind_SearchListDescrition.Name = "lblzFind_SearchListDescrition"
        Me.lblzFind_SearchListDescrition.Size = New System.Drawing.Size(250, 16)
        Me.lblzFind_SearchListDescrition.TabIndex = 31
        Me.lblzFind_SearchListDescrition.Text = ""
        '
        'pgbProgressBar
        '
        Me.pgbProgressBar.Location = New System.Drawing.Point(620, 61)
        Me.pgbProgressBar.Name = "pgbProgressBar"
        Me.pgbProgressBar.Size = New System.Drawing.Size(140, 18)
        Me.pgbProgressBar.TabIndex = 32
        Me.pgbProgressBar.Visible = False
        '
        'txtDate
        '
        Me.txtDate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ReactionsBindingSource1, "Date", True))
        Me.txtDate.Location = New System.Drawing.Point(0, 0)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(80, 20)
        Me.txtDate.TabIndex = 33
        Me.txtDate.Visible = False
        '
        'txtPageNumber
        '
        Me.txtPageNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ReactionsBindingSource1, "Page Number", True))
        Me.txtPageNumber.Location = New System.Drawing.Point(0, 0)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Size = New System.Drawing.Size(80, 20)
        Me.txtPageNumber.TabIndex = 34
        Me.txtPageNumber.Visible = False
        '
        'cmdKeyBoardMoveFirst
        '
        Me.cmdKeyBoardMoveFirst.Location = New System.Drawing.Point(0, 0)
        Me.cmdKeyBoardMoveFirst.Name = "cmdKeyBoardMoveFirst"
        Me.cmdKeyBoardMoveFirst.Size = New System.Drawing.Size(10, 10)
        Me.cmdKeyBoardMoveFirst.TabIndex = 35
        Me.cmdKeyBoardMoveFirst.Text = ""
        Me.cmdKeyBoardMoveFirst.UseVisualStyleBackColor = True
        Me.cmdKeyBoardMoveFirst.Visible = False
        '
        'cmdKeyBoardMovePrev
        '
        Me.cmdKeyBoardMovePrev.Location = New System.Drawing.Point(0, 0)
        Me.cmdKeyBoardMovePrev.Name = "cmdKeyBoardMovePrev"
        Me.cmdKeyBoardMovePrev.Size = New System.Drawing.Size(10, 10)
        Me.cmdKeyBoardMovePrev.TabIndex = 36
        Me.cmdKeyBoardMovePrev.Text = ""
        Me.cmdKeyBoardMovePrev.UseVisualStyleBackColor = True
        Me.cmdKeyBoardMovePrev.Visible = False
        '
        'cmdKeyBoardMoveNext
        '
        Me.cmdKeyBoardMoveNext.Location = New System.Drawing.Point(0, 0)
        Me.cmdKeyBoardMoveNext.Name = "cmdKeyBoardMoveNext"
        Me.cmdKeyBoardMoveNext.Size = New System.Drawing.Size(10, 10)
        Me.cmdKeyBoardMoveNext.TabIndex = 37
        Me.cmdKeyBoardMoveNext.Text = ""
        Me.cmdKeyBoardMoveNext.UseVisualStyleBackColor = True
        Me.cmdKeyBoardMoveNext.Visible = False
        '
        'cmdKeyBoardMoveLast
        '
        Me.cmdKeyBoardMoveLast.Location = New System.Drawing.Point(0, 0)
        Me.cmdKeyBoardMoveLast.Name = "cmdKeyBoardMoveLast"
        Me.cmdKeyBoardMoveLast.Size = New System.Drawing.Size(10, 10)
        Me.cmdKeyBoardMoveLast.TabIndex = 38
        Me.cmdKeyBoardMoveLast.Text = ""
        Me.cmdKeyBoardMoveLast.UseVisualStyleBackColor = True
        Me.cmdKeyBoardMoveLast.Visible = False
        '
        'cmdGotFocus
        '
        Me.cmdGotFocus.Location = New System.Drawing.Point(0, 0)
        Me.cmdGotFocus.Name = "cmdGotFocus"
        Me.cmdGotFocus.Size = New System.Drawing.Size(10, 10)
        Me.cmdGotFocus.TabIndex = 39
        Me.cmdGotFocus.Text = ""
        Me.cmdGotFocus.UseVisualStyleBackColor = True
        Me.cmdGotFocus.Visible = False
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(0, 0)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(10, 10)
        Me.cmdTest.TabIndex = 40
        Me.cmdTest.Text = "Test"
        Me.cmdTest.UseVisualStyleBackColor = True
        Me.cmdTest.Visible = False
        '
        'cmdTest2
        '
        Me.cmdTest2.Location = New System.Drawing.Point(0, 0)
        Me.cmdTest2.Name = "cmdTest2"
        Me.cmdTest2.Size = New System.Drawing.Size(10, 10)
        Me.cmdTest2.TabIndex = 41
        Me.cmdTest2.Text = "Test2"
        Me.cmdTest2.UseVisualStyleBackColor = True
        Me.cmdTest2.Visible = False
        '
        'cmdTest3
        '
        Me.cmdTest3.Location = New System.Drawing.Point(0, 0)
        Me.cmdTest3.Name = "cmdTest3"
        Me.cmdTest3.Size = New System.Drawing.Size(10, 10)
        Me.cmdTest3.TabIndex = 42
        Me.cmdTest3.Text = "Test3"
        Me.cmdTest3.UseVisualStyleBackColor = True
        Me.cmdTest3.Visible = False
        '
        'lblzNotebookNumber
        '
        Me.lblzNotebookNumber.AutoSize = False
        Me.lblzNotebookNumber.Location = New System.Drawing.Point(4, 8)
        Me.lblzNotebookNumber.Name = "lblzNotebookNumber"
        Me.lblzNotebookNumber.Size = New System.Drawing.Size(76, 16)
        Me.lblzNotebookNumber.TabIndex = 43
        Me.lblzNotebookNumber.Text = "Notebook:"
        '
        'etbNotebookNumber
        '
        Me.etbNotebookNumber.BackColor = System.Drawing.Color.White
        Me.etbNotebookNumber.DataIndicatorVisible = False
        Me.etbNotebookNumber.DataBindings.Add(New System.Windows.Forms.Binding("TextProp", Me.ReactionsBindingSource1, "Notebook Number", True))
        Me.etbNotebookNumber.Location = New System.Drawing.Point(84, 5)
        Me.etbNotebookNumber.MaxLength = 30
        Me.etbNotebookNumber.Name = "etbNotebookNumber"
        Me.etbNotebookNumber.Size = New System.Drawing.Size(120, 20)
        Me.etbNotebookNumber.TabIndex = 44
        Me.etbNotebookNumber.TextProp = ""
        '
        'lblzPageNumber
        '
        Me.lblzPageNumber.AutoSize = False
        Me.lblzPageNumber.Location = New System.Drawing.Point(212, 8)
        Me.lblzPageNumber.Name = "lblzPageNumber"
        Me.lblzPageNumber.Size = New System.Drawing.Size(36, 16)
        Me.lblzPageNumber.TabIndex = 45
        Me.lblzPageNumber.Text = "Page:"
        '
        'txtPgeNumberFormated
        '
        Me.txtPgeNumberFormated.Location = New System.Drawing.Point(250, 5)
        Me.txtPgeNumberFormated.Name = "txtPgeNumberFormated"
        Me.txtPgeNumberFormated.Size = New System.Drawing.Size(60, 20)
        Me.txtPgeNumberFormated.TabIndex = 46
        '
        'lblzProjectNumber
        '
        Me.lblzProjectNumber.AutoSize = False
        Me.lblzProjectNumber.Location = New System.Drawing.Point(318, 8)
        Me.lblzProjectNumber.Name = "lblzProjectNumber"
        Me.lblzProjectNumber.Size = New System.Drawing.Size(50, 16)
        Me.lblzProjectNumber.TabIndex = 47
        Me.lblzProjectNumber.Text = "Project:"
        '
        'etbProjectNumber
        '
        Me.etbProjectNumber.BackColor = System.Drawing.Color.White
        Me.etbProjectNumber.DataIndicatorVisible = False
        Me.etbProjectNumber.DataBindings.Add(New System.Windows.Forms.Binding("TextProp", Me.ReactionsBindingSource1, "Project Number", True))
        Me.etbProjectNumber.Location = New System.Drawing.Point(370, 5)
        Me.etbProjectNumber.MaxLength = 100
        Me.etbProjectNumber.Name = "etbProjectNumber"
        Me.etbProjectNumber.Size = New System.Drawing.Size(140, 20)
        Me.etbProjectNumber.TabIndex = 48
        Me.etbProjectNumber.TextProp = ""
        '
        'lblzSubject
        '
        Me.lblzSubject.AutoSize = False
        Me.lblzSubject.Location = New System.Drawing.Point(518, 8)
        Me.lblzSubject.Name = "lblzSubject"
        Me.lblzSubject.Size = New System.Drawing.Size(50, 16)
        Me.lblzSubject.TabIndex = 49
        Me.lblzSubject.Text = "Subject:"
        '
        'etbSubject
        '
        Me.etbSubject.BackColor = System.Drawing.Color.White
        Me.etbSubject.DataIndicatorVisible = False
        Me.etbSubject.DataBindings.Add(New System.Windows.Forms.Binding("TextProp", Me.ReactionsBindingSource1, "Subject", True))
        Me.etbSubject.Location = New System.Drawing.Point(570, 5)
        Me.etbSubject.Name = "etbSubject"
        Me.etbSubject.Size = New System.Drawing.Size(250, 20)
        Me.etbSubject.TabIndex = 50
        Me.etbSubject.TextProp = ""
        '
        'cmdEnableDataControl
        '
        Me.cmdEnableDataControl.Enabled = False
        Me.cmdEnableDataControl.Location = New System.Drawing.Point(826, 4)
        Me.cmdEnableDataControl.Name = "cmdEnableDataControl"
        Me.cmdEnableDataControl.Size = New System.Drawing.Size(50, 22)
        Me.cmdEnableDataControl.TabIndex = 51
        Me.cmdEnableDataControl.Text = "Enable"
        Me.cmdEnableDataControl.UseVisualStyleBackColor = True
        '
        'txConTemp
        '
        Me.txConTemp.Location = New System.Drawing.Point(0, 0)
        Me.txConTemp.Name = "txConTemp"
        Me.txConTemp.Size = New System.Drawing.Size(200, 100)
        Me.txConTemp.TabIndex = 52
        Me.txConTemp.Visible = False
        '
        'wspAxWSpell1
        '
        Me.wspAxWSpell1.Location = New System.Drawing.Point(0, 0)
        Me.wspAxWSpell1.Name = "wspAxWSpell1"
        Me.wspAxWSpell1.Size = New System.Drawing.Size(20, 20)
        Me.wspAxWSpell1.TabIndex = 53
        Me.wspAxWSpell1.Visible = False
        '
        'rtbPrintLayout
        '
        Me.rtbPrintLayout.Location = New System.Drawing.Point(0, 0)
        Me.rtbPrintLayout.Name = "rtbPrintLayout"
        Me.rtbPrintLayout.Size = New System.Drawing.Size(200, 100)
        Me.rtbPrintLayout.TabIndex = 54
        Me.rtbPrintLayout.Text = ""
        Me.rtbPrintLayout.Visible = False
        '
        'rtbHeader
        '
        Me.rtbHeader.Location = New System.Drawing.Point(0, 0)
        Me.rtbHeader.Name = "rtbHeader"
        Me.rtbHeader.Size = New System.Drawing.Size(750, 50)
        Me.rtbHeader.TabIndex = 55
        Me.rtbHeader.Text = ""
        Me.rtbHeader.Visible = False
        '
        'rtbFooter
        '
        Me.rtbFooter.Location = New System.Drawing.Point(0, 0)
        Me.rtbFooter.Name = "rtbFooter"
        Me.rtbFooter.Size = New System.Drawing.Size(750, 50)
        Me.rtbFooter.TabIndex = 56
        Me.rtbFooter.Text = ""
        Me.rtbFooter.Visible = False
        '
        'mdiOpeningForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 600)
        Me.Controls.Add(Me.txConTemp)
        Me.Controls.Add(Me.wspAxWSpell1)
        Me.Controls.Add(Me.rtbPrintLayout)
        Me.Controls.Add(Me.rtbHeader)
        Me.Controls.Add(Me.rtbFooter)
        Me.Controls.Add(Me.pnlCommonData)
        Me.Controls.Add(Me.pnlDataControl)
        Me.Controls.Add(Me.tlbsPages)
        Me.Controls.Add(Me.mnsGalridexMainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnsGalridexMainMenu
        Me.Name = "mdiOpeningForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = "GALRIDEX - No Database Selected"
        Me.mnsGalridexMainMenu.ResumeLayout(False)
        Me.mnsGalridexMainMenu.PerformLayout()
        Me.tlbsPages.ResumeLayout(False)
        Me.tlbsPages.PerformLayout()
        Me.pnlDataControl.ResumeLayout(False)
        Me.pnlDataControl.PerformLayout()
        Me.pnlCommonData.ResumeLayout(False)
        Me.pnlCommonData.PerformLayout()
        CType(Me.picCalIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRxnReaPro_SQL_500_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRxnReaPro_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMaterialsList_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsStatus_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsHeaderFooter_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSearch_SQL_504_Dataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReactionsBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialsListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
