Imports System.Drawing.Imaging

''' <summary>
''' The reaction-scheme picture page (View > Reaction), an MDI child of the main window. The
''' picture comes from and goes to GraphicByteBlob, which the record update saves in the
''' Reactions.Graphic column. Closing the page only hides it, so the one instance in
''' GraphicStrForm is shown again by the next View > Reaction.
''' </summary>
Public Class Graphic_Structure

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing AndAlso Owner Is Nothing AndAlso MainForm IsNot Nothing AndAlso MainForm.IsMdiContainer Then
            MdiParent = MainForm
        End If
        MyBase.SetVisibleCore(value)
    End Sub

    ''' <summary>Places the page where the configuration section last had it.</summary>
    Public Sub MoveResizeForm(ByVal SectionName As String)
        With ConfigurationValuesToSave
            WindowState = .StructurePageWindowState
            If WindowState = FormWindowState.Normal AndAlso .StructurePageWidth > 0 AndAlso .StructurePageHeight > 0 Then
                SetBounds(.StructurePageLeft, .StructurePageTop, .StructurePageWidth, .StructurePageHeight)
            End If
        End With
    End Sub

    Private Sub Graphic_Structure_MoveResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        If Not Visible Then Exit Sub
        With ConfigurationValuesToSave
            .StructurePageWindowState = WindowState
            If WindowState = FormWindowState.Normal Then
                .StructurePageTop = Top
                .StructurePageLeft = Left
                .StructurePageHeight = Height
                .StructurePageWidth = Width
                GraphicStrFormLocation = Location
            End If
        End With
    End Sub

    Private Sub Graphic_Structure_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then ConfigurationValuesToSave.StructurePageVisible = True
    End Sub

    Private Sub Graphic_Structure_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
            ConfigurationValuesToSave.StructurePageVisible = False
        End If
    End Sub

    Private Sub Graphic_Structure_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, picStructure.Click
        SetCurrentControl(picStructure, GalridexControlTypes.PictureBox, Me)
        EnterControlGlobal(FormType.StructurePageForm)
    End Sub

    Private Sub Graphic_Structure_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
        ClearPictureBox(GraphicStrForm.picStructure)
        GraphicByteBlob = Nothing
    End Sub

    ''' <summary>Copies the page's picture to the clipboard (a metafile stays a metafile).</summary>
    Public Shared Sub mnsEditCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Picture As Image = GraphicStrForm.picStructure.Image
        If Picture Is Nothing Then Exit Sub
        If TypeOf Picture Is Metafile Then
            ClipboardMetafileHelper.PutEnhMetafileOnClipboard(GraphicStrForm.Handle, CType(Picture.Clone(), Metafile))
        Else
            ' Stored under its type, which the clipboard of Mono keeps as well as that of Windows.
            Clipboard.SetDataObject(New DataObject(Picture.Clone()), True)
        End If
    End Sub

    Public Shared Sub mnsEditCut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mnsEditCopy_Click(sender, e)
        ClearPictureBox(GraphicStrForm.picStructure)
        GraphicByteBlob = Nothing
    End Sub

    ''' <summary>
    ''' Puts the clipboard's picture (an enhanced metafile, else a bitmap) on the page and into
    ''' GraphicByteBlob for the next update of the record.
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
        ClearPictureBox(GraphicStrForm.picStructure)
        GraphicStrForm.picStructure.Image = Picture
        GraphicByteBlob = SaveStructureToDB(GraphicStrForm.picStructure)
        DataChanged = True
    End Sub

End Class
