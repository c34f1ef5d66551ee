''' <summary>
''' Ends a workflow by letting the user open the donation URL from settings through the system's
''' default handler, start a new project or return to the main screen (each showing the next form
''' before closing this one), or exit the application.
''' </summary>
Public Class ReportScreen

    Private Sub labelDonate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles labelDonate.LinkClicked
        System.Diagnostics.Process.Start(My.Settings.DonationURL)
    End Sub

    Private Sub btnNewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewProject.Click
        ProjectName.Show()
        Me.Close()
    End Sub

    Private Sub btnMainScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainScreen.Click
        MainScreen.Show()
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub
End Class
