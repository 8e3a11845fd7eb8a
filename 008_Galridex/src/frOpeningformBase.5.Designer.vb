Partial Class frOpeningformBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents elbMWtRea2 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea3 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea4 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea5 As ExpandLabel.ExpandLabel
    Friend WithEvents elbMWtRea6 As ExpandLabel.ExpandLabel
    Friend WithEvents mnsReactants As System.Windows.Forms.MenuStrip
    Friend WithEvents mnsEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPasteReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsEditSolver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInsertReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInputSolventVolume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditManualMWInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditToggelSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnsInputContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnsInputContextCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInputContextCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PastemnsInputContextPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsInputContextSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearReaPage As System.Windows.Forms.ToolStripMenuItem
End Class
