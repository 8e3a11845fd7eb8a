Imports System.Reflection

' WinForms under Mono keeps one message queue per thread, so the tests run one at a time on one
' thread, which owns every window they make.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>
' They share the one main window, so they run in one fixed order: classes and tests by name.
<Assembly: TestCollectionOrderer("BackEnd.Tests.ByNameOrderer", "BackEnd.Tests")>
<Assembly: TestCaseOrderer("BackEnd.Tests.ByNameOrderer", "BackEnd.Tests")>
' After each test what it left unsaved in the shared main window is dropped, so the next test's
' File > Open Database asks nothing about it (no Update Database / Update Record dialog).
<Assembly: GalridexTestReset>

''' <summary>
''' Starts 008 for its tests as the user does (Sub Main's main window, the trial splash answered
''' "Continue Unregistered"), gives the SQL Server stand-in a data folder of its own holding
''' databases made from the new-database template, and answers the program's modal dialogs.
''' </summary>
Friend Module GalridexTestSupport

    ''' <summary>The tests' own folder, beside the built program (the test host's folder stands for the program folder).</summary>
    Public ReadOnly TestFolder As String = Path.GetDirectoryName(GetType(GalridexTestSupport).Assembly.Location)
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "BackEndTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private m_MainWindow As Galridex.mdiOpeningForm
    Private ReadOnly m_FilesMade As New List(Of String)

    ''' <summary>
    ''' Runs the action on the program's thread. With one test thread (MaxParallelThreads 1) every
    ''' test runs on the same thread, which owns the program's windows, so this is a plain call.
    ''' </summary>
    Public Sub OnUiThread(ByVal action As Action)
        action()
    End Sub

    ''' <summary>
    ''' Runs the action on the program's thread while a timer answers each modal dialog it opens:
    ''' the first answer that returns True for a dialog handles it; the trial splash is answered
    ''' "Continue Unregistered" and any other message box with its OK (else its first) button.
    ''' </summary>
    Public Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Func(Of Form, Boolean))
        OnUiThread(Sub()
                       Using AnswerTimer As New System.Windows.Forms.Timer()
                           AnswerTimer.Interval = 50
                           AddHandler AnswerTimer.Tick, Sub() AnswerOpenDialogs(answers)
                           AnswerTimer.Start()
                           Try
                               action()
                           Finally
                               AnswerTimer.Stop()
                           End Try
                       End Using
                   End Sub)
    End Sub

    Private Sub AnswerOpenDialogs(ByVal answers() As Func(Of Form, Boolean))
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not (Dialog.Modal AndAlso Dialog.Visible) Then Continue For
            If answers.Any(Function(answer) answer(Dialog)) Then Continue For
            If Dialog.Name = "SplashForm" Then
                ClickButton(Dialog, "Continue Unregistered")
            ElseIf IsMessageBox(Dialog) Then
                Messages.Add(MessageText(Dialog))
                If Not ClickButton(Dialog, "OK") Then ClickButton(Dialog, Buttons(Dialog).First().Text)
            End If
        Next
    End Sub

    Public Function IsMessageBox(ByVal Dialog As Form) As Boolean
        Return Dialog.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>The text of a message box (Mono keeps it in a private field of its form).</summary>
    Public Function MessageText(ByVal Dialog As Form) As String
        Dim TextField As FieldInfo = Dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(TextField Is Nothing, Dialog.Text, CStr(TextField.GetValue(Dialog)))
    End Function

    ''' <summary>An answer that clicks the button with this text in a message box whose text holds the given words.</summary>
    Public Function MessageAnswer(ByVal words As String, ByVal buttonText As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Not IsMessageBox(Dialog) OrElse Not MessageText(Dialog).Contains(words) Then Return False
                   Messages.Add(MessageText(Dialog))
                   Return ClickButton(Dialog, buttonText)
               End Function
    End Function

    Public Function Buttons(ByVal Parent As Control) As List(Of ButtonBase)
        Dim Found As New List(Of ButtonBase)
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is ButtonBase Then Found.Add(CType(Child, ButtonBase))
            Found.AddRange(Buttons(Child))
        Next
        Return Found
    End Function

    Public Function ClickButton(ByVal Dialog As Form, ByVal buttonText As String) As Boolean
        Dim Target As ButtonBase = Buttons(Dialog).FirstOrDefault(Function(b) b.Text.Replace("&", "") = buttonText OrElse b.Name = buttonText)
        If Target Is Nothing Then Return False
        If TypeOf Target Is Button Then CType(Target, Button).PerformClick() Else Target.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, New Object() {EventArgs.Empty})
        Return True
    End Function

    ''' <summary>The main window, started once the way Sub Main starts it, with no configuration file and no database.</summary>
    Public Function MainWindow() As Galridex.mdiOpeningForm
        If m_MainWindow Is Nothing Then
            Directory.CreateDirectory(DataFolder)
            Environment.SetEnvironmentVariable("GALRIDEX_SQL_DATA", DataFolder)
            Dim ProgramFolder As String = TestFolder
            For Each FileName As String In New String() {"RXNREA5.BMP", "GalridexDB_Ver5_04New.mdf", "GalridexDB_Ver5_04New_log.ldf"}
                Dim Target As String = Path.Combine(Application.StartupPath, FileName)
                If Not File.Exists(Target) Then
                    File.Copy(Path.Combine(ProgramFolder, FileName), Target)
                    m_FilesMade.Add(Target)
                End If
            Next
            For Each FileName As String In New String() {"GalridexConfiguration.xml", "Reactants_Backup.txt", "Products_Backup.txt", "Experimental_Backup.txt", "ExperimentalRTF_Backup.txt"}
                ' The test host's folder stands for the program folder (the backups go to the documents folder):
                ' what an earlier run left there goes first.
                Dim Made As String = Path.Combine(If(FileName.EndsWith("_Backup.txt"), Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Application.StartupPath), FileName)
                File.Delete(Made)
                m_FilesMade.Add(Made)
            Next
            AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf CleanUp
            Answering(Sub()
                          m_MainWindow = New Galridex.mdiOpeningForm()
                          m_MainWindow.Show()
                      End Sub)
        End If
        Return m_MainWindow
    End Function

    ''' <summary>Attaches a new database made from the template (places its file in the stand-in's data folder).</summary>
    Public Function NewDatabase(ByVal name As String) As String
        Directory.CreateDirectory(DataFolder)
        Dim ProgramFolder As String = TestFolder
        File.Copy(Path.Combine(ProgramFolder, "GalridexDB_Ver5_04New.mdf"), Path.Combine(DataFolder, name & ".mdf"), True)
        Return name
    End Function

    ''' <summary>
    ''' Opens a new database through File > Open Database as the user does (server ".", then the name)
    ''' and starts a new record named after it, with the default configuration's significant figures
    ''' (another test may have saved others).
    ''' </summary>
    Public Sub OpenNewRecord(ByVal name As String)
        MainWindow()
        NewDatabase(name)
        Answering(Sub() MainWindow().mnsFileOpenDatabase.PerformClick(),
                  FormAnswer("OpenSQL_DB_Message", Sub(Dialog) ClickButton(Dialog, "OK")),
                  InputAnswer("Server Name", "."), InputAnswer("Database Name", name))
        ' Without a window manager Mono raises no Activated for the main window; a desktop does on the first click.
        OnUiThread(Sub() GetType(Form).GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainWindow(), New Object() {EventArgs.Empty}))
        OnUiThread(Sub()
                       Galridex.SigFig.Weight_Moles = 4 : Galridex.SigFig.ReaVolumes_SolutionAmts = 4 : Galridex.SigFig.SolventVolWts = 2
                   End Sub)
        Answering(Sub()
                      MainWindow().cmdAddNew_Click(Nothing, EventArgs.Empty)
                      MainWindow().etbRxnName.Text = name
                  End Sub, MessageAnswer("Clear All Data", "Yes"))
    End Sub

    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>
    ''' Answers each showing of the dialog of this name (form Name or type name) once, after the answering
    ''' timer's tick has returned: Mono's timer does not tick while a tick runs, so a dialog that the
    ''' answer opens would otherwise go unanswered. The program shows some dialogs again (the solver's, the dilution calculator).
    ''' </summary>
    Public Function FormAnswer(ByVal formName As String, ByVal answer As Action(Of Form)) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Dialog.Name <> formName AndAlso Dialog.GetType().Name <> formName Then Return False
                   If Answered.Add(Dialog) Then
                       AddHandler Dialog.VisibleChanged, AddressOf Forget
                       Dialog.BeginInvoke(New MethodInvoker(Sub() answer(Dialog)))
                   End If
                   Return True
               End Function
    End Function

    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        If CType(sender, Form).Visible Then Exit Sub
        RemoveHandler CType(sender, Form).VisibleChanged, AddressOf Forget
        Answered.Remove(CType(sender, Form))
    End Sub

    ''' <summary>An answer for an InputBox whose prompt holds the words: types the value and clicks OK.</summary>
    Public Function InputAnswer(ByVal words As String, ByVal value As String) As Func(Of Form, Boolean)
        Return Function(Dialog)
                   If Not Dialog.Controls.OfType(Of Label)().Any(Function(l) l.Text.Contains(words)) Then Return False
                   Dialog.Controls.OfType(Of TextBox)().First().Text = value
                   Return ClickButton(Dialog, "OK")
               End Function
    End Function

    ''' <summary>Types the text into a page box and leaves it, as the user does (its Leave event runs).</summary>
    Public Sub Row(ByVal Box As Object, ByVal text As String)
        Box.Text = text ' late bound: the box's own Text (ExpandTextBox shadows Control.Text)
        LeaveBox(CType(Box, Control))
    End Sub

    ''' <summary>The inner text box of an ExpandTextBox/ScriptTextBox raises the box's Enter and Leave.</summary>
    Public Function Inner(ByVal Box As Control) As Control
        Return If(Box.Controls.ContainsKey("txtTextBox"), Box.Controls("txtTextBox"), Box)
    End Function

    Public Sub Raise(ByVal Box As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Box, New Object() {args})
    End Sub

    Public Sub LeaveBox(ByVal Box As Control)
        Raise(Inner(Box), "OnLeave", EventArgs.Empty)
    End Sub

    Public Sub EnterBox(ByVal Box As Control)
        Raise(Inner(Box), "OnEnter", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A left click on the box (x pixels from its left) as Mono's X11 driver gives it: the press is handled while the
    ''' release already waits in the queue, so a DoEvents run by the program's handlers takes the release first.
    ''' </summary>
    Public Sub ClickBox(ByVal Box As Control, Optional ByVal x As Integer = 0)
        Dim Target As Control = Inner(Box)
        Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        Target.BeginInvoke(New MethodInvoker(Sub() WndProc.Invoke(Target, New Object() {Message.Create(Target.Handle, &H202, IntPtr.Zero, New IntPtr(x))})))
        WndProc.Invoke(Target, New Object() {Message.Create(Target.Handle, &H201, New IntPtr(1), New IntPtr(x))})
        Application.DoEvents()
    End Sub

    Public Sub ClickLabel(ByVal Box As Control)
        Raise(Box, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The rows of a query on the database through the SQL Server stand-in, each as its values joined by "|".</summary>
    Public Function Query(ByVal Name As String, ByVal Sql As String) As List(Of String)
        Dim Rows As New List(Of String)
        Dim ConnectionType As Type = GetType(Galridex.mdiOpeningForm).Assembly.GetType("System.Data.SqlClient.SqlConnection")
        Using Connection As Data.Common.DbConnection = CType(Activator.CreateInstance(ConnectionType, "Data Source=.;Initial Catalog=" & Name), Data.Common.DbConnection)
            Connection.Open()
            Using Command As Data.Common.DbCommand = Connection.CreateCommand()
                Command.CommandText = Sql
                Using Reader As Data.Common.DbDataReader = Command.ExecuteReader()
                    While Reader.Read()
                        Rows.Add(String.Join("|", Enumerable.Range(0, Reader.FieldCount).Select(Function(i) Reader(i).ToString())))
                    End While
                End Using
            End Using
        End Using
        Return Rows
    End Function

    ''' <summary>Runs SQL on a database of the SQL Server stand-in (its SQLite file in the data folder), values bound to @p0, @p1…; returns the first column.</summary>
    Public Function Sql(ByVal name As String, ByVal text As String, ByVal ParamArray arguments() As Object) As List(Of String)
        Dim SqliteConnection As Type = Assembly.Load("Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756").GetType("Mono.Data.Sqlite.SqliteConnection")
        Dim Values As New List(Of String)
        Using Connection As Data.Common.DbConnection = CType(Activator.CreateInstance(SqliteConnection, "Data Source=" & Path.Combine(DataFolder, name & ".mdf")), Data.Common.DbConnection)
            Connection.Open()
            Using Command As Data.Common.DbCommand = Connection.CreateCommand()
                Command.CommandText = text
                For Each Argument As Object In arguments
                    Dim Parameter As Data.Common.DbParameter = Command.CreateParameter()
                    Parameter.ParameterName = "@p" & Command.Parameters.Count
                    Parameter.Value = Argument
                    Command.Parameters.Add(Parameter)
                Next
                Using Reader As Data.Common.DbDataReader = Command.ExecuteReader()
                    While Reader.Read()
                        Values.Add(Convert.ToString(Reader(0)))
                    End While
                End Using
            End Using
        End Using
        Return Values
    End Function

    Private Sub CleanUp(ByVal sender As Object, ByVal e As EventArgs)
        For Each MadeFile As String In m_FilesMade
            Try
                File.Delete(MadeFile)
            Catch
            End Try
        Next
        Try
            Directory.Delete(DataFolder, True)
        Catch
        End Try
    End Sub

End Module

<AttributeUsage(AttributeTargets.Assembly Or AttributeTargets.Class Or AttributeTargets.Method)>
Friend Class GalridexTestResetAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Private Shared Watchdog As Threading.Timer

    ' A test still running after five minutes (the longest takes seconds) waits on a dialog no answer closes, or the
    ' like: the run ends there, naming the test and its open forms, rather than hanging.
    Public Overrides Sub Before(ByVal methodUnderTest As MethodInfo)
        Dim Name As String = methodUnderTest.DeclaringType.Name & "." & methodUnderTest.Name
        Watchdog = New Threading.Timer(Sub(state)
                                           Dim Forms As String = ""
                                           Try
                                               Forms = String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & " " & f.Name & " (" & MessageText(f) & ")"))
                                           Catch
                                           End Try
                                           Console.Error.WriteLine("Hung test: " & Name & "; open forms: " & Forms)
                                           Environment.FailFast("Hung test: " & Name)
                                       End Sub, Nothing, 300000, Threading.Timeout.Infinite)
    End Sub

    Public Overrides Sub After(ByVal methodUnderTest As MethodInfo)
        Watchdog.Dispose()
        If Not Application.OpenForms.OfType(Of Galridex.mdiOpeningForm)().Any() Then Return
        Galridex.PublicVariablesModule.DataChanged = False
        Galridex.PublicVariablesModule.ReactionNameChanged = False
    End Sub

End Class

Public Class ByNameOrderer
    Implements Xunit.ITestCollectionOrderer, Xunit.Sdk.ITestCaseOrderer

    Public Function OrderTestCollections(ByVal testCollections As IEnumerable(Of Xunit.Abstractions.ITestCollection)) As IEnumerable(Of Xunit.Abstractions.ITestCollection) Implements Xunit.ITestCollectionOrderer.OrderTestCollections
        Return testCollections.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

    Public Function OrderTestCases(Of TTestCase As Xunit.Abstractions.ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements Xunit.Sdk.ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

End Class
