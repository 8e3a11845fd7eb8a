' Stand-in for the BrariRen print preview dialog (BrariRen.Windows.Forms.PrintPreviewDialog): a form with a
' WinForms ToolBar (public, with its SmallImageList, so callers can add buttons) over a PrintPreviewControl
' showing the pages of Document. Its own buttons: Print, separators, one page, two pages, previous page,
' next page, Close. Print raises the Printing event and, unless cancelled, closes the dialog with
' DialogResult.OK so the caller prints. No licence is asked for.
Namespace BrariRen.Windows.Forms

    Public Class PrintPreviewDialog
        Inherits Form

        Private ReadOnly mToolBar As New ToolBar
        Private ReadOnly mSmallImageList As New ImageList
        Private ReadOnly mPreview As New PrintPreviewControl
        Private ReadOnly mPrintButton As New ToolBarButton("Print")
        Private ReadOnly mOnePageButton As New ToolBarButton("One Page")
        Private ReadOnly mTwoPagesButton As New ToolBarButton("Two Pages")
        Private ReadOnly mPreviousButton As New ToolBarButton("<")
        Private ReadOnly mNextButton As New ToolBarButton(">")
        Private ReadOnly mCloseButton As New ToolBarButton("Close")

        Public Event Printing As CancelEventHandler

        Public Sub New()
            Text = "Print Preview"
            ShowInTaskbar = False
            Size = New Size(600, 700)

            mPreviousButton.ToolTipText = "Previous Page"
            mNextButton.ToolTipText = "Next Page"
            mToolBar.Appearance = ToolBarAppearance.Flat
            mToolBar.TextAlign = ToolBarTextAlign.Right
            mToolBar.ShowToolTips = True
            mToolBar.ImageList = mSmallImageList
            mToolBar.Buttons.AddRange(New ToolBarButton() {mPrintButton, Separator(), Separator(), mOnePageButton, _
                mTwoPagesButton, mPreviousButton, mNextButton, Separator(), mCloseButton})
            AddHandler mToolBar.ButtonClick, AddressOf ToolBar_ButtonClick

            mPreview.Dock = DockStyle.Fill
            Controls.Add(mPreview)
            Controls.Add(mToolBar)
            mPreview.BringToFront()
        End Sub

        Public ReadOnly Property ToolBar() As ToolBar
            Get
                Return mToolBar
            End Get
        End Property

        Public ReadOnly Property SmallImageList() As ImageList
            Get
                Return mSmallImageList
            End Get
        End Property

        Public ReadOnly Property PrintPreviewControl() As PrintPreviewControl
            Get
                Return mPreview
            End Get
        End Property

        Public Property Document() As PrintDocument
            Get
                Return mPreview.Document
            End Get
            Set(ByVal value As PrintDocument)
                mPreview.Document = value
            End Set
        End Property

        Public ReadOnly Property PageCount() As Integer
            Get
                Return mPreview.PageCount
            End Get
        End Property

        Protected Overridable Sub OnPrinting(ByVal e As CancelEventArgs)
            RaiseEvent Printing(Me, e)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Visible Then
                ' Mono's Buttons.Insert leaves a button without its toolbar (only Add sets it), so the
                ' buttons callers inserted would not show: they are all added again in their order.
                Dim buttons As New List(Of ToolBarButton)
                For Each button As ToolBarButton In mToolBar.Buttons
                    buttons.Add(button)
                Next
                mToolBar.Buttons.Clear()
                mToolBar.Buttons.AddRange(buttons.ToArray())
                ' Each showing previews the document as it is now.
                mPreview.InvalidatePreview()
                ' Each showing starts with no result, as .NET's ShowDialog does (Mono's keeps the last, so after one
                ' Print every later close would print again).
                DialogResult = DialogResult.None
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
            If e.Button Is mPrintButton Then
                Dim args As New CancelEventArgs()
                OnPrinting(args)
                If Not args.Cancel Then DialogResult = DialogResult.OK
            ElseIf e.Button Is mOnePageButton Then
                mPreview.Columns = 1
            ElseIf e.Button Is mTwoPagesButton Then
                mPreview.Columns = 2
            ElseIf e.Button Is mPreviousButton Then
                mPreview.StartPage -= mPreview.Columns
            ElseIf e.Button Is mNextButton Then
                mPreview.StartPage += mPreview.Columns
            ElseIf e.Button Is mCloseButton Then
                Close()
            End If
        End Sub

        Private Shared Function Separator() As ToolBarButton
            Dim button As New ToolBarButton()
            button.Style = ToolBarButtonStyle.Separator
            Return button
        End Function

    End Class

End Namespace
