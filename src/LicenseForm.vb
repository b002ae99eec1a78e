''' <summary>
''' The program's licence notice, shown modelessly.
''' </summary>
Public Class LicenseForm

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub
End Class
