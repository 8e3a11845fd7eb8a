Option Strict On

''' <summary>
''' Opens a BoxExpanderForm for a box of the caller's form and hands the edited value back
''' through BoxExpanderFormOK_Click. SenderObject and InputBoxType are kept after ShowForm
''' returns, so the OK handler can still read them.
''' </summary>
Public Class BoxExpander

    Public Enum BoxType
        ScriptTextBox
        ApplicationLauncher
        NameBox
        DensityBox
        SolventsBox
        EquipmentBox
        ReactionSchemeBox
        NotesBox
        CopyrightBox
        ProtocolBox
        ReferencesBox
        BaseBox
    End Enum

    Public Enum FormType
        OpeningFormBase
        OtherForm
    End Enum

    Public Event BoxExpanderFormOK_Click(ByVal sender As Object, ByVal e As EventArgs)

    Private m_InputBoxType As BoxType
    Private m_InputValue As String = ""
    Private m_SenderObject As Object
    Private m_SenderFormType As FormType
    Private m_OutputValue As String = ""
    Private WithEvents m_Form As BoxExpanderForm

    Public Property InputBoxType() As BoxType
        Get
            Return m_InputBoxType
        End Get
        Set(ByVal Value As BoxType)
            m_InputBoxType = Value
        End Set
    End Property

    Public Property InputValue() As String
        Get
            Return m_InputValue
        End Get
        Set(ByVal Value As String)
            m_InputValue = Value
        End Set
    End Property

    Public Property SenderObject() As Object
        Get
            Return m_SenderObject
        End Get
        Set(ByVal Value As Object)
            m_SenderObject = Value
        End Set
    End Property

    Public Property SenderFormType() As FormType
        Get
            Return m_SenderFormType
        End Get
        Set(ByVal Value As FormType)
            m_SenderFormType = Value
        End Set
    End Property

    Public ReadOnly Property OutputValue() As String
        Get
            Return m_OutputValue
        End Get
    End Property

    ''' <summary>
    ''' Show is modeless, so ShowForm returns at once and the edited value arrives later through
    ''' BoxExpanderFormOK_Click. Each call makes a new form, and assigning it to the WithEvents
    ''' field unhooks the earlier form, so only the latest form's OK is handled.
    ''' </summary>
    Public Sub ShowForm()
        m_Form = New BoxExpanderForm()
        m_Form.lblBoxExpanded.Text = m_InputBoxType.ToString()
        ' ScriptTextBox is the only type that uses the RTF editor, so InputValue must then hold
        ' RTF text; every other type edits plain text.
        If m_InputBoxType = BoxType.ScriptTextBox Then
            m_Form.stbBoxValue.RTF = m_InputValue
            m_Form.stbBoxValue.Visible = True
            m_Form.txtBoxValue.Visible = False
        Else
            m_Form.txtBoxValue.Text = m_InputValue
            m_Form.txtBoxValue.Visible = True
            m_Form.stbBoxValue.Visible = False
        End If
        ' The rectangle takes the calling control's width only when the sender is a Control;
        ' otherwise its width and position stay as the form's design set them. Its Y is measured
        ' from the plain text box even when that box is hidden, so a Bottom of 200 puts the
        ' rectangle at 208.
        Dim SenderControl As Control = TryCast(m_SenderObject, Control)
        If SenderControl IsNot Nothing Then
            m_Form.BoxLengthRectangle.Width = SenderControl.Width
            m_Form.BoxLengthRectangle.Y = m_Form.txtBoxValue.Bottom + 8
        End If
        m_Form.Show()
    End Sub

    Private Sub m_Form_BoxExpanderFormOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Form.BoxExpanderFormOK_Click
        ' The same InputBoxType test as in ShowForm picks the visible editor, so changing
        ' InputBoxType between ShowForm and OK would read the hidden box.
        If m_InputBoxType = BoxType.ScriptTextBox Then
            m_OutputValue = m_Form.stbBoxValue.RTF
        Else
            m_OutputValue = m_Form.txtBoxValue.Text
        End If
        ' OutputValue is already set when this is raised. The form's own sender and arguments are
        ' passed on, so handlers get the form's sender rather than this BoxExpander.
        RaiseEvent BoxExpanderFormOK_Click(sender, e)
    End Sub

End Class
