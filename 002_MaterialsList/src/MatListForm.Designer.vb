Partial Class MatListForm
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
    Friend WithEvents chkCopyToDegC As System.Windows.Forms.CheckBox
    Friend WithEvents txtMiscInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtReaProName As System.Windows.Forms.TextBox
    Friend WithEvents lstMatList As System.Windows.Forms.ComboBox
    Friend WithEvents lblzmmHg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblC1 As System.Windows.Forms.Label
    Friend WithEvents lblzo2 As System.Windows.Forms.Label
    Friend WithEvents lblzo1 As System.Windows.Forms.Label
    Friend WithEvents lblPress As System.Windows.Forms.Label
    Friend WithEvents lblzPressure As System.Windows.Forms.Label
    Friend WithEvents lblBP As System.Windows.Forms.Label
    Friend WithEvents lblMP As System.Windows.Forms.Label
    Friend WithEvents lblzBoilingPoint As System.Windows.Forms.Label
    Friend WithEvents lblzMeltingPoint As System.Windows.Forms.Label
    Friend WithEvents lblzDensOfSol As System.Windows.Forms.Label
    Friend WithEvents lblzDens As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand

    Friend WithEvents lblzManMWInput As System.Windows.Forms.Label
    Friend WithEvents lblzMolFormula As System.Windows.Forms.Label
    Friend WithEvents lblzMolWeight As System.Windows.Forms.Label
    Friend WithEvents lblzMiscInfo As System.Windows.Forms.Label
    Friend WithEvents lblzReaProName As System.Windows.Forms.Label
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdImportList As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdViewAll As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdNextRea As System.Windows.Forms.Button
    Friend WithEvents cmdPreviousRea As System.Windows.Forms.Button
    Friend WithEvents lblzMaterialsAdded As System.Windows.Forms.Label
    Friend WithEvents lblNoOfItems As System.Windows.Forms.Label
    Friend WithEvents lblzNoOfItems As System.Windows.Forms.Label
    Friend WithEvents lblzReactant_Products As System.Windows.Forms.Label
    Friend WithEvents stbMolFormula As ScriptTextBox.ScriptTextBox
    Friend WithEvents lblDensOfSol As System.Windows.Forms.Label
    Friend WithEvents lblDensConcWt As System.Windows.Forms.Label
    Friend WithEvents lblManInput As System.Windows.Forms.Label
    Friend WithEvents lblMoleWt As System.Windows.Forms.Label
    Friend WithEvents lblMoleWtDisplay As System.Windows.Forms.Label
    Friend WithEvents lblReactantNo As System.Windows.Forms.Label
    Friend WithEvents lblMoleWtDisplayVisible As System.Windows.Forms.Label
    Friend WithEvents lblMPVisible As System.Windows.Forms.Label
    Friend WithEvents lblBPVisible As System.Windows.Forms.Label
    Friend WithEvents lblPressVisible As System.Windows.Forms.Label
    Friend WithEvents dlgOpenFileForImport As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MatListForm))
        Me.chkCopyToDegC = New System.Windows.Forms.CheckBox
        Me.txtMiscInfo = New System.Windows.Forms.TextBox
        Me.txtReaProName = New System.Windows.Forms.TextBox
        Me.lstMatList = New System.Windows.Forms.ComboBox
        Me.lblzmmHg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblC1 = New System.Windows.Forms.Label
        Me.lblzo2 = New System.Windows.Forms.Label
        Me.lblzo1 = New System.Windows.Forms.Label
        Me.lblPress = New System.Windows.Forms.Label
        Me.lblzPressure = New System.Windows.Forms.Label
        Me.lblBP = New System.Windows.Forms.Label
        Me.lblMP = New System.Windows.Forms.Label
        Me.lblzBoilingPoint = New System.Windows.Forms.Label
        Me.lblzMeltingPoint = New System.Windows.Forms.Label
        Me.lblDensOfSol = New System.Windows.Forms.Label
        Me.lblDensConcWt = New System.Windows.Forms.Label
        Me.lblzDensOfSol = New System.Windows.Forms.Label
        Me.lblzDens = New System.Windows.Forms.Label
        Me.lblManInput = New System.Windows.Forms.Label
        Me.lblMoleWt = New System.Windows.Forms.Label
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.lblzManMWInput = New System.Windows.Forms.Label
        Me.lblzMolFormula = New System.Windows.Forms.Label
        Me.lblzMolWeight = New System.Windows.Forms.Label
        Me.lblzMiscInfo = New System.Windows.Forms.Label
        Me.lblzReaProName = New System.Windows.Forms.Label
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdImportList = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdViewAll = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdNextRea = New System.Windows.Forms.Button
        Me.cmdPreviousRea = New System.Windows.Forms.Button
        Me.lblReactantNo = New System.Windows.Forms.Label
        Me.lblzMaterialsAdded = New System.Windows.Forms.Label
        Me.lblNoOfItems = New System.Windows.Forms.Label
        Me.lblzNoOfItems = New System.Windows.Forms.Label
        Me.lblzReactant_Products = New System.Windows.Forms.Label
        Me.stbMolFormula = New ScriptTextBox.ScriptTextBox
        Me.lblMoleWtDisplay = New System.Windows.Forms.Label
        Me.dlgOpenFileForImport = New System.Windows.Forms.OpenFileDialog
        Me.lblMoleWtDisplayVisible = New System.Windows.Forms.Label
        Me.lblMPVisible = New System.Windows.Forms.Label
        Me.lblBPVisible = New System.Windows.Forms.Label
        Me.lblPressVisible = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkCopyToDegC
        '
        Me.chkCopyToDegC.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkCopyToDegC.Checked = True
        Me.chkCopyToDegC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyToDegC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCopyToDegC.Location = New System.Drawing.Point(440, 392)
        Me.chkCopyToDegC.Name = "chkCopyToDegC"
        Me.chkCopyToDegC.Size = New System.Drawing.Size(144, 32)
        Me.chkCopyToDegC.TabIndex = 82
        Me.chkCopyToDegC.Text = "Copy Values to the Temp/Pres/BP screen."
        '
        'txtMiscInfo
        '
        Me.txtMiscInfo.Location = New System.Drawing.Point(8, 520)
        Me.txtMiscInfo.Multiline = True
        Me.txtMiscInfo.Name = "txtMiscInfo"
        Me.txtMiscInfo.ReadOnly = True
        Me.txtMiscInfo.Size = New System.Drawing.Size(568, 56)
        Me.txtMiscInfo.TabIndex = 60
        '
        'txtReaProName
        '
        Me.txtReaProName.Location = New System.Drawing.Point(8, 256)
        Me.txtReaProName.Multiline = True
        Me.txtReaProName.Name = "txtReaProName"
        Me.txtReaProName.ReadOnly = True
        Me.txtReaProName.Size = New System.Drawing.Size(568, 56)
        Me.txtReaProName.TabIndex = 59
        '
        'lstMatList
        '
        Me.lstMatList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.lstMatList.Location = New System.Drawing.Point(8, 24)
        Me.lstMatList.Name = "lstMatList"
        Me.lstMatList.Size = New System.Drawing.Size(344, 208)
        Me.lstMatList.TabIndex = 44
        '
        'lblzmmHg
        '
        Me.lblzmmHg.Location = New System.Drawing.Point(400, 456)
        Me.lblzmmHg.Name = "lblzmmHg"
        Me.lblzmmHg.Size = New System.Drawing.Size(48, 24)
        Me.lblzmmHg.TabIndex = 81
        Me.lblzmmHg.Text = "mmHg"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(240, 456)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "C"
        '
        'lblC1
        '
        Me.lblC1.Location = New System.Drawing.Point(104, 456)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(16, 16)
        Me.lblC1.TabIndex = 79
        Me.lblC1.Text = "C"
        '
        'lblzo2
        '
        Me.lblzo2.Location = New System.Drawing.Point(232, 448)
        Me.lblzo2.Name = "lblzo2"
        Me.lblzo2.Size = New System.Drawing.Size(8, 16)
        Me.lblzo2.TabIndex = 78
        Me.lblzo2.Text = "o"
        '
        'lblzo1
        '
        Me.lblzo1.Location = New System.Drawing.Point(96, 448)
        Me.lblzo1.Name = "lblzo1"
        Me.lblzo1.Size = New System.Drawing.Size(8, 16)
        Me.lblzo1.TabIndex = 77
        Me.lblzo1.Text = "o"
        '
        'lblPress
        '
        Me.lblPress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPress.Location = New System.Drawing.Point(272, 456)
        Me.lblPress.Name = "lblPress"
        Me.lblPress.Size = New System.Drawing.Size(120, 23)
        Me.lblPress.TabIndex = 76
        '
        'lblzPressure
        '
        Me.lblzPressure.Location = New System.Drawing.Point(272, 440)
        Me.lblzPressure.Name = "lblzPressure"
        Me.lblzPressure.Size = New System.Drawing.Size(80, 16)
        Me.lblzPressure.TabIndex = 75
        Me.lblzPressure.Text = "Pressure"
        '
        'lblBP
        '
        Me.lblBP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBP.Location = New System.Drawing.Point(144, 456)
        Me.lblBP.Name = "lblBP"
        Me.lblBP.Size = New System.Drawing.Size(80, 23)
        Me.lblBP.TabIndex = 74
        '
        'lblMP
        '
        Me.lblMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMP.Location = New System.Drawing.Point(8, 456)
        Me.lblMP.Name = "lblMP"
        Me.lblMP.Size = New System.Drawing.Size(80, 23)
        Me.lblMP.TabIndex = 73
        '
        'lblzBoilingPoint
        '
        Me.lblzBoilingPoint.Location = New System.Drawing.Point(144, 440)
        Me.lblzBoilingPoint.Name = "lblzBoilingPoint"
        Me.lblzBoilingPoint.Size = New System.Drawing.Size(80, 16)
        Me.lblzBoilingPoint.TabIndex = 72
        Me.lblzBoilingPoint.Text = "Boiling Point"
        '
        'lblzMeltingPoint
        '
        Me.lblzMeltingPoint.Location = New System.Drawing.Point(8, 440)
        Me.lblzMeltingPoint.Name = "lblzMeltingPoint"
        Me.lblzMeltingPoint.Size = New System.Drawing.Size(100, 16)
        Me.lblzMeltingPoint.TabIndex = 71
        Me.lblzMeltingPoint.Text = "Melting Point"
        '
        'lblDensOfSol
        '
        Me.lblDensOfSol.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDensOfSol.Location = New System.Drawing.Point(144, 400)
        Me.lblDensOfSol.Name = "lblDensOfSol"
        Me.lblDensOfSol.Size = New System.Drawing.Size(120, 23)
        Me.lblDensOfSol.TabIndex = 70
        '
        'lblDensConcWt
        '
        Me.lblDensConcWt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDensConcWt.Location = New System.Drawing.Point(8, 400)
        Me.lblDensConcWt.Name = "lblDensConcWt"
        Me.lblDensConcWt.Size = New System.Drawing.Size(120, 23)
        Me.lblDensConcWt.TabIndex = 69
        '
        'lblzDensOfSol
        '
        Me.lblzDensOfSol.Location = New System.Drawing.Point(144, 384)
        Me.lblzDensOfSol.Name = "lblzDensOfSol"
        Me.lblzDensOfSol.Size = New System.Drawing.Size(152, 16)
        Me.lblzDensOfSol.TabIndex = 68
        Me.lblzDensOfSol.Text = "Density of Solution (g/mL)"
        '
        'lblzDens
        '
        Me.lblzDens.Location = New System.Drawing.Point(8, 384)
        Me.lblzDens.Name = "lblzDens"
        Me.lblzDens.Size = New System.Drawing.Size(100, 16)
        Me.lblzDens.TabIndex = 67
        Me.lblzDens.Text = "Density (g/mL)"
        '
        'lblManInput
        '
        Me.lblManInput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblManInput.Location = New System.Drawing.Point(480, 336)
        Me.lblManInput.Name = "lblManInput"
        Me.lblManInput.Size = New System.Drawing.Size(100, 23)
        Me.lblManInput.TabIndex = 66
        '
        'lblMoleWt
        '
        Me.lblMoleWt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMoleWt.Location = New System.Drawing.Point(8, 336)
        Me.lblMoleWt.Name = "lblMoleWt"
        Me.lblMoleWt.Size = New System.Drawing.Size(120, 23)
        Me.lblMoleWt.TabIndex = 65
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        '
        'lblzManMWInput
        '
        Me.lblzManMWInput.Location = New System.Drawing.Point(480, 320)
        Me.lblzManMWInput.Name = "lblzManMWInput"
        Me.lblzManMWInput.Size = New System.Drawing.Size(100, 16)
        Me.lblzManMWInput.TabIndex = 64
        Me.lblzManMWInput.Text = "Manual MW Input"
        '
        'lblzMolFormula
        '
        Me.lblzMolFormula.Location = New System.Drawing.Point(144, 320)
        Me.lblzMolFormula.Name = "lblzMolFormula"
        Me.lblzMolFormula.Size = New System.Drawing.Size(100, 16)
        Me.lblzMolFormula.TabIndex = 63
        Me.lblzMolFormula.Text = "Molecular Formula"
        '
        'lblzMolWeight
        '
        Me.lblzMolWeight.Location = New System.Drawing.Point(8, 320)
        Me.lblzMolWeight.Name = "lblzMolWeight"
        Me.lblzMolWeight.Size = New System.Drawing.Size(100, 16)
        Me.lblzMolWeight.TabIndex = 62
        Me.lblzMolWeight.Text = "Molecular Weight"
        '
        'lblzMiscInfo
        '
        Me.lblzMiscInfo.Location = New System.Drawing.Point(8, 496)
        Me.lblzMiscInfo.Name = "lblzMiscInfo"
        Me.lblzMiscInfo.Size = New System.Drawing.Size(136, 16)
        Me.lblzMiscInfo.TabIndex = 61
        Me.lblzMiscInfo.Text = "Miscellaneous Information"
        '
        'lblzReaProName
        '
        Me.lblzReaProName.Location = New System.Drawing.Point(8, 240)
        Me.lblzReaProName.Name = "lblzReaProName"
        Me.lblzReaProName.Size = New System.Drawing.Size(136, 16)
        Me.lblzReaProName.TabIndex = 58
        Me.lblzReaProName.Text = "Reactant/Product Name"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(480, 206)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 24)
        Me.cmdCancel.TabIndex = 57
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdAdd
        '
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(480, 173)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(96, 24)
        Me.cmdAdd.TabIndex = 56
        Me.cmdAdd.Text = "&Add Material"
        '
        'cmdEdit
        '
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Location = New System.Drawing.Point(480, 140)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(96, 24)
        Me.cmdEdit.TabIndex = 55
        Me.cmdEdit.Text = "&Edit Material"
        '
        'cmdImportList
        '
        Me.cmdImportList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImportList.Location = New System.Drawing.Point(480, 107)
        Me.cmdImportList.Name = "cmdImportList"
        Me.cmdImportList.Size = New System.Drawing.Size(96, 24)
        Me.cmdImportList.TabIndex = 54
        Me.cmdImportList.Text = "&Import List"
        '
        'cmdDelete
        '
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(480, 74)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(96, 24)
        Me.cmdDelete.TabIndex = 53
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdViewAll
        '
        Me.cmdViewAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdViewAll.Location = New System.Drawing.Point(480, 41)
        Me.cmdViewAll.Name = "cmdViewAll"
        Me.cmdViewAll.Size = New System.Drawing.Size(96, 24)
        Me.cmdViewAll.TabIndex = 52
        Me.cmdViewAll.Text = "&View List All"
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(480, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 51
        Me.cmdOK.Text = "OK"
        '
        'cmdNextRea
        '
        Me.cmdNextRea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNextRea.Location = New System.Drawing.Point(420, 144)
        Me.cmdNextRea.Name = "cmdNextRea"
        Me.cmdNextRea.Size = New System.Drawing.Size(48, 88)
        Me.cmdNextRea.TabIndex = 50
        Me.cmdNextRea.Text = "&Next"
        '
        'cmdPreviousRea
        '
        Me.cmdPreviousRea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPreviousRea.Location = New System.Drawing.Point(365, 144)
        Me.cmdPreviousRea.Name = "cmdPreviousRea"
        Me.cmdPreviousRea.Size = New System.Drawing.Size(48, 88)
        Me.cmdPreviousRea.TabIndex = 49
        Me.cmdPreviousRea.Text = "&Prvs"
        '
        'lblReactantNo
        '
        Me.lblReactantNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReactantNo.Location = New System.Drawing.Point(384, 96)
        Me.lblReactantNo.Name = "lblReactantNo"
        Me.lblReactantNo.Size = New System.Drawing.Size(64, 23)
        Me.lblReactantNo.TabIndex = 48
        Me.lblReactantNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblzMaterialsAdded
        '
        Me.lblzMaterialsAdded.Location = New System.Drawing.Point(365, 61)
        Me.lblzMaterialsAdded.Name = "lblzMaterialsAdded"
        Me.lblzMaterialsAdded.Size = New System.Drawing.Size(110, 40)
        Me.lblzMaterialsAdded.TabIndex = 47
        Me.lblzMaterialsAdded.Text = "Materials will be added to Reactant:"
        '
        'lblNoOfItems
        '
        Me.lblNoOfItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNoOfItems.Location = New System.Drawing.Point(376, 24)
        Me.lblNoOfItems.Name = "lblNoOfItems"
        Me.lblNoOfItems.Size = New System.Drawing.Size(80, 23)
        Me.lblNoOfItems.TabIndex = 46
        Me.lblNoOfItems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblzNoOfItems
        '
        Me.lblzNoOfItems.Location = New System.Drawing.Point(384, 8)
        Me.lblzNoOfItems.Name = "lblzNoOfItems"
        Me.lblzNoOfItems.Size = New System.Drawing.Size(72, 23)
        Me.lblzNoOfItems.TabIndex = 45
        Me.lblzNoOfItems.Text = "No. of Items"
        '
        'lblzReactant_Products
        '
        Me.lblzReactant_Products.Location = New System.Drawing.Point(8, 8)
        Me.lblzReactant_Products.Name = "lblzReactant_Products"
        Me.lblzReactant_Products.Size = New System.Drawing.Size(208, 23)
        Me.lblzReactant_Products.TabIndex = 43
        Me.lblzReactant_Products.Text = "Reactants/Products (Alphabetic Names)"
        '
        'stbMolFormula
        '
        Me.stbMolFormula.BackColor = System.Drawing.SystemColors.Control
        Me.stbMolFormula.DataIndicatorVisible = False
        Me.stbMolFormula.EnableSubscripts = True
        Me.stbMolFormula.Location = New System.Drawing.Point(144, 336)
        Me.stbMolFormula.MaxLength = 2147483647
        Me.stbMolFormula.Name = "stbMolFormula"
        Me.stbMolFormula.ReadOnlyText = True
        Me.stbMolFormula.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbMolFormula.SelectedText = ""
        Me.stbMolFormula.SelectionCharOffset = 0
        Me.stbMolFormula.SelectionFontSize = 9.75!
        Me.stbMolFormula.SelectionLength = 0
        Me.stbMolFormula.SelectionStart = 0
        Me.stbMolFormula.Size = New System.Drawing.Size(320, 24)
        Me.stbMolFormula.SubscriptFontOffset = -4
        Me.stbMolFormula.SubscriptFontSize = 7.0!
        Me.stbMolFormula.SubscriptWidthAdjust = 0.8!
        Me.stbMolFormula.TabIndex = 83
        Me.stbMolFormula.TextProp = ""
        '
        'lblMoleWtDisplay
        '
        Me.lblMoleWtDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMoleWtDisplay.Location = New System.Drawing.Point(8, 336)
        Me.lblMoleWtDisplay.Name = "lblMoleWtDisplay"
        Me.lblMoleWtDisplay.Size = New System.Drawing.Size(120, 24)
        Me.lblMoleWtDisplay.TabIndex = 84
        Me.lblMoleWtDisplay.Visible = False
        '
        'lblMoleWtDisplayVisible
        '
        Me.lblMoleWtDisplayVisible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMoleWtDisplayVisible.Location = New System.Drawing.Point(8, 336)
        Me.lblMoleWtDisplayVisible.Name = "lblMoleWtDisplayVisible"
        Me.lblMoleWtDisplayVisible.Size = New System.Drawing.Size(120, 24)
        Me.lblMoleWtDisplayVisible.TabIndex = 85
        '
        'lblMPVisible
        '
        Me.lblMPVisible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMPVisible.Location = New System.Drawing.Point(8, 457)
        Me.lblMPVisible.Name = "lblMPVisible"
        Me.lblMPVisible.Size = New System.Drawing.Size(80, 23)
        Me.lblMPVisible.TabIndex = 86
        '
        'lblBPVisible
        '
        Me.lblBPVisible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBPVisible.Location = New System.Drawing.Point(144, 455)
        Me.lblBPVisible.Name = "lblBPVisible"
        Me.lblBPVisible.Size = New System.Drawing.Size(80, 23)
        Me.lblBPVisible.TabIndex = 87
        '
        'lblPressVisible
        '
        Me.lblPressVisible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPressVisible.Location = New System.Drawing.Point(272, 457)
        Me.lblPressVisible.Name = "lblPressVisible"
        Me.lblPressVisible.Size = New System.Drawing.Size(120, 23)
        Me.lblPressVisible.TabIndex = 88
        '
        'MatListForm
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(592, 590)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPressVisible)
        Me.Controls.Add(Me.lblBPVisible)
        Me.Controls.Add(Me.lblMPVisible)
        Me.Controls.Add(Me.lblMoleWtDisplayVisible)
        Me.Controls.Add(Me.lblMoleWtDisplay)
        Me.Controls.Add(Me.stbMolFormula)
        Me.Controls.Add(Me.chkCopyToDegC)
        Me.Controls.Add(Me.txtMiscInfo)
        Me.Controls.Add(Me.txtReaProName)
        Me.Controls.Add(Me.lstMatList)
        Me.Controls.Add(Me.lblzmmHg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblC1)
        Me.Controls.Add(Me.lblzo2)
        Me.Controls.Add(Me.lblzo1)
        Me.Controls.Add(Me.lblPress)
        Me.Controls.Add(Me.lblzPressure)
        Me.Controls.Add(Me.lblBP)
        Me.Controls.Add(Me.lblMP)
        Me.Controls.Add(Me.lblzBoilingPoint)
        Me.Controls.Add(Me.lblzMeltingPoint)
        Me.Controls.Add(Me.lblDensOfSol)
        Me.Controls.Add(Me.lblDensConcWt)
        Me.Controls.Add(Me.lblzDensOfSol)
        Me.Controls.Add(Me.lblzDens)
        Me.Controls.Add(Me.lblManInput)
        Me.Controls.Add(Me.lblMoleWt)
        Me.Controls.Add(Me.lblzManMWInput)
        Me.Controls.Add(Me.lblzMolFormula)
        Me.Controls.Add(Me.lblzMolWeight)
        Me.Controls.Add(Me.lblzMiscInfo)
        Me.Controls.Add(Me.lblzReaProName)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdImportList)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdViewAll)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdNextRea)
        Me.Controls.Add(Me.cmdPreviousRea)
        Me.Controls.Add(Me.lblReactantNo)
        Me.Controls.Add(Me.lblzMaterialsAdded)
        Me.Controls.Add(Me.lblNoOfItems)
        Me.Controls.Add(Me.lblzNoOfItems)
        Me.Controls.Add(Me.lblzReactant_Products)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MatListForm"
        Me.ShowInTaskbar = False
        Me.Text = "Materials List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
