<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElementalAnalysis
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblzName = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblzMolFormula = New System.Windows.Forms.Label
        Me.rtbMolFormula = New System.Windows.Forms.RichTextBox
        Me.lblzMolWeight = New System.Windows.Forms.Label
        Me.lblMolWeight = New System.Windows.Forms.Label
        Me.lvwElements = New System.Windows.Forms.ListView
        Me.colElement = New System.Windows.Forms.ColumnHeader
        Me.colAtoms = New System.Windows.Forms.ColumnHeader
        Me.colWtPercent = New System.Windows.Forms.ColumnHeader
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblzName
        '
        Me.lblzName.Location = New System.Drawing.Point(12, 12)
        Me.lblzName.Name = "lblzName"
        Me.lblzName.Size = New System.Drawing.Size(60, 20)
        Me.lblzName.TabIndex = 0
        Me.lblzName.Text = "Name:"
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(80, 10)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(232, 20)
        Me.lblName.TabIndex = 1
        '
        'lblzMolFormula
        '
        Me.lblzMolFormula.Location = New System.Drawing.Point(12, 40)
        Me.lblzMolFormula.Name = "lblzMolFormula"
        Me.lblzMolFormula.Size = New System.Drawing.Size(60, 20)
        Me.lblzMolFormula.TabIndex = 2
        Me.lblzMolFormula.Text = "MF:"
        '
        'rtbMolFormula
        '
        Me.rtbMolFormula.Location = New System.Drawing.Point(80, 38)
        Me.rtbMolFormula.Multiline = False
        Me.rtbMolFormula.Name = "rtbMolFormula"
        Me.rtbMolFormula.ReadOnly = True
        Me.rtbMolFormula.Size = New System.Drawing.Size(232, 22)
        Me.rtbMolFormula.TabIndex = 3
        Me.rtbMolFormula.Text = ""
        '
        'lblzMolWeight
        '
        Me.lblzMolWeight.Location = New System.Drawing.Point(12, 70)
        Me.lblzMolWeight.Name = "lblzMolWeight"
        Me.lblzMolWeight.Size = New System.Drawing.Size(60, 20)
        Me.lblzMolWeight.TabIndex = 4
        Me.lblzMolWeight.Text = "MW:"
        '
        'lblMolWeight
        '
        Me.lblMolWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMolWeight.Location = New System.Drawing.Point(80, 68)
        Me.lblMolWeight.Name = "lblMolWeight"
        Me.lblMolWeight.Size = New System.Drawing.Size(120, 20)
        Me.lblMolWeight.TabIndex = 5
        '
        'lvwElements
        '
        Me.lvwElements.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colElement, Me.colAtoms, Me.colWtPercent})
        Me.lvwElements.FullRowSelect = True
        Me.lvwElements.Location = New System.Drawing.Point(12, 98)
        Me.lvwElements.Name = "lvwElements"
        Me.lvwElements.Size = New System.Drawing.Size(300, 180)
        Me.lvwElements.TabIndex = 6
        Me.lvwElements.UseCompatibleStateImageBehavior = False
        Me.lvwElements.View = System.Windows.Forms.View.Details
        '
        'colElement
        '
        Me.colElement.Text = "Element"
        Me.colElement.Width = 90
        '
        'colAtoms
        '
        Me.colAtoms.Text = "Atoms"
        Me.colAtoms.Width = 90
        '
        'colWtPercent
        '
        Me.colWtPercent.Text = "Weight %"
        Me.colWtPercent.Width = 100
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(237, 288)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'ElementalAnalysis
        '
        Me.AcceptButton = Me.cmdClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(324, 321)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lvwElements)
        Me.Controls.Add(Me.lblMolWeight)
        Me.Controls.Add(Me.lblzMolWeight)
        Me.Controls.Add(Me.rtbMolFormula)
        Me.Controls.Add(Me.lblzMolFormula)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblzName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Elemental Analysis"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblzName As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblzMolFormula As System.Windows.Forms.Label
    Friend WithEvents rtbMolFormula As System.Windows.Forms.RichTextBox
    Friend WithEvents lblzMolWeight As System.Windows.Forms.Label
    Friend WithEvents lblMolWeight As System.Windows.Forms.Label
    Friend WithEvents lvwElements As System.Windows.Forms.ListView
    Friend WithEvents colElement As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAtoms As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWtPercent As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
