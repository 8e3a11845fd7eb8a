' Wraps one SolutionFromScratchForm created in the constructor and exposes it read-only, so every
' ShowForm call reopens that same form instance.
#Region "Imports statements"

#End Region

Public Class SolutionFromScratchClass
    Private m_SolutionFromScratchForm As SolutionFromScratchForm

#Region "Properties"
    ReadOnly Property SolutionFromScratchForm() As SolutionFromScratchForm
        Get
            Return Me.m_SolutionFromScratchForm
        End Get
    End Property
#End Region

#Region "Constructor"
    Public Sub New()

        Me.m_SolutionFromScratchForm = New SolutionFromScratchForm

    End Sub
#End Region

#Region "Public methods"
    Sub ShowForm()
        ' ShowDialog opens the form modally and blocks until the user closes it.
        Me.m_SolutionFromScratchForm.ShowDialog()
    End Sub
#End Region

End Class
