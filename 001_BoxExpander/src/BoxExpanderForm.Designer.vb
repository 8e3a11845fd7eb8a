Partial Friend Class BoxExpanderForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblBoxExpanded As System.Windows.Forms.Label
    Friend WithEvents txtBoxValue As System.Windows.Forms.TextBox
    Friend WithEvents stbBoxValue As ScriptTextBox.ScriptTextBox
    Friend WithEvents cmdToggleExponential As System.Windows.Forms.Button
    Friend WithEvents lbl_LengthOfBox As System.Windows.Forms.Label

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblBoxExpanded = New System.Windows.Forms.Label()
        Me.txtBoxValue = New System.Windows.Forms.TextBox()
        Me.stbBoxValue = New ScriptTextBox.ScriptTextBox()
        Me.lbl_LengthOfBox = New System.Windows.Forms.Label()
        Me.cmdToggleExponential = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(96, 151)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(88, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(216, 151)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(88, 24)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        '
        'lblBoxExpanded
        '
        Me.lblBoxExpanded.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBoxExpanded.Location = New System.Drawing.Point(76, 16)
        Me.lblBoxExpanded.Name = "lblBoxExpanded"
        Me.lblBoxExpanded.Size = New System.Drawing.Size(248, 23)
        Me.lblBoxExpanded.TabIndex = 2
        Me.lblBoxExpanded.Text = "lblBoxExpanded"
        Me.lblBoxExpanded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBoxValue
        '
        Me.txtBoxValue.Location = New System.Drawing.Point(76, 56)
        Me.txtBoxValue.Name = "txtBoxValue"
        Me.txtBoxValue.Size = New System.Drawing.Size(248, 20)
        Me.txtBoxValue.TabIndex = 3
        Me.txtBoxValue.Text = "txtBoxValue"
        '
        'stbBoxValue
        '
        Me.stbBoxValue.BackColor = System.Drawing.Color.White
        Me.stbBoxValue.DataIndicatorVisible = False
        Me.stbBoxValue.EnableSubscripts = True
        Me.stbBoxValue.Location = New System.Drawing.Point(76, 56)
        Me.stbBoxValue.MaxLength = 2147483647
        Me.stbBoxValue.Name = "stbBoxValue"
        Me.stbBoxValue.ReadOnlyText = False
        Me.stbBoxValue.RTF = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "\viewkind4" & _
        "\uc1\pard\lang1033\f0\fs17 stbBoxValue\par" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "}" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10)
        Me.stbBoxValue.SelectedText = ""
        Me.stbBoxValue.SelectionCharOffset = 0
        Me.stbBoxValue.SelectionFontSize = 8.25!
        Me.stbBoxValue.SelectionLength = 0
        Me.stbBoxValue.SelectionStart = 0
        Me.stbBoxValue.Size = New System.Drawing.Size(248, 24)
        Me.stbBoxValue.SubscriptFontOffset = -4
        Me.stbBoxValue.SubscriptFontSize = 7.0!
        Me.stbBoxValue.SubscriptWidthAdjust = 0.8!
        Me.stbBoxValue.TabIndex = 4
        Me.stbBoxValue.TextProp = "stbBoxValue"
        '
        'lbl_LengthOfBox
        '
        Me.lbl_LengthOfBox.Location = New System.Drawing.Point(75, 90)
        Me.lbl_LengthOfBox.Name = "lbl_LengthOfBox"
        Me.lbl_LengthOfBox.Size = New System.Drawing.Size(160, 16)
        Me.lbl_LengthOfBox.TabIndex = 5
        Me.lbl_LengthOfBox.Text = "length of display box"
        Me.lbl_LengthOfBox.Visible = False
        '
        'cmdToggleExponential
        '
        Me.cmdToggleExponential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdToggleExponential.Location = New System.Drawing.Point(84, 116)
        Me.cmdToggleExponential.Name = "cmdToggleExponential"
        Me.cmdToggleExponential.Size = New System.Drawing.Size(232, 24)
        Me.cmdToggleExponential.TabIndex = 6
        Me.cmdToggleExponential.Text = "Toggle Exponential ON"
        Me.cmdToggleExponential.Visible = False
        '
        'BoxExpanderForm
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(400, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdToggleExponential)
        Me.Controls.Add(Me.lbl_LengthOfBox)
        Me.Controls.Add(Me.stbBoxValue)
        Me.Controls.Add(Me.txtBoxValue)
        Me.Controls.Add(Me.lblBoxExpanded)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BoxExpanderForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Box Expander"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
