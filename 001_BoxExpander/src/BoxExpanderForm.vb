' A dialog that passes its OK and toggle-exponential clicks to subscribers as events, and closes
' itself after OK or Cancel. While the length flag is on, each repaint draws a black bar 3 pixels
' high from BoxLengthRectangle. The bar's X is pinned to the value text box's left edge, and its Y
' and Width come from callers.
Option Strict On

Partial Friend Class BoxExpanderForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Event BoxExpanderFormOK_Click(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ToggleExponential_Click(ByVal sender As Object, ByVal e As EventArgs)

    Private m_Rectangle As New Rectangle
    ''' <summary>
    ''' This public structure field is where callers set Y and Width; Paint overwrites its Height
    ''' and X each time.
    ''' </summary>
    Public BoxLengthRectangle As Rectangle

    Private m_DisplayBoxLengthLabelVisible As Boolean = True

    Public Property DisplayBoxLengthLabelVisible() As Boolean
        Get
            Return m_DisplayBoxLengthLabelVisible
        End Get
        Set(ByVal Value As Boolean)
            m_DisplayBoxLengthLabelVisible = Value
            Me.lbl_LengthOfBox.Visible = Value
        End Set
    End Property

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Subscribers' handlers run before Close, while the form is still open.
        RaiseEvent BoxExpanderFormOK_Click(sender, e)
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub BoxExpanderForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        If m_DisplayBoxLengthLabelVisible = True Then
            Dim aPen As New Pen(System.Drawing.Color.FromArgb(255, 0, 0, 0), 3)
            Dim boxLengthGraphics As Graphics ' used to draw length of box
            boxLengthGraphics = Me.CreateGraphics()

            Me.BoxLengthRectangle.Height = 3
            Me.BoxLengthRectangle.X = Me.txtBoxValue.Left

            boxLengthGraphics.DrawRectangle(aPen, BoxLengthRectangle)
            boxLengthGraphics.Dispose()
            aPen.Dispose()

            ' Visibility is set again here because the flag's default of True never goes through
            ' the property setter.
            Me.lbl_LengthOfBox.Visible = True
        End If

    End Sub

    Public Sub cmdToggleExponential_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToggleExponential.Click
        RaiseEvent ToggleExponential_Click(sender, e)
    End Sub
End Class
