<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaderFooter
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
        Me.lblzHeader = New System.Windows.Forms.Label()
        Me.txRulerHeader = New TXTextControl.RulerBar()
        Me.txConHeader = New TXTextControl.TextControl()
        Me.lblzFooter = New System.Windows.Forms.Label()
        Me.txRulerFooter = New TXTextControl.RulerBar()
        Me.txConFooter = New TXTextControl.TextControl()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblzHeader
        '
        Me.lblzHeader.AutoSize = True
        Me.lblzHeader.Location = New System.Drawing.Point(8, 8)
        Me.lblzHeader.Name = "lblzHeader"
        Me.lblzHeader.Size = New System.Drawing.Size(42, 13)
        Me.lblzHeader.TabIndex = 0
        Me.lblzHeader.Text = "Header"
        '
        'txRulerHeader
        '
        Me.txRulerHeader.Location = New System.Drawing.Point(8, 24)
        Me.txRulerHeader.Name = "txRulerHeader"
        Me.txRulerHeader.Size = New System.Drawing.Size(816, 25)
        Me.txRulerHeader.TabIndex = 1
        '
        'txConHeader
        '
        Me.txConHeader.Location = New System.Drawing.Point(8, 49)
        Me.txConHeader.Name = "txConHeader"
        Me.txConHeader.Size = New System.Drawing.Size(816, 96)
        Me.txConHeader.TabIndex = 2
        '
        'lblzFooter
        '
        Me.lblzFooter.AutoSize = True
        Me.lblzFooter.Location = New System.Drawing.Point(8, 156)
        Me.lblzFooter.Name = "lblzFooter"
        Me.lblzFooter.Size = New System.Drawing.Size(37, 13)
        Me.lblzFooter.TabIndex = 3
        Me.lblzFooter.Text = "Footer"
        '
        'txRulerFooter
        '
        Me.txRulerFooter.Location = New System.Drawing.Point(8, 172)
        Me.txRulerFooter.Name = "txRulerFooter"
        Me.txRulerFooter.Size = New System.Drawing.Size(816, 25)
        Me.txRulerFooter.TabIndex = 4
        '
        'txConFooter
        '
        Me.txConFooter.Location = New System.Drawing.Point(8, 197)
        Me.txConFooter.Name = "txConFooter"
        Me.txConFooter.Size = New System.Drawing.Size(816, 96)
        Me.txConFooter.TabIndex = 5
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(376, 304)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        '
        'HeaderFooter
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 336)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txConFooter)
        Me.Controls.Add(Me.txRulerFooter)
        Me.Controls.Add(Me.lblzFooter)
        Me.Controls.Add(Me.txConHeader)
        Me.Controls.Add(Me.txRulerHeader)
        Me.Controls.Add(Me.lblzHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HeaderFooter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Header and Footer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblzHeader As System.Windows.Forms.Label
    Friend WithEvents txRulerHeader As TXTextControl.RulerBar
    Friend WithEvents txConHeader As TXTextControl.TextControl
    Friend WithEvents lblzFooter As System.Windows.Forms.Label
    Friend WithEvents txRulerFooter As TXTextControl.RulerBar
    Friend WithEvents txConFooter As TXTextControl.TextControl
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
