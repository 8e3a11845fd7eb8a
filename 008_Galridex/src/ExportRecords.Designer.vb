<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportRecords
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataSetSQL_ExportDB As dsExportDB_SQL_504_Dataset
    Friend WithEvents DataTableAdapterSQL_ExportDB As dsExportDB_SQL_504_DatasetTableAdapters.ReactionsTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportReactants As dsExportDB_SQL_504_DatasetTableAdapters.ReactantsTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportProducts As dsExportDB_SQL_504_DatasetTableAdapters.ProductsTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportMaterialsList As dsExportDB_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportStatus As dsExportDB_SQL_504_DatasetTableAdapters.StatusTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportDBStatus As dsExportDB_SQL_504_DatasetTableAdapters.StatusTableAdapter
    Friend WithEvents DataTableAdapterSQL_ExportHeaderFooter As dsExportDB_SQL_504_DatasetTableAdapters.HeaderFooterTableAdapter
    Friend WithEvents ExportMatListBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents grpRecords As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCurrentRecord As System.Windows.Forms.RadioButton
    Friend WithEvents rdbFindList As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEntireDatabase As System.Windows.Forms.RadioButton
    Friend WithEvents lblzNavLocation As System.Windows.Forms.Label
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents lblzFindNav As System.Windows.Forms.Label
    Friend WithEvents lblFindNav As System.Windows.Forms.Label
    Friend WithEvents chkExportMaterialsList As System.Windows.Forms.CheckBox
    Friend WithEvents lblTable As System.Windows.Forms.Label
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataSetSQL_ExportDB = New Galridex.dsExportDB_SQL_504_Dataset()
        Me.DataTableAdapterSQL_ExportDB = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.ReactionsTableAdapter()
        Me.DataTableAdapterSQL_ExportReactants = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.ReactantsTableAdapter()
        Me.DataTableAdapterSQL_ExportProducts = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.ProductsTableAdapter()
        Me.DataTableAdapterSQL_ExportMaterialsList = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.Materials_ListTableAdapter()
        Me.DataTableAdapterSQL_ExportStatus = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.StatusTableAdapter()
        Me.DataTableAdapterSQL_ExportDBStatus = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.StatusTableAdapter()
        Me.DataTableAdapterSQL_ExportHeaderFooter = New Galridex.dsExportDB_SQL_504_DatasetTableAdapters.HeaderFooterTableAdapter()
        Me.ExportMatListBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.grpRecords = New System.Windows.Forms.GroupBox()
        Me.rdbCurrentRecord = New System.Windows.Forms.RadioButton()
        Me.rdbFindList = New System.Windows.Forms.RadioButton()
        Me.rdbEntireDatabase = New System.Windows.Forms.RadioButton()
        Me.lblzNavLocation = New System.Windows.Forms.Label()
        Me.lblNavLocation = New System.Windows.Forms.Label()
        Me.lblzFindNav = New System.Windows.Forms.Label()
        Me.lblFindNav = New System.Windows.Forms.Label()
        Me.chkExportMaterialsList = New System.Windows.Forms.CheckBox()
        Me.lblTable = New System.Windows.Forms.Label()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        CType(Me.ExportMatListBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRecords.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExportMatListBindingSource1
        '
        Me.ExportMatListBindingSource1.DataMember = "Materials List"
        Me.ExportMatListBindingSource1.DataSource = Me.DataSetSQL_ExportDB
        '
        'grpRecords
        '
        Me.grpRecords.Controls.Add(Me.rdbCurrentRecord)
        Me.grpRecords.Controls.Add(Me.rdbFindList)
        Me.grpRecords.Controls.Add(Me.rdbEntireDatabase)
        Me.grpRecords.Location = New System.Drawing.Point(12, 12)
        Me.grpRecords.Name = "grpRecords"
        Me.grpRecords.Size = New System.Drawing.Size(200, 96)
        Me.grpRecords.TabIndex = 0
        Me.grpRecords.TabStop = False
        Me.grpRecords.Text = "Records to Export"
        '
        'rdbCurrentRecord
        '
        Me.rdbCurrentRecord.Checked = True
        Me.rdbCurrentRecord.Location = New System.Drawing.Point(10, 20)
        Me.rdbCurrentRecord.Name = "rdbCurrentRecord"
        Me.rdbCurrentRecord.Size = New System.Drawing.Size(180, 20)
        Me.rdbCurrentRecord.TabIndex = 0
        Me.rdbCurrentRecord.TabStop = True
        Me.rdbCurrentRecord.Text = "&Current Record"
        '
        'rdbFindList
        '
        Me.rdbFindList.Location = New System.Drawing.Point(10, 44)
        Me.rdbFindList.Name = "rdbFindList"
        Me.rdbFindList.Size = New System.Drawing.Size(180, 20)
        Me.rdbFindList.TabIndex = 1
        Me.rdbFindList.Text = "&Find/Search List"
        '
        'rdbEntireDatabase
        '
        Me.rdbEntireDatabase.Location = New System.Drawing.Point(10, 68)
        Me.rdbEntireDatabase.Name = "rdbEntireDatabase"
        Me.rdbEntireDatabase.Size = New System.Drawing.Size(180, 20)
        Me.rdbEntireDatabase.TabIndex = 2
        Me.rdbEntireDatabase.Text = "&Entire Database"
        '
        'lblzNavLocation
        '
        Me.lblzNavLocation.Location = New System.Drawing.Point(224, 20)
        Me.lblzNavLocation.Name = "lblzNavLocation"
        Me.lblzNavLocation.Size = New System.Drawing.Size(60, 18)
        Me.lblzNavLocation.TabIndex = 1
        Me.lblzNavLocation.Text = "Record:"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.Location = New System.Drawing.Point(290, 20)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(120, 18)
        Me.lblNavLocation.TabIndex = 2
        '
        'lblzFindNav
        '
        Me.lblzFindNav.Location = New System.Drawing.Point(224, 44)
        Me.lblzFindNav.Name = "lblzFindNav"
        Me.lblzFindNav.Size = New System.Drawing.Size(60, 18)
        Me.lblzFindNav.TabIndex = 3
        Me.lblzFindNav.Text = "Find:"
        '
        'lblFindNav
        '
        Me.lblFindNav.Location = New System.Drawing.Point(290, 44)
        Me.lblFindNav.Name = "lblFindNav"
        Me.lblFindNav.Size = New System.Drawing.Size(120, 18)
        Me.lblFindNav.TabIndex = 4
        '
        'chkExportMaterialsList
        '
        Me.chkExportMaterialsList.Location = New System.Drawing.Point(12, 116)
        Me.chkExportMaterialsList.Name = "chkExportMaterialsList"
        Me.chkExportMaterialsList.Size = New System.Drawing.Size(300, 20)
        Me.chkExportMaterialsList.TabIndex = 5
        Me.chkExportMaterialsList.Text = "Export the &Materials List (replaces the one there)"
        '
        'lblTable
        '
        Me.lblTable.Location = New System.Drawing.Point(12, 144)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(398, 18)
        Me.lblTable.TabIndex = 6
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(254, 170)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(75, 23)
        Me.cmdExport.TabIndex = 7
        Me.cmdExport.Text = "E&xport..."
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(335, 170)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "C&lose"
        '
        'ExportRecords
        '
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(422, 205)
        Me.Controls.Add(Me.grpRecords)
        Me.Controls.Add(Me.lblzNavLocation)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.lblzFindNav)
        Me.Controls.Add(Me.lblFindNav)
        Me.Controls.Add(Me.chkExportMaterialsList)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportRecords"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Records"
        CType(Me.ExportMatListBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRecords.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
