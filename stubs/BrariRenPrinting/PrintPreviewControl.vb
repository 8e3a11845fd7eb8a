' Stand-in for the preview control of the BrariRen print preview (PrintPreviewDialog.PrintPreviewControl):
' WinForms' PrintPreviewControl whose pages are made by PreviewPages (Mono's own preview needs a printer) and
' painted fitted to the control, Columns pages side by side. StartPage is zero based, as on .NET (Mono's
' control counts from 1); InvalidatePreview makes the pages again from the document.
Namespace BrariRen.Windows.Forms

    Public Class PrintPreviewControl
        Inherits System.Windows.Forms.PrintPreviewControl

        Private mDocument As PrintDocument
        Private mPages As List(Of Image)
        Private mStartPage As Integer

        Public Shadows Property Document() As PrintDocument
            Get
                Return mDocument
            End Get
            Set(ByVal value As PrintDocument)
                mDocument = value
                InvalidatePreview()
            End Set
        End Property

        Public Shadows Property StartPage() As Integer
            Get
                Return mStartPage
            End Get
            Set(ByVal value As Integer)
                mStartPage = Math.Max(0, Math.Min(value, PageCount - 1))
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property PageCount() As Integer
            Get
                If mPages Is Nothing Then GeneratePages()
                Return mPages.Count
            End Get
        End Property

        Public Shadows Sub InvalidatePreview()
            If mPages IsNot Nothing Then
                For Each page As Image In mPages
                    page.Dispose()
                Next
            End If
            mPages = Nothing
            Invalidate()
        End Sub

        Private Sub GeneratePages()
            mPages = New List(Of Image)
            If mDocument Is Nothing Then Exit Sub
            Try
                mPages = PreviewPages.Render(mDocument)
            Catch ex As Exception
                ' As WinForms' own preview control does: the message is shown and no pages are left.
                MessageBox.Show(ex.Message, "Print Preview", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            If PageCount = 0 Then Exit Sub

            Const Pad As Integer = 10
            Dim first As Integer = Math.Min(mStartPage, mPages.Count - 1)
            Dim cols As Integer = Math.Max(1, Columns)
            Dim cellWidth As Single = CSng(ClientSize.Width - Pad * (cols + 1)) / cols
            Dim cellHeight As Single = ClientSize.Height - 2 * Pad
            For k As Integer = 0 To Math.Min(cols, mPages.Count - first) - 1
                Dim page As Image = mPages(first + k)
                Dim scale As Single = Math.Min(cellWidth / page.Width, cellHeight / page.Height)
                If scale <= 0 Then Exit Sub
                Dim r As New RectangleF(Pad + k * (cellWidth + Pad) + (cellWidth - page.Width * scale) / 2, _
                    Pad + (cellHeight - page.Height * scale) / 2, page.Width * scale, page.Height * scale)
                e.Graphics.FillRectangle(Brushes.DimGray, r.X + 3, r.Y + 3, r.Width, r.Height)
                e.Graphics.DrawImage(page, r)
                e.Graphics.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
            Next
        End Sub

    End Class

End Namespace
