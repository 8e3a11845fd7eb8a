<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Experimental
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txConExp = New TXTextControl.TextControl()
        Me.mnsExperimental = New System.Windows.Forms.MenuStrip()
        Me.mnsEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsEditToggleSubscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditToggleSuperscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditReplace = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsInsertReactant = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSolvent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsInsertDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertRecordNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertPageNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertNotebookNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertNotebookNoPageNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertProjectNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSubject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsInsertPageBreak = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnsInsertFieldsAsText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertConvertFieldCodes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertUpdateFields = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsInsertFieldsHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsFormatFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSpellCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsSpellCheckExperimental = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsTableInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsTableInsertTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsExperimental.SuspendLayout()
        Me.SuspendLayout()
        '
        'txConExp
        '
        Me.txConExp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txConExp.HideSelection = False
        Me.txConExp.Location = New System.Drawing.Point(0, 0)
        Me.txConExp.Name = "txConExp"
        Me.txConExp.Size = New System.Drawing.Size(844, 826)
        Me.txConExp.TabIndex = 0
        '
        'mnsExperimental
        '
        Me.mnsExperimental.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEdit, Me.mnsInsert, Me.mnsFormat, Me.mnsSpellCheck, Me.mnsTable})
        Me.mnsExperimental.Location = New System.Drawing.Point(0, 0)
        Me.mnsExperimental.Name = "mnsExperimental"
        Me.mnsExperimental.Size = New System.Drawing.Size(844, 24)
        Me.mnsExperimental.TabIndex = 1
        Me.mnsExperimental.Text = "MenuStrip1"
        Me.mnsExperimental.Visible = False
        '
        'mnsEdit
        '
        Me.mnsEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEditSep1, Me.mnsEditToggleSubscript, Me.mnsEditToggleSuperscript, Me.mnsEditFind, Me.mnsEditReplace})
        Me.mnsEdit.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsEdit.MergeIndex = 1
        Me.mnsEdit.Name = "mnsEdit"
        Me.mnsEdit.Text = "&Edit"
        '
        'mnsEditSep1
        '
        Me.mnsEditSep1.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsEditSep1.MergeIndex = 36
        Me.mnsEditSep1.Name = "mnsEditSep1"
        '
        'mnsEditToggleSubscript
        '
        Me.mnsEditToggleSubscript.Name = "mnsEditToggleSubscript"
        Me.mnsEditToggleSubscript.Text = "&Toggle Subscript"
        '
        'mnsEditToggleSuperscript
        '
        Me.mnsEditToggleSuperscript.Name = "mnsEditToggleSuperscript"
        Me.mnsEditToggleSuperscript.Text = "Toggle Su&perscript"
        '
        'mnsEditFind
        '
        Me.mnsEditFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnsEditFind.Name = "mnsEditFind"
        Me.mnsEditFind.Text = "&Find..."
        '
        'mnsEditReplace
        '
        Me.mnsEditReplace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnsEditReplace.Name = "mnsEditReplace"
        Me.mnsEditReplace.Text = "R&eplace..."
        '
        'mnsInsert
        '
        Me.mnsInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsInsertSep0, Me.mnsInsertReactant, Me.mnsInsertSolvent, Me.mnsInsertProduct, Me.mnsInsertSep1, Me.mnsInsertDate, Me.mnsInsertRecordNumber, Me.mnsInsertPageNumber, Me.mnsInsertNotebookNumber, Me.mnsInsertNotebookNoPageNo, Me.mnsInsertProjectNumber, Me.mnsInsertSubject, Me.mnsInsertSep2, Me.mnsInsertPageBreak, Me.mnsInsertSep3, Me.mnsInsertFieldsAsText, Me.mnsInsertConvertFieldCodes, Me.mnsInsertUpdateFields, Me.mnsInsertFieldsHelp})
        Me.mnsInsert.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsInsert.MergeIndex = 3
        Me.mnsInsert.Name = "mnsInsert"
        Me.mnsInsert.Text = "&Insert"
        '
        'mnsInsertSep0
        '
        Me.mnsInsertSep0.Name = "mnsInsertSep0"
        '
        'mnsInsertReactant
        '
        Me.mnsInsertReactant.Name = "mnsInsertReactant"
        Me.mnsInsertReactant.Text = "&Reactant"
        '
        'mnsInsertSolvent
        '
        Me.mnsInsertSolvent.Name = "mnsInsertSolvent"
        Me.mnsInsertSolvent.Text = "S&olvent"
        '
        'mnsInsertProduct
        '
        Me.mnsInsertProduct.Name = "mnsInsertProduct"
        Me.mnsInsertProduct.Text = "&Product"
        '
        'mnsInsertSep1
        '
        Me.mnsInsertSep1.Name = "mnsInsertSep1"
        '
        'mnsInsertDate
        '
        Me.mnsInsertDate.Name = "mnsInsertDate"
        Me.mnsInsertDate.Text = "&Date"
        '
        'mnsInsertRecordNumber
        '
        Me.mnsInsertRecordNumber.Name = "mnsInsertRecordNumber"
        Me.mnsInsertRecordNumber.Text = "R&ecord Number"
        '
        'mnsInsertPageNumber
        '
        Me.mnsInsertPageNumber.Name = "mnsInsertPageNumber"
        Me.mnsInsertPageNumber.Text = "P&age Number"
        '
        'mnsInsertNotebookNumber
        '
        Me.mnsInsertNotebookNumber.Name = "mnsInsertNotebookNumber"
        Me.mnsInsertNotebookNumber.Text = "&Notebook Number"
        '
        'mnsInsertNotebookNoPageNo
        '
        Me.mnsInsertNotebookNoPageNo.Name = "mnsInsertNotebookNoPageNo"
        Me.mnsInsertNotebookNoPageNo.Text = "N&otebook No-Page No"
        '
        'mnsInsertProjectNumber
        '
        Me.mnsInsertProjectNumber.Name = "mnsInsertProjectNumber"
        Me.mnsInsertProjectNumber.Text = "Pro&ject Number"
        '
        'mnsInsertSubject
        '
        Me.mnsInsertSubject.Name = "mnsInsertSubject"
        Me.mnsInsertSubject.Text = "&Subject"
        '
        'mnsInsertSep2
        '
        Me.mnsInsertSep2.Name = "mnsInsertSep2"
        '
        'mnsInsertPageBreak
        '
        Me.mnsInsertPageBreak.Name = "mnsInsertPageBreak"
        Me.mnsInsertPageBreak.Text = "Page &Break"
        '
        'mnsInsertSep3
        '
        Me.mnsInsertSep3.Name = "mnsInsertSep3"
        '
        'mnsInsertFieldsAsText
        '
        Me.mnsInsertFieldsAsText.CheckOnClick = True
        Me.mnsInsertFieldsAsText.Name = "mnsInsertFieldsAsText"
        Me.mnsInsertFieldsAsText.Text = "Fields as &Text"
        '
        'mnsInsertConvertFieldCodes
        '
        Me.mnsInsertConvertFieldCodes.Name = "mnsInsertConvertFieldCodes"
        Me.mnsInsertConvertFieldCodes.Text = "&Convert Field Codes"
        '
        'mnsInsertUpdateFields
        '
        Me.mnsInsertUpdateFields.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnsInsertUpdateFields.Name = "mnsInsertUpdateFields"
        Me.mnsInsertUpdateFields.Text = "&Update Fields"
        '
        'mnsInsertFieldsHelp
        '
        Me.mnsInsertFieldsHelp.Name = "mnsInsertFieldsHelp"
        Me.mnsInsertFieldsHelp.Text = "Fields &Help..."
        '
        'mnsFormat
        '
        Me.mnsFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsFormatFont})
        Me.mnsFormat.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsFormat.Name = "mnsFormat"
        Me.mnsFormat.Text = "F&ormat"
        '
        'mnsFormatFont
        '
        Me.mnsFormatFont.Name = "mnsFormatFont"
        Me.mnsFormatFont.Text = "&Font..."
        '
        'mnsSpellCheck
        '
        Me.mnsSpellCheck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsSpellCheckExperimental})
        Me.mnsSpellCheck.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsSpellCheck.Name = "mnsSpellCheck"
        Me.mnsSpellCheck.Text = "&Spell Check"
        '
        'mnsSpellCheckExperimental
        '
        Me.mnsSpellCheckExperimental.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnsSpellCheckExperimental.MergeIndex = 0
        Me.mnsSpellCheckExperimental.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnsSpellCheckExperimental.Name = "mnsSpellCheckExperimental"
        Me.mnsSpellCheckExperimental.Text = "&Check Spelling"
        '
        'mnsTable
        '
        Me.mnsTable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsTableInsert})
        Me.mnsTable.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsTable.Name = "mnsTable"
        Me.mnsTable.Text = "T&able"
        '
        'mnsTableInsert
        '
        Me.mnsTableInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsTableInsertTable})
        Me.mnsTableInsert.Name = "mnsTableInsert"
        Me.mnsTableInsert.Text = "&Insert"
        '
        'mnsTableInsertTable
        '
        Me.mnsTableInsertTable.Name = "mnsTableInsertTable"
        Me.mnsTableInsertTable.Text = "&Table..."
        '
        'Experimental
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 826)
        Me.Controls.Add(Me.txConExp)
        Me.Controls.Add(Me.mnsExperimental)
        Me.MainMenuStrip = Me.mnsExperimental
        Me.Name = "Experimental"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Experimental"
        Me.mnsExperimental.ResumeLayout(False)
        Me.mnsExperimental.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txConExp As TXTextControl.TextControl
    Friend WithEvents mnsExperimental As System.Windows.Forms.MenuStrip
    Friend WithEvents mnsEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsEditToggleSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditToggleSuperscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSep0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsInsertReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSolvent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsInsertDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertRecordNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertPageNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertNotebookNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertNotebookNoPageNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertProjectNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSubject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsInsertPageBreak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsInsertFieldsAsText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertConvertFieldCodes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertUpdateFields As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertFieldsHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsFormatFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsSpellCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsSpellCheckExperimental As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsTableInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsTableInsertTable As System.Windows.Forms.ToolStripMenuItem
End Class
