''' <summary>
''' Holds one SolutionbyDilutionForm made at construction, exposes it and shows it modally;
''' ManualMWtInput keeps its own flag and copies each assignment into GlobalManualMWtInput.
''' </summary>
Public Class SolutionbyDilutionClass
    Enum DensConcWtPerLabelTypes
        density
        concentration
        weight_percent
    End Enum
    Private m_SolutionByDilutionForm As SolutionbyDilutionForm
    Private m_ManualMWtInput As Boolean

    Public Sub New()
        m_SolutionByDilutionForm = New SolutionbyDilutionForm
    End Sub

    Public ReadOnly Property SolutionByDilutionForm() As SolutionbyDilutionForm
        Get
            SolutionByDilutionForm = m_SolutionByDilutionForm
        End Get
    End Property

    Public Property ManualMWtInput() As Boolean
        Get
            ManualMWtInput = m_ManualMWtInput
        End Get
        Set(ByVal Value As Boolean)
            m_ManualMWtInput = Value
            ' The getter reads only m_ManualMWtInput, so a change made directly to
            ' GlobalManualMWtInput is not seen here.
            GlobalManualMWtInput = Value
        End Set
    End Property

    Public Sub ShowForm()
        ' ShowDialog blocks until the form closes, and every call reuses the same form instance.
        m_SolutionByDilutionForm.ShowDialog()
    End Sub
End Class
