Partial Public Class ProductsFormBase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductsFormBase))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblzNameLabel6 = New System.Windows.Forms.Label
        Me.lblzNameLabel5 = New System.Windows.Forms.Label
        Me.lblzNameLabel4 = New System.Windows.Forms.Label
        Me.lblzNameLabel3 = New System.Windows.Forms.Label
        Me.lblzNameLabel2 = New System.Windows.Forms.Label
        Me.lblzNameLabel1 = New System.Windows.Forms.Label
        Me.etbName6 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula6 = New ScriptTextBox.ScriptTextBox
        Me.etbName5 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula5 = New ScriptTextBox.ScriptTextBox
        Me.etbName4 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula4 = New ScriptTextBox.ScriptTextBox
        Me.etbName3 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula3 = New ScriptTextBox.ScriptTextBox
        Me.etbName2 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula2 = New ScriptTextBox.ScriptTextBox
        Me.etbName1 = New ExpandTextBox.ExpandTextBox
        Me.stbEmpFormula1 = New ScriptTextBox.ScriptTextBox
        Me.lblMF6 = New System.Windows.Forms.Label
        Me.lblMF5 = New System.Windows.Forms.Label
        Me.lblMF4 = New System.Windows.Forms.Label
        Me.lblMF3 = New System.Windows.Forms.Label
        Me.lblMF2 = New System.Windows.Forms.Label
        Me.lblMF1 = New System.Windows.Forms.Label
        Me.lblReactantsLabel = New System.Windows.Forms.Label
        Me.lblReaNo6 = New System.Windows.Forms.Label
        Me.lblReaNo5 = New System.Windows.Forms.Label
        Me.lblReaNo4 = New System.Windows.Forms.Label
        Me.lblReaNo3 = New System.Windows.Forms.Label
        Me.lblReaNo2 = New System.Windows.Forms.Label
        Me.lblReaNo1 = New System.Windows.Forms.Label
        Me.txtGramsYield1 = New System.Windows.Forms.TextBox
        Me.elbMWtRea6 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea5 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea4 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea3 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea2 = New ExpandLabel.ExpandLabel
        Me.elbMWtRea1 = New ExpandLabel.ExpandLabel
        Me.lblMW_Label = New System.Windows.Forms.Label
        Me.txtGramsYield2 = New System.Windows.Forms.TextBox
        Me.txtGramsYield3 = New System.Windows.Forms.TextBox
        Me.txtGramsYield4 = New System.Windows.Forms.TextBox
        Me.txtGramsYield5 = New System.Windows.Forms.TextBox
        Me.txtGramsYield6 = New System.Windows.Forms.TextBox
        Me.lblMoles6 = New System.Windows.Forms.Label
        Me.lblMoles5 = New System.Windows.Forms.Label
        Me.lblMoles4 = New System.Windows.Forms.Label
        Me.lblMoles3 = New System.Windows.Forms.Label
        Me.lblMoles2 = New System.Windows.Forms.Label
        Me.lblMoles1 = New System.Windows.Forms.Label
        Me.lblMmolesLabel = New System.Windows.Forms.Label
        Me.etbEquiv6 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv5 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv4 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv3 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv2 = New ExpandTextBox.ExpandTextBox
        Me.etbEquiv1 = New ExpandTextBox.ExpandTextBox
        Me.lblEquivLabel = New System.Windows.Forms.Label
        Me.lblYield6 = New System.Windows.Forms.Label
        Me.lblYield5 = New System.Windows.Forms.Label
        Me.lblYield4 = New System.Windows.Forms.Label
        Me.lblYield3 = New System.Windows.Forms.Label
        Me.lblYield2 = New System.Windows.Forms.Label
        Me.lblYield1 = New System.Windows.Forms.Label
        Me.lbzPerYield = New System.Windows.Forms.Label
        Me.lblAmt = New System.Windows.Forms.Label
        Me.lblTheoYield6 = New System.Windows.Forms.Label
        Me.lblTheoYield5 = New System.Windows.Forms.Label
        Me.lblTheoYield4 = New System.Windows.Forms.Label
        Me.lblTheoYield3 = New System.Windows.Forms.Label
        Me.lblTheoYield2 = New System.Windows.Forms.Label
        Me.lblTheoYield1 = New System.Windows.Forms.Label
        Me.lblTheoYield = New System.Windows.Forms.Label
        Me.mnsProducts = New System.Windows.Forms.MenuStrip
        Me.mnsEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditCopyProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditPasteProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditSep3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnsEditSolver = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditClearProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditInsertProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditManualMWInput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditToggelSubscript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsEditClearProPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnsProducts.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(72, 32)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 8)
        Me.cmdOK.TabIndex = 73
        Me.cmdOK.Text = "OK"
        '
        'lblzNameLabel6
        '
        Me.lblzNameLabel6.Location = New System.Drawing.Point(8, 368)
        Me.lblzNameLabel6.Name = "lblzNameLabel6"
        Me.lblzNameLabel6.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel6.TabIndex = 72
        Me.lblzNameLabel6.Tag = "6"
        Me.lblzNameLabel6.Text = "Name:"
        '
        'lblzNameLabel5
        '
        Me.lblzNameLabel5.Location = New System.Drawing.Point(8, 304)
        Me.lblzNameLabel5.Name = "lblzNameLabel5"
        Me.lblzNameLabel5.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel5.TabIndex = 65
        Me.lblzNameLabel5.Tag = "5"
        Me.lblzNameLabel5.Text = "Name:"
        '
        'lblzNameLabel4
        '
        Me.lblzNameLabel4.Location = New System.Drawing.Point(8, 240)
        Me.lblzNameLabel4.Name = "lblzNameLabel4"
        Me.lblzNameLabel4.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel4.TabIndex = 58
        Me.lblzNameLabel4.Tag = "4"
        Me.lblzNameLabel4.Text = "Name:"
        '
        'lblzNameLabel3
        '
        Me.lblzNameLabel3.Location = New System.Drawing.Point(8, 176)
        Me.lblzNameLabel3.Name = "lblzNameLabel3"
        Me.lblzNameLabel3.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel3.TabIndex = 51
        Me.lblzNameLabel3.Tag = "3"
        Me.lblzNameLabel3.Text = "Name:"
        '
        'lblzNameLabel2
        '
        Me.lblzNameLabel2.Location = New System.Drawing.Point(8, 112)
        Me.lblzNameLabel2.Name = "lblzNameLabel2"
        Me.lblzNameLabel2.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel2.TabIndex = 44
        Me.lblzNameLabel2.Tag = "2"
        Me.lblzNameLabel2.Text = "Name:"
        '
        'lblzNameLabel1
        '
        Me.lblzNameLabel1.Location = New System.Drawing.Point(8, 48)
        Me.lblzNameLabel1.Name = "lblzNameLabel1"
        Me.lblzNameLabel1.Size = New System.Drawing.Size(40, 16)
        Me.lblzNameLabel1.TabIndex = 37
        Me.lblzNameLabel1.Tag = "1"
        Me.lblzNameLabel1.Text = "Name:"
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
        Me.etbName6.Size = New System.Drawing.Size(568, 20)
        Me.etbName6.TabIndex = 21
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
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbEmpFormula6.SelectedText = ""
        Me.stbEmpFormula6.SelectionCharOffset = 0
        Me.stbEmpFormula6.SelectionFontSize = 8.25!
        Me.stbEmpFormula6.SelectionLength = 0
        Me.stbEmpFormula6.SelectionStart = 0
        Me.stbEmpFormula6.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula6.SubscriptFontOffset = -2
        Me.stbEmpFormula6.SubscriptFontSize = 7.0!
        Me.stbEmpFormula6.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula6.TabIndex = 20
        Me.stbEmpFormula6.Tag = "6"
        Me.stbEmpFormula6.TextProp = ""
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
        Me.etbName5.Size = New System.Drawing.Size(568, 20)
        Me.etbName5.TabIndex = 17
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
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbEmpFormula5.SelectedText = ""
        Me.stbEmpFormula5.SelectionCharOffset = 0
        Me.stbEmpFormula5.SelectionFontSize = 8.25!
        Me.stbEmpFormula5.SelectionLength = 0
        Me.stbEmpFormula5.SelectionStart = 0
        Me.stbEmpFormula5.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula5.SubscriptFontOffset = -2
        Me.stbEmpFormula5.SubscriptFontSize = 7.0!
        Me.stbEmpFormula5.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula5.TabIndex = 16
        Me.stbEmpFormula5.Tag = "5"
        Me.stbEmpFormula5.TextProp = ""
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
        Me.etbName4.Size = New System.Drawing.Size(568, 20)
        Me.etbName4.TabIndex = 13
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
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbEmpFormula4.SelectedText = ""
        Me.stbEmpFormula4.SelectionCharOffset = 0
        Me.stbEmpFormula4.SelectionFontSize = 8.25!
        Me.stbEmpFormula4.SelectionLength = 0
        Me.stbEmpFormula4.SelectionStart = 0
        Me.stbEmpFormula4.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula4.SubscriptFontOffset = -2
        Me.stbEmpFormula4.SubscriptFontSize = 7.0!
        Me.stbEmpFormula4.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula4.TabIndex = 12
        Me.stbEmpFormula4.Tag = "4"
        Me.stbEmpFormula4.TextProp = ""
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
        Me.etbName3.Size = New System.Drawing.Size(568, 20)
        Me.etbName3.TabIndex = 9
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
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbEmpFormula3.SelectedText = ""
        Me.stbEmpFormula3.SelectionCharOffset = 0
        Me.stbEmpFormula3.SelectionFontSize = 8.25!
        Me.stbEmpFormula3.SelectionLength = 0
        Me.stbEmpFormula3.SelectionStart = 0
        Me.stbEmpFormula3.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula3.SubscriptFontOffset = -2
        Me.stbEmpFormula3.SubscriptFontSize = 7.0!
        Me.stbEmpFormula3.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula3.TabIndex = 8
        Me.stbEmpFormula3.Tag = "3"
        Me.stbEmpFormula3.TextProp = ""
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
        Me.etbName2.Size = New System.Drawing.Size(568, 20)
        Me.etbName2.TabIndex = 5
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
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stbEmpFormula2.SelectedText = ""
        Me.stbEmpFormula2.SelectionCharOffset = 0
        Me.stbEmpFormula2.SelectionFontSize = 8.25!
        Me.stbEmpFormula2.SelectionLength = 0
        Me.stbEmpFormula2.SelectionStart = 0
        Me.stbEmpFormula2.Size = New System.Drawing.Size(122, 24)
        Me.stbEmpFormula2.SubscriptFontOffset = -2
        Me.stbEmpFormula2.SubscriptFontSize = 7.0!
        Me.stbEmpFormula2.SubscriptWidthAdjust = 0.8!
        Me.stbEmpFormula2.TabIndex = 4
        Me.stbEmpFormula2.Tag = "2"
        Me.stbEmpFormula2.TextProp = ""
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
        Me.etbName1.Size = New System.Drawing.Size(568, 20)
        Me.etbName1.TabIndex = 1
        Me.etbName1.Tag = "1"
        Me.etbName1.TextProp = ""
        Me.etbName1.TextWidthAdjust = 0.3!
        '
        'stbEmpFormula1
        '
        Me.stbEmpFormula1.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula1.DataIndicatorVisible = False
        Me.stbEmpFormula1.EnableSubscripts = True
        Me.stbEmpFormula1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula1.Location = New System.Drawing.Point(56, 24)
        Me.stbEmpFormula1.MaxLength = 30
        Me.stbEmpFormula1.Name = "stbEmpFormula1"
        Me.stbEmpFormula1.ReadOnlyText = False
        Me.stbEmpFormula1.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\fnil\fcharset0 Arial;}}" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\fs20\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        'lblMF6
        '
        Me.lblMF6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF6.Location = New System.Drawing.Point(29, 348)
        Me.lblMF6.Name = "lblMF6"
        Me.lblMF6.Size = New System.Drawing.Size(24, 16)
        Me.lblMF6.TabIndex = 67
        Me.lblMF6.Tag = "6"
        Me.lblMF6.Text = "MF"
        '
        'lblMF5
        '
        Me.lblMF5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF5.Location = New System.Drawing.Point(29, 284)
        Me.lblMF5.Name = "lblMF5"
        Me.lblMF5.Size = New System.Drawing.Size(24, 16)
        Me.lblMF5.TabIndex = 60
        Me.lblMF5.Tag = "5"
        Me.lblMF5.Text = "MF"
        '
        'lblMF4
        '
        Me.lblMF4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF4.Location = New System.Drawing.Point(29, 220)
        Me.lblMF4.Name = "lblMF4"
        Me.lblMF4.Size = New System.Drawing.Size(24, 16)
        Me.lblMF4.TabIndex = 53
        Me.lblMF4.Tag = "4"
        Me.lblMF4.Text = "MF"
        '
        'lblMF3
        '
        Me.lblMF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF3.Location = New System.Drawing.Point(29, 156)
        Me.lblMF3.Name = "lblMF3"
        Me.lblMF3.Size = New System.Drawing.Size(24, 16)
        Me.lblMF3.TabIndex = 46
        Me.lblMF3.Tag = "3"
        Me.lblMF3.Text = "MF"
        '
        'lblMF2
        '
        Me.lblMF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF2.Location = New System.Drawing.Point(29, 92)
        Me.lblMF2.Name = "lblMF2"
        Me.lblMF2.Size = New System.Drawing.Size(24, 16)
        Me.lblMF2.TabIndex = 39
        Me.lblMF2.Tag = "2"
        Me.lblMF2.Text = "MF"
        '
        'lblMF1
        '
        Me.lblMF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMF1.Location = New System.Drawing.Point(29, 28)
        Me.lblMF1.Name = "lblMF1"
        Me.lblMF1.Size = New System.Drawing.Size(24, 16)
        Me.lblMF1.TabIndex = 32
        Me.lblMF1.Tag = "1"
        Me.lblMF1.Text = "MF"
        '
        'lblReactantsLabel
        '
        Me.lblReactantsLabel.Location = New System.Drawing.Point(32, 8)
        Me.lblReactantsLabel.Name = "lblReactantsLabel"
        Me.lblReactantsLabel.Size = New System.Drawing.Size(56, 16)
        Me.lblReactantsLabel.TabIndex = 24
        Me.lblReactantsLabel.Text = "Products"
        '
        'lblReaNo6
        '
        Me.lblReaNo6.BackColor = System.Drawing.Color.White
        Me.lblReaNo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo6.Location = New System.Drawing.Point(8, 348)
        Me.lblReaNo6.Name = "lblReaNo6"
        Me.lblReaNo6.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo6.TabIndex = 66
        Me.lblReaNo6.Tag = "6"
        Me.lblReaNo6.Text = "6"
        Me.lblReaNo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo5
        '
        Me.lblReaNo5.BackColor = System.Drawing.Color.White
        Me.lblReaNo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo5.Location = New System.Drawing.Point(8, 284)
        Me.lblReaNo5.Name = "lblReaNo5"
        Me.lblReaNo5.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo5.TabIndex = 59
        Me.lblReaNo5.Tag = "5"
        Me.lblReaNo5.Text = "5"
        Me.lblReaNo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo4
        '
        Me.lblReaNo4.BackColor = System.Drawing.Color.White
        Me.lblReaNo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo4.Location = New System.Drawing.Point(8, 220)
        Me.lblReaNo4.Name = "lblReaNo4"
        Me.lblReaNo4.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo4.TabIndex = 52
        Me.lblReaNo4.Tag = "4"
        Me.lblReaNo4.Text = "4"
        Me.lblReaNo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo3
        '
        Me.lblReaNo3.BackColor = System.Drawing.Color.White
        Me.lblReaNo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo3.Location = New System.Drawing.Point(8, 156)
        Me.lblReaNo3.Name = "lblReaNo3"
        Me.lblReaNo3.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo3.TabIndex = 45
        Me.lblReaNo3.Tag = "3"
        Me.lblReaNo3.Text = "3"
        Me.lblReaNo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo2
        '
        Me.lblReaNo2.BackColor = System.Drawing.Color.White
        Me.lblReaNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo2.Location = New System.Drawing.Point(8, 92)
        Me.lblReaNo2.Name = "lblReaNo2"
        Me.lblReaNo2.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo2.TabIndex = 38
        Me.lblReaNo2.Tag = "2"
        Me.lblReaNo2.Text = "2"
        Me.lblReaNo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReaNo1
        '
        Me.lblReaNo1.BackColor = System.Drawing.Color.White
        Me.lblReaNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReaNo1.Location = New System.Drawing.Point(8, 28)
        Me.lblReaNo1.Name = "lblReaNo1"
        Me.lblReaNo1.Size = New System.Drawing.Size(20, 16)
        Me.lblReaNo1.TabIndex = 31
        Me.lblReaNo1.Tag = "1"
        Me.lblReaNo1.Text = "1"
        Me.lblReaNo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGramsYield1
        '
        Me.txtGramsYield1.AcceptsReturn = True
        Me.txtGramsYield1.BackColor = System.Drawing.Color.White
        Me.txtGramsYield1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield1.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield1.Location = New System.Drawing.Point(256, 24)
        Me.txtGramsYield1.MaxLength = 12
        Me.txtGramsYield1.Name = "txtGramsYield1"
        Me.txtGramsYield1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield1.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield1.TabIndex = 2
        Me.txtGramsYield1.Tag = "1"
        '
        'elbMWtRea6
        '
        Me.elbMWtRea6.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea6.Location = New System.Drawing.Point(184, 344)
        Me.elbMWtRea6.Name = "elbMWtRea6"
        Me.elbMWtRea6.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea6.TabIndex = 68
        Me.elbMWtRea6.Tag = "6"
        Me.elbMWtRea6.TextProp = ""
        Me.elbMWtRea6.TextWidthAdjust = 0.0!
        '
        'elbMWtRea5
        '
        Me.elbMWtRea5.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea5.Location = New System.Drawing.Point(184, 280)
        Me.elbMWtRea5.Name = "elbMWtRea5"
        Me.elbMWtRea5.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea5.TabIndex = 61
        Me.elbMWtRea5.Tag = "5"
        Me.elbMWtRea5.TextProp = ""
        Me.elbMWtRea5.TextWidthAdjust = 0.0!
        '
        'elbMWtRea4
        '
        Me.elbMWtRea4.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea4.Location = New System.Drawing.Point(184, 216)
        Me.elbMWtRea4.Name = "elbMWtRea4"
        Me.elbMWtRea4.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea4.TabIndex = 54
        Me.elbMWtRea4.Tag = "4"
        Me.elbMWtRea4.TextProp = ""
        Me.elbMWtRea4.TextWidthAdjust = 0.0!
        '
        'elbMWtRea3
        '
        Me.elbMWtRea3.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea3.Location = New System.Drawing.Point(184, 152)
        Me.elbMWtRea3.Name = "elbMWtRea3"
        Me.elbMWtRea3.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea3.TabIndex = 47
        Me.elbMWtRea3.Tag = "3"
        Me.elbMWtRea3.TextProp = ""
        Me.elbMWtRea3.TextWidthAdjust = 0.0!
        '
        'elbMWtRea2
        '
        Me.elbMWtRea2.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea2.Location = New System.Drawing.Point(184, 88)
        Me.elbMWtRea2.Name = "elbMWtRea2"
        Me.elbMWtRea2.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea2.TabIndex = 40
        Me.elbMWtRea2.Tag = "2"
        Me.elbMWtRea2.TextProp = ""
        Me.elbMWtRea2.TextWidthAdjust = 0.0!
        '
        'elbMWtRea1
        '
        Me.elbMWtRea1.BackColor = System.Drawing.SystemColors.Control
        Me.elbMWtRea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.elbMWtRea1.Location = New System.Drawing.Point(184, 24)
        Me.elbMWtRea1.Name = "elbMWtRea1"
        Me.elbMWtRea1.Size = New System.Drawing.Size(68, 17)
        Me.elbMWtRea1.TabIndex = 33
        Me.elbMWtRea1.Tag = "1"
        Me.elbMWtRea1.TextProp = ""
        Me.elbMWtRea1.TextWidthAdjust = 0.0!
        '
        'lblMW_Label
        '
        Me.lblMW_Label.Location = New System.Drawing.Point(202, 8)
        Me.lblMW_Label.Name = "lblMW_Label"
        Me.lblMW_Label.Size = New System.Drawing.Size(32, 16)
        Me.lblMW_Label.TabIndex = 25
        Me.lblMW_Label.Text = "MW"
        Me.lblMW_Label.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtGramsYield2
        '
        Me.txtGramsYield2.AcceptsReturn = True
        Me.txtGramsYield2.BackColor = System.Drawing.Color.White
        Me.txtGramsYield2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield2.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield2.Location = New System.Drawing.Point(256, 88)
        Me.txtGramsYield2.MaxLength = 12
        Me.txtGramsYield2.Name = "txtGramsYield2"
        Me.txtGramsYield2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield2.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield2.TabIndex = 6
        Me.txtGramsYield2.Tag = "2"
        '
        'txtGramsYield3
        '
        Me.txtGramsYield3.AcceptsReturn = True
        Me.txtGramsYield3.BackColor = System.Drawing.Color.White
        Me.txtGramsYield3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield3.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield3.Location = New System.Drawing.Point(256, 152)
        Me.txtGramsYield3.MaxLength = 12
        Me.txtGramsYield3.Name = "txtGramsYield3"
        Me.txtGramsYield3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield3.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield3.TabIndex = 10
        Me.txtGramsYield3.Tag = "3"
        '
        'txtGramsYield4
        '
        Me.txtGramsYield4.AcceptsReturn = True
        Me.txtGramsYield4.BackColor = System.Drawing.Color.White
        Me.txtGramsYield4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield4.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield4.Location = New System.Drawing.Point(256, 216)
        Me.txtGramsYield4.MaxLength = 12
        Me.txtGramsYield4.Name = "txtGramsYield4"
        Me.txtGramsYield4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield4.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield4.TabIndex = 14
        Me.txtGramsYield4.Tag = "4"
        '
        'txtGramsYield5
        '
        Me.txtGramsYield5.AcceptsReturn = True
        Me.txtGramsYield5.BackColor = System.Drawing.Color.White
        Me.txtGramsYield5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield5.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield5.Location = New System.Drawing.Point(256, 280)
        Me.txtGramsYield5.MaxLength = 12
        Me.txtGramsYield5.Name = "txtGramsYield5"
        Me.txtGramsYield5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield5.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield5.TabIndex = 18
        Me.txtGramsYield5.Tag = "5"
        '
        'txtGramsYield6
        '
        Me.txtGramsYield6.AcceptsReturn = True
        Me.txtGramsYield6.BackColor = System.Drawing.Color.White
        Me.txtGramsYield6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGramsYield6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGramsYield6.ForeColor = System.Drawing.Color.Black
        Me.txtGramsYield6.Location = New System.Drawing.Point(256, 344)
        Me.txtGramsYield6.MaxLength = 12
        Me.txtGramsYield6.Name = "txtGramsYield6"
        Me.txtGramsYield6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGramsYield6.Size = New System.Drawing.Size(81, 20)
        Me.txtGramsYield6.TabIndex = 22
        Me.txtGramsYield6.Tag = "6"
        '
        'lblMoles6
        '
        Me.lblMoles6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles6.Location = New System.Drawing.Point(344, 344)
        Me.lblMoles6.Name = "lblMoles6"
        Me.lblMoles6.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles6.TabIndex = 69
        Me.lblMoles6.Tag = "6"
        '
        'lblMoles5
        '
        Me.lblMoles5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles5.Location = New System.Drawing.Point(344, 280)
        Me.lblMoles5.Name = "lblMoles5"
        Me.lblMoles5.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles5.TabIndex = 62
        Me.lblMoles5.Tag = "5"
        '
        'lblMoles4
        '
        Me.lblMoles4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles4.Location = New System.Drawing.Point(344, 216)
        Me.lblMoles4.Name = "lblMoles4"
        Me.lblMoles4.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles4.TabIndex = 55
        Me.lblMoles4.Tag = "4"
        '
        'lblMoles3
        '
        Me.lblMoles3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles3.Location = New System.Drawing.Point(344, 152)
        Me.lblMoles3.Name = "lblMoles3"
        Me.lblMoles3.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles3.TabIndex = 48
        Me.lblMoles3.Tag = "3"
        '
        'lblMoles2
        '
        Me.lblMoles2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles2.Location = New System.Drawing.Point(344, 88)
        Me.lblMoles2.Name = "lblMoles2"
        Me.lblMoles2.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles2.TabIndex = 41
        Me.lblMoles2.Tag = "2"
        '
        'lblMoles1
        '
        Me.lblMoles1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoles1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblMoles1.Location = New System.Drawing.Point(344, 24)
        Me.lblMoles1.Name = "lblMoles1"
        Me.lblMoles1.Size = New System.Drawing.Size(83, 17)
        Me.lblMoles1.TabIndex = 34
        Me.lblMoles1.Tag = "1"
        '
        'lblMmolesLabel
        '
        Me.lblMmolesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMmolesLabel.Location = New System.Drawing.Point(363, 8)
        Me.lblMmolesLabel.Name = "lblMmolesLabel"
        Me.lblMmolesLabel.Size = New System.Drawing.Size(44, 16)
        Me.lblMmolesLabel.TabIndex = 27
        Me.lblMmolesLabel.Text = "mmoles"
        Me.lblMmolesLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'etbEquiv1
        '
        Me.etbEquiv1.BackColor = System.Drawing.Color.White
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
        'lblEquivLabel
        '
        Me.lblEquivLabel.ForeColor = System.Drawing.Color.Black
        Me.lblEquivLabel.Location = New System.Drawing.Point(435, 8)
        Me.lblEquivLabel.Name = "lblEquivLabel"
        Me.lblEquivLabel.Size = New System.Drawing.Size(42, 16)
        Me.lblEquivLabel.TabIndex = 28
        Me.lblEquivLabel.Text = "equiv."
        Me.lblEquivLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblYield6
        '
        Me.lblYield6.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield6.ForeColor = System.Drawing.Color.Black
        Me.lblYield6.Location = New System.Drawing.Point(488, 344)
        Me.lblYield6.Name = "lblYield6"
        Me.lblYield6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield6.Size = New System.Drawing.Size(49, 17)
        Me.lblYield6.TabIndex = 70
        Me.lblYield6.Tag = "6"
        '
        'lblYield5
        '
        Me.lblYield5.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield5.ForeColor = System.Drawing.Color.Black
        Me.lblYield5.Location = New System.Drawing.Point(488, 280)
        Me.lblYield5.Name = "lblYield5"
        Me.lblYield5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield5.Size = New System.Drawing.Size(49, 17)
        Me.lblYield5.TabIndex = 63
        Me.lblYield5.Tag = "5"
        '
        'lblYield4
        '
        Me.lblYield4.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield4.ForeColor = System.Drawing.Color.Black
        Me.lblYield4.Location = New System.Drawing.Point(488, 216)
        Me.lblYield4.Name = "lblYield4"
        Me.lblYield4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield4.Size = New System.Drawing.Size(49, 17)
        Me.lblYield4.TabIndex = 56
        Me.lblYield4.Tag = "4"
        '
        'lblYield3
        '
        Me.lblYield3.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield3.ForeColor = System.Drawing.Color.Black
        Me.lblYield3.Location = New System.Drawing.Point(488, 152)
        Me.lblYield3.Name = "lblYield3"
        Me.lblYield3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield3.Size = New System.Drawing.Size(49, 17)
        Me.lblYield3.TabIndex = 49
        Me.lblYield3.Tag = "3"
        '
        'lblYield2
        '
        Me.lblYield2.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield2.ForeColor = System.Drawing.Color.Black
        Me.lblYield2.Location = New System.Drawing.Point(488, 88)
        Me.lblYield2.Name = "lblYield2"
        Me.lblYield2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield2.Size = New System.Drawing.Size(49, 17)
        Me.lblYield2.TabIndex = 42
        Me.lblYield2.Tag = "2"
        '
        'lblYield1
        '
        Me.lblYield1.BackColor = System.Drawing.SystemColors.Control
        Me.lblYield1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYield1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblYield1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYield1.ForeColor = System.Drawing.Color.Black
        Me.lblYield1.Location = New System.Drawing.Point(488, 24)
        Me.lblYield1.Name = "lblYield1"
        Me.lblYield1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYield1.Size = New System.Drawing.Size(49, 17)
        Me.lblYield1.TabIndex = 35
        Me.lblYield1.Tag = "1"
        '
        'lbzPerYield
        '
        Me.lbzPerYield.BackColor = System.Drawing.SystemColors.Control
        Me.lbzPerYield.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbzPerYield.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbzPerYield.ForeColor = System.Drawing.Color.Black
        Me.lbzPerYield.Location = New System.Drawing.Point(488, 8)
        Me.lbzPerYield.Name = "lbzPerYield"
        Me.lbzPerYield.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbzPerYield.Size = New System.Drawing.Size(49, 17)
        Me.lbzPerYield.TabIndex = 29
        Me.lbzPerYield.Text = "% yield"
        '
        'lblAmt
        '
        Me.lblAmt.BackColor = System.Drawing.SystemColors.Control
        Me.lblAmt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAmt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAmt.Location = New System.Drawing.Point(260, 8)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAmt.Size = New System.Drawing.Size(73, 17)
        Me.lblAmt.TabIndex = 26
        Me.lblAmt.Text = "weight (g)"
        Me.lblAmt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTheoYield6
        '
        Me.lblTheoYield6.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield6.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield6.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield6.Location = New System.Drawing.Point(544, 344)
        Me.lblTheoYield6.Name = "lblTheoYield6"
        Me.lblTheoYield6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield6.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield6.TabIndex = 71
        Me.lblTheoYield6.Tag = "6"
        '
        'lblTheoYield5
        '
        Me.lblTheoYield5.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield5.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield5.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield5.Location = New System.Drawing.Point(544, 280)
        Me.lblTheoYield5.Name = "lblTheoYield5"
        Me.lblTheoYield5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield5.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield5.TabIndex = 64
        Me.lblTheoYield5.Tag = "5"
        '
        'lblTheoYield4
        '
        Me.lblTheoYield4.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield4.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield4.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield4.Location = New System.Drawing.Point(544, 216)
        Me.lblTheoYield4.Name = "lblTheoYield4"
        Me.lblTheoYield4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield4.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield4.TabIndex = 57
        Me.lblTheoYield4.Tag = "4"
        '
        'lblTheoYield3
        '
        Me.lblTheoYield3.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield3.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield3.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield3.Location = New System.Drawing.Point(544, 152)
        Me.lblTheoYield3.Name = "lblTheoYield3"
        Me.lblTheoYield3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield3.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield3.TabIndex = 50
        Me.lblTheoYield3.Tag = "3"
        '
        'lblTheoYield2
        '
        Me.lblTheoYield2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield2.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield2.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield2.Location = New System.Drawing.Point(544, 88)
        Me.lblTheoYield2.Name = "lblTheoYield2"
        Me.lblTheoYield2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield2.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield2.TabIndex = 43
        Me.lblTheoYield2.Tag = "2"
        '
        'lblTheoYield1
        '
        Me.lblTheoYield1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTheoYield1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.lblTheoYield1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield1.ForeColor = System.Drawing.Color.Black
        Me.lblTheoYield1.Location = New System.Drawing.Point(544, 24)
        Me.lblTheoYield1.Name = "lblTheoYield1"
        Me.lblTheoYield1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield1.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield1.TabIndex = 36
        Me.lblTheoYield1.Tag = "1"
        '
        'lblTheoYield
        '
        Me.lblTheoYield.BackColor = System.Drawing.SystemColors.Control
        Me.lblTheoYield.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTheoYield.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheoYield.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTheoYield.Location = New System.Drawing.Point(544, 8)
        Me.lblTheoYield.Name = "lblTheoYield"
        Me.lblTheoYield.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTheoYield.Size = New System.Drawing.Size(81, 17)
        Me.lblTheoYield.TabIndex = 30
        Me.lblTheoYield.Text = "theo. (g)"
        Me.lblTheoYield.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mnsProducts
        '
        Me.mnsProducts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEdit})
        Me.mnsProducts.Location = New System.Drawing.Point(0, 0)
        Me.mnsProducts.Name = "mnsProducts"
        Me.mnsProducts.Size = New System.Drawing.Size(631, 24)
        Me.mnsProducts.TabIndex = 74
        Me.mnsProducts.Text = "MenuStrip1"
        Me.mnsProducts.Visible = False
        '
        'mnsEdit
        '
        Me.mnsEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEditCopyProduct, Me.mnsEditPasteProduct, Me.mnsEditSep3, Me.mnsEditSolver, Me.mnsEditClearProduct, Me.mnsEditInsertProduct, Me.mnsEditManualMWInput, Me.mnsEditToggelSubscript, Me.mnsEditClearProPage})
        Me.mnsEdit.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsEdit.MergeIndex = 2
        Me.mnsEdit.Name = "mnsEdit"
        Me.mnsEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnsEdit.Text = "&Edit"
        Me.mnsEdit.Visible = False
        '
        'mnsEditCopyProduct
        '
        Me.mnsEditCopyProduct.Image = CType(resources.GetObject("mnsEditCopyProduct.Image"), System.Drawing.Image)
        Me.mnsEditCopyProduct.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditCopyProduct.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditCopyProduct.MergeIndex = 10
        Me.mnsEditCopyProduct.Name = "mnsEditCopyProduct"
        Me.mnsEditCopyProduct.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnsEditCopyProduct.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditCopyProduct.Text = "C&opy Product"
        '
        'mnsEditPasteProduct
        '
        Me.mnsEditPasteProduct.Image = CType(resources.GetObject("mnsEditPasteProduct.Image"), System.Drawing.Image)
        Me.mnsEditPasteProduct.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditPasteProduct.MergeIndex = 11
        Me.mnsEditPasteProduct.Name = "mnsEditPasteProduct"
        Me.mnsEditPasteProduct.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnsEditPasteProduct.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditPasteProduct.Text = "Past&e Product"
        '
        'mnsEditSep3
        '
        Me.mnsEditSep3.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditSep3.MergeIndex = 17
        Me.mnsEditSep3.Name = "mnsEditSep3"
        Me.mnsEditSep3.Size = New System.Drawing.Size(241, 6)
        '
        'mnsEditSolver
        '
        Me.mnsEditSolver.Image = CType(resources.GetObject("mnsEditSolver.Image"), System.Drawing.Image)
        Me.mnsEditSolver.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditSolver.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditSolver.MergeIndex = 40
        Me.mnsEditSolver.Name = "mnsEditSolver"
        Me.mnsEditSolver.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnsEditSolver.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditSolver.Text = "Sol&ver..."
        '
        'mnsEditClearProduct
        '
        Me.mnsEditClearProduct.Image = CType(resources.GetObject("mnsEditClearProduct.Image"), System.Drawing.Image)
        Me.mnsEditClearProduct.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditClearProduct.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditClearProduct.MergeIndex = 41
        Me.mnsEditClearProduct.Name = "mnsEditClearProduct"
        Me.mnsEditClearProduct.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnsEditClearProduct.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditClearProduct.Text = "C&lear Product"
        '
        'mnsEditInsertProduct
        '
        Me.mnsEditInsertProduct.Image = CType(resources.GetObject("mnsEditInsertProduct.Image"), System.Drawing.Image)
        Me.mnsEditInsertProduct.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnsEditInsertProduct.ImageTransparentColor = System.Drawing.Color.White
        Me.mnsEditInsertProduct.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditInsertProduct.MergeIndex = 42
        Me.mnsEditInsertProduct.Name = "mnsEditInsertProduct"
        Me.mnsEditInsertProduct.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnsEditInsertProduct.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditInsertProduct.Text = "&Insert Product"
        '
        'mnsEditManualMWInput
        '
        Me.mnsEditManualMWInput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditManualMWInput.MergeIndex = 44
        Me.mnsEditManualMWInput.Name = "mnsEditManualMWInput"
        Me.mnsEditManualMWInput.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditManualMWInput.Text = "&Manual MW Input"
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
        Me.mnsEditToggelSubscript.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditToggelSubscript.Text = "&Toggle Subscript"
        '
        'mnsEditClearProPage
        '
        Me.mnsEditClearProPage.Image = CType(resources.GetObject("mnsEditClearProPage.Image"), System.Drawing.Image)
        Me.mnsEditClearProPage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnsEditClearProPage.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnsEditClearProPage.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditClearProPage.MergeIndex = 70
        Me.mnsEditClearProPage.Name = "mnsEditClearProPage"
        Me.mnsEditClearProPage.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnsEditClearProPage.Size = New System.Drawing.Size(244, 22)
        Me.mnsEditClearProPage.Text = "&Clear Product Page"
        '
        'ProductsFormBase
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(631, 390)
        Me.Controls.Add(Me.lblTheoYield6)
        Me.Controls.Add(Me.lblTheoYield5)
        Me.Controls.Add(Me.lblTheoYield4)
        Me.Controls.Add(Me.lblTheoYield3)
        Me.Controls.Add(Me.lblTheoYield2)
        Me.Controls.Add(Me.lblTheoYield1)
        Me.Controls.Add(Me.lblTheoYield)
        Me.Controls.Add(Me.lblAmt)
        Me.Controls.Add(Me.lblYield6)
        Me.Controls.Add(Me.lblYield5)
        Me.Controls.Add(Me.lblYield4)
        Me.Controls.Add(Me.lblYield3)
        Me.Controls.Add(Me.lblYield2)
        Me.Controls.Add(Me.lblYield1)
        Me.Controls.Add(Me.lbzPerYield)
        Me.Controls.Add(Me.etbEquiv6)
        Me.Controls.Add(Me.etbEquiv5)
        Me.Controls.Add(Me.etbEquiv4)
        Me.Controls.Add(Me.etbEquiv3)
        Me.Controls.Add(Me.etbEquiv2)
        Me.Controls.Add(Me.etbEquiv1)
        Me.Controls.Add(Me.lblEquivLabel)
        Me.Controls.Add(Me.lblMmolesLabel)
        Me.Controls.Add(Me.lblMoles6)
        Me.Controls.Add(Me.lblMoles5)
        Me.Controls.Add(Me.lblMoles4)
        Me.Controls.Add(Me.lblMoles3)
        Me.Controls.Add(Me.lblMoles2)
        Me.Controls.Add(Me.lblMoles1)
        Me.Controls.Add(Me.txtGramsYield6)
        Me.Controls.Add(Me.txtGramsYield5)
        Me.Controls.Add(Me.txtGramsYield4)
        Me.Controls.Add(Me.txtGramsYield3)
        Me.Controls.Add(Me.txtGramsYield2)
        Me.Controls.Add(Me.txtGramsYield1)
        Me.Controls.Add(Me.elbMWtRea6)
        Me.Controls.Add(Me.elbMWtRea5)
        Me.Controls.Add(Me.elbMWtRea4)
        Me.Controls.Add(Me.elbMWtRea3)
        Me.Controls.Add(Me.elbMWtRea2)
        Me.Controls.Add(Me.elbMWtRea1)
        Me.Controls.Add(Me.lblMW_Label)
        Me.Controls.Add(Me.lblzNameLabel6)
        Me.Controls.Add(Me.lblzNameLabel5)
        Me.Controls.Add(Me.lblzNameLabel4)
        Me.Controls.Add(Me.lblzNameLabel3)
        Me.Controls.Add(Me.lblzNameLabel2)
        Me.Controls.Add(Me.lblzNameLabel1)
        Me.Controls.Add(Me.etbName6)
        Me.Controls.Add(Me.stbEmpFormula6)
        Me.Controls.Add(Me.etbName5)
        Me.Controls.Add(Me.stbEmpFormula5)
        Me.Controls.Add(Me.etbName4)
        Me.Controls.Add(Me.stbEmpFormula4)
        Me.Controls.Add(Me.etbName3)
        Me.Controls.Add(Me.stbEmpFormula3)
        Me.Controls.Add(Me.etbName2)
        Me.Controls.Add(Me.stbEmpFormula2)
        Me.Controls.Add(Me.etbName1)
        Me.Controls.Add(Me.stbEmpFormula1)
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
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.mnsProducts)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnsProducts
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(647, 428)
        Me.Name = "ProductsFormBase"
        Me.Text = "ProductsFormBase"
        Me.mnsProducts.ResumeLayout(False)
        Me.mnsProducts.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
