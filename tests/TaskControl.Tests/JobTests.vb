Imports TaskControl.Tests.AppFixture

''' <summary>One test a job of shared/JOBS.md, through the forms and modules as the program joins them.</summary>
<Collection("App")>
Public Class JobTests

    Private Const RunCounted As String = "name=""RunTimes""[^>]*>\s*<value>1</value>"

    <Fact>
    Public Sub Job01_Start_FirstRunResetsSettingsAndShowsMainScreen()
        ' The program itself, started as the README does, with settings of its own: the splash
        ' screen's first-run reset saves runOnce, and the main screen's Load counts the run.
        Dim home As String = Path.Combine(Root, "start")
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TaskControl.exe") & """")
        info.UseShellExecute = False
        info.EnvironmentVariables("XDG_DATA_HOME") = home
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & FreePort()
        Dim program As Process = Process.Start(info)
        Dim config As String = Nothing
        Try
            Dim until As Date = Now.AddSeconds(30)
            Do While Now < until
                Threading.Thread.Sleep(200)
                config = If(Directory.Exists(home), Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).FirstOrDefault(), Nothing)
                If config IsNot Nothing AndAlso Text.RegularExpressions.Regex.IsMatch(File.ReadAllText(config), RunCounted) Then Exit Do
            Loop
            Assert.False(program.HasExited)
        Finally
            program.Kill()
        End Try
        Dim saved As String = File.ReadAllText(config)
        Assert.Matches("name=""runOnce""[^>]*>\s*<value>1</value>", saved)
        Assert.Matches("name=""RunTimes""[^>]*>\s*<value>1</value>", saved)
        Assert.Matches("name=""Currency""[^>]*>\s*<value>USD</value>", saved)
    End Sub

    <Fact>
    Public Sub Job02_UsageReport_SendsTheProgramsDetailsAndStoresLastExec()
        Dim port As Integer = FreePort()
        Dim received As String = Path.Combine(Root, "received.txt")
        Dim server As New UpdateServer.StandInServer(port, "6.5", received)
        server.Start()
        Dim saved As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Try
            Run(Sub()
                    Settings.LastExec = ""
                    Settings.RunTimes = 4
                    Settings.Currency = "EUR"
                    Assert.True(saveInformation())
                    Assert.NotEqual("", Settings.LastExec)
                    Assert.True(MyProject.Forms.MainScreen.btnStart.Enabled)
                    Assert.Equal("Start", MyProject.Forms.MainScreen.btnStart.Text)
                End Sub)
        Finally
            server.Stop()
            Net.WebRequest.DefaultWebProxy = saved
        End Try
        Dim fields As String = File.ReadAllText(received)
        Assert.Contains("cname=" & Environment.MachineName, fields)
        Assert.Contains("uname=" & Environment.UserName, fields)
        Assert.Contains("runs=4", fields)
        Assert.Contains("version=6.5", fields)
        Assert.Contains("cur=EUR", fields)
    End Sub

    <Fact>
    Public Sub Job02_UsageReport_ServerDownReturnsFalseAndReenablesStart()
        Run(Sub()
                Settings.LastExec = ""
                Assert.False(saveInformation())
                Assert.Equal("", Settings.LastExec)
                Assert.True(MyProject.Forms.MainScreen.btnStart.Enabled)
                Assert.Equal("Start", MyProject.Forms.MainScreen.btnStart.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Job03_CheckForUpdates_NewerVersionOrNoNews()
        Dim port As Integer = FreePort()
        Dim saved As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Try
            For Each offered As String In {"9.9", Mid(Application.ProductVersion, 1, 3), Nothing}
                Dim server As UpdateServer.StandInServer = Nothing
                If offered IsNot Nothing Then
                    server = New UpdateServer.StandInServer(port, offered, Nothing)
                    server.Start()
                End If
                Run(Sub() Settings.NeedUpdate = 0)
                Dim boxes = Answer(DialogResult.OK, Sub() checkUpdate())
                If server IsNot Nothing Then server.Stop()
                Run(Sub()
                        If offered = "9.9" Then
                            Assert.Empty(boxes)
                            Assert.Equal(1, Settings.NeedUpdate)
                            Assert.Equal("New Version Available!", MyProject.Forms.MainScreen.btnUpdate.Text)
                        Else
                            ' The same version, or no answer: "No new versions available".
                            Assert.Equal(1, boxes.Count)
                            Assert.Equal(0, Settings.NeedUpdate)
                            Assert.Equal("Check for Updates", MyProject.Forms.MainScreen.btnUpdate.Text)
                        End If
                        Assert.True(MyProject.Forms.MainScreen.btnUpdate.Enabled)
                    End Sub)
            Next
        Finally
            Net.WebRequest.DefaultWebProxy = saved
            Run(Sub() Settings.NeedUpdate = 0)
        End Try
    End Sub

    <Fact>
    Public Sub Job04_Preferences_ShowsAndSavesTheSettings()
        Dim newDir As String = Path.Combine(Root, "chosen", "logs")
        Run(Sub()
                Settings.prefHotKey = "F5"
                Settings.prefNotTake = True
                MyProject.Forms.MainScreen.Show()
                MyProject.Forms.MainScreen.btnPreferences.PerformClick()
                Dim pref = MyProject.Forms.prefProgram
                Assert.True(pref.Visible)
                Assert.Equal(LogDir, pref.txtLogDir.Text)
                Assert.Equal("F5", pref.comboHotKey.SelectedItem)
                Assert.True(pref.chkTake.Checked)
                pref.txtLogDir.Text = newDir
                pref.comboHotKey.SelectedItem = "F7"
                pref.chkTake.Checked = False
                pref.chkAutoSimple.Checked = False
            End Sub)
        Try
            Assert.Equal({"Preferences"}, Answer(DialogResult.OK, Sub() MyProject.Forms.prefProgram.btnSave.PerformClick()))
            Run(Sub()
                    Assert.True(Directory.Exists(newDir))
                    Assert.Equal(newDir, Settings.prefLogDir)
                    Assert.Equal("F7", Settings.prefHotKey)
                    Assert.False(Settings.prefAutoSimple)
                    Assert.False(Settings.prefNotTake)
                    ' Reopened, the reminder box stays off.
                    MyProject.Forms.prefProgram.Show()
                    Assert.False(MyProject.Forms.prefProgram.chkTake.Checked)
                    MyProject.Forms.prefProgram.Close()
                    MyProject.Forms.MainScreen.Hide()
                End Sub)
        Finally
            Run(Sub()
                    Settings.prefLogDir = LogDir
                    Settings.prefHotKey = "F2"
                    Settings.prefNotTake = True
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Job05_BeginAssignment_RefusesEmptyNameAndRemembersNames()
        Run(Sub() Settings.AutoComplete = "")
        Dim boxes = Answer(DialogResult.OK, Sub()
                                                MyProject.Forms.ProjectName.Show()
                                                MyProject.Forms.ProjectName.txtProjectName.Text = ""
                                                MyProject.Forms.ProjectName.btnStart.PerformClick()
                                            End Sub)
        Assert.Equal({"Error"}, boxes)
        Run(Sub() Assert.True(MyProject.Forms.ProjectName.Visible))

        Begin("Alpha")
        Run(Sub()
                Assert.True(MyProject.Forms.TaskScreen.Visible)
                Assert.Equal("Alpha", MyProject.Forms.TaskScreen.labelProjectName.Text)
                Assert.False(MyProject.Forms.SimpleModeScreen.Visible)
            End Sub)
        Abandon()
        Begin("Alpha", simple:=True)
        Run(Sub()
                Assert.True(MyProject.Forms.SimpleModeScreen.Visible)
                Assert.False(MyProject.Forms.TaskScreen.Visible)
                ' Stored once, and offered to the next name screen.
                Assert.Equal(1, Split(Settings.AutoComplete, "|,|").Count(Function(n) n = "Alpha"))
                MyProject.Forms.ProjectName.Show()
                Assert.Contains("Alpha", MyProject.Forms.ProjectName.txtProjectName.AutoCompleteCustomSource.Cast(Of String)())
                MyProject.Forms.ProjectName.Close()
            End Sub)
        Abandon()
    End Sub

    <Fact>
    Public Sub Job06_CountTasks_AddRemoveAndHotkeyOnBothWindows()
        Begin("Count")
        Try
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    task.btnAdd.PerformClick()
                    task.Add1TaskToolStripMenuItem.PerformClick()
                    MyProject.Forms.SimpleModeScreen.Show()
                    MyProject.Forms.SimpleModeScreen.btnSimpleAdd.PerformClick()
                    MyProject.Forms.SimpleModeScreen.Hide()
                    Assert.Equal("3", task.labelTasksNumber.Text)
                    Settings.prefHotKey = "F2"
                    PressKey(task, Keys.F2)
                    PressKey(task, Keys.F3)
                    Assert.Equal("4", task.labelTasksNumber.Text)
                    For i = 1 To 5
                        task.Remove1TaskToolStripMenuItem.PerformClick()
                    Next
                    Assert.Equal("0", task.labelTasksNumber.Text)
                    Assert.Equal("0", MyProject.Forms.SimpleModeScreen.labelSimpleTasksNumber.Text)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub
End Class
