Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents etbEquiv5 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles5 As System.Windows.Forms.Label
    Friend WithEvents lblGrams5 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol5 As System.Windows.Forms.Label
    Friend WithEvents lblDensLabel5 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName5 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lbl_mLs_of_Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDensOfSol6 As System.Windows.Forms.TextBox
    Friend WithEvents lblSolventVolWt6 As System.Windows.Forms.Label
    Friend WithEvents lbl_inLabel6 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt6 As System.Windows.Forms.Label
    Friend WithEvents etbDens6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles6 As System.Windows.Forms.Label
    Friend WithEvents lblGrams6 As System.Windows.Forms.Label
    Friend WithEvents lblReaVol6 As System.Windows.Forms.Label
    Friend WithEvents lblDensLabel6 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblzNameLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel2 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel3 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel4 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel5 As System.Windows.Forms.Label
    Friend WithEvents lblzNameLabel6 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents etbBaseValue As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblWeightOfSolution1 As System.Windows.Forms.Label
    Friend WithEvents lblWeightOfSolution2 As System.Windows.Forms.Label
    Friend WithEvents lblWeightOfSolution3 As System.Windows.Forms.Label
    Friend WithEvents lblWeightOfSolution4 As System.Windows.Forms.Label
    Friend WithEvents lblWeightOfSolution5 As System.Windows.Forms.Label
    Friend WithEvents lblWeightOfSolution6 As System.Windows.Forms.Label
    Friend WithEvents elbMWtRea1 As ExpandLabel.ExpandLabel
End Class
