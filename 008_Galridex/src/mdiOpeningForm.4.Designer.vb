Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnsInsertMathApproximate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathPlusMinus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathInfinity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathIntegral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathPartialDiff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathIncrement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathSummation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathNotEqual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathLessThenEqual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathGreaterThenEqual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMathPerMil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath1_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath1_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath3_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath5_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath3_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMath7_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDagger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDoubleDagger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscElipse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDoubleEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDegrees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscRegistered As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscCopyright As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscTrademark As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscCareOf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscSection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscBrokenBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscCent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscPound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscEuro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscCurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscYen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscFrFranc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscLira As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscPeseta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscNewSheqel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInsertMiscDong As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsMaterials As System.Windows.Forms.ToolStripMenuItem
End Class
