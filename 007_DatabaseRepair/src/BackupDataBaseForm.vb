Imports System.Windows.Forms

''' <summary>
''' Modeless "please wait" box shown while the database is backed up, read in or searched for
''' duplicates; the callers Show and Refresh it before the work and Close it after.
''' </summary>
Public Class BackupDataBaseForm
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
