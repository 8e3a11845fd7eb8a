' Stand-in for TX Text Control's Image, ImageCollection, ImageSaveMode, Table and TableCollection
' (TXTextControl), which can't be had here: the pictures and tables of a TextControl's document,
' read from the RichTextBox's RTF (a \pict group is a picture, an \intbl paragraph lies in a table).
Imports System.Text.RegularExpressions

''' <summary>How a document saves an image: RTF from a RichTextBox always holds the picture data.</summary>
Public Enum ImageSaveMode
    SaveAsData
End Enum

''' <summary>A picture in a TextControl's document, with the settings the program gives it.</summary>
Public Class Image
    Public Property Sizeable As Boolean
    Public Property Moveable As Boolean
    Public Property SaveMode As ImageSaveMode = ImageSaveMode.SaveAsData
End Class

''' <summary>The pictures of a TextControl's document, one Image for each \pict group of its RTF.</summary>
Public Class ImageCollection
    Implements IEnumerable(Of Image)

    Private Shared ReadOnly PictPattern As New Regex("\\pict(?![a-z])")
    Private ReadOnly m_Owner As TextControl
    Private ReadOnly m_Items As New List(Of Image)

    Friend Sub New(ByVal owner As TextControl)
        m_Owner = owner
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Current().Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of Image) Implements IEnumerable(Of Image).GetEnumerator
        Return Current().ToList().GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function

    ' One Image for each picture now in the document; the ones already handed out are kept.
    Private Function Current() As List(Of Image)
        Dim pictures As Integer = PictPattern.Matches(m_Owner.Rtf).Count
        While m_Items.Count < pictures
            m_Items.Add(New Image)
        End While
        If m_Items.Count > pictures Then m_Items.RemoveRange(pictures, m_Items.Count - pictures)
        Return m_Items
    End Function
End Class

''' <summary>A table of a TextControl's document.</summary>
Public Class Table
End Class

''' <summary>The tables of a TextControl's document.</summary>
Public Class TableCollection
    Private ReadOnly m_Owner As TextControl

    Friend Sub New(ByVal owner As TextControl)
        m_Owner = owner
    End Sub

    ''' <summary>The table at the input position, or Nothing when the input position is in none.</summary>
    Public Function GetItem() As Table
        If m_Owner.TextLength = 0 Then Return Nothing
        ' The character at the input position (or the last one) is looked at in a copy, so the
        ' user's selection stays as it is.
        Using copy As New RichTextBox
            copy.Rtf = m_Owner.Rtf
            copy.Select(Math.Min(m_Owner.SelectionStart, m_Owner.TextLength - 1), 1)
            If copy.SelectedRtf.Contains("\intbl") Then Return New Table
        End Using
        Return Nothing
    End Function
End Class
