Imports TaskControl.Tests.AppFixture

''' <summary>The rules the jobs rest on: clock text, dates, the task count and the log file.</summary>
<Collection("App")>
Public Class RuleTests

    <Fact>
    Public Sub TimeString_FloorsEachPartAndKeepsHoursPast99()
        ' 3725 seconds is 1 hour, 2 minutes and 5 seconds, and each part is padded to two digits.
        Assert.Equal("01:02:05", TimeString(3725))
        Assert.Equal("00:59:59", TimeString(3599))
        ' 360001 seconds is 100 hours and 1 second, so the hour field widens to three digits
        ' rather than wrapping or capping.
        Assert.Equal("100:00:01", TimeString(360001))
    End Sub

    <Fact>
    Public Sub DateFormats_DayMonthYearAndTwentyFourHours()
        Dim moment As New Date(2026, 3, 4, 14, 5, 9)
        ' Day comes before month, the year has two digits, and hours run 0 to 23, so 14 is not
        ' shown as 2.
        Assert.Equal("04/03/26 14:05:09", Functions.FormatDateTime(moment))
        Assert.Equal("04/03/26", Functions.FormatDate(moment))
        Assert.Equal("14:05:09", Functions.FormatTime(moment))
    End Sub

    <Fact>
    Public Sub Tick_AddsAndRemovesButNotBelowZeroOnBothWindows()
        Begin("Tick")
        Try
            Run(Sub()
                    ' The count starts at 2; three removals would take it to -1, so the later
                    ' assertions show it holding at 0 instead.
                    tick(2, 1)
                    Assert.Equal("2", MyProject.Forms.TaskScreen.labelTasksNumber.Text)
                    tick(1, 0)
                    tick(1, 0)
                    tick(1, 0)
                    Assert.Equal("0", MyProject.Forms.TaskScreen.labelTasksNumber.Text)
                    Assert.Equal("0", MyProject.Forms.SimpleModeScreen.labelSimpleTasksNumber.Text)
                End Sub)
        Finally
            ' Sits in Finally so it runs even when an assertion inside Run throws.
            Abandon()
        End Try
    End Sub

    <Fact>
    Public Sub Log_FileNameTrimsTheNameAndTurnsSpacesToHyphens()
        Run(Sub() Commom.log("  Two Word Job ", "project", "In Progress", "a", "--", "b", "", "", 0, 0, 0, 0))
        ' Single throws on zero or several matches, so exactly one log file for this job must
        ' exist.
        Dim written As String = Path.GetFileName(Directory.GetFiles(LogDir, "P_*Two*").Single())
        Assert.Matches("^P_\d{4}-\d\d-\d\d_Two-Word-Job_\d+\.txt$", written)
    End Sub

    <Fact>
    Public Sub Log_FinalReportOnlyForFinishedOrTerminatedInAnyCase()
        ' Lower-case "finished" still yields the final report, showing the status check ignores
        ' case.
        For Each status As String In {"finished", "Paused"}
            Run(Sub() Commom.log("Status Job", "project", status, "a", "b", "c", "", "", 0, 0, 0, 0))
            Dim text As String = ReadLog("P_*_Status-Job_*.txt")
            Assert.Contains(If(status = "Paused", "TEMPORARY REPORT", "FINAL REPORT"), text)
            Assert.DoesNotContain(If(status = "Paused", "FINAL REPORT", "TEMPORARY REPORT"), text)
        Next
    End Sub

    <Fact>
    Public Sub Log_EarningsUseTheUnroundedRatePerMinute()
        Run(Sub()
                Settings.Pay = 25
                ' The 90 is the minutes worked: 25 / 60 × 90 = 37.50, whereas a rate first rounded
                ' to 0.417 would give 37.53.
                Commom.log("Rate Job", "project", "Finished", "a", "b", "c", "", "", 0, 3, 90, 0)
                ' Pay is put back inside the same Run so the rate does not carry into later tests.
                Settings.Pay = 0
            End Sub)
        ' 25 an hour for 90 minutes earns 37.50, not 90 times 0.417.
        Assert.Contains("- You earned: USD $37.50 on this assignment", ReadLog("P_*_Rate-Job_*.txt"))
    End Sub

    <Fact>
    Public Sub Log_FirstRunWritesIntoTheLogsFolderBesideTheProgram()
        ' Commom reads the log folder once, so the first run gets an application domain of its own.
        Dim firstRun As AppDomain = AppDomain.CreateDomain("first run", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Dim folder As String
        Try
            firstRun.DoCallBack(AddressOf LogOnFirstRun)
            ' The other domain's shared state is not visible here, so the expected folder comes
            ' back through domain data.
            folder = CStr(firstRun.GetData("folder"))
        Finally
            AppDomain.Unload(firstRun)
        End Try
        Dim written As String() = Directory.GetFiles(folder, "P_*_First-Run_*.txt")
        ' Files are deleted before the assertion so a failing run still leaves none behind.
        For Each file As String In written
            IO.File.Delete(file)
        Next
        Assert.Single(written)
    End Sub

    Private Shared Sub LogOnFirstRun()
        Settings.prefLogDir = ""
        Commom.log("First Run", "project", "In Progress", "a", "--", "b", "", "", 0, 0, 0, 0)
        ' Records the Logs folder under the program's startup path, where the first log is
        ' expected.
        AppDomain.CurrentDomain.SetData("folder", Path.Combine(Application.StartupPath, "Logs"))
    End Sub
End Class
