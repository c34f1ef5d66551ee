Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        'Sets Default Settings when First Run
        If My.Settings.runOnce = 0 Then
            'Reset default settings
            My.Settings.Reset()
            ' Must follow Reset; saving it stops later launches from resetting settings again.
            My.Settings.runOnce = 1
            My.Settings.Save()
        End If
    End Sub

End Class
