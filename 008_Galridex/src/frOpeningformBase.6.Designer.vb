Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It is the correct procedure for changes. Use the form editor to modify it.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frOpeningformBase))
        Me.lblReaNo1 = New System.Windows.Forms.Label
        Me.lblReaNo2 = New System.Windows.Forms.Label
        Me.lblReaNo3 = New System.Windows.Forms.Label
        Me.lblReaNo4 = New System.Windows.Forms.Label
        Me.lblReaNo5 = New System.Windows.Forms.Label
        Me.lblReaNo6 = New System.Windows.Forms.Label
        Me.lblReactantsLabel = New System.Windows.Forms.Label
        Me.lblMF1 = New System.Windows.Forms.Label
        Me.lblMF2 = New System.Windows.Forms.Label
        Me.lblMF3 = New System.Windows.Forms.Label
        Me.lblMF4 = New System.Windows.Forms.Label
        Me.lblMF5 = New System.Windows.Forms.Label
        Me.lblMF6 = New System.Windows.Forms.Label
        Me.lblMW_Label = New System.Windows.Forms.Label
        Me.lblGramsLabel = New System.Windows.Forms.Label
        Me.lblMmolesLabel = New System.Windows.Forms.Label
        Me.lblEquivLabel = New System.Windows.Forms.Label
        Me.lblDensLabel1 = New System.Windows.Forms.Label
        Me.lblReaVol1 = New System.Windows.Forms.Label
        Me.stbEmpFormula1 = New ScriptTextBox.ScriptTextBox
        Me.mnsInputContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnsInputContextCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsInputContextCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.PastemnsInputContextPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsInputContextSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.etbName1 = New ExpandTextBox.ExpandTextBox
        Me.lblGrams1 = New System.Windows.Forms.Label
        Me.lblMoles1 = New System.Windows.Forms.Label
        Me.etbEquiv1 = New ExpandTextBox.ExpandTextBox
        Me.etbDens1 = New ExpandTextBox.ExpandTextBox
        Me.lblVolWt1 = New System.Windows.Forms.Label
        Me.lbl_inLabel1 = New System.Windows.Forms.Label
        Me.lblSolventVolWt1 = New System.Windows.Forms.Label
        Me.txtDensOfSol1 = New System.Windows.Forms.TextBox
        Me.lbl_mLs_of_Label1 = New System.Windows.Forms.Label
        Me.etbSolventName1 = New ExpandTextBox.ExpandTextBox
        Me.lblWeightOfSolution1 = New System.Windows.Forms.Label
        Me.lbl_mLs_of_Label2 = New System.Windows.Forms.Label
        Me.txtDensOfSol2 = New System.Windows.Forms.TextBox
        Me.lblSolventVolWt2 = New System.Windows.Forms.Label
        Me.lbl_inLabel2 = New System.Windows.Forms.Label
        Me.lblVolWt2 = New System.Windows.Forms.Label
        Me.etbDens2 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv2 = New ExpandTextBox.ExpandTextBox
        Me.lblMoles2 = New System.Windows.Forms.Label
        Me.lblGrams2 = New System.Windows.Forms.Label
        Me.etbName2 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula2 = New ScriptTextBox.ScriptTextBox
        Me.lblReaVol2 = New System.Windows.Forms.Label
        Me.lblDensLabel2 = New System.Windows.Forms.Label
        Me.lblWeightOfSolution2 = New System.Windows.Forms.Label
        Me.etbSolventName2 = New ExpandTextBox.ExpandTextBox
        Me.lbl_mLs_of_Label3 = New System.Windows.Forms.Label
        Me.txtDensOfSol3 = New System.Windows.Forms.TextBox
        Me.lblSolventVolWt3 = New System.Windows.Forms.Label
        Me.lbl_inLabel3 = New System.Windows.Forms.Label
        Me.lblVolWt3 = New System.Windows.Forms.Label
        Me.etbDens3 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv3 = New ExpandTextBox.ExpandTextBox
        Me.lblMoles3 = New System.Windows.Forms.Label
        Me.lblGrams3 = New System.Windows.Forms.Label
        Me.etbName3 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula3 = New ScriptTextBox.ScriptTextBox
        Me.lblReaVol3 = New System.Windows.Forms.Label
        Me.lblDensLabel3 = New System.Windows.Forms.Label
        Me.lblWeightOfSolution3 = New System.Windows.Forms.Label
        Me.etbSolventName3 = New ExpandTextBox.ExpandTextBox
        Me.lbl_mLs_of_Label4 = New System.Windows.Forms.Label
        Me.txtDensOfSol4 = New System.Windows.Forms.TextBox
        Me.lblSolventVolWt4 = New System.Windows.Forms.Label
        Me.lbl_inLabel4 = New System.Windows.Forms.Label
        Me.lblVolWt4 = New System.Windows.Forms.Label
        Me.etbDens4 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv4 = New ExpandTextBox.ExpandTextBox
        Me.lblMoles4 = New System.Windows.Forms.Label
        Me.lblGrams4 = New System.Windows.Forms.Label
        Me.etbName4 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula4 = New ScriptTextBox.ScriptTextBox
        Me.lblReaVol4 = New System.Windows.Forms.Label
        Me.lblDensLabel4 = New System.Windows.Forms.Label
        Me.lblWeightOfSolution4 = New System.Windows.Forms.Label
        Me.etbSolventName4 = New ExpandTextBox.ExpandTextBox
        Me.lbl_mLs_of_Label5 = New System.Windows.Forms.Label
        Me.txtDensOfSol5 = New System.Windows.Forms.TextBox
        Me.lblSolventVolWt5 = New System.Windows.Forms.Label
        Me.lbl_inLabel5 = New System.Windows.Forms.Label
        Me.lblVolWt5 = New System.Windows.Forms.Label
        Me.etbDens5 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv5 = New ExpandTextBox.ExpandTextBox
        Me.lblMoles5 = New System.Windows.Forms.Label
        Me.lblGrams5 = New System.Windows.Forms.Label
        Me.etbName5 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula5 = New ScriptTextBox.ScriptTextBox
        Me.lblReaVol5 = New System.Windows.Forms.Label
        Me.lblDensLabel5 = New System.Windows.Forms.Label
        Me.lblWeightOfSolution5 = New System.Windows.Forms.Label
        Me.etbSolventName5 = New ExpandTextBox.ExpandTextBox
        Me.lbl_mLs_of_Label6 = New System.Windows.Forms.Label
        Me.txtDensOfSol6 = New System.Windows.Forms.TextBox
        Me.lblSolventVolWt6 = New System.Windows.Forms.Label
        Me.lbl_inLabel6 = New System.Windows.Forms.Label
        Me.lblVolWt6 = New System.Windows.Forms.Label
        Me.etbDens6 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv6 = New ExpandTextBox.ExpandTextBox
        Me.lblMoles6 = New System.Windows.Forms.Label
        Me.lblGrams6 = New System.Windows.Forms.Label
        Me.etbName6 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula6 = New ScriptTextBox.ScriptTextBox
        Me.lblReaVol6 = New System.Windows.Forms.Label
        Me.lblDensLabel6 = New System.Windows.Forms.Label
        Me.lblWeightOfSolution6 = New System.Windows.Forms.Label
        Me.etbSolventName6 = New ExpandTextBox.ExpandTextBox
        Me.lblzNameLabel1 = New System.Windows.Forms.Label
        Me.lblzNameLabel2 = New System.Windows.Forms.Label
        Me.lblzNameLabel3 = New System.Windows.Forms.Label
        Me.lblzNameLabel4 = New System.Windows.Forms.Label
        Me.lblzNameLabel5 = New System.Windows.Forms.Label
        Me.lblzNameLabel6 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.etbBaseValue = New ExpandTextBox.ExpandTextBox
        Me.elbMWtRea1 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea2 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea3 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea4 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea5 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea6 = New ExpandLabel.ExpandLabel
        Me.mnsReactants = New System.Windows.Forms.MenuStrip
        Me.mnsEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditCopyReactant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditPasteReactant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditSep3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnsEditSolver = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditClearReactant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditInsertReactant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditInputSolventVolume = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditManualMWInput = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnsEditToggelSubscript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditClearReaPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsInputContext.SuspendLayout()
        Me.mnsReactants.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblReaNo1
        '
        Me.lblReaNo1.BackColor = System.Drawing.Color.White
        Me.lblReaNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo1.Location = New System.Drawing.Point(8, 28)
        Me.lblReaNo1.Name = "lblReaNo1"
        Me.lblReaNo1.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo1.TabIndex = 37
        Me.lblReaNo1.Tag = "1"
        Me.lblReaNo1.Text = "1"
        Me.lblReaNo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo2
        '
        Me.lblReaNo2.BackColor = System.Drawing.Color.White
        Me.lblReaNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo2.Location = New System.Drawing.Point(8, 92)
        Me.lblReaNo2.Name = "lblReaNo2"
        Me.lblReaNo2.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo2.TabIndex = 40
        Me.lblReaNo2.Tag = "2"
        Me.lblReaNo2.Text = "2"
        Me.lblReaNo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo3
        '
        Me.lblReaNo3.BackColor = System.Drawing.Color.White
        Me.lblReaNo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo3.Location = New System.Drawing.Point(8, 156)
        Me.lblReaNo3.Name = "lblReaNo3"
        Me.lblReaNo3.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo3.TabIndex = 43
        Me.lblReaNo3.Tag = "3"
        Me.lblReaNo3.Text = "3"
        Me.lblReaNo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo4
        '
        Me.lblReaNo4.BackColor = System.Drawing.Color.White
        Me.lblReaNo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo4.Location = New System.Drawing.Point(8, 220)
        Me.lblReaNo4.Name = "lblReaNo4"
        Me.lblReaNo4.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo4.TabIndex = 46
        Me.lblReaNo4.Tag = "4"
        Me.lblReaNo4.Text = "4"
        Me.lblReaNo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo5
        '
        Me.lblReaNo5.BackColor = System.Drawing.Color.White
        Me.lblReaNo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo5.Location = New System.Drawing.Point(8, 284)
        Me.lblReaNo5.Name = "lblReaNo5"
        Me.lblReaNo5.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo5.TabIndex = 49
        Me.lblReaNo5.Tag = "5"
        Me.lblReaNo5.Text = "5"
        Me.lblReaNo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo6
        '
        Me.lblReaNo6.BackColor = System.Drawing.Color.White
        Me.lblReaNo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo6.Location = New System.Drawing.Point(8, 348)
        Me.lblReaNo6.Name = "lblReaNo6"
        Me.lblReaNo6.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo6.TabIndex = 52
        Me.lblReaNo6.Tag = "6"
        Me.lblReaNo6.Text = "6"
        Me.lblReaNo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReactantsLabel
        '
        Me.lblReactantsLabel.Location = New System.Drawing.Point(32, 8)
        Me.lblReactantsLabel.Name = "lblReactantsLabel"
        Me.lblReactantsLabel.Size = New System.Drawing.Size(56, 16)
        Me.lblReactantsLabel.TabIndex = 111
        Me.lblReactantsLabel.Text = "Reactants"
        '
        'lblMF1
        '
        Me.lblMF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF1.Location = New System.Drawing.Point(29, 28)
        Me.lblMF1.Name = "lblMF1"
        Me.lblMF1.Size = New System.Drawing.Size(23, 16)
        Me.lblMF1.TabIndex = 38
        Me.lblMF1.Tag = "1"
        Me.lblMF1.Text = "MF"
        '
        'lblMF2
        '
        Me.lblMF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF2.Location = New System.Drawing.Point(29, 92)
        Me.lblMF2.Name = "lblMF2"
        Me.lblMF2.Size = New System.Drawing.Size(24, 16)
        Me.lblMF2.TabIndex = 41
        Me.lblMF2.Tag = "2"
        Me.lblMF2.Text = "MF"
        '
        'lblMF3
        '
        Me.lblMF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF3.Location = New System.Drawing.Point(29, 156)
        Me.lblMF3.Name = "lblMF3"
        Me.lblMF3.Size = New System.Drawing.Size(24, 16)
        Me.lblMF3.TabIndex = 44
        Me.lblMF3.Tag = "3"
        Me.lblMF3.Text = "MF"
        '
        'lblMF4
        '
        Me.lblMF4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF4.Location = New System.Drawing.Point(29, 220)
        Me.lblMF4.Name = "lblMF4"
        Me.lblMF4.Size = New System.Drawing.Size(24, 16)
        Me.lblMF4.TabIndex = 47
        Me.lblMF4.Tag = "4"
        Me.lblMF4.Text = "MF"
        '
        'lblMF5
        '
        Me.lblMF5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF5.Location = New System.Drawing.Point(29, 284)
        Me.lblMF5.Name = "lblMF5"
        Me.lblMF5.Size = New System.Drawing.Size(24, 16)
        Me.lblMF5.TabIndex = 50
        Me.lblMF5.Tag = "5"
        Me.lblMF5.Text = "MF"
        '
        'lblMF6
        '
        Me.lblMF6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF6.Location = New System.Drawing.Point(29, 348)
        Me.lblMF6.Name = "lblMF6"
        Me.lblMF6.Size = New System.Drawing.Size(24, 16)
        Me.lblMF6.TabIndex = 53
        Me.lblMF6.Tag = "6"
        Me.lblMF6.Text = "MF"
        '
        'lblMW_Label
        '
        Me.lblMW_Label.Location = New System.Drawing.Point(202, 8)
        Me.lblMW_Label.Name = "lblMW_Label"
        Me.lblMW_Label.Size = New System.Drawing.Size(32, 16)
        Me.lblMW_Label.TabIndex = 112
        Me.lblMW_Label.Text = "MW"
        Me.lblMW_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGramsLabel
        '
        Me.lblGramsLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGramsLabel.Location = New System.Drawing.Point(266, 8)
        Me.lblGramsLabel.Name = "lblGramsLabel"
        Me.lblGramsLabel.Size = New System.Drawing.Size(62, 16)
        Me.lblGramsLabel.TabIndex = 113
        Me.lblGramsLabel.Text = "grams"
        Me.lblGramsLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMmolesLabel
        '
        Me.lblMmolesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMmolesLabel.Location = New System.Drawing.Point(362, 8)
        Me.lblMmolesLabel.Name = "lblMmolesLabel"
        Me.lblMmolesLabel.Size = New System.Drawing.Size(44, 16)
        Me.lblMmolesLabel.TabIndex = 114
        Me.lblMmolesLabel.Text = "mmoles"
        Me.lblMmolesLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEquivLabel
        '
        Me.lblEquivLabel.ForeColor = System.Drawing.Color.Black
        Me.lblEquivLabel.Location = New System.Drawing.Point(435, 8)
        Me.lblEquivLabel.Name = "lblEquivLabel"
        Me.lblEquivLabel.Size = New System.Drawing.Size(42, 16)
        Me.lblEquivLabel.TabIndex = 115
        Me.lblEquivLabel.Text = "equiv."
        Me.lblEquivLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel1
        '
        Me.lblDensLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel1.Location = New System.Drawing.Point(487, 8)
        Me.lblDensLabel1.Name = "lblDensLabel1"
        Me.lblDensLabel1.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel1.TabIndex = 116
        Me.lblDensLabel1.Tag = "1"
        Me.lblDensLabel1.Text = "dens."
        Me.lblDensLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblReaVol1
        '
        Me.lblReaVol1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol1.Location = New System.Drawing.Point(552, 8)
        Me.lblReaVol1.Name = "lblReaVol1"
        Me.lblReaVol1.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol1.TabIndex = 117
        Me.lblReaVol1.Tag = "1"
        Me.lblReaVol1.Text = "mLs"
        Me.lblReaVol1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stbEmpFormula1
        '
        Me.stbEmpFormula1.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula1.ContextMenuStrip = Me.mnsInputContext
        Me.stbEmpFormula1.DataIndicatorVisible = False
        Me.stbEmpFormula1.EnableSubscripts = True
        Me.stbEmpFormula1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula1.Location = New System.Drawing.Point(56, 24)
        Me.stbEmpFormula1.MaxLength = 30
        Me.stbEmpFormula1.Name = "stbEmpFormula1"
        Me.stbEmpFormula1.ReadOnlyText = False
        Me.stbEmpFormula1.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula1.SelectedText = ""
        Me.stbEmpFormula1.SelectionCharOffset = 0
        Me.stbEmpFormula1.SelectionFontSize = 8.25!
        Me.stbEmpFormula1.SelectionLength = 0
        Me.stbEmpFormula1.SelectionStart = 0
        Me.stbEmpFormula1.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula1.SubscriptFontOffset = -2
        Me.stbEmpFormula1.SubscriptFontSize = 7.0!
        Me.stbEmpFormula1.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula1.TabIndex = 0
        Me.stbEmpFormula1.Tag = "1"
        Me.stbEmpFormula1.TextProp = ""
        '
        'mnsInputContext
        '
        Me.mnsInputContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInputContextCut, Me.mnsInputContextCopy, Me.PastemnsInputContextPaste, Me.mnsInputContextSelectAll})
        Me.mnsInputContext.Name = "mnsInputContext"
        Me.mnsInputContext.Size = New System.Drawing.Size(123, 92)
        '
        'mnsInputContextCut
        '
        Me.mnsInputContextCut.Name = "mnsInputContextCut"
        Me.mnsInputContextCut.Size = New System.Drawing.Size(122, 22)
        Me.mnsInputContextCut.Text = "Cut"
        '
        'mnsInputContextCopy
        '
        Me.mnsInputContextCopy.Name = "mnsInputContextCopy"
        Me.mnsInputContextCopy.Size = New System.Drawing.Size(122, 22)
        Me.mnsInputContextCopy.Text = "Copy"
        '
        'PastemnsInputContextPaste
        '
        Me.PastemnsInputContextPaste.Name = "PastemnsInputContextPaste"
        Me.PastemnsInputContextPaste.Size = New System.Drawing.Size(122, 22)
        Me.PastemnsInputContextPaste.Text = "Paste"
        '
        'mnsInputContextSelectAll
        '
        Me.mnsInputContextSelectAll.Name = "mnsInputContextSelectAll"
        Me.mnsInputContextSelectAll.Size = New System.Drawing.Size(122, 22)
        Me.mnsInputContextSelectAll.Text = "Select All"
        '
        'etbName1
        '
        Me.etbName1.BackColor = System.Drawing.Color.White
        Me.etbName1.DataIndicatorVisible = False
        Me.etbName1.Location = New System.Drawing.Point(56, 48)
        Me.etbName1.MaxLength = 100
        Me.etbName1.Name = "etbName1"
        Me.etbName1.SelectedText = ""
        Me.etbName1.SelectionLength = 0
        Me.etbName1.SelectionStart = 0
        Me.etbName1.Size = New System.Drawing.Size(329, 20)
        Me.etbName1.TabIndex = 1
        Me.etbName1.Tag = "1"
        Me.etbName1.TextProp = ""
        Me.etbName1.TextWidthAdjust = 0.3!
        '
        'lblGrams1
        '
        Me.lblGrams1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams1.Location = New System.Drawing.Point(256, 24)
        Me.lblGrams1.Name = "lblGrams1"
        Me.lblGrams1.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams1.TabIndex = 22
        Me.lblGrams1.Tag = "1"
        '
        'lblMoles1
        '
        Me.lblMoles1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles1.Location = New System.Drawing.Point(343, 24)
        Me.lblMoles1.Name = "lblMoles1"
        Me.lblMoles1.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles1.TabIndex = 56
        Me.lblMoles1.Tag = "1"
        '
        'etbEquiv1
        '
        Me.etbEquiv1.BackColor = System.Drawing.Color.White
        Me.etbEquiv1.ContextMenuStrip = Me.mnsInputContext
        Me.etbEquiv1.DataIndicatorVisible = False
        Me.etbEquiv1.Location = New System.Drawing.Point(432, 24)
        Me.etbEquiv1.MaxLength = 12
        Me.etbEquiv1.Name = "etbEquiv1"
        Me.etbEquiv1.SelectedText = ""
        Me.etbEquiv1.SelectionLength = 0
        Me.etbEquiv1.SelectionStart = 0
        Me.etbEquiv1.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv1.TabIndex = 3
        Me.etbEquiv1.Tag = "1"
        Me.etbEquiv1.TextProp = ""
        Me.etbEquiv1.TextWidthAdjust = 0.0!
        '
        'etbDens1
        '
        Me.etbDens1.BackColor = System.Drawing.Color.White
        Me.etbDens1.DataIndicatorVisible = False
        Me.etbDens1.Location = New System.Drawing.Point(488, 24)
        Me.etbDens1.MaxLength = 12
        Me.etbDens1.Name = "etbDens1"
        Me.etbDens1.SelectedText = ""
        Me.etbDens1.SelectionLength = 0
        Me.etbDens1.SelectionStart = 0
        Me.etbDens1.Size = New System.Drawing.Size(49, 20)
        Me.etbDens1.TabIndex = 4
        Me.etbDens1.Tag = "1"
        Me.etbDens1.TextProp = ""
        Me.etbDens1.TextWidthAdjust = 0.0!
        '
        'lblVolWt1
        '
        Me.lblVolWt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt1.Location = New System.Drawing.Point(544, 24)
        Me.lblVolWt1.Name = "lblVolWt1"
        Me.lblVolWt1.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt1.TabIndex = 57
        Me.lblVolWt1.Tag = "1"
        '
        'lbl_inLabel1
        '
        Me.lbl_inLabel1.Location = New System.Drawing.Point(392, 48)
        Me.lbl_inLabel1.Name = "lbl_inLabel1"
        Me.lbl_inLabel1.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel1.TabIndex = 77
        Me.lbl_inLabel1.Tag = "1"
        Me.lbl_inLabel1.Text = "in"
        '
        'lblSolventVolWt1
        '
        Me.lblSolventVolWt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt1.Location = New System.Drawing.Point(408, 48)
        Me.lblSolventVolWt1.Name = "lblSolventVolWt1"
        Me.lblSolventVolWt1.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt1.TabIndex = 78
        Me.lblSolventVolWt1.Tag = "1"
        '
        'txtDensOfSol1
        '
        Me.txtDensOfSol1.Location = New System.Drawing.Point(432, 48)
        Me.txtDensOfSol1.MaxLength = 6
        Me.txtDensOfSol1.Name = "txtDensOfSol1"
        Me.txtDensOfSol1.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol1.TabIndex = 25
        Me.txtDensOfSol1.Tag = "1"
        Me.txtDensOfSol1.Visible = False
        '
        'lbl_mLs_of_Label1
        '
        Me.lbl_mLs_of_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label1.Location = New System.Drawing.Point(482, 48)
        Me.lbl_mLs_of_Label1.Name = "lbl_mLs_of_Label1"
        Me.lbl_mLs_of_Label1.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label1.TabIndex = 79
        Me.lbl_mLs_of_Label1.Tag = "1"
        Me.lbl_mLs_of_Label1.Text = "mLs of sol"
        Me.lbl_mLs_of_Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'etbSolventName1
        '
        Me.etbSolventName1.BackColor = System.Drawing.Color.White
        Me.etbSolventName1.ContextMenuStrip = Me.mnsInputContext
        Me.etbSolventName1.DataIndicatorVisible = False
        Me.etbSolventName1.Location = New System.Drawing.Point(536, 48)
        Me.etbSolventName1.MaxLength = 255
        Me.etbSolventName1.Name = "etbSolventName1"
        Me.etbSolventName1.SelectedText = ""
        Me.etbSolventName1.SelectionLength = 0
        Me.etbSolventName1.SelectionStart = 0
        Me.etbSolventName1.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName1.TabIndex = 82
        Me.etbSolventName1.Tag = "1"
        Me.etbSolventName1.TextProp = ""
        Me.etbSolventName1.TextWidthAdjust = 0.1!
        '
        'lblWeightOfSolution1
        '
        Me.lblWeightOfSolution1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution1.Location = New System.Drawing.Point(544, 48)
        Me.lblWeightOfSolution1.Name = "lblWeightOfSolution1"
        Me.lblWeightOfSolution1.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution1.TabIndex = 32
        Me.lblWeightOfSolution1.Tag = "1"
        '
        'lbl_mLs_of_Label2
        '
        Me.lbl_mLs_of_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label2.Location = New System.Drawing.Point(482, 112)
        Me.lbl_mLs_of_Label2.Name = "lbl_mLs_of_Label2"
        Me.lbl_mLs_of_Label2.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label2.TabIndex = 85
        Me.lbl_mLs_of_Label2.Tag = "2"
        Me.lbl_mLs_of_Label2.Text = "mLs of"
        Me.lbl_mLs_of_Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDensOfSol2
        '
        Me.txtDensOfSol2.Location = New System.Drawing.Point(432, 112)
        Me.txtDensOfSol2.MaxLength = 6
        Me.txtDensOfSol2.Name = "txtDensOfSol2"
        Me.txtDensOfSol2.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol2.TabIndex = 26
        Me.txtDensOfSol2.Tag = "2"
        Me.txtDensOfSol2.Visible = False
        '
        'lblSolventVolWt2
        '
        Me.lblSolventVolWt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt2.Location = New System.Drawing.Point(408, 112)
        Me.lblSolventVolWt2.Name = "lblSolventVolWt2"
        Me.lblSolventVolWt2.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt2.TabIndex = 84
        Me.lblSolventVolWt2.Tag = "2"
        '
        'lbl_inLabel2
        '
        Me.lbl_inLabel2.Location = New System.Drawing.Point(392, 112)
        Me.lbl_inLabel2.Name = "lbl_inLabel2"
        Me.lbl_inLabel2.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel2.TabIndex = 83
        Me.lbl_inLabel2.Tag = "2"
        Me.lbl_inLabel2.Text = "in"
        '
        'lblVolWt2
        '
        Me.lblVolWt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt2.Location = New System.Drawing.Point(544, 88)
        Me.lblVolWt2.Name = "lblVolWt2"
        Me.lblVolWt2.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt2.TabIndex = 118
        Me.lblVolWt2.Tag = "2"
        '
        'etbDens2
        '
        Me.etbDens2.BackColor = System.Drawing.Color.White
        Me.etbDens2.DataIndicatorVisible = False
        Me.etbDens2.Location = New System.Drawing.Point(488, 88)
        Me.etbDens2.MaxLength = 12
        Me.etbDens2.Name = "etbDens2"
        Me.etbDens2.SelectedText = ""
        Me.etbDens2.SelectionLength = 0
        Me.etbDens2.SelectionStart = 0
        Me.etbDens2.Size = New System.Drawing.Size(49, 20)
        Me.etbDens2.TabIndex = 8
        Me.etbDens2.Tag = "2"
        Me.etbDens2.TextProp = ""
        Me.etbDens2.TextWidthAdjust = 0.0!
        '
        'etbEquiv2
        '
        Me.etbEquiv2.BackColor = System.Drawing.Color.White
        Me.etbEquiv2.DataIndicatorVisible = False
        Me.etbEquiv2.Location = New System.Drawing.Point(432, 88)
        Me.etbEquiv2.MaxLength = 12
        Me.etbEquiv2.Name = "etbEquiv2"
        Me.etbEquiv2.SelectedText = ""
        Me.etbEquiv2.SelectionLength = 0
        Me.etbEquiv2.SelectionStart = 0
        Me.etbEquiv2.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv2.TabIndex = 7
        Me.etbEquiv2.Tag = "2"
        Me.etbEquiv2.TextProp = ""
        Me.etbEquiv2.TextWidthAdjust = 0.0!
        '
        'lblMoles2
        '
        Me.lblMoles2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles2.Location = New System.Drawing.Point(343, 88)
        Me.lblMoles2.Name = "lblMoles2"
        Me.lblMoles2.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles2.TabIndex = 60
        Me.lblMoles2.Tag = "2"
        '
        'lblGrams2
        '
        Me.lblGrams2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams2.Location = New System.Drawing.Point(256, 88)
        Me.lblGrams2.Name = "lblGrams2"
        Me.lblGrams2.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams2.TabIndex = 59
        Me.lblGrams2.Tag = "2"
        '
        'etbName2
        '
        Me.etbName2.BackColor = System.Drawing.Color.White
        Me.etbName2.DataIndicatorVisible = False
        Me.etbName2.Location = New System.Drawing.Point(56, 112)
        Me.etbName2.MaxLength = 100
        Me.etbName2.Name = "etbName2"
        Me.etbName2.SelectedText = ""
        Me.etbName2.SelectionLength = 0
        Me.etbName2.SelectionStart = 0
        Me.etbName2.Size = New System.Drawing.Size(329, 20)
        Me.etbName2.TabIndex = 6
        Me.etbName2.Tag = "2"
        Me.etbName2.TextProp = ""
        Me.etbName2.TextWidthAdjust = 0.3!
        '
        'stbEmpFormula2
        '
        Me.stbEmpFormula2.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula2.DataIndicatorVisible = False
        Me.stbEmpFormula2.EnableSubscripts = True
        Me.stbEmpFormula2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula2.Location = New System.Drawing.Point(56, 88)
        Me.stbEmpFormula2.MaxLength = 30
        Me.stbEmpFormula2.Name = "stbEmpFormula2"
        Me.stbEmpFormula2.ReadOnlyText = False
        Me.stbEmpFormula2.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula2.SelectedText = ""
        Me.stbEmpFormula2.SelectionCharOffset = 0
        Me.stbEmpFormula2.SelectionFontSize = 8.25!
        Me.stbEmpFormula2.SelectionLength = 0
        Me.stbEmpFormula2.SelectionStart = 0
        Me.stbEmpFormula2.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula2.SubscriptFontOffset = -2
        Me.stbEmpFormula2.SubscriptFontSize = 7.0!
        Me.stbEmpFormula2.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula2.TabIndex = 5
        Me.stbEmpFormula2.Tag = "2"
        Me.stbEmpFormula2.TextProp = ""
        '
        'lblReaVol2
        '
        Me.lblReaVol2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol2.Location = New System.Drawing.Point(552, 72)
        Me.lblReaVol2.Name = "lblReaVol2"
        Me.lblReaVol2.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol2.TabIndex = 99
        Me.lblReaVol2.Tag = "2"
        Me.lblReaVol2.Text = "mLs"
        Me.lblReaVol2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel2
        '
        Me.lblDensLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel2.Location = New System.Drawing.Point(487, 72)
        Me.lblDensLabel2.Name = "lblDensLabel2"
        Me.lblDensLabel2.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel2.TabIndex = 98
        Me.lblDensLabel2.Tag = "2"
        Me.lblDensLabel2.Text = "dens."
        Me.lblDensLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeightOfSolution2
        '
        Me.lblWeightOfSolution2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution2.Location = New System.Drawing.Point(544, 112)
        Me.lblWeightOfSolution2.Name = "lblWeightOfSolution2"
        Me.lblWeightOfSolution2.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution2.TabIndex = 48
        Me.lblWeightOfSolution2.Tag = "2"
        '
        'etbSolventName2
        '
        Me.etbSolventName2.BackColor = System.Drawing.Color.White
        Me.etbSolventName2.DataIndicatorVisible = False
        Me.etbSolventName2.Location = New System.Drawing.Point(536, 112)
        Me.etbSolventName2.MaxLength = 255
        Me.etbSolventName2.Name = "etbSolventName2"
        Me.etbSolventName2.SelectedText = ""
        Me.etbSolventName2.SelectionLength = 0
        Me.etbSolventName2.SelectionStart = 0
        Me.etbSolventName2.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName2.TabIndex = 32
        Me.etbSolventName2.Tag = "2"
        Me.etbSolventName2.TextProp = ""
        Me.etbSolventName2.TextWidthAdjust = 0.1!
        '
        'lbl_mLs_of_Label3
        '
        Me.lbl_mLs_of_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label3.Location = New System.Drawing.Point(482, 176)
        Me.lbl_mLs_of_Label3.Name = "lbl_mLs_of_Label3"
        Me.lbl_mLs_of_Label3.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label3.TabIndex = 88
        Me.lbl_mLs_of_Label3.Tag = "3"
        Me.lbl_mLs_of_Label3.Text = "mLs of"
        Me.lbl_mLs_of_Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDensOfSol3
        '
        Me.txtDensOfSol3.Location = New System.Drawing.Point(432, 176)
        Me.txtDensOfSol3.MaxLength = 6
        Me.txtDensOfSol3.Name = "txtDensOfSol3"
        Me.txtDensOfSol3.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol3.TabIndex = 27
        Me.txtDensOfSol3.Tag = "3"
        Me.txtDensOfSol3.Visible = False
        '
        'lblSolventVolWt3
        '
        Me.lblSolventVolWt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt3.Location = New System.Drawing.Point(408, 176)
        Me.lblSolventVolWt3.Name = "lblSolventVolWt3"
        Me.lblSolventVolWt3.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt3.TabIndex = 87
        Me.lblSolventVolWt3.Tag = "3"
        '
        'lbl_inLabel3
        '
        Me.lbl_inLabel3.Location = New System.Drawing.Point(392, 176)
        Me.lbl_inLabel3.Name = "lbl_inLabel3"
        Me.lbl_inLabel3.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel3.TabIndex = 86
        Me.lbl_inLabel3.Tag = "3"
        Me.lbl_inLabel3.Text = "in"
        '
        'lblVolWt3
        '
        Me.lblVolWt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt3.Location = New System.Drawing.Point(544, 152)
        Me.lblVolWt3.Name = "lblVolWt3"
        Me.lblVolWt3.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt3.TabIndex = 120
        Me.lblVolWt3.Tag = "3"
        '
        'etbDens3
        '
        Me.etbDens3.BackColor = System.Drawing.Color.White
        Me.etbDens3.DataIndicatorVisible = False
        Me.etbDens3.Location = New System.Drawing.Point(488, 152)
        Me.etbDens3.MaxLength = 12
        Me.etbDens3.Name = "etbDens3"
        Me.etbDens3.SelectedText = ""
        Me.etbDens3.SelectionLength = 0
        Me.etbDens3.SelectionStart = 0
        Me.etbDens3.Size = New System.Drawing.Size(49, 20)
        Me.etbDens3.TabIndex = 12
        Me.etbDens3.Tag = "3"
        Me.etbDens3.TextProp = ""
        Me.etbDens3.TextWidthAdjust = 0.0!
        '
        'etbEquiv3
        '
        Me.etbEquiv3.BackColor = System.Drawing.Color.White
        Me.etbEquiv3.DataIndicatorVisible = False
        Me.etbEquiv3.Location = New System.Drawing.Point(432, 152)
        Me.etbEquiv3.MaxLength = 12
        Me.etbEquiv3.Name = "etbEquiv3"
        Me.etbEquiv3.SelectedText = ""
        Me.etbEquiv3.SelectionLength = 0
        Me.etbEquiv3.SelectionStart = 0
        Me.etbEquiv3.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv3.TabIndex = 11
        Me.etbEquiv3.Tag = "3"
        Me.etbEquiv3.TextProp = ""
        Me.etbEquiv3.TextWidthAdjust = 0.0!
        '
        'lblMoles3
        '
        Me.lblMoles3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles3.Location = New System.Drawing.Point(343, 152)
        Me.lblMoles3.Name = "lblMoles3"
        Me.lblMoles3.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles3.TabIndex = 63
        Me.lblMoles3.Tag = "3"
        '
        'lblGrams3
        '
        Me.lblGrams3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams3.Location = New System.Drawing.Point(256, 152)
        Me.lblGrams3.Name = "lblGrams3"
        Me.lblGrams3.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams3.TabIndex = 62
        Me.lblGrams3.Tag = "3"
        '
        'etbName3
        '
        Me.etbName3.BackColor = System.Drawing.Color.White
        Me.etbName3.DataIndicatorVisible = False
        Me.etbName3.Location = New System.Drawing.Point(56, 176)
        Me.etbName3.MaxLength = 100
        Me.etbName3.Name = "etbName3"
        Me.etbName3.SelectedText = ""
        Me.etbName3.SelectionLength = 0
        Me.etbName3.SelectionStart = 0
        Me.etbName3.Size = New System.Drawing.Size(329, 20)
        Me.etbName3.TabIndex = 10
        Me.etbName3.Tag = "3"
        Me.etbName3.TextProp = ""
        Me.etbName3.TextWidthAdjust = 0.0!
        '
        'stbEmpFormula3
        '
        Me.stbEmpFormula3.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula3.DataIndicatorVisible = False
        Me.stbEmpFormula3.EnableSubscripts = True
        Me.stbEmpFormula3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula3.Location = New System.Drawing.Point(56, 152)
        Me.stbEmpFormula3.MaxLength = 30
        Me.stbEmpFormula3.Name = "stbEmpFormula3"
        Me.stbEmpFormula3.ReadOnlyText = False
        Me.stbEmpFormula3.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula3.SelectedText = ""
        Me.stbEmpFormula3.SelectionCharOffset = 0
        Me.stbEmpFormula3.SelectionFontSize = 8.25!
        Me.stbEmpFormula3.SelectionLength = 0
        Me.stbEmpFormula3.SelectionStart = 0
        Me.stbEmpFormula3.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula3.SubscriptFontOffset = -2
        Me.stbEmpFormula3.SubscriptFontSize = 7.0!
        Me.stbEmpFormula3.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula3.TabIndex = 9
        Me.stbEmpFormula3.Tag = "3"
        Me.stbEmpFormula3.TextProp = ""
        '
        'lblReaVol3
        '
        Me.lblReaVol3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol3.Location = New System.Drawing.Point(552, 136)
        Me.lblReaVol3.Name = "lblReaVol3"
        Me.lblReaVol3.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol3.TabIndex = 119
        Me.lblReaVol3.Tag = "3"
        Me.lblReaVol3.Text = "mLs"
        Me.lblReaVol3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel3
        '
        Me.lblDensLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel3.Location = New System.Drawing.Point(487, 136)
        Me.lblDensLabel3.Name = "lblDensLabel3"
        Me.lblDensLabel3.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel3.TabIndex = 100
        Me.lblDensLabel3.Tag = "3"
        Me.lblDensLabel3.Text = "dens."
        Me.lblDensLabel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeightOfSolution3
        '
        Me.lblWeightOfSolution3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution3.Location = New System.Drawing.Point(544, 176)
        Me.lblWeightOfSolution3.Name = "lblWeightOfSolution3"
        Me.lblWeightOfSolution3.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution3.TabIndex = 64
        Me.lblWeightOfSolution3.Tag = "3"
        '
        'etbSolventName3
        '
        Me.etbSolventName3.BackColor = System.Drawing.Color.White
        Me.etbSolventName3.DataIndicatorVisible = False
        Me.etbSolventName3.Location = New System.Drawing.Point(536, 176)
        Me.etbSolventName3.MaxLength = 255
        Me.etbSolventName3.Name = "etbSolventName3"
        Me.etbSolventName3.SelectedText = ""
        Me.etbSolventName3.SelectionLength = 0
        Me.etbSolventName3.SelectionStart = 0
        Me.etbSolventName3.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName3.TabIndex = 33
        Me.etbSolventName3.Tag = "3"
        Me.etbSolventName3.TextProp = ""
        Me.etbSolventName3.TextWidthAdjust = 0.1!
        '
        'lbl_mLs_of_Label4
        '
        Me.lbl_mLs_of_Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label4.Location = New System.Drawing.Point(482, 240)
        Me.lbl_mLs_of_Label4.Name = "lbl_mLs_of_Label4"
        Me.lbl_mLs_of_Label4.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label4.TabIndex = 91
        Me.lbl_mLs_of_Label4.Tag = "4"
        Me.lbl_mLs_of_Label4.Text = "mLs of"
        Me.lbl_mLs_of_Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDensOfSol4
        '
        Me.txtDensOfSol4.Location = New System.Drawing.Point(432, 240)
        Me.txtDensOfSol4.MaxLength = 6
        Me.txtDensOfSol4.Name = "txtDensOfSol4"
        Me.txtDensOfSol4.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol4.TabIndex = 28
        Me.txtDensOfSol4.Tag = "4"
        Me.txtDensOfSol4.Visible = False
        '
        'lblSolventVolWt4
        '
        Me.lblSolventVolWt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt4.Location = New System.Drawing.Point(408, 240)
        Me.lblSolventVolWt4.Name = "lblSolventVolWt4"
        Me.lblSolventVolWt4.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt4.TabIndex = 90
        Me.lblSolventVolWt4.Tag = "4"
        '
        'lbl_inLabel4
        '
        Me.lbl_inLabel4.Location = New System.Drawing.Point(392, 240)
        Me.lbl_inLabel4.Name = "lbl_inLabel4"
        Me.lbl_inLabel4.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel4.TabIndex = 89
        Me.lbl_inLabel4.Tag = "4"
        Me.lbl_inLabel4.Text = "in"
        '
        'lblVolWt4
        '
        Me.lblVolWt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt4.Location = New System.Drawing.Point(544, 216)
        Me.lblVolWt4.Name = "lblVolWt4"
        Me.lblVolWt4.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt4.TabIndex = 110
        Me.lblVolWt4.Tag = "4"
        '
        'etbDens4
        '
        Me.etbDens4.BackColor = System.Drawing.Color.White
        Me.etbDens4.DataIndicatorVisible = False
        Me.etbDens4.Location = New System.Drawing.Point(488, 216)
        Me.etbDens4.MaxLength = 12
        Me.etbDens4.Name = "etbDens4"
        Me.etbDens4.SelectedText = ""
        Me.etbDens4.SelectionLength = 0
        Me.etbDens4.SelectionStart = 0
        Me.etbDens4.Size = New System.Drawing.Size(49, 20)
        Me.etbDens4.TabIndex = 16
        Me.etbDens4.Tag = "4"
        Me.etbDens4.TextProp = ""
        Me.etbDens4.TextWidthAdjust = 0.0!
        '
        'etbEquiv4
        '
        Me.etbEquiv4.BackColor = System.Drawing.Color.White
        Me.etbEquiv4.DataIndicatorVisible = False
        Me.etbEquiv4.Location = New System.Drawing.Point(432, 216)
        Me.etbEquiv4.MaxLength = 12
        Me.etbEquiv4.Name = "etbEquiv4"
        Me.etbEquiv4.SelectedText = ""
        Me.etbEquiv4.SelectionLength = 0
        Me.etbEquiv4.SelectionStart = 0
        Me.etbEquiv4.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv4.TabIndex = 15
        Me.etbEquiv4.Tag = "4"
        Me.etbEquiv4.TextProp = ""
        Me.etbEquiv4.TextWidthAdjust = 0.0!
        '
        'lblMoles4
        '
        Me.lblMoles4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles4.Location = New System.Drawing.Point(343, 216)
        Me.lblMoles4.Name = "lblMoles4"
        Me.lblMoles4.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles4.TabIndex = 66
        Me.lblMoles4.Tag = "4"
        '
        'lblGrams4
        '
        Me.lblGrams4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams4.Location = New System.Drawing.Point(256, 216)
        Me.lblGrams4.Name = "lblGrams4"
        Me.lblGrams4.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams4.TabIndex = 65
        Me.lblGrams4.Tag = "4"
        '
        'etbName4
        '
        Me.etbName4.BackColor = System.Drawing.Color.White
        Me.etbName4.DataIndicatorVisible = False
        Me.etbName4.Location = New System.Drawing.Point(56, 240)
        Me.etbName4.MaxLength = 100
        Me.etbName4.Name = "etbName4"
        Me.etbName4.SelectedText = ""
        Me.etbName4.SelectionLength = 0
        Me.etbName4.SelectionStart = 0
        Me.etbName4.Size = New System.Drawing.Size(329, 20)
        Me.etbName4.TabIndex = 14
        Me.etbName4.Tag = "4"
        Me.etbName4.TextProp = ""
        Me.etbName4.TextWidthAdjust = 0.3!
        '
        'stbEmpFormula4
        '
        Me.stbEmpFormula4.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula4.DataIndicatorVisible = False
        Me.stbEmpFormula4.EnableSubscripts = True
        Me.stbEmpFormula4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula4.Location = New System.Drawing.Point(56, 216)
        Me.stbEmpFormula4.MaxLength = 30
        Me.stbEmpFormula4.Name = "stbEmpFormula4"
        Me.stbEmpFormula4.ReadOnlyText = False
        Me.stbEmpFormula4.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula4.SelectedText = ""
        Me.stbEmpFormula4.SelectionCharOffset = 0
        Me.stbEmpFormula4.SelectionFontSize = 8.25!
        Me.stbEmpFormula4.SelectionLength = 0
        Me.stbEmpFormula4.SelectionStart = 0
        Me.stbEmpFormula4.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula4.SubscriptFontOffset = -2
        Me.stbEmpFormula4.SubscriptFontSize = 7.0!
        Me.stbEmpFormula4.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula4.TabIndex = 13
        Me.stbEmpFormula4.Tag = "4"
        Me.stbEmpFormula4.TextProp = ""
        '
        'lblReaVol4
        '
        Me.lblReaVol4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol4.Location = New System.Drawing.Point(552, 200)
        Me.lblReaVol4.Name = "lblReaVol4"
        Me.lblReaVol4.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol4.TabIndex = 103
        Me.lblReaVol4.Tag = "4"
        Me.lblReaVol4.Text = "mLs"
        Me.lblReaVol4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel4
        '
        Me.lblDensLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel4.Location = New System.Drawing.Point(487, 200)
        Me.lblDensLabel4.Name = "lblDensLabel4"
        Me.lblDensLabel4.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel4.TabIndex = 102
        Me.lblDensLabel4.Tag = "4"
        Me.lblDensLabel4.Text = "dens."
        Me.lblDensLabel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeightOfSolution4
        '
        Me.lblWeightOfSolution4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution4.Location = New System.Drawing.Point(544, 240)
        Me.lblWeightOfSolution4.Name = "lblWeightOfSolution4"
        Me.lblWeightOfSolution4.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution4.TabIndex = 80
        Me.lblWeightOfSolution4.Tag = "4"
        '
        'etbSolventName4
        '
        Me.etbSolventName4.BackColor = System.Drawing.Color.White
        Me.etbSolventName4.DataIndicatorVisible = False
        Me.etbSolventName4.Location = New System.Drawing.Point(536, 240)
        Me.etbSolventName4.MaxLength = 255
        Me.etbSolventName4.Name = "etbSolventName4"
        Me.etbSolventName4.SelectedText = ""
        Me.etbSolventName4.SelectionLength = 0
        Me.etbSolventName4.SelectionStart = 0
        Me.etbSolventName4.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName4.TabIndex = 34
        Me.etbSolventName4.Tag = "4"
        Me.etbSolventName4.TextProp = ""
        Me.etbSolventName4.TextWidthAdjust = 0.1!
        '
        'lbl_mLs_of_Label5
        '
        Me.lbl_mLs_of_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label5.Location = New System.Drawing.Point(482, 304)
        Me.lbl_mLs_of_Label5.Name = "lbl_mLs_of_Label5"
        Me.lbl_mLs_of_Label5.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label5.TabIndex = 94
        Me.lbl_mLs_of_Label5.Tag = "5"
        Me.lbl_mLs_of_Label5.Text = "mLs of"
        Me.lbl_mLs_of_Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDensOfSol5
        '
        Me.txtDensOfSol5.Location = New System.Drawing.Point(432, 304)
        Me.txtDensOfSol5.MaxLength = 6
        Me.txtDensOfSol5.Name = "txtDensOfSol5"
        Me.txtDensOfSol5.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol5.TabIndex = 29
        Me.txtDensOfSol5.Tag = "5"
        Me.txtDensOfSol5.Visible = False
        '
        'lblSolventVolWt5
        '
        Me.lblSolventVolWt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt5.Location = New System.Drawing.Point(408, 304)
        Me.lblSolventVolWt5.Name = "lblSolventVolWt5"
        Me.lblSolventVolWt5.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt5.TabIndex = 93
        Me.lblSolventVolWt5.Tag = "5"
        '
        'lbl_inLabel5
        '
        Me.lbl_inLabel5.Location = New System.Drawing.Point(392, 304)
        Me.lbl_inLabel5.Name = "lbl_inLabel5"
        Me.lbl_inLabel5.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel5.TabIndex = 92
        Me.lbl_inLabel5.Tag = "5"
        Me.lbl_inLabel5.Text = "in"
        '
        'lblVolWt5
        '
        Me.lblVolWt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt5.Location = New System.Drawing.Point(544, 280)
        Me.lblVolWt5.Name = "lblVolWt5"
        Me.lblVolWt5.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt5.TabIndex = 109
        Me.lblVolWt5.Tag = "5"
        '
        'etbDens5
        '
        Me.etbDens5.BackColor = System.Drawing.Color.White
        Me.etbDens5.DataIndicatorVisible = False
        Me.etbDens5.Location = New System.Drawing.Point(488, 280)
        Me.etbDens5.MaxLength = 12
        Me.etbDens5.Name = "etbDens5"
        Me.etbDens5.SelectedText = ""
        Me.etbDens5.SelectionLength = 0
        Me.etbDens5.SelectionStart = 0
        Me.etbDens5.Size = New System.Drawing.Size(49, 20)
        Me.etbDens5.TabIndex = 20
        Me.etbDens5.Tag = "5"
        Me.etbDens5.TextProp = ""
        Me.etbDens5.TextWidthAdjust = 0.0!
        '
        'etbEquiv5
        '
        Me.etbEquiv5.BackColor = System.Drawing.Color.White
        Me.etbEquiv5.DataIndicatorVisible = False
        Me.etbEquiv5.Location = New System.Drawing.Point(432, 280)
        Me.etbEquiv5.MaxLength = 12
        Me.etbEquiv5.Name = "etbEquiv5"
        Me.etbEquiv5.SelectedText = ""
        Me.etbEquiv5.SelectionLength = 0
        Me.etbEquiv5.SelectionStart = 0
        Me.etbEquiv5.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv5.TabIndex = 19
        Me.etbEquiv5.Tag = "5"
        Me.etbEquiv5.TextProp = ""
        Me.etbEquiv5.TextWidthAdjust = 0.0!
        '
        'lblMoles5
        '
        Me.lblMoles5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles5.Location = New System.Drawing.Point(343, 280)
        Me.lblMoles5.Name = "lblMoles5"
        Me.lblMoles5.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles5.TabIndex = 69
        Me.lblMoles5.Tag = "5"
        '
        'lblGrams5
        '
        Me.lblGrams5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams5.Location = New System.Drawing.Point(256, 280)
        Me.lblGrams5.Name = "lblGrams5"
        Me.lblGrams5.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams5.TabIndex = 68
        Me.lblGrams5.Tag = "5"
        '
        'etbName5
        '
        Me.etbName5.BackColor = System.Drawing.Color.White
        Me.etbName5.DataIndicatorVisible = False
        Me.etbName5.Location = New System.Drawing.Point(56, 304)
        Me.etbName5.MaxLength = 100
        Me.etbName5.Name = "etbName5"
        Me.etbName5.SelectedText = ""
        Me.etbName5.SelectionLength = 0
        Me.etbName5.SelectionStart = 0
        Me.etbName5.Size = New System.Drawing.Size(329, 20)
        Me.etbName5.TabIndex = 18
        Me.etbName5.Tag = "5"
        Me.etbName5.TextProp = ""
        Me.etbName5.TextWidthAdjust = 0.0!
        '
        'stbEmpFormula5
        '
        Me.stbEmpFormula5.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula5.DataIndicatorVisible = False
        Me.stbEmpFormula5.EnableSubscripts = True
        Me.stbEmpFormula5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula5.Location = New System.Drawing.Point(56, 280)
        Me.stbEmpFormula5.MaxLength = 30
        Me.stbEmpFormula5.Name = "stbEmpFormula5"
        Me.stbEmpFormula5.ReadOnlyText = False
        Me.stbEmpFormula5.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula5.SelectedText = ""
        Me.stbEmpFormula5.SelectionCharOffset = 0
        Me.stbEmpFormula5.SelectionFontSize = 8.25!
        Me.stbEmpFormula5.SelectionLength = 0
        Me.stbEmpFormula5.SelectionStart = 0
        Me.stbEmpFormula5.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula5.SubscriptFontOffset = -2
        Me.stbEmpFormula5.SubscriptFontSize = 7.0!
        Me.stbEmpFormula5.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula5.TabIndex = 17
        Me.stbEmpFormula5.Tag = "5"
        Me.stbEmpFormula5.TextProp = ""
        '
        'lblReaVol5
        '
        Me.lblReaVol5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol5.Location = New System.Drawing.Point(552, 264)
        Me.lblReaVol5.Name = "lblReaVol5"
        Me.lblReaVol5.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol5.TabIndex = 105
        Me.lblReaVol5.Tag = "5"
        Me.lblReaVol5.Text = "mLs"
        Me.lblReaVol5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel5
        '
        Me.lblDensLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel5.Location = New System.Drawing.Point(487, 264)
        Me.lblDensLabel5.Name = "lblDensLabel5"
        Me.lblDensLabel5.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel5.TabIndex = 104
        Me.lblDensLabel5.Tag = "5"
        Me.lblDensLabel5.Text = "dens."
        Me.lblDensLabel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeightOfSolution5
        '
        Me.lblWeightOfSolution5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution5.Location = New System.Drawing.Point(544, 304)
        Me.lblWeightOfSolution5.Name = "lblWeightOfSolution5"
        Me.lblWeightOfSolution5.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution5.TabIndex = 96
        Me.lblWeightOfSolution5.Tag = "5"
        '
        'etbSolventName5
        '
        Me.etbSolventName5.BackColor = System.Drawing.Color.White
        Me.etbSolventName5.DataIndicatorVisible = False
        Me.etbSolventName5.Location = New System.Drawing.Point(536, 304)
        Me.etbSolventName5.MaxLength = 255
        Me.etbSolventName5.Name = "etbSolventName5"
        Me.etbSolventName5.SelectedText = ""
        Me.etbSolventName5.SelectionLength = 0
        Me.etbSolventName5.SelectionStart = 0
        Me.etbSolventName5.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName5.TabIndex = 35
        Me.etbSolventName5.Tag = "5"
        Me.etbSolventName5.TextProp = ""
        Me.etbSolventName5.TextWidthAdjust = 0.1!
        '
        'lbl_mLs_of_Label6
        '
        Me.lbl_mLs_of_Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mLs_of_Label6.Location = New System.Drawing.Point(482, 368)
        Me.lbl_mLs_of_Label6.Name = "lbl_mLs_of_Label6"
        Me.lbl_mLs_of_Label6.Size = New System.Drawing.Size(56, 16)
        Me.lbl_mLs_of_Label6.TabIndex = 97
        Me.lbl_mLs_of_Label6.Tag = "6"
        Me.lbl_mLs_of_Label6.Text = "mLs of"
        Me.lbl_mLs_of_Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDensOfSol6
        '
        Me.txtDensOfSol6.Location = New System.Drawing.Point(432, 368)
        Me.txtDensOfSol6.MaxLength = 6
        Me.txtDensOfSol6.Name = "txtDensOfSol6"
        Me.txtDensOfSol6.Size = New System.Drawing.Size(49, 20)
        Me.txtDensOfSol6.TabIndex = 30
        Me.txtDensOfSol6.Tag = "6"
        Me.txtDensOfSol6.Visible = False
        '
        'lblSolventVolWt6
        '
        Me.lblSolventVolWt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolWt6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblSolventVolWt6.Location = New System.Drawing.Point(408, 368)
        Me.lblSolventVolWt6.Name = "lblSolventVolWt6"
        Me.lblSolventVolWt6.Size = New System.Drawing.Size(73, 17)
        Me.lblSolventVolWt6.TabIndex = 96
        Me.lblSolventVolWt6.Tag = "6"
        '
        'lbl_inLabel6
        '
        Me.lbl_inLabel6.Location = New System.Drawing.Point(392, 368)
        Me.lbl_inLabel6.Name = "lbl_inLabel6"
        Me.lbl_inLabel6.Size = New System.Drawing.Size(32, 24)
        Me.lbl_inLabel6.TabIndex = 95
        Me.lbl_inLabel6.Tag = "6"
        Me.lbl_inLabel6.Text = "in"
        '
        'lblVolWt6
        '
        Me.lblVolWt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVolWt6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblVolWt6.Location = New System.Drawing.Point(544, 344)
        Me.lblVolWt6.Name = "lblVolWt6"
        Me.lblVolWt6.Size = New System.Drawing.Size(81, 17)
        Me.lblVolWt6.TabIndex = 108
        Me.lblVolWt6.Tag = "6"
        '
        'etbDens6
        '
        Me.etbDens6.BackColor = System.Drawing.Color.White
        Me.etbDens6.DataIndicatorVisible = False
        Me.etbDens6.Location = New System.Drawing.Point(488, 344)
        Me.etbDens6.MaxLength = 12
        Me.etbDens6.Name = "etbDens6"
        Me.etbDens6.SelectedText = ""
        Me.etbDens6.SelectionLength = 0
        Me.etbDens6.SelectionStart = 0
        Me.etbDens6.Size = New System.Drawing.Size(49, 20)
        Me.etbDens6.TabIndex = 24
        Me.etbDens6.Tag = "6"
        Me.etbDens6.TextProp = ""
        Me.etbDens6.TextWidthAdjust = 0.0!
        '
        'etbEquiv6
        '
        Me.etbEquiv6.BackColor = System.Drawing.Color.White
        Me.etbEquiv6.DataIndicatorVisible = False
        Me.etbEquiv6.Location = New System.Drawing.Point(432, 344)
        Me.etbEquiv6.MaxLength = 12
        Me.etbEquiv6.Name = "etbEquiv6"
        Me.etbEquiv6.SelectedText = ""
        Me.etbEquiv6.SelectionLength = 0
        Me.etbEquiv6.SelectionStart = 0
        Me.etbEquiv6.Size = New System.Drawing.Size(49, 20)
        Me.etbEquiv6.TabIndex = 23
        Me.etbEquiv6.Tag = "6"
        Me.etbEquiv6.TextProp = ""
        Me.etbEquiv6.TextWidthAdjust = 0.0!
        '
        'lblMoles6
        '
        Me.lblMoles6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles6.Location = New System.Drawing.Point(343, 344)
        Me.lblMoles6.Name = "lblMoles6"
        Me.lblMoles6.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles6.TabIndex = 72
        Me.lblMoles6.Tag = "6"
        '
        'lblGrams6
        '
        Me.lblGrams6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGrams6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblGrams6.Location = New System.Drawing.Point(256, 344)
        Me.lblGrams6.Name = "lblGrams6"
        Me.lblGrams6.Size = New System.Drawing.Size(83, 17)
        Me.lblGrams6.TabIndex = 71
        Me.lblGrams6.Tag = "6"
        '
        'etbName6
        '
        Me.etbName6.BackColor = System.Drawing.Color.White
        Me.etbName6.DataIndicatorVisible = False
        Me.etbName6.Location = New System.Drawing.Point(56, 368)
        Me.etbName6.MaxLength = 100
        Me.etbName6.Name = "etbName6"
        Me.etbName6.SelectedText = ""
        Me.etbName6.SelectionLength = 0
        Me.etbName6.SelectionStart = 0
        Me.etbName6.Size = New System.Drawing.Size(329, 20)
        Me.etbName6.TabIndex = 22
        Me.etbName6.Tag = "6"
        Me.etbName6.TextProp = ""
        Me.etbName6.TextWidthAdjust = 0.3!
        '
        'stbEmpFormula6
        '
        Me.stbEmpFormula6.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula6.DataIndicatorVisible = False
        Me.stbEmpFormula6.EnableSubscripts = True
        Me.stbEmpFormula6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula6.Location = New System.Drawing.Point(56, 344)
        Me.stbEmpFormula6.MaxLength = 30
        Me.stbEmpFormula6.Name = "stbEmpFormula6"
        Me.stbEmpFormula6.ReadOnlyText = False
        Me.stbEmpFormula6.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.stbEmpFormula6.SelectedText = ""
        Me.stbEmpFormula6.SelectionCharOffset = 0
        Me.stbEmpFormula6.SelectionFontSize = 8.25!
        Me.stbEmpFormula6.SelectionLength = 0
        Me.stbEmpFormula6.SelectionStart = 0
        Me.stbEmpFormula6.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula6.SubscriptFontOffset = -2
        Me.stbEmpFormula6.SubscriptFontSize = 7.0!
        Me.stbEmpFormula6.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula6.TabIndex = 21
        Me.stbEmpFormula6.Tag = "6"
        Me.stbEmpFormula6.TextProp = ""
        '
        'lblReaVol6
        '
        Me.lblReaVol6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReaVol6.Location = New System.Drawing.Point(552, 328)
        Me.lblReaVol6.Name = "lblReaVol6"
        Me.lblReaVol6.Size = New System.Drawing.Size(64, 16)
        Me.lblReaVol6.TabIndex = 107
        Me.lblReaVol6.Tag = "6"
        Me.lblReaVol6.Text = "mLs"
        Me.lblReaVol6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDensLabel6
        '
        Me.lblDensLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDensLabel6.Location = New System.Drawing.Point(487, 328)
        Me.lblDensLabel6.Name = "lblDensLabel6"
        Me.lblDensLabel6.Size = New System.Drawing.Size(50, 16)
        Me.lblDensLabel6.TabIndex = 106
        Me.lblDensLabel6.Tag = "6"
        Me.lblDensLabel6.Text = "dens."
        Me.lblDensLabel6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWeightOfSolution6
        '
        Me.lblWeightOfSolution6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWeightOfSolution6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblWeightOfSolution6.Location = New System.Drawing.Point(544, 368)
        Me.lblWeightOfSolution6.Name = "lblWeightOfSolution6"
        Me.lblWeightOfSolution6.Size = New System.Drawing.Size(81, 20)
        Me.lblWeightOfSolution6.TabIndex = 112
        Me.lblWeightOfSolution6.Tag = "6"
        '
        'etbSolventName6
        '
        Me.etbSolventName6.BackColor = System.Drawing.Color.White
        Me.etbSolventName6.DataIndicatorVisible = False
        Me.etbSolventName6.Location = New System.Drawing.Point(536, 368)
        Me.etbSolventName6.MaxLength = 255
        Me.etbSolventName6.Name = "etbSolventName6"
        Me.etbSolventName6.SelectedText = ""
        Me.etbSolventName6.SelectionLength = 0
        Me.etbSolventName6.SelectionStart = 0
        Me.etbSolventName6.Size = New System.Drawing.Size(91, 20)
        Me.etbSolventName6.TabIndex = 36
        Me.etbSolventName6.Tag = "6"
        Me.etbSolventName6.TextProp = ""
        Me.etbSolventName6.TextWidthAdjust = 0.1!
        '
        'lblzNameLabel1
        '
        Me.lblzNameLabel1.Location = New System.Drawing.Point(8, 48)
        Me.lblzNameLabel1.Name = "lblzNameLabel1"
        Me.lblzNameLabel1.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel1.TabIndex = 39
        Me.lblzNameLabel1.Tag = "1"
        Me.lblzNameLabel1.Text = "Name:"
        '
        'lblzNameLabel2
        '
        Me.lblzNameLabel2.Location = New System.Drawing.Point(8, 112)
        Me.lblzNameLabel2.Name = "lblzNameLabel2"
        Me.lblzNameLabel2.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel2.TabIndex = 42
        Me.lblzNameLabel2.Tag = "2"
        Me.lblzNameLabel2.Text = "Name:"
        '
        'lblzNameLabel3
        '
        Me.lblzNameLabel3.Location = New System.Drawing.Point(8, 176)
        Me.lblzNameLabel3.Name = "lblzNameLabel3"
        Me.lblzNameLabel3.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel3.TabIndex = 45
        Me.lblzNameLabel3.Tag = "3"
        Me.lblzNameLabel3.Text = "Name:"
        '
        'lblzNameLabel4
        '
        Me.lblzNameLabel4.Location = New System.Drawing.Point(8, 240)
        Me.lblzNameLabel4.Name = "lblzNameLabel4"
        Me.lblzNameLabel4.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel4.TabIndex = 48
        Me.lblzNameLabel4.Tag = "4"
        Me.lblzNameLabel4.Text = "Name:"
        '
        'lblzNameLabel5
        '
        Me.lblzNameLabel5.Location = New System.Drawing.Point(8, 304)
        Me.lblzNameLabel5.Name = "lblzNameLabel5"
        Me.lblzNameLabel5.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel5.TabIndex = 51
        Me.lblzNameLabel5.Tag = "5"
        Me.lblzNameLabel5.Text = "Name:"
        '
        'lblzNameLabel6
        '
        Me.lblzNameLabel6.Location = New System.Drawing.Point(8, 368)
        Me.lblzNameLabel6.Name = "lblzNameLabel6"
        Me.lblzNameLabel6.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel6.TabIndex = 54
        Me.lblzNameLabel6.Tag = "6"
        Me.lblzNameLabel6.Text = "Name:"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(64, 32)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 8)
        Me.cmdOK.TabIndex = 76
        Me.cmdOK.Text = "OK"
        '
        'etbBaseValue
        '
        Me.etbBaseValue.BackColor = System.Drawing.Color.Yellow
        Me.etbBaseValue.DataIndicatorVisible = False
        Me.etbBaseValue.Enabled = False
        Me.etbBaseValue.Location = New System.Drawing.Point(256, 24)
        Me.etbBaseValue.MaxLength = 2147483647
        Me.etbBaseValue.Name = "etbBaseValue"
        Me.etbBaseValue.SelectedText = ""
        Me.etbBaseValue.SelectionLength = 0
        Me.etbBaseValue.SelectionStart = 0
        Me.etbBaseValue.Size = New System.Drawing.Size(83, 20)
        Me.etbBaseValue.TabIndex = 2
        Me.etbBaseValue.Tag = "0"
        Me.etbBaseValue.TextProp = ""
        Me.etbBaseValue.TextWidthAdjust = 0.0!
        Me.etbBaseValue.Visible = False
        '
        'elbMWtRea1
        '
        Me.elbMWtRea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea1.Location = New System.Drawing.Point(184, 24)
        Me.elbMWtRea1.Name = "elbMWtRea1"
        Me.elbMWtRea1.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea1.TabIndex = 55
        Me.elbMWtRea1.Tag = "1"
        Me.elbMWtRea1.TextProp = ""
        Me.elbMWtRea1.TextWidthAdjust = 0.0!
        '
        'elbMWtRea2
        '
        Me.elbMWtRea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea2.Location = New System.Drawing.Point(184, 88)
        Me.elbMWtRea2.Name = "elbMWtRea2"
        Me.elbMWtRea2.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea2.TabIndex = 58
        Me.elbMWtRea2.Tag = "2"
        Me.elbMWtRea2.TextProp = ""
        Me.elbMWtRea2.TextWidthAdjust = 0.0!
        '
        'elbMWtRea3
        '
        Me.elbMWtRea3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea3.Location = New System.Drawing.Point(184, 152)
        Me.elbMWtRea3.Name = "elbMWtRea3"
        Me.elbMWtRea3.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea3.TabIndex = 61
        Me.elbMWtRea3.Tag = "3"
        Me.elbMWtRea3.TextProp = ""
        Me.elbMWtRea3.TextWidthAdjust = 0.0!
        '
        'elbMWtRea4
        '
        Me.elbMWtRea4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea4.Location = New System.Drawing.Point(184, 216)
        Me.elbMWtRea4.Name = "elbMWtRea4"
        Me.elbMWtRea4.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea4.TabIndex = 64
        Me.elbMWtRea4.Tag = "4"
        Me.elbMWtRea4.TextProp = ""
        Me.elbMWtRea4.TextWidthAdjust = 0.0!
        '
        'elbMWtRea5
        '
        Me.elbMWtRea5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea5.Location = New System.Drawing.Point(184, 280)
        Me.elbMWtRea5.Name = "elbMWtRea5"
        Me.elbMWtRea5.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea5.TabIndex = 67
        Me.elbMWtRea5.Tag = "5"
        Me.elbMWtRea5.TextProp = ""
        Me.elbMWtRea5.TextWidthAdjust = 0.0!
        '
        'elbMWtRea6
        '
        Me.elbMWtRea6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea6.Location = New System.Drawing.Point(184, 344)
        Me.elbMWtRea6.Name = "elbMWtRea6"
        Me.elbMWtRea6.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea6.TabIndex = 70
        Me.elbMWtRea6.Tag = "6"
        Me.elbMWtRea6.TextProp = ""
        Me.elbMWtRea6.TextWidthAdjust = 0.0!
        '
        'mnsReactants
        '
        Me.mnsReactants.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEdit})
        Me.mnsReactants.Location = New System.Drawing.Point(0, 0)
        Me.mnsReactants.Name = "mnsReactants"
        Me.mnsReactants.Size = New System.Drawing.Size(631, 24)
        Me.mnsReactants.TabIndex = 121
        Me.mnsReactants.Text = "MenuStrip1"
        Me.mnsReactants.Visible = False
        '
        'mnsEdit
        '
        Me.mnsEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEditCopyReactant, Me.mnsEditPasteReactant, Me.mnsEditSep3, Me.mnsEditSolver, Me.mnsEditClearReactant, Me.mnsEditInsertReactant, Me.mnsEditInputSolventVolume, Me.mnsEditManualMWInput, Me.ToolStripSeparator1, Me.mnsEditToggelSubscript, Me.mnsEditClearReaPage})
        Me.mnsEdit.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsEdit.MergeIndex = 2
        Me.mnsEdit.Name = "mnsEdit"
        Me.mnsEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnsEdit.Text = "&Edit"
        Me.mnsEdit.Visible = False
        '
        'mnsEditCopyReactant
        '
        Me.mnsEditCopyReactant.Image = CType(resources.GetObject("mnsEditCopyReactant.Image"), System.Drawing.Image)
        Me.mnsEditCopyReactant.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditCopyReactant.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditCopyReactant.MergeIndex = 10
        Me.mnsEditCopyReactant.Name = "mnsEditCopyReactant"
        Me.mnsEditCopyReactant.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnsEditCopyReactant.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditCopyReactant.Text = "C&opy Reactant"
        '
        'mnsEditPasteReactant
        '
        Me.mnsEditPasteReactant.Image = CType(resources.GetObject("mnsEditPasteReactant.Image"), System.Drawing.Image)
        Me.mnsEditPasteReactant.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditPasteReactant.MergeIndex = 11
        Me.mnsEditPasteReactant.Name = "mnsEditPasteReactant"
        Me.mnsEditPasteReactant.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnsEditPasteReactant.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditPasteReactant.Text = "Past&e Reactant"
        '
        'mnsEditSep3
        '
        Me.mnsEditSep3.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditSep3.MergeIndex = 12
        Me.mnsEditSep3.Name = "mnsEditSep3"
        Me.mnsEditSep3.Size = New System.Drawing.Size(245, 6)
        '
        'mnsEditSolver
        '
        Me.mnsEditSolver.Image = CType(resources.GetObject("mnsEditSolver.Image"), System.Drawing.Image)
        Me.mnsEditSolver.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditSolver.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditSolver.MergeIndex = 40
        Me.mnsEditSolver.Name = "mnsEditSolver"
        Me.mnsEditSolver.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnsEditSolver.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditSolver.Text = "Sol&ver..."
        '
        'mnsEditClearReactant
        '
        Me.mnsEditClearReactant.Image = CType(resources.GetObject("mnsEditClearReactant.Image"), System.Drawing.Image)
        Me.mnsEditClearReactant.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditClearReactant.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditClearReactant.MergeIndex = 41
        Me.mnsEditClearReactant.Name = "mnsEditClearReactant"
        Me.mnsEditClearReactant.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnsEditClearReactant.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditClearReactant.Text = "C&lear Reactant"
        '
        'mnsEditInsertReactant
        '
        Me.mnsEditInsertReactant.Image = CType(resources.GetObject("mnsEditInsertReactant.Image"), System.Drawing.Image)
        Me.mnsEditInsertReactant.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnsEditInsertReactant.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditInsertReactant.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditInsertReactant.MergeIndex = 42
        Me.mnsEditInsertReactant.Name = "mnsEditInsertReactant"
        Me.mnsEditInsertReactant.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnsEditInsertReactant.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditInsertReactant.Text = "&Insert Reactant"
        '
        'mnsEditInputSolventVolume
        '
        Me.mnsEditInputSolventVolume.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditInputSolventVolume.MergeIndex = 43
        Me.mnsEditInputSolventVolume.Name = "mnsEditInputSolventVolume"
        Me.mnsEditInputSolventVolume.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditInputSolventVolume.Text = "Input Solvent &Volume"
        '
        'mnsEditManualMWInput
        '
        Me.mnsEditManualMWInput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditManualMWInput.MergeIndex = 44
        Me.mnsEditManualMWInput.Name = "mnsEditManualMWInput"
        Me.mnsEditManualMWInput.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditManualMWInput.Text = "&Manual MW Input"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator1.MergeIndex = 49
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(245, 6)
        '
        'mnsEditToggelSubscript
        '
        Me.mnsEditToggelSubscript.Image = CType(resources.GetObject("mnsEditToggelSubscript.Image"), System.Drawing.Image)
        Me.mnsEditToggelSubscript.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnsEditToggelSubscript.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditToggelSubscript.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditToggelSubscript.MergeIndex = 52
        Me.mnsEditToggelSubscript.Name = "mnsEditToggelSubscript"
        Me.mnsEditToggelSubscript.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnsEditToggelSubscript.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditToggelSubscript.Text = "&Toggle Subscript"
        '
        'mnsEditClearReaPage
        '
        Me.mnsEditClearReaPage.Image = CType(resources.GetObject("mnsEditClearReaPage.Image"), System.Drawing.Image)
        Me.mnsEditClearReaPage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnsEditClearReaPage.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnsEditClearReaPage.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditClearReaPage.MergeIndex = 70
        Me.mnsEditClearReaPage.Name = "mnsEditClearReaPage"
        Me.mnsEditClearReaPage.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnsEditClearReaPage.Size = New System.Drawing.Size(248, 22)
        Me.mnsEditClearReaPage.Text = "&Clear Reactant Page"
        '
        'frOpeningformBase
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(631, 390)
        Me.Controls.Add(Me.elbMWtRea6)
        Me.Controls.Add(Me.elbMWtRea5)
        Me.Controls.Add(Me.elbMWtRea4)
        Me.Controls.Add(Me.elbMWtRea3)
        Me.Controls.Add(Me.elbMWtRea2)
        Me.Controls.Add(Me.elbMWtRea1)
        Me.Controls.Add(Me.etbBaseValue)
        Me.Controls.Add(Me.txtDensOfSol1)
        Me.Controls.Add(Me.txtDensOfSol6)
        Me.Controls.Add(Me.txtDensOfSol5)
        Me.Controls.Add(Me.txtDensOfSol4)
        Me.Controls.Add(Me.txtDensOfSol3)
        Me.Controls.Add(Me.txtDensOfSol2)
        Me.Controls.Add(Me.etbSolventName6)
        Me.Controls.Add(Me.etbSolventName5)
        Me.Controls.Add(Me.etbSolventName4)
        Me.Controls.Add(Me.etbSolventName3)
        Me.Controls.Add(Me.etbSolventName2)
        Me.Controls.Add(Me.lblzNameLabel6)
        Me.Controls.Add(Me.lblzNameLabel5)
        Me.Controls.Add(Me.lblzNameLabel4)
        Me.Controls.Add(Me.lblzNameLabel3)
        Me.Controls.Add(Me.lblzNameLabel2)
        Me.Controls.Add(Me.lblzNameLabel1)
        Me.Controls.Add(Me.lblSolventVolWt6)
        Me.Controls.Add(Me.lbl_inLabel6)
        Me.Controls.Add(Me.lblVolWt6)
        Me.Controls.Add(Me.etbDens6)
        Me.Controls.Add(Me.etbEquiv6)
        Me.Controls.Add(Me.lblMoles6)
        Me.Controls.Add(Me.lblGrams6)
        Me.Controls.Add(Me.etbName6)
        Me.Controls.Add(Me.stbEmpFormula6)
        Me.Controls.Add(Me.lblReaVol6)
        Me.Controls.Add(Me.lblDensLabel6)
        Me.Controls.Add(Me.lblWeightOfSolution6)
        Me.Controls.Add(Me.lblSolventVolWt5)
        Me.Controls.Add(Me.lbl_inLabel5)
        Me.Controls.Add(Me.lblVolWt5)
        Me.Controls.Add(Me.etbDens5)
        Me.Controls.Add(Me.etbEquiv5)
        Me.Controls.Add(Me.lblMoles5)
        Me.Controls.Add(Me.lblGrams5)
        Me.Controls.Add(Me.etbName5)
        Me.Controls.Add(Me.stbEmpFormula5)
        Me.Controls.Add(Me.lblReaVol5)
        Me.Controls.Add(Me.lblDensLabel5)
        Me.Controls.Add(Me.lblWeightOfSolution5)
        Me.Controls.Add(Me.lblSolventVolWt4)
        Me.Controls.Add(Me.lbl_inLabel4)
        Me.Controls.Add(Me.lblVolWt4)
        Me.Controls.Add(Me.etbDens4)
        Me.Controls.Add(Me.etbEquiv4)
        Me.Controls.Add(Me.lblMoles4)
        Me.Controls.Add(Me.lblGrams4)
        Me.Controls.Add(Me.etbName4)
        Me.Controls.Add(Me.stbEmpFormula4)
        Me.Controls.Add(Me.lblReaVol4)
        Me.Controls.Add(Me.lblDensLabel4)
        Me.Controls.Add(Me.lblWeightOfSolution4)
        Me.Controls.Add(Me.lblSolventVolWt3)
        Me.Controls.Add(Me.lbl_inLabel3)
        Me.Controls.Add(Me.lblVolWt3)
        Me.Controls.Add(Me.etbDens3)
        Me.Controls.Add(Me.etbEquiv3)
        Me.Controls.Add(Me.lblMoles3)
        Me.Controls.Add(Me.lblGrams3)
        Me.Controls.Add(Me.etbName3)
        Me.Controls.Add(Me.stbEmpFormula3)
        Me.Controls.Add(Me.lblReaVol3)
        Me.Controls.Add(Me.lblDensLabel3)
        Me.Controls.Add(Me.lblWeightOfSolution3)
        Me.Controls.Add(Me.lblSolventVolWt2)
        Me.Controls.Add(Me.lbl_inLabel2)
        Me.Controls.Add(Me.lblVolWt2)
        Me.Controls.Add(Me.etbDens2)
        Me.Controls.Add(Me.etbEquiv2)
        Me.Controls.Add(Me.lblMoles2)
        Me.Controls.Add(Me.lblGrams2)
        Me.Controls.Add(Me.etbName2)
        Me.Controls.Add(Me.stbEmpFormula2)
        Me.Controls.Add(Me.lblReaVol2)
        Me.Controls.Add(Me.lblDensLabel2)
        Me.Controls.Add(Me.lblWeightOfSolution2)
        Me.Controls.Add(Me.lblSolventVolWt1)
        Me.Controls.Add(Me.lbl_inLabel1)
        Me.Controls.Add(Me.lblVolWt1)
        Me.Controls.Add(Me.etbDens1)
        Me.Controls.Add(Me.etbEquiv1)
        Me.Controls.Add(Me.lblMoles1)
        Me.Controls.Add(Me.lblGrams1)
        Me.Controls.Add(Me.etbName1)
        Me.Controls.Add(Me.stbEmpFormula1)
        Me.Controls.Add(Me.lblReaVol1)
        Me.Controls.Add(Me.lblDensLabel1)
        Me.Controls.Add(Me.lblEquivLabel)
        Me.Controls.Add(Me.lblMmolesLabel)
        Me.Controls.Add(Me.lblGramsLabel)
        Me.Controls.Add(Me.lblMW_Label)
        Me.Controls.Add(Me.lblMF6)
        Me.Controls.Add(Me.lblMF5)
        Me.Controls.Add(Me.lblMF4)
        Me.Controls.Add(Me.lblMF3)
        Me.Controls.Add(Me.lblMF2)
        Me.Controls.Add(Me.lblMF1)
        Me.Controls.Add(Me.lblReactantsLabel)
        Me.Controls.Add(Me.lblReaNo6)
        Me.Controls.Add(Me.lblReaNo5)
        Me.Controls.Add(Me.lblReaNo4)
        Me.Controls.Add(Me.lblReaNo3)
        Me.Controls.Add(Me.lblReaNo2)
        Me.Controls.Add(Me.lblReaNo1)
        Me.Controls.Add(Me.etbSolventName1)
        Me.Controls.Add(Me.lblWeightOfSolution1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lbl_mLs_of_Label6)
        Me.Controls.Add(Me.lbl_mLs_of_Label5)
        Me.Controls.Add(Me.lbl_mLs_of_Label4)
        Me.Controls.Add(Me.lbl_mLs_of_Label3)
        Me.Controls.Add(Me.lbl_mLs_of_Label2)
        Me.Controls.Add(Me.lbl_mLs_of_Label1)
        Me.Controls.Add(Me.mnsReactants)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnsReactants
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(647, 428)
        Me.Name = "frOpeningformBase"
        Me.Text = "frOpeningformBase"
        Me.mnsInputContext.ResumeLayout(False)
        Me.mnsReactants.ResumeLayout(False)
        Me.mnsReactants.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
