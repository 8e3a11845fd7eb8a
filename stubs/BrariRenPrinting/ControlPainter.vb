' Stand-in helper for the BrariRen print components: draws a control onto a page. A text box is drawn as its
' formatted text (TextPages); any other control as its own picture (Control.DrawToBitmap) with its child
' controls drawn over it at their places, since Mono's DrawToBitmap leaves the children out.
Namespace BrariRen.Windows.Forms

    Friend Module ControlPainter

        ''' <summary>Draws c with its top left at r's, scaled by ratio (control pixels to page units), clipped to r.</summary>
        Friend Sub PaintControl(ByVal g As Graphics, ByVal r As Rectangle, ByVal c As Control, ByVal ratio As Single)
            Dim state As Drawing2D.GraphicsState = g.Save()
            g.IntersectClip(r)
            g.TranslateTransform(r.X, r.Y)
            g.ScaleTransform(ratio, ratio)
            PaintUnscaled(g, c)
            g.Restore(state)
        End Sub

        ''' <summary>Draws c at the origin, one unit to one control pixel.</summary>
        Friend Sub PaintUnscaled(ByVal g As Graphics, ByVal c As Control)
            If TypeOf c Is TextBoxBase Then
                Dim area As New RectangleF(0, 0, c.ClientSize.Width, c.ClientSize.Height)
                Dim text As New TextPages(CType(c, TextBoxBase), g, area.Width)
                text.DrawPage(g, area)
            Else
                Using picture As New Bitmap(Math.Max(1, c.Width), Math.Max(1, c.Height))
                    c.DrawToBitmap(picture, New Rectangle(0, 0, picture.Width, picture.Height))
                    g.DrawImage(picture, 0, 0, c.Width, c.Height)
                End Using
                ' Back to front: the first control in the collection is on top.
                For i As Integer = c.Controls.Count - 1 To 0 Step -1
                    Dim child As Control = c.Controls(i)
                    Dim state As Drawing2D.GraphicsState = g.Save()
                    g.TranslateTransform(child.Left, child.Top)
                    g.IntersectClip(New Rectangle(0, 0, child.Width, child.Height))
                    PaintUnscaled(g, child)
                    g.Restore(state)
                Next
            End If
        End Sub

    End Module

End Namespace
