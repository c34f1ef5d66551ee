''' <summary>
''' Edits the program's preferences held in My.Settings: Load copies each stored value into its
''' control, and Save writes the controls back, persists them with My.Settings.Save, then closes the
''' form. The browse button seeds its folder dialog from the saved log folder, not from the text
''' box. The project-logging box is kept checked by both Load and its own change handler.
''' </summary>
Public Class prefProgram
    Private Sub btnBrowseLogDir_Click(sender As Object, e As EventArgs) Handles btnBrowseLogDir.Click
        browseLogDir.SelectedPath = My.Settings.prefLogDir
        browseLogDir.ShowDialog()
        ' The dialog result is not checked, so on Cancel the box shows the saved folder set above.
        txtLogDir.Text = browseLogDir.SelectedPath
    End Sub

    Private Sub prefProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txtLogDir.Text = My.Settings.prefLogDir
        Me.chkLogProject.Checked = True
        If My.Settings.prefNotTake = True Then
            Me.chkTake.Checked = True
        Else
            Me.chkTake.Checked = False
        End If
        Me.txtTakeMinutes.Text = My.Settings.prefNotTakeMinutes
        ' Save reads the hot key back from the combo's Text.
        Me.comboHotKey.SelectedItem = My.Settings.prefHotKey
        If My.Settings.prefAutoSimple = True Then
            Me.chkAutoSimple.Checked = True
        Else
            Me.chkAutoSimple.Checked = False
        End If
        If My.Settings.prefSimpleTop = True Then
            Me.chkTaskTop.Checked = True
        Else
            Me.chkTaskTop.Checked = False
        End If

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' CreateDirectory also builds any missing parent folders, so the saved path exists. A path
        ' shorter than 3 characters is unset, as in Commom.log, which then uses the Logs folder.
        If Len(Trim(txtLogDir.Text)) >= 3 And System.IO.Directory.Exists(txtLogDir.Text) = False Then
            System.IO.Directory.CreateDirectory(txtLogDir.Text)
        End If

        My.Settings.prefLogDir = txtLogDir.Text
        My.Settings.prefNotTake = chkTake.Checked
        My.Settings.prefNotCustomMinutes = 15
        My.Settings.prefHotKey = comboHotKey.Text
        My.Settings.prefAutoSimple = chkAutoSimple.Checked
        My.Settings.prefSimpleTop = chkTaskTop.Checked

        My.Settings.Save()
        MessageBox.Show("Preferences Saved", "Preferences", MessageBoxButtons.OK)
        Me.Close()

    End Sub

    Private Sub chkLogProject_CheckedChanged(sender As Object, e As EventArgs) Handles chkLogProject.CheckedChanged
        ' Setting Checked raises CheckedChanged only when the value changes, so this handler runs
        ' once more at most and the box stays checked.
        Me.chkLogProject.Checked = True
    End Sub
End Class
