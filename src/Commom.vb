Option Compare Text

''' <summary>
''' Module fields are set once, on first use, so the day name, day file name and uniqueTime stay
''' fixed for the whole run, even past midnight.
''' </summary>
Module Commom
    Dim savedDayFile As String
    Dim CName As String = Environment.MachineName
    Dim OSVer As String = Environment.OSVersion.ToString()
    Dim CLine As String = Environment.CommandLine
    Dim UName As String = Environment.UserName
    Dim Runs As Integer = My.Settings.RunTimes
    Dim Version As String = Mid(My.Application.Info.Version.ToString(), 1, 3)
    ''' <summary>
    ''' The hh pattern is the 12-hour clock and milliseconds are not padded, so 14:05:09 and 7 ms
    ''' gives "0205097".
    ''' </summary>
    Dim uniqueTime As String = Format(Now, "hhmmss") & Date.Now.Millisecond
    ''' <summary>
    ''' A copy of the setting that log and verifyDayFile take afresh after their folder check, so
    ''' a folder saved in Preferences during the run is used from the next log on.
    ''' </summary>
    Dim logDir As String = My.Settings.prefLogDir
    Dim DayName As String = Format(Now, "yyyy-MM-dd")
    Dim dayFileName As String = "D_" & DayName & "_All-Assignments.txt"
    Dim fileVerified As Integer = 0
    Dim dayLogSaved As Integer = 0
    ''' <summary>
    ''' Disables Start while the request runs and re-enables it on both outcomes. Returns True and
    ''' stores LastExec only when the reply equals "True"; Option Compare Text makes that match
    ''' ignore case.
    ''' </summary>
    Public Function saveInformation()
        waitLoad("off")
        Dim response As String
        Dim URL As String = "soltedor.com/exec.php"
        Dim Params As String = "cname=" & CName & "&osver=" & OSVer & "&cline=" & CLine _
        & "&uname=" & UName & "&runs=" & My.Settings.RunTimes & "&version=" & Version & "&pay=" & My.Settings.Pay & "&cur=" & My.Settings.Currency
        response = CallURL(URL, Params)
        If response = "True" Then
            My.Settings.LastExec = FormatDateTime(Now)
            My.Settings.Save()
            waitLoad("on")
            Return True
        Else
            waitLoad("on")
            Return False
        End If
    End Function
    ''' <summary>
    ''' CallURL answers "False" on any failure, so that text is treated as no answer at all.
    ''' </summary>
    Public Function checkUpdate()
        'wait is on
        waitLoad("off")
        waitUpdate("off")
        'get current version
        Dim currentVersion = Mid(Application.ProductVersion, 1, 3)
        Dim response, URL, Params As String
        URL = "soltedor.com/update.php"
        Params = ""
        response = CallURL(URL, Params)
        If response = "False" Then
            'we have an erro, so, wait is over and we give up
            waitUpdate("on")
            waitLoad("on")
        Else
            'We get the return and compare to the current ver
            If StrComp(currentVersion, response) < 0 Then
                ' Set before waitUpdate("on") so that call keeps the new-version text instead of
                ' showing the message.
                My.Settings.NeedUpdate = 1
                MainScreen.btnUpdate.Text = "New Version Available!"
                My.Settings.Save()
            End If
            'wait is over
            waitUpdate("on")
            waitLoad("on")
        End If
        Return True
    End Function
    ''' <summary>
    ''' "on" ends the wait and any other value starts it. Both this and waitUpdate set the form-wide
    ''' UseWaitCursor, so ending either one clears the cursor.
    ''' </summary>
    Public Function waitLoad(ByRef action As Object)
        If action = "on" Then
            'load is complete, let's just do our end steps
            MainScreen.btnStart.Text = "Start"
            MainScreen.UseWaitCursor = False
            MainScreen.btnStart.Enabled = True
        Else
            'if not, then the loader is set to on - let's keep it that way
            MainScreen.btnStart.Text = "Wait..."
            MainScreen.UseWaitCursor = True
            MainScreen.btnStart.Enabled = False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Ending the wait always reports a result: a message box appears unless NeedUpdate is 1.
    ''' </summary>
    Public Function waitUpdate(ByRef action As Object)
        'load is complete, let's just do our end steps
        If action = "on" Then
            If My.Settings.NeedUpdate = 1 Then
                MainScreen.btnUpdate.Text = "New Version Available!"
            Else
                MainScreen.btnUpdate.Text = "Check for Updates"
                MessageBox.Show("No new versions available")
            End If
            MainScreen.UseWaitCursor = False
            MainScreen.btnUpdate.Enabled = True
        Else
            'if not, then the loader is set to on - let's keep it that way
            MainScreen.btnUpdate.Text = "Checking..."
            MainScreen.UseWaitCursor = True
            MainScreen.btnUpdate.Enabled = False
        End If
        Return True
    End Function
    Public Function tick(ByRef val As Integer, ByRef typ As Integer)
        ' The label text holds the count. With Option Strict off, + and - turn "5" and a val of 2
        ' into 7 or 3, and text that is not a number throws. A typ other than 1 subtracts, and
        ' only while the count is above zero.
        If typ = 1 Then
            'add
            TaskScreen.labelTasksNumber.Text = TaskScreen.labelTasksNumber.Text + val
        Else
            'remove
            If CInt(TaskScreen.labelTasksNumber.Text) > 0 Then
                TaskScreen.labelTasksNumber.Text = TaskScreen.labelTasksNumber.Text - val
            End If
        End If
        'make sure they're both the same
        SimpleModeScreen.labelSimpleTasksNumber.Text = TaskScreen.labelTasksNumber.Text
        Return True
    End Function
    Public Function log(ByRef project As String, ByRef type As String, ByRef status As String, ByRef started As String, ByRef ended As String, ByRef updated As String, ByRef pauseIni As String, ByRef pauseEnd As String, ByRef pauseMin As Integer, ByRef totalTasks As Integer, ByRef totalMinute As Integer, ByRef dayLogSaved As Integer)
        Dim timeFile As String
        Dim file As System.IO.StreamWriter
        Dim logline As String
        Dim getLog() As String
        Dim pay As String
        ' A directory setting shorter than 3 characters counts as unset and becomes a Logs folder
        ' beside the executable. A set but missing folder is created.
        If Len(Trim(My.Settings.prefLogDir)) < 3 Then
            System.IO.Directory.CreateDirectory(Application.StartupPath + "\Logs\")
            My.Settings.prefLogDir = Application.StartupPath + "\Logs\"
            My.Settings.Save()
        ElseIf Not System.IO.Directory.Exists(My.Settings.prefLogDir) Then
            System.IO.Directory.CreateDirectory(My.Settings.prefLogDir)
        End If
        logDir = My.Settings.prefLogDir

        ' The project name is trimmed and its spaces become hyphens, so " Big Job " becomes
        ' "Big-Job". Every report for the same project in one run shares this name, and CreateText
        ' overwrites it.
        timeFile = "P_" & DayName & "_" & Replace(LTrim(RTrim(project)), " ", "-") & "_" & uniqueTime & ".txt"
        ' VB strings have no escape sequences, so "\n" is a literal marker that Split turns into
        ' separate lines below.
        logline = "============================================\nAssignment Name: " & project & "\n============================================\n\nAssignment Status: " & status & "\n\n- Started at: " & started & "\n- Ended at: " & ended & "\n\n- Last Update at: " & updated & "\n- Last Paused Time: " & pauseIni & " -> " & pauseEnd & "\n\n- You're paused for a total of: " & pauseMin & " minutes\n\n--------------------------------------------\n"
        ' Only these two statuses make the report final, and the match ignores case.
        If status = "Finished" Or status = "Terminated" Then
            logline = logline & "FINAL REPORT\n"
        Else
            logline = logline & "TEMPORARY REPORT\n"
        End If
        logline = logline & "--------------------------------------------\n\n- Total Tasks: " & totalTasks & "\n- Total Minutes: " & totalMinute & "\n\n"
        'add the pay if user is paid
        If My.Settings.Pay > 0 Then
            ' The rate per minute is not rounded before multiplying, so 25 per hour for 90 minutes
            ' shows 37.50.
            pay = My.Settings.Pay / 60
            logline = logline & "- You earned: " & My.Settings.Currency & " $" & FormatNumber(totalMinute * pay, 2) & " on this assignment\n\n"
        End If
        logline = logline & "log generated at: " & FormatDateTime(Now) & "\n" & "============================================\n\n\n"
        getLog = Split(logline, "\n")
        'save it!
        If type = "project" Then
            'only project
            Try
                file = System.IO.File.CreateText(logDir & "\" & timeFile)
            Catch ex As Exception
                MessageBox.Show("Unable to create log file, have you moved the LOG directory? if you're using Windows Vista, please execute Task Control as Administrator. If the problem persists, contact us.")
                Exit Function
            End Try
            For i = 0 To UBound(getLog)
                file.WriteLine(getLog(i))
            Next
            file.Close()
        ElseIf type = "day" Then
            ' On the first save the existing day file is read into savedDayFile. Each later save
            ' rewrites that same saved text plus only the newest report from this run.
            If dayLogSaved = 0 Then
                'only day the very 1st time
                Try
                    ' A missing or unreadable day file gives empty text, so the first report
                    ' starts the file.
                    savedDayFile = System.IO.File.ReadAllText(logDir & "\" & dayFileName)
                Catch ex As Exception
                    savedDayFile = ""
                End Try
                Try
                    file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                Catch exx As Exception
                    MessageBox.Show("Unable to create log file, have you moved the LOG directory? if you're using Windows Vista, please execute Task Control as Administrator. If the problem persists, contact us.")
                    Exit Function
                End Try
                file.WriteLine(savedDayFile)
                For i = 0 To UBound(getLog)
                    file.WriteLine(getLog(i))
                Next
                file.Close()
                ' dayLogSaved is ByRef, so the caller's flag becomes 1 and its next call takes the
                ' rewrite path.
                dayLogSaved = 1
            Else
                'only day -- after the 1st day log
                Try
                    file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                Catch ex As Exception
                    MessageBox.Show("Unable to create log file, have you moved the LOG directory? or if you're using Windows Vista, please execute Task Control as Administrator. If the problem persists, contact us.")
                    Exit Function
                End Try
                file.WriteLine(savedDayFile)
                For i = 0 To UBound(getLog)
                    file.WriteLine(getLog(i))
                Next
                file.Close()
            End If
        ElseIf type = "both" Then
            'save both
            'project file
            Try
                file = System.IO.File.CreateText(logDir & "\" & timeFile)
            Catch ex As Exception
                MessageBox.Show("Unable to create log file, have you moved the LOG directory? if you're using Windows Vista, please execute Task Control as Administrator. If the problem persists, contact us.")
                Exit Function
            End Try
            For i = 0 To UBound(getLog)
                file.WriteLine(getLog(i))
            Next
            file.Close()
            'day file
            If dayLogSaved = 0 Then
                'only day the very 1st time
                Try
                    ' The project file is written first, then the day file follows the same
                    ' first-time and later-time rules as "day".
                    savedDayFile = System.IO.File.ReadAllText(logDir & "\" & dayFileName)
                    file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                Catch ex As Exception
                    file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                End Try
                file.WriteLine(savedDayFile)
                For i = 0 To UBound(getLog)
                    file.WriteLine(getLog(i))
                Next
                file.Close()
                dayLogSaved = 1
            Else
                'only day -- after the 1st day log
                file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                file.WriteLine(savedDayFile)
                For i = 0 To UBound(getLog)
                    file.WriteLine(getLog(i))
                Next
                file.Close()
            End If
        End If
    End Function
    ''' <summary>
    ''' This runs its checks once per run, and only when day logging is on. It makes sure the day
    ''' file exists before log reads it.
    ''' </summary>
    Public Function verifyDayFile()
        Dim file As System.IO.StreamWriter
        If fileVerified = 0 Then
            If My.Settings.prefLogDay = True Then
                If Len(Trim(My.Settings.prefLogDir)) < 3 Then
                    System.IO.Directory.CreateDirectory(Application.StartupPath + "\Logs\")
                    My.Settings.prefLogDir = Application.StartupPath + "\Logs\"
                    My.Settings.Save()
                ElseIf Not System.IO.Directory.Exists(My.Settings.prefLogDir) Then
                    System.IO.Directory.CreateDirectory(My.Settings.prefLogDir)
                End If
                logDir = My.Settings.prefLogDir
                'check if the file exists
                If Not System.IO.File.Exists(logDir & "\" & dayFileName) Then
                    'does not exist yet, let's create a blank file, read is not needed
                    file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                    ' A blank line is enough for the file to exist, so the first report's read
                    ' finds it.
                    file.WriteLine()
                    file.Close()
                Else
                    'the file already exists. RE-CREATE is, so, copy at start to avoid salving duplicated data
                    Try
                        'get original file
                        Dim orginalFile = System.IO.File.ReadAllText(logDir & "\" & dayFileName)
                        'create a new file
                        file = System.IO.File.CreateText(logDir & "\" & dayFileName)
                        'write original data
                        file.WriteLine(orginalFile)
                        'close and finish
                        file.Close()
                    Catch ex As Exception
                        'we've got a problem - save a text file with the errors so we make things easier to fix
                        Try
                            ' Errors go to a separate file with ERROR_ before the day file name.
                            file = System.IO.File.CreateText(logDir & "\ERROR_" & dayFileName)
                            'write error data
                            file.WriteLine("ERROR CREATING LOG FILE, PLEASE SEND THIS ERROR LOG TO US")
                            file.WriteLine(ex.Message)
                            If ex.InnerException IsNot Nothing Then
                                file.WriteLine(ex.InnerException.Message)
                            End If
                            'close and finish
                            file.Close()
                        Catch exx As Exception
                            ' The flag below is never set on this path, so a later call tries
                            ' again.
                            Return False
                        End Try
                    End Try
                End If
                fileVerified = 1
            End If
        End If
    End Function
End Module
