Partial Class ProductsFormBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblzNameLabel1 As System.Windows.Forms.Label
    Friend WithEvents etbName6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula6 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName5 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula5 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula4 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName3 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula3 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName2 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula2 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName1 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula1 As ScriptTextBox.ScriptTextBox
    Friend WithEvents lblMF6 As System.Windows.Forms.Label
    Friend WithEvents lblMF5 As System.Windows.Forms.Label
    Friend WithEvents lblMF4 As System.Windows.Forms.Label
    Friend WithEvents lblMF3 As System.Windows.Forms.Label
    Friend WithEvents lblMF2 As System.Windows.Forms.Label
    Friend WithEvents lblMF1 As System.Windows.Forms.Label
    Friend WithEvents lblReactantsLabel As System.Windows.Forms.Label
    Friend WithEvents lblReaNo6 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo5 As System.Windows.Forms.Label

End Class
