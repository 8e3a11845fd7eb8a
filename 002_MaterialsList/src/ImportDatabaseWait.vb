''' <summary>
''' Shows a waiting message while records are imported. On every paint it draws a 5-pixel black
''' border sized to the form's width and height, then draws the stored caption in 16-point Arial at
''' (50, 50). Setting FormText does not repaint, so a new caption appears only at the next paint.
''' </summary>
Public Class ImportDatabaseWait
    Dim m_FormText As String = "Importing Records - Please Wait"

    Public Property FormText() As String
        Get
            Return m_FormText
        End Get
        Set(ByVal Value As String)
            m_FormText = Value
        End Set
    End Property
    Private Sub OpeningDataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub OpeningDataBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim oGraphic As Graphics = e.Graphics
        Dim oPen As New Pen(Color.Black, 5)
        oGraphic.DrawRectangle(oPen, 0, 0, Me.Width, Me.Height)
        oPen.Dispose()

        'Create font and brush.
        Dim drawFont As New Font(FontFamily.GenericSansSerif, 10)
        Dim drawFont1 As New Font("Arial", 16)

        Dim drawBrush As New SolidBrush(Color.Black)

        oGraphic.DrawString(m_FormText, drawFont1, drawBrush, 50, 50)
        drawBrush.Dispose()
        drawFont1.Dispose()
        drawFont.Dispose()
    End Sub

End Class
