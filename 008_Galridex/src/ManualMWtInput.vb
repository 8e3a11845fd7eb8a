' Lets the user type a molecular weight by hand for one compound and copies each change straight
' onto the matching controls of the parent that opened it: a reactant page, a product page, or one
' of the two solution forms. Before showing the dialog, the caller sets CurrentParentForm and
' ReaProClicked. It then sets SettingUpform to True while it assigns MWtInput. That assignment
' raises TextChanged, which only takes a snapshot of the parent's MI/MF label, formula RTF and
' weight. Once setup is over, typing switches the parent to manual input. Choosing the formula
' option or Cancel puts the snapshot back, and OK raises ManualMWtInputFormOK_Click.
Imports System.Drawing.Drawing2D
Public Class ManualMWtInput
  ''' <summary>
  ''' Width in pixels of the 3-pixel-high black bar that the Paint handler draws just below the text
  ''' box; the caller sets it, and no code here gives it a value.
  ''' </summary>
  Public LabelLength As Integer
  ''' <summary>
  ''' Only ReactantPageForm, ProductPageForm, SolutionByDilution and SolutionFromScratch have
  ''' branches in the handlers below; with any other value the dialog changes no parent controls.
  ''' </summary>
  Public Enum ParentFormType
    ReactantPageForm = 0
    ProductPageForm = 1
    ExperimantalPageForm = 2
    StructurePageForm = 3
    GraphicPageForm = 4
    SolutionByDilution = 5
    SolutionFromScratch = 6
  End Enum
  Private m_TitleLabel, m_MWtInput As String
  ''' <summary>
  ''' Index of the compound being edited: the page control collections take it as it is, while the
  ''' Reactants and Products arrays take it minus one, so 1 reaches Reactants(0).
  ''' </summary>
  Private m_ReaProClicked As Integer
  Private m_CurrentParentForm As ParentFormType
  Private m_SettingUpForm As Boolean

  ''' <summary>
  ''' The paint handler rebuilds this rectangle from the text box position on every paint.
  ''' </summary>
  Private BoxLengthRectangle As Rectangle
  ''' <summary>
  ''' The next three fields hold the parent's state as it was at setup; Cancel and the formula
  ''' option both restore from them.
  ''' </summary>
  Private OriginalMWt As String
  ''' <summary>
  ''' True when the parent's MF/MI label read "MI" at setup, meaning the weight was already entered
  ''' by hand.
  ''' </summary>
  Private OrigianlManualInput As Boolean = False
  Private OriginalMolFormulaRTF As String
  ''' <summary>
  ''' Set only while the formula option writes OriginalMWt back into the box, so that this write is
  ''' not treated as new manual input.
  ''' </summary>
  Private SkipTextChanged As Boolean

  Public Sub New()
    InitializeComponent()
  End Sub

  Property TitleLabel() As String
    Get
      Return m_TitleLabel
    End Get
    Set(ByVal NewTitleLabel As String)
      m_TitleLabel = NewTitleLabel
      lblTitleLabel.Text = m_TitleLabel
    End Set
  End Property

  Property MWtInput() As String
    Get
      Return m_MWtInput
    End Get
    Set(ByVal NewMWtInput As String)
      ' The field is assigned before the text box, because the TextChanged raised by the next line
      ' reads m_MWtInput into OriginalMWt during setup; typing in the box later never updates this
      ' field.
      m_MWtInput = NewMWtInput
      txtMWtInput.Text = m_MWtInput
    End Set
  End Property
  Property ReaProClicked() As Integer
    Get
      Return m_ReaProClicked
    End Get
    Set(ByVal NewReaProClicked As Integer)
      m_ReaProClicked = NewReaProClicked
    End Set
  End Property
  Property CurrentParentForm() As ParentFormType
    Get
      Return m_CurrentParentForm
    End Get
    Set(ByVal NewCurrentParentForm As ParentFormType)
      m_CurrentParentForm = NewCurrentParentForm
    End Set
  End Property
  ''' <summary>
  ''' While True, TextChanged only records the snapshot and the option handler returns at once; the
  ''' caller must set it back to False for edits to reach the parent.
  ''' </summary>
  Property SettingUpform() As Boolean
    Get
      Return m_SettingUpForm
    End Get
    Set(ByVal NewSettingUpForm As Boolean)
      m_SettingUpForm = NewSettingUpForm
    End Set
  End Property

  Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    ' The event is raised while the form is still open, before DialogResult is set and the form
    ' closes.
    RaiseEvent ManualMWtInputFormOK_Click(sender, e)
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    ' Each branch puts back the label text and colour chosen by OrigianlManualInput, the original
    ' weight text and the formula RTF.
    If m_CurrentParentForm = ParentFormType.ReactantPageForm Then
      If OrigianlManualInput Then
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ManualInputMWColor
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI"
      Else
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ClickableLabelColor
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MF"
      End If
      CType(ReactantPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = OriginalMWt
      CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
            ScriptTextBox.ScriptTextBox).RTF = OriginalMolFormulaRTF
      ' The reactant entry may be Nothing here, so the flag is restored only when the entry
      ' exists.
      If Reactants(m_ReaProClicked - 1) IsNot Nothing Then Reactants(m_ReaProClicked - 1).ManualMWInput = OrigianlManualInput
    ElseIf m_CurrentParentForm = ParentFormType.ProductPageForm Then
      If OrigianlManualInput Then
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ManualInputMWColor
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI"
      Else
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ClickableLabelColor
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MF"
      End If
      CType(ProductPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = OriginalMWt
      CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
            ScriptTextBox.ScriptTextBox).RTF = OriginalMolFormulaRTF
      If Products(m_ReaProClicked - 1) IsNot Nothing Then Products(m_ReaProClicked - 1).ManualMWInput = OrigianlManualInput
    ElseIf m_CurrentParentForm = ParentFormType.SolutionByDilution Then
      If OrigianlManualInput Then
        SolutionByDilution.SolutionByDilutionForm.lblMF1.ForeColor = ManualInputMWColor
        SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MI"
      Else
        SolutionByDilution.SolutionByDilutionForm.lblMF1.ForeColor = ClickableLabelColor
        SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MF"
      End If
      SolutionByDilution.SolutionByDilutionForm.elbMWtRea1.Text = OriginalMWt
      SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.RTF = OriginalMolFormulaRTF
      SolutionByDilution.ManualMWtInput = OrigianlManualInput
    ElseIf m_CurrentParentForm = ParentFormType.SolutionFromScratch Then
      If OrigianlManualInput Then
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.ForeColor = ManualInputMWColor
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MI"
      Else
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.ForeColor = ClickableLabelColor
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MF"
      End If
      SolutionFromScratch.SolutionFromScratchForm.elbMWtRea1.Text = OriginalMWt
      SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.RTF = OriginalMolFormulaRTF
    End If
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
    ' Opens the manual-molecular-weight topic of the compiled help file.
    Help.ShowHelp(Me, "GALRIDEX.CHM", HelpNavigator.Topic, "GALRIDEXManual_MW_Input.htm")
  End Sub

  Public Event ManualMWtInputFormOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

  Private Sub ManualMWtInput_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    ' The pen is created on each paint and disposed below once the bar is drawn.
    Dim LineBlack As New Pen(Color.FromArgb(255, 0, 0, 0), 3) 'create a black pen that is 3 pixels wide.

    ' The bar sits directly under the text box, from its left edge, for LabelLength pixels; for
    ' example, a box at Top 20 with Height 22 puts the bar at Y 42.
    BoxLengthRectangle.Height = 3
    BoxLengthRectangle.X = txtMWtInput.Left
    BoxLengthRectangle.Y = txtMWtInput.Top + txtMWtInput.Height
    BoxLengthRectangle.Width = LabelLength


    e.Graphics.DrawRectangle(LineBlack, BoxLengthRectangle)
    LineBlack.Dispose()

  End Sub

  Private Sub txtMWtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMWtInput.TextChanged
    ' Guards against the formula option writing OriginalMWt back into the box.
    If SkipTextChanged Then Exit Sub

    ' During setup the text is the value the caller passed in, so it is recorded as the original
    ' state rather than applied to the parent.
    If m_SettingUpForm Then
      If m_CurrentParentForm = ParentFormType.ReactantPageForm Then
        ' Manual state is read from the label text, the same "MI"/"MF" convention that the other
        ' handlers write.
        OrigianlManualInput = (CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI")
        OriginalMolFormulaRTF = CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
                                      ScriptTextBox.ScriptTextBox).RTF
      ElseIf m_CurrentParentForm = ParentFormType.ProductPageForm Then
        OrigianlManualInput = (CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI")
        OriginalMolFormulaRTF = CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
                                               ScriptTextBox.ScriptTextBox).RTF
      ElseIf m_CurrentParentForm = ParentFormType.SolutionByDilution Then
        OrigianlManualInput = (SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MI")
        OriginalMolFormulaRTF = SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.RTF
      ElseIf m_CurrentParentForm = ParentFormType.SolutionFromScratch Then
        OrigianlManualInput = (SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MI")
        OriginalMolFormulaRTF = SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.RTF
      End If
      ' This takes the setup value from the field, not from the text box; the two match because
      ' the MWtInput setter writes both.
      OriginalMWt = m_MWtInput
    Else
      ' Any edit after setup selects the manual option. If that changes the selection,
      ' CheckedChanged fires and, with opUseMF off, calls back into this method, so the parent
      ' updates below can run twice for one keystroke.
      opManualInput.Checked = True

      If m_CurrentParentForm = ParentFormType.ReactantPageForm Then
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ManualInputMWColor
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI"
        CType(ReactantPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = txtMWtInput.Text
        ' The formula is cleared and subscripts are turned off because the weight no longer comes
        ' from a formula.
        CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
              ScriptTextBox.ScriptTextBox).RTF = ""
        CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
             ScriptTextBox.ScriptTextBox).EnableSubscripts = False
        ' Unlike Cancel, this line assumes the reactant entry at ReaProClicked - 1 exists.
        Reactants(m_ReaProClicked - 1).ManualMWInput = True
      ElseIf m_CurrentParentForm = ParentFormType.ProductPageForm Then
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ManualInputMWColor
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MI"
        CType(ProductPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = txtMWtInput.Text
        CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
              ScriptTextBox.ScriptTextBox).RTF = ""
        CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
            ScriptTextBox.ScriptTextBox).EnableSubscripts = False
        Products(m_ReaProClicked - 1).ManualMWInput = True
      ElseIf m_CurrentParentForm = ParentFormType.SolutionByDilution Then
        SolutionByDilution.SolutionByDilutionForm.lblMF1.ForeColor = ManualInputMWColor
        SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MI"
        SolutionByDilution.SolutionByDilutionForm.elbMWtRea1.Text = txtMWtInput.Text
        SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.RTF = ""
        SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.EnableSubscripts = False
        ' The solution form's module-level flag plays the same role as a compound's ManualMWInput.
        SolutionByDilution.ManualMWtInput = True
      ElseIf m_CurrentParentForm = ParentFormType.SolutionFromScratch Then
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.ForeColor = ManualInputMWColor
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MI"
        SolutionFromScratch.SolutionFromScratchForm.elbMWtRea1.Text = txtMWtInput.Text
        SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.RTF = ""
        SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.EnableSubscripts = False
      End If
    End If
  End Sub

  ''' <summary>
  ''' One handler serves both radio buttons, so it runs for the button being checked and for the one
  ''' being unchecked.
  ''' </summary>
  Private Sub opManualInput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    opManualInput.CheckedChanged, opUseMF.CheckedChanged
    ' Setting the options during setup must not touch the parent before the snapshot exists.
    If m_SettingUpForm Then Exit Sub

    ' The formula option undoes manual input: the snapshot formula, the "MF" label, the original
    ' weight and subscripts are restored, and the flag is cleared.
    If opUseMF.Checked Then
      If m_CurrentParentForm = ParentFormType.ReactantPageForm Then
        CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
        ScriptTextBox.ScriptTextBox).RTF = OriginalMolFormulaRTF
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ClickableLabelColor
        CType(ReactantPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MF"
        CType(ReactantPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = OriginalMWt

        CType(ReactantPages.MolFormulaSTXBox(m_ReaProClicked), _
             ScriptTextBox.ScriptTextBox).EnableSubscripts = True
        Reactants(m_ReaProClicked - 1).ManualMWInput = False
      ElseIf m_CurrentParentForm = ParentFormType.ProductPageForm Then
        CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
             ScriptTextBox.ScriptTextBox).RTF = OriginalMolFormulaRTF
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).ForeColor = ClickableLabelColor
        CType(ProductPages.MFTitleLabel(m_ReaProClicked), Label).Text = "MF"
        CType(ProductPages.MWtLabels(m_ReaProClicked), ExpandLabel.ExpandLabel).Text = OriginalMWt

        CType(ProductPages.MolFormulaSTXBox(m_ReaProClicked), _
             ScriptTextBox.ScriptTextBox).EnableSubscripts = True
        Products(m_ReaProClicked - 1).ManualMWInput = False
      ElseIf m_CurrentParentForm = ParentFormType.SolutionByDilution Then
        SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.RTF = OriginalMolFormulaRTF
        SolutionByDilution.SolutionByDilutionForm.lblMF1.ForeColor = ClickableLabelColor
        SolutionByDilution.SolutionByDilutionForm.lblMF1.Text = "MF"
        SolutionByDilution.SolutionByDilutionForm.elbMWtRea1.Text = OriginalMWt

        SolutionByDilution.SolutionByDilutionForm.stbEmpFormula1.EnableSubscripts = True
        SolutionByDilution.ManualMWtInput = False
      ElseIf m_CurrentParentForm = ParentFormType.SolutionFromScratch Then
        SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.RTF = OriginalMolFormulaRTF
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.ForeColor = ClickableLabelColor
        SolutionFromScratch.SolutionFromScratchForm.lblMF1.Text = "MF"
        SolutionFromScratch.SolutionFromScratchForm.elbMWtRea1.Text = OriginalMWt

        SolutionFromScratch.SolutionFromScratchForm.stbEmpFormula1.EnableSubscripts = True
      End If
      ' Putting the original weight back into the box would otherwise raise TextChanged and switch
      ' the parent back to manual input.
      SkipTextChanged = True
      txtMWtInput.Text = OriginalMWt
      SkipTextChanged = False
    Else
      ' With the manual option selected, the current text is applied again as manual input through
      ' the TextChanged logic.
      txtMWtInput_TextChanged(sender, e)
    End If
  End Sub

End Class
