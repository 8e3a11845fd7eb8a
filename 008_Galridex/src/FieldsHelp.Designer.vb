<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FieldsHelp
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
    Friend WithEvents lblFieldsHelpDiscription As System.Windows.Forms.Label
    Friend WithEvents cmdFieldsHelpTopic As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFieldsHelpDiscription = New System.Windows.Forms.Label
        Me.cmdFieldsHelpTopic = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFieldsHelpDiscription
        '
        Me.lblFieldsHelpDiscription.Location = New System.Drawing.Point(16, 16)
        Me.lblFieldsHelpDiscription.Name = "lblFieldsHelpDiscription"
        Me.lblFieldsHelpDiscription.Size = New System.Drawing.Size(464, 208)
        Me.lblFieldsHelpDiscription.TabIndex = 0
        Me.lblFieldsHelpDiscription.Text = "Label1"
        '
        'cmdFieldsHelpTopic
        '
        Me.cmdFieldsHelpTopic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFieldsHelpTopic.Location = New System.Drawing.Point(144, 232)
        Me.cmdFieldsHelpTopic.Name = "cmdFieldsHelpTopic"
        Me.cmdFieldsHelpTopic.Size = New System.Drawing.Size(112, 23)
        Me.cmdFieldsHelpTopic.TabIndex = 1
        Me.cmdFieldsHelpTopic.Text = "Fields Help Topic"
        '
        'cmdClose
        '
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(272, 232)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Close"
        '
        'FieldsHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(498, 264)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdFieldsHelpTopic)
        Me.Controls.Add(Me.lblFieldsHelpDiscription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FieldsHelp"
        Me.Text = "FieldsHelp"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
End Class
