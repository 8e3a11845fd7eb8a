Imports System.ComponentModel
Imports Galridex

' 008's reaction header, reactant and product pages and their calculations (issue 15, jobs J33-J47).
Public Class ReactionPagesTests

    <Fact>
    Public Sub J38_OK_ComputesMolesAndWeightsFromBaseAmountAndEquivalents()
        Dim Page As frOpeningformBase = NewReaction("RpJ38")
        Answering(Sub()
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1")
                      Row(Page.etbBaseValue, "7.811")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("7.811", Page.lblGrams1.Text)
                      Assert.Equal("100.0", Page.lblMoles1.Text)
                      Assert.Equal("159.81", Page.elbMWtRea2.Text)
                      Assert.Equal("110.0", Page.lblMoles2.Text)
                      Assert.Equal("17.58", Page.lblGrams2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub J37_FormulaLeave_CapitalisesAndWeighs_ErrorForUnreadable_AskAboutAmbiguousCO()
        Dim Page As frOpeningformBase = NewReaction("RpJ37")
        Dim Ambiguity As String = Nothing
        Answering(Sub()
                      Row(Page.stbEmpFormula1, "c6h12o6")
                      Assert.Equal("C6H12O6", Page.stbEmpFormula1.Text)
                      Assert.Equal("180.16", Page.elbMWtRea1.Text)
                      Row(Page.stbEmpFormula2, "Qq7")
                      Assert.Equal("Error", Page.elbMWtRea2.Text)
                      Row(Page.stbEmpFormula3, "CO")
                  End Sub, FormAnswer("OptionalMessages", Sub(Dialog)
                                                              Ambiguity = CType(Dialog, OptionalMessages).lblMessage.Text
                                                              ClickButton(Dialog, "OK")
                                                          End Sub))
        Assert.Contains("ambiguities", Ambiguity)
    End Sub

    <Fact>
    Public Sub J38_DensityGivesVolume_MolarityGivesSolutionVolume_WeightPercentGivesSolutionWeight()
        Dim Page As frOpeningformBase = NewReaction("RpDens")
        Answering(Sub()
                      Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbBaseValue, "7.811")
                      Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      Row(Page.etbDens2, "3.1")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("5.671", Page.lblVolWt2.Text) ' 17.58 g / 3.1 g/mL
                      Assert.Equal("mLs", Page.lblReaVol2.Text)
                      ClickLabel(Page.lblDensLabel2)
                      Row(Page.etbDens2, "2")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("conc(M)", Page.lblDensLabel2.Text)
                      Assert.Equal("55.00", Page.lblVolWt2.Text) ' 110 mmol / 2 M
                      Assert.Equal("mLs of sol", Page.lblReaVol2.Text)
                      ClickLabel(Page.lblDensLabel2)
                      Row(Page.etbDens2, "50")
                      Page.cmdOK.PerformClick()
                      Assert.Equal("wt%", Page.lblDensLabel2.Text)
                      Assert.Equal("35.16", Page.lblVolWt2.Text) ' 17.58 g / 50 %
                      Assert.Equal("gs of sol", Page.lblReaVol2.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Validating_RejectsTextAfterANumberAndNegatives_LeavesBlankAndZero()
        Dim Page As frOpeningformBase = NewReaction("RpValid")
        Answering(Sub()
                      Page.etbEquiv1.Text = "12abc"
                      Assert.True(Validate(Page.etbEquiv1))
                      Assert.Equal("12", Page.etbEquiv1.Text)
                      Page.etbDens1.Text = "-3"
                      Assert.True(Validate(Page.etbDens1))
                      Assert.Equal("3", Page.etbDens1.Text)
                      Page.txtDensOfSol1.Text = "1.2x"
                      Assert.True(Validate(Page.txtDensOfSol1))
                      Page.etbEquiv2.Text = ""
                      Assert.False(Validate(Page.etbEquiv2))
                      Page.etbEquiv2.Text = "1.5"
                      Assert.False(Validate(Page.etbEquiv2))
                  End Sub)
        Assert.Equal(3, Messages.Where(Function(m) m = "Current Value is invalid.").Count())
    End Sub

    <Fact>
    Public Sub J35_J36_ViewMenuAddsAndRemovesNumberedReactantAndProductPages()
        Dim Window As mdiOpeningForm = MainWindow()
        NewReaction("RpPages")
        Answering(Sub()
                      Window.mnsViewAddReactantsPage.PerformClick()
                      Assert.Equal(2, ReactantPages.Count)
                      Assert.Equal("Reactant Page 2", ReactantPages(1).Text)
                      Assert.Equal("7", ReactantPages(1).lblReaNo1.Text)
                      Window.mnsViewAddProductsPage.PerformClick()
                      Assert.Equal(2, ProductPages.Count)
                      Window.mnsViewRemoveReactantsPage.PerformClick()
                      Window.mnsViewRemoveProductsPage.PerformClick()
                      Assert.Equal(1, ReactantPages.Count)
                      Assert.Equal(1, ProductPages.Count)
                  End Sub)
    End Sub

    <Fact>
    Public Sub J44_PageEditMenu_CopyPasteInsertAndClearRowsAndPage()
        Dim Window As mdiOpeningForm = MainWindow()
        Dim Page As frOpeningformBase = NewReaction("RpRows")
        Answering(Sub()
                      Row(Page.etbName1, "Benzene") : Row(Page.stbEmpFormula1, "C6H6")
                      Row(Page.etbName2, "Bromine") : Row(Page.stbEmpFormula2, "Br2")
                      Page.Activate()
                      EnterBox(Page.etbName1)
                      Page.mnsEditCopyReactant.PerformClick()
                      Page.ActiveControl = Page.etbName3
                      EnterBox(Page.etbName3)
                      Page.mnsEditPasteReactant.PerformClick()
                      Assert.Equal("Benzene", Page.etbName3.Text)
                      Assert.Equal("C6H6", Page.stbEmpFormula3.Text.TrimEnd()) ' Mono's RichTextBox ends RTF-set text with a newline
                      EnterBox(Page.etbName1)
                      Page.mnsEditInsertReactant.PerformClick()
                      Assert.Equal("", Page.etbName1.Text)
                      Assert.Equal("Benzene", Page.etbName2.Text)
                      Assert.Equal("Bromine", Page.etbName3.Text)
                      EnterBox(Page.etbName3)
                      Page.mnsEditClearReactant.PerformClick()
                      Assert.Equal("", Page.etbName3.Text)
                      Page.mnsEditClearReaPage.PerformClick()
                      Assert.Equal("", Page.etbName2.Text)
                      Assert.Equal("", Page.stbEmpFormula4.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub J33_TodayFillsTheRecordDate()
        Dim Window As mdiOpeningForm = MainWindow()
        NewReaction("RpJ33")
        Answering(Sub()
                      ClickLabel(Window.lblToday)
                      Assert.Equal(CStr(Today), Window.txtDateFormated.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub J45_WeightLabelClickChangesTheUnitAndTheShownWeights()
        Dim Page As frOpeningformBase = NewReaction("RpJ45")
        Answering(Sub()
                      Row(Page.stbEmpFormula1, "C6H6") : Row(Page.etbEquiv1, "1") : Row(Page.etbBaseValue, "7.811")
                      Row(Page.stbEmpFormula2, "Br2") : Row(Page.etbEquiv2, "1.1")
                      Page.cmdOK.PerformClick()
                      ClickLabel(Page.lblGramsLabel)
                      Page.cmdOK.PerformClick()
                      Assert.Equal("kilograms", Page.lblGramsLabel.Text)
                      Assert.Equal("0.01758", Page.lblGrams2.Text) ' 17.58 g
                      ClickLabel(Page.lblMmolesLabel)
                      Assert.Equal("moles", Page.lblMmolesLabel.Text)
                      Assert.Equal("0.1100", Page.lblMoles2.Text) ' 110 mmol
                  End Sub)
    End Sub

    <Fact>
    Public Sub RoundToSigFig_KeepsTheGivenSignificantFigures()
        OnUiThread(Sub()
                       Assert.Equal("0.0123", RoundToSigFig(0.0123456, 3))
                       Assert.Equal("17.58", RoundToSigFig(17.5789, 4))
                       Assert.Equal("120", RoundToSigFig(123.4, 2))
                   End Sub)
    End Sub

    ' ---- helpers ----

    ''' <summary>Opens a new database, starts a new record named after it and returns reactant page 1, active.</summary>
    Private Shared Function NewReaction(ByVal name As String) As frOpeningformBase
        OpenDatabase(name)
        Dim Page As frOpeningformBase = Nothing
        OnUiThread(Sub()
                       Page = ReactantPages(0)
                       ProductPages(0).Activate() ' the user clicks the product page, then the reactant page
                       Page.Activate()
                   End Sub)
        Return Page
    End Function

    Private Shared Sub Shoot(ByVal file As String)
        For i As Integer = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
        Diagnostics.Process.Start("import", "-window root " & file).WaitForExit()
    End Sub

    ''' <summary>Types the text into a page box and leaves it, as the user does (its Leave event runs).</summary>
    Private Shared Sub Row(ByVal Box As Object, ByVal text As String)
        Box.Text = text ' late bound: the box's own Text (ExpandTextBox shadows Control.Text)
        LeaveBox(Box)
    End Sub

    ''' <summary>The inner text box of an ExpandTextBox/ScriptTextBox raises the box's Enter and Leave.</summary>
    Private Shared Function Inner(ByVal Box As Control) As Control
        Return If(Box.Controls.ContainsKey("txtTextBox"), Box.Controls("txtTextBox"), Box)
    End Function

    Private Shared Sub Raise(ByVal Box As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Box, New Object() {args})
    End Sub

    Private Shared Sub LeaveBox(ByVal Box As Control)
        Raise(Inner(Box), "OnLeave", EventArgs.Empty)
    End Sub

    Private Shared Sub EnterBox(ByVal Box As Control)
        Raise(Inner(Box), "OnEnter", EventArgs.Empty)
    End Sub

    Private Shared Sub ClickLabel(ByVal Box As Control)
        Raise(Box, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Runs the box's Validating handlers as leaving it does; True when they keep the focus there.</summary>
    Private Shared Function Validate(ByVal Box As Control) As Boolean
        Dim Args As New CancelEventArgs()
        Raise(Box, "OnValidating", Args)
        Return Args.Cancel
    End Function

    ''' <summary>Opens a new database through File > Open Database as the user does (server ".", then the name).</summary>
    Private Shared Sub OpenDatabase(ByVal name As String)
        MainWindow()
        NewDatabase(name)
        Answering(Sub() MainWindow().mnsFileOpenDatabase.PerformClick(),
                  FormAnswer("OpenSQL_DB_Message", Sub(Dialog) ClickButton(Dialog, "OK")),
                  InputAnswer("Server Name", "."), InputAnswer("Database Name", name))
        ' Without a window manager Mono raises no Activated for the main window; a desktop does on the first click.
        OnUiThread(Sub() GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {EventArgs.Empty}))
        Answering(Sub()
                      MainWindow().cmdAddNew_Click(Nothing, EventArgs.Empty)
                      MainWindow().etbRxnName.Text = name
                  End Sub, MessageAnswer("Clear All Data", "Yes"))
    End Sub

    Private Shared ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>
    ''' Answers the dialog of this name (a form Name or a type name) once, after the answering timer's tick
    ''' has returned: Mono's timer does not tick while a tick runs, so a dialog that the answer opens
    ''' would otherwise go unanswered.
    ''' </summary>
    Private Shared Function FormAnswer(ByVal formName As String, ByVal answer As Action(Of Form)) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Dialog.Name <> formName AndAlso Dialog.GetType().Name <> formName Then Return False
                   If Answered.Add(Dialog) Then Dialog.BeginInvoke(New MethodInvoker(Sub() answer(Dialog)))
                   Return True
               End Function
    End Function

    ''' <summary>An answer for an InputBox whose prompt holds the words: types the value and clicks OK.</summary>
    Private Shared Function InputAnswer(ByVal words As String, ByVal value As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Not Dialog.Controls.OfType(Of Label)().Any(Function(l) l.Text.Contains(words)) Then Return False
                   Dialog.Controls.OfType(Of TextBox)().First().Text = value
                   Return ClickButton(Dialog, "OK")
               End Function
    End Function

End Class
