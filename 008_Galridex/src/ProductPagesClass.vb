''' <summary>
''' Keeps an ordered list of product page forms and, beside it, nine flat Collections that hold each
''' page's six per-reaction controls of one kind, so code can reach any page's controls through one
''' index. AddNewForm creates a page, numbers it and its six reactions from the page count, appends
''' its controls to every Collection in the same order, then shows it. RemoveProductPage drops the
''' last six entries from every Collection and then the last page. Because AddNewForm appends and
''' RemoveProductPage takes from the end, index (p-1)*6+k in each Collection stays the control for
''' reaction k on page p.
''' </summary>
Public Class ProductPagesClass
    Inherits System.Collections.CollectionBase

    Private m_PageNumber As Integer
    ''' <summary>
    ''' These Collections are 1-based and gain six entries per page in page order; for example, page
    ''' 2, reaction 3 sits at index 9 in each of them.
    ''' </summary>
    Private m_MWtLabel As New Collection
    Private m_ProNameEXPBox As New Collection
    Private m_MolFormulaSTXBox As New Collection
    Private m_EquivalenceEXPBox As New Collection
    Private m_MolesAmountLabel As New Collection
    Private m_WeightAmount As New Collection
    Private m_MFTitleLabel As New Collection
    Private m_Yield As New Collection
    Private m_TheoYield As New Collection

    Public ReadOnly Property MWtLabels() As Collection
        Get
            Return m_MWtLabel
        End Get
    End Property

    Public ReadOnly Property ProNameEXPBox() As Collection
        Get
            Return m_ProNameEXPBox
        End Get
    End Property

    Public ReadOnly Property MolFormulaSTXBox() As Collection
        Get
            Return m_MolFormulaSTXBox
        End Get
    End Property

    Public ReadOnly Property EquivalenceEXPBox() As Collection
        Get
            Return m_EquivalenceEXPBox
        End Get
    End Property

    Public ReadOnly Property MolesAmount() As Collection
        Get
            Return m_MolesAmountLabel
        End Get
    End Property

    Public ReadOnly Property WeightAmount() As Collection
        Get
            Return m_WeightAmount
        End Get
    End Property

    Public ReadOnly Property MFTitleLabel() As Collection
        Get
            Return m_MFTitleLabel
        End Get
    End Property

    Public ReadOnly Property Yield() As Collection
        Get
            Return m_Yield
        End Get
    End Property

    Public ReadOnly Property TheoYield() As Collection
        Get
            Return m_TheoYield
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As ProductsFormBase
        Get
            ' Index is zero-based into the page list; with no pages this returns Nothing instead
            ' of raising.
            If List.Count > 0 Then
                Dim Temp As ProductsFormBase
                Temp = List(Index)
                Return Temp
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public Function AddNewForm() As ProductsFormBase
        Dim Temp As New ProductsFormBase

        With Temp
            ' The page is added before Count is read, so its number equals the new count: the
            ' third page added gets 3 in its title and Tag.
            List.Add(Temp)

            .MdiParent = MainForm
            Dim CountNow = Count
            .Text = "Product Page " & CountNow
            .Tag = CountNow
            ' Reaction numbers continue across pages, six per page: page 3 shows 13 through 18.
            .lblReaNo1.Text = CStr((CountNow - 1) * 6 + 1)
            .lblReaNo2.Text = CStr((CountNow - 1) * 6 + 2)
            .lblReaNo3.Text = CStr((CountNow - 1) * 6 + 3)
            .lblReaNo4.Text = CStr((CountNow - 1) * 6 + 4)
            .lblReaNo5.Text = CStr((CountNow - 1) * 6 + 5)
            .lblReaNo6.Text = CStr((CountNow - 1) * 6 + 6)
            'put into collections
            m_MWtLabel.Add(.elbMWtRea1)
            ' Each group adds reactions 1 to 6 in order, so the Collections stay in step with the
            ' numbering shown in the lblReaNo labels.
            m_MWtLabel.Add(.elbMWtRea2)
            m_MWtLabel.Add(.elbMWtRea3)
            m_MWtLabel.Add(.elbMWtRea4)
            m_MWtLabel.Add(.elbMWtRea5)
            m_MWtLabel.Add(.elbMWtRea6)
            m_ProNameEXPBox.Add(.etbName1)
            m_ProNameEXPBox.Add(.etbName2)
            m_ProNameEXPBox.Add(.etbName3)
            m_ProNameEXPBox.Add(.etbName4)
            m_ProNameEXPBox.Add(.etbName5)
            m_ProNameEXPBox.Add(.etbName6)
            m_MolFormulaSTXBox.Add(.stbEmpFormula1)
            m_MolFormulaSTXBox.Add(.stbEmpFormula2)
            m_MolFormulaSTXBox.Add(.stbEmpFormula3)
            m_MolFormulaSTXBox.Add(.stbEmpFormula4)
            m_MolFormulaSTXBox.Add(.stbEmpFormula5)
            m_MolFormulaSTXBox.Add(.stbEmpFormula6)
            m_EquivalenceEXPBox.Add(.etbEquiv1)
            m_EquivalenceEXPBox.Add(.etbEquiv2)
            m_EquivalenceEXPBox.Add(.etbEquiv3)
            m_EquivalenceEXPBox.Add(.etbEquiv4)
            m_EquivalenceEXPBox.Add(.etbEquiv5)
            m_EquivalenceEXPBox.Add(.etbEquiv6)
            m_WeightAmount.Add(.txtGramsYield1)
            m_WeightAmount.Add(.txtGramsYield2)
            m_WeightAmount.Add(.txtGramsYield3)
            m_WeightAmount.Add(.txtGramsYield4)
            m_WeightAmount.Add(.txtGramsYield5)
            m_WeightAmount.Add(.txtGramsYield6)
            m_MolesAmountLabel.Add(.lblMoles1)
            m_MolesAmountLabel.Add(.lblMoles2)
            m_MolesAmountLabel.Add(.lblMoles3)
            m_MolesAmountLabel.Add(.lblMoles4)
            m_MolesAmountLabel.Add(.lblMoles5)
            m_MolesAmountLabel.Add(.lblMoles6)
            m_MFTitleLabel.Add(.lblMF1)
            m_MFTitleLabel.Add(.lblMF2)
            m_MFTitleLabel.Add(.lblMF3)
            m_MFTitleLabel.Add(.lblMF4)
            m_MFTitleLabel.Add(.lblMF5)
            m_MFTitleLabel.Add(.lblMF6)
            m_Yield.Add(.lblYield1)
            m_Yield.Add(.lblYield2)
            m_Yield.Add(.lblYield3)
            m_Yield.Add(.lblYield4)
            m_Yield.Add(.lblYield5)
            m_Yield.Add(.lblYield6)
            m_TheoYield.Add(.lblTheoYield1)
            m_TheoYield.Add(.lblTheoYield2)
            m_TheoYield.Add(.lblTheoYield3)
            m_TheoYield.Add(.lblTheoYield4)
            m_TheoYield.Add(.lblTheoYield5)
            m_TheoYield.Add(.lblTheoYield6)
            ' Show runs last, after the page and all its controls are registered.
            .Show()
        End With
        Return Temp
    End Function

    Public Sub RemoveProductPage(Optional ByVal DontClose As Boolean = False)
        If List.Count > 0 Then
            ' NoP is the number of entries, six per page when every page came from AddNewForm.
            Dim NoP As Integer = m_MWtLabel.Count
            ' Counting down removes the current last item each time, so the indices stay valid;
            ' with 12 entries it removes 12 down to 7, leaving page 1's six.
            For ii As Integer = NoP To NoP - 5 Step -1
                m_MWtLabel.Remove(ii)
                m_ProNameEXPBox.Remove(ii)
                m_MolFormulaSTXBox.Remove(ii)
                m_EquivalenceEXPBox.Remove(ii)
                m_WeightAmount.Remove(ii)
                m_MolesAmountLabel.Remove(ii)
                m_MFTitleLabel.Remove(ii)
                m_Yield.Remove(ii)
                m_TheoYield.Remove(ii)
            Next
            ' When DontClose is True the form is not closed here and only its bookkeeping is
            ' dropped; any exception from Close is swallowed.
            If DontClose = False Then
                Try
                    Me.Item(Count - 1).Close()
                Catch ex As Exception

                End Try
            End If
            Try
                ' Count - 1 is the last page, the same one just closed, because it is still in the
                ' list until this call.
                List.RemoveAt(Count - 1)
            Catch ex As Exception
                ' A failure here is reported, but the Collection entries above are already
                ' removed.
                Call GeneralErrorRoutine(ex, "ProductPagesClass: RemoveProductPage")
            End Try
        End If
    End Sub

End Class
