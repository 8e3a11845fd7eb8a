''' <summary>
''' Tests the molecular-weight control through its properties. Setting MolecularFormula rewrites the
''' formula with capitalised symbols and yields its weight: 0.1 for a formula the control cannot
''' read and 0 for a blank one. Two-letter pairs that read either as one element or as two, such as
''' CO, set MFAmbiguity and are read by the setting m_co, which the modal AAForm changes and
''' UseDefaultAAPairs restores. Atom, AtomSubscript and AtomWtPercent give per-element figures.
''' </summary>
Public Class MolWtCtrlTests

    <Fact>
    Public Sub MolecularWeight_OfOrdinaryFormulas_CapitalisesTheSymbols()
        Dim mol As New MolWtCtrl.MolWtCtrl()
        mol.MolecularFormula = "h2o"
        Assert.Equal("H2O", mol.MolecularFormula)
        ' 2 × 1.008 + 15.999 = 18.015, compared to three decimal places.
        Assert.Equal(18.015, mol.MolecularWeight, 3)
        mol.MolecularFormula = "C6H12O6"
        Assert.Equal(180.156, mol.MolecularWeight, 3)
        mol.MolecularFormula = "ca(oh)2"
        Assert.Equal("Ca(OH)2", mol.MolecularFormula)
        ' Ca(OH)2: 40.078 + 2 × (15.999 + 1.008) = 74.092.
        Assert.Equal(74.092, mol.MolecularWeight, 3)
        Assert.False(mol.MFAmbiguity)
    End Sub

    <Fact>
    Public Sub MolecularWeight_IsPointOneForAnUnreadableFormulaAndZeroForABlankOne()
        Dim mol As New MolWtCtrl.MolWtCtrl()
        mol.MolecularFormula = "C6Xz2"
        ' An unknown symbol and an unclosed bracket both give 0.1, which tells an unreadable
        ' formula apart from a blank one at 0.
        Assert.Equal(0.1, mol.MolecularWeight)
        mol.MolecularFormula = "Ca(OH2"
        Assert.Equal(0.1, mol.MolecularWeight)
        mol.MolecularFormula = "  "
        Assert.Equal(0.0, mol.MolecularWeight)
    End Sub

    <Fact>
    Public Sub AmbiguousPair_IsReadByItsSettingAndReported()
        Dim mol As New MolWtCtrl.MolWtCtrl()
        mol.MolecularFormula = "CO"
        Assert.True(mol.MFAmbiguity)
        Assert.Equal("CO", mol.MolecularFormula)
        ' By default CO is read as carbon plus oxygen: 12.011 + 15.999 = 28.01.
        Assert.Equal(28.01, mol.MolecularWeight, 2)
        Assert.Contains("C + O", mol.AAInterpretationString)
        mol.MolecularFormula = "cucl2"
        Assert.Equal("CuCl2", mol.MolecularFormula)
        Assert.True(mol.MFAmbiguity)
    End Sub

    <Fact>
    Public Sub Atoms_GiveCountsAndWeightPercentPerElement()
        Dim mol As New MolWtCtrl.MolWtCtrl()
        mol.MolecularFormula = "CH3COOH"
        ' Repeated symbols merge in order of first appearance: C 2, H 4, O 2. Carbon's share is
        ' 24.022 of 60.052, or 40.0%.
        Assert.Equal(3, mol.NoOfAtoms)
        Assert.Equal(New String() {"C", "H", "O"}, mol.Atom)
        Assert.Equal(New Integer() {2, 4, 2}, mol.AtomSubscript)
        Assert.Equal(40.0, CDbl(mol.AtomWtPercent(0)), 1)
    End Sub

    <Fact>
    Public Sub AAForm_SetsHowAPairIsReadAndDefaultsRestoreIt()
        Dim mol As New MolWtCtrl.MolWtCtrl()
        ' The form is modal: it is driven from the message loop once it is open.
        Dim choose As New EventHandler(
            Sub(s, e)
                Dim form As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = "AAForm")
                If form Is Nothing Then Return
                ' Application.Idle fires in the dialog's modal loop, and this handler does nothing
                ' until the form is open.
                CType(form.Controls.Find("optco2", True)(0), RadioButton).Checked = True
                CType(form.Controls.Find("cmdOK", True)(0), Button).PerformClick()
            End Sub)
        AddHandler Application.Idle, choose
        mol.UseDefaultAAPairs = False
        mol.ShowAAForm()
        ' Removed once ShowAAForm returns, so later idle time in the test clicks nothing.
        RemoveHandler Application.Idle, choose
        ' optco2 sets the pair's second reading, m_co = 2, under which CO is cobalt at 58.933.
        Assert.Equal(2S, mol.m_co)
        mol.MolecularFormula = "CO"
        Assert.Equal("Co", mol.MolecularFormula)
        Assert.Equal(58.933, mol.MolecularWeight, 3)

        Dim accept As New EventHandler(
            Sub(s, e)
                Dim form As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = "AAForm")
                If form IsNot Nothing Then CType(form.Controls.Find("cmdOK", True)(0), Button).PerformClick()
            End Sub)
        AddHandler Application.Idle, accept
        ' With defaults on, accepting the form puts m_co back to 1.
        mol.UseDefaultAAPairs = True
        mol.ShowAAForm()
        RemoveHandler Application.Idle, accept
        Assert.Equal(1S, mol.m_co)
    End Sub

End Class
