Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnsHelpGalridexHelpIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsHelpDatabaseStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsHelpAboutGalridex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsFileUserDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbsPages As System.Windows.Forms.ToolStrip
    Friend WithEvents tbsButtonExperimental As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbsButtonReaction As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbsButtonGraphic As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDropReactantPg1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbDropProductPg1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbDropReactantPg2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropReactantPg9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDropProductPg7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txConTemp As TXTextControl.TextControl
    Friend WithEvents mnsEditExpandBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSignificantFigures As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInsertCurrentDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblAddEditMode As System.Windows.Forms.Label
    Friend WithEvents wspAxWSpell1 As AxWSPELLLib.AxWSpell
    Friend WithEvents mnsEditCopyAllReasSimple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyAllProsSimple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditToggleSuperscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditCopyProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPasteProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditPasteReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditManualMWInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInputSolventVolume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInsertReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearReactant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditSolver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditInsertProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnsEditClearProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdToggleFormat As System.Windows.Forms.Button

End Class
