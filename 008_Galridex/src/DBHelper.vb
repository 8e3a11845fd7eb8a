' Converts an image blob into a .NET Image by loading it with OLE's picture loader and then
' choosing a conversion from the GDI type of the loaded picture's handle. ImageFromBlob copies the
' bytes into an in-memory COM stream, gets an IPicture from OleLoadPicture, and branches on
' GetObjectType of its handle to build a Bitmap, an enhanced Metafile, or Nothing. For a Windows
' metafile it ignores the picture and re-reads the raw blob in MetafileFromWMFBlob. The rest of
' the class declares the GDI, user32 and OLE entry points and the structures they marshal.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class DBHelper

    <DllImport("ole32.dll", EntryPoint:="CreateStreamOnHGlobal")> _
    Public Shared Sub CreateStreamOnHGlobal(ByVal hGlobal As IntPtr, ByVal bDelete As Boolean, ByRef stm As UCOMIStream)
    End Sub

    <DllImport("olepro32.dll", EntryPoint:="OleLoadPicture")> _
    Public Shared Function OleLoadPicture(ByVal stm As UCOMIStream, ByVal lSize As Integer, ByVal fRunMode As Boolean, ByRef riid As Guid, ByRef ppsObj As IntPtr) As Integer
    End Function

    <DllImport("gdi32.dll", EntryPoint:="GetObjectType")> _
    Public Shared Function GetObjectType(ByVal hGDIObject As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Calls go through vtable slots after IUnknown, so members bind by position rather than name.
    ''' Only the leading slots are declared. The GUID is the same IID that ImageFromBlob passes to
    ''' OleLoadPicture.
    ''' </summary>
    <ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("7BF80980-BF32-101A-8BBB-00AA00300CAB")> _
    Public Interface IPicture

        'Order of methods is important
        Sub get_Handle(ByRef pHandle As IntPtr)
        Sub get_hPal(ByRef phPal As IntPtr)
        Sub get_Type(ByRef pType As Short)
        Sub get_Width(ByRef pWidth As Int32)
        Sub get_Height(ByRef pHeight As Int32)

        Sub Render(ByVal hDC As IntPtr, ByVal x As Int32, _
            ByVal y As Int32, ByVal cs As Int32, ByVal cy As Int32, ByVal xSrc As Int32, _
            ByVal ySrc As Int32, ByVal cxSrc As Int32, ByVal cySrc As Int32, _
            ByRef prcBounds As RECT)
    End Interface

    ''' <summary>
    ''' Skips an 8-byte prefix of the blob and reads a 22-byte APMHEADER. It passes the metafile
    ''' records after that header to SetWinMetaFileBits, which yields an enhanced metafile handle.
    ''' </summary>
    Private Shared Function MetafileFromWMFBlob(ByVal blobBytes As Byte()) As Metafile

        ' A 1030-byte blob gives cbSize 1022, of which 1000 bytes are metafile records once the
        ' 22-byte header is skipped.
        Dim cbSize As Integer = blobBytes.GetLength(0) - 8
        Dim hMemBlock = Marshal.AllocCoTaskMem(cbSize)
        Marshal.Copy(blobBytes, 8, hMemBlock, cbSize)

        Dim hdr = DirectCast(Marshal.PtrToStructure(hMemBlock, GetType(APMHEADER)), APMHEADER)
        ' 22 is the size of APMHEADER, whose last field ends at offset 20 + 2, so pMFBits points
        ' at the first metafile record.
        Dim pMFBits As New IntPtr(hMemBlock.ToInt32() + 22)
        Dim hRefDC As IntPtr = GetDC(IntPtr.Zero)
        Dim mfp As New METAFILEPICT
        Dim hMetafile As IntPtr

        mfp.mm = MM_ANISOTROPIC
        ' Extents are in 0.01 mm units, 2540 per inch. For example, bboxRight 1440 with wInch 1440
        ' gives 2540. Only the right and bottom edges are used as width and height.
        mfp.xExt = CInt(2540 * hdr.bboxRight / hdr.wInch)
        mfp.yExt = CInt(2540 * hdr.bboxBottom / hdr.wInch)

        ' The screen DC from GetDC serves as the reference device for the conversion.
        hMetafile = SetWinMetaFileBits(cbSize - 22, pMFBits, hRefDC, mfp)

        ReleaseDC(IntPtr.Zero, hRefDC)
        Marshal.FreeCoTaskMem(hMemBlock)

        ' Passing True lets the Metafile delete the enhanced metafile handle when it is disposed.
        Return (New Metafile(hMetafile, True))

    End Function

    ''' <summary>
    ''' Returns Nothing when the handle is neither a bitmap nor a metafile type.
    ''' </summary>
    Public Shared Function ImageFromBlob(ByVal blobBytes As Byte()) As Image

        Dim stm As UCOMIStream = Nothing
        Dim ptrPic As IntPtr
        Dim retVal As Int32

        ' bDelete True makes the stream free its own HGLOBAL when the stream is released.
        CreateStreamOnHGlobal(IntPtr.Zero, True, stm)   ' Create an empty stream.
        stm.Write(blobBytes, blobBytes.Length, IntPtr.Zero)   ' Write contents to it.
        ' The stream position is at the end after Write, so it must be rewound before
        ' OleLoadPicture reads it.
        stm.Seek(0, 0, New IntPtr(0)) ' Reset stream pointer to beginning of stream.

        ptrPic = New IntPtr(0)

        ' GUID for IPicture
        Dim IID_IPicture As New Guid("7BF80980-BF32-101A-8BBB-00AA00300CAB")

        retVal = OleLoadPicture(stm, blobBytes.Length, False, _
        IID_IPicture, ptrPic)

        Dim pic2 = DirectCast(Marshal.GetObjectForIUnknown(ptrPic), IPicture)

        Dim handle As New IntPtr(0)

        pic2.get_Handle(handle)

        ' These are the GDI object type codes: 7 is a bitmap, 9 a Windows metafile, and 13 an
        ' enhanced metafile.
        Select Case (GetObjectType(handle))
            Case 7
                ' Bitmap e.g. GIF

                Dim bmp = Image.FromHbitmap(handle)
                ' Image.FromHbitmap builds a GDI+ copy, so the picture can be released right
                ' after.
                Marshal.Release(ptrPic)
                Return bmp

            Case 9
                ' Windows metafile

                Marshal.Release(ptrPic)
                ' The IPicture's metafile handle is not used here; the blob is re-parsed from its
                ' header instead.
                Return MetafileFromWMFBlob(blobBytes)

            Case 13
                ' Enhanced metafile

                Dim mf As New Metafile(CopyEnhMetaFile(handle, Nothing), True)

                ' CopyEnhMetaFile with no file name makes an in-memory copy. The Metafile
                ' therefore still holds a valid handle after the picture that owned the original
                ' is released.
                Marshal.Release(ptrPic)
                Return (mf)
        End Select

        Marshal.Release(ptrPic)
        Return Nothing
    End Function

#Region "file metafiles"

    ''' <summary>
    ''' The overloads let the file name and bounding rectangle be passed either as values or as
    ''' IntPtr.Zero.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="CreateEnhMetaFile")> _
    Public Shared Function CreateEnhMetaFile(ByVal hDCRef As IntPtr, _
        ByVal szFileName As IntPtr, ByRef rc As RECT, _
        ByVal szDesc As IntPtr) As IntPtr
    End Function
    <DllImport("gdi32.dll", EntryPoint:="CreateEnhMetaFile")> _
    Public Shared Function CreateEnhMetaFile(ByVal hDCRef As IntPtr, _
        ByVal szFileName As String, ByRef rc As RECT, _
        ByVal szDesc As IntPtr) As IntPtr
    End Function
    <DllImport("gdi32.dll", EntryPoint:="CreateEnhMetaFile")> _
    Public Shared Function CreateEnhMetaFile(ByVal hDCRef As IntPtr, _
       ByVal szFileName As String, ByVal rc As IntPtr, _
       ByVal szDesc As IntPtr) As IntPtr
    End Function
    <DllImport("gdi32.dll", EntryPoint:="CreateEnhMetaFile")> _
    Public Shared Function CreateEnhMetaFile(ByVal hDCRef As IntPtr, _
        ByVal szFileName As IntPtr, ByVal rc As IntPtr, _
        ByVal szDesc As IntPtr) As IntPtr
    End Function
    <DllImport("gdi32.dll", EntryPoint:="PlayMetaFile")> _
    Public Shared Function PlayMetaFile(ByVal hDCRef As IntPtr, ByVal hWMF As IntPtr) As Boolean
    End Function
    <DllImport("gdi32.dll", EntryPoint:="SetViewportExtEx")> _
    Public Shared Function SetViewportExtEx(ByVal hDCRef As IntPtr, ByVal nX As Integer, _
        ByVal nY As Integer, ByVal pOld As IntPtr) As Integer
    End Function
    <DllImport("gdi32.dll", EntryPoint:="CloseEnhMetaFile")> _
    Public Shared Function CloseEnhMetaFile(ByVal hDC As IntPtr) As IntPtr
    End Function
    Public Declare Unicode Function GetDC Lib "user32.dll" _
        (ByVal hWnd As IntPtr) As IntPtr
    Public Declare Unicode Function ReleaseDC Lib "user32.dll" _
        (ByVal hWnd As IntPtr, ByVal hDC As IntPtr) As IntPtr
    Public Declare Unicode Function GetDeviceCaps Lib "gdi32.dll" (ByVal hDC As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Unicode Function SetMapMode Lib "gdi32.dll" (ByVal hDC As IntPtr, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' LOGPIXELSX and LOGPIXELSY are GetDeviceCaps indices, and MM_ANISOTROPIC is the mapping mode
    ''' that MetafileFromWMFBlob writes into METAFILEPICT.
    ''' </summary>
    Public Const LOGPIXELSX As Integer = 88
    Public Const LOGPIXELSY As Integer = 90
    Public Const MM_ANISOTROPIC As Integer = 8

    <StructLayout(LayoutKind.Explicit)> _
    Public Structure RECT
        <FieldOffset(0)> Public nLeft As Int32
        <FieldOffset(4)> Public nTop As Int32
        <FieldOffset(8)> Public nRight As Int32
        <FieldOffset(12)> Public nBottom As Int32
    End Structure

#End Region

#Region "win32 metafiles"

    ''' <summary>
    ''' Explicit offsets keep the packed 22-byte layout. bboxLeft sits at offset 6, directly after
    ''' the 16-bit hmf, which sequential layout would not guarantee.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
    Public Structure APMHEADER
        <FieldOffset(0)> Public dwKey As Int32
        <FieldOffset(4)> Public hmf As Int16
        <FieldOffset(6)> Public bboxLeft As Int16
        <FieldOffset(8)> Public bboxTop As Int16
        <FieldOffset(10)> Public bboxRight As Int16
        <FieldOffset(12)> Public bboxBottom As Int16
        <FieldOffset(14)> Public wInch As Int16
        <FieldOffset(16)> Public dwReserved As Int32
        <FieldOffset(20)> Public wChecksum As Int16
    End Structure

    ' METAFILEPICT Structure
    ' http://msdn.microsoft.com/library/default.asp?url=/library/en-us/gdi/bitmaps_7qgs.asp
    <StructLayout(LayoutKind.Explicit)> _
    Public Structure METAFILEPICT
        <FieldOffset(0)> Public mm As Int32
        <FieldOffset(4)> Public xExt As Int32
        <FieldOffset(8)> Public yExt As Int32
        <FieldOffset(12)> Public hWMF As IntPtr
    End Structure

    Public Declare Unicode Function CopyEnhMetaFile Lib "gdi32.dll" Alias "CopyEnhMetaFileW" (ByVal hEMF As IntPtr, ByVal szFileName As String) As IntPtr

    Public Declare Unicode Function DeleteEnhMetaFile Lib "gdi32.dll" (ByVal hEMF As IntPtr) As Boolean

    ''' <summary>
    ''' mfp is passed ByRef so the native call receives a pointer to the METAFILEPICT built in
    ''' MetafileFromWMFBlob.
    ''' </summary>
    Public Declare Unicode Function SetWinMetaFileBits Lib "gdi32.dll" (ByVal cbBuffer As Int32, ByVal lpbBuffer As IntPtr, ByVal hDCRef As IntPtr, _
                                                                        ByRef mfp As METAFILEPICT) As IntPtr
#End Region

End Class
