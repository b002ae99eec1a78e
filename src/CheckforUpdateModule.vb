Module CheckforUpdateModule

    ''' <summary>
    ''' Reads the newest version number, as plain text, from My.Settings.CurrentVersionURL and
    ''' tells the user when it is newer than this version. That there is none, or that it can't be
    ''' read, is only told when the user asked for the check (ShowCheckforUpdateForm).
    ''' </summary>
    Public Sub GetCurrentVersion()
        Dim NewestVersion As Version = Nothing

        Try
            Using Client As New System.Net.WebClient
                Version.TryParse(Client.DownloadString(My.Settings.CurrentVersionURL).Trim, NewestVersion)
            End Using
        Catch ex As System.Net.WebException
            ' NewestVersion stays Nothing: the address can't be reached.
        End Try

        If NewestVersion Is Nothing Then
            If ShowCheckforUpdateForm Then
                MessageBox.Show("The newest version number could not be read from " & My.Settings.CurrentVersionURL & ".", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        ElseIf NewestVersion > My.Application.Info.Version Then
            MessageBox.Show("Version " & NewestVersion.ToString & " is available. This is version " & My.Application.Info.Version.ToString & ".", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf ShowCheckforUpdateForm Then
            MessageBox.Show("This is the newest version, " & My.Application.Info.Version.ToString & ".", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ShowCheckforUpdateForm = False
    End Sub

End Module
