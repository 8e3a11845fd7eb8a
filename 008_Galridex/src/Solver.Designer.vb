<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Solver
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
    Friend WithEvents lbSolverStatement As System.Windows.Forms.Label
    Friend WithEvents gpbSetIndirectInput As System.Windows.Forms.GroupBox
    Friend WithEvents gpbAdjustDirectInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblzTo As System.Windows.Forms.Label
    Friend WithEvents lblzInputValue As System.Windows.Forms.Label
    Friend WithEvents txtInputValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents opSetMolesOfReaPro As System.Windows.Forms.RadioButton
    Friend WithEvents opSetWtOfReaPerYieldPro As System.Windows.Forms.RadioButton
    Friend WithEvents opSetVolWtOfSolOfReaTheoYieldPro As System.Windows.Forms.RadioButton
    Friend WithEvents opSetWtVolOfSolOfRea As System.Windows.Forms.RadioButton
    Friend WithEvents opAdjWtEqOfBaseValuePro As System.Windows.Forms.RadioButton
    Friend WithEvents opAdjWtEqOfBaseVal As System.Windows.Forms.RadioButton
    Friend WithEvents opAdjEqOfReaPro As System.Windows.Forms.RadioButton
    Friend WithEvents opAdjWtOfProd As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Solver))
        Me.lbSolverStatement = New System.Windows.Forms.Label
        Me.gpbSetIndirectInput = New System.Windows.Forms.GroupBox
        Me.opSetWtVolOfSolOfRea = New System.Windows.Forms.RadioButton
        Me.opSetVolWtOfSolOfReaTheoYieldPro = New System.Windows.Forms.RadioButton
        Me.opSetWtOfReaPerYieldPro = New System.Windows.Forms.RadioButton
        Me.opSetMolesOfReaPro = New System.Windows.Forms.RadioButton
        Me.gpbAdjustDirectInput = New System.Windows.Forms.GroupBox
        Me.opAdjWtOfProd = New System.Windows.Forms.RadioButton
        Me.opAdjEqOfReaPro = New System.Windows.Forms.RadioButton
        Me.opAdjWtEqOfBaseVal = New System.Windows.Forms.RadioButton
        Me.opAdjWtEqOfBaseValuePro = New System.Windows.Forms.RadioButton
        Me.lblzTo = New System.Windows.Forms.Label
        Me.lblzInputValue = New System.Windows.Forms.Label
        Me.txtInputValue = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.gpbSetIndirectInput.SuspendLayout()
        Me.gpbAdjustDirectInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbSolverStatement
        '
        Me.lbSolverStatement.Location = New System.Drawing.Point(16, 16)
        Me.lbSolverStatement.Name = "lbSolverStatement"
        Me.lbSolverStatement.Size = New System.Drawing.Size(624, 24)
        Me.lbSolverStatement.TabIndex = 0
        Me.lbSolverStatement.Text = "Label1"
        Me.lbSolverStatement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gpbSetIndirectInput
        '
        Me.gpbSetIndirectInput.Controls.Add(Me.opSetWtVolOfSolOfRea)
        Me.gpbSetIndirectInput.Controls.Add(Me.opSetVolWtOfSolOfReaTheoYieldPro)
        Me.gpbSetIndirectInput.Controls.Add(Me.opSetWtOfReaPerYieldPro)
        Me.gpbSetIndirectInput.Controls.Add(Me.opSetMolesOfReaPro)
        Me.gpbSetIndirectInput.Location = New System.Drawing.Point(16, 64)
        Me.gpbSetIndirectInput.Name = "gpbSetIndirectInput"
        Me.gpbSetIndirectInput.Size = New System.Drawing.Size(264, 160)
        Me.gpbSetIndirectInput.TabIndex = 1
        Me.gpbSetIndirectInput.TabStop = False
        Me.gpbSetIndirectInput.Text = "Set Indirect Input Box:"
        '
        'opSetWtVolOfSolOfRea
        '
        Me.opSetWtVolOfSolOfRea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opSetWtVolOfSolOfRea.Location = New System.Drawing.Point(16, 120)
        Me.opSetWtVolOfSolOfRea.Name = "opSetWtVolOfSolOfRea"
        Me.opSetWtVolOfSolOfRea.Size = New System.Drawing.Size(240, 24)
        Me.opSetWtVolOfSolOfRea.TabIndex = 3
        Me.opSetWtVolOfSolOfRea.TabStop = True
        Me.opSetWtVolOfSolOfRea.Text = "grams of solution of Rea"
        Me.opSetWtVolOfSolOfRea.Visible = False
        '
        'opSetVolWtOfSolOfReaTheoYieldPro
        '
        Me.opSetVolWtOfSolOfReaTheoYieldPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opSetVolWtOfSolOfReaTheoYieldPro.Location = New System.Drawing.Point(16, 88)
        Me.opSetVolWtOfSolOfReaTheoYieldPro.Name = "opSetVolWtOfSolOfReaTheoYieldPro"
        Me.opSetVolWtOfSolOfReaTheoYieldPro.Size = New System.Drawing.Size(240, 24)
        Me.opSetVolWtOfSolOfReaTheoYieldPro.TabIndex = 2
        Me.opSetVolWtOfSolOfReaTheoYieldPro.TabStop = True
        Me.opSetVolWtOfSolOfReaTheoYieldPro.Text = "mL of sol. of Rea/theo yield Pro"
        Me.opSetVolWtOfSolOfReaTheoYieldPro.Visible = False
        '
        'opSetWtOfReaPerYieldPro
        '
        Me.opSetWtOfReaPerYieldPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opSetWtOfReaPerYieldPro.Location = New System.Drawing.Point(16, 56)
        Me.opSetWtOfReaPerYieldPro.Name = "opSetWtOfReaPerYieldPro"
        Me.opSetWtOfReaPerYieldPro.Size = New System.Drawing.Size(240, 24)
        Me.opSetWtOfReaPerYieldPro.TabIndex = 1
        Me.opSetWtOfReaPerYieldPro.TabStop = True
        Me.opSetWtOfReaPerYieldPro.Text = "grams of Rea/% yield of Pro"
        Me.opSetWtOfReaPerYieldPro.Visible = False
        '
        'opSetMolesOfReaPro
        '
        Me.opSetMolesOfReaPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opSetMolesOfReaPro.Location = New System.Drawing.Point(16, 24)
        Me.opSetMolesOfReaPro.Name = "opSetMolesOfReaPro"
        Me.opSetMolesOfReaPro.Size = New System.Drawing.Size(240, 24)
        Me.opSetMolesOfReaPro.TabIndex = 0
        Me.opSetMolesOfReaPro.TabStop = True
        Me.opSetMolesOfReaPro.Text = "moles of Rea/Pro"
        Me.opSetMolesOfReaPro.Visible = False
        '
        'gpbAdjustDirectInput
        '
        Me.gpbAdjustDirectInput.Controls.Add(Me.opAdjWtOfProd)
        Me.gpbAdjustDirectInput.Controls.Add(Me.opAdjEqOfReaPro)
        Me.gpbAdjustDirectInput.Controls.Add(Me.opAdjWtEqOfBaseVal)
        Me.gpbAdjustDirectInput.Controls.Add(Me.opAdjWtEqOfBaseValuePro)
        Me.gpbAdjustDirectInput.Location = New System.Drawing.Point(432, 64)
        Me.gpbAdjustDirectInput.Name = "gpbAdjustDirectInput"
        Me.gpbAdjustDirectInput.Size = New System.Drawing.Size(236, 160)
        Me.gpbAdjustDirectInput.TabIndex = 2
        Me.gpbAdjustDirectInput.TabStop = False
        Me.gpbAdjustDirectInput.Text = "By Adjust Direct Input Box:"
        '
        'opAdjWtOfProd
        '
        Me.opAdjWtOfProd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opAdjWtOfProd.Location = New System.Drawing.Point(16, 120)
        Me.opAdjWtOfProd.Name = "opAdjWtOfProd"
        Me.opAdjWtOfProd.Size = New System.Drawing.Size(208, 24)
        Me.opAdjWtOfProd.TabIndex = 3
        Me.opAdjWtOfProd.TabStop = True
        Me.opAdjWtOfProd.Text = "grams of Pro"
        Me.opAdjWtOfProd.Visible = False
        '
        'opAdjEqOfReaPro
        '
        Me.opAdjEqOfReaPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opAdjEqOfReaPro.Location = New System.Drawing.Point(16, 88)
        Me.opAdjEqOfReaPro.Name = "opAdjEqOfReaPro"
        Me.opAdjEqOfReaPro.Size = New System.Drawing.Size(208, 24)
        Me.opAdjEqOfReaPro.TabIndex = 2
        Me.opAdjEqOfReaPro.TabStop = True
        Me.opAdjEqOfReaPro.Text = "eq of Rea/Pro"
        Me.opAdjEqOfReaPro.Visible = False
        '
        'opAdjWtEqOfBaseVal
        '
        Me.opAdjWtEqOfBaseVal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opAdjWtEqOfBaseVal.Location = New System.Drawing.Point(16, 56)
        Me.opAdjWtEqOfBaseVal.Name = "opAdjWtEqOfBaseVal"
        Me.opAdjWtEqOfBaseVal.Size = New System.Drawing.Size(208, 24)
        Me.opAdjWtEqOfBaseVal.TabIndex = 1
        Me.opAdjWtEqOfBaseVal.TabStop = True
        Me.opAdjWtEqOfBaseVal.Text = "grams/eq of Rea"
        Me.opAdjWtEqOfBaseVal.Visible = False
        '
        'opAdjWtEqOfBaseValuePro
        '
        Me.opAdjWtEqOfBaseValuePro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opAdjWtEqOfBaseValuePro.Location = New System.Drawing.Point(16, 24)
        Me.opAdjWtEqOfBaseValuePro.Name = "opAdjWtEqOfBaseValuePro"
        Me.opAdjWtEqOfBaseValuePro.Size = New System.Drawing.Size(208, 24)
        Me.opAdjWtEqOfBaseValuePro.TabIndex = 0
        Me.opAdjWtEqOfBaseValuePro.TabStop = True
        Me.opAdjWtEqOfBaseValuePro.Text = "grams/eq of Rea/Pro"
        Me.opAdjWtEqOfBaseValuePro.Visible = False
        '
        'lblzTo
        '
        Me.lblzTo.Location = New System.Drawing.Point(296, 96)
        Me.lblzTo.Name = "lblzTo"
        Me.lblzTo.Size = New System.Drawing.Size(16, 16)
        Me.lblzTo.TabIndex = 3
        Me.lblzTo.Text = "to"
        '
        'lblzInputValue
        '
        Me.lblzInputValue.Location = New System.Drawing.Point(320, 72)
        Me.lblzInputValue.Name = "lblzInputValue"
        Me.lblzInputValue.Size = New System.Drawing.Size(64, 24)
        Me.lblzInputValue.TabIndex = 4
        Me.lblzInputValue.Text = "Input Value"
        '
        'txtInputValue
        '
        Me.txtInputValue.Location = New System.Drawing.Point(320, 96)
        Me.txtInputValue.Name = "txtInputValue"
        Me.txtInputValue.Size = New System.Drawing.Size(104, 20)
        Me.txtInputValue.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(432, 240)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(512, 240)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdHelp
        '
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Location = New System.Drawing.Point(592, 240)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(75, 23)
        Me.cmdHelp.TabIndex = 3
        Me.cmdHelp.Text = "&Help"
        '
        'Solver
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(690, 294)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtInputValue)
        Me.Controls.Add(Me.lblzInputValue)
        Me.Controls.Add(Me.lblzTo)
        Me.Controls.Add(Me.gpbAdjustDirectInput)
        Me.Controls.Add(Me.gpbSetIndirectInput)
        Me.Controls.Add(Me.lbSolverStatement)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Solver"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Solver"
        Me.gpbSetIndirectInput.ResumeLayout(False)
        Me.gpbAdjustDirectInput.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
