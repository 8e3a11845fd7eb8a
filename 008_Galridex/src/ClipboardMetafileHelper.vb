Imports System.Drawing.Imaging

''' <summary>
''' Puts metafiles on the clipboard and turns them into bytes for the database. The original
''' called the Windows metafile functions of gdi32/user32, which do not exist under Mono; this
''' does the same with managed code only.
''' </summary>
Public Class ClipboardMetafileHelper

    ''' <summary>Places the metafile on the clipboard as an enhanced metafile.</summary>
    Public Shared Function PutEnhMetafileOnClipboard(ByVal hWnd As IntPtr, ByVal mf As Metafile) As Boolean
        Clipboard.SetDataObject(New DataObject(DataFormats.EnhancedMetafile, mf), True)
        Return True
    End Function

    ''' <summary>
    ''' The bytes stored for a metafile picture. GDI+ has no metafile encoder, so the picture is
    ''' kept as a PNG of it, which Image.FromStream reads back when the record is shown again.
    ''' </summary>
    Public Shared Function GetMetafileBytes(ByVal mf As Metafile) As Byte()
        Using Picture As New Bitmap(mf), Stream As New IO.MemoryStream
            Picture.Save(Stream, ImageFormat.Png)
            Return Stream.ToArray()
        End Using
    End Function

End Class
