<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GoToPage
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
        Me.lblzPage = New System.Windows.Forms.Label()
        Me.nudPageToGoTo = New System.Windows.Forms.NumericUpDown()
        Me.lblPageCount = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        CType(Me.nudPageToGoTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblzPage
        '
        Me.lblzPage.AutoSize = True
        Me.lblzPage.Location = New System.Drawing.Point(12, 16)
        Me.lblzPage.Name = "lblzPage"
        Me.lblzPage.Size = New System.Drawing.Size(35, 13)
        Me.lblzPage.TabIndex = 0
        Me.lblzPage.Text = "&Page:"
        '
        'nudPageToGoTo
        '
        Me.nudPageToGoTo.Location = New System.Drawing.Point(56, 12)
        Me.nudPageToGoTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPageToGoTo.Name = "nudPageToGoTo"
        Me.nudPageToGoTo.Size = New System.Drawing.Size(64, 20)
        Me.nudPageToGoTo.TabIndex = 1
        Me.nudPageToGoTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPageCount
        '
        Me.lblPageCount.AutoSize = True
        Me.lblPageCount.Location = New System.Drawing.Point(128, 16)
        Me.lblPageCount.Name = "lblPageCount"
        Me.lblPageCount.Size = New System.Drawing.Size(0, 13)
        Me.lblPageCount.TabIndex = 2
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(24, 48)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(112, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        '
        'GoToPage
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(212, 86)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblPageCount)
        Me.Controls.Add(Me.nudPageToGoTo)
        Me.Controls.Add(Me.lblzPage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GoToPage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Go To Page"
        CType(Me.nudPageToGoTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblzPage As System.Windows.Forms.Label
    Friend WithEvents nudPageToGoTo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPageCount As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
