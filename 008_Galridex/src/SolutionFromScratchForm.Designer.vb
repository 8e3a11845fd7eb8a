<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolutionFromScratchForm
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
        Me.lblzSolutionMolarity = New System.Windows.Forms.Label
        Me.txtSolutionMolarity = New System.Windows.Forms.TextBox
        Me.lblzSolutionConc = New System.Windows.Forms.Label
        Me.txtSolutionConc = New System.Windows.Forms.TextBox
        Me.lblzSolutionVolume = New System.Windows.Forms.Label
        Me.txtSolutionVolume = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.lblzSoluteWeight = New System.Windows.Forms.Label
        Me.lblSoluteWeight = New System.Windows.Forms.Label
        Me.lblzSolventWeight = New System.Windows.Forms.Label
        Me.lblSolventWeight = New System.Windows.Forms.Label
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
        'lblzSolutionMolarity
        '
        Me.lblzSolutionMolarity.Location = New System.Drawing.Point(12, 104)
        Me.lblzSolutionMolarity.Name = "lblzSolutionMolarity"
        Me.lblzSolutionMolarity.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolutionMolarity.TabIndex = 7
        Me.lblzSolutionMolarity.Text = "Molarity (M):"
        '
        'txtSolutionMolarity
        '
        Me.txtSolutionMolarity.Location = New System.Drawing.Point(200, 102)
        Me.txtSolutionMolarity.Name = "txtSolutionMolarity"
        Me.txtSolutionMolarity.Size = New System.Drawing.Size(91, 20)
        Me.txtSolutionMolarity.TabIndex = 8
        '
        'lblzSolutionConc
        '
        Me.lblzSolutionConc.Location = New System.Drawing.Point(12, 134)
        Me.lblzSolutionConc.Name = "lblzSolutionConc"
        Me.lblzSolutionConc.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolutionConc.TabIndex = 9
        Me.lblzSolutionConc.Text = "Weight %:"
        '
        'txtSolutionConc
        '
        Me.txtSolutionConc.Location = New System.Drawing.Point(200, 132)
        Me.txtSolutionConc.Name = "txtSolutionConc"
        Me.txtSolutionConc.Size = New System.Drawing.Size(91, 20)
        Me.txtSolutionConc.TabIndex = 10
        '
        'lblzSolutionVolume
        '
        Me.lblzSolutionVolume.Location = New System.Drawing.Point(12, 164)
        Me.lblzSolutionVolume.Name = "lblzSolutionVolume"
        Me.lblzSolutionVolume.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolutionVolume.TabIndex = 11
        Me.lblzSolutionVolume.Text = "Volume of solution (mL):"
        '
        'txtSolutionVolume
        '
        Me.txtSolutionVolume.Location = New System.Drawing.Point(200, 162)
        Me.txtSolutionVolume.Name = "txtSolutionVolume"
        Me.txtSolutionVolume.Size = New System.Drawing.Size(91, 20)
        Me.txtSolutionVolume.TabIndex = 12
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Location = New System.Drawing.Point(12, 192)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.Size = New System.Drawing.Size(75, 23)
        Me.cmdCalculate.TabIndex = 13
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'lblzSoluteWeight
        '
        Me.lblzSoluteWeight.Location = New System.Drawing.Point(12, 226)
        Me.lblzSoluteWeight.Name = "lblzSoluteWeight"
        Me.lblzSoluteWeight.Size = New System.Drawing.Size(180, 17)
        Me.lblzSoluteWeight.TabIndex = 14
        Me.lblzSoluteWeight.Text = "Solute to weigh (g):"
        '
        'lblSoluteWeight
        '
        Me.lblSoluteWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSoluteWeight.BackColor = System.Drawing.Color.White
        Me.lblSoluteWeight.Location = New System.Drawing.Point(200, 224)
        Me.lblSoluteWeight.Name = "lblSoluteWeight"
        Me.lblSoluteWeight.Size = New System.Drawing.Size(91, 20)
        Me.lblSoluteWeight.TabIndex = 15
        '
        'lblzSolventWeight
        '
        Me.lblzSolventWeight.Location = New System.Drawing.Point(12, 256)
        Me.lblzSolventWeight.Name = "lblzSolventWeight"
        Me.lblzSolventWeight.Size = New System.Drawing.Size(180, 17)
        Me.lblzSolventWeight.TabIndex = 16
        Me.lblzSolventWeight.Text = "Solvent to add (g):"
        '
        'lblSolventWeight
        '
        Me.lblSolventWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSolventWeight.BackColor = System.Drawing.Color.White
        Me.lblSolventWeight.Location = New System.Drawing.Point(200, 254)
        Me.lblSolventWeight.Name = "lblSolventWeight"
        Me.lblSolventWeight.Size = New System.Drawing.Size(91, 20)
        Me.lblSolventWeight.TabIndex = 17
        '
        'lblError
        '
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(12, 282)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(279, 30)
        Me.lblError.TabIndex = 18
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(216, 318)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 19
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'SolutionFromScratchForm
        '
        Me.AcceptButton = Me.cmdCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(303, 353)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.lblSolventWeight)
        Me.Controls.Add(Me.lblzSolventWeight)
        Me.Controls.Add(Me.lblSoluteWeight)
        Me.Controls.Add(Me.lblzSoluteWeight)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.txtSolutionVolume)
        Me.Controls.Add(Me.lblzSolutionVolume)
        Me.Controls.Add(Me.txtSolutionConc)
        Me.Controls.Add(Me.lblzSolutionConc)
        Me.Controls.Add(Me.txtSolutionMolarity)
        Me.Controls.Add(Me.lblzSolutionMolarity)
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
        Me.Name = "SolutionFromScratchForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solution From Scratch"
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
    Friend WithEvents lblzSolutionMolarity As System.Windows.Forms.Label
    Friend WithEvents txtSolutionMolarity As System.Windows.Forms.TextBox
    Friend WithEvents lblzSolutionConc As System.Windows.Forms.Label
    Friend WithEvents txtSolutionConc As System.Windows.Forms.TextBox
    Friend WithEvents lblzSolutionVolume As System.Windows.Forms.Label
    Friend WithEvents txtSolutionVolume As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents lblzSoluteWeight As System.Windows.Forms.Label
    Friend WithEvents lblSoluteWeight As System.Windows.Forms.Label
    Friend WithEvents lblzSolventWeight As System.Windows.Forms.Label
    Friend WithEvents lblSolventWeight As System.Windows.Forms.Label
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
