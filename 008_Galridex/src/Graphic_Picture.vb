Imports System.Drawing.Imaging

''' <summary>
''' The picture page (View > Graphic), an MDI child of the main window. The
''' picture comes from and goes to GraphicPicByteBlob, which the record update saves in the
''' Reactions.Graphic_Picture column. Closing the page only hides it, so the one instance in
''' GraphicPicForm is shown again by the next View > Graphic.
''' </summary>
Public Class Graphic_Picture

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing AndAlso Owner Is Nothing AndAlso MainForm IsNot Nothing AndAlso MainForm.IsMdiContainer Then
            MdiParent = MainForm
        End If
        MyBase.SetVisibleCore(value)
    End Sub

    ''' <summary>Places the page where the configuration section last had it.</summary>
    Public Sub MoveResizeForm(ByVal SectionName As String)
        With ConfigurationValuesToSave
            WindowState = .PicturePageWindowState
            If WindowState = FormWindowState.Normal AndAlso .PicturePageWidth > 0 AndAlso .PicturePageHeight > 0 Then
                SetBounds(.PicturePageLeft, .PicturePageTop, .PicturePageWidth, .PicturePageHeight)
            End If
        End With
    End Sub

    Private Sub Graphic_Picture_MoveResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        If Not Visible Then Exit Sub
        With ConfigurationValuesToSave
            .PicturePageWindowState = WindowState
            If WindowState = FormWindowState.Normal Then
                .PicturePageTop = Top
                .PicturePageLeft = Left
                .PicturePageHeight = Height
                .PicturePageWidth = Width
                GraphicPicFormLocation = Location
            End If
        End With
    End Sub

    Private Sub Graphic_Picture_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then ConfigurationValuesToSave.PicturePageVisible = True
    End Sub

    Private Sub Graphic_Picture_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
            ConfigurationValuesToSave.PicturePageVisible = False
        End If
    End Sub

    Private Sub Graphic_Picture_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, picStructure.Click
        SetCurrentControl(picStructure, GalridexControlTypes.PictureBox, Me)
        EnterControlGlobal(FormType.GraphicPageForm)
    End Sub

    Private Sub Graphic_Picture_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Delete, Shift+Delete and Ctrl+Insert are handled by the main window.
        If (e.Control AndAlso e.KeyCode = Keys.V) OrElse (e.Shift AndAlso e.KeyCode = Keys.Insert) Then
            mnsEditPaste_Click(sender, e)
        ElseIf e.Control AndAlso e.KeyCode = Keys.C Then
            mnsEditCopy_Click(sender, e)
        ElseIf e.Control AndAlso e.KeyCode = Keys.X Then
            mnsEditCut_Click(sender, e)
        End If
    End Sub

    Private Sub mnsEditCutPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCutPicture.Click
        mnsEditCut_Click(sender, e)
    End Sub

    Private Sub mnsEditCopyPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditCopyPicture.Click
        mnsEditCopy_Click(sender, e)
    End Sub

    Private Sub mnsEditPastePicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditPastePicture.Click
        mnsEditPaste_Click(sender, e)
    End Sub

    Private Sub mnsEditDeletePicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnsEditDeletePicture.Click
        ClearPictureBox(GraphicPicForm.picStructure)
        GraphicPicByteBlob = Nothing
    End Sub

    ''' <summary>Copies the page's picture to the clipboard (a metafile stays a metafile).</summary>
    Public Shared Sub mnsEditCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Picture As Image = GraphicPicForm.picStructure.Image
        If Picture Is Nothing Then Exit Sub
        If TypeOf Picture Is Metafile Then
            ClipboardMetafileHelper.PutEnhMetafileOnClipboard(GraphicPicForm.Handle, CType(Picture.Clone(), Metafile))
        Else
            ' Stored under its type, which the clipboard of Mono keeps as well as that of Windows.
            Clipboard.SetDataObject(New DataObject(Picture.Clone()), True)
        End If
    End Sub

    Public Shared Sub mnsEditCut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mnsEditCopy_Click(sender, e)
        ClearPictureBox(GraphicPicForm.picStructure)
        GraphicPicByteBlob = Nothing
    End Sub

    ''' <summary>
    ''' Puts the clipboard's picture (an enhanced metafile, else a bitmap) on the page and into
    ''' GraphicPicByteBlob for the next update of the record.
    ''' </summary>
    Public Shared Sub mnsEditPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Data As IDataObject = Nothing
        Try
            Data = Clipboard.GetDataObject()
        Catch ex As ExecutionEngineException ' Mono can't read another program's picture ("String conversion error")
        End Try
        If Data Is Nothing Then Exit Sub
        Dim Picture As Image = Nothing
        If Data.GetDataPresent(DataFormats.EnhancedMetafile) Then Picture = TryCast(Data.GetData(DataFormats.EnhancedMetafile), Image)
        If Picture Is Nothing Then Picture = TryCast(Data.GetData(DataFormats.Bitmap), Image)
        If Picture Is Nothing Then Picture = TryCast(Data.GetData(GetType(Bitmap)), Image)
        If Picture Is Nothing Then Exit Sub
        ' A copy, so that clearing the page later leaves the clipboard's picture whole.
        Picture = CType(Picture.Clone(), Image)
        ClearPictureBox(GraphicPicForm.picStructure)
        GraphicPicForm.picStructure.Image = Picture
        GraphicPicByteBlob = SaveStructureToDB(GraphicPicForm.picStructure)
        DataChanged = True
    End Sub

End Class
