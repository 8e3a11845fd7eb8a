<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateRecord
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

    Friend WithEvents lblUpdateRecordTitle As System.Windows.Forms.Label
    Friend WithEvents cmdAddNew As System.Windows.Forms.Button
    Friend WithEvents lblAddNewMsg As System.Windows.Forms.Label
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents lblReplaceMsg As System.Windows.Forms.Label
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents lblRestore As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblCancel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblUpdateRecordTitle = New System.Windows.Forms.Label()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.lblAddNewMsg = New System.Windows.Forms.Label()
        Me.cmdReplace = New System.Windows.Forms.Button()
        Me.lblReplaceMsg = New System.Windows.Forms.Label()
        Me.cmdRestore = New System.Windows.Forms.Button()
        Me.lblRestore = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblCancel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblUpdateRecordTitle
        '
        Me.lblUpdateRecordTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblUpdateRecordTitle.Name = "lblUpdateRecordTitle"
        Me.lblUpdateRecordTitle.Size = New System.Drawing.Size(420, 36)
        Me.lblUpdateRecordTitle.TabIndex = 0
        '
        'cmdAddNew
        '
        Me.cmdAddNew.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAddNew.Location = New System.Drawing.Point(12, 52)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(90, 23)
        Me.cmdAddNew.TabIndex = 1
        Me.cmdAddNew.Text = "&Add New"
        '
        'lblAddNewMsg
        '
        Me.lblAddNewMsg.Location = New System.Drawing.Point(110, 52)
        Me.lblAddNewMsg.Name = "lblAddNewMsg"
        Me.lblAddNewMsg.Size = New System.Drawing.Size(322, 30)
        Me.lblAddNewMsg.TabIndex = 2
        '
        'cmdReplace
        '
        Me.cmdReplace.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.cmdReplace.Location = New System.Drawing.Point(12, 88)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(90, 23)
        Me.cmdReplace.TabIndex = 3
        Me.cmdReplace.Text = "&Overwrite"
        '
        'lblReplaceMsg
        '
        Me.lblReplaceMsg.Location = New System.Drawing.Point(110, 88)
        Me.lblReplaceMsg.Name = "lblReplaceMsg"
        Me.lblReplaceMsg.Size = New System.Drawing.Size(322, 30)
        Me.lblReplaceMsg.TabIndex = 4
        '
        'cmdRestore
        '
        Me.cmdRestore.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.cmdRestore.Location = New System.Drawing.Point(12, 124)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(90, 23)
        Me.cmdRestore.TabIndex = 5
        Me.cmdRestore.Text = "&Restore"
        '
        'lblRestore
        '
        Me.lblRestore.Location = New System.Drawing.Point(110, 124)
        Me.lblRestore.Name = "lblRestore"
        Me.lblRestore.Size = New System.Drawing.Size(322, 30)
        Me.lblRestore.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(12, 160)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "&Cancel"
        '
        'lblCancel
        '
        Me.lblCancel.Location = New System.Drawing.Point(110, 160)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(322, 30)
        Me.lblCancel.TabIndex = 8
        '
        'UpdateRecord
        '
        Me.AcceptButton = Me.cmdReplace
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(444, 200)
        Me.Controls.Add(Me.lblUpdateRecordTitle)
        Me.Controls.Add(Me.cmdAddNew)
        Me.Controls.Add(Me.lblAddNewMsg)
        Me.Controls.Add(Me.cmdReplace)
        Me.Controls.Add(Me.lblReplaceMsg)
        Me.Controls.Add(Me.cmdRestore)
        Me.Controls.Add(Me.lblRestore)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateRecord"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update Record"
        Me.ResumeLayout(False)

    End Sub

End Class
