<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManualMWtInput
  Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
  'Windows Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not components Is Nothing Then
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
  Friend WithEvents lblTitleLabel As System.Windows.Forms.Label
  Friend WithEvents txtMWtInput As System.Windows.Forms.TextBox
  Friend WithEvents gpbSelectInputType As System.Windows.Forms.GroupBox
  Friend WithEvents opManualInput As System.Windows.Forms.RadioButton
  Friend WithEvents opUseMF As System.Windows.Forms.RadioButton
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.lblTitleLabel = New System.Windows.Forms.Label
    Me.txtMWtInput = New System.Windows.Forms.TextBox
    Me.gpbSelectInputType = New System.Windows.Forms.GroupBox
    Me.opUseMF = New System.Windows.Forms.RadioButton
    Me.opManualInput = New System.Windows.Forms.RadioButton
    Me.cmdOK = New System.Windows.Forms.Button
    Me.cmdCancel = New System.Windows.Forms.Button
    Me.cmdHelp = New System.Windows.Forms.Button
    Me.lblLengthOfBox = New System.Windows.Forms.Label
    Me.gpbSelectInputType.SuspendLayout()
    Me.SuspendLayout()
    '
    'lblTitleLabel
    '
    Me.lblTitleLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblTitleLabel.Location = New System.Drawing.Point(13, 28)
    Me.lblTitleLabel.Name = "lblTitleLabel"
    Me.lblTitleLabel.Size = New System.Drawing.Size(192, 40)
    Me.lblTitleLabel.TabIndex = 0
    '
    'txtMWtInput
    '
    Me.txtMWtInput.Location = New System.Drawing.Point(61, 76)
    Me.txtMWtInput.MaxLength = 12
    Me.txtMWtInput.Name = "txtMWtInput"
    Me.txtMWtInput.Size = New System.Drawing.Size(100, 20)
    Me.txtMWtInput.TabIndex = 1
    '
    'gpbSelectInputType
    '
    Me.gpbSelectInputType.Controls.Add(Me.opUseMF)
    Me.gpbSelectInputType.Controls.Add(Me.opManualInput)
    Me.gpbSelectInputType.Location = New System.Drawing.Point(45, 132)
    Me.gpbSelectInputType.Name = "gpbSelectInputType"
    Me.gpbSelectInputType.Size = New System.Drawing.Size(136, 72)
    Me.gpbSelectInputType.TabIndex = 2
    Me.gpbSelectInputType.TabStop = False
    Me.gpbSelectInputType.Text = "Select Input Type"
    '
    'opUseMF
    '
    Me.opUseMF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.opUseMF.Location = New System.Drawing.Point(16, 40)
    Me.opUseMF.Name = "opUseMF"
    Me.opUseMF.Size = New System.Drawing.Size(104, 24)
    Me.opUseMF.TabIndex = 1
    Me.opUseMF.Text = "&Use MF"
    '
    'opManualInput
    '
    Me.opManualInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.opManualInput.Location = New System.Drawing.Point(16, 16)
    Me.opManualInput.Name = "opManualInput"
    Me.opManualInput.Size = New System.Drawing.Size(104, 24)
    Me.opManualInput.TabIndex = 0
    Me.opManualInput.Text = "&Manual Input"
    '
    'cmdOK
    '
    Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdOK.Location = New System.Drawing.Point(37, 220)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(75, 23)
    Me.cmdOK.TabIndex = 3
    Me.cmdOK.Text = "OK"
    '
    'cmdCancel
    '
    Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdCancel.Location = New System.Drawing.Point(117, 220)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
    Me.cmdCancel.TabIndex = 4
    Me.cmdCancel.Text = "Cancel"
    '
    'cmdHelp
    '
    Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.cmdHelp.Location = New System.Drawing.Point(77, 252)
    Me.cmdHelp.Name = "cmdHelp"
    Me.cmdHelp.Size = New System.Drawing.Size(75, 23)
    Me.cmdHelp.TabIndex = 5
    Me.cmdHelp.Text = "&Help"
    '
    'lblLengthOfBox
    '
    Me.lblLengthOfBox.Location = New System.Drawing.Point(61, 108)
    Me.lblLengthOfBox.Name = "lblLengthOfBox"
    Me.lblLengthOfBox.Size = New System.Drawing.Size(100, 16)
    Me.lblLengthOfBox.TabIndex = 6
    Me.lblLengthOfBox.Text = "length of display box"
    '
    'ManualMWtInput
    '
    Me.AcceptButton = Me.cmdOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.cmdCancel
    Me.ClientSize = New System.Drawing.Size(218, 302)
    Me.ControlBox = False
    Me.Controls.Add(Me.lblLengthOfBox)
    Me.Controls.Add(Me.cmdHelp)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.cmdOK)
    Me.Controls.Add(Me.gpbSelectInputType)
    Me.Controls.Add(Me.txtMWtInput)
    Me.Controls.Add(Me.lblTitleLabel)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.Name = "ManualMWtInput"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Manual MWt Input"
    Me.gpbSelectInputType.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmdOK As System.Windows.Forms.Button
  Friend WithEvents cmdCancel As System.Windows.Forms.Button
  Friend WithEvents cmdHelp As System.Windows.Forms.Button
  Friend WithEvents lblLengthOfBox As System.Windows.Forms.Label
#End Region
End Class
