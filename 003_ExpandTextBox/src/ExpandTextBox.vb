Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel


Public Class ExpandTextBox
    Inherits UserControl


    Public InitializingControl As Boolean
    Private m_Text As String
    Private m_BackColor As Color
    Private m_ForeColor As Color
    Private m_SelectionStart As Integer
    Private m_SelectionLength As Integer
    Private m_SelectedText As String
    Private m_TextWidthAdjust As Single = 0
    Private m_MaxLength As Integer
    Private m_DataIndicatorVisible As Boolean


    'Forms Designer calls initialize function
    Public Sub New()
        ' This is true only while InitializeComponent runs.
        InitializingControl = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after InitializeComponent() call.
        InitializingControl = False
    End Sub


    'handle data Indicator Click Event
    Public Event DataIndicator_Click(ByVal sender As Object, ByVal e As EventArgs)
    Public Event DataIndicatorVisibleStatus_Change(ByVal sender As Object, ByVal e As EventArgs)
    Public Sub DataIndicatorClick(ByVal sender As Object, ByVal e As EventArgs) Handles picDataIndicator.Click
        ' Clicks are passed on only while the marker is visible.
        If picDataIndicator.Visible Then RaiseEvent DataIndicator_Click(Me, e)
    End Sub

    'handle textchanged event; qualifies indicator visibility
    Public Shadows Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub txtTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTextBox.TextChanged
        Application.DoEvents()
        'determine if data indicator needs to be shown
        Dim gr As Graphics
        Dim tempDataInidicatorVisible As Boolean
        Dim tempAdjust As Single

        'bubble event if anyone is watching
        RaiseEvent TextChanged(Me, e)

        ' The text is measured with the inner box's own graphics and font, not the user control's.
        gr = txtTextBox.CreateGraphics
        ' The old state is kept before it is recomputed, so the status event below fires only on a
        ' real change.
        tempDataInidicatorVisible = m_DataIndicatorVisible

        'take into account inaccuracies of TextDisplay by multiplying how far 
        'off CreateGraphics method reports Length by a field of the character count.
        'In this situation less characters is better.
        tempAdjust = m_TextWidthAdjust * txtTextBox.TextLength
        ' The marker shows once the measured text width, less TextWidthAdjust per character,
        ' reaches the box width. For example, with an adjust of 0.5 and 20 characters, 10 is taken
        ' off, so text measuring 160 in a 150-wide box just shows it. A larger adjust holds the
        ' marker back longer.
        If txtTextBox.Width <= gr.MeasureString(txtTextBox.Text, txtTextBox.Font).Width - tempAdjust Then
            picDataIndicator.Visible = True
            m_DataIndicatorVisible = True
        Else
            picDataIndicator.Visible = False
            m_DataIndicatorVisible = False
        End If
        gr.Dispose()
        ' Setting the same state again raises nothing. Hosts hear only of shown-to-hidden or
        ' hidden-to-shown.
        If tempDataInidicatorVisible <> m_DataIndicatorVisible Then
            'if data indicator visible status has changed let user know
            RaiseEvent DataIndicatorVisibleStatus_Change(Me, e)
        End If


    End Sub

    'handle Enter event
    Public Shadows Event Enter(ByVal Sender As Object, ByVal e As EventArgs)
    Private Sub txtTextBox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtTextBox.Enter
        RaiseEvent Enter(Me, e)
    End Sub

    'handle Click event
    Public Shadows Event Click(ByVal sender As Object, ByVal e As EventArgs)
    Private Sub txtTextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtTextBox.Click
        RaiseEvent Click(Me, e)
    End Sub

    'expose ExpandTextBox intrinsic attributes and functions
    'to make available to user
    'added to help serialize correctly upon form deployment
    'runtime editing of a datagrid column refactors
    'a textbox named TextBox1 and gives it the new default text, and refactors the 
    'ExpandTextBox under a new name. The datagrid is loaded with the TextBox1 information,
    'not TextBox1.text. This property seems to account for that flaw,
    'and allows the datagrid to display the correct DefaultValue Text instead of 
    'the previous, default "TextBox1" information.  
    <Description("The text contained in the control.")> _
    Public Shadows Property TextProp() As String
        Get
            m_Text = txtTextBox.Text
            Return m_Text
        End Get

        Set(ByVal Value As String)
            m_Text = Value
            txtTextBox.Text = m_Text
        End Set
    End Property


    Public Shadows Property Text() As String
        Get
            m_Text = txtTextBox.Text
            Return m_Text
        End Get

        Set(ByVal Value As String)
            m_Text = Value
            txtTextBox.Text = m_Text
        End Set
    End Property



    Public Shadows Property BackColor() As Color
        Get
            m_BackColor = txtTextBox.BackColor
            Return m_BackColor
        End Get

        Set(ByVal Value As Color)
            m_BackColor = Value
            ' Both the control and the inner box take the colour, so no other colour shows around
            ' the box.
            MyBase.BackColor = value
            txtTextBox.BackColor = Value
        End Set
    End Property
    Public Shadows Property ForeColor() As Color
        Get
            m_ForeColor = txtTextBox.ForeColor
            Return m_ForeColor
        End Get

        Set(ByVal Value As Color)
            m_ForeColor = Value
            MyBase.ForeColor = Value
            txtTextBox.ForeColor = Value
        End Set
    End Property
    <Browsable(False)> Public Shadows Property SelectionStart() As Integer
        Get
            m_SelectionStart = txtTextBox.SelectionStart
            Return m_SelectionStart
        End Get

        Set(ByVal Value As Integer)
            m_SelectionStart = Value
            txtTextBox.SelectionStart = Value
        End Set
    End Property
    <Browsable(False)> Public Shadows Property SelectionLength() As Integer
        Get
            m_SelectionLength = txtTextBox.SelectionLength
            Return m_SelectionLength
        End Get

        Set(ByVal Value As Integer)
            m_SelectionLength = Value
            txtTextBox.SelectionLength = Value
        End Set
    End Property
    <Browsable(False)> Public Shadows Property SelectedText() As String
        ' Added to help correct serialization along the lines
        ' of the solution found for the Text property.
        Get
            m_SelectedText = txtTextBox.SelectedText
            Return m_SelectedText
        End Get

        Set(ByVal Value As String)
            m_SelectedText = Value

            'Added these two lines b/c when the Microsoft serialization kicks in,
            'the Value can be Nothing.  Setting Nothing to the txtTextBox.SelectedText
            'throws an exception.
            If Value Is Nothing Then Value = ""
            If txtTextBox.SelectedText Is Nothing Then Exit Property

            txtTextBox.SelectedText = Value

        End Set
    End Property

    'control's public properties of its own
    'holds compensation for error in texbox length measurment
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


    'maximum number of characters the box will accept
    <Description("Maximum number of charaters the box will accept.")> _
    Public Shadows Property MaxLength() As Integer
        Get
            Return m_MaxLength
        End Get
        Set(ByVal value As Integer)
            m_MaxLength = value
            ' The inner box enforces the limit. The getter returns the stored value, which stays 0
            ' until this is set.
            txtTextBox.MaxLength = value
        End Set
    End Property

    'used to expose data indicator state
    Public Shadows Property DataIndicatorVisible() As Boolean
        Get
            Return m_DataIndicatorVisible
        End Get
        Set(ByVal Value As Boolean)
            ' This only stores the flag. The picture is not shown or hidden here, and the next
            ' text change overwrites the value.
            m_DataIndicatorVisible = Value
        End Set
    End Property


    'select all text
    Public Sub SelectAll()
        txtTextBox.SelectAll()
    End Sub


    'exact size of text box always prevails
    Protected Overrides Sub onresize(ByVal e As System.EventArgs)
        'set textbox to size of control
        txtTextBox.Width = Me.Width
        ' The control's height follows the inner box, so a resize can change width only. Setting
        ' Height here resizes again, and that pass finds the height already equal.
        Me.Height = txtTextBox.Height
        'set indicator to display at right-bottom corner
        Dim NewPicLocation As Drawing.Point
        ' This keeps the marker in the bottom-right corner. A 150x20 box with a 7x7 marker puts it
        ' at (143, 13).
        NewPicLocation.X = txtTextBox.Left + txtTextBox.Width - picDataIndicator.Width
        NewPicLocation.Y = txtTextBox.Top + txtTextBox.Height - picDataIndicator.Height
        picDataIndicator.Location = NewPicLocation
        MyBase.OnResize(e)

    End Sub
    ''' <summary>
    ''' A ForeColor change on the control itself, such as one taken from the parent, is copied to
    ''' the inner box.
    ''' </summary>
    Protected Overrides Sub onforecolorchanged(ByVal e As System.EventArgs)
        txtTextBox.ForeColor = MyBase.ForeColor
        MyBase.OnForeColorChanged(e)
    End Sub
    Public ControlLoading As Boolean
    Private Sub ExpBoxCtrl_Load(ByVal sender As Object, _
    ByVal e As EventArgs) Handles MyBase.Load
        'account for DataIndicator transparency
        ControlLoading = True
        Dim bm As Bitmap
        ' The image's transparent colour is applied at load so the marker's background does not
        ' cover the text box.
        bm = picDataIndicator.Image
        bm.MakeTransparent()
        picDataIndicator.Image = bm
        ' Placed again: a form scaling the box to its font moves the marker after onresize has run.
        onresize(e)
        ' Runs the width check once at load so the marker matches any text set before the form is
        ' shown. This also raises TextChanged to the host.
        txtTextBox_TextChanged(Me, e)
        ControlLoading = False


    End Sub

End Class
