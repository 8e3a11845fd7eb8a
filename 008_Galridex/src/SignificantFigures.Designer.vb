<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignificantFigures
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
        Me.lblzWeightMoles = New System.Windows.Forms.Label
        Me.nudWeightMoles = New System.Windows.Forms.NumericUpDown
        Me.lblzReaVolumes = New System.Windows.Forms.Label
        Me.nudReaVolumes = New System.Windows.Forms.NumericUpDown
        Me.lblzSolvent = New System.Windows.Forms.Label
        Me.nudSolvent = New System.Windows.Forms.NumericUpDown
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.nudWeightMoles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReaVolumes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSolvent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblzWeightMoles
        '
        Me.lblzWeightMoles.Location = New System.Drawing.Point(12, 14)
        Me.lblzWeightMoles.Name = "lblzWeightMoles"
        Me.lblzWeightMoles.Size = New System.Drawing.Size(200, 20)
        Me.lblzWeightMoles.TabIndex = 0
        Me.lblzWeightMoles.Text = "Weights and moles:"
        '
        'nudWeightMoles
        '
        Me.nudWeightMoles.Location = New System.Drawing.Point(220, 12)
        Me.nudWeightMoles.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudWeightMoles.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWeightMoles.Name = "nudWeightMoles"
        Me.nudWeightMoles.Size = New System.Drawing.Size(50, 20)
        Me.nudWeightMoles.TabIndex = 1
        Me.nudWeightMoles.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblzReaVolumes
        '
        Me.lblzReaVolumes.Location = New System.Drawing.Point(12, 44)
        Me.lblzReaVolumes.Name = "lblzReaVolumes"
        Me.lblzReaVolumes.Size = New System.Drawing.Size(200, 20)
        Me.lblzReaVolumes.TabIndex = 2
        Me.lblzReaVolumes.Text = "Reactant volumes and solution amounts:"
        '
        'nudReaVolumes
        '
        Me.nudReaVolumes.Location = New System.Drawing.Point(220, 42)
        Me.nudReaVolumes.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudReaVolumes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudReaVolumes.Name = "nudReaVolumes"
        Me.nudReaVolumes.Size = New System.Drawing.Size(50, 20)
        Me.nudReaVolumes.TabIndex = 3
        Me.nudReaVolumes.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblzSolvent
        '
        Me.lblzSolvent.Location = New System.Drawing.Point(12, 74)
        Me.lblzSolvent.Name = "lblzSolvent"
        Me.lblzSolvent.Size = New System.Drawing.Size(200, 20)
        Me.lblzSolvent.TabIndex = 4
        Me.lblzSolvent.Text = "Solvent volumes and weights:"
        '
        'nudSolvent
        '
        Me.nudSolvent.Location = New System.Drawing.Point(220, 72)
        Me.nudSolvent.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudSolvent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSolvent.Name = "nudSolvent"
        Me.nudSolvent.Size = New System.Drawing.Size(50, 20)
        Me.nudSolvent.TabIndex = 5
        Me.nudSolvent.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(114, 108)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(195, 108)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'SignificantFigures
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(284, 143)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.nudSolvent)
        Me.Controls.Add(Me.lblzSolvent)
        Me.Controls.Add(Me.nudReaVolumes)
        Me.Controls.Add(Me.lblzReaVolumes)
        Me.Controls.Add(Me.nudWeightMoles)
        Me.Controls.Add(Me.lblzWeightMoles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SignificantFigures"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Significant Figures"
        CType(Me.nudWeightMoles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReaVolumes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSolvent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblzWeightMoles As System.Windows.Forms.Label
    Friend WithEvents nudWeightMoles As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblzReaVolumes As System.Windows.Forms.Label
    Friend WithEvents nudReaVolumes As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblzSolvent As System.Windows.Forms.Label
    Friend WithEvents nudSolvent As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
