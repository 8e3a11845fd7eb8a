' Stores the reactants of a reaction: a typed list built on CollectionBase, and a plain record
' class holding one reactant's name, number, formula, weight, solvent settings and amounts.
' Callers get new records only through AddNewReactant, which appends a default Reactant and hands
' back that same object for filling in. Removal only ever drops the last entry, so the list grows
' and shrinks from the end. Reactant does no calculation or checking of its own; every property
' reads or writes its backing field directly, so any conversion or validation happens in the
' calling code.
Imports Microsoft.VisualBasic

Public Class ReactantClass

    Public Class Reactants
        Inherits CollectionBase

        ''' <summary>
        ''' Returns Nothing, not an exception, for an index outside 0 to Count-1. For example, with
        ''' three reactants stored, Index 3 or Index -1 gives Nothing and Index 2 gives the last
        ''' one, so callers must test the result before using it.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Reactant
            Get
                If (List.Count <= Index) Or (Index < 0) Then Return Nothing
                If List.Count > 0 Then
                    ' The underlying IList holds Object, so the stored item is cast back to
                    ' Reactant; only AddNewReactant puts items in through this class, so the cast
                    ' holds for items added that way.
                    Dim aReactant As Reactant = CType(List.Item(Index), Reactant)
                    Return aReactant
                End If

                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' The new Reactant starts with the field defaults declared in Reactant (density, volume
        ''' and solvent_vol labels, ManualMWInput False, numbers zero, strings Nothing).
        ''' </summary>
        Public Function AddNewReactant() As Reactant
            Dim aReactant As New Reactant

            With aReactant
                List.Add(aReactant)
            End With

            ' The caller gets the same reference that sits in the list, so setting its properties
            ' afterwards changes the stored entry with no second Add.
            Return aReactant
        End Function

        ''' <summary>
        ''' Removes only the most recently added reactant; calling it on an empty list does nothing.
        ''' </summary>
        Public Sub RemoveReactant()
            If List.Count > 0 Then
                Try
                    ' Count is CollectionBase's item count, which matches List.Count here, so
                    ' Count - 1 is the last valid index.
                    List.RemoveAt(Count - 1)

                Catch ex As Exception
                    ' Any failure is passed to the program's shared error routine with this
                    ' location label instead of reaching the caller, so the caller cannot tell
                    ' whether the removal happened.
                    GeneralErrorRoutine(ex, "ReactantClass: RemoveReactant")
                End Try
            End If
        End Sub

    End Class

    Public Class Reactant
        ''' <summary>
        ''' Backing fields for the properties below; each property maps one-to-one onto the field
        ''' with the same name after the m_ prefix.
        ''' </summary>
        Private m_Name As String
        Private m_Number As Integer
        Private m_MolWeight As Double
        Private m_MolFormula As String
        Private m_MolFormulaRTF As String
        ''' <summary>
        ''' Equivalence, Density and DensOfSolution are kept as text, unlike the numeric amounts, so
        ''' any parsing into numbers is up to the code that reads them.
        ''' </summary>
        Private m_Equivalence As String
        Private m_Density As String
        Private m_DensOfSolution As String
        Private m_SolventName As String
        Private m_SolventVolWt As Single
        Private m_BindSolvent As Boolean
        Private m_BindToReactant As Integer
        Private m_SolventFactor As Single
        ''' <summary>
        ''' Starts as density, so a new reactant selects the density choice until a caller changes
        ''' it.
        ''' </summary>
        Private m_DensConcWtPerLabel As DensConcWtPerLabelTypes = DensConcWtPerLabelTypes.density
        Private m_VolumeWtAmount As Single
        ''' <summary>
        ''' Starts as volume, so SolventVolWt is taken under the volume label by default.
        ''' </summary>
        Private m_SolventVolWtLabel As SolventVolWtLabelTypes = SolventVolWtLabelTypes.volume
        Private m_MolesAmount As Single
        Private m_WeightAmount As Single
        ''' <summary>
        ''' Starts as solvent_vol rather than solution_dens for a new reactant.
        ''' </summary>
        Private m_SolventDensOfSolutionLabel As SolventDensOfSolutionLabelTypes = SolventDensOfSolutionLabelTypes.solvent_vol
        Private m_WeightOfSolutionAmount As Single
        ''' <summary>
        ''' Starts False, so a new reactant is not marked as having a hand-entered molecular weight.
        ''' </summary>
        Private m_ManualMWInput As Boolean = False
        ''' <summary>
        ''' The four Include flags are Integer rather than Boolean and start at 0; the values they
        ''' may hold are set by the code that writes them.
        ''' </summary>
        Private m_IncludeReactantVolume As Integer
        Private m_IncludeSolventVolume As Integer
        Private m_IncludeReactantWeight As Integer
        Private m_IncludeSolventWeight As Integer

        ''' <summary>
        ''' Enum values are given explicitly from 0, so the integer behind each label stays fixed
        ''' even if members are reordered.
        ''' </summary>
        Public Enum DensConcWtPerLabelTypes
            density = 0
            concentration = 1
            weight_percent = 2
        End Enum

        Public Enum SolventDensOfSolutionLabelTypes
            solvent_vol = 0
            solution_dens = 1
        End Enum

        Public Enum SolventVolWtLabelTypes
            weight = 0
            volume = 1
        End Enum

        ''' <summary>
        ''' Gives milliliters, liters and gallons the fixed integer codes 0, 1 and 2.
        ''' </summary>
        Public Enum VolumeLabelTypes
            milliliters = 0
            liters = 1
            gallons = 2
        End Enum

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                m_Name = Value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return m_Number
            End Get
            Set(ByVal Value As Integer)
                m_Number = Value
            End Set
        End Property

        ''' <summary>
        ''' Held as Double, while the amount properties below use Single, so copying a molecular
        ''' weight into them loses precision.
        ''' </summary>
        Public Property MolWeight() As Double
            Get
                Return m_MolWeight
            End Get
            Set(ByVal Value As Double)
                m_MolWeight = Value
            End Set
        End Property

        Public Property MolFormula() As String
            Get
                Return m_MolFormula
            End Get
            Set(ByVal Value As String)
                m_MolFormula = Value
            End Set
        End Property

        ''' <summary>
        ''' A second copy of the formula kept as separate text; nothing here keeps it in step with
        ''' MolFormula, so the two must be set together.
        ''' </summary>
        Public Property MolFormulaRTF() As String
            Get
                Return m_MolFormulaRTF
            End Get
            Set(ByVal Value As String)
                m_MolFormulaRTF = Value
            End Set
        End Property

        Public Property Equivalence() As String
            Get
                Return m_Equivalence
            End Get
            Set(ByVal Value As String)
                m_Equivalence = Value
            End Set
        End Property

        Public Property Density() As String
            Get
                Return m_Density
            End Get
            Set(ByVal Value As String)
                m_Density = Value
            End Set
        End Property

        Public Property DensOfSolution() As String
            Get
                Return m_DensOfSolution
            End Get
            Set(ByVal Value As String)
                m_DensOfSolution = Value
            End Set
        End Property

        Public Property SolventName() As String
            Get
                Return m_SolventName
            End Get
            Set(ByVal Value As String)
                m_SolventName = Value
            End Set
        End Property

        Public Property SolventVolWt() As Single
            Get
                Return m_SolventVolWt
            End Get
            Set(ByVal Value As Single)
                m_SolventVolWt = Value
            End Set
        End Property

        ''' <summary>
        ''' BindSolvent and BindToReactant are stored independently; no check here ties the integer
        ''' to the flag or to a position in Reactants.
        ''' </summary>
        Public Property BindSolvent() As Boolean
            Get
                Return m_BindSolvent
            End Get
            Set(ByVal Value As Boolean)
                m_BindSolvent = Value
            End Set
        End Property

        Public Property BindToReactant() As Integer
            Get
                Return m_BindToReactant
            End Get
            Set(ByVal Value As Integer)
                m_BindToReactant = Value
            End Set
        End Property

        Public Property SolventFactor() As Single
            Get
                Return m_SolventFactor
            End Get
            Set(ByVal Value As Single)
                m_SolventFactor = Value
            End Set
        End Property

        Public Property DensConcWtPerLabel() As DensConcWtPerLabelTypes
            Get
                Return m_DensConcWtPerLabel
            End Get
            Set(ByVal Value As DensConcWtPerLabelTypes)
                m_DensConcWtPerLabel = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the other amount properties, this setter accepts any Single, including zero or
        ''' negative values, with no range check.
        ''' </summary>
        Public Property VolumeWtAmount() As Single
            Get
                Return m_VolumeWtAmount
            End Get
            Set(ByVal Value As Single)
                m_VolumeWtAmount = Value
            End Set
        End Property

        Public Property SolventVolWtLabel() As SolventVolWtLabelTypes
            Get
                Return m_SolventVolWtLabel
            End Get
            Set(ByVal Value As SolventVolWtLabelTypes)
                m_SolventVolWtLabel = Value
            End Set
        End Property

        Public Property MolesAmount() As Single
            Get
                Return m_MolesAmount
            End Get
            Set(ByVal Value As Single)
                m_MolesAmount = Value
            End Set
        End Property

        Public Property WeightAmount() As Single
            Get
                Return m_WeightAmount
            End Get
            Set(ByVal Value As Single)
                m_WeightAmount = Value
            End Set
        End Property

        Public Property SolventDensOfSolutionLabel() As SolventDensOfSolutionLabelTypes
            Get
                Return m_SolventDensOfSolutionLabel
            End Get
            Set(ByVal Value As SolventDensOfSolutionLabelTypes)
                m_SolventDensOfSolutionLabel = Value
            End Set
        End Property

        Public Property WeightOfSolutionAmount() As Single
            Get
                Return m_WeightOfSolutionAmount
            End Get
            Set(ByVal Value As Single)
                m_WeightOfSolutionAmount = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain flag; setting it does not change MolWeight or MolFormula.
        ''' </summary>
        Public Property ManualMWInput() As Boolean
            Get
                Return m_ManualMWInput
            End Get
            Set(ByVal Value As Boolean)
                m_ManualMWInput = Value
            End Set
        End Property

        ''' <summary>
        ''' Stores whatever integer is given; with the default of 0, each Include property reads as
        ''' 0 until a caller sets it.
        ''' </summary>
        Public Property IncludeReactantVolume() As Integer
            Get
                Return m_IncludeReactantVolume
            End Get
            Set(ByVal Value As Integer)
                m_IncludeReactantVolume = Value
            End Set
        End Property

        Public Property IncludeSolventVolume() As Integer
            Get
                Return m_IncludeSolventVolume
            End Get
            Set(ByVal Value As Integer)
                m_IncludeSolventVolume = Value
            End Set
        End Property

        Public Property IncludeReactantWeight() As Integer
            Get
                Return m_IncludeReactantWeight
            End Get
            Set(ByVal Value As Integer)
                m_IncludeReactantWeight = Value
            End Set
        End Property

        ''' <summary>
        ''' The last of the four Include settings, stored and returned unchanged like the others.
        ''' </summary>
        Public Property IncludeSolventWeight() As Integer
            Get
                Return m_IncludeSolventWeight
            End Get
            Set(ByVal Value As Integer)
                m_IncludeSolventWeight = Value
            End Set
        End Property

    End Class


End Class
