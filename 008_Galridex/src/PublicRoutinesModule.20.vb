Imports System.IO

Partial Module PublicRoutinesModule

    Public Const constOne As Integer = 1
    Public Const ConstZero As Integer = 0
    ''' <summary>
    ''' The paragraph end that an empty experimental write-up holds.
    ''' </summary>
    Public Const EndParaCodeVersion6 As String = vbCrLf

    ''' <summary>
    ''' Sets a file dialog's title, filter and default extension for the kind of file it handles.
    ''' </summary>
    Public Sub CommonFileDialogSettings(ByVal FileDialogToSet As FileDialog, ByVal FileType As FileOpenSaveType)
        ' FileName is cleared so no name from an earlier use shows. CheckPathExists makes the
        ' dialog refuse a folder that does not exist, and RestoreDirectory puts the current
        ' directory back when it closes. A FileType with no Case here leaves Title, Filter and
        ' DefaultExt as they were.
        With FileDialogToSet
            .FileName = ""
            .CheckPathExists = True
            .RestoreDirectory = True
            Select Case FileType
                Case FileOpenSaveType.DatabaseFiles
                    .Title = "GALRIDEX Database"
                    ' Each filter is a run of description|pattern pairs. With the default
                    ' FilterIndex of 1, the program's own file type is offered first and All Files
                    ' second.
                    .Filter = "GALRIDEX Databases (*.mdf)|*.mdf|All Files (*.*)|*.*"
                    .DefaultExt = "mdf"
                Case FileOpenSaveType.ConfigurationFiles
                    .Title = "GALRIDEX Configuration"
                    .Filter = "Configuration Files (*.xml)|*.xml|All Files (*.*)|*.*"
                    .DefaultExt = "xml"
                Case FileOpenSaveType.QueryFiles
                    .Title = "GALRIDEX Query"
                    .Filter = "Query Files (*.txt)|*.txt|All Files (*.*)|*.*"
                    .DefaultExt = "txt"
                Case FileOpenSaveType.SearchListFiles
                    .Title = "GALRIDEX Search List"
                    .Filter = "Search List Files (*.txt)|*.txt|All Files (*.*)|*.*"
                    .DefaultExt = "txt"
                Case FileOpenSaveType.BackupDB
                    .Title = "GALRIDEX Database Backup"
                    .Filter = "Backup Files (*.bak)|*.bak|All Files (*.*)|*.*"
                    .DefaultExt = "bak"
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Runs FieldSearchText over the control's text from its start.
    ''' </summary>
    Public Sub FieldSearchStart(ByVal UseControl As Boolean, ByVal LowerCaseFields As Boolean, ByVal TextWithFields As String, ByVal RTFControl As TXTextControl.TextControl)
        ' The name starts empty and the start and three positions start at 0, so FieldSearchText
        ' begins at the start of the text. Whatever it leaves in these locals is not returned from
        ' here.
        Dim FieldName As String = ""
        Dim StartPosText, Pos1Text, Pos2Text, Pos3Text As Integer
        FieldSearchText(UseControl, TextWithFields, FieldName, StartPosText, Pos1Text, Pos2Text, Pos3Text, RTFControl)
    End Sub

End Module
