''' <summary>
''' Asked when the record name has been changed: Add New returns OK, Overwrite returns Yes, Restore
''' returns Retry and Cancel returns Cancel. The caller writes the messages into the labels.
''' </summary>
Public Class UpdateRecord

End Class
