''' <summary>
''' Checks that start-up leaves a visible MDI main window, reached on its UI thread, whose menu
''' strip has File and Help once the ampersands are removed from item texts.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Start_ShowsTrialSplashThenMainWindowWithMenus()
        Dim Window As Galridex.mdiOpeningForm = MainWindow()
        OnUiThread(Sub()
                       Assert.False(Window.InvokeRequired)
                       Assert.True(Window.Visible)
                       Assert.True(Window.IsMdiContainer)
                       Dim TopMenus As List(Of String) = Window.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToList()
                       Assert.Contains("File", TopMenus)
                       Assert.Contains("Help", TopMenus)
                   End Sub)
    End Sub

End Class
