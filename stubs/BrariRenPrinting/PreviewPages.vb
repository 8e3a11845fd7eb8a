' Stand-in helper for the BrariRen print preview: runs a PrintDocument's print events onto page pictures.
' Mono's own preview (PreviewPrintController) refuses to start without a valid printer and no printer exists
' here, so the document's BeginPrint / QueryPageSettings / PrintPage / EndPrint steps are called directly
' (they are Protected, hence reflection), each page drawn on a white bitmap at 100 dots per inch, one
' pixel being the printer page unit of 1/100 inch.
Namespace BrariRen.Windows.Forms

    Friend Module PreviewPages

        Friend Function Render(ByVal document As PrintDocument) As List(Of Image)
            Dim pages As New List(Of Image)
            Dim printArgs As New PrintEventArgs()
            CallStep(document, "OnBeginPrint", printArgs)
            If printArgs.Cancel Then Return pages

            Dim pageArgs As PrintPageEventArgs
            Do
                Dim settings As PageSettings = CType(document.DefaultPageSettings.Clone(), PageSettings)
                CallStep(document, "OnQueryPageSettings", New QueryPageSettingsEventArgs(settings))
                Dim pageBounds, marginBounds As Rectangle
                GetPageBounds(settings, pageBounds, marginBounds)

                Dim page As New Bitmap(pageBounds.Width, pageBounds.Height)
                page.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    ' One pixel at 100 per inch is the printer's 1/100 inch unit (Mono's Inch unit with a
                    ' 0.01 page scale misplaces clips and transforms).
                    g.PageUnit = GraphicsUnit.Pixel
                    pageArgs = New PrintPageEventArgs(g, marginBounds, pageBounds, settings)
                    CallStep(document, "OnPrintPage", pageArgs)
                End Using
                pages.Add(page)
            Loop While pageArgs.HasMorePages AndAlso Not pageArgs.Cancel

            CallStep(document, "OnEndPrint", printArgs)
            Return pages
        End Function

        ''' <summary>The sheet and the margin box of a page in 1/100 inch.</summary>
        Friend Sub GetPageBounds(ByVal settings As PageSettings, ByRef pageBounds As Rectangle, ByRef marginBounds As Rectangle)
            ' With no margins Bounds is the whole sheet (turned for landscape), on Mono as on .NET.
            Dim sheet As PageSettings = CType(settings.Clone(), PageSettings)
            sheet.Margins = New Margins(0, 0, 0, 0)
            pageBounds = sheet.Bounds
            Try
                Dim m As Margins = settings.Margins
                marginBounds = New Rectangle(m.Left, m.Top, pageBounds.Width - m.Left - m.Right, pageBounds.Height - m.Top - m.Bottom)
            Catch ex As InvalidPrinterException
                ' Mono without a printer refuses Margins; its Bounds is the box inside the margins.
                marginBounds = settings.Bounds
            End Try
        End Sub

        Private Sub CallStep(ByVal document As PrintDocument, ByVal name As String, ByVal e As EventArgs)
            Try
                GetType(PrintDocument).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(document, New Object() {e})
            Catch ex As TargetInvocationException
                Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
        End Sub

    End Module

End Namespace
