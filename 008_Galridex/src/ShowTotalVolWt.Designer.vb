Partial Class ShowTotalVolWt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblzReactants As System.Windows.Forms.Label
    Friend WithEvents lblzReactantSolventVolumes As System.Windows.Forms.Label
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlTotalSol_Wt_Result As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblKnownVolWtLabel As System.Windows.Forms.Label
    Friend WithEvents lblEstimatedVolWtLabel As System.Windows.Forms.Label
    Friend WithEvents lblTotalVolWtLabel As System.Windows.Forms.Label
    Friend WithEvents lblzPlus As System.Windows.Forms.Label
    Friend WithEvents lblMessage2 As System.Windows.Forms.Label
    Friend WithEvents txtTotalVolWt As System.Windows.Forms.TextBox
    Friend WithEvents lblzLine As System.Windows.Forms.Label
    Friend WithEvents lblKnownVolWt As System.Windows.Forms.Label
    Friend WithEvents lblVol_WtE As System.Windows.Forms.Label
    Friend WithEvents lblVol_WtRea As System.Windows.Forms.Label
    Friend WithEvents lblVol_WtT As System.Windows.Forms.Label
    Friend WithEvents pnlHeaderProducts As System.Windows.Forms.Panel
    Friend WithEvents lblzProducts As System.Windows.Forms.Label
    Friend WithEvents lblzProductWeights As System.Windows.Forms.Label
    Friend WithEvents pnlGreenChem As System.Windows.Forms.Panel
    Friend WithEvents cmdHelpGreenChem As System.Windows.Forms.Button
    Friend WithEvents cmdCopyValues As System.Windows.Forms.Button
    Friend WithEvents cmdOKGreenChem As System.Windows.Forms.Button
    Friend WithEvents lblGreenChemMessage As System.Windows.Forms.Label
    Friend WithEvents lblTotalWtUnit As System.Windows.Forms.Label
    Friend WithEvents lblEstWtUnit As System.Windows.Forms.Label
    Friend WithEvents lblKnownWtUnit As System.Windows.Forms.Label
    Friend WithEvents lbEstInputWt As System.Windows.Forms.Label
    Friend WithEvents lbKnownInputWt As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblzTotalInputWt As System.Windows.Forms.Label
    Friend WithEvents lblzEstInputWeight As System.Windows.Forms.Label
    Friend WithEvents lblzKnownInputWeight As System.Windows.Forms.Label
    Friend WithEvents lblTotalInputWeight As System.Windows.Forms.Label
    Friend WithEvents txtMassProd As System.Windows.Forms.TextBox
    Friend WithEvents lblzMassProd As System.Windows.Forms.Label
    Friend WithEvents txtPMI As System.Windows.Forms.TextBox
    Friend WithEvents lblzPMI As System.Windows.Forms.Label
    Friend WithEvents txtEFactor As System.Windows.Forms.TextBox
    Friend WithEvents lblzEFactor As System.Windows.Forms.Label
    Friend WithEvents lblProdWtUnit As System.Windows.Forms.Label
    Friend WithEvents lblProdWt As System.Windows.Forms.Label
    Friend WithEvents lblzProdWt As System.Windows.Forms.Label
    Friend WithEvents lblEstimatedVolWt As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblzReactants = New System.Windows.Forms.Label
        Me.lblzReactantSolventVolumes = New System.Windows.Forms.Label
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.pnlTotalSol_Wt_Result = New System.Windows.Forms.Panel
        Me.lblVol_WtT = New System.Windows.Forms.Label
        Me.lblVol_WtE = New System.Windows.Forms.Label
        Me.lblVol_WtRea = New System.Windows.Forms.Label
        Me.lblEstimatedVolWt = New System.Windows.Forms.Label
        Me.lblKnownVolWt = New System.Windows.Forms.Label
        Me.lblzLine = New System.Windows.Forms.Label
        Me.txtTotalVolWt = New System.Windows.Forms.TextBox
        Me.lblMessage2 = New System.Windows.Forms.Label
        Me.lblzPlus = New System.Windows.Forms.Label
        Me.lblTotalVolWtLabel = New System.Windows.Forms.Label
        Me.lblEstimatedVolWtLabel = New System.Windows.Forms.Label
        Me.lblKnownVolWtLabel = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.pnlHeaderProducts = New System.Windows.Forms.Panel
        Me.lblzProducts = New System.Windows.Forms.Label
        Me.lblzProductWeights = New System.Windows.Forms.Label
        Me.pnlGreenChem = New System.Windows.Forms.Panel
        Me.lblProdWtUnit = New System.Windows.Forms.Label
        Me.lblProdWt = New System.Windows.Forms.Label
        Me.lblzProdWt = New System.Windows.Forms.Label
        Me.txtMassProd = New System.Windows.Forms.TextBox
        Me.lblzMassProd = New System.Windows.Forms.Label
        Me.txtPMI = New System.Windows.Forms.TextBox
        Me.lblzPMI = New System.Windows.Forms.Label
        Me.txtEFactor = New System.Windows.Forms.TextBox
        Me.lblzEFactor = New System.Windows.Forms.Label
        Me.lblTotalInputWeight = New System.Windows.Forms.Label
        Me.lblTotalWtUnit = New System.Windows.Forms.Label
        Me.lblEstWtUnit = New System.Windows.Forms.Label
        Me.lblKnownWtUnit = New System.Windows.Forms.Label
        Me.lbEstInputWt = New System.Windows.Forms.Label
        Me.lbKnownInputWt = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblzTotalInputWt = New System.Windows.Forms.Label
        Me.lblzEstInputWeight = New System.Windows.Forms.Label
        Me.lblzKnownInputWeight = New System.Windows.Forms.Label
        Me.lblGreenChemMessage = New System.Windows.Forms.Label
        Me.cmdHelpGreenChem = New System.Windows.Forms.Button
        Me.cmdCopyValues = New System.Windows.Forms.Button
        Me.cmdOKGreenChem = New System.Windows.Forms.Button
        Me.pnlHeader.SuspendLayout()
        Me.pnlTotalSol_Wt_Result.SuspendLayout()
        Me.pnlHeaderProducts.SuspendLayout()
        Me.pnlGreenChem.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(16, 360)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(88, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'lblzReactants
        '
        Me.lblzReactants.Location = New System.Drawing.Point(32, 8)
        Me.lblzReactants.Name = "lblzReactants"
        Me.lblzReactants.Size = New System.Drawing.Size(64, 16)
        Me.lblzReactants.TabIndex = 3
        Me.lblzReactants.Text = "Reactants"
        '
        'lblzReactantSolventVolumes
        '
        Me.lblzReactantSolventVolumes.Location = New System.Drawing.Point(528, 8)
        Me.lblzReactantSolventVolumes.Name = "lblzReactantSolventVolumes"
        Me.lblzReactantSolventVolumes.Size = New System.Drawing.Size(144, 16)
        Me.lblzReactantSolventVolumes.TabIndex = 4
        Me.lblzReactantSolventVolumes.Text = "Reactant/Solvent Volumes"
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.lblzReactants)
        Me.pnlHeader.Controls.Add(Me.lblzReactantSolventVolumes)
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(680, 24)
        Me.pnlHeader.TabIndex = 7
        '
        'pnlTotalSol_Wt_Result
        '
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblVol_WtT)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblVol_WtE)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblVol_WtRea)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblEstimatedVolWt)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblKnownVolWt)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblzLine)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.txtTotalVolWt)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblMessage2)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblzPlus)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblTotalVolWtLabel)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblEstimatedVolWtLabel)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblKnownVolWtLabel)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.lblMessage)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.cmdHelp)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.cmdCancel)
        Me.pnlTotalSol_Wt_Result.Controls.Add(Me.cmdOK)
        Me.pnlTotalSol_Wt_Result.Location = New System.Drawing.Point(680, 0)
        Me.pnlTotalSol_Wt_Result.Name = "pnlTotalSol_Wt_Result"
        Me.pnlTotalSol_Wt_Result.Size = New System.Drawing.Size(224, 440)
        Me.pnlTotalSol_Wt_Result.TabIndex = 8
        '
        'lblVol_WtT
        '
        Me.lblVol_WtT.AutoSize = True
        Me.lblVol_WtT.Location = New System.Drawing.Point(172, 275)
        Me.lblVol_WtT.Name = "lblVol_WtT"
        Me.lblVol_WtT.Size = New System.Drawing.Size(32, 13)
        Me.lblVol_WtT.TabIndex = 19
        Me.lblVol_WtT.Text = "LabT"
        '
        'lblVol_WtE
        '
        Me.lblVol_WtE.AutoSize = True
        Me.lblVol_WtE.Location = New System.Drawing.Point(172, 221)
        Me.lblVol_WtE.Name = "lblVol_WtE"
        Me.lblVol_WtE.Size = New System.Drawing.Size(32, 13)
        Me.lblVol_WtE.TabIndex = 18
        Me.lblVol_WtE.Text = "LabE"
        '
        'lblVol_WtRea
        '
        Me.lblVol_WtRea.AutoSize = True
        Me.lblVol_WtRea.Location = New System.Drawing.Point(172, 165)
        Me.lblVol_WtRea.Name = "lblVol_WtRea"
        Me.lblVol_WtRea.Size = New System.Drawing.Size(33, 13)
        Me.lblVol_WtRea.TabIndex = 17
        Me.lblVol_WtRea.Text = "LabR"
        '
        'lblEstimatedVolWt
        '
        Me.lblEstimatedVolWt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstimatedVolWt.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lblEstimatedVolWt.Location = New System.Drawing.Point(85, 216)
        Me.lblEstimatedVolWt.Name = "lblEstimatedVolWt"
        Me.lblEstimatedVolWt.Size = New System.Drawing.Size(82, 23)
        Me.lblEstimatedVolWt.TabIndex = 16
        Me.lblEstimatedVolWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKnownVolWt
        '
        Me.lblKnownVolWt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKnownVolWt.Location = New System.Drawing.Point(85, 160)
        Me.lblKnownVolWt.Name = "lblKnownVolWt"
        Me.lblKnownVolWt.Size = New System.Drawing.Size(82, 23)
        Me.lblKnownVolWt.TabIndex = 15
        Me.lblKnownVolWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblzLine
        '
        Me.lblzLine.Location = New System.Drawing.Point(24, 240)
        Me.lblzLine.Name = "lblzLine"
        Me.lblzLine.Size = New System.Drawing.Size(192, 24)
        Me.lblzLine.TabIndex = 14
        Me.lblzLine.Text = "__________________________________"
        '
        'txtTotalVolWt
        '
        Me.txtTotalVolWt.Location = New System.Drawing.Point(85, 272)
        Me.txtTotalVolWt.Name = "txtTotalVolWt"
        Me.txtTotalVolWt.ReadOnly = True
        Me.txtTotalVolWt.Size = New System.Drawing.Size(82, 20)
        Me.txtTotalVolWt.TabIndex = 13
        Me.txtTotalVolWt.Text = "TextBox1"
        '
        'lblMessage2
        '
        Me.lblMessage2.Location = New System.Drawing.Point(16, 312)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.Size = New System.Drawing.Size(200, 32)
        Me.lblMessage2.TabIndex = 10
        Me.lblMessage2.Text = "*For solids or liquids with no available density, a density of 1 is assumed."
        '
        'lblzPlus
        '
        Me.lblzPlus.Location = New System.Drawing.Point(32, 192)
        Me.lblzPlus.Name = "lblzPlus"
        Me.lblzPlus.Size = New System.Drawing.Size(16, 16)
        Me.lblzPlus.TabIndex = 9
        Me.lblzPlus.Text = "+"
        '
        'lblTotalVolWtLabel
        '
        Me.lblTotalVolWtLabel.Location = New System.Drawing.Point(16, 272)
        Me.lblTotalVolWtLabel.Name = "lblTotalVolWtLabel"
        Me.lblTotalVolWtLabel.Size = New System.Drawing.Size(56, 32)
        Me.lblTotalVolWtLabel.TabIndex = 8
        Me.lblTotalVolWtLabel.Text = "Label1"
        '
        'lblEstimatedVolWtLabel
        '
        Me.lblEstimatedVolWtLabel.Location = New System.Drawing.Point(16, 216)
        Me.lblEstimatedVolWtLabel.Name = "lblEstimatedVolWtLabel"
        Me.lblEstimatedVolWtLabel.Size = New System.Drawing.Size(56, 32)
        Me.lblEstimatedVolWtLabel.TabIndex = 7
        Me.lblEstimatedVolWtLabel.Text = "Label2"
        '
        'lblKnownVolWtLabel
        '
        Me.lblKnownVolWtLabel.Location = New System.Drawing.Point(16, 160)
        Me.lblKnownVolWtLabel.Name = "lblKnownVolWtLabel"
        Me.lblKnownVolWtLabel.Size = New System.Drawing.Size(64, 32)
        Me.lblKnownVolWtLabel.TabIndex = 6
        Me.lblKnownVolWtLabel.Text = "Label1"
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(16, 16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(200, 128)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.Text = "Label1"
        '
        'cmdHelp
        '
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Location = New System.Drawing.Point(72, 400)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(88, 24)
        Me.cmdHelp.TabIndex = 4
        Me.cmdHelp.Text = "&Help"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(112, 360)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 24)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        '
        'pnlHeaderProducts
        '
        Me.pnlHeaderProducts.Controls.Add(Me.lblzProducts)
        Me.pnlHeaderProducts.Controls.Add(Me.lblzProductWeights)
        Me.pnlHeaderProducts.Location = New System.Drawing.Point(0, 165)
        Me.pnlHeaderProducts.Name = "pnlHeaderProducts"
        Me.pnlHeaderProducts.Size = New System.Drawing.Size(680, 24)
        Me.pnlHeaderProducts.TabIndex = 9
        '
        'lblzProducts
        '
        Me.lblzProducts.Location = New System.Drawing.Point(32, 8)
        Me.lblzProducts.Name = "lblzProducts"
        Me.lblzProducts.Size = New System.Drawing.Size(64, 16)
        Me.lblzProducts.TabIndex = 3
        Me.lblzProducts.Text = "Products"
        '
        'lblzProductWeights
        '
        Me.lblzProductWeights.Location = New System.Drawing.Point(580, 8)
        Me.lblzProductWeights.Name = "lblzProductWeights"
        Me.lblzProductWeights.Size = New System.Drawing.Size(93, 16)
        Me.lblzProductWeights.TabIndex = 4
        Me.lblzProductWeights.Text = "Product Weights"
        '
        'pnlGreenChem
        '
        Me.pnlGreenChem.Controls.Add(Me.lblProdWtUnit)
        Me.pnlGreenChem.Controls.Add(Me.lblProdWt)
        Me.pnlGreenChem.Controls.Add(Me.lblzProdWt)
        Me.pnlGreenChem.Controls.Add(Me.txtMassProd)
        Me.pnlGreenChem.Controls.Add(Me.lblzMassProd)
        Me.pnlGreenChem.Controls.Add(Me.txtPMI)
        Me.pnlGreenChem.Controls.Add(Me.lblzPMI)
        Me.pnlGreenChem.Controls.Add(Me.txtEFactor)
        Me.pnlGreenChem.Controls.Add(Me.lblzEFactor)
        Me.pnlGreenChem.Controls.Add(Me.lblTotalInputWeight)
        Me.pnlGreenChem.Controls.Add(Me.lblTotalWtUnit)
        Me.pnlGreenChem.Controls.Add(Me.lblEstWtUnit)
        Me.pnlGreenChem.Controls.Add(Me.lblKnownWtUnit)
        Me.pnlGreenChem.Controls.Add(Me.lbEstInputWt)
        Me.pnlGreenChem.Controls.Add(Me.lbKnownInputWt)
        Me.pnlGreenChem.Controls.Add(Me.Label6)
        Me.pnlGreenChem.Controls.Add(Me.Label7)
        Me.pnlGreenChem.Controls.Add(Me.lblzTotalInputWt)
        Me.pnlGreenChem.Controls.Add(Me.lblzEstInputWeight)
        Me.pnlGreenChem.Controls.Add(Me.lblzKnownInputWeight)
        Me.pnlGreenChem.Controls.Add(Me.lblGreenChemMessage)
        Me.pnlGreenChem.Controls.Add(Me.cmdHelpGreenChem)
        Me.pnlGreenChem.Controls.Add(Me.cmdCopyValues)
        Me.pnlGreenChem.Controls.Add(Me.cmdOKGreenChem)
        Me.pnlGreenChem.Location = New System.Drawing.Point(917, 0)
        Me.pnlGreenChem.Name = "pnlGreenChem"
        Me.pnlGreenChem.Size = New System.Drawing.Size(214, 451)
        Me.pnlGreenChem.TabIndex = 10
        '
        'lblProdWtUnit
        '
        Me.lblProdWtUnit.AutoSize = True
        Me.lblProdWtUnit.Location = New System.Drawing.Point(163, 250)
        Me.lblProdWtUnit.Name = "lblProdWtUnit"
        Me.lblProdWtUnit.Size = New System.Drawing.Size(33, 13)
        Me.lblProdWtUnit.TabIndex = 40
        Me.lblProdWtUnit.Text = "LabR"
        '
        'lblProdWt
        '
        Me.lblProdWt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProdWt.Location = New System.Drawing.Point(76, 245)
        Me.lblProdWt.Name = "lblProdWt"
        Me.lblProdWt.Size = New System.Drawing.Size(82, 23)
        Me.lblProdWt.TabIndex = 39
        Me.lblProdWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblzProdWt
        '
        Me.lblzProdWt.AutoSize = True
        Me.lblzProdWt.Location = New System.Drawing.Point(7, 251)
        Me.lblzProdWt.Name = "lblzProdWt"
        Me.lblzProdWt.Size = New System.Drawing.Size(64, 13)
        Me.lblzProdWt.TabIndex = 38
        Me.lblzProdWt.Text = "Product Wt."
        '
        'txtMassProd
        '
        Me.txtMassProd.BackColor = System.Drawing.SystemColors.Control
        Me.txtMassProd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMassProd.Location = New System.Drawing.Point(92, 363)
        Me.txtMassProd.Name = "txtMassProd"
        Me.txtMassProd.ReadOnly = True
        Me.txtMassProd.Size = New System.Drawing.Size(82, 20)
        Me.txtMassProd.TabIndex = 37
        '
        'lblzMassProd
        '
        Me.lblzMassProd.Location = New System.Drawing.Point(4, 359)
        Me.lblzMassProd.Name = "lblzMassProd"
        Me.lblzMassProd.Size = New System.Drawing.Size(71, 29)
        Me.lblzMassProd.TabIndex = 36
        Me.lblzMassProd.Text = "% Mass Productivity"
        Me.lblzMassProd.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPMI
        '
        Me.txtPMI.BackColor = System.Drawing.SystemColors.Control
        Me.txtPMI.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPMI.Location = New System.Drawing.Point(92, 325)
        Me.txtPMI.Name = "txtPMI"
        Me.txtPMI.ReadOnly = True
        Me.txtPMI.Size = New System.Drawing.Size(82, 20)
        Me.txtPMI.TabIndex = 35
        '
        'lblzPMI
        '
        Me.lblzPMI.AutoSize = True
        Me.lblzPMI.Location = New System.Drawing.Point(49, 329)
        Me.lblzPMI.Name = "lblzPMI"
        Me.lblzPMI.Size = New System.Drawing.Size(26, 13)
        Me.lblzPMI.TabIndex = 34
        Me.lblzPMI.Text = "PMI"
        '
        'txtEFactor
        '
        Me.txtEFactor.BackColor = System.Drawing.SystemColors.Control
        Me.txtEFactor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEFactor.Location = New System.Drawing.Point(92, 289)
        Me.txtEFactor.Name = "txtEFactor"
        Me.txtEFactor.ReadOnly = True
        Me.txtEFactor.Size = New System.Drawing.Size(82, 20)
        Me.txtEFactor.TabIndex = 33
        '
        'lblzEFactor
        '
        Me.lblzEFactor.AutoSize = True
        Me.lblzEFactor.Location = New System.Drawing.Point(28, 293)
        Me.lblzEFactor.Name = "lblzEFactor"
        Me.lblzEFactor.Size = New System.Drawing.Size(47, 13)
        Me.lblzEFactor.TabIndex = 32
        Me.lblzEFactor.Text = "E Factor"
        '
        'lblTotalInputWeight
        '
        Me.lblTotalInputWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalInputWeight.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lblTotalInputWeight.Location = New System.Drawing.Point(76, 209)
        Me.lblTotalInputWeight.Name = "lblTotalInputWeight"
        Me.lblTotalInputWeight.Size = New System.Drawing.Size(82, 23)
        Me.lblTotalInputWeight.TabIndex = 31
        Me.lblTotalInputWeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalWtUnit
        '
        Me.lblTotalWtUnit.AutoSize = True
        Me.lblTotalWtUnit.Location = New System.Drawing.Point(163, 217)
        Me.lblTotalWtUnit.Name = "lblTotalWtUnit"
        Me.lblTotalWtUnit.Size = New System.Drawing.Size(32, 13)
        Me.lblTotalWtUnit.TabIndex = 30
        Me.lblTotalWtUnit.Text = "LabT"
        '
        'lblEstWtUnit
        '
        Me.lblEstWtUnit.AutoSize = True
        Me.lblEstWtUnit.Location = New System.Drawing.Point(163, 163)
        Me.lblEstWtUnit.Name = "lblEstWtUnit"
        Me.lblEstWtUnit.Size = New System.Drawing.Size(32, 13)
        Me.lblEstWtUnit.TabIndex = 29
        Me.lblEstWtUnit.Text = "LabE"
        '
        'lblKnownWtUnit
        '
        Me.lblKnownWtUnit.AutoSize = True
        Me.lblKnownWtUnit.Location = New System.Drawing.Point(163, 107)
        Me.lblKnownWtUnit.Name = "lblKnownWtUnit"
        Me.lblKnownWtUnit.Size = New System.Drawing.Size(33, 13)
        Me.lblKnownWtUnit.TabIndex = 28
        Me.lblKnownWtUnit.Text = "LabR"
        '
        'lbEstInputWt
        '
        Me.lbEstInputWt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstInputWt.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lbEstInputWt.Location = New System.Drawing.Point(76, 158)
        Me.lbEstInputWt.Name = "lbEstInputWt"
        Me.lbEstInputWt.Size = New System.Drawing.Size(82, 23)
        Me.lbEstInputWt.TabIndex = 27
        Me.lbEstInputWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbKnownInputWt
        '
        Me.lbKnownInputWt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbKnownInputWt.Location = New System.Drawing.Point(76, 102)
        Me.lbKnownInputWt.Name = "lbKnownInputWt"
        Me.lbKnownInputWt.Size = New System.Drawing.Size(82, 23)
        Me.lbKnownInputWt.TabIndex = 26
        Me.lbKnownInputWt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(15, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 24)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "__________________________________"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(23, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "+"
        '
        'lblzTotalInputWt
        '
        Me.lblzTotalInputWt.Location = New System.Drawing.Point(7, 205)
        Me.lblzTotalInputWt.Name = "lblzTotalInputWt"
        Me.lblzTotalInputWt.Size = New System.Drawing.Size(56, 32)
        Me.lblzTotalInputWt.TabIndex = 22
        Me.lblzTotalInputWt.Text = "Total Input Wt."
        '
        'lblzEstInputWeight
        '
        Me.lblzEstInputWeight.Location = New System.Drawing.Point(7, 155)
        Me.lblzEstInputWeight.Name = "lblzEstInputWeight"
        Me.lblzEstInputWeight.Size = New System.Drawing.Size(56, 32)
        Me.lblzEstInputWeight.TabIndex = 21
        Me.lblzEstInputWeight.Text = "Est. Input Wt."
        '
        'lblzKnownInputWeight
        '
        Me.lblzKnownInputWeight.Location = New System.Drawing.Point(7, 102)
        Me.lblzKnownInputWeight.Name = "lblzKnownInputWeight"
        Me.lblzKnownInputWeight.Size = New System.Drawing.Size(64, 32)
        Me.lblzKnownInputWeight.TabIndex = 20
        Me.lblzKnownInputWeight.Text = "Known Input Wt."
        '
        'lblGreenChemMessage
        '
        Me.lblGreenChemMessage.Location = New System.Drawing.Point(7, 9)
        Me.lblGreenChemMessage.Name = "lblGreenChemMessage"
        Me.lblGreenChemMessage.Size = New System.Drawing.Size(200, 76)
        Me.lblGreenChemMessage.TabIndex = 8
        Me.lblGreenChemMessage.Text = "Label1"
        '
        'cmdHelpGreenChem
        '
        Me.cmdHelpGreenChem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelpGreenChem.Location = New System.Drawing.Point(76, 412)
        Me.cmdHelpGreenChem.Name = "cmdHelpGreenChem"
        Me.cmdHelpGreenChem.Size = New System.Drawing.Size(56, 24)
        Me.cmdHelpGreenChem.TabIndex = 7
        Me.cmdHelpGreenChem.Text = "&Help"
        '
        'cmdCopyValues
        '
        Me.cmdCopyValues.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCopyValues.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCopyValues.Location = New System.Drawing.Point(142, 412)
        Me.cmdCopyValues.Name = "cmdCopyValues"
        Me.cmdCopyValues.Size = New System.Drawing.Size(56, 24)
        Me.cmdCopyValues.TabIndex = 6
        Me.cmdCopyValues.Text = "Copy"
        '
        'cmdOKGreenChem
        '
        Me.cmdOKGreenChem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOKGreenChem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOKGreenChem.Location = New System.Drawing.Point(11, 412)
        Me.cmdOKGreenChem.Name = "cmdOKGreenChem"
        Me.cmdOKGreenChem.Size = New System.Drawing.Size(56, 23)
        Me.cmdOKGreenChem.TabIndex = 5
        Me.cmdOKGreenChem.Text = "OK"
        '
        'ShowTotalVolWt
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(1154, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlGreenChem)
        Me.Controls.Add(Me.pnlHeaderProducts)
        Me.Controls.Add(Me.pnlTotalSol_Wt_Result)
        Me.Controls.Add(Me.pnlHeader)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShowTotalVolWt"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ShowTotalVolWt"
        Me.TopMost = True
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlTotalSol_Wt_Result.ResumeLayout(False)
        Me.pnlTotalSol_Wt_Result.PerformLayout()
        Me.pnlHeaderProducts.ResumeLayout(False)
        Me.pnlGreenChem.ResumeLayout(False)
        Me.pnlGreenChem.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
