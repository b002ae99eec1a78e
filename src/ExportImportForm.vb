''' <summary>
''' Export and import of the settings; ExportSettings and ImportSettings close the form themselves.
''' </summary>
Public Class ExportImportForm

    Private Sub ButtonExportSettings_Click(sender As Object, e As EventArgs) Handles ButtonExportSettings.Click
        ExportSettings()
    End Sub

    Private Sub ButtonImportSettings_Click(sender As Object, e As EventArgs) Handles ButtonImportSettings.Click
        ImportSettings()
    End Sub
End Class
