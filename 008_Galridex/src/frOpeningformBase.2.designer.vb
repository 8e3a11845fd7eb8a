Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents stbEmpFormula3 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula4 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName5 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula5 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula6 As ScriptTextBox.ScriptTextBox
    Friend WithEvents lblDensLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol1 As System.Windows.Forms.Label
    Friend WithEvents txtDensOfSol1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_mLs_of_Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_mLs_of_Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDensOfSol2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSolventVolWt2 As System.Windows.Forms.Label
    Friend WithEvents lbl_inLabel2 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt2 As System.Windows.Forms.Label
    Friend WithEvents etbDens2 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv2 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles2 As System.Windows.Forms.Label
    Friend WithEvents lblGrams2 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol2 As System.Windows.Forms.Label
    Friend WithEvents lblDensLabel2 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName2 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lbl_mLs_of_Label3 As System.Windows.Forms.Label
End Class
