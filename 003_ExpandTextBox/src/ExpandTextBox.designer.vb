Partial Class ExpandTextBox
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
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents picDataIndicator As System.Windows.Forms.PictureBox

    'Required by the Control authoring environment.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ExpandTextBox))
        Me.txtTextBox = New System.Windows.Forms.TextBox
        Me.picDataIndicator = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'txtTextBox
        '
        Me.txtTextBox.Location = New System.Drawing.Point(0, 0)
        Me.txtTextBox.Name = "txtTextBox"
        Me.txtTextBox.Size = New System.Drawing.Size(150, 20)
        Me.txtTextBox.TabIndex = 1
        Me.txtTextBox.Text = ""
        '
        'picDataIndicator
        '
        Me.picDataIndicator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDataIndicator.Image = CType(resources.GetObject("picDataIndicator.Image"), System.Drawing.Image)
        Me.picDataIndicator.Location = New System.Drawing.Point(144, 16)
        Me.picDataIndicator.Name = "picDataIndicator"
        Me.picDataIndicator.Size = New System.Drawing.Size(7, 7)
        Me.picDataIndicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDataIndicator.TabIndex = 2
        Me.picDataIndicator.TabStop = False
        '
        'ExpandTextBox
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.picDataIndicator)
        Me.Controls.Add(Me.txtTextBox)
        Me.Name = "ExpandTextBox"
        Me.Size = New System.Drawing.Size(176, 40)
        Me.ResumeLayout(False)

    End Sub
End Class
