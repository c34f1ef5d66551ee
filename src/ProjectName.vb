' Lets the user name an assignment, suggesting names saved earlier in a "|,|"-joined setting, then
' passes the name to TaskScreen and closes. A normal start adds a new name to that setting; a
' paused start also pauses TaskScreen and does not save the name.
Option Compare Text
Imports System.Windows.Forms.MessageBoxButtons

Public Class ProjectName

    Dim mySource As New AutoCompleteStringCollection

    Private Sub ProjectName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty setting, or one beginning with the separator after the first save, splits into
        ' a leading empty string, which becomes a suggestion too.
        For Each acItem As String In Split(My.Settings.AutoComplete, "|,|")
            mySource.Add(acItem)
        Next
        txtProjectName.AutoCompleteCustomSource = mySource
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Only empty text is refused; a name of only spaces has Len above zero and passes.
        If Len(txtProjectName.Text) < 1 Then
            MessageBox.Show("Please type a name to your assignment", "Error", OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            TaskScreen.labelProjectName.Text = txtProjectName.Text
            ' mySource holds the stored names, so a name is added to the setting only once.
            If Not mySource.Contains(txtProjectName.Text) Then
                My.Settings.AutoComplete = My.Settings.AutoComplete & "|,|" & txtProjectName.Text
                My.Settings.Save()
            End If
            If My.Settings.prefAutoSimple = True Then
                ' Showing and then hiding TaskScreen runs its Load before simple mode takes over.
                TaskScreen.Show()
                TaskScreen.Hide()
                SimpleModeScreen.Show()
                Me.Close()
            Else
                TaskScreen.Show()
                Me.Close()
            End If

        End If
    End Sub

    Private Sub txtProjectName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProjectName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Without this the text box would also handle the Enter key.
            e.SuppressKeyPress = True
            btnStart_Click(sender, e)
        End If
    End Sub

    Private Sub btnStartPaused_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartPaused.Click
        If Len(txtProjectName.Text) < 1 Then
            MessageBox.Show("Please type a name to your assignment", "Error", OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            TaskScreen.labelProjectName.Text = txtProjectName.Text
            TaskScreen.Show()
            ' TaskScreen is shown first so the pause acts on a loaded form.
            TaskScreen.btnPause_Click(sender, e)
            Me.Close()
        End If
    End Sub
End Class
