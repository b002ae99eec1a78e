''' <summary>
''' The setup wizard that CheckEQFolderLocationConfig shows: it ends with OK when a folder has been
''' chosen or settings imported, and with Cancel on Exit / Cancel.
''' </summary>
Public Class SetupWizardDialog1

    Private Sub ButtonChooseFolder_Click(sender As Object, e As EventArgs) Handles ButtonChooseFolder.Click
        ' The folder dialog starts at the current folder.
        MainForm.EQFolderBrowserDialog.SelectedPath = EQFolderLocation
        If MainForm.EQFolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub ButtonImportSettings_Click(sender As Object, e As EventArgs) Handles ButtonImportSettings.Click
        ExportImportForm.ButtonExportSettings.Visible = False
        ExportImportForm.ShowDialog()
        If ExportImportFormDone Then
            DialogResult = DialogResult.OK
        End If
    End Sub
End Class
