''' <summary>
''' Tells the user that the database must be attached to a SQL Server and, on OK, asks for the
''' server, instance and database name (InputSQL_ServerInstance) for the purpose set in
''' OpenDBPurpose. Cancel asks nothing and returns DialogResult.Cancel.
''' </summary>
Public Class OpenSQL_DB_Message

    ''' <summary>The same members, in the same order, as the module's OpenDBPurposeTypes.</summary>
    Public Enum OpenDBPurposeTypes
        MainDatabase
        ImportMatList
        ExportRecords
    End Enum

    Public OpenDBPurpose As OpenDBPurposeTypes

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Select Case OpenDBPurpose
            Case OpenDBPurposeTypes.MainDatabase
                InputSQL_ServerInstance(OpenDatabaseType.Main)
            Case OpenDBPurposeTypes.ImportMatList
                InputSQL_ServerInstance(OpenDatabaseType.ImportMatsList)
            Case OpenDBPurposeTypes.ExportRecords
                InputSQL_ServerInstance(OpenDatabaseType.ExportRecordsTo)
        End Select
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub OpenSQL_DB_Message_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case OpenDBPurpose
            Case OpenDBPurposeTypes.MainDatabase
                If OpenSQLFor = OpenSQLFileFor.RetoreDB Then
                    Me.Text = "Restore Database"
                Else
                    Me.Text = "Open Database"
                End If
            Case OpenDBPurposeTypes.ImportMatList
                Me.Text = "Import Materials List From Database"
            Case OpenDBPurposeTypes.ExportRecords
                Me.Text = "Export Records To Database"
        End Select
    End Sub

End Class
