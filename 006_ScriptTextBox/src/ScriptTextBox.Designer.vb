<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScriptTextBox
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
    Friend WithEvents txtTextBox As System.Windows.Forms.RichTextBox

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents picDataIndicator As System.Windows.Forms.PictureBox

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ScriptTextBox))
        Me.txtTextBox = New System.Windows.Forms.RichTextBox
        Me.picDataIndicator = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'txtTextBox
        '
        Me.txtTextBox.Location = New System.Drawing.Point(0, 0)
        Me.txtTextBox.Multiline = False
        Me.txtTextBox.Name = "txtTextBox"
        Me.txtTextBox.Size = New System.Drawing.Size(128, 24)
        Me.txtTextBox.TabIndex = 0
        Me.txtTextBox.Text = ""
        '
        'picDataIndicator
        '
        Me.picDataIndicator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDataIndicator.Image = CType(resources.GetObject("picDataIndicator.Image"), System.Drawing.Image)
        Me.picDataIndicator.Location = New System.Drawing.Point(120, 16)
        Me.picDataIndicator.Name = "picDataIndicator"
        Me.picDataIndicator.Size = New System.Drawing.Size(7, 7)
        Me.picDataIndicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDataIndicator.TabIndex = 3
        Me.picDataIndicator.TabStop = False
        '
        'ScriptTextBox
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.picDataIndicator)
        Me.Controls.Add(Me.txtTextBox)
        Me.Name = "ScriptTextBox"
        Me.Size = New System.Drawing.Size(152, 48)
        Me.ResumeLayout(False)

    End Sub

End Class
