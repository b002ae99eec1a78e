''' <summary>
''' Lists the set characters, name and server, to add up to 14 and remove any. OK saves them and
''' loads their files; Cancel changes nothing.
''' </summary>
Public Class CharacterForm

    Private Sub CharacterForm_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Filled each time the form is shown, so that what a Cancel left behind is gone.
        If Visible Then
            CharacterDataGridView.Rows.Clear()
            ' An exported settings file holds all 14 slots, so an import can leave empty names.
            For i As Integer = 0 To My.Settings.CharacterNames.Count - 1
                If My.Settings.CharacterNames(i) <> "" Then
                    CharacterDataGridView.Rows.Add(My.Settings.CharacterNames(i), If(i < My.Settings.CharacterServers.Count, My.Settings.CharacterServers(i), ""))
                End If
            Next
        End If
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim Names As New System.Collections.Specialized.StringCollection
        Dim Servers As New System.Collections.Specialized.StringCollection

        ' Saved in order with no gaps: a row with no name is left out.
        For Each CharacterRow As DataGridViewRow In CharacterDataGridView.Rows
            If Trim(CStr(CharacterRow.Cells(0).Value)) <> "" Then
                Names.Add(Trim(CStr(CharacterRow.Cells(0).Value)))
                Servers.Add(Trim(CStr(CharacterRow.Cells(1).Value)))
            End If
        Next
        If Names.Count > 14 Then
            MessageBox.Show("There is room for 14 characters. Remove " & Names.Count - 14 & " of them.", "Too Many Characters", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        My.Settings.CharacterNames = Names
        My.Settings.CharacterServers = Servers
        My.Settings.Save()
        DialogResult = DialogResult.OK
        Loading()
    End Sub
End Class
