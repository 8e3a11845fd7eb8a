<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Find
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

    Friend WithEvents grpSelectField As System.Windows.Forms.GroupBox
    Friend WithEvents optSubject As System.Windows.Forms.RadioButton
    Friend WithEvents optReactantName As System.Windows.Forms.RadioButton
    Friend WithEvents optReactantMF As System.Windows.Forms.RadioButton
    Friend WithEvents optProductName As System.Windows.Forms.RadioButton
    Friend WithEvents optProductMF As System.Windows.Forms.RadioButton
    Friend WithEvents optExperimental As System.Windows.Forms.RadioButton
    Friend WithEvents lblzInputText As System.Windows.Forms.Label
    Friend WithEvents txtInputText As System.Windows.Forms.TextBox
    Friend WithEvents optFindText As System.Windows.Forms.RadioButton
    Friend WithEvents optMatchWholeWord As System.Windows.Forms.RadioButton
    Friend WithEvents optExplicitSearch As System.Windows.Forms.RadioButton
    Friend WithEvents lblzWildCard As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdAdvancedSearch As System.Windows.Forms.Button
    Friend WithEvents optRecordName As System.Windows.Forms.RadioButton
    Friend WithEvents lblzFindListDescription As System.Windows.Forms.Label
    Friend WithEvents txtFindListDescription As System.Windows.Forms.TextBox
    Friend WithEvents ckbUsePreviousList As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpSelectField = New System.Windows.Forms.GroupBox()
        Me.optRecordName = New System.Windows.Forms.RadioButton()
        Me.optExperimental = New System.Windows.Forms.RadioButton()
        Me.optProductMF = New System.Windows.Forms.RadioButton()
        Me.optProductName = New System.Windows.Forms.RadioButton()
        Me.optReactantMF = New System.Windows.Forms.RadioButton()
        Me.optReactantName = New System.Windows.Forms.RadioButton()
        Me.optSubject = New System.Windows.Forms.RadioButton()
        Me.lblzInputText = New System.Windows.Forms.Label()
        Me.txtInputText = New System.Windows.Forms.TextBox()
        Me.optFindText = New System.Windows.Forms.RadioButton()
        Me.optMatchWholeWord = New System.Windows.Forms.RadioButton()
        Me.optExplicitSearch = New System.Windows.Forms.RadioButton()
        Me.lblzWildCard = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdAdvancedSearch = New System.Windows.Forms.Button()
        Me.ckbUsePreviousList = New System.Windows.Forms.CheckBox()
        Me.lblzFindListDescription = New System.Windows.Forms.Label()
        Me.txtFindListDescription = New System.Windows.Forms.TextBox()
        Me.grpSelectField.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSelectField
        '
        Me.grpSelectField.Controls.Add(Me.optRecordName)
        Me.grpSelectField.Controls.Add(Me.optExperimental)
        Me.grpSelectField.Controls.Add(Me.optProductMF)
        Me.grpSelectField.Controls.Add(Me.optProductName)
        Me.grpSelectField.Controls.Add(Me.optReactantMF)
        Me.grpSelectField.Controls.Add(Me.optReactantName)
        Me.grpSelectField.Controls.Add(Me.optSubject)
        Me.grpSelectField.Location = New System.Drawing.Point(24, 40)
        Me.grpSelectField.Name = "grpSelectField"
        Me.grpSelectField.Size = New System.Drawing.Size(208, 229)
        Me.grpSelectField.TabIndex = 8
        Me.grpSelectField.TabStop = False
        Me.grpSelectField.Text = "Select Field to Search"
        '
        'optRecordName
        '
        Me.optRecordName.Checked = True
        Me.optRecordName.Location = New System.Drawing.Point(24, 25)
        Me.optRecordName.Name = "optRecordName"
        Me.optRecordName.Size = New System.Drawing.Size(168, 16)
        Me.optRecordName.TabIndex = 6
        Me.optRecordName.TabStop = True
        Me.optRecordName.Text = "&Record Name"
        '
        'optExperimental
        '
        Me.optExperimental.Location = New System.Drawing.Point(24, 199)
        Me.optExperimental.Name = "optExperimental"
        Me.optExperimental.Size = New System.Drawing.Size(168, 16)
        Me.optExperimental.TabIndex = 5
        Me.optExperimental.Text = "&Experimental"
        '
        'optProductMF
        '
        Me.optProductMF.Location = New System.Drawing.Point(24, 167)
        Me.optProductMF.Name = "optProductMF"
        Me.optProductMF.Size = New System.Drawing.Size(168, 16)
        Me.optProductMF.TabIndex = 4
        Me.optProductMF.Text = "Pr&oduct Molecular Formula"
        '
        'optProductName
        '
        Me.optProductName.Location = New System.Drawing.Point(24, 143)
        Me.optProductName.Name = "optProductName"
        Me.optProductName.Size = New System.Drawing.Size(168, 16)
        Me.optProductName.TabIndex = 3
        Me.optProductName.Text = "&Product Name"
        '
        'optReactantMF
        '
        Me.optReactantMF.Location = New System.Drawing.Point(24, 111)
        Me.optReactantMF.Name = "optReactantMF"
        Me.optReactantMF.Size = New System.Drawing.Size(168, 16)
        Me.optReactantMF.TabIndex = 2
        Me.optReactantMF.Text = "Reactant &Molecular Formula"
        '
        'optReactantName
        '
        Me.optReactantName.Location = New System.Drawing.Point(24, 87)
        Me.optReactantName.Name = "optReactantName"
        Me.optReactantName.Size = New System.Drawing.Size(168, 16)
        Me.optReactantName.TabIndex = 1
        Me.optReactantName.Text = "Reactant &Name"
        '
        'optSubject
        '
        Me.optSubject.Location = New System.Drawing.Point(24, 55)
        Me.optSubject.Name = "optSubject"
        Me.optSubject.Size = New System.Drawing.Size(168, 16)
        Me.optSubject.TabIndex = 0
        Me.optSubject.Text = "&Subject"
        '
        'lblzInputText
        '
        Me.lblzInputText.Location = New System.Drawing.Point(256, 24)
        Me.lblzInputText.Name = "lblzInputText"
        Me.lblzInputText.Size = New System.Drawing.Size(104, 23)
        Me.lblzInputText.TabIndex = 9
        Me.lblzInputText.Text = "Input Text to Find"
        '
        'txtInputText
        '
        Me.txtInputText.Location = New System.Drawing.Point(256, 48)
        Me.txtInputText.Name = "txtInputText"
        Me.txtInputText.Size = New System.Drawing.Size(232, 20)
        Me.txtInputText.TabIndex = 0
        '
        'optFindText
        '
        Me.optFindText.Checked = True
        Me.optFindText.Location = New System.Drawing.Point(296, 80)
        Me.optFindText.Name = "optFindText"
        Me.optFindText.Size = New System.Drawing.Size(128, 16)
        Me.optFindText.TabIndex = 1
        Me.optFindText.TabStop = True
        Me.optFindText.Text = "&Find Text"
        '
        'optMatchWholeWord
        '
        Me.optMatchWholeWord.Location = New System.Drawing.Point(296, 104)
        Me.optMatchWholeWord.Name = "optMatchWholeWord"
        Me.optMatchWholeWord.Size = New System.Drawing.Size(128, 16)
        Me.optMatchWholeWord.TabIndex = 2
        Me.optMatchWholeWord.Text = "Match &Whole Word"
        '
        'optExplicitSearch
        '
        Me.optExplicitSearch.Location = New System.Drawing.Point(296, 128)
        Me.optExplicitSearch.Name = "optExplicitSearch"
        Me.optExplicitSearch.Size = New System.Drawing.Size(128, 16)
        Me.optExplicitSearch.TabIndex = 3
        Me.optExplicitSearch.Text = "E&xplicit Search"
        '
        'lblzWildCard
        '
        Me.lblzWildCard.Location = New System.Drawing.Point(288, 152)
        Me.lblzWildCard.Name = "lblzWildCard"
        Me.lblzWildCard.Size = New System.Drawing.Size(152, 32)
        Me.lblzWildCard.TabIndex = 10
        Me.lblzWildCard.Text = "The wildcard characters %, [   ], [ - ], and _ can be used."
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(248, 192)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(328, 192)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(416, 192)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(72, 23)
        Me.cmdHelp.TabIndex = 6
        Me.cmdHelp.Text = "&Help"
        '
        'cmdAdvancedSearch
        '
        Me.cmdAdvancedSearch.Location = New System.Drawing.Point(264, 224)
        Me.cmdAdvancedSearch.Name = "cmdAdvancedSearch"
        Me.cmdAdvancedSearch.Size = New System.Drawing.Size(208, 23)
        Me.cmdAdvancedSearch.TabIndex = 7
        Me.cmdAdvancedSearch.Text = "&Advanced Search"
        '
        'ckbUsePreviousList
        '
        Me.ckbUsePreviousList.Location = New System.Drawing.Point(288, 264)
        Me.ckbUsePreviousList.Name = "ckbUsePreviousList"
        Me.ckbUsePreviousList.Size = New System.Drawing.Size(168, 24)
        Me.ckbUsePreviousList.TabIndex = 11
        Me.ckbUsePreviousList.Text = "&Use Previous List"
        Me.ckbUsePreviousList.Visible = False
        '
        'lblzFindListDescription
        '
        Me.lblzFindListDescription.AutoSize = True
        Me.lblzFindListDescription.Location = New System.Drawing.Point(21, 273)
        Me.lblzFindListDescription.Name = "lblzFindListDescription"
        Me.lblzFindListDescription.Size = New System.Drawing.Size(102, 13)
        Me.lblzFindListDescription.TabIndex = 12
        Me.lblzFindListDescription.Text = "Find List Description"
        '
        'txtFindListDescription
        '
        Me.txtFindListDescription.Location = New System.Drawing.Point(24, 292)
        Me.txtFindListDescription.Name = "txtFindListDescription"
        Me.txtFindListDescription.Size = New System.Drawing.Size(464, 20)
        Me.txtFindListDescription.TabIndex = 13
        '
        'Find
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(506, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtFindListDescription)
        Me.Controls.Add(Me.lblzFindListDescription)
        Me.Controls.Add(Me.ckbUsePreviousList)
        Me.Controls.Add(Me.cmdAdvancedSearch)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblzWildCard)
        Me.Controls.Add(Me.optExplicitSearch)
        Me.Controls.Add(Me.optMatchWholeWord)
        Me.Controls.Add(Me.optFindText)
        Me.Controls.Add(Me.txtInputText)
        Me.Controls.Add(Me.lblzInputText)
        Me.Controls.Add(Me.grpSelectField)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Find"
        Me.ShowInTaskbar = False
        Me.Text = "Find"
        Me.grpSelectField.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
