' Stand-in for TX Text Control's TextControl (TXTextControl.TextControl), the third-party word
' processor the program writes its experimental procedure and print header/footer in, which can't
' be had here: a WinForms RichTextBox with the members the program calls. Load and Save take the
' document as RTF or plain text; Selection, InputPosition, TextFields, Images and Tables work on
' the box's own text. A text field is a marked range of the text (see TextField) that follows
' every edit; in saved RTF each one is wrapped in the ignorable destinations
' {\*\txfield <ID> <Name>} ... {\*\txfieldend}, which other RTF readers skip, so a plain
' RichTextBox shows the field's text as ordinary text.
Imports System.Text.RegularExpressions

Public Class TextControl
    Inherits RichTextBox

    ' While saving and loading, field n's start is marked in the text by "#TXF<n>#" and its end by
    ' "#TXE#"; in the RTF these stand for the field destinations.
    Private Shared ReadOnly MarkPattern As New Regex("#TXF(\d+)#|#TXE#")
    Private Shared ReadOnly FieldDataPattern As New Regex("\{\\\*\\txfield (-?\d+) ([^}]*)\}|\{\\\*\\txfieldend\}")
    Private Shared ReadOnly ClosingPar As New Regex("\\par\s*(\}\s*)+$")
    Private Shared m_ClosingParAddsLine As Boolean?

    Private m_TextFields As TextFieldCollection
    Private m_Selection As Selection
    Private m_Images As ImageCollection
    Private m_Tables As TableCollection
    ' The text as it stood after the last change, to find what an edit by the user changed.
    Private m_LastText As String = ""
    Private m_Busy As Boolean

    Public Sub New()
        m_TextFields = New TextFieldCollection(Me)
        m_Selection = New Selection(Me)
        m_Images = New ImageCollection(Me)
        m_Tables = New TableCollection(Me)
    End Sub

    Public ReadOnly Property TextFields As TextFieldCollection
        Get
            Return m_TextFields
        End Get
    End Property

    Public ReadOnly Property Selection As Selection
        Get
            Return m_Selection
        End Get
    End Property

    Public ReadOnly Property Images As ImageCollection
        Get
            Return m_Images
        End Get
    End Property

    Public ReadOnly Property Tables As TableCollection
        Get
            Return m_Tables
        End Get
    End Property

    ''' <summary>The current text input position (the caret).</summary>
    Public ReadOnly Property InputPosition As InputPosition
        Get
            Return New InputPosition(SelectionStart)
        End Get
    End Property

    ''' <summary>
    ''' Replaces the whole document with the given RTF or plain text. The fields saved in RTF by
    ''' Save come back as TextFields; the fields held before are dropped.
    ''' </summary>
    Public Overloads Sub Load(ByVal stringData As String, ByVal stringStreamType As StringStreamType)
        m_TextFields.DetachAll()
        m_Busy = True
        Try
            If stringStreamType = StringStreamType.PlainText Then
                MyBase.Text = stringData
            Else
                Dim loaded As New List(Of TextField)
                Dim marked As String = FieldDataPattern.Replace(stringData,
                    Function(m As Match) As String
                        If Not m.Groups(1).Success Then Return "#TXE#"
                        loaded.Add(New TextField With {.ID = CInt(m.Groups(1).Value),
                                                       .Name = Uri.UnescapeDataString(m.Groups(2).Value)})
                        Return "#TXF" & CStr(loaded.Count - 1) & "#"
                    End Function)
                SetRtf(Me, marked)
                TakeFieldMarks(loaded)
            End If
            [Select](0, 0)
        Finally
            m_Busy = False
            m_LastText = MyBase.Text
        End Try
    End Sub

    ''' <summary>Writes the whole document into stringData as RTF (with its fields) or plain text.</summary>
    Public Overloads Sub Save(ByRef stringData As String, ByVal stringStreamType As StringStreamType)
        If stringStreamType = StringStreamType.PlainText Then
            stringData = MyBase.Text
            Return
        End If
        stringData = RtfWithFields()
    End Sub

    Private Function RtfWithFields() As String
        Dim fields As List(Of TextField) = m_TextFields.Items
        If fields.Count = 0 Then Return ClosedRtf(Me)
        ' The marks go into a copy, last field first so the earlier positions stay right.
        Using copy As New RichTextBox
            SetRtf(copy, ClosedRtf(Me))
            For i As Integer = fields.Count - 1 To 0 Step -1
                copy.Select(fields(i).m_Start + fields(i).m_Length, 0)
                copy.SelectedText = "#TXE#"
                copy.Select(fields(i).m_Start, 0)
                copy.SelectedText = "#TXF" & CStr(i) & "#"
            Next
            Return MarkPattern.Replace(ClosedRtf(copy),
                Function(m As Match) As String
                    If Not m.Groups(1).Success Then Return "{\*\txfieldend}"
                    Dim field As TextField = fields(CInt(m.Groups(1).Value))
                    Return "{\*\txfield " & CStr(field.ID) & " " & Uri.EscapeDataString(field.Name) & "}"
                End Function)
        End Using
    End Function

    ' Makes fields of the marks Load put into the text, then takes the marks out.
    Private Sub TakeFieldMarks(ByVal loaded As List(Of TextField))
        Dim marks As MatchCollection = MarkPattern.Matches(MyBase.Text)
        Dim markLengths As Integer = 0
        Dim open As TextField = Nothing
        For Each mark As Match In marks
            Dim position As Integer = mark.Index - markLengths
            If mark.Groups(1).Success Then
                open = loaded(CInt(mark.Groups(1).Value))
                open.m_Start = position
            ElseIf open IsNot Nothing Then
                open.m_Length = position - open.m_Start
                open.m_Owner = Me
                m_TextFields.Items.Add(open)
                open = Nothing
            End If
            markLengths += mark.Length
        Next
        For i As Integer = marks.Count - 1 To 0 Step -1
            [Select](marks(i).Index, marks(i).Length)
            SelectedText = ""
        Next
    End Sub

    Private Shared Sub SetRtf(ByVal box As RichTextBox, ByVal rtf As String)
        box.Rtf = rtf
        ' RichEdit takes the closing \par of a document as its last paragraph mark; Mono's
        ' RichTextBox makes one more empty line of it, so every save and load would add a line.
        If ClosingParAddsLine() AndAlso ClosingPar.IsMatch(rtf) AndAlso box.Text.EndsWith(vbLf) Then
            box.Select(box.TextLength - 1, 1)
            box.SelectedText = ""
        End If
    End Sub

    ' The box's RTF ending as RichEdit ends it, with the \par that closes the last paragraph (which
    ' SetRtf takes off again): Mono writes that \par only when the last line has a line end.
    Private Shared Function ClosedRtf(ByVal box As RichTextBox) As String
        Dim rtf As String = UnicodeRtf(box)
        If ClosingParAddsLine() Then
            Using check As New RichTextBox
                check.Rtf = rtf
                If check.Text = box.Text Then rtf = rtf.Insert(rtf.LastIndexOf("}"c), "\par ")
            End Using
        End If
        Return rtf
    End Function

    ' Mono's RichTextBox writes a character above 255 as \' and its code in hex (β as \'3B2), which
    ' reads back as two characters (";2"); each such character goes into the RTF as \uN? instead.
    Private Shared Function UnicodeRtf(ByVal box As RichTextBox) As String
        Dim rtf As String = box.Rtf
        Dim at As Integer = 0
        For Each c As Char In box.Text.Where(Function(t) AscW(t) > 255)
            Dim token As String = "\'" & Hex(AscW(c))
            at = rtf.IndexOf(token, at, StringComparison.Ordinal)
            If at < 0 Then Exit For
            Dim code As String = "\u" & CStr(If(AscW(c) > 32767, AscW(c) - 65536, AscW(c))) & "?"
            rtf = rtf.Remove(at, token.Length).Insert(at, code)
            at += code.Length
        Next
        Return rtf
    End Function

    Private Shared Function ClosingParAddsLine() As Boolean
        If Not m_ClosingParAddsLine.HasValue Then
            Using probe As New RichTextBox
                probe.Rtf = "{\rtf1 a\par}"
                m_ClosingParAddsLine = probe.Text.EndsWith(vbLf)
            End Using
        End If
        Return m_ClosingParAddsLine.Value
    End Function

    ''' <summary>
    ''' Puts newText in place of length characters at start, leaving the fields to the caller.
    ''' Returns the length the new text takes in the box.
    ''' </summary>
    Friend Function ReplaceRange(ByVal start As Integer, ByVal length As Integer, ByVal newText As String) As Integer
        Dim lengthBefore As Integer = TextLength
        m_Busy = True
        Try
            [Select](start, length)
            SelectedText = If(newText, "")
        Finally
            m_Busy = False
            m_LastText = MyBase.Text
        End Try
        Return TextLength - (lengthBefore - length)
    End Function

    ''' <summary>An edit by the user (or any other change of the text) moves the fields with it.</summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' The base constructor may set the text before this class's fields exist.
        If m_TextFields IsNot Nothing AndAlso Not m_Busy Then
            Dim newText As String = MyBase.Text
            Dim shorter As Integer = Math.Min(m_LastText.Length, newText.Length)
            Dim same As Integer = 0
            While same < shorter AndAlso m_LastText(same) = newText(same)
                same += 1
            End While
            Dim sameAtEnd As Integer = 0
            While sameAtEnd < shorter - same AndAlso
                  m_LastText(m_LastText.Length - 1 - sameAtEnd) = newText(newText.Length - 1 - sameAtEnd)
                sameAtEnd += 1
            End While
            m_TextFields.Adjust(same, m_LastText.Length - same - sameAtEnd, newText.Length - same - sameAtEnd)
            m_LastText = newText
        End If
        MyBase.OnTextChanged(e)
    End Sub

End Class

''' <summary>The formats Load and Save take a document in.</summary>
Public Enum StringStreamType
    RichTextFormat
    PlainText
End Enum

''' <summary>A text position of a TextControl.</summary>
Public Class InputPosition
    Private ReadOnly m_TextPosition As Integer

    Friend Sub New(ByVal textPosition As Integer)
        m_TextPosition = textPosition
    End Sub

    ''' <summary>The position counted in characters from the start of the text (zero-based).</summary>
    Public ReadOnly Property TextPosition As Integer
        Get
            Return m_TextPosition
        End Get
    End Property
End Class

''' <summary>The selected text of a TextControl; with no text selected, the input position.</summary>
Public Class Selection
    Private ReadOnly m_Owner As TextControl

    Friend Sub New(ByVal owner As TextControl)
        m_Owner = owner
    End Sub

    ''' <summary>The first selected character (zero-based).</summary>
    Public Property Start As Integer
        Get
            Return m_Owner.SelectionStart
        End Get
        Set(ByVal value As Integer)
            m_Owner.SelectionStart = value
        End Set
    End Property

    Public Property Length As Integer
        Get
            Return m_Owner.SelectionLength
        End Get
        Set(ByVal value As Integer)
            m_Owner.SelectionLength = value
        End Set
    End Property

    ''' <summary>The selected text; setting it replaces the selection.</summary>
    Public Property Text As String
        Get
            Return m_Owner.SelectedText
        End Get
        Set(ByVal value As String)
            Dim start As Integer = m_Owner.SelectionStart
            Dim length As Integer = m_Owner.SelectionLength
            Dim inserted As Integer = m_Owner.ReplaceRange(start, length, value)
            m_Owner.TextFields.Adjust(start, length, inserted)
        End Set
    End Property
End Class
