<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolverAdjustedValue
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
    Friend WithEvents lblzMessage As System.Windows.Forms.Label
    Friend WithEvents lblAdjustedValue As System.Windows.Forms.Label
    Friend WithEvents txtSolverAdjustedValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents chbDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents cmdToggleExponential As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAdjustedValue = New System.Windows.Forms.Label()
        Me.lblzMessage = New System.Windows.Forms.Label()
        Me.txtSolverAdjustedValue = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdToggleExponential = New System.Windows.Forms.Button()
        Me.chbDontShow = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblAdjustedValue
        '
        Me.lblAdjustedValue.Location = New System.Drawing.Point(16, 16)
        Me.lblAdjustedValue.Name = "lblAdjustedValue"
        Me.lblAdjustedValue.Size = New System.Drawing.Size(232, 40)
        Me.lblAdjustedValue.TabIndex = 0
        Me.lblAdjustedValue.Text = "Label1"
        '
        'lblzMessage
        '
        Me.lblzMessage.Location = New System.Drawing.Point(16, 168)
        Me.lblzMessage.Name = "lblzMessage"
        Me.lblzMessage.Size = New System.Drawing.Size(232, 56)
        Me.lblzMessage.TabIndex = 1
        Me.lblzMessage.Text = "Label2"
        '
        'txtSolverAdjustedValue
        '
        Me.txtSolverAdjustedValue.Location = New System.Drawing.Point(64, 88)
        Me.txtSolverAdjustedValue.Name = "txtSolverAdjustedValue"
        Me.txtSolverAdjustedValue.Size = New System.Drawing.Size(128, 20)
        Me.txtSolverAdjustedValue.TabIndex = 2
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(102, 266)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(70, 24)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(178, 266)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(70, 24)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdToggleExponential
        '
        Me.cmdToggleExponential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdToggleExponential.Location = New System.Drawing.Point(16, 128)
        Me.cmdToggleExponential.Name = "cmdToggleExponential"
        Me.cmdToggleExponential.Size = New System.Drawing.Size(232, 24)
        Me.cmdToggleExponential.TabIndex = 5
        Me.cmdToggleExponential.Text = "Toggle Exponential ON"
        '
        'chbDontShow
        '
        Me.chbDontShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbDontShow.AutoSize = True
        Me.chbDontShow.Location = New System.Drawing.Point(72, 227)
        Me.chbDontShow.Name = "chbDontShow"
        Me.chbDontShow.Size = New System.Drawing.Size(176, 17)
        Me.chbDontShow.TabIndex = 6
        Me.chbDontShow.Text = "Don't Show this Message Again"
        Me.chbDontShow.UseVisualStyleBackColor = True
        '
        'SolverAdjustedValue
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(264, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.chbDontShow)
        Me.Controls.Add(Me.cmdToggleExponential)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtSolverAdjustedValue)
        Me.Controls.Add(Me.lblzMessage)
        Me.Controls.Add(Me.lblAdjustedValue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SolverAdjustedValue"
        Me.ShowInTaskbar = False
        Me.Text = "Solver Adjusted Value"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
