Imports Galridex
Imports Galridex.PublicVariablesModule
Imports Galridex.PublicRoutinesModule

''' <summary>008's Window and Help menu jobs.</summary>
Public Class WindowHelpJobsTests

    <Fact>
    Public Sub WindowMenu_TileAndCascadeLayOutTheChildWindows()
        ConfigurationJobsTests.OpenDatabase(NewDatabase("WindowJob"))
        ConfigurationJobsTests.Run(Sub()
                                       Dim Window As mdiOpeningForm = MainWindow()
                                       ' Only visible children in normal state are collected, and
                                       ' these are the windows whose positions the layout commands
                                       ' are checked against.
                                       Dim Children As List(Of Form) = Window.MdiChildren.Where(Function(c) c.Visible AndAlso c.WindowState = FormWindowState.Normal).ToList()
                                       ' At least two windows are needed; with one, the
                                       ' distinct-position checks would prove nothing.
                                       Assert.True(Children.Count >= 2)
                                       Window.mnsWindowTileChildrenVertically.PerformClick()
                                       ' Side by side: all at the top, each at its own left edge.
                                       Assert.True(Children.All(Function(c) c.Top = 0))
                                       ' One distinct left edge per child shows that the vertical
                                       ' tile placed every window in its own column.
                                       Assert.Equal(Children.Count, Children.Select(Function(c) c.Left).Distinct().Count())
                                       Window.mnsWindowTileChildrenHorizontally.PerformClick()
                                       Assert.True(Children.All(Function(c) c.Left = 0))
                                       ' Likewise, one distinct top edge per child shows one row
                                       ' per window after the horizontal tile.
                                       Assert.Equal(Children.Count, Children.Select(Function(c) c.Top).Distinct().Count())
                                       Window.mnsWindowCascade.PerformClick()
                                       ' Cascading offsets each window, so every location must
                                       ' differ.
                                       Assert.Equal(Children.Count, Children.Select(Function(c) c.Location).Distinct().Count())
                                       ' Arrange Icons is only run, not checked. Any error it
                                       ' raises would appear in the messages asserted below.
                                       Window.mnsWindowArrangeIcons.PerformClick()
                                   End Sub)
        ' The collected error messages are joined into the failure text so that all of them show
        ' at once.
        Assert.True(ConfigurationJobsTests.ErrorMessages.Count = 0, String.Join(vbLf, ConfigurationJobsTests.ErrorMessages))
    End Sub

    <Fact>
    Public Sub DatabaseStatus_ShowsTheStatusEventsAndVersion()
        Dim Name As String = NewDatabase("StatusJob")
        ConfigurationJobsTests.OpenDatabase(Name)
        Dim Shown As String = ""
        ConfigurationJobsTests.Run(Sub() MainWindow().mnsHelpDatabaseStatus.PerformClick(),
                                   ConfigurationJobsTests.FormAnswer("DatabaseStatus", Sub(Dialog)
                                                                                           Dim Status As DatabaseStatus = CType(Dialog, DatabaseStatus)
                                                                                           ' Row 0 holds the first status event, the creation
                                                                                           ' of the new database. Convert.ToString turns an
                                                                                           ' empty cell value into an empty string.
                                                                                           Shown = Status.lblDatabaseName.Text & "|" & Status.lblVersion.Text & "|" & Convert.ToString(Status.dgvStatus.Rows(0).Cells("Event").Value)
                                                                                           Status.cmdClose.PerformClick()
                                                                                       End Sub))
        Assert.Equal("Database: " & Name & "|Version: 5.04|001: DB Created", Shown)
    End Sub

    <Fact>
    Public Sub About_ShowsTheTrialDaysAndRefusesARegistration()
        Dim DaysText As String = ""
        Dim Refusal As String = ""
        ConfigurationJobsTests.Run(Sub() MainWindow().mnsHelpAboutGalridex.PerformClick(),
                                   ConfigurationJobsTests.FormAnswer("SplashForm", Sub(Dialog)
                                                                                       ' Find searches nested controls and takes the first
                                                                                       ' match. The days text is matched against a pattern
                                                                                       ' because the count varies from run to run.
                                                                                       DaysText = Dialog.Controls.Find("lblDaysLeft", True)(0).Text
                                                                                       ' Register Now opens the RegisterNow dialog, which
                                                                                       ' the second responder answers.
                                                                                       ClickButton(Dialog, "Register Now")
                                                                                   End Sub),
                                   ConfigurationJobsTests.FormAnswer("RegisterNow", Sub(Dialog)
                                                                                        Dialog.Controls.Find("txtName", True)(0).Text = "Test User"
                                                                                        Dialog.Controls.Find("txtSerialNumber", True)(0).Text = "CRA1000EB123456"
                                                                                        ClickButton(Dialog, "OK")
                                                                                        ' The message is read after OK and before Cancel,
                                                                                        ' while the dialog still shows the refusal.
                                                                                        Refusal = Dialog.Controls.Find("lblMessage", True)(0).Text
                                                                                        ClickButton(Dialog, "Cancel")
                                                                                    End Sub))
        Assert.Matches("^You have \d+ days left in the trial period for GALRIDEX$", DaysText)
        Assert.Contains("not valid", Refusal)
        ' A second run reads the registration state afterwards. One refused attempt leaves the
        ' program unregistered, not locked out by too many tries, and keeps the user name "Not
        ' Registered".
        ConfigurationJobsTests.Run(Sub()
                                       Assert.False(SplashScreenClass.Registered)
                                       Assert.False(SplashScreenClass.TooManyTries)
                                       Assert.Equal("Not Registered", ConfigurationValuesToSave.UserName)
                                   End Sub)
    End Sub

End Class
