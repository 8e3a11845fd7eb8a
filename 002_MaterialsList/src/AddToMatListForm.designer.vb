<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddToMatListForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdYes = New System.Windows.Forms.Button()
        Me.cmdNo = New System.Windows.Forms.Button()
        Me.cmdRefreshDisplay = New System.Windows.Forms.Button()
        Me.lblYesQuestion = New System.Windows.Forms.Label()
        Me.txtReaProName = New System.Windows.Forms.TextBox()
        Me.txtAlphaName = New System.Windows.Forms.TextBox()
        Me.txtDensConcWt = New System.Windows.Forms.TextBox()
        Me.txtMP = New System.Windows.Forms.TextBox()
        Me.lblzReaProName = New System.Windows.Forms.Label()
        Me.lblzAlphaName = New System.Windows.Forms.Label()
        Me.lblzMoleFormula = New System.Windows.Forms.Label()
        Me.stbMoleFormula = New ScriptTextBox.ScriptTextBox()
        Me.lblToggleSubscript = New System.Windows.Forms.Label()
        Me.lblzMoleWeight = New System.Windows.Forms.Label()
        Me.lblzDensConcWt = New System.Windows.Forms.Label()
        Me.txtMoleWt = New System.Windows.Forms.TextBox()
        Me.gpbMoleWt = New System.Windows.Forms.GroupBox()
        Me.optManualMW = New System.Windows.Forms.RadioButton()
        Me.optUseMF = New System.Windows.Forms.RadioButton()
        Me.gpbDensConcWt = New System.Windows.Forms.GroupBox()
        Me.optWtPer = New System.Windows.Forms.RadioButton()
        Me.optConcentration = New System.Windows.Forms.RadioButton()
        Me.optDensity = New System.Windows.Forms.RadioButton()
        Me.lblzMP = New System.Windows.Forms.Label()
        Me.lblzDeg = New System.Windows.Forms.Label()
        Me.lblzC = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBP = New System.Windows.Forms.TextBox()
        Me.lblzC2 = New System.Windows.Forms.Label()
        Me.lblzo2 = New System.Windows.Forms.Label()
        Me.lblzPress = New System.Windows.Forms.Label()
        Me.txtPress = New System.Windows.Forms.TextBox()
        Me.lblzmmHg = New System.Windows.Forms.Label()
        Me.lblzMiscInfo = New System.Windows.Forms.Label()
        Me.txtMiscInfo = New System.Windows.Forms.TextBox()
        Me.txtDensOfSol = New System.Windows.Forms.TextBox()
        Me.lblDensOfSol = New System.Windows.Forms.Label()
        Me.cmdReplace = New System.Windows.Forms.Button()
        Me.lblReplace = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdSuggestAlphaName = New System.Windows.Forms.Button()
        Me.lblAlphaNameRename = New System.Windows.Forms.Label()
        Me.gpbMoleWt.SuspendLayout()
        Me.gpbDensConcWt.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdYes
        '
        Me.cmdYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYes.Location = New System.Drawing.Point(8, 48)
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.Size = New System.Drawing.Size(80, 40)
        Me.cmdYes.TabIndex = 11
        Me.cmdYes.Text = "&Yes"
        '
        'cmdNo
        '
        Me.cmdNo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNo.Location = New System.Drawing.Point(8, 96)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.Size = New System.Drawing.Size(80, 23)
        Me.cmdNo.TabIndex = 12
        Me.cmdNo.Text = "Cancel"
        '
        'cmdRefreshDisplay
        '
        Me.cmdRefreshDisplay.Enabled = False
        Me.cmdRefreshDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRefreshDisplay.Location = New System.Drawing.Point(8, 128)
        Me.cmdRefreshDisplay.Name = "cmdRefreshDisplay"
        Me.cmdRefreshDisplay.Size = New System.Drawing.Size(80, 40)
        Me.cmdRefreshDisplay.TabIndex = 10
        Me.cmdRefreshDisplay.Text = "&Refresh Display"
        '
        'lblYesQuestion
        '
        Me.lblYesQuestion.Location = New System.Drawing.Point(96, 48)
        Me.lblYesQuestion.Name = "lblYesQuestion"
        Me.lblYesQuestion.Size = New System.Drawing.Size(440, 120)
        Me.lblYesQuestion.TabIndex = 3
        Me.lblYesQuestion.Text = "Label1"
        '
        'txtReaProName
        '
        Me.txtReaProName.Location = New System.Drawing.Point(8, 192)
        Me.txtReaProName.Multiline = True
        Me.txtReaProName.Name = "txtReaProName"
        Me.txtReaProName.Size = New System.Drawing.Size(528, 48)
        Me.txtReaProName.TabIndex = 0
        '
        'txtAlphaName
        '
        Me.txtAlphaName.Location = New System.Drawing.Point(8, 272)
        Me.txtAlphaName.Multiline = True
        Me.txtAlphaName.Name = "txtAlphaName"
        Me.txtAlphaName.Size = New System.Drawing.Size(528, 48)
        Me.txtAlphaName.TabIndex = 8
        '
        'txtDensConcWt
        '
        Me.txtDensConcWt.Location = New System.Drawing.Point(8, 416)
        Me.txtDensConcWt.Name = "txtDensConcWt"
        Me.txtDensConcWt.Size = New System.Drawing.Size(112, 20)
        Me.txtDensConcWt.TabIndex = 2
        '
        'txtMP
        '
        Me.txtMP.Location = New System.Drawing.Point(32, 472)
        Me.txtMP.Name = "txtMP"
        Me.txtMP.Size = New System.Drawing.Size(64, 20)
        Me.txtMP.TabIndex = 4
        '
        'lblzReaProName
        '
        Me.lblzReaProName.Location = New System.Drawing.Point(8, 176)
        Me.lblzReaProName.Name = "lblzReaProName"
        Me.lblzReaProName.Size = New System.Drawing.Size(160, 16)
        Me.lblzReaProName.TabIndex = 8
        Me.lblzReaProName.Text = "Reactant/Product Name"
        '
        'lblzAlphaName
        '
        Me.lblzAlphaName.Location = New System.Drawing.Point(8, 256)
        Me.lblzAlphaName.Name = "lblzAlphaName"
        Me.lblzAlphaName.Size = New System.Drawing.Size(152, 16)
        Me.lblzAlphaName.TabIndex = 9
        Me.lblzAlphaName.Text = "Add to List Alphabetically as:"
        '
        'lblzMoleFormula
        '
        Me.lblzMoleFormula.Location = New System.Drawing.Point(8, 344)
        Me.lblzMoleFormula.Name = "lblzMoleFormula"
        Me.lblzMoleFormula.Size = New System.Drawing.Size(104, 16)
        Me.lblzMoleFormula.TabIndex = 10
        Me.lblzMoleFormula.Text = "Molecular Formula"
        '
        'stbMoleFormula
        '
        Me.stbMoleFormula.BackColor = System.Drawing.Color.White
        Me.stbMoleFormula.DataIndicatorVisible = False
        Me.stbMoleFormula.EnableSubscripts = True
        Me.stbMoleFormula.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbMoleFormula.Location = New System.Drawing.Point(8, 360)
        Me.stbMoleFormula.MaxLength = 2147483647
        Me.stbMoleFormula.Name = "stbMoleFormula"
        Me.stbMoleFormula.ReadOnlyText = False
        Me.stbMoleFormula.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbMoleFormula.SelectedText = ""
        Me.stbMoleFormula.SelectionCharOffset = 0
        Me.stbMoleFormula.SelectionFontSize = 8.25!
        Me.stbMoleFormula.SelectionLength = 0
        Me.stbMoleFormula.SelectionStart = 0
        Me.stbMoleFormula.Size = New System.Drawing.Size(224, 24)
        Me.stbMoleFormula.SubscriptFontOffset = -2
        Me.stbMoleFormula.SubscriptFontSize = 7.0!
        Me.stbMoleFormula.SubscriptWidthAdjust = 0.8!
        Me.stbMoleFormula.TabIndex = 1
        Me.stbMoleFormula.TextProp = ""
        '
        'lblToggleSubscript
        '
        Me.lblToggleSubscript.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToggleSubscript.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblToggleSubscript.Location = New System.Drawing.Point(128, 344)
        Me.lblToggleSubscript.Name = "lblToggleSubscript"
        Me.lblToggleSubscript.Size = New System.Drawing.Size(100, 16)
        Me.lblToggleSubscript.TabIndex = 12
        Me.lblToggleSubscript.Text = "Toggle Subscript"
        '
        'lblzMoleWeight
        '
        Me.lblzMoleWeight.Location = New System.Drawing.Point(248, 344)
        Me.lblzMoleWeight.Name = "lblzMoleWeight"
        Me.lblzMoleWeight.Size = New System.Drawing.Size(100, 16)
        Me.lblzMoleWeight.TabIndex = 13
        Me.lblzMoleWeight.Text = "Molecular Weight"
        '
        'lblzDensConcWt
        '
        Me.lblzDensConcWt.Location = New System.Drawing.Point(8, 400)
        Me.lblzDensConcWt.Name = "lblzDensConcWt"
        Me.lblzDensConcWt.Size = New System.Drawing.Size(100, 16)
        Me.lblzDensConcWt.TabIndex = 14
        Me.lblzDensConcWt.Text = "Dens./Conc./Wt%"
        '
        'txtMoleWt
        '
        Me.txtMoleWt.Location = New System.Drawing.Point(248, 360)
        Me.txtMoleWt.Name = "txtMoleWt"
        Me.txtMoleWt.ReadOnly = True
        Me.txtMoleWt.Size = New System.Drawing.Size(120, 20)
        Me.txtMoleWt.TabIndex = 9
        '
        'gpbMoleWt
        '
        Me.gpbMoleWt.Controls.Add(Me.optManualMW)
        Me.gpbMoleWt.Controls.Add(Me.optUseMF)
        Me.gpbMoleWt.Location = New System.Drawing.Point(376, 336)
        Me.gpbMoleWt.Name = "gpbMoleWt"
        Me.gpbMoleWt.Size = New System.Drawing.Size(144, 56)
        Me.gpbMoleWt.TabIndex = 18
        Me.gpbMoleWt.TabStop = False
        Me.gpbMoleWt.Text = "Display MW Using:"
        '
        'optManualMW
        '
        Me.optManualMW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optManualMW.Location = New System.Drawing.Point(8, 32)
        Me.optManualMW.Name = "optManualMW"
        Me.optManualMW.Size = New System.Drawing.Size(128, 16)
        Me.optManualMW.TabIndex = 1
        Me.optManualMW.Text = "&Manual Input"
        '
        'optUseMF
        '
        Me.optUseMF.Checked = True
        Me.optUseMF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optUseMF.Location = New System.Drawing.Point(8, 16)
        Me.optUseMF.Name = "optUseMF"
        Me.optUseMF.Size = New System.Drawing.Size(120, 16)
        Me.optUseMF.TabIndex = 0
        Me.optUseMF.TabStop = True
        Me.optUseMF.Text = "Molecular &Formula"
        '
        'gpbDensConcWt
        '
        Me.gpbDensConcWt.Controls.Add(Me.optWtPer)
        Me.gpbDensConcWt.Controls.Add(Me.optConcentration)
        Me.gpbDensConcWt.Controls.Add(Me.optDensity)
        Me.gpbDensConcWt.Location = New System.Drawing.Point(128, 392)
        Me.gpbDensConcWt.Name = "gpbDensConcWt"
        Me.gpbDensConcWt.Size = New System.Drawing.Size(160, 72)
        Me.gpbDensConcWt.TabIndex = 19
        Me.gpbDensConcWt.TabStop = False
        Me.gpbDensConcWt.Text = "Input Dens., Conc. or Wt%"
        '
        'optWtPer
        '
        Me.optWtPer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optWtPer.Location = New System.Drawing.Point(8, 48)
        Me.optWtPer.Name = "optWtPer"
        Me.optWtPer.Size = New System.Drawing.Size(128, 16)
        Me.optWtPer.TabIndex = 2
        Me.optWtPer.Text = "&Weight Percent (%)"
        '
        'optConcentration
        '
        Me.optConcentration.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optConcentration.Location = New System.Drawing.Point(8, 32)
        Me.optConcentration.Name = "optConcentration"
        Me.optConcentration.Size = New System.Drawing.Size(128, 16)
        Me.optConcentration.TabIndex = 1
        Me.optConcentration.Text = "&Concentration (M)"
        '
        'optDensity
        '
        Me.optDensity.Checked = True
        Me.optDensity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optDensity.Location = New System.Drawing.Point(8, 16)
        Me.optDensity.Name = "optDensity"
        Me.optDensity.Size = New System.Drawing.Size(136, 16)
        Me.optDensity.TabIndex = 0
        Me.optDensity.TabStop = True
        Me.optDensity.Text = "&Density (g/mL)"
        '
        'lblzMP
        '
        Me.lblzMP.Location = New System.Drawing.Point(8, 472)
        Me.lblzMP.Name = "lblzMP"
        Me.lblzMP.Size = New System.Drawing.Size(24, 16)
        Me.lblzMP.TabIndex = 20
        Me.lblzMP.Text = "MP:"
        '
        'lblzDeg
        '
        Me.lblzDeg.Location = New System.Drawing.Point(96, 464)
        Me.lblzDeg.Name = "lblzDeg"
        Me.lblzDeg.Size = New System.Drawing.Size(8, 16)
        Me.lblzDeg.TabIndex = 21
        Me.lblzDeg.Text = "o"
        '
        'lblzC
        '
        Me.lblzC.Location = New System.Drawing.Point(104, 472)
        Me.lblzC.Name = "lblzC"
        Me.lblzC.Size = New System.Drawing.Size(16, 16)
        Me.lblzC.TabIndex = 22
        Me.lblzC.Text = "C"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 472)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "BP:"
        '
        'txtBP
        '
        Me.txtBP.Location = New System.Drawing.Point(160, 472)
        Me.txtBP.Name = "txtBP"
        Me.txtBP.Size = New System.Drawing.Size(100, 20)
        Me.txtBP.TabIndex = 5
        '
        'lblzC2
        '
        Me.lblzC2.Location = New System.Drawing.Point(272, 472)
        Me.lblzC2.Name = "lblzC2"
        Me.lblzC2.Size = New System.Drawing.Size(16, 16)
        Me.lblzC2.TabIndex = 26
        Me.lblzC2.Text = "C"
        '
        'lblzo2
        '
        Me.lblzo2.Location = New System.Drawing.Point(264, 464)
        Me.lblzo2.Name = "lblzo2"
        Me.lblzo2.Size = New System.Drawing.Size(8, 16)
        Me.lblzo2.TabIndex = 25
        Me.lblzo2.Text = "o"
        '
        'lblzPress
        '
        Me.lblzPress.Location = New System.Drawing.Point(304, 472)
        Me.lblzPress.Name = "lblzPress"
        Me.lblzPress.Size = New System.Drawing.Size(56, 16)
        Me.lblzPress.TabIndex = 27
        Me.lblzPress.Text = "Pressure:"
        '
        'txtPress
        '
        Me.txtPress.Location = New System.Drawing.Point(360, 472)
        Me.txtPress.Name = "txtPress"
        Me.txtPress.Size = New System.Drawing.Size(80, 20)
        Me.txtPress.TabIndex = 6
        '
        'lblzmmHg
        '
        Me.lblzmmHg.Location = New System.Drawing.Point(448, 472)
        Me.lblzmmHg.Name = "lblzmmHg"
        Me.lblzmmHg.Size = New System.Drawing.Size(40, 16)
        Me.lblzmmHg.TabIndex = 29
        Me.lblzmmHg.Text = "mmHg"
        '
        'lblzMiscInfo
        '
        Me.lblzMiscInfo.Location = New System.Drawing.Point(8, 504)
        Me.lblzMiscInfo.Name = "lblzMiscInfo"
        Me.lblzMiscInfo.Size = New System.Drawing.Size(176, 16)
        Me.lblzMiscInfo.TabIndex = 30
        Me.lblzMiscInfo.Text = "Miscellaneous Information"
        '
        'txtMiscInfo
        '
        Me.txtMiscInfo.Location = New System.Drawing.Point(8, 520)
        Me.txtMiscInfo.Multiline = True
        Me.txtMiscInfo.Name = "txtMiscInfo"
        Me.txtMiscInfo.Size = New System.Drawing.Size(528, 64)
        Me.txtMiscInfo.TabIndex = 7
        '
        'txtDensOfSol
        '
        Me.txtDensOfSol.Location = New System.Drawing.Point(296, 416)
        Me.txtDensOfSol.Name = "txtDensOfSol"
        Me.txtDensOfSol.Size = New System.Drawing.Size(100, 20)
        Me.txtDensOfSol.TabIndex = 3
        '
        'lblDensOfSol
        '
        Me.lblDensOfSol.Location = New System.Drawing.Point(296, 400)
        Me.lblDensOfSol.Name = "lblDensOfSol"
        Me.lblDensOfSol.Size = New System.Drawing.Size(120, 16)
        Me.lblDensOfSol.TabIndex = 33
        Me.lblDensOfSol.Text = "Dens. of Sol. (g/mL)"
        '
        'cmdReplace
        '
        Me.cmdReplace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReplace.Location = New System.Drawing.Point(8, 8)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(80, 32)
        Me.cmdReplace.TabIndex = 13
        Me.cmdReplace.Text = "&Replace"
        Me.cmdReplace.Visible = False
        '
        'lblReplace
        '
        Me.lblReplace.Location = New System.Drawing.Point(96, 8)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.Size = New System.Drawing.Size(440, 32)
        Me.lblReplace.TabIndex = 35
        Me.lblReplace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(24, 56)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(48, 23)
        Me.cmdOK.TabIndex = 36
        Me.cmdOK.Text = "OK"
        '
        'cmdSuggestAlphaName
        '
        Me.cmdSuggestAlphaName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSuggestAlphaName.Location = New System.Drawing.Point(360, 248)
        Me.cmdSuggestAlphaName.Name = "cmdSuggestAlphaName"
        Me.cmdSuggestAlphaName.Size = New System.Drawing.Size(176, 23)
        Me.cmdSuggestAlphaName.TabIndex = 14
        Me.cmdSuggestAlphaName.Text = "Suggest Alphabetic Name"
        '
        'lblAlphaNameRename
        '
        Me.lblAlphaNameRename.ForeColor = System.Drawing.Color.Red
        Me.lblAlphaNameRename.Location = New System.Drawing.Point(8, 320)
        Me.lblAlphaNameRename.Name = "lblAlphaNameRename"
        Me.lblAlphaNameRename.Size = New System.Drawing.Size(168, 16)
        Me.lblAlphaNameRename.TabIndex = 37
        Me.lblAlphaNameRename.Text = "Use a unique Alphabetic Name."
        Me.lblAlphaNameRename.Visible = False
        '
        'AddToMatListForm
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdNo
        Me.ClientSize = New System.Drawing.Size(542, 588)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAlphaNameRename)
        Me.Controls.Add(Me.cmdSuggestAlphaName)
        Me.Controls.Add(Me.lblReplace)
        Me.Controls.Add(Me.cmdReplace)
        Me.Controls.Add(Me.lblDensOfSol)
        Me.Controls.Add(Me.txtDensOfSol)
        Me.Controls.Add(Me.txtMiscInfo)
        Me.Controls.Add(Me.txtPress)
        Me.Controls.Add(Me.txtBP)
        Me.Controls.Add(Me.txtMoleWt)
        Me.Controls.Add(Me.txtMP)
        Me.Controls.Add(Me.txtDensConcWt)
        Me.Controls.Add(Me.txtAlphaName)
        Me.Controls.Add(Me.txtReaProName)
        Me.Controls.Add(Me.lblzMiscInfo)
        Me.Controls.Add(Me.lblzmmHg)
        Me.Controls.Add(Me.lblzPress)
        Me.Controls.Add(Me.lblzC2)
        Me.Controls.Add(Me.lblzo2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblzC)
        Me.Controls.Add(Me.lblzDeg)
        Me.Controls.Add(Me.lblzMP)
        Me.Controls.Add(Me.gpbDensConcWt)
        Me.Controls.Add(Me.gpbMoleWt)
        Me.Controls.Add(Me.lblzDensConcWt)
        Me.Controls.Add(Me.lblzMoleWeight)
        Me.Controls.Add(Me.lblToggleSubscript)
        Me.Controls.Add(Me.stbMoleFormula)
        Me.Controls.Add(Me.lblzMoleFormula)
        Me.Controls.Add(Me.lblzAlphaName)
        Me.Controls.Add(Me.lblzReaProName)
        Me.Controls.Add(Me.lblYesQuestion)
        Me.Controls.Add(Me.cmdRefreshDisplay)
        Me.Controls.Add(Me.cmdNo)
        Me.Controls.Add(Me.cmdYes)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "AddToMatListForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "AddToMatListForm"
        Me.gpbMoleWt.ResumeLayout(False)
        Me.gpbDensConcWt.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdYes As System.Windows.Forms.Button
    Friend WithEvents cmdNo As System.Windows.Forms.Button
    Friend WithEvents lblYesQuestion As System.Windows.Forms.Label
    Friend WithEvents txtAlphaName As System.Windows.Forms.TextBox
    Friend WithEvents lblzReaProName As System.Windows.Forms.Label
    Friend WithEvents lblzAlphaName As System.Windows.Forms.Label
    Friend WithEvents lblzMoleFormula As System.Windows.Forms.Label
    Friend WithEvents lblToggleSubscript As System.Windows.Forms.Label
    Friend WithEvents txtDensConcWt As System.Windows.Forms.TextBox
    Friend WithEvents lblzMoleWeight As System.Windows.Forms.Label
    Friend WithEvents lblzDensConcWt As System.Windows.Forms.Label
    Friend WithEvents txtMoleWt As System.Windows.Forms.TextBox
    Friend WithEvents gpbMoleWt As System.Windows.Forms.GroupBox
    Friend WithEvents optManualMW As System.Windows.Forms.RadioButton
    Friend WithEvents optUseMF As System.Windows.Forms.RadioButton
    Friend WithEvents gpbDensConcWt As System.Windows.Forms.GroupBox
    Friend WithEvents optDensity As System.Windows.Forms.RadioButton
    Friend WithEvents txtMP As System.Windows.Forms.TextBox
    Friend WithEvents lblzMP As System.Windows.Forms.Label
    Friend WithEvents lblzDeg As System.Windows.Forms.Label
    Friend WithEvents lblzC As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBP As System.Windows.Forms.TextBox
    Friend WithEvents lblzC2 As System.Windows.Forms.Label
    Friend WithEvents lblzo2 As System.Windows.Forms.Label
    Friend WithEvents lblzPress As System.Windows.Forms.Label
    Friend WithEvents txtPress As System.Windows.Forms.TextBox
    Friend WithEvents lblzmmHg As System.Windows.Forms.Label
    Friend WithEvents lblzMiscInfo As System.Windows.Forms.Label
    Friend WithEvents txtMiscInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtReaProName As System.Windows.Forms.TextBox
    Friend WithEvents stbMoleFormula As ScriptTextBox.ScriptTextBox
    Friend WithEvents optWtPer As System.Windows.Forms.RadioButton
    Friend WithEvents optConcentration As System.Windows.Forms.RadioButton
    Friend WithEvents txtDensOfSol As System.Windows.Forms.TextBox
    Friend WithEvents lblDensOfSol As System.Windows.Forms.Label
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents lblReplace As System.Windows.Forms.Label
    Friend WithEvents cmdRefreshDisplay As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdSuggestAlphaName As System.Windows.Forms.Button
    Friend WithEvents lblAlphaNameRename As Label
End Class
