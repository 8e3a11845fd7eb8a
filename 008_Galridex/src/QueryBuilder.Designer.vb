<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryBuilder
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryBuilder))
        Me.lblzGalridexFields = New System.Windows.Forms.Label()
        Me.lstGalridexFields = New System.Windows.Forms.ListBox()
        Me.lblOperators = New System.Windows.Forms.Label()
        Me.lstOperators = New System.Windows.Forms.ListBox()
        Me.lblzQueryString = New System.Windows.Forms.Label()
        Me.txtQueryString = New System.Windows.Forms.TextBox()
        Me.cmdRunQuery = New System.Windows.Forms.Button()
        Me.cmdClearQueryString = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblzQueryStringInstruc = New System.Windows.Forms.Label()
        Me.lstFieldType = New System.Windows.Forms.ListBox()
        Me.lblzFieldType = New System.Windows.Forms.Label()
        Me.cmdAddFieldOperator = New System.Windows.Forms.Button()
        Me.lblFindNav = New System.Windows.Forms.Label()
        Me.cmdFindLast = New System.Windows.Forms.Button()
        Me.cmdFindNext = New System.Windows.Forms.Button()
        Me.cmdFindPrev = New System.Windows.Forms.Button()
        Me.cmdFindFirst = New System.Windows.Forms.Button()
        Me.cmdCollapseExpand = New System.Windows.Forms.Button()
        Me.cmdSaveQuery = New System.Windows.Forms.Button()
        Me.cmdReadQuery = New System.Windows.Forms.Button()
        Me.dlgSaveQuery = New System.Windows.Forms.SaveFileDialog()
        Me.dlgReadQuery = New System.Windows.Forms.OpenFileDialog()
        Me.ttpOperators = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblGreaterThanOrEqualOperator = New System.Windows.Forms.Label()
        Me.lblEqualsOperator = New System.Windows.Forms.Label()
        Me.lblLessThanOrEqualOperator = New System.Windows.Forms.Label()
        Me.lblNotEqualOperator = New System.Windows.Forms.Label()
        Me.lblLessThanOperator = New System.Windows.Forms.Label()
        Me.lblGreaterThanOperator = New System.Windows.Forms.Label()
        Me.lblLikeExactOperator = New System.Windows.Forms.Label()
        Me.lblLikeOneWildCardOperator = New System.Windows.Forms.Label()
        Me.lblLikeTwoWildCardOperator = New System.Windows.Forms.Label()
        Me.lblAndOperator = New System.Windows.Forms.Label()
        Me.lblOrOperator = New System.Windows.Forms.Label()
        Me.lblNotOperator = New System.Windows.Forms.Label()
        Me.lblBracketsA_B = New System.Windows.Forms.Label()
        Me.lblQuestionMarkOperator = New System.Windows.Forms.Label()
        Me.lblAstericOperator = New System.Windows.Forms.Label()
        Me.lblRightParenOperator = New System.Windows.Forms.Label()
        Me.lblLeftParenOperator = New System.Windows.Forms.Label()
        Me.lblInOperator = New System.Windows.Forms.Label()
        Me.lblBetweenOperator = New System.Windows.Forms.Label()
        Me.lblReactantWeightField = New System.Windows.Forms.Label()
        Me.lblReactantMolecularWeightField = New System.Windows.Forms.Label()
        Me.lblReactantEmpericalFormulaField = New System.Windows.Forms.Label()
        Me.lblReactantNameField = New System.Windows.Forms.Label()
        Me.lblReactantFields = New System.Windows.Forms.Label()
        Me.lblVolumeLabelGallonsField = New System.Windows.Forms.Label()
        Me.lblVolumeLabelLitersField = New System.Windows.Forms.Label()
        Me.lblVolumeLabelMillilitersField = New System.Windows.Forms.Label()
        Me.lblVolumeLabelField = New System.Windows.Forms.Label()
        Me.lblWeightLabelPoundsField = New System.Windows.Forms.Label()
        Me.lblWeightLabelKilogramsField = New System.Windows.Forms.Label()
        Me.lblWeightLabelGramsField = New System.Windows.Forms.Label()
        Me.lblWeightLabelField = New System.Windows.Forms.Label()
        Me.lblExperimentalField = New System.Windows.Forms.Label()
        Me.lblSubjectField = New System.Windows.Forms.Label()
        Me.lblProjectNumberField = New System.Windows.Forms.Label()
        Me.lblPageNumberField = New System.Windows.Forms.Label()
        Me.lblNotebookNumberField = New System.Windows.Forms.Label()
        Me.lblDateField = New System.Windows.Forms.Label()
        Me.lblReactionFields = New System.Windows.Forms.Label()
        Me.lblReactionNameField = New System.Windows.Forms.Label()
        Me.lblProductYieldField = New System.Windows.Forms.Label()
        Me.lblProductAmountField = New System.Windows.Forms.Label()
        Me.lblProductMolecularWeightField = New System.Windows.Forms.Label()
        Me.lblProductEmericalFormulaField = New System.Windows.Forms.Label()
        Me.lblProductNameField = New System.Windows.Forms.Label()
        Me.lblProductFields = New System.Windows.Forms.Label()
        Me.lblReactantSolventNameField = New System.Windows.Forms.Label()
        Me.lblBracketsAcB = New System.Windows.Forms.Label()
        Me.lblEqualsOperatorText = New System.Windows.Forms.Label()
        Me.lblGreaterThanOrEqualOperatorText = New System.Windows.Forms.Label()
        Me.lblLessThanOrEqualOperatorText = New System.Windows.Forms.Label()
        Me.lblNotEqualOperatorText = New System.Windows.Forms.Label()
        Me.lblLessThanOperatorText = New System.Windows.Forms.Label()
        Me.lblGreaterThanOperatorText = New System.Windows.Forms.Label()
        Me.lblBetweenOperatorText = New System.Windows.Forms.Label()
        Me.lblInOperatorText = New System.Windows.Forms.Label()
        Me.lblBrackets = New System.Windows.Forms.Label()
        Me.lblzTextStr = New System.Windows.Forms.Label()
        Me.cmdShowQuery = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdFindLists = New System.Windows.Forms.Button()
        Me.lblzSearchDescription = New System.Windows.Forms.Label()
        Me.txtSearchListDescription = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblzGalridexFields
        '
        Me.lblzGalridexFields.Location = New System.Drawing.Point(23, 274)
        Me.lblzGalridexFields.Name = "lblzGalridexFields"
        Me.lblzGalridexFields.Size = New System.Drawing.Size(100, 16)
        Me.lblzGalridexFields.TabIndex = 0
        Me.lblzGalridexFields.Text = "Galridex Fields"
        '
        'lstGalridexFields
        '
        Me.lstGalridexFields.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGalridexFields.ItemHeight = 16
        Me.lstGalridexFields.Location = New System.Drawing.Point(23, 298)
        Me.lstGalridexFields.Name = "lstGalridexFields"
        Me.lstGalridexFields.Size = New System.Drawing.Size(256, 500)
        Me.lstGalridexFields.TabIndex = 1
        '
        'lblOperators
        '
        Me.lblOperators.Location = New System.Drawing.Point(423, 274)
        Me.lblOperators.Name = "lblOperators"
        Me.lblOperators.Size = New System.Drawing.Size(100, 16)
        Me.lblOperators.TabIndex = 2
        Me.lblOperators.Text = "Operators"
        '
        'lstOperators
        '
        Me.lstOperators.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOperators.ItemHeight = 16
        Me.lstOperators.Location = New System.Drawing.Point(423, 298)
        Me.lstOperators.Name = "lstOperators"
        Me.lstOperators.Size = New System.Drawing.Size(122, 500)
        Me.lstOperators.TabIndex = 3
        '
        'lblzQueryString
        '
        Me.lblzQueryString.Location = New System.Drawing.Point(24, 16)
        Me.lblzQueryString.Name = "lblzQueryString"
        Me.lblzQueryString.Size = New System.Drawing.Size(100, 16)
        Me.lblzQueryString.TabIndex = 4
        Me.lblzQueryString.Text = "Query String"
        '
        'txtQueryString
        '
        Me.txtQueryString.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQueryString.Location = New System.Drawing.Point(24, 40)
        Me.txtQueryString.Multiline = True
        Me.txtQueryString.Name = "txtQueryString"
        Me.txtQueryString.Size = New System.Drawing.Size(544, 88)
        Me.txtQueryString.TabIndex = 5
        '
        'cmdRunQuery
        '
        Me.cmdRunQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRunQuery.Location = New System.Drawing.Point(24, 176)
        Me.cmdRunQuery.Name = "cmdRunQuery"
        Me.cmdRunQuery.Size = New System.Drawing.Size(112, 23)
        Me.cmdRunQuery.TabIndex = 0
        Me.cmdRunQuery.Text = "&Run Query"
        '
        'cmdClearQueryString
        '
        Me.cmdClearQueryString.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClearQueryString.Location = New System.Drawing.Point(144, 176)
        Me.cmdClearQueryString.Name = "cmdClearQueryString"
        Me.cmdClearQueryString.Size = New System.Drawing.Size(112, 23)
        Me.cmdClearQueryString.TabIndex = 3
        Me.cmdClearQueryString.Text = "&Clear Query String"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(264, 176)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 23)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "Close"
        '
        'lblzQueryStringInstruc
        '
        Me.lblzQueryStringInstruc.Location = New System.Drawing.Point(24, 243)
        Me.lblzQueryStringInstruc.Name = "lblzQueryStringInstruc"
        Me.lblzQueryStringInstruc.Size = New System.Drawing.Size(542, 29)
        Me.lblzQueryStringInstruc.TabIndex = 9
        Me.lblzQueryStringInstruc.Text = "lblzQueryStringInstruc"
        '
        'lstFieldType
        '
        Me.lstFieldType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFieldType.ItemHeight = 16
        Me.lstFieldType.Location = New System.Drawing.Point(279, 298)
        Me.lstFieldType.Name = "lstFieldType"
        Me.lstFieldType.Size = New System.Drawing.Size(104, 500)
        Me.lstFieldType.TabIndex = 10
        '
        'lblzFieldType
        '
        Me.lblzFieldType.Location = New System.Drawing.Point(287, 274)
        Me.lblzFieldType.Name = "lblzFieldType"
        Me.lblzFieldType.Size = New System.Drawing.Size(80, 16)
        Me.lblzFieldType.TabIndex = 11
        Me.lblzFieldType.Text = "Field Type"
        '
        'cmdAddFieldOperator
        '
        Me.cmdAddFieldOperator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddFieldOperator.Location = New System.Drawing.Point(24, 209)
        Me.cmdAddFieldOperator.Name = "cmdAddFieldOperator"
        Me.cmdAddFieldOperator.Size = New System.Drawing.Size(120, 23)
        Me.cmdAddFieldOperator.TabIndex = 12
        Me.cmdAddFieldOperator.Text = "&Add Field/Operator"
        '
        'lblFindNav
        '
        Me.lblFindNav.BackColor = System.Drawing.Color.White
        Me.lblFindNav.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFindNav.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFindNav.Location = New System.Drawing.Point(200, 9)
        Me.lblFindNav.Name = "lblFindNav"
        Me.lblFindNav.Size = New System.Drawing.Size(104, 23)
        Me.lblFindNav.TabIndex = 63
        Me.lblFindNav.Text = "Search List"
        Me.lblFindNav.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdFindLast
        '
        Me.cmdFindLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindLast.Location = New System.Drawing.Point(328, 9)
        Me.cmdFindLast.Name = "cmdFindLast"
        Me.cmdFindLast.Size = New System.Drawing.Size(32, 23)
        Me.cmdFindLast.TabIndex = 11
        Me.cmdFindLast.TabStop = False
        Me.cmdFindLast.Text = ">>"
        Me.ttpOperators.SetToolTip(Me.cmdFindLast, "Search Last (Shift + Ctrl + ->)")
        '
        'cmdFindNext
        '
        Me.cmdFindNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindNext.Location = New System.Drawing.Point(304, 9)
        Me.cmdFindNext.Name = "cmdFindNext"
        Me.cmdFindNext.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindNext.TabIndex = 10
        Me.cmdFindNext.TabStop = False
        Me.cmdFindNext.Text = ">"
        Me.ttpOperators.SetToolTip(Me.cmdFindNext, "Search Next (Ctrl + ->)")
        '
        'cmdFindPrev
        '
        Me.cmdFindPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindPrev.Location = New System.Drawing.Point(176, 9)
        Me.cmdFindPrev.Name = "cmdFindPrev"
        Me.cmdFindPrev.Size = New System.Drawing.Size(24, 23)
        Me.cmdFindPrev.TabIndex = 9
        Me.cmdFindPrev.TabStop = False
        Me.cmdFindPrev.Text = "<"
        Me.ttpOperators.SetToolTip(Me.cmdFindPrev, "Search Previous (Shift Ctrl + <-)")
        '
        'cmdFindFirst
        '
        Me.cmdFindFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindFirst.Location = New System.Drawing.Point(144, 9)
        Me.cmdFindFirst.Name = "cmdFindFirst"
        Me.cmdFindFirst.Size = New System.Drawing.Size(32, 23)
        Me.cmdFindFirst.TabIndex = 8
        Me.cmdFindFirst.TabStop = False
        Me.cmdFindFirst.Text = "<<"
        Me.ttpOperators.SetToolTip(Me.cmdFindFirst, "Search First (Shift + Ctrl + <-)")
        '
        'cmdCollapseExpand
        '
        Me.cmdCollapseExpand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCollapseExpand.Location = New System.Drawing.Point(472, 9)
        Me.cmdCollapseExpand.Name = "cmdCollapseExpand"
        Me.cmdCollapseExpand.Size = New System.Drawing.Size(96, 23)
        Me.cmdCollapseExpand.TabIndex = 2
        Me.cmdCollapseExpand.Text = "C&ollapse"
        '
        'cmdSaveQuery
        '
        Me.cmdSaveQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSaveQuery.Location = New System.Drawing.Point(368, 176)
        Me.cmdSaveQuery.Name = "cmdSaveQuery"
        Me.cmdSaveQuery.Size = New System.Drawing.Size(96, 24)
        Me.cmdSaveQuery.TabIndex = 4
        Me.cmdSaveQuery.Text = "&Save Query"
        '
        'cmdReadQuery
        '
        Me.cmdReadQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReadQuery.Location = New System.Drawing.Point(472, 176)
        Me.cmdReadQuery.Name = "cmdReadQuery"
        Me.cmdReadQuery.Size = New System.Drawing.Size(96, 24)
        Me.cmdReadQuery.TabIndex = 5
        Me.cmdReadQuery.Text = "R&ead Query"
        '
        'ttpOperators
        '
        Me.ttpOperators.AutoPopDelay = 5000
        Me.ttpOperators.InitialDelay = 100
        Me.ttpOperators.ReshowDelay = 100
        '
        'lblGreaterThanOrEqualOperator
        '
        Me.lblGreaterThanOrEqualOperator.AutoSize = True
        Me.lblGreaterThanOrEqualOperator.Location = New System.Drawing.Point(548, 320)
        Me.lblGreaterThanOrEqualOperator.Name = "lblGreaterThanOrEqualOperator"
        Me.lblGreaterThanOrEqualOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblGreaterThanOrEqualOperator.TabIndex = 67
        Me.lblGreaterThanOrEqualOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblGreaterThanOrEqualOperator, "Greater Than Or Equal To (numeric)")
        Me.lblGreaterThanOrEqualOperator.Visible = False
        '
        'lblEqualsOperator
        '
        Me.lblEqualsOperator.AutoSize = True
        Me.lblEqualsOperator.Location = New System.Drawing.Point(548, 304)
        Me.lblEqualsOperator.Name = "lblEqualsOperator"
        Me.lblEqualsOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblEqualsOperator.TabIndex = 68
        Me.lblEqualsOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblEqualsOperator, "Equal To (numeric)")
        Me.lblEqualsOperator.Visible = False
        '
        'lblLessThanOrEqualOperator
        '
        Me.lblLessThanOrEqualOperator.AutoSize = True
        Me.lblLessThanOrEqualOperator.Location = New System.Drawing.Point(548, 334)
        Me.lblLessThanOrEqualOperator.Name = "lblLessThanOrEqualOperator"
        Me.lblLessThanOrEqualOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLessThanOrEqualOperator.TabIndex = 69
        Me.lblLessThanOrEqualOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLessThanOrEqualOperator, "Less Than Or Equal To (numeric)")
        Me.lblLessThanOrEqualOperator.Visible = False
        '
        'lblNotEqualOperator
        '
        Me.lblNotEqualOperator.AutoSize = True
        Me.lblNotEqualOperator.Location = New System.Drawing.Point(548, 349)
        Me.lblNotEqualOperator.Name = "lblNotEqualOperator"
        Me.lblNotEqualOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblNotEqualOperator.TabIndex = 70
        Me.lblNotEqualOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblNotEqualOperator, "Not Equal (numeric)")
        Me.lblNotEqualOperator.Visible = False
        '
        'lblLessThanOperator
        '
        Me.lblLessThanOperator.AutoSize = True
        Me.lblLessThanOperator.Location = New System.Drawing.Point(548, 365)
        Me.lblLessThanOperator.Name = "lblLessThanOperator"
        Me.lblLessThanOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLessThanOperator.TabIndex = 71
        Me.lblLessThanOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLessThanOperator, "Less Than (numeric)")
        Me.lblLessThanOperator.Visible = False
        '
        'lblGreaterThanOperator
        '
        Me.lblGreaterThanOperator.AutoSize = True
        Me.lblGreaterThanOperator.Location = New System.Drawing.Point(548, 381)
        Me.lblGreaterThanOperator.Name = "lblGreaterThanOperator"
        Me.lblGreaterThanOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblGreaterThanOperator.TabIndex = 72
        Me.lblGreaterThanOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblGreaterThanOperator, "Greater Than (numeric)")
        Me.lblGreaterThanOperator.Visible = False
        '
        'lblLikeExactOperator
        '
        Me.lblLikeExactOperator.AutoSize = True
        Me.lblLikeExactOperator.Location = New System.Drawing.Point(548, 494)
        Me.lblLikeExactOperator.Name = "lblLikeExactOperator"
        Me.lblLikeExactOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLikeExactOperator.TabIndex = 73
        Me.lblLikeExactOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLikeExactOperator, "Search For Exact Text Between Single Quotes")
        Me.lblLikeExactOperator.Visible = False
        '
        'lblLikeOneWildCardOperator
        '
        Me.lblLikeOneWildCardOperator.AutoSize = True
        Me.lblLikeOneWildCardOperator.Location = New System.Drawing.Point(548, 510)
        Me.lblLikeOneWildCardOperator.Name = "lblLikeOneWildCardOperator"
        Me.lblLikeOneWildCardOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLikeOneWildCardOperator.TabIndex = 74
        Me.lblLikeOneWildCardOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLikeOneWildCardOperator, "Search For Sub Text Between Single Quotes")
        Me.lblLikeOneWildCardOperator.Visible = False
        '
        'lblLikeTwoWildCardOperator
        '
        Me.lblLikeTwoWildCardOperator.AutoSize = True
        Me.lblLikeTwoWildCardOperator.Location = New System.Drawing.Point(548, 526)
        Me.lblLikeTwoWildCardOperator.Name = "lblLikeTwoWildCardOperator"
        Me.lblLikeTwoWildCardOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLikeTwoWildCardOperator.TabIndex = 75
        Me.lblLikeTwoWildCardOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLikeTwoWildCardOperator, "Search For Sub Text Between Single Quotes")
        Me.lblLikeTwoWildCardOperator.Visible = False
        '
        'lblAndOperator
        '
        Me.lblAndOperator.AutoSize = True
        Me.lblAndOperator.Location = New System.Drawing.Point(548, 542)
        Me.lblAndOperator.Name = "lblAndOperator"
        Me.lblAndOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblAndOperator.TabIndex = 76
        Me.lblAndOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblAndOperator, "Logical And")
        Me.lblAndOperator.Visible = False
        '
        'lblOrOperator
        '
        Me.lblOrOperator.AutoSize = True
        Me.lblOrOperator.Location = New System.Drawing.Point(548, 558)
        Me.lblOrOperator.Name = "lblOrOperator"
        Me.lblOrOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblOrOperator.TabIndex = 77
        Me.lblOrOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblOrOperator, "Logical Or")
        Me.lblOrOperator.Visible = False
        '
        'lblNotOperator
        '
        Me.lblNotOperator.AutoSize = True
        Me.lblNotOperator.Location = New System.Drawing.Point(548, 575)
        Me.lblNotOperator.Name = "lblNotOperator"
        Me.lblNotOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblNotOperator.TabIndex = 78
        Me.lblNotOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblNotOperator, "Logical Not")
        Me.lblNotOperator.Visible = False
        '
        'lblBracketsA_B
        '
        Me.lblBracketsA_B.AutoSize = True
        Me.lblBracketsA_B.Location = New System.Drawing.Point(548, 734)
        Me.lblBracketsA_B.Name = "lblBracketsA_B"
        Me.lblBracketsA_B.Size = New System.Drawing.Size(13, 13)
        Me.lblBracketsA_B.TabIndex = 87
        Me.lblBracketsA_B.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblBracketsA_B, "Represents A Single Character Replaced By The Characters In The List Between A-B")
        Me.lblBracketsA_B.Visible = False
        '
        'lblQuestionMarkOperator
        '
        Me.lblQuestionMarkOperator.AutoSize = True
        Me.lblQuestionMarkOperator.Location = New System.Drawing.Point(548, 703)
        Me.lblQuestionMarkOperator.Name = "lblQuestionMarkOperator"
        Me.lblQuestionMarkOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblQuestionMarkOperator.TabIndex = 84
        Me.lblQuestionMarkOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblQuestionMarkOperator, "Represents Any Single Character or No Character")
        Me.lblQuestionMarkOperator.Visible = False
        '
        'lblAstericOperator
        '
        Me.lblAstericOperator.AutoSize = True
        Me.lblAstericOperator.Location = New System.Drawing.Point(548, 687)
        Me.lblAstericOperator.Name = "lblAstericOperator"
        Me.lblAstericOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblAstericOperator.TabIndex = 83
        Me.lblAstericOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblAstericOperator, "Represents Any Combination of Characters or No Charaters")
        Me.lblAstericOperator.Visible = False
        '
        'lblRightParenOperator
        '
        Me.lblRightParenOperator.AutoSize = True
        Me.lblRightParenOperator.Location = New System.Drawing.Point(548, 671)
        Me.lblRightParenOperator.Name = "lblRightParenOperator"
        Me.lblRightParenOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblRightParenOperator.TabIndex = 82
        Me.lblRightParenOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblRightParenOperator, "Right Parenthasis")
        Me.lblRightParenOperator.Visible = False
        '
        'lblLeftParenOperator
        '
        Me.lblLeftParenOperator.AutoSize = True
        Me.lblLeftParenOperator.Location = New System.Drawing.Point(548, 655)
        Me.lblLeftParenOperator.Name = "lblLeftParenOperator"
        Me.lblLeftParenOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblLeftParenOperator.TabIndex = 81
        Me.lblLeftParenOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLeftParenOperator, "Left Parenthasis")
        Me.lblLeftParenOperator.Visible = False
        '
        'lblInOperator
        '
        Me.lblInOperator.AutoSize = True
        Me.lblInOperator.Location = New System.Drawing.Point(548, 623)
        Me.lblInOperator.Name = "lblInOperator"
        Me.lblInOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblInOperator.TabIndex = 80
        Me.lblInOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblInOperator, "Records With Values In List A, B, C (numeric)")
        Me.lblInOperator.Visible = False
        '
        'lblBetweenOperator
        '
        Me.lblBetweenOperator.AutoSize = True
        Me.lblBetweenOperator.Location = New System.Drawing.Point(548, 591)
        Me.lblBetweenOperator.Name = "lblBetweenOperator"
        Me.lblBetweenOperator.Size = New System.Drawing.Size(13, 13)
        Me.lblBetweenOperator.TabIndex = 79
        Me.lblBetweenOperator.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblBetweenOperator, "Values Included Between Values X and Y (numeric)")
        Me.lblBetweenOperator.Visible = False
        '
        'lblReactantWeightField
        '
        Me.lblReactantWeightField.AutoSize = True
        Me.lblReactantWeightField.Location = New System.Drawing.Point(387, 623)
        Me.lblReactantWeightField.Name = "lblReactantWeightField"
        Me.lblReactantWeightField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantWeightField.TabIndex = 109
        Me.lblReactantWeightField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantWeightField, "Reactant Weight")
        Me.lblReactantWeightField.Visible = False
        '
        'lblReactantMolecularWeightField
        '
        Me.lblReactantMolecularWeightField.AutoSize = True
        Me.lblReactantMolecularWeightField.Location = New System.Drawing.Point(387, 606)
        Me.lblReactantMolecularWeightField.Name = "lblReactantMolecularWeightField"
        Me.lblReactantMolecularWeightField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantMolecularWeightField.TabIndex = 108
        Me.lblReactantMolecularWeightField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantMolecularWeightField, "Reactant Molecular Weight")
        Me.lblReactantMolecularWeightField.Visible = False
        '
        'lblReactantEmpericalFormulaField
        '
        Me.lblReactantEmpericalFormulaField.AutoSize = True
        Me.lblReactantEmpericalFormulaField.Location = New System.Drawing.Point(387, 590)
        Me.lblReactantEmpericalFormulaField.Name = "lblReactantEmpericalFormulaField"
        Me.lblReactantEmpericalFormulaField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantEmpericalFormulaField.TabIndex = 107
        Me.lblReactantEmpericalFormulaField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantEmpericalFormulaField, "Reactant Molecular Formula")
        Me.lblReactantEmpericalFormulaField.Visible = False
        '
        'lblReactantNameField
        '
        Me.lblReactantNameField.AutoSize = True
        Me.lblReactantNameField.Location = New System.Drawing.Point(387, 574)
        Me.lblReactantNameField.Name = "lblReactantNameField"
        Me.lblReactantNameField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantNameField.TabIndex = 106
        Me.lblReactantNameField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantNameField, "Reactant Name")
        Me.lblReactantNameField.Visible = False
        '
        'lblReactantFields
        '
        Me.lblReactantFields.AutoSize = True
        Me.lblReactantFields.Location = New System.Drawing.Point(387, 558)
        Me.lblReactantFields.Name = "lblReactantFields"
        Me.lblReactantFields.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantFields.TabIndex = 105
        Me.lblReactantFields.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantFields, "Reactant Fields")
        Me.lblReactantFields.Visible = False
        '
        'lblVolumeLabelGallonsField
        '
        Me.lblVolumeLabelGallonsField.AutoSize = True
        Me.lblVolumeLabelGallonsField.Location = New System.Drawing.Point(387, 542)
        Me.lblVolumeLabelGallonsField.Name = "lblVolumeLabelGallonsField"
        Me.lblVolumeLabelGallonsField.Size = New System.Drawing.Size(13, 13)
        Me.lblVolumeLabelGallonsField.TabIndex = 104
        Me.lblVolumeLabelGallonsField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblVolumeLabelGallonsField, "Gallons")
        Me.lblVolumeLabelGallonsField.Visible = False
        '
        'lblVolumeLabelLitersField
        '
        Me.lblVolumeLabelLitersField.AutoSize = True
        Me.lblVolumeLabelLitersField.Location = New System.Drawing.Point(387, 526)
        Me.lblVolumeLabelLitersField.Name = "lblVolumeLabelLitersField"
        Me.lblVolumeLabelLitersField.Size = New System.Drawing.Size(13, 13)
        Me.lblVolumeLabelLitersField.TabIndex = 103
        Me.lblVolumeLabelLitersField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblVolumeLabelLitersField, "Liters")
        Me.lblVolumeLabelLitersField.Visible = False
        '
        'lblVolumeLabelMillilitersField
        '
        Me.lblVolumeLabelMillilitersField.AutoSize = True
        Me.lblVolumeLabelMillilitersField.Location = New System.Drawing.Point(387, 510)
        Me.lblVolumeLabelMillilitersField.Name = "lblVolumeLabelMillilitersField"
        Me.lblVolumeLabelMillilitersField.Size = New System.Drawing.Size(13, 13)
        Me.lblVolumeLabelMillilitersField.TabIndex = 102
        Me.lblVolumeLabelMillilitersField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblVolumeLabelMillilitersField, "Milliliters")
        Me.lblVolumeLabelMillilitersField.Visible = False
        '
        'lblVolumeLabelField
        '
        Me.lblVolumeLabelField.AutoSize = True
        Me.lblVolumeLabelField.Location = New System.Drawing.Point(387, 494)
        Me.lblVolumeLabelField.Name = "lblVolumeLabelField"
        Me.lblVolumeLabelField.Size = New System.Drawing.Size(13, 13)
        Me.lblVolumeLabelField.TabIndex = 101
        Me.lblVolumeLabelField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblVolumeLabelField, "Voleme Labels")
        Me.lblVolumeLabelField.Visible = False
        '
        'lblWeightLabelPoundsField
        '
        Me.lblWeightLabelPoundsField.AutoSize = True
        Me.lblWeightLabelPoundsField.Location = New System.Drawing.Point(387, 478)
        Me.lblWeightLabelPoundsField.Name = "lblWeightLabelPoundsField"
        Me.lblWeightLabelPoundsField.Size = New System.Drawing.Size(13, 13)
        Me.lblWeightLabelPoundsField.TabIndex = 100
        Me.lblWeightLabelPoundsField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblWeightLabelPoundsField, "Pounds Label")
        Me.lblWeightLabelPoundsField.Visible = False
        '
        'lblWeightLabelKilogramsField
        '
        Me.lblWeightLabelKilogramsField.AutoSize = True
        Me.lblWeightLabelKilogramsField.Location = New System.Drawing.Point(387, 461)
        Me.lblWeightLabelKilogramsField.Name = "lblWeightLabelKilogramsField"
        Me.lblWeightLabelKilogramsField.Size = New System.Drawing.Size(13, 13)
        Me.lblWeightLabelKilogramsField.TabIndex = 99
        Me.lblWeightLabelKilogramsField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblWeightLabelKilogramsField, "Kilograms Label")
        Me.lblWeightLabelKilogramsField.Visible = False
        '
        'lblWeightLabelGramsField
        '
        Me.lblWeightLabelGramsField.AutoSize = True
        Me.lblWeightLabelGramsField.Location = New System.Drawing.Point(387, 445)
        Me.lblWeightLabelGramsField.Name = "lblWeightLabelGramsField"
        Me.lblWeightLabelGramsField.Size = New System.Drawing.Size(13, 13)
        Me.lblWeightLabelGramsField.TabIndex = 98
        Me.lblWeightLabelGramsField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblWeightLabelGramsField, "Grams Label")
        Me.lblWeightLabelGramsField.Visible = False
        '
        'lblWeightLabelField
        '
        Me.lblWeightLabelField.AutoSize = True
        Me.lblWeightLabelField.Location = New System.Drawing.Point(387, 429)
        Me.lblWeightLabelField.Name = "lblWeightLabelField"
        Me.lblWeightLabelField.Size = New System.Drawing.Size(13, 13)
        Me.lblWeightLabelField.TabIndex = 97
        Me.lblWeightLabelField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblWeightLabelField, "Weight Labels")
        Me.lblWeightLabelField.Visible = False
        '
        'lblExperimentalField
        '
        Me.lblExperimentalField.AutoSize = True
        Me.lblExperimentalField.Location = New System.Drawing.Point(387, 413)
        Me.lblExperimentalField.Name = "lblExperimentalField"
        Me.lblExperimentalField.Size = New System.Drawing.Size(13, 13)
        Me.lblExperimentalField.TabIndex = 96
        Me.lblExperimentalField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblExperimentalField, "Experimental")
        Me.lblExperimentalField.Visible = False
        '
        'lblSubjectField
        '
        Me.lblSubjectField.AutoSize = True
        Me.lblSubjectField.Location = New System.Drawing.Point(387, 397)
        Me.lblSubjectField.Name = "lblSubjectField"
        Me.lblSubjectField.Size = New System.Drawing.Size(13, 13)
        Me.lblSubjectField.TabIndex = 95
        Me.lblSubjectField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblSubjectField, "Subject")
        Me.lblSubjectField.Visible = False
        '
        'lblProjectNumberField
        '
        Me.lblProjectNumberField.AutoSize = True
        Me.lblProjectNumberField.Location = New System.Drawing.Point(387, 381)
        Me.lblProjectNumberField.Name = "lblProjectNumberField"
        Me.lblProjectNumberField.Size = New System.Drawing.Size(13, 13)
        Me.lblProjectNumberField.TabIndex = 94
        Me.lblProjectNumberField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProjectNumberField, "Project Number")
        Me.lblProjectNumberField.Visible = False
        '
        'lblPageNumberField
        '
        Me.lblPageNumberField.AutoSize = True
        Me.lblPageNumberField.Location = New System.Drawing.Point(387, 365)
        Me.lblPageNumberField.Name = "lblPageNumberField"
        Me.lblPageNumberField.Size = New System.Drawing.Size(13, 13)
        Me.lblPageNumberField.TabIndex = 93
        Me.lblPageNumberField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblPageNumberField, "Page Number")
        Me.lblPageNumberField.Visible = False
        '
        'lblNotebookNumberField
        '
        Me.lblNotebookNumberField.AutoSize = True
        Me.lblNotebookNumberField.Location = New System.Drawing.Point(387, 349)
        Me.lblNotebookNumberField.Name = "lblNotebookNumberField"
        Me.lblNotebookNumberField.Size = New System.Drawing.Size(13, 13)
        Me.lblNotebookNumberField.TabIndex = 92
        Me.lblNotebookNumberField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblNotebookNumberField, "Notebook Number")
        Me.lblNotebookNumberField.Visible = False
        '
        'lblDateField
        '
        Me.lblDateField.AutoSize = True
        Me.lblDateField.Location = New System.Drawing.Point(387, 334)
        Me.lblDateField.Name = "lblDateField"
        Me.lblDateField.Size = New System.Drawing.Size(13, 13)
        Me.lblDateField.TabIndex = 91
        Me.lblDateField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblDateField, "Reaction Date")
        Me.lblDateField.Visible = False
        '
        'lblReactionFields
        '
        Me.lblReactionFields.AutoSize = True
        Me.lblReactionFields.Location = New System.Drawing.Point(387, 304)
        Me.lblReactionFields.Name = "lblReactionFields"
        Me.lblReactionFields.Size = New System.Drawing.Size(13, 13)
        Me.lblReactionFields.TabIndex = 90
        Me.lblReactionFields.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactionFields, "Reaction Data")
        Me.lblReactionFields.Visible = False
        '
        'lblReactionNameField
        '
        Me.lblReactionNameField.AutoSize = True
        Me.lblReactionNameField.Location = New System.Drawing.Point(387, 320)
        Me.lblReactionNameField.Name = "lblReactionNameField"
        Me.lblReactionNameField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactionNameField.TabIndex = 89
        Me.lblReactionNameField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactionNameField, "Reaction Name")
        Me.lblReactionNameField.Visible = False
        '
        'lblProductYieldField
        '
        Me.lblProductYieldField.AutoSize = True
        Me.lblProductYieldField.Location = New System.Drawing.Point(387, 736)
        Me.lblProductYieldField.Name = "lblProductYieldField"
        Me.lblProductYieldField.Size = New System.Drawing.Size(13, 13)
        Me.lblProductYieldField.TabIndex = 116
        Me.lblProductYieldField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductYieldField, "Percent Yield of Product")
        Me.lblProductYieldField.Visible = False
        '
        'lblProductAmountField
        '
        Me.lblProductAmountField.AutoSize = True
        Me.lblProductAmountField.Location = New System.Drawing.Point(387, 719)
        Me.lblProductAmountField.Name = "lblProductAmountField"
        Me.lblProductAmountField.Size = New System.Drawing.Size(13, 13)
        Me.lblProductAmountField.TabIndex = 115
        Me.lblProductAmountField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductAmountField, "Weight Amount of Product")
        Me.lblProductAmountField.Visible = False
        '
        'lblProductMolecularWeightField
        '
        Me.lblProductMolecularWeightField.AutoSize = True
        Me.lblProductMolecularWeightField.Location = New System.Drawing.Point(387, 703)
        Me.lblProductMolecularWeightField.Name = "lblProductMolecularWeightField"
        Me.lblProductMolecularWeightField.Size = New System.Drawing.Size(13, 13)
        Me.lblProductMolecularWeightField.TabIndex = 114
        Me.lblProductMolecularWeightField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductMolecularWeightField, "Product Molecular Weight")
        Me.lblProductMolecularWeightField.Visible = False
        '
        'lblProductEmericalFormulaField
        '
        Me.lblProductEmericalFormulaField.AutoSize = True
        Me.lblProductEmericalFormulaField.Location = New System.Drawing.Point(387, 687)
        Me.lblProductEmericalFormulaField.Name = "lblProductEmericalFormulaField"
        Me.lblProductEmericalFormulaField.Size = New System.Drawing.Size(13, 13)
        Me.lblProductEmericalFormulaField.TabIndex = 113
        Me.lblProductEmericalFormulaField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductEmericalFormulaField, "Product Molecular Formula")
        Me.lblProductEmericalFormulaField.Visible = False
        '
        'lblProductNameField
        '
        Me.lblProductNameField.AutoSize = True
        Me.lblProductNameField.Location = New System.Drawing.Point(387, 671)
        Me.lblProductNameField.Name = "lblProductNameField"
        Me.lblProductNameField.Size = New System.Drawing.Size(13, 13)
        Me.lblProductNameField.TabIndex = 112
        Me.lblProductNameField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductNameField, "Product Name")
        Me.lblProductNameField.Visible = False
        '
        'lblProductFields
        '
        Me.lblProductFields.AutoSize = True
        Me.lblProductFields.Location = New System.Drawing.Point(387, 655)
        Me.lblProductFields.Name = "lblProductFields"
        Me.lblProductFields.Size = New System.Drawing.Size(13, 13)
        Me.lblProductFields.TabIndex = 111
        Me.lblProductFields.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblProductFields, "Product Fields")
        Me.lblProductFields.Visible = False
        '
        'lblReactantSolventNameField
        '
        Me.lblReactantSolventNameField.AutoSize = True
        Me.lblReactantSolventNameField.Location = New System.Drawing.Point(387, 639)
        Me.lblReactantSolventNameField.Name = "lblReactantSolventNameField"
        Me.lblReactantSolventNameField.Size = New System.Drawing.Size(13, 13)
        Me.lblReactantSolventNameField.TabIndex = 110
        Me.lblReactantSolventNameField.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblReactantSolventNameField, "Solvent Name")
        Me.lblReactantSolventNameField.Visible = False
        '
        'lblBracketsAcB
        '
        Me.lblBracketsAcB.AutoSize = True
        Me.lblBracketsAcB.Location = New System.Drawing.Point(548, 750)
        Me.lblBracketsAcB.Name = "lblBracketsAcB"
        Me.lblBracketsAcB.Size = New System.Drawing.Size(13, 13)
        Me.lblBracketsAcB.TabIndex = 119
        Me.lblBracketsAcB.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblBracketsAcB, "Represents A Single Character Replaced By The Characters In The List A,B")
        Me.lblBracketsAcB.Visible = False
        '
        'lblEqualsOperatorText
        '
        Me.lblEqualsOperatorText.AutoSize = True
        Me.lblEqualsOperatorText.Location = New System.Drawing.Point(548, 397)
        Me.lblEqualsOperatorText.Name = "lblEqualsOperatorText"
        Me.lblEqualsOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblEqualsOperatorText.TabIndex = 0
        Me.lblEqualsOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblEqualsOperatorText, "Equal To (text)")
        Me.lblEqualsOperatorText.Visible = False
        '
        'lblGreaterThanOrEqualOperatorText
        '
        Me.lblGreaterThanOrEqualOperatorText.AutoSize = True
        Me.lblGreaterThanOrEqualOperatorText.Location = New System.Drawing.Point(548, 413)
        Me.lblGreaterThanOrEqualOperatorText.Name = "lblGreaterThanOrEqualOperatorText"
        Me.lblGreaterThanOrEqualOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblGreaterThanOrEqualOperatorText.TabIndex = 121
        Me.lblGreaterThanOrEqualOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblGreaterThanOrEqualOperatorText, "Greater Than Or Equal To (text)")
        Me.lblGreaterThanOrEqualOperatorText.Visible = False
        '
        'lblLessThanOrEqualOperatorText
        '
        Me.lblLessThanOrEqualOperatorText.AutoSize = True
        Me.lblLessThanOrEqualOperatorText.Location = New System.Drawing.Point(548, 429)
        Me.lblLessThanOrEqualOperatorText.Name = "lblLessThanOrEqualOperatorText"
        Me.lblLessThanOrEqualOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblLessThanOrEqualOperatorText.TabIndex = 122
        Me.lblLessThanOrEqualOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLessThanOrEqualOperatorText, "Less Than Or Equal To (text)")
        Me.lblLessThanOrEqualOperatorText.Visible = False
        '
        'lblNotEqualOperatorText
        '
        Me.lblNotEqualOperatorText.AutoSize = True
        Me.lblNotEqualOperatorText.Location = New System.Drawing.Point(548, 445)
        Me.lblNotEqualOperatorText.Name = "lblNotEqualOperatorText"
        Me.lblNotEqualOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblNotEqualOperatorText.TabIndex = 123
        Me.lblNotEqualOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblNotEqualOperatorText, "Not Equal To (text)")
        Me.lblNotEqualOperatorText.Visible = False
        '
        'lblLessThanOperatorText
        '
        Me.lblLessThanOperatorText.AutoSize = True
        Me.lblLessThanOperatorText.Location = New System.Drawing.Point(548, 461)
        Me.lblLessThanOperatorText.Name = "lblLessThanOperatorText"
        Me.lblLessThanOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblLessThanOperatorText.TabIndex = 124
        Me.lblLessThanOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblLessThanOperatorText, "Less Than (text)")
        Me.lblLessThanOperatorText.Visible = False
        '
        'lblGreaterThanOperatorText
        '
        Me.lblGreaterThanOperatorText.AutoSize = True
        Me.lblGreaterThanOperatorText.Location = New System.Drawing.Point(548, 478)
        Me.lblGreaterThanOperatorText.Name = "lblGreaterThanOperatorText"
        Me.lblGreaterThanOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblGreaterThanOperatorText.TabIndex = 125
        Me.lblGreaterThanOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblGreaterThanOperatorText, "Greater Than (text)")
        Me.lblGreaterThanOperatorText.Visible = False
        '
        'lblBetweenOperatorText
        '
        Me.lblBetweenOperatorText.AutoSize = True
        Me.lblBetweenOperatorText.Location = New System.Drawing.Point(548, 606)
        Me.lblBetweenOperatorText.Name = "lblBetweenOperatorText"
        Me.lblBetweenOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblBetweenOperatorText.TabIndex = 126
        Me.lblBetweenOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblBetweenOperatorText, "Values Included Between Values X and Y (text)")
        Me.lblBetweenOperatorText.Visible = False
        '
        'lblInOperatorText
        '
        Me.lblInOperatorText.AutoSize = True
        Me.lblInOperatorText.Location = New System.Drawing.Point(548, 639)
        Me.lblInOperatorText.Name = "lblInOperatorText"
        Me.lblInOperatorText.Size = New System.Drawing.Size(13, 13)
        Me.lblInOperatorText.TabIndex = 127
        Me.lblInOperatorText.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblInOperatorText, "Records With Values In List A, B, C (text)")
        Me.lblInOperatorText.Visible = False
        '
        'lblBrackets
        '
        Me.lblBrackets.AutoSize = True
        Me.lblBrackets.Location = New System.Drawing.Point(548, 717)
        Me.lblBrackets.Name = "lblBrackets"
        Me.lblBrackets.Size = New System.Drawing.Size(13, 13)
        Me.lblBrackets.TabIndex = 85
        Me.lblBrackets.Text = "?"
        Me.ttpOperators.SetToolTip(Me.lblBrackets, "Represents A Single Charater Replaced by List")
        Me.lblBrackets.Visible = False
        '
        'lblzTextStr
        '
        Me.lblzTextStr.Location = New System.Drawing.Point(150, 210)
        Me.lblzTextStr.Name = "lblzTextStr"
        Me.lblzTextStr.Size = New System.Drawing.Size(314, 22)
        Me.lblzTextStr.TabIndex = 88
        Me.lblzTextStr.Text = "lblzTextStr"
        Me.lblzTextStr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdShowQuery
        '
        Me.cmdShowQuery.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdShowQuery.Location = New System.Drawing.Point(472, 210)
        Me.cmdShowQuery.Name = "cmdShowQuery"
        Me.cmdShowQuery.Size = New System.Drawing.Size(96, 23)
        Me.cmdShowQuery.TabIndex = 6
        Me.cmdShowQuery.Text = "S&QL Query"
        '
        'cmdHelp
        '
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Location = New System.Drawing.Point(368, 9)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(96, 23)
        Me.cmdHelp.TabIndex = 7
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdFindLists
        '
        Me.cmdFindLists.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFindLists.Location = New System.Drawing.Point(472, 243)
        Me.cmdFindLists.Name = "cmdFindLists"
        Me.cmdFindLists.Size = New System.Drawing.Size(96, 23)
        Me.cmdFindLists.TabIndex = 1
        Me.cmdFindLists.Text = "Search &Lists"
        '
        'lblzSearchDescription
        '
        Me.lblzSearchDescription.Location = New System.Drawing.Point(24, 131)
        Me.lblzSearchDescription.Name = "lblzSearchDescription"
        Me.lblzSearchDescription.Size = New System.Drawing.Size(176, 16)
        Me.lblzSearchDescription.TabIndex = 129
        Me.lblzSearchDescription.Text = "Search List Description"
        '
        'txtSearchListDescription
        '
        Me.txtSearchListDescription.Location = New System.Drawing.Point(27, 150)
        Me.txtSearchListDescription.Name = "txtSearchListDescription"
        Me.txtSearchListDescription.Size = New System.Drawing.Size(541, 20)
        Me.txtSearchListDescription.TabIndex = 130
        '
        'QueryBuilder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(586, 831)
        Me.Controls.Add(Me.txtSearchListDescription)
        Me.Controls.Add(Me.lblzSearchDescription)
        Me.Controls.Add(Me.cmdFindLists)
        Me.Controls.Add(Me.lblInOperatorText)
        Me.Controls.Add(Me.lblBetweenOperatorText)
        Me.Controls.Add(Me.lblGreaterThanOperatorText)
        Me.Controls.Add(Me.lblLessThanOperatorText)
        Me.Controls.Add(Me.lblNotEqualOperatorText)
        Me.Controls.Add(Me.lblLessThanOrEqualOperatorText)
        Me.Controls.Add(Me.lblGreaterThanOrEqualOperatorText)
        Me.Controls.Add(Me.lblEqualsOperatorText)
        Me.Controls.Add(Me.lblBracketsAcB)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdShowQuery)
        Me.Controls.Add(Me.lblProductYieldField)
        Me.Controls.Add(Me.lblProductAmountField)
        Me.Controls.Add(Me.lblProductMolecularWeightField)
        Me.Controls.Add(Me.lblProductEmericalFormulaField)
        Me.Controls.Add(Me.lblProductNameField)
        Me.Controls.Add(Me.lblProductFields)
        Me.Controls.Add(Me.lblReactantSolventNameField)
        Me.Controls.Add(Me.lblReactantWeightField)
        Me.Controls.Add(Me.lblReactantMolecularWeightField)
        Me.Controls.Add(Me.lblReactantEmpericalFormulaField)
        Me.Controls.Add(Me.lblReactantNameField)
        Me.Controls.Add(Me.lblReactantFields)
        Me.Controls.Add(Me.lblVolumeLabelGallonsField)
        Me.Controls.Add(Me.lblVolumeLabelLitersField)
        Me.Controls.Add(Me.lblVolumeLabelMillilitersField)
        Me.Controls.Add(Me.lblVolumeLabelField)
        Me.Controls.Add(Me.lblWeightLabelPoundsField)
        Me.Controls.Add(Me.lblWeightLabelKilogramsField)
        Me.Controls.Add(Me.lblWeightLabelGramsField)
        Me.Controls.Add(Me.lblWeightLabelField)
        Me.Controls.Add(Me.lblExperimentalField)
        Me.Controls.Add(Me.lblSubjectField)
        Me.Controls.Add(Me.lblProjectNumberField)
        Me.Controls.Add(Me.lblPageNumberField)
        Me.Controls.Add(Me.lblNotebookNumberField)
        Me.Controls.Add(Me.lblDateField)
        Me.Controls.Add(Me.lblReactionFields)
        Me.Controls.Add(Me.lblReactionNameField)
        Me.Controls.Add(Me.lblzTextStr)
        Me.Controls.Add(Me.lblBracketsA_B)
        Me.Controls.Add(Me.lblBrackets)
        Me.Controls.Add(Me.lblQuestionMarkOperator)
        Me.Controls.Add(Me.lblAstericOperator)
        Me.Controls.Add(Me.lblRightParenOperator)
        Me.Controls.Add(Me.lblLeftParenOperator)
        Me.Controls.Add(Me.lblInOperator)
        Me.Controls.Add(Me.lblBetweenOperator)
        Me.Controls.Add(Me.lblNotOperator)
        Me.Controls.Add(Me.lblOrOperator)
        Me.Controls.Add(Me.lblAndOperator)
        Me.Controls.Add(Me.lblLikeTwoWildCardOperator)
        Me.Controls.Add(Me.lblLikeOneWildCardOperator)
        Me.Controls.Add(Me.lblLikeExactOperator)
        Me.Controls.Add(Me.lblGreaterThanOperator)
        Me.Controls.Add(Me.lblLessThanOperator)
        Me.Controls.Add(Me.lblNotEqualOperator)
        Me.Controls.Add(Me.lblLessThanOrEqualOperator)
        Me.Controls.Add(Me.lblEqualsOperator)
        Me.Controls.Add(Me.lblGreaterThanOrEqualOperator)
        Me.Controls.Add(Me.cmdReadQuery)
        Me.Controls.Add(Me.cmdSaveQuery)
        Me.Controls.Add(Me.cmdCollapseExpand)
        Me.Controls.Add(Me.cmdAddFieldOperator)
        Me.Controls.Add(Me.lblzFieldType)
        Me.Controls.Add(Me.lstFieldType)
        Me.Controls.Add(Me.lblzQueryStringInstruc)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdClearQueryString)
        Me.Controls.Add(Me.cmdRunQuery)
        Me.Controls.Add(Me.lstOperators)
        Me.Controls.Add(Me.lblOperators)
        Me.Controls.Add(Me.lstGalridexFields)
        Me.Controls.Add(Me.lblzGalridexFields)
        Me.Controls.Add(Me.lblFindNav)
        Me.Controls.Add(Me.cmdFindLast)
        Me.Controls.Add(Me.cmdFindNext)
        Me.Controls.Add(Me.cmdFindPrev)
        Me.Controls.Add(Me.cmdFindFirst)
        Me.Controls.Add(Me.txtQueryString)
        Me.Controls.Add(Me.lblzQueryString)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(602, 869)
        Me.Name = "QueryBuilder"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Query Builder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblzGalridexFields As System.Windows.Forms.Label
    Friend WithEvents lstGalridexFields As System.Windows.Forms.ListBox
    Friend WithEvents lblOperators As System.Windows.Forms.Label
    Friend WithEvents lstOperators As System.Windows.Forms.ListBox
    Friend WithEvents lblzQueryString As System.Windows.Forms.Label
    Friend WithEvents txtQueryString As System.Windows.Forms.TextBox
    Friend WithEvents cmdRunQuery As System.Windows.Forms.Button
    Friend WithEvents cmdClearQueryString As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblzQueryStringInstruc As System.Windows.Forms.Label
    Friend WithEvents lstFieldType As System.Windows.Forms.ListBox
    Friend WithEvents lblzFieldType As System.Windows.Forms.Label
    Friend WithEvents cmdAddFieldOperator As System.Windows.Forms.Button
    Friend WithEvents lblFindNav As System.Windows.Forms.Label
    Friend WithEvents cmdFindLast As System.Windows.Forms.Button
    Friend WithEvents cmdFindNext As System.Windows.Forms.Button
    Friend WithEvents cmdFindPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFindFirst As System.Windows.Forms.Button
    Friend WithEvents cmdCollapseExpand As System.Windows.Forms.Button
    Friend WithEvents cmdSaveQuery As System.Windows.Forms.Button
    Friend WithEvents cmdReadQuery As System.Windows.Forms.Button
    Friend WithEvents dlgSaveQuery As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ttpOperators As System.Windows.Forms.ToolTip
    Friend WithEvents lblGreaterThanOrEqualOperator As System.Windows.Forms.Label
    Friend WithEvents lblEqualsOperator As System.Windows.Forms.Label
    Friend WithEvents lblLessThanOrEqualOperator As System.Windows.Forms.Label
    Friend WithEvents lblNotEqualOperator As System.Windows.Forms.Label
    Friend WithEvents lblLessThanOperator As System.Windows.Forms.Label
    Friend WithEvents lblGreaterThanOperator As System.Windows.Forms.Label
    Friend WithEvents lblLikeExactOperator As System.Windows.Forms.Label
    Friend WithEvents lblLikeOneWildCardOperator As System.Windows.Forms.Label
    Friend WithEvents lblLikeTwoWildCardOperator As System.Windows.Forms.Label
    Friend WithEvents lblAndOperator As System.Windows.Forms.Label
    Friend WithEvents lblOrOperator As System.Windows.Forms.Label
    Friend WithEvents lblNotOperator As System.Windows.Forms.Label
    Friend WithEvents lblBracketsA_B As System.Windows.Forms.Label
    Friend WithEvents lblQuestionMarkOperator As System.Windows.Forms.Label
    Friend WithEvents lblAstericOperator As System.Windows.Forms.Label
    Friend WithEvents lblRightParenOperator As System.Windows.Forms.Label
    Friend WithEvents lblLeftParenOperator As System.Windows.Forms.Label
    Friend WithEvents lblInOperator As System.Windows.Forms.Label
    Friend WithEvents lblBetweenOperator As System.Windows.Forms.Label
    Friend WithEvents lblzTextStr As System.Windows.Forms.Label
    Friend WithEvents lblReactantWeightField As System.Windows.Forms.Label
    Friend WithEvents lblReactantMolecularWeightField As System.Windows.Forms.Label
    Friend WithEvents lblReactantEmpericalFormulaField As System.Windows.Forms.Label
    Friend WithEvents lblReactantNameField As System.Windows.Forms.Label
    Friend WithEvents lblReactantFields As System.Windows.Forms.Label
    Friend WithEvents lblVolumeLabelGallonsField As System.Windows.Forms.Label
    Friend WithEvents lblVolumeLabelLitersField As System.Windows.Forms.Label
    Friend WithEvents lblVolumeLabelMillilitersField As System.Windows.Forms.Label
    Friend WithEvents lblVolumeLabelField As System.Windows.Forms.Label
    Friend WithEvents lblWeightLabelPoundsField As System.Windows.Forms.Label
    Friend WithEvents lblWeightLabelKilogramsField As System.Windows.Forms.Label
    Friend WithEvents lblWeightLabelGramsField As System.Windows.Forms.Label
    Friend WithEvents lblWeightLabelField As System.Windows.Forms.Label
    Friend WithEvents lblExperimentalField As System.Windows.Forms.Label
    Friend WithEvents lblSubjectField As System.Windows.Forms.Label
    Friend WithEvents lblProjectNumberField As System.Windows.Forms.Label
    Friend WithEvents lblPageNumberField As System.Windows.Forms.Label
    Friend WithEvents lblNotebookNumberField As System.Windows.Forms.Label
    Friend WithEvents lblDateField As System.Windows.Forms.Label
    Friend WithEvents lblReactionFields As System.Windows.Forms.Label
    Friend WithEvents lblReactionNameField As System.Windows.Forms.Label
    Friend WithEvents lblProductYieldField As System.Windows.Forms.Label
    Friend WithEvents lblProductAmountField As System.Windows.Forms.Label
    Friend WithEvents lblProductMolecularWeightField As System.Windows.Forms.Label
    Friend WithEvents lblProductEmericalFormulaField As System.Windows.Forms.Label
    Friend WithEvents lblProductNameField As System.Windows.Forms.Label
    Friend WithEvents lblProductFields As System.Windows.Forms.Label
    Friend WithEvents lblReactantSolventNameField As System.Windows.Forms.Label
    Friend WithEvents cmdShowQuery As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents lblBracketsAcB As System.Windows.Forms.Label
    Friend WithEvents lblEqualsOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblGreaterThanOrEqualOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblLessThanOrEqualOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblNotEqualOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblLessThanOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblGreaterThanOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblBetweenOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblInOperatorText As System.Windows.Forms.Label
    Friend WithEvents lblBrackets As System.Windows.Forms.Label
    Friend WithEvents cmdFindLists As System.Windows.Forms.Button
    Friend WithEvents lblzSearchDescription As Label
    Friend WithEvents txtSearchListDescription As TextBox
    Friend WithEvents dlgReadQuery As OpenFileDialog
End Class
