<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Graphic_Structure
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picStructure = New System.Windows.Forms.PictureBox()
        Me.mnsGraphic = New System.Windows.Forms.MenuStrip()
        Me.mnsEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCutPicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditCopyPicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditPastePicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnsEditDeletePicture = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.picStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnsGraphic.SuspendLayout()
        Me.SuspendLayout()
        '
        'picStructure
        '
        Me.picStructure.BackColor = System.Drawing.Color.White
        Me.picStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picStructure.Location = New System.Drawing.Point(0, 0)
        Me.picStructure.Name = "picStructure"
        Me.picStructure.Size = New System.Drawing.Size(632, 238)
        Me.picStructure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picStructure.TabIndex = 0
        Me.picStructure.TabStop = False
        '
        'mnsGraphic
        '
        Me.mnsGraphic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEdit})
        Me.mnsGraphic.Location = New System.Drawing.Point(0, 0)
        Me.mnsGraphic.Name = "mnsGraphic"
        Me.mnsGraphic.Size = New System.Drawing.Size(632, 24)
        Me.mnsGraphic.TabIndex = 1
        Me.mnsGraphic.Text = "MenuStrip1"
        Me.mnsGraphic.Visible = False
        '
        'mnsEdit
        '
        Me.mnsEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnsEditCutPicture, Me.mnsEditCopyPicture, Me.mnsEditPastePicture, Me.mnsEditDeletePicture})
        Me.mnsEdit.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnsEdit.MergeIndex = 1
        Me.mnsEdit.Name = "mnsEdit"
        Me.mnsEdit.Text = "&Edit"
        '
        'mnsEditCutPicture
        '
        Me.mnsEditCutPicture.Name = "mnsEditCutPicture"
        Me.mnsEditCutPicture.Text = "Cu&t Picture"
        '
        'mnsEditCopyPicture
        '
        Me.mnsEditCopyPicture.Name = "mnsEditCopyPicture"
        Me.mnsEditCopyPicture.Text = "C&opy Picture"
        '
        'mnsEditPastePicture
        '
        Me.mnsEditPastePicture.Name = "mnsEditPastePicture"
        Me.mnsEditPastePicture.Text = "P&aste Picture"
        '
        'mnsEditDeletePicture
        '
        Me.mnsEditDeletePicture.Name = "mnsEditDeletePicture"
        Me.mnsEditDeletePicture.Text = "&Delete Picture"
        '
        'Graphic_Structure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 238)
        Me.Controls.Add(Me.picStructure)
        Me.Controls.Add(Me.mnsGraphic)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnsGraphic
        Me.Name = "Graphic_Structure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Reaction"
        CType(Me.picStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnsGraphic.ResumeLayout(False)
        Me.mnsGraphic.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picStructure As System.Windows.Forms.PictureBox
    Friend WithEvents mnsGraphic As System.Windows.Forms.MenuStrip
    Friend WithEvents mnsEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCutPicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyPicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPastePicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditDeletePicture As System.Windows.Forms.ToolStripMenuItem
End Class
