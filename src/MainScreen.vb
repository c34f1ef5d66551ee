''' <summary>
''' Counts this run and saves the settings on load, then calls verifyDayFile and saveInformation in
''' that order. The buttons open the name screen and hide this one, run an update check, or show the
''' preferences window over it.
''' </summary>
Public Class MainScreen

    Private Sub MainScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The run is counted and saved before the usage report, which sends RunTimes as runs=.
        My.Settings.RunTimes = My.Settings.RunTimes + 1
        My.Settings.Save()
        verifyDayFile()
        saveInformation()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ProjectName.Show()
        Me.Hide()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        checkUpdate()
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        prefProgram.Show()
    End Sub
End Class
