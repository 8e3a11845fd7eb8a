Imports System.Data.Common
Imports System.Xml
Imports Galridex
Imports Galridex.PublicVariablesModule
Imports Galridex.PublicRoutinesModule

''' <summary>008's File-menu jobs for the configuration, backup/restore, repair, launching and exit.</summary>
Public Class ConfigurationJobsTests

    ''' <summary>
    ''' The configuration file sits in the program's startup folder; the tests that write it delete
    ''' it in their Finally blocks, so later tests find no saved settings there.
    ''' </summary>
    Private Shared ReadOnly Property ConfigurationFile As String
        Get
            Return Path.Combine(Application.StartupPath, "GalridexConfiguration.xml")
        End Get
    End Property

    ''' <summary>All controls of a form, nested ones included.</summary>
    Friend Shared Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        ' Each child is added before its own children, so the list is in depth-first order;
        ' FileAnswer's Last() depends on this order when it picks the file-name box.
        For Each Child As Control In Parent.Controls
            Found.Add(Child)
            Found.AddRange(AllControls(Child))
        Next
        Return Found
    End Function

    ''' <summary>Answers an InputBox whose prompt holds the words with the given value.</summary>
    Friend Shared Function InputAnswer(ByVal words As String, ByVal value As String) As Func(Of Form, Boolean)
        ' The predicate leaves the form alone and returns False when no label holds the words or
        ' the form has no text box; otherwise the first text box in control order gets the value
        ' and the result is whatever clicking OK returns.
        Return Function(Dialog)
                   Dim Controls As List(Of Control) = AllControls(Dialog)
                   ' This is a substring match, so the words only need to appear somewhere in a
                   ' label's text, not make up all of it.
                   If Not Controls.Any(Function(c) TypeOf c Is Label AndAlso c.Text.Contains(words)) Then Return False
                   Dim Box As TextBox = Controls.OfType(Of TextBox)().FirstOrDefault()
                   If Box Is Nothing Then Return False
                   Box.Text = value
                   Return ClickButton(Dialog, "OK")
               End Function
    End Function

    ''' <summary>Answers Mono's open/save file dialog with the given path.</summary>
    Friend Shared Function FileAnswer(ByVal FilePath As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   Dim Controls As List(Of Control) = AllControls(Dialog)
                   ' The exact label "File name:" is what marks a form as a file dialog; any other
                   ' form is passed over.
                   If Not Controls.Any(Function(c) TypeOf c Is Label AndAlso c.Text = "File name:") Then Return False
                   ' The exact type test leaves out subclasses of ComboBox, and Last() takes the
                   ' final plain ComboBox in depth-first order; a file dialog with no plain
                   ' ComboBox makes Last() throw.
                   Dim NameBox As ComboBox = Controls.Where(Function(c) c.GetType() Is GetType(ComboBox)).Cast(Of ComboBox)().Last()
                   NameBox.Text = FilePath
                   ' OrElse tries Open first and clicks Save only when the Open click returns
                   ' False, so one answer serves both open and save dialogs.
                   Return ClickButton(Dialog, "Open") OrElse ClickButton(Dialog, "Save")
               End Function
    End Function

    ''' <summary>
    ''' Answers the program's own dialog form of this type name with its button, once. The click runs
    ''' after the answering tick (Mono's timer does not tick again inside its own tick), so the
    ''' dialogs the button opens get their answers too.
    ''' </summary>
    Friend Shared Function FormAnswer(ByVal FormName As String, ByVal ButtonName As String) As Func(Of Form, Boolean)
        ' The button click becomes the action of the general overload below.
        Return FormAnswer(FormName, Sub(Dialog) ClickButton(Dialog, ButtonName))
    End Function

    Friend Shared Function FormAnswer(ByVal FormName As String, ByVal Act As Action(Of Form)) As Func(Of Form, Boolean)
        ' Used is captured once per call of FormAnswer, so each returned predicate answers at most
        ' one form; a second form of the same type needs another FormAnswer.
        Dim Used As Boolean = False
        Return Function(Dialog)
                   ' The match is on the form's type name, whereas ErrorAnswer in Run matches on
                   ' the form's Name property.
                   If Used OrElse Dialog.GetType().Name <> FormName Then Return False
                   ' Not before its Load has run (Mono marks a form shown after its Load).
                   If Not CBool(GetType(Form).GetField("shown_raised", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Dialog)) Then Return False
                   ' Used is set before the action is queued, so ticks that come while the
                   ' BeginInvoke is pending do not queue the action a second time.
                   Used = True
                   ' If the action throws, its text goes to ErrorMessages and the dialog is
                   ' closed, so a failing action still ends the dialog and shows up in assertions
                   ' such as the one in SetConfiguration.
                   Dialog.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                Act(Dialog)
                                                            Catch ex As Exception
                                                                ErrorMessages.Add(ex.ToString())
                                                                Dialog.Close()
                                                            End Try
                                                        End Sub))
                   ' True reports that this form has been taken; the action runs later from the
                   ' message queue.
                   Return True
               End Function
    End Function

    ''' <summary>The program's error messages (ErrorMessageClass) answered while the jobs ran.</summary>
    Friend Shared ReadOnly ErrorMessages As New List(Of String)

    ''' <summary>Answering, with the program's own error form answered too (its text goes to ErrorMessages).</summary>
    Friend Shared Sub Run(ByVal Action As Action, ByVal ParamArray Answers() As Func(Of Form, Boolean))
        ' The program's error form is recognised by its control Name; its message text is recorded
        ' before cmdOK is clicked.
        Dim ErrorAnswer As Func(Of Form, Boolean) = Function(Dialog)
                                                        If Dialog.Name <> "ErrorMessageForm" Then Return False
                                                        ErrorMessages.Add(Dialog.Controls("txtErrorMessage").Text)
                                                        Return ClickButton(Dialog, "cmdOK")
                                                    End Function
        ' The error answer is put after the caller's answers, so every Run also handles error
        ' forms without each test listing them.
        Answering(Action, Answers.Concat({ErrorAnswer}).ToArray())
    End Sub

    ''' <summary>Opens the database as File > Open Database does (server ".", the database name).</summary>
    Friend Shared Sub OpenDatabase(ByVal Name As String)
        ' The three answers cover the confirmation form, then the server prompt, then the
        ' database-name prompt that File > Open Database raises.
        Dim Window As mdiOpeningForm = MainWindow()
        Run(Sub() Window.mnsFileOpenDatabase.PerformClick(),
                  FormAnswer("OpenSQL_DB_Message", "cmdOK"),
                  InputAnswer("Server Name", "."),
                  InputAnswer("Database Name", Name))
        ' The check on the open database goes through Run of its own, as every other read of
        ' program state in these tests does.
        Run(Sub() Assert.Equal(Name, ReactionData.CurrentDatabaseName))
    End Sub

    Private Shared Function NewTempFolder() As String
        ' The "N" format gives the GUID's 32 hex digits without hyphens, so each test gets a
        ' folder name of its own, which its Finally deletes.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "ConfigJobs_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>An open connection to a database file of the SQL Server stand-in (an SQLite file, through Mono.Data.Sqlite).</summary>
    Private Shared Function DatabaseFileConnection(ByVal DatabaseFile As String) As DbConnection
        ' The provider is reached by reflection, so the test needs no compile-time reference to
        ' it; if the type is not found, CreateInstance throws.
        Dim SqliteConnection As Type = Reflection.Assembly.Load("Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756").GetType("Mono.Data.Sqlite.SqliteConnection")
        Dim Connection As DbConnection = CType(Activator.CreateInstance(SqliteConnection, "Data Source=" & DatabaseFile), DbConnection)
        ' The connection is returned already open; ReadColumn and Execute own it and dispose it
        ' through their Using blocks.
        Connection.Open()
        Return Connection
    End Function

    ''' <summary>Rows of a table in a database file of the SQL Server stand-in (an SQLite file).</summary>
    Private Shared Function ReadColumn(ByVal DatabaseFile As String, ByVal Sql As String) As List(Of String)
        ' Only the first column of each row is kept; Convert.ToString turns a DBNull into an empty
        ' string.
        Dim Values As New List(Of String)
        Using Connection As DbConnection = DatabaseFileConnection(DatabaseFile)
            Using Command As DbCommand = Connection.CreateCommand()
                Command.CommandText = Sql
                Using Reader As DbDataReader = Command.ExecuteReader()
                    While Reader.Read()
                        Values.Add(Convert.ToString(Reader(0)))
                    End While
                End Using
            End Using
        End Using
        Return Values
    End Function

    ''' <summary>
    ''' Each call opens a new connection and runs one statement that returns no rows.
    ''' </summary>
    Private Shared Sub Execute(ByVal DatabaseFile As String, ByVal Sql As String)
        Using Connection As DbConnection = DatabaseFileConnection(DatabaseFile)
            Using Command As DbCommand = Connection.CreateCommand()
                Command.CommandText = Sql
                Command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BackupDB_WritesTheOpenDatabaseToTheChosenFile()
        ' NewDatabase and OpenDatabase make the new database the open one, which the menu job then
        ' backs up.
        Dim Name As String = NewDatabase("BackupJob")
        OpenDatabase(Name)
        Dim Folder As String = NewTempFolder()
        Try
            Dim BackupFile As String = Path.Combine(Folder, "BackupJob.bak")
            Run(Sub() MainWindow().mnsFileBackupDB.PerformClick(), FileAnswer(BackupFile))
            Assert.True(File.Exists(BackupFile))
            ' The backup file is opened with ReadColumn, so the test expects it to be a database
            ' file of the same kind, with a Status row for version 5.04.
            Assert.Contains("5.04", ReadColumn(BackupFile, "SELECT Version FROM Status"))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RestoreDB_PutsTheBackupOverTheNamedDatabaseAndOpensIt()
        Dim Folder As String = NewTempFolder()
        Try
            ' A backup holding one Status event more than the template.
            Dim BackupFile As String = Path.Combine(Folder, "Restore.bak")
            ' A copy of the template database file serves directly as the backup, the same file
            ' format the backup test reads.
            File.Copy(Path.Combine(TestFolder, "GalridexDB_Ver5_04New.mdf"), BackupFile)
            Execute(BackupFile, "INSERT INTO Status ([Event], Version) VALUES ('002: Restored copy', '5.04')")
            Dim Name As String = NewDatabase("RestoreJob")
            ' The answers come in the order the job asks: confirmation form, server, database
            ' name, then the backup file to restore from.
            Run(Sub() MainWindow().mnsFileRestoreDB.PerformClick(),
                      FormAnswer("OpenSQL_DB_Message", "cmdOK"),
                      InputAnswer("Server Name", "."),
                      InputAnswer("Database Name", Name),
                      FileAnswer(BackupFile))
            Run(Sub()
                           Assert.Equal(Name, ReactionData.CurrentDatabaseName)
                           ' The window title shows that the restored database was opened as well
                           ' as written.
                           Assert.Equal("GALRIDEX - " & Name, MainWindow().Text)
                       End Sub)
            ' The restored data is read from the database's own file in DataFolder, named after
            ' the database with ".mdf".
            Assert.Contains("002: Restored copy", ReadColumn(Path.Combine(DataFolder, Name & ".mdf"), "SELECT [Event] FROM Status"))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RestoreDB_RefusesAFileThatIsNoBackupAndKeepsTheDatabase()
        Dim Folder As String = NewTempFolder()
        Try
            Dim BogusFile As String = Path.Combine(Folder, "bogus.bak")
            ' Plain text that is not a database file, so the restore must fail.
            File.WriteAllText(BogusFile, "this is not a backup")
            Dim Name As String = NewDatabase("RestoreRefused")
            ' Clearing first leaves only the messages from this run for the assertion below.
            ErrorMessages.Clear()
            Run(Sub() MainWindow().mnsFileRestoreDB.PerformClick(),
                      FormAnswer("OpenSQL_DB_Message", "cmdOK"),
                      InputAnswer("Server Name", "."),
                      InputAnswer("Database Name", Name),
                      FileAnswer(BogusFile))
            ' The error text must name the file and carry the restore's failure message.
            Assert.Contains(ErrorMessages, Function(m) m.Contains("device '" & BogusFile & "'") AndAlso m.Contains("RESTORE DATABASE is terminating abnormally."))
            ' The database still holds its single reaction row, so the failed restore left it
            ' unchanged.
            Assert.Equal({"Enter Name"}, Sql(Name, "SELECT [Reaction Name] FROM Reactions"))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    ''' <summary>Set Configuration, with the form's fields set by Fill, then its Save Configuration (Save) or OK.</summary>
    Private Shared Sub SetConfiguration(ByVal Fill As Action(Of SetConfigurationForm), ByVal Save As Boolean)
        ' Cleared here so the assertion at the end sees only errors raised by this job.
        ErrorMessages.Clear()
        Run(Sub() MainWindow().mnsFileSetConfig.PerformClick(),
                  FormAnswer("SetConfigurationForm", Sub(Dialog)
                                                         Dim Form As SetConfigurationForm = CType(Dialog, SetConfigurationForm)
                                                         ' The next start of the program is left with its default database.
                                                         Form.opDoNotChangeDefaultDB.Checked = True
                                                         Fill(Form)
                                                         ' Save is clicked before OK, while the form is still
                                                         ' open; with Save False, OK alone closes the form.
                                                         If Save Then Form.cmdSaveConfig.PerformClick()
                                                         Form.cmdOK.PerformClick()
                                                     End Sub))
        ' On failure the recorded error texts, joined by line feeds, become the assertion message.
        Assert.True(ErrorMessages.Count = 0, String.Join(vbLf, ErrorMessages))
    End Sub

    ''' <summary>Adds a launch-app row on the Applications tab and fills it.</summary>
    Private Shared Sub AddLaunchApp(ByVal Form As SetConfigurationForm, ByVal FullPath As String, ByVal MenuText As String)
        ' The Applications tab is selected and focused before the Add button is pressed.
        Form.tbConfigPages.SelectedTab = Form.tbApplications
        Form.tbApplications.Select()
        Form.cmdAddApp.PerformClick()
        ' Last() of each control type is taken as the row just added, so this relies on new row
        ' controls going to the end of the tab's Controls.
        Form.tbApplications.Controls.OfType(Of ExpandTextBox.ExpandTextBox)().Last().Text = FullPath
        Form.tbApplications.Controls.OfType(Of TextBox)().Last().Text = MenuText
    End Sub

    Private Shared Function SettingValue(ByVal Document As XmlDocument, ByVal Section As String, ByVal Key As String) As String
        ' Settings are elements named after their section, inside an element of that name under
        ' Settings, each with key and value attributes, as the file in
        ' ReadConfiguration_AppliesTheFilesSection shows; a missing key gives Nothing.
        Dim Node As XmlNode = Document.SelectSingleNode("/Settings/" & Section & "/" & Section & "[@key='" & Key & "']/@value")
        Return If(Node Is Nothing, Nothing, Node.Value)
    End Function

    <Fact>
    Public Sub SetConfiguration_SaveWritesTheFileAndTheNextStartReadsItBack()
        Dim Name As String = NewDatabase("ConfigJob")
        OpenDatabase(Name)
        Dim Folder As String = NewTempFolder()
        Try
            SetConfiguration(Sub(Form)
                                 ' Checking this option puts the settings in the open database's
                                 ' section, which the asserts below read under Name.
                                 Form.chkCurrentDatabase.Checked = True
                                 Form.chkIncludeDatePro.Checked = True
                                 Form.txtBackupFileName.Text = "NightlyCopy"
                                 ' The backup directory lives in a label's text, so it is set
                                 ' directly rather than through a folder dialog.
                                 Form.lblBackupDirectory.Text = Folder
                                 Form.chkWednesday.Checked = True
                                 Form.opOpenWithNoDB.Checked = True
                                 AddLaunchApp(Form, "/usr/bin/touch " & Path.Combine(Folder, "x"), "Touch It")
                             End Sub, True)
            Assert.Contains("Configuration Values Saved Successfuly.", Messages)

            Dim Document As New XmlDocument()
            Document.Load(ConfigurationFile)
            Assert.Equal("NightlyCopy", SettingValue(Document, Name, "BackupFileName"))
            Assert.Equal("True", SettingValue(Document, Name, "CopyIncludeProDate"))
            ' The new app is the last one, so its number is the launch-app count and its menu-text
            ' key ends with that count.
            Dim Count As Integer = CInt(SettingValue(Document, "Application__Specific", "NoOfLaunchApps"))
            Assert.Equal("Touch It", SettingValue(Document, "Application__Specific", "LaunchAppMenuText" & Count))

            ' The next start reads the file as mdiOpeningForm_Load does.
            Dim NextStart As New SetConfigurationClass(New ReadConfigurationClass(ConfigurationFile, True, False).ConfigurationSettingsHashTable, "Application__Specific")
            ' With Open With No DB chosen, the default database name reads back as "No Database
            ' Selected".
            Assert.Equal("No Database Selected", NextStart.DefaultDatabaseName)
            Assert.Equal(Count, NextStart.NoOfLaunchApps)
            Assert.Equal("/usr/bin/touch " & Path.Combine(Folder, "x"), NextStart.LaunchAppFullPath(Count))
            ' Switching SectionName makes the later properties read the open database's section,
            ' where the backup settings were saved.
            NextStart.SectionName = Name
            Assert.Equal(Folder, NextStart.BackupDirectory)
            Assert.True(NextStart.BackupWednesday)
            Assert.False(NextStart.BackupMonday)
        Finally
            Directory.Delete(Folder, True)
            ' Deleting the configuration file keeps these settings out of later tests.
            File.Delete(ConfigurationFile)
        End Try
    End Sub

    <Fact>
    Public Sub LaunchApp_MenuItemStartsTheConfiguredProgram()
        Dim Folder As String = NewTempFolder()
        Try
            Dim Marker As String = Path.Combine(Folder, "launched")
            ' OK without Save Configuration is enough for the new item to appear in the Launch App
            ' menu.
            SetConfiguration(Sub(Form) AddLaunchApp(Form, "/usr/bin/touch " & Marker, "Touch Marker"), False)
            Run(Sub()
                           ' The item is found by its menu text; First throws if the menu has no
                           ' such item.
                           Dim Item As ToolStripItem = MainWindow().mnsFileLaunchApp.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Touch Marker")
                           Item.PerformClick()
                       End Sub)
            ' The started program runs outside the test, so the marker is polled every 100 ms for
            ' up to 5000 ms before the assertion.
            Dim Waited As Integer = 0
            While Not File.Exists(Marker) AndAlso Waited < 5000
                Threading.Thread.Sleep(100)
                Waited += 100
            End While
            Assert.True(File.Exists(Marker))
        Finally
            Directory.Delete(Folder, True)
            File.Delete(ConfigurationFile)
        End Try
    End Sub

    <Fact>
    Public Sub SaveConfigurationMenu_WritesTheSavedSectionToTheChosenFile()
        Dim Folder As String = NewTempFolder()
        Try
            Dim Saved As String = Path.Combine(Folder, "MyLayout.xml")
            ' The value is set through Run and then written by the menu job in a Run of its own.
            Run(Sub() ConfigurationValuesToSave.BackupFileName = "FromMenu")
            Run(Sub() MainWindow().mnsFileSaveConfiguration.PerformClick(), FileAnswer(Saved))
            Dim Document As New XmlDocument()
            Document.Load(Saved)
            Assert.Equal("FromMenu", SettingValue(Document, "Saved__GALRIDEX__Configuration", "BackupFileName"))
            ' Only that section is written.
            Assert.Equal(1, Document.DocumentElement.ChildNodes.Count)
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReadConfiguration_AppliesTheFilesSection()
        Dim Folder As String = NewTempFolder()
        Try
            Dim Saved As String = Path.Combine(Folder, "Layout.xml")
            ' A hand-written file in the same layout; only its Saved__GALRIDEX__Configuration
            ' section is there to be applied.
            File.WriteAllText(Saved, "<Settings><Saved__GALRIDEX__Configuration>" &
                              "<Saved__GALRIDEX__Configuration key=""NoOfProductPages"" value=""2"" />" &
                              "<Saved__GALRIDEX__Configuration key=""BackupFileName"" value=""FromFile"" />" &
                              "<Saved__GALRIDEX__Configuration key=""Graphic_Structure.Visible"" value=""False"" />" &
                              "</Saved__GALRIDEX__Configuration></Settings>")
            Run(Sub() MainWindow().mnsFileReadConfig.PerformClick(), FileAnswer(Saved))
            Run(Sub()
                           Assert.Equal("FromFile", ConfigurationValuesToSave.BackupFileName)
                           ' NoOfProductPages of 2 in the file gives two product pages once it is
                           ' applied.
                           Assert.Equal(2, ProductPages.Count)
                       End Sub)
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub SystemAndUserDefaults_LayOutTheWindowAndPages()
        Dim Name As String = NewDatabase("DefaultsJob")
        OpenDatabase(Name)
        Try
            ' The page added here gives two product pages when Set Configuration is answered with
            ' user defaults checked; the asserts expect User Defaults to restore two and Current
            ' DB Defaults to give one.
            Run(Sub() MainWindow().mnsViewAddProductsPage.PerformClick())
            SetConfiguration(Sub(Form)
                                 Form.chkCurrentDatabase.Checked = False
                                 Form.chkUserDefaults.Checked = True
                             End Sub, False)
            Run(Sub()
                           Dim Window As mdiOpeningForm = MainWindow()
                           Window.mnsFileSystemDefaults.PerformClick()
                           ' System Defaults sets a fixed window width, one product page and the
                           ' experimental and structure forms visible.
                           Assert.Equal(1512, Window.Width)
                           Assert.Equal(1, ProductPages.Count)
                           Assert.True(ExperimentalForm.Visible)
                           Assert.True(GraphicStrForm.Visible)
                           Window.mnsFileUserDefaults.PerformClick()
                           Assert.Equal(2, ProductPages.Count)
                           Window.mnsFileCurrentDBDefaults.PerformClick()
                           Assert.Equal(1, ProductPages.Count)
                       End Sub)
        Finally
            File.Delete(ConfigurationFile)
        End Try
    End Sub

    <Fact>
    Public Sub TimedBackup_RunsOnAChosenWeekdayFrom2230Only()
        Dim Name As String = NewDatabase("TimerJob")
        OpenDatabase(Name)
        Dim Folder As String = NewTempFolder()
        Try
            Run(Sub()
                           With ConfigurationValuesToSave
                               .BackupDirectory = Folder
                               .BackupFileName = "Timed"
                               ' Monday to Friday are all on, so only the weekend and the time of
                               ' day can keep the backup from running.
                               .BackupMonday = True : .BackupTuesday = True : .BackupWednesday = True : .BackupThursday = True : .BackupFriday = True
                               .AutoBackupOn = True
                           End With
                           ' Cleared so the tick is free to back up today.
                           BackupPerformedToday = False
                           Dim Clock As DateTime = DateTime.Now
                           ' The timer's tick handler is invoked by reflection with no sender, so
                           ' the test does not wait for the timer.
                           GetType(mdiOpeningForm).GetMethod("tmrBackupRestore_Tick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {Nothing, EventArgs.Empty})
                           ' The window is computed from the time read just before the tick: on a
                           ' Wednesday at 22:45 InWindow is True, and at 21:50 it is False because
                           ' the hour is below 22.
                           Dim InWindow As Boolean = Clock.DayOfWeek <> DayOfWeek.Saturday AndAlso Clock.DayOfWeek <> DayOfWeek.Sunday AndAlso Clock.Hour >= 22 AndAlso Clock.Minute >= 30
                           ' The backup goes into a folder named for the day, such as
                           ' Folder/Wednesday/Timed.bak.
                           Assert.Equal(InWindow, File.Exists(Path.Combine(Folder, Clock.DayOfWeek.ToString(), "Timed.bak")))
                           Assert.Equal(InWindow, BackupPerformedToday)

                           ' Switched off, it never backs up.
                           ConfigurationValuesToSave.AutoBackupOn = False
                           BackupPerformedToday = False
                           ' Deleting the folder first makes any write show: the assertion expects
                           ' the folder to stay absent after BackupDatabaseFromTimer.
                           Directory.Delete(Folder, True)
                           BackupDatabaseFromTimer()
                           Assert.False(Directory.Exists(Folder))
                       End Sub)
        Finally
            ' The shared backup settings are reset so no later test or tick starts a backup.
            Run(Sub()
                           ConfigurationValuesToSave.AutoBackupOn = False
                           BackupPerformedToday = False
                       End Sub)
            If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseRepair_StartsDatabaseRepairExeBesideTheProgram()
        Dim Target As String = Path.Combine(Application.StartupPath, "DatabaseRepair.exe")
        ' The program is copied only when it is missing, so Finally deletes only a copy this test
        ' made.
        Dim Copied As Boolean = Not File.Exists(Target)
        If Copied Then File.Copy(Path.Combine(TestFolder, "DatabaseRepair.exe"), Target)
        Dim Started As Integer = 0
        Try
            ' Processes already running before the click are left out, so only a newly started
            ' repair process counts.
            Dim Before As List(Of Integer) = RepairProcesses()
            Run(Sub() MainWindow().mnsFileDatabaseRepair.PerformClick())
            Dim Waited As Integer = 0
            While Started = 0 AndAlso Waited < 5000
                ' FirstOrDefault gives 0 while no new process has shown up, which keeps the loop
                ' polling for up to 5000 ms.
                Started = RepairProcesses().Except(Before).FirstOrDefault()
                Threading.Thread.Sleep(100)
                Waited += 100
            End While
            Assert.NotEqual(0, Started)
            ' The repair program must be started with the current database directory as a slash
            ' argument after its path.
            Assert.Contains(Target & " /" & CurrentDBDirectory, CommandLine(Started))
        Finally
            ' The started process is killed even when the assertions fail.
            If Started <> 0 Then Diagnostics.Process.GetProcessById(Started).Kill()
            If Copied Then File.Delete(Target)
        End Try
    End Sub

    Private Shared Function CommandLine(ByVal Id As Integer) As String
        Try
            ' /proc holds a process's arguments separated by NUL characters; replacing these with
            ' spaces gives one command line to search.
            Return File.ReadAllText("/proc/" & Id & "/cmdline").Replace(ChrW(0), " ")
        Catch
            ' A process that has exited or cannot be read gives an empty line, so the search skips
            ' it.
            Return ""
        End Try
    End Function

    Private Shared Function RepairProcesses() As List(Of Integer)
        ' Every running process is checked, and the ids whose command line mentions
        ' DatabaseRepair.exe are kept.
        Return Diagnostics.Process.GetProcesses().Select(Function(p) p.Id).Where(Function(Id) CommandLine(Id).Contains("DatabaseRepair.exe")).ToList()
    End Function

    <Fact>
    Public Sub SectionNames_ComeFromDatabaseNamesAndFilePaths()
        Assert.Equal("ConfigJob", FileNameToSectionName("ConfigJob"))
        Assert.Equal("C_Lab__Data..rxn.mdf", FileNameToSectionName("C:\Lab Data\rxn.mdf"))
        ' Spaces become double underscores, as in the section names used elsewhere in these tests.
        Assert.Equal("User__Defaults", FileNameToSectionName("User Defaults"))
        Assert.Equal("Saved__GALRIDEX__Configuration", FileNameToSectionName("Saved GALRIDEX Configuration"))
    End Sub

    <Fact>
    Public Sub ConfigurationFile_KeepsEachSectionApartAndMissingKeysGiveDefaults()
        Dim Folder As String = NewTempFolder()
        Try
            Dim FileName As String = Path.Combine(Folder, "Sections.xml")
            ' The object starts in Application__Specific, so NoOfLaunchApps is set there and
            ' BackupFileName under "My Database".
            Dim Written As New SetConfigurationClass(New Hashtable(), "Application__Specific")
            Written.NoOfLaunchApps = 2
            Written.SectionName = "My Database"
            Written.BackupFileName = "Mine"
            Written.WriteSectionToXMLFile(FileName)
            ' The file is read back with the one-argument reader and opened on the "My Database"
            ' section.
            Dim Read As New SetConfigurationClass(New ReadConfigurationClass(FileName).ConfigurationSettingsHashTable, "My Database")
            Assert.Equal("Mine", Read.BackupFileName)
            ' NoOfLaunchApps was not set in this section, so it reads as the default of 1.
            Assert.Equal(1, Read.NoOfLaunchApps)
            Read.SectionName = "Application__Specific"
            Assert.Equal(2, Read.NoOfLaunchApps)
            ' BackupFileName was not set in Application__Specific, so it reads as the default
            ' name.
            Assert.Equal("GALRIDEX_BackupDatabase", Read.BackupFileName)
            ' A section not in the file reads as defaults.
            Read.SectionName = "Other"
            ' A section the file lacks reads as defaults, here one product page.
            Assert.Equal(1, Read.NoOfProductPages)
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

End Class
