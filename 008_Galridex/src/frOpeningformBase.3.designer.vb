Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtDensOfSol3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSolventVolWt3 As System.Windows.Forms.Label
    Friend WithEvents lbl_inLabel3 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt3 As System.Windows.Forms.Label
    Friend WithEvents etbDens3 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv3 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles3 As System.Windows.Forms.Label
    Friend WithEvents lblGrams3 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol3 As System.Windows.Forms.Label
    Friend WithEvents lblDensLabel3 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName3 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lbl_mLs_of_Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDensOfSol4 As System.Windows.Forms.TextBox
    Friend WithEvents lblSolventVolWt4 As System.Windows.Forms.Label
    Friend WithEvents lbl_inLabel4 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt4 As System.Windows.Forms.Label
    Friend WithEvents etbDens4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles4 As System.Windows.Forms.Label
    Friend WithEvents lblGrams4 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol4 As System.Windows.Forms.Label
    Friend WithEvents lblDensLabel4 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lbl_mLs_of_Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDensOfSol5 As System.Windows.Forms.TextBox
    Friend WithEvents lblSolventVolWt5 As System.Windows.Forms.Label
    Friend WithEvents lbl_inLabel5 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt5 As System.Windows.Forms.Label
    Friend WithEvents etbDens5 As ExpandTextBox.ExpandTextBox
End Class
