Imports TaskControl.Tests.AppFixture

''' <summary>One test a job of the program, through the forms and modules as the program joins them.</summary>
<Collection("App")>
Public Class JobTests

    ''' <summary>
    ''' Matches the RunTimes entry of a user.config file whose stored value is 1. The [^&gt;]* skips
    ''' the entry's other attributes, and \s* allows the line break and indentation before the value
    ''' element. The pattern serves both as the polling loop's exit test and as a final assertion.
    ''' </summary>
    Private Const RunCounted As String = "name=""RunTimes""[^>]*>\s*<value>1</value>"

    ''' <summary>
    ''' Runs the built program as its own mono process with a settings folder that does not exist
    ''' yet, so it takes the first-run path. It waits until the run count appears in the saved file,
    ''' then checks the first-run values.
    ''' </summary>
    <Fact>
    Public Sub Start_FirstRunResetsSettingsAndShowsMainScreen()
        ' The program itself, started as the README does, with settings of its own: the splash
        ' screen's first-run reset saves runOnce, and the main screen's Load counts the run.
        Dim home As String = Path.Combine(Root, "start")
        ' The path is quoted so that a base directory containing spaces still reaches mono as a
        ' single argument.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TaskControl.exe") & """")
        info.UseShellExecute = False
        ' Overrides the settings folder for the child process only; the fixture's own
        ' XDG_DATA_HOME for the test process is left as it is.
        info.EnvironmentVariables("XDG_DATA_HOME") = home
        ' FreePort hands back a port it has already closed again, so the program's web requests
        ' through this proxy fail at once instead of waiting.
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & FreePort()
        Dim program As Process = Process.Start(info)
        Dim config As String = Nothing
        Try
            ' Polls every 200 ms for up to 30 seconds and stops as soon as the saved file shows
            ' the run counted, which happens only after MainScreen's Load has saved.
            Dim until As Date = Now.AddSeconds(30)
            Do While Now < until
                Threading.Thread.Sleep(200)
                ' The folder and file appear only once the program first saves. FirstOrDefault
                ' yields Nothing until then, and the search is recursive because user.config sits
                ' in generated subfolders.
                config = If(Directory.Exists(home), Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).FirstOrDefault(), Nothing)
                If config IsNot Nothing AndAlso Text.RegularExpressions.Regex.IsMatch(File.ReadAllText(config), RunCounted) Then Exit Do
            Loop
            ' A still-running process shows start-up did not crash. Kill sits in Finally so the
            ' window never outlives the test, even when an assertion fails.
            Assert.False(program.HasExited)
        Finally
            program.Kill()
        End Try
        Dim saved As String = File.ReadAllText(config)
        ' runOnce at 1 comes from the first-run reset and save, and USD is the Currency value
        ' expected after that reset.
        Assert.Matches("name=""runOnce""[^>]*>\s*<value>1</value>", saved)
        Assert.Matches(RunCounted, saved)
        Assert.Matches("name=""Currency""[^>]*>\s*<value>USD</value>", saved)
    End Sub

    ''' <summary>
    ''' Sends a real usage report to a StandInServer on a free port, which logs the exec.php query
    ''' fields to received.txt. The default proxy is swapped to that server and restored afterwards,
    ''' so later tests reach the closed port again.
    ''' </summary>
    <Fact>
    Public Sub UsageReport_SendsTheProgramsDetailsAndStoresLastExec()
        Dim port As Integer = FreePort()
        Dim received As String = Path.Combine(Root, "received.txt")
        ' "6.5" is only what this server would answer for update.php; the report's own fields are
        ' checked after the server stops.
        Dim server As New UpdateServer.StandInServer(port, "6.5", received)
        server.Start()
        Dim saved As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Try
            Run(Sub()
                    ' Clearing LastExec first lets the NotEqual below prove that a successful
                    ' report stores a new value. RunTimes is set to 4 so that runs=4 can only come
                    ' from this setting.
                    Settings.LastExec = ""
                    Settings.RunTimes = 4
                    ' Runs on the UI thread through Run because saveInformation works on
                    ' MainScreen's Start button as well as the settings.
                    Assert.True(saveInformation())
                    Assert.NotEqual("", Settings.LastExec)
                    ' Whatever the report does to the Start button while it runs, afterwards the
                    ' button is enabled and reads "Start" again.
                    Assert.True(MyProject.Forms.MainScreen.btnStart.Enabled)
                    Assert.Equal("Start", MyProject.Forms.MainScreen.btnStart.Text)
                End Sub)
        Finally
            ' Stopping the listener makes Serve's accept call throw, so the background thread ends
            ' before the proxy is put back.
            server.Stop()
            Net.WebRequest.DefaultWebProxy = saved
        End Try
        ' Record writes each exec.php request as one line of unescaped name=value fields joined by
        ' " | ", so each Contains checks a single field.
        Dim fields As String = File.ReadAllText(received)
        Assert.Contains("cname=" & Environment.MachineName, fields)
        Assert.Contains("uname=" & Environment.UserName, fields)
        ' Shows that the report carries RunTimes as it is stored (4), not the number of times the
        ' program was run during the tests.
        Assert.Contains("runs=4", fields)
        Assert.Contains("version=6.5", fields)
        Assert.Contains("cur=USD", fields)
    End Sub

    ''' <summary>
    ''' With the fixture's proxy pointing at a closed port, the report fails. saveInformation then
    ''' returns False, LastExec keeps its empty value, and Start still ends enabled.
    ''' </summary>
    <Fact>
    Public Sub UsageReport_ServerDownReturnsFalseAndReenablesStart()
        Run(Sub()
                Settings.LastExec = ""
                Assert.False(saveInformation())
                Assert.Equal("", Settings.LastExec)
                Assert.True(MyProject.Forms.MainScreen.btnStart.Enabled)
                Assert.Equal("Start", MyProject.Forms.MainScreen.btnStart.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Three rounds on one port: a server offering "9.9", a server offering the program's own
    ''' version, and no server at all. Only the newer version flags an update without a box.
    ''' </summary>
    <Fact>
    Public Sub CheckForUpdates_NewerVersionOrNoNews()
        Dim port As Integer = FreePort()
        Dim saved As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Try
            For Each offered As String In {"9.9", Mid(Application.ProductVersion, 1, 3), Nothing}
                Dim server As UpdateServer.StandInServer = Nothing
                If offered IsNot Nothing Then
                    ' Each round starts a new server on the same port after the previous one is
                    ' stopped; the Nothing round leaves the port closed.
                    server = New UpdateServer.StandInServer(port, offered, Nothing)
                    server.Start()
                End If
                ' Reset before each round so the NeedUpdate value asserted afterwards comes from
                ' this round alone.
                Run(Sub() Settings.NeedUpdate = 0)
                ' Answer closes every modal box with OK and collects their captions; the count of
                ' captions tells the rounds apart.
                Dim boxes = Answer(DialogResult.OK, Sub() checkUpdate())
                If server IsNot Nothing Then server.Stop()
                Run(Sub()
                        If offered = "9.9" Then
                            Assert.Empty(boxes)
                            ' A newer version sets NeedUpdate to 1 and relabels the update button,
                            ' without showing any box.
                            Assert.Equal(1, Settings.NeedUpdate)
                            Assert.Equal("New Version Available!", MyProject.Forms.MainScreen.btnUpdate.Text)
                        Else
                            ' The same version, or no answer: "No new versions available".
                            Assert.Equal(1, boxes.Count)
                            Assert.Equal(0, Settings.NeedUpdate)
                            Assert.Equal("Check for Updates", MyProject.Forms.MainScreen.btnUpdate.Text)
                        End If
                        ' In every round the update button ends enabled again.
                        Assert.True(MyProject.Forms.MainScreen.btnUpdate.Enabled)
                    End Sub)
            Next
        Finally
            Net.WebRequest.DefaultWebProxy = saved
            ' Reset to 0 so no later test starts with an update flagged.
            Run(Sub() Settings.NeedUpdate = 0)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the preferences window shows the stored settings, that Save writes the edited
    ''' boxes back, and that the next assignment logs into the newly chosen folder.
    ''' </summary>
    <Fact>
    Public Sub Preferences_ShowsAndSavesTheSettings()
        Dim newDir As String = Path.Combine(Root, "chosen", "logs")
        Run(Sub()
                ' Set before the window opens so its boxes are filled from these values. chkTake
                ' shows prefNotTake as stored: True appears as checked.
                Settings.prefHotKey = "F5"
                Settings.prefNotTake = True
                ' MainScreen must be shown for its Preferences button click to open prefProgram.
                MyProject.Forms.MainScreen.Show()
                MyProject.Forms.MainScreen.btnPreferences.PerformClick()
                Dim pref = MyProject.Forms.prefProgram
                Assert.True(pref.Visible)
                Assert.Equal(LogDir, pref.txtLogDir.Text)
                Assert.Equal("F5", pref.comboHotKey.SelectedItem)
                Assert.True(pref.chkTake.Checked)
                ' This folder does not exist yet; the assertion after Save expects Save to have
                ' created it.
                pref.txtLogDir.Text = newDir
                pref.comboHotKey.SelectedItem = "F7"
                pref.chkTake.Checked = False
                ' Unchecking chkAutoSimple is expected to store prefAutoSimple as False.
                pref.chkAutoSimple.Checked = False
            End Sub)
        Try
            ' Runs outside the previous Run because Answer does its own Run. Save shows exactly
            ' one modal box, captioned "Preferences".
            Assert.Equal({"Preferences"}, Answer(DialogResult.OK, Sub() MyProject.Forms.prefProgram.btnSave.PerformClick()))
            Run(Sub()
                    Assert.True(Directory.Exists(newDir))
                    Assert.Equal(newDir, Settings.prefLogDir)
                    Assert.Equal("F7", Settings.prefHotKey)
                    Assert.False(Settings.prefAutoSimple)
                    Assert.False(Settings.prefNotTake)
                    ' Reopened, the reminder box stays off.
                    MyProject.Forms.prefProgram.Show()
                    ' Reopened, the form reads prefNotTake back as False, so the box stays
                    ' unchecked.
                    Assert.False(MyProject.Forms.prefProgram.chkTake.Checked)
                    MyProject.Forms.prefProgram.Close()
                    ' Hidden so MainScreen is not left visible for the tests that follow.
                    MyProject.Forms.MainScreen.Hide()
                End Sub)
            ' The next assignment in the same run logs into the folder just saved.
            Begin("Chosen Folder")
            Abandon()
            ' Spaces in the assignment name become hyphens in the file name, and Assert.Single
            ' requires exactly one such log in the new folder.
            Assert.Single(Directory.GetFiles(newDir, "P_*_Chosen-Folder_*.txt"))
        Finally
            ' Puts back the fixture's log folder, the F2 hotkey that other tests press, and
            ' prefNotTake True.
            Run(Sub()
                    Settings.prefLogDir = LogDir
                    Settings.prefHotKey = "F2"
                    Settings.prefNotTake = True
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub Preferences_SaveWithNoLogFolderYetOrAnUnlistedHotKeyStoresTheBoxes()
        ' Fresh settings name no log folder: Save creates none and leaves it unset. A stored key
        ' outside F1-F12 selects nothing in the hotkey box, and Save still stores the boxes.
        Run(Sub()
                ' An empty value stands for fresh settings that name no log folder.
                Settings.prefLogDir = ""
                ' F13 is outside the hotkey box's F1–F12 entries, so the box opens with nothing
                ' selected.
                Settings.prefHotKey = "F13"
                MyProject.Forms.prefProgram.Show()
                MyProject.Forms.prefProgram.chkTake.Checked = False
            End Sub)
        Try
            ' Even with no folder and no selected key, Save shows its single "Preferences" box.
            Assert.Equal({"Preferences"}, Answer(DialogResult.OK, Sub() MyProject.Forms.prefProgram.btnSave.PerformClick()))
            Run(Sub()
                    ' Save leaves the folder setting empty instead of creating or choosing one.
                    Assert.Equal("", Settings.prefLogDir)
                    Assert.False(Settings.prefNotTake)
                End Sub)
        Finally
            Run(Sub()
                    ' The window is closed here because this test leaves it open, and the settings
                    ' go back to the fixture's values.
                    MyProject.Forms.prefProgram.Close()
                    Settings.prefLogDir = LogDir
                    Settings.prefNotTake = True
                    Settings.prefHotKey = "F2"
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub BeginAssignment_RefusesEmptyNameAndRemembersNames()
        ' Cleared so the count of "Alpha" below counts only the entries stored by this test.
        Run(Sub() Settings.AutoComplete = "")
        Dim boxes = Answer(DialogResult.OK, Sub()
                                                MyProject.Forms.ProjectName.Show()
                                                MyProject.Forms.ProjectName.txtProjectName.Text = ""
                                                MyProject.Forms.ProjectName.btnStart.PerformClick()
                                            End Sub)
        ' An empty name shows one box captioned "Error", and the name screen stays open.
        Assert.Equal({"Error"}, boxes)
        Run(Sub() Assert.True(MyProject.Forms.ProjectName.Visible))

        ' With simple left False, Begin opens the full task screen rather than the small window.
        Begin("Alpha")
        Run(Sub()
                Assert.True(MyProject.Forms.TaskScreen.Visible)
                Assert.Equal("Alpha", MyProject.Forms.TaskScreen.labelProjectName.Text)
                Assert.False(MyProject.Forms.SimpleModeScreen.Visible)
            End Sub)
        ' Abandon answers the task screen's closing box with OK and hides the small window,
        ' leaving no screen open for the next Begin.
        Abandon()
        ' The same name again, now with prefAutoSimple on, so only the small window opens.
        Begin("Alpha", simple:=True)
        Run(Sub()
                Assert.True(MyProject.Forms.SimpleModeScreen.Visible)
                Assert.False(MyProject.Forms.TaskScreen.Visible)
                ' Stored once, and offered to the next name screen.
                Assert.Equal(1, Split(Settings.AutoComplete, "|,|").Count(Function(n) n = "Alpha"))
                MyProject.Forms.ProjectName.Show()
                ' A newly shown name screen offers the stored names in its text box's autocomplete
                ' list.
                Assert.Contains("Alpha", MyProject.Forms.ProjectName.txtProjectName.AutoCompleteCustomSource.Cast(Of String)())
                MyProject.Forms.ProjectName.Close()
            End Sub)
        Abandon()
    End Sub

    ''' <summary>
    ''' Adds tasks by button, menu, the small window's button and the hotkey, then removes past
    ''' zero. It also checks that an abandoned screen's hotkey stops counting.
    ''' </summary>
    <Fact>
    Public Sub CountTasks_AddRemoveAndHotkeyOnBothWindows()
        Begin("Count")
        Try
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    task.btnAdd.PerformClick()
                    task.Add1TaskToolStripMenuItem.PerformClick()
                    MyProject.Forms.SimpleModeScreen.Show()
                    ' The count is shared between windows: three adds by three routes give 3 on
                    ' the task screen.
                    MyProject.Forms.SimpleModeScreen.btnSimpleAdd.PerformClick()
                    MyProject.Forms.SimpleModeScreen.Hide()
                    Assert.Equal("3", task.labelTasksNumber.Text)
                    Settings.prefHotKey = "F2"
                    ' PressKey posts a key-down to the window. F2 matches prefHotKey and adds one;
                    ' F3 adds nothing, so the count goes from 3 to 4.
                    PressKey(task, Keys.F2)
                    PressKey(task, Keys.F3)
                    Assert.Equal("4", task.labelTasksNumber.Text)
                    ' Five removals from 4 leave 0 on both windows, so the count stops at zero.
                    For i = 1 To 5
                        task.Remove1TaskToolStripMenuItem.PerformClick()
                    Next
                    Assert.Equal("0", task.labelTasksNumber.Text)
                    Assert.Equal("0", MyProject.Forms.SimpleModeScreen.labelSimpleTasksNumber.Text)
                End Sub)
        Finally
            Abandon()
        End Try
        ' The closed screen's hotkey is gone: the next assignment counts one task a press.
        Begin("Count Again")
        Try
            Run(Sub()
                    ' One press giving 1, not 2, shows that only the open screen answers the
                    ' hotkey.
                    PressKey(MyProject.Forms.TaskScreen, Keys.F2)
                    Assert.Equal("1", MyProject.Forms.TaskScreen.labelTasksNumber.Text)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the elapsed clock (since start, less pauses) and the since-last-task clock on both
    ''' windows, and that a new assignment starts its clock at zero.
    ''' </summary>
    <Fact>
    Public Sub Clocks_SinceStartLessPausesAndSinceUpdateOnBothWindows()
        Begin("Clocks")
        Try
            ' Adding a task restarts the update clock, so after 1.2 s it reads between 1 and 2
            ' seconds.
            Run(Sub() MyProject.Forms.TaskScreen.btnAdd.PerformClick())
            Wait(1200)
            Dim before As TimeSpan
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    Assert.Equal(task.labelStart.Text, MyProject.Forms.SimpleModeScreen.labelSimpleStart.Text)
                    Assert.Equal(task.labelUpdate.Text, MyProject.Forms.SimpleModeScreen.labelSimpleUpdate.Text)
                    Assert.InRange(TimeSpan.Parse(task.labelUpdate.Text).TotalSeconds, 1, 2)
                    ' The clock labels parse as TimeSpan text, for example "00:00:01".
                    before = TimeSpan.Parse(task.labelStart.Text)
                    task.btnPause.PerformClick()
                End Sub)
            Wait(2200)
            Run(Sub() MyProject.Forms.TaskScreen.btnPause.PerformClick())
            Wait(300)
            ' The two paused seconds (counted in whole seconds) are taken off both clocks.
            Run(Sub()
                    ' About 2.2 s paused is counted as 2 whole seconds and taken off, so the start
                    ' clock stays within one second of its reading before the pause.
                    Assert.InRange(TimeSpan.Parse(MyProject.Forms.TaskScreen.labelStart.Text).TotalSeconds, before.TotalSeconds - 1, before.TotalSeconds + 1)
                    Assert.InRange(TimeSpan.Parse(MyProject.Forms.TaskScreen.labelUpdate.Text).TotalSeconds, 0, 2)
                End Sub)
        Finally
            Abandon()
        End Try
        ' A second assignment in the same run counts from its own start.
        Begin("Clocks Again")
        Try
            Wait(300)
            Run(Sub()
                    ' After 300 ms the new assignment's clock reads 0 or 1 second on both windows,
                    ' not the previous assignment's total.
                    Assert.InRange(TimeSpan.Parse(MyProject.Forms.TaskScreen.labelStart.Text).TotalSeconds, 0, 1)
                    Assert.InRange(TimeSpan.Parse(MyProject.Forms.SimpleModeScreen.labelSimpleStart.Text).TotalSeconds, 0, 1)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    ''' <summary>
    ''' Pausing by the menu item blocks adding and finishing on both windows, runs the pause timer
    ''' and stops the update timer; the button continues the assignment.
    ''' </summary>
    <Fact>
    Public Sub PauseAndContinue_DisablesAddAndFinish()
        Begin("Pause")
        Try
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    task.PauseProjectToolStripMenuItem.PerformClick()
                    Assert.Equal("Paused!", task.btnPause.Text)
                    Assert.Equal("Paused!", MyProject.Forms.SimpleModeScreen.btnSimplePause.Text)
                    Assert.Equal("Continue Assignment", task.PauseProjectToolStripMenuItem.Text)
                    Assert.False(task.btnAdd.Enabled)
                    Assert.False(task.btnFinish.Enabled)
                    Assert.False(task.FinishProjectToolStripMenuItem.Enabled)
                    Assert.False(MyProject.Forms.SimpleModeScreen.btnSimpleAdd.Enabled)
                    Assert.True(task.timerPaused.Enabled)
                    ' The hotkey adds nothing either, and the update clock stays still.
                    PressKey(task, Keys.F2)
                    Assert.Equal("0", task.labelTasksNumber.Text)
                    Assert.False(task.timerUpdate.Enabled)
                End Sub)
            Wait(300)
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    ' After 300 ms of pause the minutes label still shows 0, with the word
                    ' "minutes" beside it.
                    Assert.Equal("0", task.labelMinutesPaused.Text)
                    Assert.Equal("minutes", task.labelPausedText.Text)
                    ' The pause button continues the assignment, turning the pause timer off
                    ' again.
                    task.btnPause.PerformClick()
                    Assert.Equal("Pause", task.btnPause.Text)
                    Assert.True(task.btnAdd.Enabled)
                    Assert.True(task.btnFinish.Enabled)
                    Assert.False(task.timerPaused.Enabled)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    ''' <summary>
    ''' Shortens the break reminder so it fires at once, then expects its box and a paused
    ''' assignment.
    ''' </summary>
    <Fact>
    Public Sub BreakReminder_PausesAndShowsTheBreakDialog()
        Begin("Break")
        Try
            Dim boxes = Answer(DialogResult.OK, Sub()
                                                    Dim task = MyProject.Forms.TaskScreen
                                                    Assert.True(task.timerTakeABreak.Enabled)
                                                    ' 200 ms makes the reminder fire soon. The loop
                                                    ' pumps messages until Add is disabled (the pause
                                                    ' has begun) or 5 s pass.
                                                    task.timerTakeABreak.Interval = 200
                                                    Dim until As Date = Now.AddSeconds(5)
                                                    Do While task.btnAdd.Enabled AndAlso Now < until
                                                        Application.DoEvents()
                                                        Threading.Thread.Sleep(20)
                                                    Loop
                                                End Sub)
            ' Exactly one box, captioned "It's time for a break!", appears and is closed with OK.
            Assert.Equal({"It's time for a break!"}, boxes)
            Run(Sub()
                    Assert.Equal("Paused!", MyProject.Forms.TaskScreen.btnPause.Text)
                    ' After the reminder the assignment is paused and the reminder timer is off.
                    Assert.False(MyProject.Forms.TaskScreen.timerTakeABreak.Enabled)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    ''' <summary>
    ''' Switches to the small window by button and by menu, restores back, and checks that moving
    ''' the small window stores its position at once.
    ''' </summary>
    <Fact>
    Public Sub SimpleMode_SwitchRestoreAndRememberPosition()
        Begin("Simple")
        Try
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    task.btnSimple.PerformClick()
                    Assert.False(task.Visible)
                    Assert.True(MyProject.Forms.SimpleModeScreen.Visible)
                    MyProject.Forms.SimpleModeScreen.btnSimpleRestore.PerformClick()
                    Assert.True(task.Visible)
                    Assert.False(MyProject.Forms.SimpleModeScreen.Visible)
                    task.SimpleModeToolStripMenuItem.PerformClick()
                    Assert.False(task.Visible)
                    ' Setting Location writes SimplePosition immediately, with no need to close
                    ' the window first.
                    MyProject.Forms.SimpleModeScreen.Location = New Point(33, 44)
                    Assert.Equal(New Point(33, 44), Settings.SimplePosition)
                    ' Closing the small window brings the task screen back.
                    MyProject.Forms.SimpleModeScreen.Close()
                    Assert.True(task.Visible)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    ''' <summary>
    ''' The keep-on-top menu item clears TopMost on both windows and unchecks itself. Move to the
    ''' left swaps the Add button and the per-minute group between x 8 and x 199, and a second click
    ''' swaps them back.
    ''' </summary>
    <Fact>
    Public Sub WindowOptions_AlwaysOnTopAndRightToLeftButtons()
        Begin("Options")
        Try
            Run(Sub()
                    Dim task = MyProject.Forms.TaskScreen
                    Assert.True(task.TopMost)
                    task.KeepOnTopToolStripMenuItem.PerformClick()
                    Assert.False(task.TopMost)
                    Assert.False(MyProject.Forms.SimpleModeScreen.TopMost)
                    Assert.False(task.KeepOnTopToolStripMenuItem.Checked)
                    task.MoveToTheLeftToolStripMenuItem.PerformClick()
                    Assert.Equal(199, task.btnAdd.Left)
                    Assert.Equal(8, task.groupPerMinute.Left)
                    task.MoveToTheLeftToolStripMenuItem.PerformClick()
                    Assert.Equal(8, task.btnAdd.Left)
                    Assert.Equal(199, task.groupPerMinute.Left)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub

    <Fact>
    Public Sub Logs_InProgressFinishedWithPayAndTerminated()
        Begin("Log Job")
        ' ReadLog insists on exactly one matching file. The in-progress report exists as soon as
        ' Begin returns, and after Abandon the same pattern still finds one file.
        Dim inProgress As String = ReadLog("P_*_Log-Job_*.txt")
        Assert.Contains("Assignment Status: In Progress", inProgress)
        Assert.Contains("TEMPORARY REPORT", inProgress)
        Assert.DoesNotContain("You earned", inProgress)
        ' Abandoning shows one box, "Work Logged", and marks the log Terminated with a final
        ' report.
        Assert.Equal({"Work Logged"}, Abandon())
        Dim terminated As String = ReadLog("P_*_Log-Job_*.txt")
        Assert.Contains("Assignment Status: Terminated", terminated)
        Assert.Contains("FINAL REPORT", terminated)

        Run(Sub() Settings.Pay = 12)
        Begin("Paid Job")
        Try
            ' Finishing asks one "Question" box, and Yes ends the assignment. The report screen it
            ' opens is closed and Pay reset in Finally.
            Assert.Equal({"Question"}, Answer(DialogResult.Yes, Sub() MyProject.Forms.TaskScreen.btnFinish.PerformClick()))
        Finally
            Run(Sub()
                    Settings.Pay = 0
                    MyProject.Forms.ReportScreen.Close()
                End Sub)
        End Try
        Dim finished As String = ReadLog("P_*_Paid-Job_*.txt")
        Assert.Contains("Assignment Status: Finished", finished)
        Assert.Contains("FINAL REPORT", finished)
        ' Finished within moments, the job earns 0.00 at Pay 12; the report test below gets EUR
        ' 10.00 from Pay 10 over 60 minutes.
        Assert.Contains("- You earned: USD $0.00 on this assignment", finished)
    End Sub

    <Fact>
    Public Sub Logs_PerDayFileCollectsTheReports()
        Run(Sub()
                ' verifyDayFile is called again after switching the per-day log on, so that
                ' setting takes effect for the assignment begun next.
                Settings.prefLogDay = True
                verifyDayFile()
            End Sub)
        Begin("Day Job")
        Try
            Run(Sub() MyProject.Forms.TaskScreen.btnAdd.PerformClick())
            ' The day file holds this assignment's report as rewritten after the add: one task,
            ' with no stale zero-task copy left in it.
            Dim day As String = ReadLog("D_*_All-Assignments.txt")
            Assert.Contains("Assignment Name: Day Job", day)
            Assert.Contains("- Total Tasks: 1", day)
            Assert.DoesNotContain("- Total Tasks: 0", day)
            ' The per-assignment log is still written alongside the day file.
            Assert.Contains("Assignment Name: Day Job", ReadLog("P_*_Day-Job_*.txt"))
        Finally
            Abandon()
            ' Per-day logging is switched off again so later ReadLog calls see only P_ files.
            Run(Sub() Settings.prefLogDay = False)
        End Try
    End Sub

    <Fact>
    Public Sub FinishAndReport_AsksThenShowsTheFigures()
        Run(Sub()
                Settings.Currency = "EUR"
                Settings.Pay = 10
            End Sub)
        Begin("Report Job")
        Try
            ' Two tasks, then the private shared Started field is rewritten through reflection in
            ' the same FormatDateTime text the screen stores.
            Run(Sub()
                    MyProject.Forms.TaskScreen.btnAdd.PerformClick()
                    MyProject.Forms.TaskScreen.btnAdd.PerformClick()
                    ' As if the assignment had begun an hour ago.
                    GetType(TaskScreen).GetField("Started", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, FormatDateTime(Now.AddHours(-1)))
                End Sub)
            ' Answering No keeps the assignment going.
            Assert.Equal({"Question"}, Answer(DialogResult.No, Sub() MyProject.Forms.TaskScreen.FinishProjectToolStripMenuItem.PerformClick()))
            ' No leaves the task screen open and the assignment running.
            Run(Sub() Assert.True(MyProject.Forms.TaskScreen.Visible))
            Assert.Equal({"Question"}, Answer(DialogResult.Yes, Sub() MyProject.Forms.TaskScreen.FinishProjectToolStripMenuItem.PerformClick()))
            Run(Sub()
                    Dim report = MyProject.Forms.ReportScreen
                    Assert.True(report.Visible)
                    Assert.Equal("Report Job", report.labelProjectName.Text)
                    ' Both time labels use two-digit fields, for example "01/02/03 04:05:06".
                    Assert.Matches("^\d\d/\d\d/\d\d \d\d:\d\d:\d\d$", report.labelStarted.Text)
                    Assert.Matches("^\d\d/\d\d/\d\d \d\d:\d\d:\d\d$", report.labelEnded.Text)
                    Assert.Equal("0", report.labelPaused.Text)
                    Assert.Equal("2", report.labelTasks.Text)
                    Assert.Matches("^\(\d+ seconds\)$", report.labelSeconds.Text)
                    ' The start moved back one hour gives 60 minutes. At Pay 10 that gives "EUR
                    ' 10.00": the currency code, then two decimals.
                    Assert.Equal("60", report.labelMinutes.Text)
                    Assert.Equal("EUR 10.00", report.labelEarnings.Text)
                    Assert.Equal("0.00", report.labelProductivity.Text)
                    report.Close()
                End Sub)
        Finally
            ' Currency and Pay go back to the fixture's USD and 0.
            Run(Sub()
                    Settings.Currency = "USD"
                    Settings.Pay = 0
                End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Finishes an assignment twice and leaves the report once by each button. New Assign. shows
    ''' the name screen, Main Screen shows MainScreen, and both dispose the report.
    ''' </summary>
    <Fact>
    Public Sub ReportActions_NewAssignmentAndMainScreen()
        For Each action As String In {"New Assign.", "Main Screen"}
            Begin("Actions")
            ' Yes answers the finish question so that the report screen opens.
            Answer(DialogResult.Yes, Sub() MyProject.Forms.TaskScreen.btnFinish.PerformClick())
            Run(Sub()
                    Dim report = MyProject.Forms.ReportScreen
                    If action = "New Assign." Then
                        report.btnNewProject.PerformClick()
                        Assert.True(MyProject.Forms.ProjectName.Visible)
                        MyProject.Forms.ProjectName.Close()
                    Else
                        report.btnMainScreen.PerformClick()
                        Assert.True(MyProject.Forms.MainScreen.Visible)
                        MyProject.Forms.MainScreen.Hide()
                    End If
                    ' Each button closes the report screen, so its default instance is disposed.
                    Assert.True(report.IsDisposed)
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub HelpMenu_AboutShowsNameAndVersion()
        Begin("Help")
        Try
            Run(Sub()
                    MyProject.Forms.TaskScreen.AboutToolStripMenuItem.PerformClick()
                    Dim about = MyProject.Forms.AboutScreen
                    Assert.True(about.Visible)
                    ' Both labels come from the assembly information: the title "Task Control",
                    ' and "Version " followed by 6.5.0.0.
                    Assert.Equal("Task Control", about.labelTitle.Text)
                    Assert.Equal("Version 6.5.0.0", about.labelVersion.Text)
                    ' OK closes the about box, so its instance is disposed afterwards.
                    about.OK_Button.PerformClick()
                    Assert.True(about.IsDisposed)
                End Sub)
        Finally
            Abandon()
        End Try
    End Sub
End Class
