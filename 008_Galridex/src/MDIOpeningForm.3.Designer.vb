Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnsInsertGreekKapa As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekLambda As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekMu As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekNu As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekXi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekOmicron As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekPi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekRho As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekSigma As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekTau As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekUpsilon As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekPhi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekChi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekPsi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekOmega As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsAlpha As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsBeta As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsGamma As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsDelta As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsEpsilon As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsZeta As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsEta As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsTheta As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsIota As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsKapa As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsLambda As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsMu As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsNu As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsXi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsOmicron As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsPi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsRho As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsSigma As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsTau As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsUpsilon As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsPhi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsChi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsPsi As ToolStripMenuItem
    Friend WithEvents mnsInsertGreekCapsOmega As ToolStripMenuItem
    Friend WithEvents mnsInsertMathDivision As ToolStripMenuItem
End Class
