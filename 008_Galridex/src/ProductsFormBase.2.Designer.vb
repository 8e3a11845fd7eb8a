Partial Class ProductsFormBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblReaNo4 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo3 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo2 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo1 As System.Windows.Forms.Label
    Public WithEvents txtGramsYield1 As System.Windows.Forms.TextBox
    Friend WithEvents elbMWtRea6 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea5 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea4 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea3 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea2 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea1 As ExpandLabel.ExpandLabel
    Friend WithEvents lblMW_Label As System.Windows.Forms.Label
    Public WithEvents txtGramsYield2 As System.Windows.Forms.TextBox
    Public WithEvents txtGramsYield3 As System.Windows.Forms.TextBox
    Public WithEvents txtGramsYield4 As System.Windows.Forms.TextBox
    Public WithEvents txtGramsYield5 As System.Windows.Forms.TextBox
    Public WithEvents txtGramsYield6 As System.Windows.Forms.TextBox
    Friend WithEvents lblMoles6 As System.Windows.Forms.Label
    Friend WithEvents lblMoles5 As System.Windows.Forms.Label
    Friend WithEvents lblMoles4 As System.Windows.Forms.Label
    Friend WithEvents lblMoles3 As System.Windows.Forms.Label
    Friend WithEvents lblMoles2 As System.Windows.Forms.Label
    Friend WithEvents lblMoles1 As System.Windows.Forms.Label
    Friend WithEvents lblMmolesLabel As System.Windows.Forms.Label
    Friend WithEvents etbEquiv6 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv5 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv4 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbEquiv3 As ExpandTextBox.ExpandTextBox
End Class
