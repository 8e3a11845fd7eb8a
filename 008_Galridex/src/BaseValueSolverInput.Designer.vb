<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseValueSolverInput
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
        Me.lblMessage = New System.Windows.Forms.Label
        Me.cmdSolver = New System.Windows.Forms.Button
        Me.cmdMoveBaseValue = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(360, 60)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "Use the Solver to set the value of this box, or move the base value to this box?"
        '
        'cmdSolver
        '
        Me.cmdSolver.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.cmdSolver.Location = New System.Drawing.Point(12, 80)
        Me.cmdSolver.Name = "cmdSolver"
        Me.cmdSolver.Size = New System.Drawing.Size(110, 23)
        Me.cmdSolver.TabIndex = 1
        Me.cmdSolver.Text = "Solver"
        Me.cmdSolver.UseVisualStyleBackColor = True
        '
        'cmdMoveBaseValue
        '
        Me.cmdMoveBaseValue.DialogResult = System.Windows.Forms.DialogResult.No
        Me.cmdMoveBaseValue.Location = New System.Drawing.Point(137, 80)
        Me.cmdMoveBaseValue.Name = "cmdMoveBaseValue"
        Me.cmdMoveBaseValue.Size = New System.Drawing.Size(110, 23)
        Me.cmdMoveBaseValue.TabIndex = 2
        Me.cmdMoveBaseValue.Text = "Move Base Value"
        Me.cmdMoveBaseValue.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(262, 80)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'BaseValueSolverInput
        '
        Me.AcceptButton = Me.cmdSolver
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(384, 115)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdMoveBaseValue)
        Me.Controls.Add(Me.cmdSolver)
        Me.Controls.Add(Me.lblMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BaseValueSolverInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GALRIDEX Base Value"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents cmdSolver As System.Windows.Forms.Button
    Friend WithEvents cmdMoveBaseValue As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
