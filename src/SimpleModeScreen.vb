Imports System
Imports VB = Microsoft.VisualBasic

Public Class SimpleModeScreen

    Private Sub SimpleModeScreen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restore only when the main screen is hidden, so closing this window still leaves it
        ' showing.
        If Not My.Forms.TaskScreen.Visible Then
            btnSimpleRestore_Click(sender, e) 'Restore to main screen when user clicks close button
        End If
        ' Persists SimplePosition, which the Location binding keeps current as the window moves.
        My.Settings.Save()

    End Sub
    Private Sub btnSimpleAdd_Click(sender As Object, e As System.EventArgs) Handles btnSimpleAdd.Click
        TaskScreen.btnAdd_Click(sender, e)
    End Sub

    Private Sub btnSimplePause_Click(sender As Object, e As System.EventArgs) Handles btnSimplePause.Click
        TaskScreen.btnPause_Click(sender, e)
    End Sub
    Private Sub btnSimpleRestore_Click(sender As Object, e As System.EventArgs) Handles btnSimpleRestore.Click
        'Open the task screen when user clicks the restore button...
        My.Forms.TaskScreen.Show()
        Me.Hide() 'Hide the simple mode screen
    End Sub

End Class
