Public Class ScriptTextBox
    'This control's default methods and new Enable feature support script in Text propert settings in the regular and RTF textboxes of this control.
    '**********************************************************************************************************************************************
    'to make the Text property work at design time we need an attribute but be tricky as att must be on both set and get and need to work with .Text as 
    'well as .TextProp so make .Text look like TextProp such that control serialized (in .designer.vb) will say TextProp i.e.,Me.ScriptTextBox.TextProp 
    'so .Text will work in the ide .designer.vb file and and.TextProp will work as well due to similarity, but on runtime if all string reading/writing
    'is done from .Text (not propper for ide)(or not the .TextProp) then TextProp's att, should get written to control as .Text as it ignores the 
    'untrusted .Text...............Confused ? well so am I but it seem to somehow work out with more testing the logic evolved, just in flux.....
    '
    Dim m_Text As String
    Dim m_RTFText As String
    Dim m_BackColor As System.Drawing.Color = Drawing.Color.White
    Dim m_ForeColor As System.Drawing.Color = Drawing.Color.Black
    Dim m_SelectionStart As Integer
    Dim m_SelectionLength As Integer
    Dim m_SelectedText As String
    Dim m_EnableSubscripts As Boolean = True
    Dim m_SelectionCharOffset As Integer
    Dim m_SelectionFontSize As Single = 8.25
    ''' <summary>
    ''' RichTextBox.SelectionCharOffset is an Integer in pixels, and negative values lower the text.
    ''' </summary>
    Dim m_SubscriptFontOffset As Integer = -4   'this can only be an Integer charcter value
    Dim m_SubscriptFontSize As Single = 7
    Dim m_SubscriptWidthAdjust As Single = 0.8
    Dim m_MaxLength As Integer = Integer.MaxValue
    Dim m_ReadOnlyText As Boolean = False
    Dim m_DataIndicatorVisible As Boolean

    '*********************************************************

    Public Event DataIndicator_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event DataIndicatorVisibleStatus_Change(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event GotFocusSTB(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Shadows Event Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim m_ControlOrAltKeyDown As Boolean
    Dim m_TextBeingPasted As Boolean = False
    ''' <summary>
    ''' This becomes False once InitializeComponent has finished in the constructor.
    ''' </summary>
    Public InitializingControl As Boolean = True
    'this is code added, annoying but needed to make the control display ok. mannual additional code that
    'the auto designer wouldnt do in designmode........
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializingControl = False

    End Sub
    ''' <summary>
    ''' The designer writes TextProp into the form file only when it differs from this DefaultValue
    ''' string.
    ''' </summary>
    <ComponentModel.Description("The text contained in the control."), ComponentModel.DefaultValue("SubscriptTextBox")> Public Property TextProp() As String
        Get
            m_Text = Me.txtTextBox.Text
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
            txtTextBox.Text = m_Text
        End Set
    End Property

    ''' <summary>
    ''' Text and TextProp read and write the same inner box, and m_Text is only a copy refreshed on
    ''' each access.
    ''' </summary>
    Public Property Text() As String
        Get
            m_Text = Me.txtTextBox.Text
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
            txtTextBox.Text = m_Text
        End Set
    End Property

    'Added code to supply RTF
    Public Property RTF() As String
        Get
            m_RTFText = Me.txtTextBox.Rtf
            Return m_RTFText
        End Get
        Set(ByVal Value As String)
            m_RTFText = Value
            ' The final paragraph end is left out: a one-line box shows the formula only (Mono shows the
            ' end as a glyph).
            txtTextBox.Rtf = If(m_RTFText Is Nothing, m_RTFText, System.Text.RegularExpressions.Regex.Replace(m_RTFText, "\\par\b(?=[^\\]*$)", ""))
            ' The caret is placed again after the load: Mono's RichTextBox keeps the selection anchor on a line of the
            ' replaced text, and a click then selected from it and failed the paint (IndexOutOfRangeException).
            txtTextBox.Select(txtTextBox.TextLength, 0)
        End Set
    End Property
    ''' <summary>
    ''' The setter colours both the container and the inner box, and the getter reports the inner
    ''' box.
    ''' </summary>
    Public Overloads Property BackColor() As System.Drawing.Color
        Get
            m_BackColor = txtTextBox.BackColor
            Return m_BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_BackColor = Value
            MyBase.BackColor = Value
            txtTextBox.BackColor = Value
        End Set
    End Property
    Public Overloads Property ForeColor() As System.Drawing.Color
        Get
            m_ForeColor = txtTextBox.ForeColor
            Return m_ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            m_ForeColor = Value
            MyBase.ForeColor = Value
            txtTextBox.ForeColor = Value
        End Set
    End Property

    <ComponentModel.Browsable(False)> Public Property SelectionStart() As Integer
        Get
            m_SelectionStart = txtTextBox.SelectionStart
            Return m_SelectionStart
        End Get
        Set(ByVal Value As Integer)
            m_SelectionStart = Value
            txtTextBox.SelectionStart = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> Public Property SelectionLength() As Integer
        Get
            m_SelectionLength = txtTextBox.SelectionLength
            Return m_SelectionLength
        End Get
        Set(ByVal Value As Integer)
            m_SelectionLength = Value
            Me.txtTextBox.SelectionLength = Value
        End Set
    End Property
    <ComponentModel.Browsable(False)> Public Property SelectedText() As String
        Get
            m_SelectedText = txtTextBox.SelectedText
            Return m_SelectedText
        End Get
        Set(ByVal value As String)
            m_SelectedText = value
            ' Nothing is passed to the inner box as an empty string.
            If value Is Nothing Then value = ""
            txtTextBox.SelectedText = value
        End Set
    End Property
    '********************** these propperties added for script handling ***************************
    '
    '*************************************************************************************************
    <ComponentModel.Category("Subscript Handling"), ComponentModel.Description("Enables subscripted numbers for molecular formula presentation format.")> _
    Public Property EnableSubscripts() As Boolean
        Get
            Return m_EnableSubscripts
        End Get
        Set(ByVal value As Boolean)
            m_EnableSubscripts = value
        End Set
    End Property
    <ComponentModel.Category("Subscript Handling"), ComponentModel.Description("the amount the text is lowered to create a subscript.")> _
    Public Property SelectionCharOffset() As Integer
        Get
            m_SelectionCharOffset = txtTextBox.SelectionCharOffset
            Return m_SelectionCharOffset
        End Get
        Set(ByVal value As Integer)
            m_SelectionCharOffset = value
            Me.txtTextBox.SelectionCharOffset = value
        End Set
    End Property
    <ComponentModel.Browsable(False)> Public Property SelectionFontSize() As Single
        Get
            ' This returns the last value set here, not the font at the current selection.
            Return m_SelectionFontSize
        End Get
        Set(ByVal Value As Single)
            ' A size of zero falls back to 9.75. The new font keeps only the box's font name, not
            ' its style.
            If Value = 0 Then
                Value = 9.75
            End If
            m_SelectionFontSize = Value
            txtTextBox.SelectionFont = New Drawing.Font(Me.txtTextBox.Font.Name, m_SelectionFontSize)
        End Set
    End Property
    <ComponentModel.Category("Subscript Handling"), ComponentModel.Description("Affects the vertical position of the text i.e., -values down(subscript) +values up(superscript).")> _
    Public Property SubscriptFontOffset() As Integer
        Get
            Return m_SubscriptFontOffset
        End Get
        Set(ByVal value As Integer)
            m_SubscriptFontOffset = value
        End Set
    End Property
    <ComponentModel.Category("Subscript Handling"), ComponentModel.Description("Subscript or Superscript font size.")> _
    Public Property SubscriptFontSize() As Single
        Get
            Return m_SubscriptFontSize
        End Get
        Set(ByVal value As Single)
            m_SubscriptFontSize = value
        End Set
    End Property
    <ComponentModel.Category("Subscript Handling"), ComponentModel.Description("Adjustment necessary to diplay indicator flag correctly due to script font being smaller. If the flag appears too soon increase value.")> _
    Public Property SubscriptWidthAdjust() As Single
        Get
            Return m_SubscriptWidthAdjust
        End Get
        Set(ByVal value As Single)
            m_SubscriptWidthAdjust = value
        End Set
    End Property
    '*********************************************************************************************
    <ComponentModel.Description("Maximum number of charaters the box will accept.")> _
    Public Property MaxLength() As Integer
        Get
            Return m_MaxLength
        End Get
        Set(ByVal value As Integer)
            m_MaxLength = value
            txtTextBox.MaxLength = m_MaxLength
        End Set
    End Property
    '________________________________________________________________________
    <ComponentModel.Description("Returns/sets a value indicating whether the contents in the ScriptTextBox control can be edited.")> _
    Public Property ReadOnlyText() As Boolean
        Get
            Return m_ReadOnlyText
        End Get
        Set(ByVal value As Boolean)
            m_ReadOnlyText = value
            txtTextBox.ReadOnly = m_ReadOnlyText
        End Set
    End Property
    Public Property DataIndicatorVisible() As Boolean
        Get
            Return m_DataIndicatorVisible
        End Get
        Set(ByVal Value As Boolean)
            m_DataIndicatorVisible = Value
        End Set
    End Property

    Public Sub DataIndicatorClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDataIndicator.Click
        ' Clicks are forwarded only while the flag is visible.
        If Me.picDataIndicator.Visible = False Then
            Exit Sub
        Else
            RaiseEvent DataIndicator_Click(Me, e)
        End If
    End Sub

    Private Sub txtTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextBox.GotFocus
        RaiseEvent GotFocusSTB(Me, e)
    End Sub

    Private Sub txtTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextBox.TextChanged
        Dim MyGraphics As System.Drawing.Graphics
        ' DoEvents lets pending window messages run before measuring, so other handlers can run in
        ' the middle of this one.
        System.Windows.Forms.Application.DoEvents()
        Dim DataIndicatorAdjustVisGoneWidth As Single
        Dim dimTextBoxWidth As Single
        Dim DataIndicatorVisibleStatus As Boolean
        ' TextChanged is raised before the flag is recomputed, so handlers still see the previous
        ' DataIndicatorVisible value.
        RaiseEvent TextChanged(Me, e)
        MyGraphics = txtTextBox.CreateGraphics()
        ' m_SubscriptWidthAdjust is taken off once per character because the text is measured at
        ' full font size while digits are drawn smaller. For example, 20 characters at 0.8
        ' subtract 16 pixels before the result is compared with the box width.
        DataIndicatorAdjustVisGoneWidth = m_SubscriptWidthAdjust * txtTextBox.TextLength
        ' The old state is captured before it is recomputed, so DataIndicatorVisibleStatus_Change
        ' fires only when visibility actually flips.
        DataIndicatorVisibleStatus = m_DataIndicatorVisible
        dimTextBoxWidth = MyGraphics.MeasureString(txtTextBox.Text, txtTextBox.Font).Width
        MyGraphics.Dispose()
        ' The flag shows only when the box is no wider than the adjusted text width. A larger
        ' m_SubscriptWidthAdjust therefore delays the flag.
        If txtTextBox.Width <= dimTextBoxWidth - DataIndicatorAdjustVisGoneWidth Then
            picDataIndicator.Visible = True
            m_DataIndicatorVisible = True
        Else
            Me.picDataIndicator.Visible = False
            m_DataIndicatorVisible = False
        End If
        If Not DataIndicatorVisibleStatus = m_DataIndicatorVisible Then
            RaiseEvent DataIndicatorVisibleStatus_Change(Me, e)
        End If
    End Sub

    Private Sub txtTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextBox.Leave
        RaiseEvent Leave(Me, e)
    End Sub

    Private Sub txtTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTextBox.KeyDown
        ' This is updated only on KeyDown, so it reflects the modifiers of the most recent key
        ' pressed.
        If e.Control = True Or e.Alt = True Then
            m_ControlOrAltKeyDown = True
        Else
            m_ControlOrAltKeyDown = False
        End If
        ' BackSpace and Delete remove a selected character: Mono's RichTextBox, deleting at a caret that
        ' stands on an empty format run (left by a subscript), keeps stale runs that fail the next paint.
        If e.KeyCode = Keys.Back And txtTextBox.SelectionLength = 0 And txtTextBox.SelectionStart > 0 Then txtTextBox.Select(txtTextBox.SelectionStart - 1, 1)
        If e.KeyCode = Keys.Delete And txtTextBox.SelectionLength = 0 Then txtTextBox.SelectionLength = 1
    End Sub
    Private Sub txtTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTextBox.KeyPress
        ' KeyPress runs before the character is inserted, so the formatting set here applies to
        ' the incoming character.
        SubscriptNumbers(Asc(e.KeyChar), txtTextBox)
    End Sub

    Public Sub TextPasted(ByVal intSelectionStart As Integer, ByVal intSelectionLength As Integer)
        ' Setting this flag makes SubscriptNumbers ignore the Ctrl key that is still held from the
        ' paste keystroke. Callers pass the start and length of the pasted range.
        m_TextBeingPasted = True    'dont let the key press sub respond to this since we have to process it momentarily when control/v pressed before incoming text arrives.
        ConvertSelectedToSubscript(intSelectionStart, intSelectionLength, txtTextBox)
        m_TextBeingPasted = False
    End Sub

    Private Sub txtTextBox_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextBox.SelectionChanged
        m_SelectionLength = txtTextBox.SelectionLength
        m_SelectionStart = txtTextBox.SelectionStart
        m_SelectedText = txtTextBox.SelectedText
    End Sub

    Public Sub ConvertSelectedToSubscript(ByVal intSelectionStart As Integer, ByVal intSelectionLength As Integer, ByVal RTFBox As System.Windows.Forms.RichTextBox)
        Dim intStarter As Integer = intSelectionStart              'start the counter at the 1st char pasted
        Dim intCounter As Integer = intSelectionStart + intSelectionLength - 1  'count to one before the end of the paste amount
        Dim intPosition As Integer
        ' Characters are formatted one at a time. A length of zero or less skips the loop.
        For intPosition = intStarter To intCounter
            RTFBox.SelectionStart = intPosition
            RTFBox.SelectionLength = 1
            ' Asc takes the first character of the one-character selection.
            SubscriptNumbers(Asc(RTFBox.SelectedText), RTFBox)
        Next
        ' When RTFBox is txtTextBox, the caret ends just after the range: start 3 and length 4
        ' format positions 3 to 6 and leave the caret at 7.
        If intSelectionLength > 0 Then txtTextBox.SelectionStart += 1
        txtTextBox.SelectionLength = 0
    End Sub
    Private Sub SubscriptNumbers(ByVal intKeyCharASCValue As Integer, ByVal RTFBox As System.Windows.Forms.RichTextBox)
        If m_EnableSubscripts = False Then Exit Sub
        ' While Ctrl or Alt is down, typed keys keep their formatting, except during TextPasted
        ' and except code 122.
        If m_ControlOrAltKeyDown = True And m_TextBeingPasted = False And intKeyCharASCValue <> 122 Then Exit Sub
        'the RTF presentation allows selection of text break points not available in the regular textbox.
        If 48 <= intKeyCharASCValue And intKeyCharASCValue <= 57 Then
            ' Character codes 48 to 57 are the digits 0 to 9. With no text selected, this sets the
            ' format the next typed character takes.
            RTFBox.SelectionFont = New Drawing.Font(RTFBox.Font.Name, m_SubscriptFontSize)
            RTFBox.SelectionCharOffset = m_SubscriptFontOffset
        Else
            ' Every non-digit resets to the box's own size and zero offset, so a letter typed
            ' after a digit does not inherit the subscript.
            RTFBox.SelectionFont = New Drawing.Font(RTFBox.Font.Name, txtTextBox.Font.Size)
            RTFBox.SelectionCharOffset = 0
        End If
    End Sub

    Public Shadows Event Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub txtTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTextBox.Click
        RaiseEvent Click(Me, e)
    End Sub

    Public Sub SelectAll()
        txtTextBox.SelectAll()
    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        Dim DataIndicatorLocation As Point

        ' The control's height always follows the inner box, so it cannot be resized taller or
        ' shorter than txtTextBox. Only its width follows the control.
        Me.Height = txtTextBox.Height
        txtTextBox.Width = Me.Width
        ' The flag is pinned to the bottom-right corner. With the 128x24 box and the 7x7 image it
        ' lands at 121,17, replacing the designer location.
        DataIndicatorLocation.X = txtTextBox.Left + txtTextBox.Width - Me.picDataIndicator.Width
        DataIndicatorLocation.Y = txtTextBox.Top + txtTextBox.Height - Me.picDataIndicator.Height
        Me.picDataIndicator.Location = DataIndicatorLocation
        ' A width change can change whether the text overflows, so the flag is re-evaluated.
        txtTextBox_TextChanged(txtTextBox, e)
        MyBase.OnResize(e)
    End Sub

    ''' <summary>
    ''' This keeps the inner box's ForeColor matching the base ForeColor.
    ''' </summary>
    Protected Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        txtTextBox.ForeColor = MyBase.ForeColor
    End Sub
    Public ControlLoading As Boolean
    Private Sub SubscriptTextBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This is True only while the Load handler runs.
        ControlLoading = True
        Dim MyBitMap As Bitmap
        MyBitMap = Me.picDataIndicator.Image
        ' The image is made transparent once at load, so the white control background shows around
        ' the flag.
        MyBitMap.MakeTransparent()
        Me.picDataIndicator.Image = MyBitMap
        ' This places the flag again (a form scaling the box to its font moves it after OnResize has
        ' run) and sets its initial state for whatever text is present at load.
        OnResize(e)
        ControlLoading = False
    End Sub

End Class
