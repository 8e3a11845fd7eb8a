' Stand-in for the BrariRen print component PrintForm (BrariRen.Windows.Forms.PrintForm) and its PageItem
' enum: a PrintDocument that prints a form's containers. Each page gets the header container scaled to the
' body width above the margin bounds, the body container paginated inside the margin bounds (a text box's
' formatted text at its own size, any other control as its picture scaled to the body width), and the footer
' container scaled below the margin bounds; then the PrintPage event is raised. Print is PrintDocument.Print
' where a printer is installed; with none it goes to the stand-in printer (StandInPrinter).
Namespace BrariRen.Windows.Forms

    Public Enum PageItem
        Header
        Body
        Footer
    End Enum

    Public Class PrintForm
        Inherits PrintDocument

        Private mHeaderContainer As Control
        Private mBodyContainer As Control
        Private mFooterContainer As Control
        Private mBodyText As TextPages
        Private mBodyOffset As Single

        Public Property HeaderContainer() As Control
            Get
                Return mHeaderContainer
            End Get
            Set(ByVal value As Control)
                mHeaderContainer = value
            End Set
        End Property

        Public Property BodyContainer() As Control
            Get
                Return mBodyContainer
            End Get
            Set(ByVal value As Control)
                mBodyContainer = value
            End Set
        End Property

        Public Property FooterContainer() As Control
            Get
                Return mFooterContainer
            End Get
            Set(ByVal value As Control)
                mFooterContainer = value
            End Set
        End Property

        ''' <summary>Draws control c into r at the given scale (control pixels to page units), clipped to r.</summary>
        Public Sub PrintControl(ByVal g As Graphics, ByVal r As Rectangle, ByVal c As Control, ByVal ratio As Single)
            ControlPainter.PaintControl(g, r, c, ratio)
        End Sub

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            ' Each job lays the body out afresh and starts at its top.
            mBodyText = Nothing
            mBodyOffset = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            Dim mb As Rectangle = e.MarginBounds
            PrintScaledToBodyWidth(e, mHeaderContainer, PageItem.Header)
            PrintScaledToBodyWidth(e, mFooterContainer, PageItem.Footer)

            e.HasMorePages = False
            If TypeOf mBodyContainer Is TextBoxBase Then
                If mBodyText Is Nothing Then mBodyText = New TextPages(CType(mBodyContainer, TextBoxBase), e.Graphics, mb.Width)
                e.HasMorePages = mBodyText.DrawPage(e.Graphics, mb)
            ElseIf mBodyContainer IsNot Nothing Then
                ' A control's picture is scaled to the body width and cut into page-high slices.
                Dim ratio As Single = CSng(mb.Width) / mBodyContainer.Width
                Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
                e.Graphics.IntersectClip(mb)
                e.Graphics.TranslateTransform(mb.X, mb.Y - mBodyOffset * ratio)
                e.Graphics.ScaleTransform(ratio, ratio)
                ControlPainter.PaintUnscaled(e.Graphics, mBodyContainer)
                e.Graphics.Restore(state)
                mBodyOffset += mb.Height / ratio
                e.HasMorePages = mBodyOffset < mBodyContainer.Height
            End If

            MyBase.OnPrintPage(e)
        End Sub

        ''' <summary>Prints the document; with no printer installed, to the stand-in printer's image files.</summary>
        Public Shadows Sub Print()
            If PrinterSettings.InstalledPrinters.Count > 0 Then MyBase.Print() Else StandInPrinter.Print(Me)
        End Sub

        Private Sub PrintScaledToBodyWidth(ByVal e As PrintPageEventArgs, ByVal c As Control, ByVal item As PageItem)
            If c Is Nothing Then Exit Sub
            Dim ratio As Single = CSng(e.MarginBounds.Width) / c.Width
            Dim r As Rectangle = e.MarginBounds
            r.Height = CInt(ratio * c.Height)
            If item = PageItem.Header Then
                r.Offset(0, -r.Height)
            Else
                r.Offset(0, e.MarginBounds.Height)
            End If
            PrintControl(e.Graphics, r, c, ratio)
        End Sub

    End Class

End Namespace
