''' <summary>
''' Keeps the open reactant page forms, each an MDI child with six reactant rows, and beside them a
''' set of flat Collections that gather the same control or helper object from every row of every
''' page. AddNewForm creates a page, numbers its rows after those of earlier pages, and appends six
''' entries to each per-row collection and one to the per-page minimized collection.
''' RemoveReactantPage undoes this for the last page only: it strips the six trailing entries from
''' each collection, then closes the form and drops it from the list. Because a 1-based position in
''' a per-row collection is the global reactant number, all per-row collections must stay the same
''' length, and pages can only leave in reverse order of creation. The smaller classes below pair a
''' label with a caption mode, hold per-reactant solvent binding values, and hold a page's minimized
''' flag.
''' </summary>
Public Class ReactantPagesClass
    Inherits CollectionBase

    Dim m_PageNumber As Integer

    ''' <summary>
    ''' Each per-row collection gets six entries per page, in row order, so 1-based index (page - 1)
    ''' * 6 + row reaches a control; page 2, row 3 is index 9.
    ''' </summary>
    Dim m_MWtLabel As New Collection
    Dim m_ReaNameEXPBox As New Collection
    Dim m_MolFormulaSTXBox As New Collection
    Dim m_EquivalenceEXPBox As New Collection
    Dim m_DensityEXPBox As New Collection
    Dim m_DensOfSolutionTXTBox As New Collection
    Dim m_SolventNameEXPBox As New Collection

    ''' <summary>
    ''' These three hold solvent amount labels and the DensConcWtLabelClass wrappers for each row,
    ''' indexed the same way as the collections above.
    ''' </summary>
    Dim m_SolventVoWtLabel As New Collection
    Dim m_DensConcWtLabel As New Collection
    Dim m_SolventAmtLabel As New Collection

    Dim m_VolumeWtAmountLabel As New Collection
    Dim m_MolesAmountLabel As New Collection
    Dim m_WeightAmountLabel As New Collection
    Dim m_WeightOfSolutionAmountLabel As New Collection
    Dim m_VolumeTitleLabel As New Collection

    ''' <summary>
    ''' SolventVolWtOfLabels and SolventDensOfSolutionLabel hold wrapper objects rather than bare
    ''' controls; reach the label through their LabelObject property.
    ''' </summary>
    Dim m_SolventVolWtOfLabels As New Collection
    Dim m_SolventDensOfSolutionLabel As New Collection
    Dim m_MFTitleLabel As New Collection
    ''' <summary>
    ''' Unlike the per-row collections, this gets one entry per page, so its 1-based index is the
    ''' page number.
    ''' </summary>
    Dim m_WasMinimizedCol As New Collection
    ''' <summary>
    ''' One SolventBindingClass per reactant row, created with default values in AddNewForm.
    ''' </summary>
    Dim m_SolventBinding As New Collection

    ''' <summary>
    ''' Index is zero-based into the form list. Nothing comes back only when no page exists; a bad
    ''' index on a non-empty list is passed to List.Item, which throws.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As frOpeningformBase
        Get
            If List.Count > 0 Then Return CType(List.Item(Index), frOpeningformBase)
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Each property hands out the live Collection object itself, so changes made by callers change
    ''' this class's state and must keep the per-row collections equal in length.
    ''' </summary>
    Public ReadOnly Property MWtLabels() As Collection
        Get
            Return m_MWtLabel
        End Get
    End Property

    Public ReadOnly Property ReaNameEXPBox() As Collection
        Get
            Return m_ReaNameEXPBox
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

    Public ReadOnly Property DensityEXPBox() As Collection
        Get
            Return m_DensityEXPBox
        End Get
    End Property

    Public ReadOnly Property DensOfSolutionTXTBox() As Collection
        Get
            Return m_DensOfSolutionTXTBox
        End Get
    End Property

    Public ReadOnly Property SolventNameEXPBox() As Collection
        Get
            Return m_SolventNameEXPBox
        End Get
    End Property

    Public ReadOnly Property DensConcWtLabel() As Collection
        Get
            Return m_DensConcWtLabel
        End Get
    End Property


    Public ReadOnly Property SolventAmtLabel() As Collection
        Get
            Return m_SolventAmtLabel
        End Get
    End Property

    Public ReadOnly Property VolumeWtAmountLabel() As Collection
        Get
            Return m_VolumeWtAmountLabel
        End Get
    End Property

    Public ReadOnly Property MolesAmountLabel() As Collection
        Get
            Return m_MolesAmountLabel
        End Get
    End Property

    Public ReadOnly Property WeightAmountLabel() As Collection
        Get
            Return m_WeightAmountLabel
        End Get
    End Property

    Public ReadOnly Property WeightOfSolutionAmountLabel() As Collection
        Get
            Return m_WeightOfSolutionAmountLabel
        End Get
    End Property
    
    Public ReadOnly Property VolumeTitleLabel() As Collection
        Get
            Return m_VolumeTitleLabel
        End Get
    End Property
    
    Public ReadOnly Property SolventVolWtOfLabels() As Collection
        Get
            Return m_SolventVolWtOfLabels
        End Get
    End Property

    Public ReadOnly Property SolventDensOfSolutionLabel() As Collection
        Get
            Return m_SolventDensOfSolutionLabel
        End Get
    End Property

    Public ReadOnly Property MFTitleLabel() As Collection
        Get
            Return m_MFTitleLabel
        End Get
    End Property

    Public ReadOnly Property WasMinimizedCol() As Collection
        Get
            Return m_WasMinimizedCol
        End Get
    End Property

    Public ReadOnly Property SolventBinding() As Collection
        Get
            Return m_SolventBinding
        End Get
    End Property

    ''' <summary>
    ''' Builds one new reactant page, registers its six rows in every collection and shows it; the
    ''' page is appended, so it always becomes the last page.
    ''' </summary>
    Public Function AddNewForm() As frOpeningformBase

        Dim objItem As New frOpeningformBase
        Dim intCount As Integer
        Dim intStarts As Integer

        ' The form goes into the list first, so Me.Count below already includes it and the first
        ' page is numbered 1.
        List.Add(objItem)

        With objItem
            ' Pages open as children of the application's main MDI form.
            .MdiParent = PublicVariablesModule.MainForm
            intCount = Me.Count
            .Text = "Reactant Page " & intCount
            ' Tag holds the 1-based page number, the same number as in the caption.
            .Tag = intCount

            'adds this forms VO.MinimizeOpeningForm bool into the collection
            Dim objWasMinimizedVariable As New WasMinimizedClass
            ' Added once per page, so this collection's count follows the page count, not the row
            ' count.
            m_WasMinimizedCol.Add(objWasMinimizedVariable)

            ' First global reactant number on this page minus one: page 1 gives 0 and rows 1-6,
            ' page 3 gives 12 and rows 13-18.
            intStarts = (intCount - 1) * 6
            .lblReaNo1.Text = CStr(intStarts + 1)
            .lblReaNo2.Text = CStr(intStarts + 2)
            .lblReaNo3.Text = CStr(intStarts + 3)
            .lblReaNo4.Text = CStr(intStarts + 4)
            .lblReaNo5.Text = CStr(intStarts + 5)
            .lblReaNo6.Text = CStr(intStarts + 6)

            ' The adds in this method run row 1 to row 6 for every collection; changing that order
            ' breaks the index rule shared with RemoveReactantPage and every caller.
            m_MWtLabel.Add(.elbMWtRea1)
            m_MWtLabel.Add(.elbMWtRea2)
            m_MWtLabel.Add(.elbMWtRea3)
            m_MWtLabel.Add(.elbMWtRea4)
            m_MWtLabel.Add(.elbMWtRea5)
            m_MWtLabel.Add(.elbMWtRea6)

            m_ReaNameEXPBox.Add(.etbName1)
            m_ReaNameEXPBox.Add(.etbName2)
            m_ReaNameEXPBox.Add(.etbName3)
            m_ReaNameEXPBox.Add(.etbName4)
            m_ReaNameEXPBox.Add(.etbName5)
            m_ReaNameEXPBox.Add(.etbName6)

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

            m_DensityEXPBox.Add(.etbDens1)
            m_DensityEXPBox.Add(.etbDens2)
            m_DensityEXPBox.Add(.etbDens3)
            m_DensityEXPBox.Add(.etbDens4)
            m_DensityEXPBox.Add(.etbDens5)
            m_DensityEXPBox.Add(.etbDens6)

            m_DensOfSolutionTXTBox.Add(.txtDensOfSol1)
            m_DensOfSolutionTXTBox.Add(.txtDensOfSol2)
            m_DensOfSolutionTXTBox.Add(.txtDensOfSol3)
            m_DensOfSolutionTXTBox.Add(.txtDensOfSol4)
            m_DensOfSolutionTXTBox.Add(.txtDensOfSol5)
            m_DensOfSolutionTXTBox.Add(.txtDensOfSol6)

            m_SolventNameEXPBox.Add(.etbSolventName1)
            m_SolventNameEXPBox.Add(.etbSolventName2)
            m_SolventNameEXPBox.Add(.etbSolventName3)
            m_SolventNameEXPBox.Add(.etbSolventName4)
            m_SolventNameEXPBox.Add(.etbSolventName5)
            m_SolventNameEXPBox.Add(.etbSolventName6)

            ' LabelObject is set before SetTo because the SetTo setter writes the caption into the
            ' label held at that moment; reversed, the text would go to the wrapper's own
            ' placeholder label.
            Dim objDensConcPerLabel1 As New DensConcWtLabelClass
            objDensConcPerLabel1.LabelObject = .lblDensLabel1
            objDensConcPerLabel1.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel1)

            Dim objDensConcPerLabel2 As New DensConcWtLabelClass
            objDensConcPerLabel2.LabelObject = .lblDensLabel2
            objDensConcPerLabel2.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel2)

            Dim objDensConcPerLabel3 As New DensConcWtLabelClass
            objDensConcPerLabel3.LabelObject = .lblDensLabel3
            objDensConcPerLabel3.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel3)

            Dim objDensConcPerLabel4 As New DensConcWtLabelClass
            objDensConcPerLabel4.LabelObject = .lblDensLabel4
            objDensConcPerLabel4.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel4)

            Dim objDensConcPerLabel5 As New DensConcWtLabelClass
            objDensConcPerLabel5.LabelObject = .lblDensLabel5
            objDensConcPerLabel5.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel5)

            Dim objDensConcPerLabel6 As New DensConcWtLabelClass
            objDensConcPerLabel6.LabelObject = .lblDensLabel6
            objDensConcPerLabel6.SetTo = DensConcWtLabelClass.DensConcWtPerLabelTypes.density
            m_DensConcWtLabel.Add(objDensConcPerLabel6)

            m_VolumeWtAmountLabel.Add(.lblVolWt1)
            m_VolumeWtAmountLabel.Add(.lblVolWt2)
            m_VolumeWtAmountLabel.Add(.lblVolWt3)
            m_VolumeWtAmountLabel.Add(.lblVolWt4)
            m_VolumeWtAmountLabel.Add(.lblVolWt5)
            m_VolumeWtAmountLabel.Add(.lblVolWt6)

            m_VolumeTitleLabel.Add(.lblReaVol1)
            m_VolumeTitleLabel.Add(.lblReaVol2)
            m_VolumeTitleLabel.Add(.lblReaVol3)
            m_VolumeTitleLabel.Add(.lblReaVol4)
            m_VolumeTitleLabel.Add(.lblReaVol5)
            m_VolumeTitleLabel.Add(.lblReaVol6)

            ' Here SetTo only stores the volume mode; this class's setter never changes the
            ' label's text.
            Dim objSolventVolWtOfLabels1 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels1.LabelObject = .lbl_mLs_of_Label1
            objSolventVolWtOfLabels1.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels1)

            Dim objSolventVolWtOfLabels2 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels2.LabelObject = .lbl_mLs_of_Label2
            objSolventVolWtOfLabels2.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels2)

            Dim objSolventVolWtOfLabels3 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels3.LabelObject = .lbl_mLs_of_Label3
            objSolventVolWtOfLabels3.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels3)

            Dim objSolventVolWtOfLabels4 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels4.LabelObject = .lbl_mLs_of_Label4
            objSolventVolWtOfLabels4.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels4)

            Dim objSolventVolWtOfLabels5 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels5.LabelObject = .lbl_mLs_of_Label5
            objSolventVolWtOfLabels5.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels5)

            Dim objSolventVolWtOfLabels6 As New SolventVolWtOfLabelsClass
            objSolventVolWtOfLabels6.LabelObject = .lbl_mLs_of_Label6
            objSolventVolWtOfLabels6.SetTo = SolventVolWtOfLabelsClass.SolventVolWtLabelTypes.volume
            m_SolventVolWtOfLabels.Add(objSolventVolWtOfLabels6)

            m_SolventAmtLabel.Add(.lblSolventVolWt1)
            m_SolventAmtLabel.Add(.lblSolventVolWt2)
            m_SolventAmtLabel.Add(.lblSolventVolWt3)
            m_SolventAmtLabel.Add(.lblSolventVolWt4)
            m_SolventAmtLabel.Add(.lblSolventVolWt5)
            m_SolventAmtLabel.Add(.lblSolventVolWt6)

            ' Each row starts bound with a factor of 0, and BindToReactant gets the row's global
            ' reactant number, e.g. 7 for row 1 of page 2.
            Dim objSolventBinding1 As New SolventBindingClass
            objSolventBinding1.BindSolvent = True
            objSolventBinding1.SolventFactor = 0
            objSolventBinding1.BindToReactant = intStarts + 1

            Dim objSolventBinding2 As New SolventBindingClass
            objSolventBinding2.BindSolvent = True
            objSolventBinding2.SolventFactor = 0
            objSolventBinding2.BindToReactant = intStarts + 2

            Dim objSolventBinding3 As New SolventBindingClass
            objSolventBinding3.BindSolvent = True
            objSolventBinding3.SolventFactor = 0
            objSolventBinding3.BindToReactant = intStarts + 3

            Dim objSolventBinding4 As New SolventBindingClass
            objSolventBinding4.BindSolvent = True
            objSolventBinding4.SolventFactor = 0
            objSolventBinding4.BindToReactant = intStarts + 4

            Dim objSolventBinding5 As New SolventBindingClass
            objSolventBinding5.BindSolvent = True
            objSolventBinding5.SolventFactor = 0
            objSolventBinding5.BindToReactant = intStarts + 5

            Dim objSolventBinding6 As New SolventBindingClass
            objSolventBinding6.BindSolvent = True
            objSolventBinding6.SolventFactor = 0
            objSolventBinding6.BindToReactant = intStarts + 6

            ' The six binding objects are added only after all are built, still in row order, so
            ' index equals BindToReactant.
            m_SolventBinding.Add(objSolventBinding1)
            m_SolventBinding.Add(objSolventBinding2)
            m_SolventBinding.Add(objSolventBinding3)
            m_SolventBinding.Add(objSolventBinding4)
            m_SolventBinding.Add(objSolventBinding5)
            m_SolventBinding.Add(objSolventBinding6)

            m_MolesAmountLabel.Add(.lblMoles1)
            m_MolesAmountLabel.Add(.lblMoles2)
            m_MolesAmountLabel.Add(.lblMoles3)
            m_MolesAmountLabel.Add(.lblMoles4)
            m_MolesAmountLabel.Add(.lblMoles5)
            m_MolesAmountLabel.Add(.lblMoles6)

            m_WeightAmountLabel.Add(.lblGrams1)
            m_WeightAmountLabel.Add(.lblGrams2)
            m_WeightAmountLabel.Add(.lblGrams3)
            m_WeightAmountLabel.Add(.lblGrams4)
            m_WeightAmountLabel.Add(.lblGrams5)
            m_WeightAmountLabel.Add(.lblGrams6)

            ' Mode solvent_vol makes the setter write element 1 of the shared caption array to the
            ' label.
            Dim objSolventDensOfSolutionLabel1 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel1.LabelObject = .lbl_inLabel1
            objSolventDensOfSolutionLabel1.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel1)

            Dim objSolventDensOfSolutionLabel2 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel2.LabelObject = .lbl_inLabel2
            objSolventDensOfSolutionLabel2.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel2)

            Dim objSolventDensOfSolutionLabel3 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel3.LabelObject = .lbl_inLabel3
            objSolventDensOfSolutionLabel3.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel3)

            Dim objSolventDensOfSolutionLabel4 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel4.LabelObject = .lbl_inLabel4
            objSolventDensOfSolutionLabel4.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel4)

            Dim objSolventDensOfSolutionLabel5 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel5.LabelObject = .lbl_inLabel5
            objSolventDensOfSolutionLabel5.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel5)

            Dim objSolventDensOfSolutionLabel6 As New SolventDensOfSolutionLabelClass
            objSolventDensOfSolutionLabel6.LabelObject = .lbl_inLabel6
            objSolventDensOfSolutionLabel6.SetTo = SolventDensOfSolutionLabelClass.SolventDensOfSolutionLabelTypes.solvent_vol
            m_SolventDensOfSolutionLabel.Add(objSolventDensOfSolutionLabel6)

            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution1)
            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution2)
            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution3)
            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution4)
            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution5)
            m_WeightOfSolutionAmountLabel.Add(.lblWeightOfSolution6)

            m_MFTitleLabel.Add(.lblMF1)
            m_MFTitleLabel.Add(.lblMF2)
            m_MFTitleLabel.Add(.lblMF3)
            m_MFTitleLabel.Add(.lblMF4)
            m_MFTitleLabel.Add(.lblMF5)
            m_MFTitleLabel.Add(.lblMF6)

            ' The form is shown only after all its controls are in the collections.
            .Show()

        End With
 
        Return objItem

    End Function

    ''' <summary>
    ''' Removes the last page only. When DontClose is True the form is not closed, but its
    ''' collection entries and list slot are still removed.
    ''' </summary>
    Public Sub RemoveReactantPage(Optional ByVal DontClose As Boolean = False)
        Dim intLoopCounter As Integer
        Dim intCount As Integer

        ' With no pages the call does nothing.
        If Me.List.Count > 0 Then

            ' Removing by index Count takes out the last entry, the one added for the last page.
            m_WasMinimizedCol.Remove(m_WasMinimizedCol.Count)

            'remove items from collections
            intCount = Me.m_ReaNameEXPBox.Count() 'name of reactants has the same amount of objects as all the others

            'assumes that all collections have the same Count number 
            'if Reactant Page 1 has six compounds then the code will have counted the six name EXP Objects to get 6
            'then it starts removing all the items of all the other collections that are named after the 6th object.
            For intLoopCounter = intCount To intCount - 5 Step -1
                ' The loop goes downward, e.g. from 12 to 7 when two pages exist, so each removal
                ' takes the current last entry and lower indices never shift. A collection holding
                ' fewer than six entries would make Remove raise an error, and it is not caught
                ' here.
                m_ReaNameEXPBox.Remove(intLoopCounter)

                m_MWtLabel.Remove(intLoopCounter)

                m_MolFormulaSTXBox.Remove(intLoopCounter)

                m_EquivalenceEXPBox.Remove(intLoopCounter)

                m_DensityEXPBox.Remove(intLoopCounter)

                m_DensOfSolutionTXTBox.Remove(intLoopCounter)

                m_SolventNameEXPBox.Remove(intLoopCounter)

                ' Removing a wrapper only drops it from the collection; the label itself stays on
                ' the form until the form closes.
                m_DensConcWtLabel.Remove(intLoopCounter)

                m_VolumeWtAmountLabel.Remove(intLoopCounter)

                m_VolumeTitleLabel.Remove(intLoopCounter)

                m_SolventVolWtOfLabels.Remove(intLoopCounter)

                m_SolventAmtLabel.Remove(intLoopCounter)

                m_SolventDensOfSolutionLabel.Remove(intLoopCounter)

                m_WeightOfSolutionAmountLabel.Remove(intLoopCounter)

                m_MFTitleLabel.Remove(intLoopCounter)

                m_MolesAmountLabel.Remove(intLoopCounter)

                m_WeightAmountLabel.Remove(intLoopCounter)

                ' SolventBinding is trimmed with the rest, so bindings for the removed rows are
                ' discarded.
                m_SolventBinding.Remove(intLoopCounter)
            Next

            ' Lets pending window messages run before the form is closed.
            Application.DoEvents()

            If DontClose = False Then
                Try
                    ' Count - 1 is the zero-based index of the last form, the same page whose
                    ' entries were just removed.
                    Me.Item(Count - 1).Close()
                Catch ex As Exception
                    'error is already handled by this call
                End Try

            End If

            Try

                ' The list slot is dropped whether or not the form was closed; a failure here goes
                ' to the shared error routine rather than to the caller.
                Me.List.RemoveAt(Count - 1)

            Catch ex As Exception
                PublicRoutinesModule.GeneralErrorRoutine(ex, "ReactantPageClass: RemoveReactantPage")

            End Try

        End If

    End Sub

End Class
''' <summary>
''' Pairs a label with a volume or weight mode. Setting the mode only stores it; the label's text is
''' never changed by this class.
''' </summary>
Public Class SolventVolWtOfLabelsClass
    Public Enum SolventVolWtLabelTypes
        volume
        weight
    End Enum

    ''' <summary>
    ''' A placeholder label exists until LabelObject is assigned, so SetTo or reads before that act
    ''' on an unattached label.
    ''' </summary>
    Private m_LabelObject As New Label

    ''' <summary>
    ''' New on an enum gives 0, so the default mode is volume.
    ''' </summary>
    Private m_SetTo As New SolventVolWtLabelTypes

    Public Property LabelObject() As Label
        Get
            Return m_LabelObject
        End Get
        Set(ByVal value As Label)
            m_LabelObject = value
        End Set
    End Property

    Public Property SetTo() As SolventVolWtLabelTypes
        Get
            Return m_SetTo
        End Get
        Set(ByVal value As SolventVolWtLabelTypes)
            m_SetTo = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs a label with a density, concentration or weight percent mode. Setting the mode picks the
''' caption at the mode's position in a shared string array, writes it to the label and keeps it for
''' LabelText.
''' </summary>
Public Class DensConcWtLabelClass
    Public Enum DensConcWtPerLabelTypes
        density
        concentration
        weight_percent
    End Enum

    Private m_LabelObject As New Label

    ''' <summary>
    ''' Defaults to density (0), but no caption is stored until SetTo is assigned.
    ''' </summary>
    Private m_SetTo As New DensConcWtPerLabelTypes

    ''' <summary>
    ''' Holds the caption last written by SetTo, so LabelText returns Nothing before the first
    ''' assignment.
    ''' </summary>
    Private m_LabelText As String

    Public Property LabelObject() As Label
        Get
            Return m_LabelObject
        End Get
        Set(ByVal value As Label)
            m_LabelObject = value
        End Set
    End Property

    Public Property SetTo() As DensConcWtPerLabelTypes
        Get
            Return m_SetTo
        End Get
        Set(ByVal value As DensConcWtPerLabelTypes)
            m_SetTo = value

            ' The shared array is read on every assignment, so a change to it shows up the next
            ' time SetTo is set, not in labels already written.
            Dim sarrText As String() = PublicVariablesModule.DensConcWtPerLabelText

            ' The array index equals the enum value: density 0, concentration 1, weight_percent 2.
            Select Case m_SetTo
                Case DensConcWtPerLabelTypes.density
                    m_LabelText = sarrText(0)
                Case DensConcWtPerLabelTypes.concentration
                    m_LabelText = sarrText(1)
                Case DensConcWtPerLabelTypes.weight_percent
                    m_LabelText = sarrText(2)
            End Select

            ' Only the label held at this moment is updated; assigning a new LabelObject later
            ' leaves that new label's text as it was.
            m_LabelObject.Text = m_LabelText
        End Set
    End Property

    ''' <summary>
    ''' Returns the caption from the last SetTo, not the label's current text, which other code may
    ''' have changed.
    ''' </summary>
    Public ReadOnly Property LabelText() As String
        Get
            Return m_LabelText
        End Get
    End Property

End Class

''' <summary>
''' Pairs a label with a solvent volume or solution density mode. Its setter writes a caption from a
''' shared string array to the label, in the same way as DensConcWtLabelClass.
''' </summary>
Public Class SolventDensOfSolutionLabelClass
    Public Enum SolventDensOfSolutionLabelTypes
        ''' <summary>
        ''' Values start at 1 and are used as array positions, so element 0 of the caption array is
        ''' never read by this class.
        ''' </summary>
        solvent_vol = 1
        solution_dens = 2
    End Enum

    Private m_LabelObject As New Label

    ''' <summary>
    ''' New on the enum gives 0, which matches neither named member, so SetTo reads 0 until first
    ''' assigned.
    ''' </summary>
    Private m_SetTo As New SolventDensOfSolutionLabelTypes
    Private m_LabelText As String

    Public Property LabelObject() As Label
        Get
            Return m_LabelObject
        End Get
        Set(ByVal value As Label)
            m_LabelObject = value
        End Set
    End Property

    Public Property SetTo() As SolventDensOfSolutionLabelTypes
        Get
            Return m_SetTo
        End Get
        Set(ByVal value As SolventDensOfSolutionLabelTypes)
            m_SetTo = value

            Dim sarrText As String() = PublicVariablesModule.SolventDensOfSolutionLabelText

            ' A value outside 1 and 2 matches no case, so the previous caption, or Nothing, is
            ' written to the label again.
            Select Case m_SetTo
                Case SolventDensOfSolutionLabelTypes.solvent_vol
                    m_LabelText = sarrText(1)
                Case SolventDensOfSolutionLabelTypes.solution_dens
                    m_LabelText = sarrText(2)
            End Select

            m_LabelObject.Text = m_LabelText
        End Set
    End Property

    Public ReadOnly Property LabelText() As String
        Get
            Return m_LabelText
        End Get
    End Property

End Class

''' <summary>
''' Per-reactant solvent binding values: a flag, a single-precision factor, and a global reactant
''' number. AddNewForm sets them to True, 0 and the row's number.
''' </summary>
Public Class SolventBindingClass

    Private m_BindSolvent As Boolean
    Private m_SolventFactor As Single
    Private m_BindToReactant As Integer

    Public Property BindSolvent() As Boolean
        Get
            Return m_BindSolvent
        End Get
        Set(ByVal value As Boolean)
            m_BindSolvent = value
        End Set
    End Property

    Public Property SolventFactor() As Single
        Get
            Return m_SolventFactor
        End Get
        Set(ByVal value As Single)
            m_SolventFactor = value
        End Set
    End Property

    Public Property BindToReactant() As Integer
        Get
            Return m_BindToReactant
        End Get
        Set(ByVal value As Integer)
            m_BindToReactant = value
        End Set
    End Property
End Class

''' <summary>
''' One instance per reactant page, kept in WasMinimizedCol with the page number as its index; the
''' flag starts as False.
''' </summary>
Public Class WasMinimizedClass

    Private m_WasMinimized As Boolean

    Public Property WasMinimized() As Boolean
        Get
            Return m_WasMinimized
        End Get
        Set(ByVal value As Boolean)
            m_WasMinimized = value
        End Set
    End Property

End Class
