<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OverWriteQuestion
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents cmdYes As System.Windows.Forms.Button
    Friend WithEvents cmdAlways As System.Windows.Forms.Button
    Friend WithEvents cmdNo As System.Windows.Forms.Button
    Friend WithEvents cmdNever As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMessage = New System.Windows.Forms.Label
        Me.cmdYes = New System.Windows.Forms.Button
        Me.cmdAlways = New System.Windows.Forms.Button
        Me.cmdNo = New System.Windows.Forms.Button
        Me.cmdNever = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 12)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(400, 48)
        Me.lblMessage.TabIndex = 0
        '
        'cmdYes
        '
        Me.cmdYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYes.Location = New System.Drawing.Point(12, 72)
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.Size = New System.Drawing.Size(96, 24)
        Me.cmdYes.TabIndex = 1
        Me.cmdYes.Text = "&Yes"
        '
        'cmdAlways
        '
        Me.cmdAlways.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAlways.Location = New System.Drawing.Point(114, 72)
        Me.cmdAlways.Name = "cmdAlways"
        Me.cmdAlways.Size = New System.Drawing.Size(96, 24)
        Me.cmdAlways.TabIndex = 2
        Me.cmdAlways.Text = "Yes to &All"
        '
        'cmdNo
        '
        Me.cmdNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNo.Location = New System.Drawing.Point(216, 72)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.Size = New System.Drawing.Size(96, 24)
        Me.cmdNo.TabIndex = 3
        Me.cmdNo.Text = "&No"
        '
        'cmdNever
        '
        Me.cmdNever.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNever.Location = New System.Drawing.Point(318, 72)
        Me.cmdNever.Name = "cmdNever"
        Me.cmdNever.Size = New System.Drawing.Size(96, 24)
        Me.cmdNever.TabIndex = 4
        Me.cmdNever.Text = "No to A&ll"
        '
        'OverWriteQuestion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(426, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.cmdYes)
        Me.Controls.Add(Me.cmdAlways)
        Me.Controls.Add(Me.cmdNo)
        Me.Controls.Add(Me.cmdNever)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "OverWriteQuestion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Galridex Materials List"
        Me.ResumeLayout(False)

    End Sub

End Class
