Imports System.Windows.Forms

''' <summary>
''' Modeless "please wait" box shown while the database is backed up, read in or searched for
''' duplicates; the callers Show and Refresh it before the work and Dispose it after (Mono ignores
''' Close on it while the main window, shown by ShowDialog, is the active modal form).
''' </summary>
Public Class BackupDataBaseForm
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
