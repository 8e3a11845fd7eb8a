' Stand-in printer for the BrariRen print components: where no printer is installed (Mono's PrintDocument.Print
' then stops with InvalidPrinterException, whatever its PrintController), PrintForm.Print and PrintRichTextBox.Print
' hand the document here. Each page is drawn as the preview draws it (PreviewPages) and written as the image file
' "<document name>-<page>.png" into the folder named by the environment variable BRARIREN_PRINT_FOLDER (default
' the system's temp folder). Where a printer is installed, PrintDocument.Print prints to it.
Namespace BrariRen.Windows.Forms

    Friend Module StandInPrinter

        ''' <summary>Writes the document's pages as image files.</summary>
        Friend Sub Print(ByVal document As PrintDocument)
            Dim folder As String = Environment.GetEnvironmentVariable("BRARIREN_PRINT_FOLDER")
            If String.IsNullOrEmpty(folder) Then folder = IO.Path.GetTempPath()
            IO.Directory.CreateDirectory(folder)
            Dim pages As List(Of Image) = PreviewPages.Render(document)
            For i As Integer = 0 To pages.Count - 1
                pages(i).Save(IO.Path.Combine(folder, document.DocumentName & "-" & (i + 1) & ".png"), Imaging.ImageFormat.Png)
                pages(i).Dispose()
            Next
        End Sub

    End Module

End Namespace
