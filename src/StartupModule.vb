''' <summary>
''' The startup routine: the output file folder, the characters, and loading their files.
''' </summary>
Module StartupModule

    ''' <summary>
    ''' With no output file folder set, or one that no longer exists, the first-time setup runs.
    ''' </summary>
    Public Sub CheckFolderSet()
        If My.Settings.EQFolderLocation = "" OrElse Not System.IO.Directory.Exists(My.Settings.EQFolderLocation) Then
            CheckEQFolderLocationConfig()
            ' Exit in the first-time setup ends the program here.
            If ExitEQIR Then End
        Else
            EQFolderLocation = My.Settings.EQFolderLocation
        End If
    End Sub

    ''' <summary>
    ''' Shows the setup wizard. A chosen folder becomes the output file folder; when it was changed
    ''' from the Tools menu (EQOutputfileLocationChanged), the files are loaded again from it.
    ''' Exit during first-time setup sets ExitEQIR; Cancel of a change leaves everything as it was.
    ''' An import of settings from the wizard ends it as done.
    ''' </summary>
    Public Sub CheckEQFolderLocationConfig()
        ExportImportFormDone = False
        If SetupWizardDialog1.ShowDialog() = DialogResult.OK Then
            If Not ExportImportFormDone Then
                EQFolderLocation = MainForm.EQFolderBrowserDialog.SelectedPath
                My.Settings.EQFolderLocation = EQFolderLocation
                My.Settings.Save()
                If EQOutputfileLocationChanged Then Loading()
            End If
        ElseIf Not EQOutputfileLocationChanged Then
            ExitEQIR = True
        End If
        EQOutputfileLocationChanged = False
    End Sub

    ''' <summary>
    ''' With no character set the user is told so and can add them; then the files are loaded.
    ''' </summary>
    Public Sub CheckCharacterSet()
        If My.Settings.CharacterNames.Count = 0 Then
            MessageBox.Show("No characters have been set. Add your characters and their servers in the next window.", "No Characters Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' OK in the characters window has loaded them already.
            If CharacterForm.ShowDialog() = DialogResult.OK Then Exit Sub
        End If
        Loading()
    End Sub

    ''' <summary>
    ''' Reads the settings into the program's state, sets up the character buttons and the filter
    ''' list, loads every character's files into DataSet1 and shows character 1.
    ''' </summary>
    Public Sub Loading()
        EQFolderLocation = My.Settings.EQFolderLocation
        ShowSetupHelp = My.Settings.ShowSetupHelp
        Array.Clear(CharacterName, 0, CharacterName.Length)
        Array.Clear(CharacterServer, 0, CharacterServer.Length)
        TotalNumberOfCharacters = 0
        AllItemsFilterForm.CheckedListBoxCharFilter.Items.Clear()
        MainForm.ToolStripButtonCharacter1.Text = "<no characters found>"

        ' Character i comes from entry i - 1 of the settings.
        For i As Integer = 1 To 14
            If i <= My.Settings.CharacterNames.Count Then CharacterName(i) = My.Settings.CharacterNames(i - 1)
            If i <= My.Settings.CharacterServers.Count Then CharacterServer(i) = My.Settings.CharacterServers(i - 1)
            Dim CharacterButton As ToolStripItem = MainForm.ToolStrip1.Items("ToolStripButtonCharacter" & i)
            If CharacterName(i) <> "" Then
                TotalNumberOfCharacters += 1
                CharacterButton.Text = CharacterName(i)
                AllItemsFilterForm.CheckedListBoxCharFilter.Items.Add(CharacterName(i))
            End If
            CharacterButton.Visible = i = 1 OrElse CharacterName(i) <> ""
        Next

        LoadAll()
        LoadRealEstate()
        TotalNumberOfItems = 0
        For Each Row As DataSet1.ItemsRow In MainForm.DataSet1.Items.Rows
            TotalNumberOfItems += Row.Count
        Next

        If TotalNumberOfCharacters > 0 Then MainForm.ToolStripButtonCharacter1.PerformClick()
    End Sub

End Module
