Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel


' The label counterpart of ExpandTextBox: a label showing a molecular weight ("", "Error" or a
' number), with the same overflow marker in its bottom-right corner when the text is wider than
' the label.
Public Class ExpandLabel
    Inherits UserControl


    Public InitializingControl As Boolean
    Public ControlLoading As Boolean
    Private m_TextWidthAdjust As Single = 0


    'Forms Designer calls initialize function
    Public Sub New()
        ' This is true only while InitializeComponent runs.
        InitializingControl = True
        InitializeComponent()
        InitializingControl = False
    End Sub


    'a click on the label itself
    Public Event LabelClick(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub lblLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblLabel.Click
        RaiseEvent LabelClick(Me, e)
    End Sub

    'handle data Indicator Click Event
    Public Event DataIndicator_Click(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub DataIndicatorClick(ByVal sender As Object, ByVal e As EventArgs) Handles picDataIndicator.Click
        ' Clicks are passed on only while the marker is visible.
        If picDataIndicator.Visible Then RaiseEvent DataIndicator_Click(Me, e)
    End Sub

    'handle textchanged event; qualifies indicator visibility
    Public Shadows Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub lblLabel_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblLabel.TextChanged
        'bubble event if anyone is watching
        RaiseEvent TextChanged(Me, e)
        ShowDataIndicator()
    End Sub

    'the marker shows once the measured text width, less TextWidthAdjust per character,
    'reaches the label width
    Private Sub ShowDataIndicator()
        Using gr As Graphics = lblLabel.CreateGraphics
            picDataIndicator.Visible = lblLabel.Width <= _
                gr.MeasureString(lblLabel.Text, lblLabel.Font).Width - m_TextWidthAdjust * lblLabel.Text.Length
        End Using
    End Sub


    <Description("The text contained in the control.")> _
    Public Property TextProp() As String
        Get
            Return lblLabel.Text
        End Get
        Set(ByVal Value As String)
            lblLabel.Text = Value
        End Set
    End Property

    <Browsable(False)> _
    Public Shadows Property Text() As String
        Get
            Return lblLabel.Text
        End Get
        Set(ByVal Value As String)
            lblLabel.Text = Value
        End Set
    End Property

    Public Shadows Property BorderStyle() As BorderStyle
        Get
            Return lblLabel.BorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            lblLabel.BorderStyle = Value
        End Set
    End Property

    Public Shadows Property BackColor() As Color
        Get
            Return lblLabel.BackColor
        End Get
        Set(ByVal Value As Color)
            ' Both the control and the inner label take the colour.
            MyBase.BackColor = Value
            lblLabel.BackColor = Value
        End Set
    End Property

    Public Shadows Property ForeColor() As Color
        Get
            Return lblLabel.ForeColor
        End Get
        Set(ByVal Value As Color)
            MyBase.ForeColor = Value
            lblLabel.ForeColor = Value
        End Set
    End Property

    'holds compensation for error in text length measurment
    <Description("Adjustment necessary to diplay indicator flag correctly " _
    & "due to inaccuarcies in calculating total text width. " _
    & "If the flag appears too soon increase value.")> _
    Public Property TextWidthAdjust() As Single
        Get
            Return m_TextWidthAdjust
        End Get
        Set(ByVal value As Single)
            m_TextWidthAdjust = value
        End Set
    End Property


    'the label always fills the control; the marker sits at its bottom-right corner
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        lblLabel.Size = Me.ClientSize
        picDataIndicator.Location = New Point(lblLabel.Right - picDataIndicator.Width, _
                                              lblLabel.Bottom - picDataIndicator.Height)
        ShowDataIndicator()
    End Sub

    Private Sub ExpandLabel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'account for DataIndicator transparency
        ControlLoading = True
        Dim bm As Bitmap = CType(picDataIndicator.Image, Bitmap)
        bm.MakeTransparent()
        picDataIndicator.Image = bm
        ShowDataIndicator()
        ControlLoading = False
    End Sub

End Class
