Option Compare Text

Public Class TaskScreen
    ''' <summary>
    ''' Shared fields, so the shared handlers can read them; Load sets both for each assignment. Both
    ''' hold formatted date strings that every tick reads back with CDate, so the two must agree
    ''' under the current culture.
    ''' </summary>
    Shared Started = FormatDateTime(Now())
    Shared Updated = FormatDateTime(Now())
    Dim pauseStarted, pauseEnded
    Dim totalPaused As Integer = 0
    Dim isPaused As Integer = 0
    Dim savedStart As Integer = 0
    Dim savedUpdate As Integer = 0
    Dim pauseTrack As Integer = 0 'holds actual minutes without decimals
    Dim updateTrack As Integer = 0
    Dim lastPaused As Integer = 0
    Dim type As String
    Dim Closing As Integer = 0

    Private WithEvents kbHook As New KeyboardHook

    Private Sub kbHook_KeyDown(ByVal Key As System.Windows.Forms.Keys) Handles kbHook.KeyDown

        If My.Settings.prefHotKey = Key.ToString And isPaused = 0 Then
            btnAdd_Click(kbHook, EventArgs.Empty)
        End If

    End Sub

    Private Sub TaskScreen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Closing = 0 Then
            Commom.log(labelProjectName.Text, type, "Terminated", Started, FormatDateTime(Now()), Updated, pauseStarted, pauseEnded, pauseTrack, labelTasksNumber.Text, savedStart / 60, 1)
            MessageBox.Show("You are closing the assignment window without finishing it. A log file have been generated for backup purposes.", "Work Logged", MessageBoxButtons.OK)
        End If
        ' The hotkey stops with its window, so the next assignment's screen counts each press once.
        kbHook.Dispose()

    End Sub

    Private Sub TaskScreen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Started = FormatDateTime(Now())
        Updated = Started
        SimpleModeScreen.Text = labelProjectName.Text

        If My.Settings.prefLogDay = True And My.Settings.prefLogProj = True Then
            type = "both"
        ElseIf My.Settings.prefLogProj = True Then
            type = "project"
        Else
            type = "day"
        End If

        If My.Settings.prefSimpleTop = True Then
            Me.TopMost = True
            SimpleModeScreen.TopMost = True
            KeepOnTopToolStripMenuItem.Checked = True
        Else
            Me.TopMost = False
            SimpleModeScreen.TopMost = False
            KeepOnTopToolStripMenuItem.Checked = False
        End If

        logWork(0)

        If My.Settings.prefNotTake = True Then
            timerTakeABreak.Enabled = True
        End If
    End Sub
    Private Sub ForumToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start(My.Settings.ForumURL)
    End Sub
    Private Sub GetHelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GetHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start(My.Settings.getHelpURL)
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutScreen.Show()
    End Sub
    Private Sub timerStart_Tick(sender As System.Object, ByVal e As System.EventArgs) Handles timerStart.Tick
        ' Seconds since start, minus every finished pause. This timer is off while paused, so the
        ' label holds still.
        labelStart.Text = TimeString(DateDiff(DateInterval.Second, CDate(Started), CDate(FormatDateTime(Now()))) - totalPaused)
        SimpleModeScreen.labelSimpleStart.Text = TimeString(DateDiff(DateInterval.Second, CDate(Started), CDate(FormatDateTime(Now()))) - totalPaused)
    End Sub
    Private Sub timerUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerUpdate.Tick
        If updateTrack = 0 Then
            labelUpdate.Text = TimeString(DateDiff(DateInterval.Second, CDate(Updated), CDate(FormatDateTime(Now()))))
            SimpleModeScreen.labelSimpleUpdate.Text = TimeString(DateDiff(DateInterval.Second, CDate(Updated), CDate(FormatDateTime(Now()))))
        Else
            ' After a pause, pause seconds since the last task change are taken off. Example: last
            ' task at 10:00:00, paused 60 s, now 10:05:00 gives 300 - 60 = 240, shown as 00:04:00.
            labelUpdate.Text = TimeString(DateDiff(DateInterval.Second, CDate(Updated), CDate(FormatDateTime(Now()))) - lastPaused)
            SimpleModeScreen.labelSimpleUpdate.Text = TimeString(DateDiff(DateInterval.Second, CDate(Updated), CDate(FormatDateTime(Now()))) - lastPaused)
        End If

    End Sub
    ''' <summary>
    ''' Shared so the hotkey handler can call it. It reaches controls only through the TaskScreen
    ''' default instance.
    ''' </summary>
    Public Shared Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, Add1TaskToolStripMenuItem.Click
        Updated = FormatDateTime(Now()) 'set the time exactly when we add a new task
        ' A new task starts a new "since update" interval, so earlier pause seconds no longer
        ' apply to it.
        TaskScreen.updateTrack = 0
        TaskScreen.lastPaused = 0

        tick(1, 1)
        If TaskScreen.timerUpdate.Enabled = False Then
            TaskScreen.timerUpdate.Enabled = True
        End If
        TaskScreen.labelPerMinute.Text = taskPerMinute(TaskScreen.labelTasksNumber.Text, DateDiff(DateInterval.Minute, CDate(Started), CDate(FormatDateTime(Now()))))

        TaskScreen.logWork(1)
    End Sub

    ''' <summary>
    ''' Also handles the break timer's tick, so a break reminder pauses the work, which the
    ''' notification text relies on.
    ''' </summary>
    Public Shared Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click, PauseProjectToolStripMenuItem.Click, timerTakeABreak.Tick
        If TaskScreen.isPaused = 0 Then
            TaskScreen.isPaused = 1
            TaskScreen.pauseStarted = FormatDateTime(Now())
            TaskScreen.updateTrack = 1
            TaskScreen.btnPause.Text = "Paused!"
            SimpleModeScreen.btnSimplePause.Text = "Paused!"
            TaskScreen.PauseProjectToolStripMenuItem.Text = "Continue Assignment"
            TaskScreen.btnAdd.Enabled = False
            SimpleModeScreen.btnSimpleAdd.Enabled = False
            TaskScreen.Add1TaskToolStripMenuItem.Enabled = False
            TaskScreen.Remove1TaskToolStripMenuItem.Enabled = False
            TaskScreen.btnFinish.Enabled = False
            TaskScreen.FinishProjectToolStripMenuItem.Enabled = False
            TaskScreen.timerStart.Enabled = False
            ' The task count text is converted to a number here. With no task counted, Add has not
            ' started the update timer, so it stays off through the pause.
            If TaskScreen.labelTasksNumber.Text > 0 Then
                TaskScreen.timerUpdate.Enabled = False
            End If
            TaskScreen.savedUpdate = DateDiff(DateInterval.Second, CDate(Updated), CDate(FormatDateTime(Now())))
            TaskScreen.timerPaused.Enabled = True
            If My.Settings.prefNotTake = True Then
                ' Stopping now means the full break interval (900000 ms, 15 min) starts over on
                ' resume.
                TaskScreen.timerTakeABreak.Stop()
                TaskScreen.timerTakeABreak.Enabled = False
            End If
        Else
            TaskScreen.isPaused = 0
            TaskScreen.pauseEnded = FormatDateTime(Now())
            ' totalPaused feeds the start clock. lastPaused feeds only the update clock and is
            ' cleared on each task change.
            TaskScreen.totalPaused = TaskScreen.totalPaused + DateDiff(DateInterval.Second, CDate(TaskScreen.pauseStarted), CDate(TaskScreen.pauseEnded))
            TaskScreen.lastPaused = TaskScreen.lastPaused + DateDiff(DateInterval.Second, CDate(TaskScreen.pauseStarted), CDate(TaskScreen.pauseEnded))
            TaskScreen.btnPause.Text = "Pause"
            SimpleModeScreen.btnSimplePause.Text = "Pause"
            TaskScreen.PauseProjectToolStripMenuItem.Text = "Pause Assignment"
            TaskScreen.btnAdd.Enabled = True
            SimpleModeScreen.btnSimpleAdd.Enabled = True
            TaskScreen.Add1TaskToolStripMenuItem.Enabled = True
            TaskScreen.Remove1TaskToolStripMenuItem.Enabled = True
            TaskScreen.btnFinish.Enabled = True
            TaskScreen.FinishProjectToolStripMenuItem.Enabled = True
            TaskScreen.timerStart.Enabled = True
            If TaskScreen.labelTasksNumber.Text > 0 Then
                TaskScreen.timerUpdate.Enabled = True
            End If
            TaskScreen.timerPaused.Enabled = False
            If My.Settings.prefNotTake = True Then
                TaskScreen.timerTakeABreak.Enabled = True
                TaskScreen.timerTakeABreak.Start()
            End If
        End If

        TaskScreen.logWork(1)
    End Sub

    Private Sub timerPaused_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerPaused.Tick
        ' Whole minutes of this pause plus earlier pauses. The Integer assignment rounds to
        ' nearest even, e.g. 2 + 90/60 = 3.5 becomes 4.
        pauseTrack = DateDiff(DateInterval.Minute, CDate(pauseStarted), CDate(FormatDateTime(Now()))) + totalPaused / 60
        If pauseTrack = 1 Then
            labelPausedText.Text = "minute"
        Else
            labelPausedText.Text = "minutes"
        End If
        labelMinutesPaused.Text = pauseTrack
    End Sub

    Private Sub KeepOnTopToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeepOnTopToolStripMenuItem.Click
        If Me.TopMost = True Then
            Me.TopMost = False
            SimpleModeScreen.TopMost = False
            ' Checked is set from TopMost so it ends in step with the window, whatever
            ' CheckOnClick already toggled.
            KeepOnTopToolStripMenuItem.Checked = False
        Else
            Me.TopMost = True
            SimpleModeScreen.TopMost = True
            KeepOnTopToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub MoveToTheLeftToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoveToTheLeftToolStripMenuItem.Click
        ' When unchecked, this restores the designer's positions. When checked, it swaps the
        ' button column and the right-hand groups between x=8 and x=199.
        If MoveToTheLeftToolStripMenuItem.Checked = True Then
            MoveToTheLeftToolStripMenuItem.Checked = False
            btnAdd.Location = New Point(8, 62)
            btnPause.Location = New Point(8, 129)
            btnSimple.Location = New Point(8, 162)
            btnFinish.Location = New Point(8, 195)
            groupPerMinute.Location = New Point(199, 55)
            groupPaused.Location = New Point(199, 129)
        Else
            MoveToTheLeftToolStripMenuItem.Checked = True
            btnAdd.Location = New Point(199, 62)
            btnPause.Location = New Point(199, 129)
            btnSimple.Location = New Point(199, 162)
            btnFinish.Location = New Point(199, 195)
            groupPerMinute.Location = New Point(8, 55)
            groupPaused.Location = New Point(8, 129)
        End If
    End Sub

    Private Sub Remove1TaskToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Remove1TaskToolStripMenuItem.Click
        ' The guard keeps the count from going below zero.
        If labelTasksNumber.Text > 0 Then
            Updated = FormatDateTime(Now()) 'set the time exactly when we remove a task
            updateTrack = 0
            lastPaused = 0
            tick(1, 0)
            If timerUpdate.Enabled = False Then
                timerUpdate.Enabled = True
            End If
            labelPerMinute.Text = taskPerMinute(labelTasksNumber.Text, DateDiff(DateInterval.Minute, CDate(Started), CDate(FormatDateTime(Now()))))
        End If
    End Sub

    ''' <summary>
    ''' Load passes 0 and every other call passes 1 as the last argument to Commom.log.
    ''' </summary>
    Private Function logWork(ByRef dayLogSaved As Integer) As Object
        Commom.log(labelProjectName.Text, type, "In Progress", Started, "--", Updated, pauseStarted, pauseEnded, pauseTrack, labelTasksNumber.Text, savedStart / 60, dayLogSaved)
    End Function

    Private Sub timerCron_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerCron.Tick
        labelPerMinute.Text = taskPerMinute(labelTasksNumber.Text, DateDiff(DateInterval.Minute, CDate(Started), CDate(FormatDateTime(Now()))))
        ' Worked seconds from whole minutes since start minus paused minutes. Example: 50 min
        ' elapsed, pauseTrack 5 gives 2700, logged as 45.
        savedStart = CInt(DateDiff(DateInterval.Minute, CDate(Started), CDate(FormatDateTime(Now()))) - pauseTrack) * 60
        logWork(1)
    End Sub

    Private Sub timerTakeABreak_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerTakeABreak.Tick
        ' Stopped before ShowDialog so no further tick arrives while the modal dialog is open. The
        ' Visible check keeps a second copy from opening.
        timerTakeABreak.Stop()
        timerTakeABreak.Enabled = False
        If customNotificationScreen.Visible = False Then
            customNotificationScreen.Text = "It's time for a break!"
            customNotificationScreen.labelTxt.Text = "It's time for a break! go for a drink of water, stretch your legs and take your eyes off the computer for a minute!. Your time has been paused for you to take a moment to relax."
            customNotificationScreen.ShowDialog()
        End If
    End Sub

    Private Sub timerCustom_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerCustom.Tick
        If customNotificationScreen.Visible = False Then
        End If
    End Sub

    Private Sub btnSimple_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSimple.Click, SimpleModeToolStripMenuItem.Click
        Me.Hide()
        SimpleModeScreen.Show()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.Click, FinishProjectToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to finish this assignment?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Set before Me.Close so FormClosing skips the "Terminated" log and message. Any other
            ' way of closing writes that log.
            Closing = 1
            Dim ended, payPerMinute As String
            Dim minutesWorked, secondsWorked As Integer
            ended = FormatDateTime(Now())
            minutesWorked = DateDiff(DateInterval.Minute, CDate(Started), CDate(FormatDateTime(Now()))) - pauseTrack
            ' Pauses count only in whole minutes, so seconds are taken off as pauseTrack * 60.
            secondsWorked = DateDiff(DateInterval.Second, CDate(Started), CDate(FormatDateTime(Now()))) - pauseTrack * 60
            ' A string that is turned back into a number below, unrounded so that Pay 10 and 60
            ' minutes earn 10.00.
            payPerMinute = My.Settings.Pay / 60

            ' Logged before the window closes, and with Closing already 1 it is the only log for
            ' this finish.
            Commom.log(labelProjectName.Text, type, "Finished", Started, ended, Updated, pauseStarted, pauseEnded, pauseTrack, labelTasksNumber.Text, savedStart / 60, 1)

            ReportScreen.labelProjectName.Text = labelProjectName.Text
            ReportScreen.labelStarted.Text = Started
            ReportScreen.labelEnded.Text = ended
            ReportScreen.labelPaused.Text = pauseTrack
            ReportScreen.labelMinutes.Text = minutesWorked
            ReportScreen.labelSeconds.Text = "(" & secondsWorked & " seconds)"
            ReportScreen.labelTasks.Text = labelTasksNumber.Text
            ReportScreen.labelProductivity.Text = "0.00"
            ReportScreen.labelEarnings.Text = My.Settings.Currency & " " & FormatNumber(minutesWorked * payPerMinute, 2)
            ReportScreen.Show()
            SimpleModeScreen.Close()
            Me.Close()
        End If
    End Sub
End Class
