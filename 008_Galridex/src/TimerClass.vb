''' <summary>
''' One-shot timer that closes the open message forms (OptionalMessages) once its interval has
''' passed.
''' </summary>
Public Class TimerClass

    Private WithEvents m_Timer As New Timer

    Public Sub New(ByVal Interval As Integer)
        m_Timer.Interval = Interval
    End Sub

    Public Sub StartTimer()
        m_Timer.Start()
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        m_Timer.Stop()
        For Each MessageForm As OptionalMessages In Application.OpenForms.OfType(Of OptionalMessages)().ToList()
            MessageForm.Close()
        Next
        m_Timer.Dispose()
    End Sub

End Class
