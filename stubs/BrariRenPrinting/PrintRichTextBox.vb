' Stand-in for the BrariRen print component PrintRichTextBox (BrariRen.Windows.Forms.PrintRichTextBox): a
' PrintDocument that prints the formatted text of the RichTextBox it is given, paginated inside each page's
' margin bounds; after the body of a page is drawn the PrintPage event is raised (008 draws its header and
' footer there). DefaultPageSettings and the PrintPage / QueryPageSettings events are PrintDocument's, so is Print
' where a printer is installed; with none Print goes to the stand-in printer (StandInPrinter).
Namespace BrariRen.Windows.Forms

    Public Class PrintRichTextBox
        Inherits PrintDocument

        Private mRichTextBox As RichTextBox
        Private mPages As TextPages

        ''' <summary>The box whose text is printed.</summary>
        Public Property RichTextBox() As RichTextBox
            Get
                Return mRichTextBox
            End Get
            Set(ByVal value As RichTextBox)
                mRichTextBox = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            mPages = Nothing
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            e.HasMorePages = False
            If mRichTextBox IsNot Nothing Then
                If mPages Is Nothing Then mPages = New TextPages(mRichTextBox, e.Graphics, e.MarginBounds.Width)
                e.HasMorePages = mPages.DrawPage(e.Graphics, e.MarginBounds)
            End If
            MyBase.OnPrintPage(e)
        End Sub

        ''' <summary>Prints the document; with no printer installed, to the stand-in printer's image files.</summary>
        Public Shadows Sub Print()
            If PrinterSettings.InstalledPrinters.Count > 0 Then MyBase.Print() Else StandInPrinter.Print(Me)
        End Sub

    End Class

End Namespace
