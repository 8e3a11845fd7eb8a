Imports System.ComponentModel

''' <summary>
''' LicenseManager reads the LicenseProvider attribute from this empty nested class; the class has
''' no other use than letting Validate and IsValid be pointed at PrintPreviewLicenseProvider.
''' </summary>
Public Class LicensingTests

    <LicenseProvider(GetType(BrariRen.Licensing.PrintPreviewLicenseProvider))>
    Public Class PrintPreviewLicensed
    End Class

    ''' <summary>
    ''' The key and the 60-day period are fixed, so only the file names and the check string vary
    ''' between tests. Two trials built with the same names share the files on disk, which lets a
    ''' second instance read what the first one wrote.
    ''' </summary>
    Private Shared Function NewTrial(ByVal hName As String, ByVal dName As String, ByVal checkString As String) As SplashScreen.SplashScreenClass
        Dim trial As New SplashScreen.SplashScreenClass()
        trial.EncryptionKey = "TestEncryptionKey"
        trial.HFileName = hName
        trial.DFileName = dName
        trial.EncryptionString = checkString
        trial.TotalTimeDays = 60
        Return trial
    End Function

    ' SplashScreenClass places its trial files at Environment.SystemDirectory & "\" & name
    ' (the file-system root under Mono); these are exactly those files.
    Private Shared Function TrialFile(ByVal name As String) As FileInfo
        Return New FileInfo(Environment.SystemDirectory & "\" & name)
    End Function

    ''' <summary>
    ''' The GUID ("N" format, 32 hex digits with no dashes) gives each test its own pair of files,
    ''' so repeated or parallel runs never read one another's leftovers; the letter keeps the H and
    ''' D names apart.
    ''' </summary>
    Private Shared Function TestFileName(ByVal letter As String) As String
        Return "BackEndTest" & letter & Guid.NewGuid().ToString("N") & ".dll"
    End Function

    <Fact>
    Public Sub GetDaysLeft_FirstRunWritesFilesAndNextRunReadsDaysBack()
        Dim hName As String = TestFileName("H"), dName As String = TestFileName("D")
        Try
            ' On names with no files yet, the first GetDaysLeft writes both files and reports the
            ' full 60 days.
            Assert.Equal(60, NewTrial(hName, dName, "CheckString").GetDaysLeft())
            Assert.True(TrialFile(hName).Exists)
            Assert.True(TrialFile(dName).Exists)
            ' A fresh instance with the same names reads the two files back instead of starting a
            ' new period, and gets the same 60.
            Assert.Equal(60, NewTrial(hName, dName, "CheckString").GetDaysLeft())
        Finally
            ' Deleting in Finally removes the files even when an assert fails; FileInfo.Delete
            ' does nothing for a file that is not there.
            TrialFile(hName).Delete()
            TrialFile(dName).Delete()
        End Try
    End Sub

    <Fact>
    Public Sub GetDaysLeft_FileWithChangedKeyGivesNoDays()
        Dim hName As String = TestFileName("H"), dName As String = TestFileName("D")
        Try
            NewTrial(hName, dName, "CheckString").GetDaysLeft()
            ' The files were written under "CheckString"; read with "OtherString" they do not
            ' check out, and the trial reports 0 days rather than starting over.
            Assert.Equal(0, NewTrial(hName, dName, "OtherString").GetDaysLeft())
        Finally
            TrialFile(hName).Delete()
            TrialFile(dName).Delete()
        End Try
    End Sub

    <Fact>
    Public Sub RegisterNow_WrongSerialCountsTriesUntilTooManyTries()
        Dim splash As New SplashScreen.SplashScreenClass()
        ' The current limit is kept so it can be put back at the end, because the same object's
        ' settings also drive the program's own start.
        Dim ProgramsTries As Integer = splash.NumberOfTries
        splash.Registered = False
        splash.TooManyTries = False
        ' With a limit of 2, the first wrong serial leaves the dialog open and the second sets
        ' TooManyTries and closes it.
        splash.NumberOfTries = 2
        splash.RegisterClassCont = New FENNODEX201.RegisterClass()
        ' The count of tries is the process's: the main window's Help > About may already have counted one.
        GetType(SplashScreen.SplashScreenClass).Assembly.GetType("SplashScreen.SplashScreenModule").GetField("TotalTries").SetValue(Nothing, 0)
        Using dialog As New SplashScreen.RegisterNow()
            dialog.Show()
            dialog.Controls("txtName").Text = "Test User"
            dialog.Controls("txtSerialNumber").Text = "CRA1000EB123456"
            ' PerformClick runs the OK button's Click handler at once, so the asserts that follow
            ' see the state straight after each try.
            Dim ok As Button = CType(dialog.AcceptButton, Button)
            ok.PerformClick()
            Assert.False(splash.TooManyTries)
            Assert.True(dialog.Visible)
            ok.PerformClick()
            Assert.True(splash.TooManyTries)
            Assert.False(splash.Registered)
            Assert.False(dialog.Visible)
        End Using
        ' The flag is shared with the program's own start, which ends the process while it is set.
        splash.TooManyTries = False
        splash.NumberOfTries = ProgramsTries
        ' Resetting the count again leaves no tries over for a later test or for the main window's
        ' About box.
        GetType(SplashScreen.SplashScreenClass).Assembly.GetType("SplashScreen.SplashScreenModule").GetField("TotalTries").SetValue(Nothing, 0)
    End Sub

    <Fact>
    Public Sub RegisterClass_RefusesSerialAndRenewalString()
        Dim reg As New FENNODEX201.RegisterClass()
        reg.VersionLetters = "EB"
        reg.ApplicationCode = "CRA"
        reg.CustomerNumber = "1000"
        reg.UsersName = "Test User"
        reg.SerialNumber = "CRA1000EB123456"
        reg.VerifyUnameSNo()
        ' VerifyUnameSNo refuses the serial, and the test can see this only because SerialNumber
        ' no longer holds what was put in.
        Assert.NotEqual("CRA1000EB123456", reg.SerialNumber)
        reg.RenewString = "/re 0101202660"
        Assert.False(reg.ValidRenewString)
    End Sub

    <Fact>
    Public Sub PrintPreviewLicenseProvider_GrantsNoLicence()
        ' Validate throws LicenseException when the provider grants no licence; its message names
        ' the full version, and IsValid reports the same refusal as False.
        Dim ex As LicenseException = Assert.Throws(Of LicenseException)(Sub() LicenseManager.Validate(GetType(PrintPreviewLicensed)))
        Assert.Contains("PrintPreview Full Version", ex.Message)
        Assert.False(LicenseManager.IsValid(GetType(PrintPreviewLicensed)))
    End Sub

End Class
