Partial Class ProductsFormBase
	Inherits System.Windows.Forms.Form

	Friend WithEvents etbEquiv2 As ExpandTextBox.ExpandTextBox
	Friend WithEvents etbEquiv1 As ExpandTextBox.ExpandTextBox
	Friend WithEvents lblEquivLabel As System.Windows.Forms.Label
    Public WithEvents lbzPerYield As System.Windows.Forms.Label
	Public WithEvents lblYield6 As System.Windows.Forms.Label
	Public WithEvents lblYield5 As System.Windows.Forms.Label
	Public WithEvents lblYield4 As System.Windows.Forms.Label
	Public WithEvents lblYield3 As System.Windows.Forms.Label
	Public WithEvents lblYield2 As System.Windows.Forms.Label
	Public WithEvents lblYield1 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield6 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield5 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield4 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield3 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield2 As System.Windows.Forms.Label
	Public WithEvents lblTheoYield1 As System.Windows.Forms.Label
    Public WithEvents lblAmt As System.Windows.Forms.Label
    Public WithEvents lblTheoYield As System.Windows.Forms.Label
    Friend WithEvents mnsProducts As System.Windows.Forms.MenuStrip
    Friend WithEvents mnsEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPasteProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsEditSolver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInsertProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditManualMWInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditToggelSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearProPage As System.Windows.Forms.ToolStripMenuItem
End Class
