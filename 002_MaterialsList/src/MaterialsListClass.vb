''' <summary>
''' Wraps MatListForm for a host program. Each setter writes the value both to its own field and to
''' a shared member. Most getters reread the shared member, so they return whatever it holds when
''' read, including after ShowForm returns.
''' </summary>
Public Class MaterialsListClass
    Dim m_DatasetList As DataSet
    Dim m_ImportDataset As DataSet
    Dim m_ImportMatListDBName As String
    Dim m_ImportDBNameInitialDirectory As String
    Dim m_IsMatListFiltered As Boolean
    Dim m_FilteredDataView As DataView
    ''' <summary>
    ''' These initial values stay local. The matching shared members are written only when a setter
    ''' runs, so a property never set may disagree with what its shared member holds.
    ''' </summary>
    Dim m_IsCopyValuesToTemp_Pres_BP_Visible As Boolean = False ' Flag to determine if Copy value to Temp, Press, BP button is visible or not
    Dim m_IsAddToReactant_ProductVisible As Boolean = True      ' Flag to determine if Label the Reactant, Product checkbox is visible or not
    Dim m_IsViewListAllVisible As Boolean = True
    Dim m_MoveOK_ButtonDown As Boolean = False
    Dim m_UseCalcacoPropertiesSet As Boolean = False
    Dim m_IsCopyValuesToTempPressBP_Checked As Boolean
    Dim m_ReaProName As String
    Dim m_EmpFormulaRTF As String
    Dim m_Density As String
    Dim m_DensConcWt As Integer
    Dim m_DensOfSol As String
    Dim m_CurrentReaProNumber As Integer
    Dim m_TotalNoOfReaPro As Integer
    Dim m_ManualMW As Boolean
    Dim m_MoleWt As Single
    Dim m_BoilingPoint As Single
    Dim m_Pressure As Single
    Dim m_UpdateMatListData As Boolean
    Dim m_MatListBindingSource As BindingSource
    Dim m_FromReaForm As Boolean
    ''' <summary>
    ''' ShowForm takes a parameter of the same name that hides this field, so ShowForm never reads
    ''' it.
    ''' </summary>
    Public ReaProMatListData As ReaProMatListStructure


    ''' <summary>
    ''' This shared Structure is used for Passing the Reactant or Product data to the Class, using the ShowForm Method.
    ''' </summary>
    Public Structure ReaProMatListStructure
        Public Name As String
        Public MolFormula As String
        Public MolWeight As String
        Public Density As String
        Public DensOfSol As String
        Public MiscInfo As String
        Public ManualMW As Boolean
        Public DensConWt As Integer
    End Structure

    ''' <summary>
    ''' Creates a new instance of MaterialsList Class
    ''' </summary>
    Sub New()

        ' One form is created per instance and reused by every ShowForm call. Assigning it to the
        ' WithEvents field is what connects the import click relay.
        Me.NewMatListForm = New MatListForm

    End Sub

    ''' <summary>
    ''' Gets/Sets the DatasetList, containing all the compounds in the MaterialsList
    ''' </summary>
    ''' <value>Takes a MaterialsList DataSet</value>
    ''' <returns>Returns a MaterialsList Dataset </returns>
    Public Property DatasetList() As DataSet

        Get
            ' The field is overwritten from the shared member on every read, so it is only a copy.
            ' Setting the shared member elsewhere changes what this returns.
            m_DatasetList = MatListDataSet
            Return m_DatasetList
        End Get
        Set(ByVal Value As DataSet)
            m_DatasetList = Value
            MatListDataSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the DataSet containing the current compounds in the imported MatList database 
    ''' </summary>
    ''' <value>Takes a Dataset</value>
    ''' <returns>Returns a Dataset</returns>
    Public Property ImportDataset() As DataSet

        Get
            m_ImportDataset = ImportMatListDataset
            Return m_ImportDataset
        End Get
        Set(ByVal value As DataSet)
            m_ImportDataset = value
            ImportMatListDataset = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the Imported MatList database name
    ''' </summary>
    ''' <value>Takes a string containing the entire file name and path</value>
    ''' <returns>Returns a string containing the file name and path</returns>
    Public Property ImportMatListDBName() As String
        Get
            m_ImportMatListDBName = ImportDBName
            Return m_ImportMatListDBName

        End Get
        Set(ByVal value As String)
            m_ImportMatListDBName = value
            ImportDBName = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the initial directory in which the ImportMatListDB file could be found
    ''' </summary>
    ''' <value>Takes a string containing the directory name and path</value>
    ''' <returns>Returns a string containing the directory name and path</returns>
    Public Property ImportDBNameInitialDirectory() As String
        Get
            m_ImportDBNameInitialDirectory = ImportDBNInitialDirectory
            Return m_ImportDBNameInitialDirectory
        End Get
        Set(ByVal value As String)

            m_ImportDBNameInitialDirectory = value
            ImportDBNInitialDirectory = value

        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that indicates if the MatList has been filtered
    ''' </summary>
    ''' <value>Takes a Boolean value</value>
    ''' <returns>Returns a Boolean value</returns>
    Public Property IsMatListFiltered() As Boolean

        Get
            m_IsMatListFiltered = MatListFiltered
            Return m_IsMatListFiltered
        End Get
        Set(ByVal Value As Boolean)
            m_IsMatListFiltered = Value
            MatListFiltered = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the Filtered DataView, containing the Items found in the filter operation
    ''' </summary>
    ''' <value>Takes a DataView containing the items that were found after a filter operation</value>
    ''' <returns>Returns a Dataview </returns>
    Public Property FilteredDataView() As DataView

        Get
            m_FilteredDataView = FilteredMatListDataView
            Return m_FilteredDataView
        End Get
        Set(ByVal Value As DataView)
            m_FilteredDataView = Value
            FilteredMatListDataView = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that indicates if the Copy values to Temp, Press, BP button in the MatList is visible or not
    ''' </summary>
    Public Property IsCopyValuesToTemp_Pres_BP_Visible() As Boolean
        Get
            ' Returns the field, not the shared member, as do the other visibility and OK-button
            ' getters. A change made directly to the shared member is not seen here.
            Return m_IsCopyValuesToTemp_Pres_BP_Visible
        End Get
        Set(ByVal Value As Boolean)
            m_IsCopyValuesToTemp_Pres_BP_Visible = Value
            IsCopyValuesToTemp_Pres_BPChkBoxVisible = Value

        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the Flag that indicates if the checkbox used to Label Reactant or Product should be shown when the MatList is displayed
    ''' </summary>
    Public Property IsAddToReactant_ProductVisible() As Boolean
        Get
            Return m_IsAddToReactant_ProductVisible
        End Get
        Set(ByVal Value As Boolean)
            m_IsAddToReactant_ProductVisible = Value
            IsAddToReactant_ProductLabel_TextBox_ButtonsVisible = Value

        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that shows if the Viewlistall button is enabled or disabled
    ''' </summary>
    ''' <value>Takes a Boolean value</value>
    ''' <returns>Returns a Boolean value</returns>
    Public Property IsViewListAllVisible() As Boolean
        Get
            Return m_IsViewListAllVisible
        End Get
        Set(ByVal Value As Boolean)
            m_IsViewListAllVisible = Value
            IsViewListAllButtonVisible = Value

        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that shows if the OK button was pressed, or not
    ''' </summary>
    ''' <value>Takes a Boolean Value</value>
    ''' <returns>Returns a Boolean Value</returns>
    Public Property MoveOK_ButtonDown() As Boolean
        Get
            Return m_MoveOK_ButtonDown
        End Get
        Set(ByVal Value As Boolean)
            m_MoveOK_ButtonDown = Value
            Move_OK_ButtonDown = Value

        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that identifies if the CalcacoPropertiesSet  will be assigned as Name and Empirical formula
    ''' </summary>
    Public Property UseCalcacoPropertiesSet() As Boolean
        Get
            Return m_UseCalcacoPropertiesSet
        End Get
        Set(ByVal Value As Boolean)
            ' Setting True also forces the OK-button flag on, hides View List All and the
            ' reactant/product label controls, and shows the copy checkbox. Setting False restores
            ' none of these, and setting those flags afterwards overrides what this set.
            m_UseCalcacoPropertiesSet = Value
            NorsatraPropertiesSet = Value
            If Value Then
                m_MoveOK_ButtonDown = True
                Move_OK_ButtonDown = True
                m_IsViewListAllVisible = False
                IsViewListAllButtonVisible = False
                m_IsAddToReactant_ProductVisible = False
                IsAddToReactant_ProductLabel_TextBox_ButtonsVisible = False
                m_IsCopyValuesToTemp_Pres_BP_Visible = True
                IsCopyValuesToTemp_Pres_BPChkBoxVisible = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sets/Gets the state of the Copy value to Temp, Press. BP checkbox
    ''' </summary>
    Public Property IsCopyValuesToTempPressBP_Checked() As Boolean
        Get
            ' Reads the shared value back, so after the dialog closes this reports the state left
            ' there rather than what was last set.
            m_IsCopyValuesToTempPressBP_Checked = IsCopyValuesToTempPressBP_CheckedProp
            Return m_IsCopyValuesToTempPressBP_Checked
        End Get
        Set(ByVal Value As Boolean)
            m_IsCopyValuesToTempPressBP_Checked = Value
            IsCopyValuesToTempPressBP_CheckedProp = Value
        End Set
    End Property


    ''' <summary>
    ''' Meaningful only after ShowForm returns. Before that it is whatever the shared member holds.
    ''' </summary>
    Public ReadOnly Property MatListFormDialogResult() As DialogResult
        Get
            Return MatListFormDialogResultGlobal
        End Get

    End Property

    ''' <summary>
    ''' Gets the value of the ReaProName string
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the contents of the  Reactant or Product Name in the Materials List can
    ''' be retrieved by using the ReaProName Property </remarks>
    Public ReadOnly Property ReaProName() As String
        Get
            ' Like the other result properties, this has no setter. Its value comes only from the
            ' shared member, which ShowForm does not reset between calls.
            m_ReaProName = ReaProNameProp
            Return m_ReaProName
        End Get
    End Property
    ''' <summary>
    ''' Gets the value of the EmpFormulaRTF string
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the contents of the Reactant or Product EmpFormula in the Materials List can
    ''' be retrieved by using the EmpFormulaRTF Property </remarks>
    Public ReadOnly Property EmpFormulaRTF() As String
        Get
            m_EmpFormulaRTF = EmpFormulaRTFProp
            Return m_EmpFormulaRTF
        End Get
    End Property

    ''' <summary>
    ''' Gets the value of the Density string
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the contents of the Reactant or Product Density in the Materials List can
    ''' be retrieved by using the Density Property </remarks>
    Public ReadOnly Property Density() As String
        Get
            m_Density = DensityProp
            Return m_Density
        End Get
    End Property

    ''' <summary>
    ''' Gets the value of the DensConcWt
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the contents of the Reactant or Product Density Conc Wt in the Materials List can
    ''' be retrieved by using the DensConcWt Property </remarks>
    Public ReadOnly Property DensConcWt() As Integer
        Get
            m_DensConcWt = DensConcWtProp
            Return m_DensConcWt
        End Get
    End Property

    ''' <summary>
    ''' Gets the value of the DensOfSol string
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the contents of the Reactant or Product Density of Sol in the Materials List can
    ''' be retrieved by using the DensOfSol Property </remarks>
    Public ReadOnly Property DensOfSol() As String
        Get
            m_DensOfSol = DensOfSolProp
            Return m_DensOfSol
        End Get
    End Property

    ''' <summary>
    ''' Gets the value of the Current Reactant or Product Data Row Number
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the current Reactant or Product Data Row Number can be obtained using the 
    ''' CurrentReaProNumber Property</remarks>
    Public Property CurrentReaProNumber() As Integer
        Get
            m_CurrentReaProNumber = CurrentReaProNumberProp
            Return m_CurrentReaProNumber
        End Get
        Set(ByVal value As Integer)
            ' Writes the shared member first and the field second. The getter ignores the field
            ' and rereads the shared member.
            CurrentReaProNumberProp = value
            m_CurrentReaProNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the total number of reactants and products
    ''' </summary>
    Public WriteOnly Property TotalNoOfReaPro() As Integer
        Set(ByVal value As Integer)
            ' Write-only: the shared total can be set but not read back through this class.
            TotalNoOfReaProProp = value
            m_TotalNoOfReaPro = value
        End Set
    End Property

    ''' <summary>
    ''' Gets the value to determine manual entry of Mole weight
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, determine if the Reactant or Product Mole Wt was toggled to manual entry using the 
    ''' ManualMW Property</remarks>
    Public ReadOnly Property ManualMW() As Boolean
        Get
            m_ManualMW = ManualMWProp
            Return m_ManualMW
        End Get

    End Property

    ''' <summary>
    ''' Gets the Mole Weight value
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the Reactant or Product Mole Wt can be obtained using the 
    ''' MoleWt Property</remarks>
    Public ReadOnly Property MoleWt() As Single
        Get
            m_MoleWt = MoleWtProp
            Return m_MoleWt
        End Get
    End Property

    ''' <summary>
    ''' Gets the Boiling Point value
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the Reactant or Product Boiling Point can be obtained using the 
    ''' BoilingPoint Property</remarks>
    Public ReadOnly Property BoilingPoint() As Single
        Get
            m_BoilingPoint = BPProp
            Return m_BoilingPoint
        End Get
    End Property

    ''' <summary>
    ''' Gets the Pressure value
    ''' </summary>
    ''' <remarks>After calling the ShowForm Method, the Reactant or Product Pressure can be obtained using the 
    ''' Pressure Property</remarks>
    Public ReadOnly Property Pressure() As Single
        Get
            m_Pressure = PressProp
            Return m_Pressure
        End Get
    End Property

    ''' <summary>
    ''' Gets/Sets the flag that determines if the MatListData has been changed, and need to be updated
    ''' </summary>
    Public Property UpdateMatListData() As Boolean
        Get

            m_UpdateMatListData = MatListDataChanged
            Return m_UpdateMatListData
        End Get
        Set(ByVal value As Boolean)
            m_UpdateMatListData = value
            MatListDataChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the Materials List BindingSource
    ''' </summary>
    ''' <remarks>Takes a bindingsource containing the  the Materials List Information</remarks>
    Public Property MatListBindingSource() As BindingSource
        Get
            ' Returns the field only, so this is Nothing until a BindingSource is set here,
            ' whatever the shared member holds.
            Return m_MatListBindingSource
        End Get
        Set(ByVal value As BindingSource)
            m_MatListBindingSource = value
            MaterialsListBindingSource = value
        End Set
    End Property

    ''' <summary>
    ''' Gets/Sets the Flag that indicates that the data was initiated from the Reactant/Product form.
    ''' </summary>
    Public Property FromReaForm() As Boolean
        Get
            Return m_FromReaForm
        End Get
        Set(ByVal Value As Boolean)
            m_FromReaForm = Value
            FromReaFormProp = Value
        End Set
    End Property
    Public WithEvents NewMatListForm As MatListForm

    ''' <summary>
    ''' Shows the Materials List Form, passing Data from the Reactant/Product Form
    ''' </summary>
    ''' <param name="ReaProMatListData">Holds the Reactant or Product information</param>
    ''' <param name="AddToList">Flag to show if the Reactant or Product was added to the Materials List</param>
    Public Sub ShowForm(ByVal ReaProMatListData As ReaProMatListStructure, Optional ByVal AddToList As Boolean = False)
        ' All three shared values must be in place before ShowDialog, which does not return until
        ' the dialog closes. AddToList defaults to False when omitted.
        GlobalReaProMatListData = ReaProMatListData
        GlobalMatListForm = NewMatListForm
        AddToMatListGlobal = AddToList
        ' A form closed after ShowDialog is hidden, not disposed, so the same instance can be
        ' shown again on the next call.
        NewMatListForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Relays the form's import click as this class's event. With no handler attached, RaiseEvent
    ''' does nothing.
    ''' </summary>
    Private Sub ClassRaiseImportMatListClickEvent() Handles NewMatListForm.ImportMatListButtonClick
        RaiseEvent OpenImportMatListDBFile()
    End Sub
    Public Event OpenImportMatListDBFile()




End Class
