' Formats digits in an attached RichTextBox as smaller, shifted text, and gives any other
' character the box's own font with no offset. SubscriptNumbers judges each character by its
' character code. KeyPressEvent sets the format at the caret for the key just typed.
' ConvertSelectedToSubscript walks a range one character at a time. RTFTextBox must be set before
' either method is called.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Windows.Forms


Public Class FENNODEX201

    Private m_RTFTextBox As RichTextBox
    ''' <summary>
    ''' Pixels passed to SelectionCharOffset, so the default of -4 drops digits four pixels below
    ''' the baseline.
    ''' </summary>
    Private m_SubscriptFontOffset As Int32 = -4
    ''' <summary>
    ''' Point size of the font given to digits.
    ''' </summary>
    Private m_SubscriptFontSize As Int32 = 7

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property RTFTextBox() As RichTextBox
        Get
            Return Me.m_RTFTextBox
        End Get
        Set(ByVal Value As RichTextBox)
            Me.m_RTFTextBox = Value
        End Set
    End Property
    <Category("Subscript Handling"), _
        Description("Affects the vertical position of the text i.e., " & _
        "-values down(subscript) +values up(superscript).")> _
    Public Property SubscriptFontOffset() As Int32
        Get
            Return Me.m_SubscriptFontOffset
        End Get
        Set(ByVal Value As Int32)
            Me.m_SubscriptFontOffset = Value
        End Set
    End Property
    <Category("Subscript Handling"), _
        Description("Subscript or Superscript font size.")> _
    Public Property SubscriptFontSize() As Int32
        Get
            Return Me.m_SubscriptFontSize
        End Get
        Set(ByVal Value As Int32)
            Me.m_SubscriptFontSize = Value
        End Set
    End Property


    Public Sub KeyPressEvent(ByVal e As KeyPressEventArgs)
        SubscriptNumbers(Asc(e.KeyChar))
    End Sub

    Public Sub ConvertSelectedToSubscript( _
    ByVal intSelectionStart As Int32, ByVal intSelectionLength As Int32)

        ' For a start of 3 and a length of 2, positions 3 and 4 are each selected alone, and a
        ' length of 0 runs no pass.
        For SelectionStart As Int32 = intSelectionStart To intSelectionStart + intSelectionLength - 1
            m_RTFTextBox.SelectionStart = SelectionStart
            m_RTFTextBox.SelectionLength = 1
            SubscriptNumbers(Asc(m_RTFTextBox.SelectedText))
        Next
        ' This leaves the caret just past the last processed character with nothing selected.
        m_RTFTextBox.SelectionStart += 1
        m_RTFTextBox.SelectionLength = 0

    End Sub

    Private Sub SubscriptNumbers(ByVal intKeyCharASCValue As Int32)

        ' Codes 48 to 57 are the digits 0 to 9, so only digits get the smaller font and the
        ' offset.
        If 48 <= intKeyCharASCValue And intKeyCharASCValue <= 57 Then
            Using fntSubscript As New Font(m_RTFTextBox.Font.Name, m_SubscriptFontSize)
                m_RTFTextBox.SelectionFont = fntSubscript
            End Using
            m_RTFTextBox.SelectionCharOffset = m_SubscriptFontOffset
        Else
            Using fntNormal As New Font(m_RTFTextBox.Font.Name, m_RTFTextBox.Font.Size)
                m_RTFTextBox.SelectionFont = fntNormal
            End Using
            m_RTFTextBox.SelectionCharOffset = 0
        End If

    End Sub


End Class
