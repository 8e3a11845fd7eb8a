Partial Class mdiOpeningForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FileListClicked = False
        myRichTextBoxEx = New RichTextBoxEx()
        TempRTFBox = New System.Windows.Forms.RichTextBox()
        TempStrGra = New System.Windows.Forms.RichTextBox()
        DBOForm = New OpeningDataBase()
        FindRecord = New Find()
        PublicVariablesModule.mdiOpeningFormInitializing = True
        InitializeComponent()
        PublicVariablesModule.mdiOpeningFormInitializing = False
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents pnlDataControl As System.Windows.Forms.Panel
    Friend WithEvents lblzRecordName As System.Windows.Forms.Label
    Friend WithEvents lblzDate As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents lblToday As System.Windows.Forms.Label
    Friend WithEvents pnlCommonData As System.Windows.Forms.Panel
    Friend WithEvents lblzNotebookNumber As System.Windows.Forms.Label
    Friend WithEvents lblzSubject As System.Windows.Forms.Label
    Friend WithEvents lblzPageNumber As System.Windows.Forms.Label
    Friend WithEvents lblzProjectNumber As System.Windows.Forms.Label
    Friend WithEvents txtPageNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdTest2 As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents cmdMoveFirst As System.Windows.Forms.Button
    Friend WithEvents cmdMovePrev As System.Windows.Forms.Button
    Friend WithEvents cmdMoveNext As System.Windows.Forms.Button
    Friend WithEvents cmdMoveLast As System.Windows.Forms.Button
    Friend WithEvents tmrMoveClickDelay As System.Windows.Forms.Timer
    Friend WithEvents cmdKeyBoardMoveFirst As System.Windows.Forms.Button
    Friend WithEvents cmdKeyBoardMovePrev As System.Windows.Forms.Button
    Friend WithEvents cmdKeyBoardMoveNext As System.Windows.Forms.Button
    Friend WithEvents cmdKeyBoardMoveLast As System.Windows.Forms.Button
    Friend WithEvents ilstGeneralImages As System.Windows.Forms.ImageList
    Friend WithEvents cmdAddNew As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents txtTextToFind As System.Windows.Forms.TextBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents ilstReactantsPages As System.Windows.Forms.ImageList
    Friend WithEvents ilstProductsPages As System.Windows.Forms.ImageList
    Friend WithEvents ilstPages As System.Windows.Forms.ImageList
    Friend WithEvents etbRxnName As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbNotebookNumber As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbProjectNumber As ExpandTextBox.ExpandTextBox
    Friend WithEvents etbSubject As ExpandTextBox.ExpandTextBox
    Friend WithEvents dlgOpenDatabase As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgNewSaveDatabase As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtDateFormated As System.Windows.Forms.TextBox
    Friend WithEvents tmrOpenUpgradeDB As System.Windows.Forms.Timer
    Friend WithEvents cmdUseList As System.Windows.Forms.Button
    Friend WithEvents cmdAddList As System.Windows.Forms.Button
End Class
