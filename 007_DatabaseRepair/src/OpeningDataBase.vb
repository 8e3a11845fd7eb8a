' Displays a wait notice in a form that moves itself to a screen position given by the caller and
' paints its own black frame and message. The caller sets FormText, TopPosition and LeftPosition
' before showing the form, and the text defaults to an opening-database message.
Imports System.Windows.Forms

Public Class OpeningDataBase
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property FormText() As String
        Get
            Return m_FormText
        End Get
        Set(ByVal Value As String)
            m_FormText = Value
        End Set
    End Property
    ''' <summary>
    ''' The paint handler reads this each time, so a value changed while the form is visible appears
    ''' only after the next repaint.
    ''' </summary>
    Private m_FormText As String = "Opening Database - Please Wait"

    Public Property TopPosition() As Integer
        Get
            Return m_TopPosition
        End Get
        Set(ByVal Value As Integer)
            m_TopPosition = Value
        End Set
    End Property
    Private m_TopPosition As Integer
    Public Property LeftPosition() As Integer
        Get
            Return m_LeftPosition
        End Get
        Set(ByVal Value As Integer)
            m_LeftPosition = Value
        End Set
    End Property
    Private m_LeftPosition As Integer
    ''' <summary>
    ''' Both positions default to 0 unless set before the form is shown.
    ''' </summary>
    Private Sub OpeningDataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Top and Left are applied here.
        Me.Top = m_TopPosition
        Me.Left = m_LeftPosition
    End Sub

    ''' <summary>
    ''' Runs on every repaint. The frame is drawn at the form's outer Width and Height, so its right
    ''' and bottom edges can fall beyond the visible client area.
    ''' </summary>
    Private Sub OpeningDataBase_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        Dim pen As New Pen(Color.Black, 5)
        g.DrawRectangle(pen, 0, 0, Me.Width, Me.Height)
        Dim pointFont As New Font(FontFamily.GenericSansSerif, 10)
        Dim fnt As New Font("Arial", 16)
        Dim brush As New SolidBrush(Color.Black)
        g.DrawString(m_FormText, fnt, brush, 50, 50)
        ' Every drawing object made above is disposed before the handler returns, so repeated
        ' repaints do not pile up graphics handles.
        brush.Dispose()
        fnt.Dispose()
        pointFont.Dispose()
        pen.Dispose()
    End Sub
End Class
