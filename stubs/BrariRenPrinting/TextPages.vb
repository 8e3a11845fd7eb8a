' Stand-in helper for the BrariRen print components: lays out a text box's formatted text (per-character
' font and colour, paragraph alignment, tab stops, line ends, Chr(12) as a page break) in lines of a given
' width and draws them a page at a time. Under Mono a RichTextBox keeps text, fonts, colours and alignment
' only (no pictures, tab stops or character offsets), so that is what is printed there.
Namespace BrariRen.Windows.Forms

    Friend Class TextPages

        Private Class Fragment
            Public Text As String
            Public Font As Font
            Public Color As Color
            Public X As Single
            Public Ascent As Single
        End Class

        Private Class TextLine
            Public ReadOnly Fragments As New List(Of Fragment)
            Public Alignment As HorizontalAlignment
            Public Width As Single
            Public Height As Single
            Public Ascent As Single
            Public PageBreak As Boolean
        End Class

        ' Tab stops where the box sets none: every half inch (the RTF default), in 1/100 inch.
        Private Const DefaultTab As Single = 50

        Private ReadOnly mLines As New List(Of TextLine)
        Private ReadOnly mFormat As StringFormat
        Private mNext As Integer

        Friend Sub New(ByVal box As TextBoxBase, ByVal g As Graphics, ByVal width As Single)
            mFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            mFormat.FormatFlags = mFormat.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces

            Dim text As String = box.Text
            Dim rtb As RichTextBox = TryCast(box, RichTextBox)
            Dim fonts(text.Length) As Font
            Dim colors(text.Length) As Color
            Dim aligns(text.Length) As HorizontalAlignment
            Dim tabs(text.Length)() As Integer
            If rtb Is Nothing Then
                For i As Integer = 0 To text.Length
                    fonts(i) = box.Font
                    colors(i) = box.ForeColor
                Next
            Else
                ' The styles are read through the selection, which is put back afterwards.
                Dim selStart As Integer = rtb.SelectionStart
                Dim selLength As Integer = rtb.SelectionLength
                For i As Integer = 0 To text.Length - 1
                    rtb.Select(i, 1)
                    fonts(i) = If(rtb.SelectionFont, rtb.Font)
                    colors(i) = rtb.SelectionColor
                    aligns(i) = rtb.SelectionAlignment
                    tabs(i) = rtb.SelectionTabs
                Next
                fonts(text.Length) = If(text.Length > 0, fonts(text.Length - 1), rtb.Font)
                colors(text.Length) = rtb.ForeColor
                rtb.Select(selStart, selLength)
            End If

            Dim line As TextLine = NewLine(aligns(0))
            Dim x As Single = 0
            Dim pos As Integer = 0
            Do While pos < text.Length
                Dim ch As Char = text(pos)
                If ch = vbCr OrElse ch = vbLf OrElse ch = ChrW(12) Then
                    FinishLine(line, fonts(pos), g, ch = ChrW(12))
                    If ch = vbCr AndAlso pos + 1 < text.Length AndAlso text(pos + 1) = vbLf Then pos += 1
                    pos += 1
                    line = NewLine(aligns(Math.Min(pos, text.Length)))
                    x = 0
                ElseIf ch = vbTab Then
                    x = NextTabStop(x, tabs(pos))
                    AddFragment(line, "", fonts(pos), colors(pos), x, g)
                    pos += 1
                Else
                    ' A word with its trailing spaces, in one style.
                    Dim last As Integer = pos + 1
                    Do While last < text.Length AndAlso Not EndsWord(text(last)) _
                        AndAlso fonts(last).Equals(fonts(pos)) AndAlso colors(last) = colors(pos) _
                        AndAlso Not (text(last - 1) = " "c AndAlso text(last) <> " "c)
                        last += 1
                    Loop
                    Dim word As String = text.Substring(pos, last - pos)
                    Dim inkWidth As Single = g.MeasureString(word.TrimEnd(" "c), fonts(pos), PointF.Empty, mFormat).Width
                    If x + inkWidth > width AndAlso line.Fragments.Count > 0 Then
                        FinishLine(line, fonts(pos), g, False)
                        line = NewLine(line.Alignment)
                        x = 0
                    End If
                    AddFragment(line, word, fonts(pos), colors(pos), x, g)
                    line.Width = x + inkWidth
                    x += g.MeasureString(word, fonts(pos), PointF.Empty, mFormat).Width
                    pos = last
                End If
            Loop
            If line.Fragments.Count > 0 Then FinishLine(line, fonts(text.Length), g, False)
        End Sub

        ''' <summary>Draws the lines that fit in bounds from where the last page stopped; True while lines remain.</summary>
        Friend Function DrawPage(ByVal g As Graphics, ByVal bounds As RectangleF) As Boolean
            Dim y As Single = bounds.Top
            Do While mNext < mLines.Count
                Dim line As TextLine = mLines(mNext)
                If y + line.Height > bounds.Bottom AndAlso y > bounds.Top Then Exit Do
                Dim offset As Single = 0
                If line.Alignment = HorizontalAlignment.Center Then offset = (bounds.Width - line.Width) / 2
                If line.Alignment = HorizontalAlignment.Right Then offset = bounds.Width - line.Width
                For Each f As Fragment In line.Fragments
                    If f.Text <> "" Then
                        Using brush As New SolidBrush(f.Color)
                            g.DrawString(f.Text, f.Font, brush, bounds.Left + offset + f.X, y + line.Ascent - f.Ascent, mFormat)
                        End Using
                    End If
                Next
                y += line.Height
                mNext += 1
                If line.PageBreak Then Exit Do
            Loop
            Return mNext < mLines.Count
        End Function

        Private Function NewLine(ByVal alignment As HorizontalAlignment) As TextLine
            Dim line As New TextLine
            line.Alignment = alignment
            Return line
        End Function

        Private Sub AddFragment(ByVal line As TextLine, ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal x As Single, ByVal g As Graphics)
            Dim f As New Fragment
            f.Text = text
            f.Font = font
            f.Color = color
            f.X = x
            f.Ascent = AscentOf(font, g)
            line.Fragments.Add(f)
            line.Ascent = Math.Max(line.Ascent, f.Ascent)
            line.Height = Math.Max(line.Height, HeightOf(font, g))
        End Sub

        Private Sub FinishLine(ByVal line As TextLine, ByVal endFont As Font, ByVal g As Graphics, ByVal pageBreak As Boolean)
            ' An empty line still takes the height of its line-end character's font.
            If line.Fragments.Count = 0 Then
                line.Height = HeightOf(endFont, g)
                line.Ascent = AscentOf(endFont, g)
            End If
            line.PageBreak = pageBreak
            mLines.Add(line)
        End Sub

        Private Function HeightOf(ByVal font As Font, ByVal g As Graphics) As Single
            ' Measured rather than Font.GetHeight(g), which on Mono leaves out the page scale.
            Return g.MeasureString("X", font, PointF.Empty, mFormat).Height
        End Function

        Private Function AscentOf(ByVal font As Font, ByVal g As Graphics) As Single
            Return HeightOf(font, g) * font.FontFamily.GetCellAscent(font.Style) / font.FontFamily.GetLineSpacing(font.Style)
        End Function

        Private Shared Function NextTabStop(ByVal x As Single, ByVal stops() As Integer) As Single
            ' The box's tab stops are in its pixels; they are taken at 96 per inch to 1/100 inch.
            If stops IsNot Nothing Then
                For Each s As Integer In stops
                    If s * 100.0F / 96 > x Then Return s * 100.0F / 96
                Next
            End If
            Return (CInt(Math.Floor(x / DefaultTab)) + 1) * DefaultTab
        End Function

        Private Shared Function EndsWord(ByVal ch As Char) As Boolean
            Return ch = vbCr OrElse ch = vbLf OrElse ch = vbTab OrElse ch = ChrW(12)
        End Function

    End Class

End Namespace
