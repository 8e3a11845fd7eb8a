<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolutionbyDilutionForm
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
        Me.lblMF1 = New System.Windows.Forms.Label
        Me.stbEmpFormula1 = New ScriptTextBox.ScriptTextBox
        Me.cmdCalcMW = New System.Windows.Forms.Button
        Me.lblzMW = New System.Windows.Forms.Label
        Me.elbMWtRea1 = New ExpandLabel.ExpandLabel
        Me.lblzSolutionDensity = New System.Windows.Forms.Label
        Me.txtSolutionDensity = New System.Windows.Forms.TextBox
        Me.lblzStockSolutionMolarity = New System.Windows.Forms.Label
        Me.txtStockSolutionMolarity = New System.Windows.Forms.TextBox
        Me.lblzStockSolutionWtPer = New System.Windows.Forms.Label
        Me.txtStockSolutionWtPer = New System.Windows.Forms.TextBox
        Me.lblzTargetMolarity = New System.Windows.Forms.Label
        Me.txtTargetMolarity = New System.Windows.Forms.TextBox
        Me.lblzTargetVolume = New System.Windows.Forms.Label
        Me.txtTargetVolume = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.lblzStockSolutionVolume = New System.Windows.Forms.Label
        Me.lblStockSolutionVolume = New System.Windows.Forms.Label
        Me.lblzSolventVolume = New System.Windows.Forms.Label
        Me.lblSolventVolume = New System.Windows.Forms.Label
        Me.lblError = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMF1
        '
        Me.lblMF1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMF1.ForeColor = System.Drawing.Color.Blue
        Me.lblMF1.Location = New System.Drawing.Point(12, 14)
        Me.lblMF1.Name = "lblMF1"
        Me.lblMF1.Size = New System.Drawing.Size(30, 17)
        Me.lblMF1.TabIndex = 0
        Me.lblMF1.Text = "MF"
        '
        'stbEmpFormula1
        '
        Me.stbEmpFormula1.BackColor = System.Drawing.Color.White
        Me.stbEmpFormula1.EnableSubscripts = True
        Me.stbEmpFormula1.MaxLength = 30
        Me.stbEmpFormula1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbEmpFormula1.Location = New System.Drawing.Point(48, 10)
        Me.stbEmpFormula1.Name = "stbEmpFormula1"
        Me.stbEmpFormula1.Size = New System.Drawing.Size(160, 24)
        Me.stbEmpFormula1.TabIndex = 1
        '
        'cmdCalcMW
        '
        Me.cmdCalcMW.Location = New System.Drawing.Point(216, 10)
        Me.cmdCalcMW.Name = "cmdCalcMW"
        Me.cmdCalcMW.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalcMW.TabIndex = 2
        Me.cmdCalcMW.Text = "Calc MW"
        Me.cmdCalcMW.UseVisualStyleBackColor = True
        '
        'lblzMW
        '
        Me.lblzMW.Location = New System.Drawing.Point(12, 44)
        Me.lblzMW.Name = "lblzMW"
        Me.lblzMW.Size = New System.Drawing.Size(30, 17)
        Me.lblzMW.TabIndex = 3
        Me.lblzMW.Text = "MW"
        '
        'elbMWtRea1
        '
        Me.elbMWtRea1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.elbMWtRea1.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.elbMWtRea1.Location = New System.Drawing.Point(48, 42)
        Me.elbMWtRea1.Name = "elbMWtRea1"
        Me.elbMWtRea1.Size = New System.Drawing.Size(100, 17)
        Me.elbMWtRea1.TabIndex = 4
        '
        'lblzSolutionDensity
        '
        Me.lblzSolutionDensity.Location = New System.Drawing.Point(12, 74)
        Me.lblzSolutionDensity.Name = "lblzSolutionDensity"
        Me.lblzSolutionDensity.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolutionDensity.TabIndex = 5
        Me.lblzSolutionDensity.Text = "Density of solution (g/mL):"
        '
        'txtSolutionDensity
        '
        Me.txtSolutionDensity.Location = New System.Drawing.Point(200, 72)
        Me.txtSolutionDensity.Name = "txtSolutionDensity"
        Me.txtSolutionDensity.Size = New System.Drawing.Size(91, 20)
        Me.txtSolutionDensity.TabIndex = 6
        '
        'lblzStockSolutionMolarity
        '
        Me.lblzStockSolutionMolarity.Location = New System.Drawing.Point(12, 104)
        Me.lblzStockSolutionMolarity.Name = "lblzStockSolutionMolarity"
        Me.lblzStockSolutionMolarity.Size = New System.Drawing.Size(180, 17)
        Me.lblzStockSolutionMolarity.TabIndex = 7
        Me.lblzStockSolutionMolarity.Text = "Stock solution molarity (M):"
        '
        'txtStockSolutionMolarity
        '
        Me.txtStockSolutionMolarity.Location = New System.Drawing.Point(200, 102)
        Me.txtStockSolutionMolarity.Name = "txtStockSolutionMolarity"
        Me.txtStockSolutionMolarity.Size = New System.Drawing.Size(91, 20)
        Me.txtStockSolutionMolarity.TabIndex = 8
        '
        'lblzStockSolutionWtPer
        '
        Me.lblzStockSolutionWtPer.Location = New System.Drawing.Point(12, 134)
        Me.lblzStockSolutionWtPer.Name = "lblzStockSolutionWtPer"
        Me.lblzStockSolutionWtPer.Size = New System.Drawing.Size(180, 17)
        Me.lblzStockSolutionWtPer.TabIndex = 9
        Me.lblzStockSolutionWtPer.Text = "Stock solution weight %:"
        '
        'txtStockSolutionWtPer
        '
        Me.txtStockSolutionWtPer.Location = New System.Drawing.Point(200, 132)
        Me.txtStockSolutionWtPer.Name = "txtStockSolutionWtPer"
        Me.txtStockSolutionWtPer.Size = New System.Drawing.Size(91, 20)
        Me.txtStockSolutionWtPer.TabIndex = 10
        '
        'lblzTargetMolarity
        '
        Me.lblzTargetMolarity.Location = New System.Drawing.Point(12, 164)
        Me.lblzTargetMolarity.Name = "lblzTargetMolarity"
        Me.lblzTargetMolarity.Size = New System.Drawing.Size(180, 17)
        Me.lblzTargetMolarity.TabIndex = 11
        Me.lblzTargetMolarity.Text = "Target molarity (M):"
        '
        'txtTargetMolarity
        '
        Me.txtTargetMolarity.Location = New System.Drawing.Point(200, 162)
        Me.txtTargetMolarity.Name = "txtTargetMolarity"
        Me.txtTargetMolarity.Size = New System.Drawing.Size(91, 20)
        Me.txtTargetMolarity.TabIndex = 12
        '
        'lblzTargetVolume
        '
        Me.lblzTargetVolume.Location = New System.Drawing.Point(12, 194)
        Me.lblzTargetVolume.Name = "lblzTargetVolume"
        Me.lblzTargetVolume.Size = New System.Drawing.Size(180, 17)
        Me.lblzTargetVolume.TabIndex = 13
        Me.lblzTargetVolume.Text = "Target volume (mL):"
        '
        'txtTargetVolume
        '
        Me.txtTargetVolume.Location = New System.Drawing.Point(200, 192)
        Me.txtTargetVolume.Name = "txtTargetVolume"
        Me.txtTargetVolume.Size = New System.Drawing.Size(91, 20)
        Me.txtTargetVolume.TabIndex = 14
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(12, 222)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalculate.TabIndex = 15
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'lblzStockSolutionVolume
        '
        Me.lblzStockSolutionVolume.Location = New System.Drawing.Point(12, 256)
        Me.lblzStockSolutionVolume.Name = "lblzStockSolutionVolume"
        Me.lblzStockSolutionVolume.Size = New System.Drawing.Size(180, 17)
        Me.lblzStockSolutionVolume.TabIndex = 16
        Me.lblzStockSolutionVolume.Text = "Stock solution to use (mL):"
        '
        'lblStockSolutionVolume
        '
        Me.lblStockSolutionVolume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStockSolutionVolume.BackColor = System.Drawing.Color.White
        Me.lblStockSolutionVolume.Location = New System.Drawing.Point(200, 254)
        Me.lblStockSolutionVolume.Name = "lblStockSolutionVolume"
        Me.lblStockSolutionVolume.Size = New System.Drawing.Size(91, 20)
        Me.lblStockSolutionVolume.TabIndex = 17
        '
        'lblzSolventVolume
        '
        Me.lblzSolventVolume.Location = New System.Drawing.Point(12, 286)
        Me.lblzSolventVolume.Name = "lblzSolventVolume"
        Me.lblzSolventVolume.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolventVolume.TabIndex = 18
        Me.lblzSolventVolume.Text = "Solvent to add (mL):"
        '
        'lblSolventVolume
        '
        Me.lblSolventVolume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventVolume.BackColor = System.Drawing.Color.White
        Me.lblSolventVolume.Location = New System.Drawing.Point(200, 284)
        Me.lblSolventVolume.Name = "lblSolventVolume"
        Me.lblSolventVolume.Size = New System.Drawing.Size(91, 20)
        Me.lblSolventVolume.TabIndex = 19
        '
        'lblError
        '
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(12, 312)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(279, 30)
        Me.lblError.TabIndex = 20
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(216, 348)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 21
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'SolutionbyDilutionForm
        '
        Me.AcceptButton = Me.cmdCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(303, 383)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.lblSolventVolume)
        Me.Controls.Add(Me.lblzSolventVolume)
        Me.Controls.Add(Me.lblStockSolutionVolume)
        Me.Controls.Add(Me.lblzStockSolutionVolume)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.txtTargetVolume)
        Me.Controls.Add(Me.lblzTargetVolume)
        Me.Controls.Add(Me.txtTargetMolarity)
        Me.Controls.Add(Me.lblzTargetMolarity)
        Me.Controls.Add(Me.txtStockSolutionWtPer)
        Me.Controls.Add(Me.lblzStockSolutionWtPer)
        Me.Controls.Add(Me.txtStockSolutionMolarity)
        Me.Controls.Add(Me.lblzStockSolutionMolarity)
        Me.Controls.Add(Me.txtSolutionDensity)
        Me.Controls.Add(Me.lblzSolutionDensity)
        Me.Controls.Add(Me.elbMWtRea1)
        Me.Controls.Add(Me.lblzMW)
        Me.Controls.Add(Me.cmdCalcMW)
        Me.Controls.Add(Me.stbEmpFormula1)
        Me.Controls.Add(Me.lblMF1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SolutionbyDilutionForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solution By Dilution"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMF1 As System.Windows.Forms.Label
    Friend WithEvents stbEmpFormula1 As ScriptTextBox.ScriptTextBox
    Friend WithEvents cmdCalcMW As System.Windows.Forms.Button
    Friend WithEvents lblzMW As System.Windows.Forms.Label
    Friend WithEvents elbMWtRea1 As ExpandLabel.ExpandLabel
    Friend WithEvents lblzSolutionDensity As System.Windows.Forms.Label
    Friend WithEvents txtSolutionDensity As System.Windows.Forms.TextBox
    Friend WithEvents lblzStockSolutionMolarity As System.Windows.Forms.Label
    Friend WithEvents txtStockSolutionMolarity As System.Windows.Forms.TextBox
    Friend WithEvents lblzStockSolutionWtPer As System.Windows.Forms.Label
    Friend WithEvents txtStockSolutionWtPer As System.Windows.Forms.TextBox
    Friend WithEvents lblzTargetMolarity As System.Windows.Forms.Label
    Friend WithEvents txtTargetMolarity As System.Windows.Forms.TextBox
    Friend WithEvents lblzTargetVolume As System.Windows.Forms.Label
    Friend WithEvents txtTargetVolume As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents lblzStockSolutionVolume As System.Windows.Forms.Label
    Friend WithEvents lblStockSolutionVolume As System.Windows.Forms.Label
    Friend WithEvents lblzSolventVolume As System.Windows.Forms.Label
    Friend WithEvents lblSolventVolume As System.Windows.Forms.Label
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
