''' <summary>
''' Asks the print preview for the page to show. PageCount is set before ShowDialog; on OK,
''' PageToGoTo holds the chosen page, counted from 1.
''' </summary>
Public Class GoToPage

    Public Property PageCount() As Integer
        Get
            Return CInt(nudPageToGoTo.Maximum)
        End Get
        Set(ByVal Value As Integer)
            nudPageToGoTo.Maximum = Math.Max(Value, 1)
            lblPageCount.Text = "of " & CStr(Value)
        End Set
    End Property

    Public ReadOnly Property PageToGoTo() As Integer
        Get
            Return CInt(nudPageToGoTo.Value)
        End Get
    End Property

End Class
