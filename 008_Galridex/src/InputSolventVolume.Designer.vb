<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputSolventVolume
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
        Me.lblReactantNo = New System.Windows.Forms.Label
        Me.txtInputSolvent = New System.Windows.Forms.TextBox
        Me.grpBindSolvent = New System.Windows.Forms.GroupBox
        Me.opYes = New System.Windows.Forms.RadioButton
        Me.opNo = New System.Windows.Forms.RadioButton
        Me.lblzReactant = New System.Windows.Forms.Label
        Me.nudBindToReactant = New System.Windows.Forms.NumericUpDown
        Me.lblBindToReactant = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.grpBindSolvent.SuspendLayout()
        CType(Me.nudBindToReactant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblReactantNo
        '
        Me.lblReactantNo.Location = New System.Drawing.Point(8, 8)
        Me.lblReactantNo.Name = "lblReactantNo"
        Me.lblReactantNo.Size = New System.Drawing.Size(184, 30)
        Me.lblReactantNo.TabIndex = 0
        '
        'txtInputSolvent
        '
        Me.txtInputSolvent.Location = New System.Drawing.Point(8, 42)
        Me.txtInputSolvent.Name = "txtInputSolvent"
        Me.txtInputSolvent.Size = New System.Drawing.Size(100, 20)
        Me.txtInputSolvent.TabIndex = 1
        '
        'grpBindSolvent
        '
        Me.grpBindSolvent.Controls.Add(Me.opYes)
        Me.grpBindSolvent.Controls.Add(Me.opNo)
        Me.grpBindSolvent.Controls.Add(Me.lblzReactant)
        Me.grpBindSolvent.Controls.Add(Me.nudBindToReactant)
        Me.grpBindSolvent.Location = New System.Drawing.Point(8, 72)
        Me.grpBindSolvent.Name = "grpBindSolvent"
        Me.grpBindSolvent.Size = New System.Drawing.Size(184, 76)
        Me.grpBindSolvent.TabIndex = 2
        Me.grpBindSolvent.TabStop = False
        Me.grpBindSolvent.Text = "Bind solvent to a reactant"
        '
        'opYes
        '
        Me.opYes.AutoSize = True
        Me.opYes.Location = New System.Drawing.Point(10, 20)
        Me.opYes.Name = "opYes"
        Me.opYes.Size = New System.Drawing.Size(43, 17)
        Me.opYes.TabIndex = 0
        Me.opYes.TabStop = True
        Me.opYes.Text = "Yes"
        Me.opYes.UseVisualStyleBackColor = True
        '
        'opNo
        '
        Me.opNo.AutoSize = True
        Me.opNo.Location = New System.Drawing.Point(10, 46)
        Me.opNo.Name = "opNo"
        Me.opNo.Size = New System.Drawing.Size(39, 17)
        Me.opNo.TabIndex = 1
        Me.opNo.Text = "No"
        Me.opNo.UseVisualStyleBackColor = True
        '
        'lblzReactant
        '
        Me.lblzReactant.Location = New System.Drawing.Point(64, 22)
        Me.lblzReactant.Name = "lblzReactant"
        Me.lblzReactant.Size = New System.Drawing.Size(56, 17)
        Me.lblzReactant.TabIndex = 2
        Me.lblzReactant.Text = "Reactant"
        '
        'nudBindToReactant
        '
        Me.nudBindToReactant.Location = New System.Drawing.Point(122, 20)
        Me.nudBindToReactant.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBindToReactant.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBindToReactant.Name = "nudBindToReactant"
        Me.nudBindToReactant.Size = New System.Drawing.Size(50, 20)
        Me.nudBindToReactant.TabIndex = 3
        Me.nudBindToReactant.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblBindToReactant
        '
        Me.lblBindToReactant.Location = New System.Drawing.Point(8, 154)
        Me.lblBindToReactant.Name = "lblBindToReactant"
        Me.lblBindToReactant.Size = New System.Drawing.Size(184, 56)
        Me.lblBindToReactant.TabIndex = 3
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(8, 222)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(117, 222)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'InputSolventVolume
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(200, 258)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblBindToReactant)
        Me.Controls.Add(Me.grpBindSolvent)
        Me.Controls.Add(Me.txtInputSolvent)
        Me.Controls.Add(Me.lblReactantNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "InputSolventVolume"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Input Solvent Volume"
        Me.grpBindSolvent.ResumeLayout(False)
        Me.grpBindSolvent.PerformLayout()
        CType(Me.nudBindToReactant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblReactantNo As System.Windows.Forms.Label
    Friend WithEvents txtInputSolvent As System.Windows.Forms.TextBox
    Friend WithEvents grpBindSolvent As System.Windows.Forms.GroupBox
    Friend WithEvents opYes As System.Windows.Forms.RadioButton
    Friend WithEvents opNo As System.Windows.Forms.RadioButton
    Friend WithEvents lblzReactant As System.Windows.Forms.Label
    Friend WithEvents nudBindToReactant As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBindToReactant As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
