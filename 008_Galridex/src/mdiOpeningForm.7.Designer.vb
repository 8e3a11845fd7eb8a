Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnsEditToggleExponential As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdGotFocus As System.Windows.Forms.Button
    Friend WithEvents cmdSearchList As System.Windows.Forms.Button
    Friend WithEvents mnsFileLaunchApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttpToolTipMainForm As System.Windows.Forms.ToolTip
    Friend WithEvents mnsFileDatabaseRepair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsSolutionByDilutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsSolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsElementalAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsToolsShowTotalVolume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsShowTotalWeight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsToolsQueryBuilder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsGreenChemistry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsRxnReaPro_SQL_500_DataSet As Galridex.dsRxnReaPro_SQL_500_DataSet
    Friend WithEvents ReactionsBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ReactionsTableAdapter As Galridex.dsRxnReaPro_SQL_500_DataSetTableAdapters.ReactionsTableAdapter
    Friend WithEvents MaterialsListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Materials_ListTableAdapter As Galridex.dsMaterialsList_SQL_500_DataSetTableAdapters.Materials_ListTableAdapter
    Friend WithEvents dlgFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdTest3 As System.Windows.Forms.Button
    Friend WithEvents mnsDataConRestoreReactants As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsRxnReaPro_SQL_504_Dataset1 As Galridex.dsRxnReaPro_SQL_504_Dataset
    Friend WithEvents ReactionsTableAdapter1 As Galridex.dsRxnReaPro_SQL_504_DatasetTableAdapters.ReactionsTableAdapter
    Friend WithEvents DsMaterialsList_SQL_504_Dataset1 As Galridex.dsMaterialsList_SQL_504_Dataset
    Friend WithEvents Materials_ListTableAdapter1 As Galridex.dsMaterialsList_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter
    Friend WithEvents DsStatus_SQL_504_Dataset1 As Galridex.dsStatus_SQL_504_Dataset
    Friend WithEvents DsHeaderFooter_SQL_504_Dataset1 As Galridex.dsHeaderFooter_SQL_504_Dataset
    Friend WithEvents DsSearch_SQL_504_Dataset1 As Galridex.dsSearch_SQL_504_Dataset
    Friend WithEvents mnsToolsShowSearchLists As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsSaveFindSearchList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsToolsReadFindSearchList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblzFind_SearchListDescrition As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsDataConShowRecordList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsDataConShowFindListTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsFileBackupDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pgbProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents tmrBackupRestore As System.Windows.Forms.Timer
    Friend WithEvents mnsFileRestoreDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsNewDatabaseFolder As System.Windows.Forms.ToolStripMenuItem
End Class
