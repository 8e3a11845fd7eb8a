Partial Class ExpandLabel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents picDataIndicator As System.Windows.Forms.PictureBox

    'Required by the Control authoring environment.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ExpandLabel))
        Me.lblLabel = New System.Windows.Forms.Label
        Me.picDataIndicator = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'lblLabel
        '
        Me.lblLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblLabel.TabIndex = 1
        Me.lblLabel.Text = ""
        '
        'picDataIndicator
        '
        Me.picDataIndicator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDataIndicator.Image = CType(resources.GetObject("picDataIndicator.Image"), System.Drawing.Image)
        Me.picDataIndicator.Location = New System.Drawing.Point(143, 13)
        Me.picDataIndicator.Name = "picDataIndicator"
        Me.picDataIndicator.Size = New System.Drawing.Size(7, 7)
        Me.picDataIndicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDataIndicator.TabIndex = 2
        Me.picDataIndicator.TabStop = False
        Me.picDataIndicator.Visible = False
        '
        'ExpandLabel
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.picDataIndicator)
        Me.Controls.Add(Me.lblLabel)
        Me.Name = "ExpandLabel"
        Me.Size = New System.Drawing.Size(150, 20)
        Me.ResumeLayout(False)

    End Sub
End Class
