Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblReaNo1 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo2 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo3 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo4 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo5 As System.Windows.Forms.Label
    Friend WithEvents lblReaNo6 As System.Windows.Forms.Label
    Friend WithEvents lblReactantsLabel As System.Windows.Forms.Label
    Friend WithEvents lblMF1 As System.Windows.Forms.Label
    Friend WithEvents lblMF2 As System.Windows.Forms.Label
    Friend WithEvents lblMF3 As System.Windows.Forms.Label
    Friend WithEvents lblMF4 As System.Windows.Forms.Label
    Friend WithEvents lblMF5 As System.Windows.Forms.Label
    Friend WithEvents lblMF6 As System.Windows.Forms.Label
    Friend WithEvents lblMW_Label As System.Windows.Forms.Label
    Friend WithEvents lblGramsLabel As System.Windows.Forms.Label
    Friend WithEvents lblMmolesLabel As System.Windows.Forms.Label
    Friend WithEvents lblEquivLabel As System.Windows.Forms.Label
    Friend WithEvents stbEmpFormula1 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName1 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblGrams1 As System.Windows.Forms.Label
    Friend WithEvents etbEquiv1 As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbDens1 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lbl_inLabel1 As System.Windows.Forms.Label
    Friend WithEvents etbSolventName1 As ExpandTextBox.ExpandTextBox
    Friend WithEvents lblMoles1 As System.Windows.Forms.Label
    Friend WithEvents lblVolWt1 As System.Windows.Forms.Label
    Friend WithEvents lblSolventVolWt1 As System.Windows.Forms.Label
    Friend WithEvents etbName2 As ExpandTextBox.ExpandTextBox
    Friend WithEvents stbEmpFormula2 As ScriptTextBox.ScriptTextBox
    Friend WithEvents etbName3 As ExpandTextBox.ExpandTextBox
End Class
