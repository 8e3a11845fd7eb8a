' Stand-in for TX Text Control's TextField and TextFieldCollection (TXTextControl), which can't be
' had here: a text field is a range of a TextControl's text with an ID and a Name. Its Text reads
' and writes that range of the document; before the field is added it is just held, and
' TextFields.Add puts it into the text at the input position. Edits move the fields that follow
' them, edits inside a field change its text, and deleting all of a field's text removes it.

Public Class TextField
    Friend m_Owner As TextControl
    Friend m_Start As Integer
    Friend m_Length As Integer
    Private m_Text As String = ""

    Public Property ID As Integer
    Public Property Name As String = ""
    ' Kept for the program; the RichTextBox has no field display for them to change.
    Public Property ShowActivated As Boolean
    Public Property DoubledInputPosition As Boolean

    ''' <summary>The field's text; in a document, setting it replaces the field's range there.</summary>
    Public Property Text As String
        Get
            If m_Owner Is Nothing Then Return m_Text
            Return m_Owner.Text.Substring(m_Start, m_Length)
        End Get
        Set(ByVal value As String)
            If m_Owner Is Nothing Then
                m_Text = If(value, "")
                Return
            End If
            Dim owner As TextControl = m_Owner
            Dim oldEnd As Integer = m_Start + m_Length
            Dim keepStart As Integer = owner.SelectionStart
            Dim keepLength As Integer = owner.SelectionLength
            Dim inserted As Integer = owner.ReplaceRange(m_Start, m_Length, value)
            Dim change As Integer = inserted - m_Length
            For Each other As TextField In owner.TextFields.Items
                If other IsNot Me AndAlso other.m_Start >= oldEnd Then other.m_Start += change
            Next
            m_Length = inserted
            If keepStart >= oldEnd Then keepStart += change
            owner.Select(Math.Min(keepStart, owner.TextLength), keepLength)
        End Set
    End Property

    ''' <summary>Takes the field out of its document, keeping the given text.</summary>
    Friend Sub Detach(ByVal keepText As String)
        m_Owner = Nothing
        m_Text = keepText
    End Sub
End Class

''' <summary>The text fields of a TextControl, in the order they stand in the text.</summary>
Public Class TextFieldCollection
    Implements IEnumerable(Of TextField)

    Private ReadOnly m_Owner As TextControl
    Friend ReadOnly Items As New List(Of TextField)

    Friend Sub New(ByVal owner As TextControl)
        m_Owner = owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Items.Count
        End Get
    End Property

    ''' <summary>
    ''' Inserts the field's text at the input position and makes it a field of the document. False
    ''' when the field already belongs to a document or the position is inside another field.
    ''' </summary>
    Public Function Add(ByVal textField As TextField) As Boolean
        If textField.m_Owner IsNot Nothing Then Return False
        Dim position As Integer = m_Owner.SelectionStart
        If Items.Any(Function(f) f.m_Start < position AndAlso position < f.m_Start + f.m_Length) Then Return False
        Dim inserted As Integer = m_Owner.ReplaceRange(position, 0, textField.Text)
        Adjust(position, 0, inserted)
        textField.m_Start = position
        textField.m_Length = inserted
        textField.m_Owner = m_Owner
        Items.Insert(Items.FindAll(Function(f) f.m_Start <= position).Count, textField)
        m_Owner.Select(position + inserted, 0)
        Return True
    End Function

    ''' <summary>The field with the given ID, or Nothing.</summary>
    Public Function GetItem(ByVal id As Integer) As TextField
        Return Items.FirstOrDefault(Function(f) f.ID = id)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of TextField) Implements IEnumerable(Of TextField).GetEnumerator
        ' A copy, so the loop may change the fields' text.
        Return Items.ToList().GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function

    Friend Sub DetachAll()
        For Each field As TextField In Items
            field.Detach(field.Text)
        Next
        Items.Clear()
    End Sub

    ''' <summary>
    ''' Moves the fields for an edit that put inserted characters in place of removed ones at
    ''' start: a field the edit covers goes, one the edit lies in takes the change, and the part
    ''' of a field an edit cuts into is lost.
    ''' </summary>
    Friend Sub Adjust(ByVal start As Integer, ByVal removed As Integer, ByVal inserted As Integer)
        Dim oldEnd As Integer = start + removed
        Dim change As Integer = inserted - removed
        For Each field As TextField In Items.ToList()
            Dim fieldEnd As Integer = field.m_Start + field.m_Length
            If removed > 0 AndAlso field.m_Start >= start AndAlso fieldEnd <= oldEnd Then
                field.Detach("")
                Items.Remove(field)
            ElseIf fieldEnd <= start Then
                ' Before the edit; text typed right after a field stays outside it.
            ElseIf field.m_Start >= oldEnd Then
                field.m_Start += change
            ElseIf field.m_Start <= start AndAlso fieldEnd >= oldEnd Then
                field.m_Length += change
            ElseIf field.m_Start > start Then
                field.m_Start = start + inserted
                field.m_Length = fieldEnd + change - field.m_Start
            Else
                field.m_Length = start - field.m_Start
            End If
        Next
    End Sub
End Class
