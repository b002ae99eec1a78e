''' <summary>
''' The modeless setup help. Its check box is the ShowSetupHelp setting.
''' </summary>
Public Class DialogSetupHelp

    Private Sub DialogSetupHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowSetupHelpCheckBox.Checked = My.Settings.ShowSetupHelp
    End Sub

    Private Sub ShowSetupHelpCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ShowSetupHelpCheckBox.CheckedChanged
        ShowSetupHelp = ShowSetupHelpCheckBox.Checked
        My.Settings.ShowSetupHelp = ShowSetupHelp
        My.Settings.Save()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub
End Class
