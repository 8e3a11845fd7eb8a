Imports System.Drawing
Imports System.Reflection
Imports System.Diagnostics
Imports System.Text
Imports System.Math
Imports System.IO
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.Interaction

''' <summary>
''' Module-level fields hold one shared copy of each setting so that SplashForm and other code can
''' read them without a reference to a SplashScreenClass instance; most property setters below write
''' through to these fields.
''' </summary>
Module SplashScreenModule

    Public UserNamePublic As String
    Public SerialNumberPublic As String
    Public VersionNumberPublic As String
    Public AppIconPublic As Image
    Public AppFormIconPublic As Icon
    Public ApplicationNamePublic As String
    Public RegisteredPublic As Boolean
    Public TimeSplashScreenPublic As Boolean
    Public TimeIntervalPublic As Integer
    Public ShowFormAsDialogPublic As Boolean
    Public DaysLeftPublic As Integer
    Public TotalTimeDaysPublic As Integer
    Public CommandLinePublic As String
    Public NumberOfTriesPublic As Integer
    Public TotalTries As Integer
    Public TooManyTriesPublic As Boolean
    ''' <summary>
    ''' Created at module load, so ShowSplashForm can read UsersName even if the RegisterClassCont
    ''' property is never set; setting that property replaces this instance.
    ''' </summary>
    Public RegisterClassContPublic As New FENNODEX201.RegisterClass
    Public RetailCopyPublic As Boolean

End Module

Public Class SplashScreenClass

    ''' <summary>
    ''' MoveToTop acts on this form only; ShowSplashForm creates and shows a separate form each
    ''' time.
    ''' </summary>
    Friend SplashFormForm As New SplashForm
    Private m_AppIcon As Image
    Private m_ApplicationName As String
    Private m_AppFormIcon As Icon
    Private m_UserName As String
    Private m_SerialNumber As String
    Private m_VersionNumber As String
    Private m_Registered As Boolean
    Private m_RetailCopy As Boolean
    Private m_ApplicationText As String
    Private m_CopyrightString As String
    Private m_TimeSplashScreen As Boolean = False
    ''' <summary>
    ''' Defaults to 3000 in the class, but TimeIntervalPublic stays 0 until the TimeInterval setter
    ''' runs.
    ''' </summary>
    Private m_TimeInterval As Integer = 3000
    Private m_DaysLeft As Integer
    Private m_TotalTimeDays As Integer
    Private m_EncryptionKey As String
    ''' <summary>
    ''' Both data files live in the system directory; HFileName and DFileName build their FileInfo
    ''' objects from this path.
    ''' </summary>
    Private SystemDir = Environment.SystemDirectory
    Dim FileInfoH As FileInfo
    Dim FileInfoD As FileInfo
    Private m_HFileName As String
    Private m_DFileName As String
    ''' <summary>
    ''' Declared as Object but exposed as String; after WriteDateAndStringFiles runs it holds the
    ''' encoded date text, not the value originally assigned.
    ''' </summary>
    Private m_EncryptionString As Object
    Private m_CommandLine As String
    Private m_DeleteFiles As Boolean
    Private m_RegisterClassCont As FENNODEX201.RegisterClass
    Private m_NumberOfTries As Integer
    Private m_TooManyTries As Boolean
    Private m_AccessDeniedError As Boolean

    Public Property AppIcon() As Image
        Get
            Return m_AppIcon
        End Get
        Set(ByVal Value As Image)
            m_AppIcon = Value
            AppIconPublic = Value
        End Set
    End Property

    Public Property ApplicationName() As String
        Get
            Return m_ApplicationName
        End Get
        Set(ByVal Value As String)
            m_ApplicationName = Value
            ApplicationNamePublic = Value
        End Set
    End Property

    Public Property AppFormIcon() As Icon
        Get
            Return m_AppFormIcon
        End Get
        Set(ByVal Value As Icon)
            m_AppFormIcon = Value
            AppFormIconPublic = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter reloads the value from UserNamePublic, so a change made elsewhere to the module
    ''' field wins over the value last set here; SerialNumber, VersionNumber, RetailCopy,
    ''' NumberOfTries and TooManyTries follow the same pattern.
    ''' </summary>
    Public Property UserName() As String
        Get
            m_UserName = UserNamePublic
            Return m_UserName
        End Get
        Set(ByVal Value As String)
            m_UserName = Value
            UserNamePublic = Value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            m_SerialNumber = SerialNumberPublic
            Return m_SerialNumber
        End Get
        Set(ByVal Value As String)
            m_SerialNumber = Value
            SerialNumberPublic = Value
        End Set
    End Property

    Public Property VersionNumber() As String
        Get
            m_VersionNumber = VersionNumberPublic
            Return m_VersionNumber
        End Get
        Set(ByVal Value As String)
            m_VersionNumber = Value
            VersionNumberPublic = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns RegisteredPublic directly and never reads m_Registered.
    ''' </summary>
    Public Property Registered() As Boolean
        Get
            Return RegisteredPublic
        End Get
        Set(ByVal Value As Boolean)
            m_Registered = Value
            RegisteredPublic = Value
        End Set
    End Property


    Public Property RetailCopy() As Boolean
        Get
            m_RetailCopy = RetailCopyPublic
            Return m_RetailCopy
        End Get
        Set(ByVal Value As Boolean)
            m_RetailCopy = Value
            RetailCopyPublic = Value
        End Set
    End Property

    Public Property ApplicationText() As String
        Get
            Return m_ApplicationText

        End Get
        Set(ByVal Value As String)
            m_ApplicationText = Value
        End Set
    End Property

    Public Property CopyrightString() As String
        Get
            Return m_CopyrightString
        End Get
        Set(ByVal Value As String)
            m_CopyrightString = Value
        End Set
    End Property

    Public Property TimeSplashScreen() As Boolean
        Get
            Return m_TimeSplashScreen
        End Get
        Set(ByVal Value As Boolean)
            m_TimeSplashScreen = Value
            TimeSplashScreenPublic = Value
        End Set
    End Property

    Public Property TimeInterval() As Integer
        Get
            Return m_TimeInterval
        End Get
        Set(ByVal Value As Integer)
            m_TimeInterval = Value
            TimeIntervalPublic = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike most getters, this one copies the instance value out to DaysLeftPublic rather than
    ''' reading it back.
    ''' </summary>
    Public Property DaysLeft() As Integer
        Get
            DaysLeftPublic = m_DaysLeft
            Return m_DaysLeft
        End Get
        Set(ByVal Value As Integer)
            m_DaysLeft = Value
            DaysLeftPublic = Value
        End Set
    End Property

    Public Property TotalTimeDays() As Integer
        Get
            Return m_TotalTimeDays
        End Get
        Set(ByVal Value As Integer)
            TotalTimeDaysPublic = Value
            m_TotalTimeDays = Value
        End Set
    End Property

    Public Property EncryptionKey() As String
        Get
            Return m_EncryptionKey
        End Get
        Set(ByVal Value As String)
            m_EncryptionKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the name also builds FileInfoH, so HFileName and DFileName must both be set before
    ''' GetDaysLeft or WriteDateAndStringFiles, or those methods use a Nothing FileInfo.
    ''' </summary>
    Public Property HFileName() As String
        Get
            Return m_HFileName
        End Get
        Set(ByVal Value As String)
            m_HFileName = Value
            FileInfoH = New FileInfo(SystemDir & "\" & m_HFileName)
        End Set
    End Property

    Public Property DFileName() As String
        Get
            Return m_DFileName
        End Get
        Set(ByVal Value As String)
            m_DFileName = Value
            FileInfoD = New FileInfo(SystemDir & "\" & m_DFileName)
        End Set
    End Property

    Public Property EncryptionString() As String
        Get
            Return m_EncryptionString
        End Get
        Set(ByVal Value As String)
            m_EncryptionString = Value
        End Set
    End Property

    Public Property CommandLine() As String
        Get
            Return m_CommandLine
        End Get
        Set(ByVal Value As String)
            m_CommandLine = Value
            CommandLinePublic = Value
        End Set
    End Property

    Public Property DeleteFiles() As Boolean
        Get
            Return m_DeleteFiles
        End Get
        Set(ByVal Value As Boolean)
            m_DeleteFiles = Value
        End Set
    End Property

    ''' <summary>
    ''' Write-only: the instance is stored both locally and in RegisterClassContPublic, which is the
    ''' copy ShowSplashForm reads the user name from.
    ''' </summary>
    Public WriteOnly Property RegisterClassCont() As FENNODEX201.RegisterClass
        Set(ByVal Value As FENNODEX201.RegisterClass)
            m_RegisterClassCont = Value
            RegisterClassContPublic = Value
        End Set
    End Property

    Public Property NumberOfTries() As Integer
        Get
            m_NumberOfTries = NumberOfTriesPublic
            Return m_NumberOfTries
        End Get
        Set(ByVal Value As Integer)
            m_NumberOfTries = Value
            NumberOfTriesPublic = Value
        End Set
    End Property

    Public Property TooManyTries() As Boolean
        Get
            m_TooManyTries = TooManyTriesPublic
            Return m_TooManyTries
        End Get
        Set(ByVal Value As Boolean)
            m_TooManyTries = Value
            TooManyTriesPublic = Value
        End Set
    End Property

    Public Property AccessDeniedError() As Boolean
        Get
            Return m_AccessDeniedError
        End Get
        Set(ByVal Value As Boolean)
            m_AccessDeniedError = Value
        End Set
    End Property


    ''' <summary>
    ''' Copies the display settings onto a fresh SplashForm and shows it either modally or
    ''' modelessly; ShowFormAsDialogPublic records which mode was chosen so the form can read it.
    ''' </summary>
    Public Sub ShowSplashForm(ByVal ShowFormAsDialog As Boolean)

        Dim CurrentSplashForm As New SplashForm
        'the .net framework preserves the forms from earlier versions of the GALRIDEX
        'within the isolated process namespace it always returns the original form even after it has
        'been disposed, so a new form is created each time
        With CurrentSplashForm
            .ApplicationName = ApplicationName
            .ApplicationText = ApplicationText
            .CopyrightString = CopyrightString
            .UserName = RegisterClassContPublic.UsersName
            ' Reading RetailCopy here refreshes m_RetailCopy from RetailCopyPublic, so the test
            ' below sees the shared value.
            .RetailCopy = RetailCopy
            ' The version shown gets a one-letter suffix by copy type; e.g. version "2.1" becomes
            ' "2.1 R" for a retail copy and "2.1 S" otherwise.
            If m_RetailCopy = True Then
                CurrentSplashForm.Height = 525
                VersionNumberPublic = m_VersionNumber & " R"
            Else
                CurrentSplashForm.Height = 525
                VersionNumberPublic = m_VersionNumber & " S"
            End If


            If ShowFormAsDialog = True Then
                ShowFormAsDialogPublic = True
                .Visible = False
                ' ShowDialog blocks until the form closes, so the Refresh and TopMost lines after
                ' it run only once the dialog has been dismissed.
                .ShowDialog()
                .Refresh()
                .TopLevel = True
                .TopMost = True
            Else
                ShowFormAsDialogPublic = False
                .Visible = False
                ' Show returns at once, so the form stays open while the caller continues.
                .Show()
                .Refresh()
                .TopLevel = True
                .TopMost = True
            End If


        End With


    End Sub

    Public Sub MoveToTop()
        SplashFormForm.TopLevel = True
    End Sub

    ''' <summary>
    ''' Returns the remaining trial days from the pair of data files: 0 when deletion is requested,
    ''' when only one file exists, or when the check string does not match; the full TotalTimeDays
    ''' on first run after writing both files; otherwise the stored end date minus today.
    ''' </summary>
    Public Function GetDaysLeft() As Integer
        Dim StringBuilderObj As New StringBuilder
        Dim EKey = m_EncryptionKey
        Dim TempDays As String = ""
        Dim TempHString As String = ""
        ' Holds the plain check string; the H file's decoded content must equal it exactly.
        Dim TempHStringRead As String = m_EncryptionString
        Dim TempDStringRead As String = ""
        Dim Args = Environment.GetCommandLineArgs

        ' With DeleteFiles set, both files are removed and the result is 0 without reading them.
        If m_DeleteFiles = True Then
            If FileInfoH.Exists = True Then
                ' The "1" and "2" suffixes give the two files different temporary names so the
                ' second move does not collide with the first.
                DeleteFilesSub(FileInfoH, "1")
            End If
            If FileInfoD.Exists = True Then
                DeleteFilesSub(FileInfoD, "2")
            End If
            GetDaysLeft = 0
        Else
            ' Exactly one file present counts as tampering and gives 0 days.
            If (FileInfoH.Exists = True And FileInfoD.Exists = False) Or (FileInfoH.Exists = False And FileInfoD.Exists = True) Then
                'the first or the second file has been deleted, the number of days left will be 0
                GetDaysLeft = 0
            ElseIf FileInfoH.Exists = False And FileInfoD.Exists = False Then

                'this is the first time the CIRA has run so set the initial time and string in the two data files
                Try
                    m_AccessDeniedError = False
                    ' First run starts the count at TotalTimeDays; WriteDateAndStringFiles uses
                    ' m_DaysLeft to compute the stored end date, so this must be set first.
                    m_DaysLeft = m_TotalTimeDays
                    DaysLeftPublic = m_DaysLeft
                    WriteDateAndStringFiles()
                    GetDaysLeft = DaysLeftPublic
                Catch ex As UnauthorizedAccessException

                    'Permission to write to the file was denied by the Oerating System.
                    'this can occur because the IASETUP.bat or IACONST.bat file does execute
                    'a as an administrator level
                    Dim ErrMsg As String = "Error: Access Denied." & vbNewLine & vbNewLine & "To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
                    Windows.Forms.MessageBox.Show(ErrMsg, "Access Denied Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                    ' Callers can test AccessDeniedError afterwards; in this case GetDaysLeft is
                    ' never assigned, so the function returns 0.
                    m_AccessDeniedError = True

                Catch ex As AccessViolationException

                    'this is not a VBA operating error so I'll always display it
                    Dim ErrMsg As String = "Error: Access Denied. To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
                    Windows.Forms.MessageBox.Show(ErrMsg, "Access Denied Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                    m_AccessDeniedError = True

                Catch ex As Exception
                    ' Other errors show the message only: AccessDeniedError stays False and the
                    ' function returns 0.
                    Windows.Forms.MessageBox.Show(ex.Message)

                End Try

            Else
                'Both files exit this is not the first time so read the contents of the
                'and get the time remaining from the file
                Try
                    Dim SReadH As New StreamReader(FileInfoH.FullName)
                    Dim SReadD As New StreamReader(FileInfoD.FullName)

                    m_AccessDeniedError = False
                    Dim LineH As String
                    ' ReadLine returns Nothing at end of file and appending Nothing adds nothing,
                    ' so the lines are joined with no separators; the H file is written with Write
                    ' and holds a single line.
                    Do
                        LineH = SReadH.ReadLine
                        StringBuilderObj.Append(LineH)

                    Loop Until LineH Is Nothing

                    LineH = StringBuilderObj.ToString
                    ' Decoding the file content with the same key should give back the original
                    ' check string, because the encoding is its own inverse for ordinary
                    ' characters.
                    TempHString = XOREncryption(EKey, LineH)

                    Dim LineD As String
                    Dim StringBuilderObj2 As New StringBuilder
                    ' A mismatch means the H file was altered or written with a different key or
                    ' string, and the D file is not read.
                    If TempHStringRead = TempHString Then
                        Do
                            LineD = SReadD.ReadLine
                            StringBuilderObj2.Append(LineD)

                        Loop Until LineD Is Nothing

                        LineD = StringBuilderObj2.ToString
                        TempDStringRead = XOREncryption(EKey, LineD)

                        Dim DaysLeft As Integer
                        Dim MyDate As Date
                        ' CDate parses with the current culture, matching the ToShortDateString
                        ' format used when writing, as long as the culture has not changed between
                        ' runs.
                        MyDate = CDate(TempDStringRead)
                        Dim MyDateForCompare As Date
                        MyDateForCompare = Date.Today
                        ' Whole days from today to the stored end date; e.g. an end date ten days
                        ' ahead gives 10, and a date already passed gives a negative number.
                        TempDStringRead = MyDate.Subtract(MyDateForCompare).Days
                        DaysLeft = TempDStringRead

                        m_DaysLeft = DaysLeft
                        DaysLeftPublic = m_DaysLeft

                        SReadH.Close()
                        SReadD.Close()
                        GetDaysLeft = DaysLeftPublic

                    Else
                        'the key is no longer matching, someone has been working with it
                        'there will be no way of fooling with this so default the daysleft to zero
                        'and permanent registration.txt file will have to be created if the person
                        'wants to continue to use the application
                        SReadH.Close()
                        SReadD.Close()
                        ' The readers are closed on both branches here, but an exception raised
                        ' between opening and closing skips these Close calls.
                        GetDaysLeft = 0

                    End If

                Catch ex As UnauthorizedAccessException

                    'Permission to write to the file was denied by the Oerating System.
                    'this can occur because the IASETUP.bat or IACONST.bat file does execute
                    'a as an administrator level
                    Dim ErrMsg As String = "Error: Access Denied." & vbNewLine & vbNewLine & "To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
                    Windows.Forms.MessageBox.Show(ErrMsg, "Access Denied Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                    m_AccessDeniedError = True
                Catch ex As AccessViolationException

                    'this is not a VBA operating error so I'll always display it
                    Dim ErrMsg As String = "Error: Access Denied. To Avoid this error right click on the GALRIDEX icon and select run as Administrator."
                    Windows.Forms.MessageBox.Show(ErrMsg, "Access Denied Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                    m_AccessDeniedError = True
                Catch ex As Exception
                    Windows.Forms.MessageBox.Show(ex.Message)

                End Try
            End If


        End If


    End Function

    ''' <summary>
    ''' Writes the encoded check string to the H file and the encoded end date (now plus m_DaysLeft
    ''' days) to the D file, then sets both files' timestamps to fixed offsets in the past.
    ''' </summary>
    Public Sub WriteDateAndStringFiles()
        ' StreamWriter creates or overwrites each file; opening can raise
        ' UnauthorizedAccessException in the system directory, which GetDaysLeft catches.
        Dim H1File As New StreamWriter(FileInfoH.FullName)
        Dim D1File As New StreamWriter(FileInfoD.FullName)

        ' This overwrites the EncryptionString property with its encoded form, so calling this
        ' method twice would encode an already encoded value.
        EncryptionString = XOREncryption(EncryptionKey, EncryptionString)
        H1File.Write(EncryptionString)
        H1File.Close()

        'the m_DaysLeft is set to m_TotalTimeDays when starting the GALRIDEX the first time
        Dim TempDateS As String
        Dim DateNow As Date
        DateNow = Date.Now
        DateNow = DateNow.AddDays(m_DaysLeft)
        ' Only the date part is stored, so the time of day at first run does not affect the count.
        TempDateS = DateNow.ToShortDateString
        EncryptionString = XOREncryption(EncryptionKey, TempDateS)
        ' WriteLine adds a line break that GetDaysLeft drops when it joins lines, so the decoded
        ' date has no trailing characters.
        D1File.WriteLine(EncryptionString)
        D1File.Close()

        Dim AddTimeH As New TimeSpan(333, 15, 22, 11)
        Dim AddTimeD As New TimeSpan(222, 5, 11, 10)
        Dim AddTimeHL As New TimeSpan(544, 14, 44, 33)
        Dim AddTimeDL As New TimeSpan(311, 4, 11, 22)
        ' Timestamps can only be set after the writers are closed, and each file gets its own
        ' fixed offsets from the current time.
        FileInfoH.CreationTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeH)
        FileInfoH.LastAccessTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeD)
        FileInfoH.LastWriteTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeD)
        FileInfoD.CreationTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeHL)
        FileInfoD.LastAccessTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeDL)
        FileInfoD.LastWriteTime = Microsoft.VisualBasic.DateAndTime.Now.Subtract(AddTimeDL)

    End Sub

    ''' <summary>
    ''' Encodes or decodes one character at a time against the key, which is used starting at its
    ''' second character and wraps around; e.g. with a four-character key, data character 0 uses key
    ''' character 1 and data character 3 uses key character 0.
    ''' </summary>
    Public Function XOREncryption(ByVal EncryptionKey As String, ByVal DataInString As String) As String

        Try
            Dim ReturnFromFunctionString As String
            ReturnFromFunctionString = ""

            Dim iDataAscii As Integer
            Dim iKeyAscii As Integer

            For LoopCount As Integer = 0 To DataInString.Length - 1

                iDataAscii = Asc(DataInString.Substring(LoopCount, 1))
                ' An empty key makes Mod divide by zero; the exception is caught below and the
                ' result is the text "error".
                iKeyAscii = Asc(EncryptionKey.Substring((LoopCount + 1) Mod EncryptionKey.Length, 1))

                ' A character equal to its key character is copied unchanged, since XOR would give
                ' 0.
                If iDataAscii = iKeyAscii Then
                    ReturnFromFunctionString = ReturnFromFunctionString & Chr(iDataAscii)
                ElseIf iDataAscii > 200 Then
                    ReturnFromFunctionString = ReturnFromFunctionString & Chr((iDataAscii - 200) Xor iKeyAscii)
                ElseIf (iDataAscii Xor iKeyAscii) < 32 Then
                    ReturnFromFunctionString = ReturnFromFunctionString & Chr((iDataAscii Xor iKeyAscii) + 200)
                Else
                    ' Ordinary case: the XOR is its own inverse, e.g. 'a' (97) Xor 'B' (66) = 35
                    ' ('#'), and 35 Xor 66 gives back 97.
                    ReturnFromFunctionString = ReturnFromFunctionString & Chr(iDataAscii Xor iKeyAscii)
                End If

            Next
            Return ReturnFromFunctionString

        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
            Return "error"
        End Try
    End Function

    ''' <summary>
    ''' Moves the file to the Temp folder, sets its timestamps to the current time, then deletes it.
    ''' </summary>
    Private Sub DeleteFilesSub(ByVal FileInfoGen As FileInfo, Optional ByVal FileDistiguisher As String = "")
        'Create a tempory name for the file

        Dim TempFileName = Environment.GetEnvironmentVariable("Temp") & "\" & "~cleantemp" & FileDistiguisher
        ' MoveTo repoints FileInfoGen at the new path, so the timestamp changes and Delete below
        ' act on the moved file; the move throws if a file with that temporary name already
        ' exists.
        FileInfoGen.MoveTo(TempFileName)
        'move the file to a temp name and change all of the datetime values in the new file to now
        'before deleting it
        FileInfoGen.CreationTime = Microsoft.VisualBasic.DateAndTime.Now
        FileInfoGen.LastAccessTime = Microsoft.VisualBasic.DateAndTime.Now
        FileInfoGen.LastWriteTime = Microsoft.VisualBasic.DateAndTime.Now
        FileInfoGen.Delete()


    End Sub

End Class
