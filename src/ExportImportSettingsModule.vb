Module ExportImportSettingsModule
    Sub ExportSettings()
        Dim SFD As New SaveFileDialog

        SFD.DefaultExt = ".txt" ' Set the default file extension
        SFD.Filter = "User Settings (*txt)|*txt" ' Set a filter for text files

        If SFD.ShowDialog = DialogResult.OK Then
            ' write all settings values to the txt file
            Using writer As IO.StreamWriter = New IO.StreamWriter(SFD.FileName)
                For Each Item As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues ' loops through each setting
                    ' Skip the CharacterServers and CharacterNames collection
                    If Item.Name <> "CharacterServers" And Item.Name <> "CharacterNames" Then
                        ' On import only EQFolderLocation and ShowSetupHelp are read back; any
                        ' other setting written here is ignored.
                        writer.WriteLine(Item.Name & "," & Item.PropertyValue.ToString)
                    End If
                Next

                ' Export character data
                For i As Integer = 1 To 14 ' Loop through character settings
                    ' Each character is two records, name then server, for 14 slots.
                    writer.WriteLine("CharacterName," & CharacterName(i))
                    writer.WriteLine("CharacterServerName," & CharacterServer(i))
                Next

            End Using
            MessageBox.Show("EQIR settings has been saved to the specified file", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ExportImportForm.Close()

        End If
    End Sub


    Sub ImportSettings()

        Dim EQFolderLocationIsNext As Boolean = False
        Dim ShowSetupHelpIsNext As Boolean = False
        Dim CharacterNameIsNext As Boolean = False
        Dim CharacterServerNameIsNext As Boolean = False
        Dim NameCounter As Integer
        Dim ServerCounter As Integer

        Dim OFD As New OpenFileDialog

        OFD.DefaultExt = ".txt"         ' Set the default file extension
        OFD.AddExtension = True         ' Automatically add extension
        OFD.Filter = "Text Files|*.txt" ' Set a filter for text files

        If OFD.ShowDialog = DialogResult.OK Then

            ' Initialize the collections
            My.Settings.CharacterNames = New System.Collections.Specialized.StringCollection
            My.Settings.CharacterServers = New System.Collections.Specialized.StringCollection

            ' Clear the global variables for CharacterName and CharacterServer
            Array.Clear(CharacterName, 0, 14)
            Array.Clear(CharacterServer, 0, 14)

            ' Set the character count to 0
            TotalNumberOfCharacters = 0

            ' Read the user settings from the specified file
            Dim LineInputValue As String

            Dim FilePath As String = OFD.FileName

            Dim FileReader As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FilePath)

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileReader)

                'Set the record field type for comma-delimited file
                MyReader.TextFieldType = FileIO.FieldType.Delimited

                'Set the delimiter to a comma.
                MyReader.SetDelimiters(",")

                'Reads the fields (records) from the list
                Dim CurrentRecord As String()


                While MyReader.EndOfData = False
                    Try
                        ' A malformed line only skips that record; reading carries on with the
                        ' next one.
                        CurrentRecord = MyReader.ReadFields ' parses the data field into variables

                        ' Parses the next field based on the results of the previous field
                        For Each LineInputValue In CurrentRecord
                            ' Each record is "Name,Value": a key field sets its flag, and the next
                            ' field in the same record is taken as the value. The value test runs
                            ' before the key test, so a flag set by a key is only consumed by the
                            ' following field.
                            If EQFolderLocationIsNext = True Then
                                EQFolderLocation = LineInputValue
                                My.Settings.EQFolderLocation = LineInputValue
                                EQFolderLocationIsNext = False
                            End If
                            If LineInputValue = "EQFolderLocation" Then
                                EQFolderLocationIsNext = True
                            End If

                            If ShowSetupHelpIsNext = True Then
                                ' CBool accepts the "True"/"False" text that Boolean.ToString
                                ' writes on export.
                                ShowSetupHelp = CBool(LineInputValue)
                                My.Settings.ShowSetupHelp = CBool(LineInputValue)
                                ShowSetupHelpIsNext = False
                            End If
                            If LineInputValue = "ShowSetupHelp" Then
                                ShowSetupHelpIsNext = True
                            End If


                            If CharacterNameIsNext = True Then
                                NameCounter += 1
                                ' NameCounter starts at 0 and is incremented first, so the first
                                ' name lands at index 0.
                                CharacterName(NameCounter - 1) = LineInputValue
                                My.Settings.CharacterNames.Add(CharacterName(NameCounter - 1))

                                ' Count each non-empty character name as it is read in
                                If CharacterName(NameCounter - 1) <> "" Then
                                    TotalNumberOfCharacters += 1
                                End If

                                CharacterNameIsNext = False
                            End If
                            If LineInputValue = "CharacterName" Then
                                CharacterNameIsNext = True
                            End If

                            If CharacterServerNameIsNext = True Then
                                ServerCounter += 1
                                CharacterServer(ServerCounter - 1) = LineInputValue
                                My.Settings.CharacterServers.Add(CharacterServer(ServerCounter - 1))
                                CharacterServerNameIsNext = False
                            End If
                            If LineInputValue = "CharacterServerName" Then
                                CharacterServerNameIsNext = True
                            End If

                        Next

                    Catch ex As FileIO.MalformedLineException
                        MsgBox("Line " & ex.Message & "is not valid and will be skipped.")

                    End Try
                End While

            End Using

            ExportImportForm.Visible = False

            ' Settings are saved before the startup routine runs again.
            My.Settings.Save()

            MessageBox.Show(MainForm, "EQIR settings have been imported from the specified file", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ExportImportFormDone = True
            Loading()
        End If

        ' The form closes whether or not a file was chosen.
        ExportImportForm.Close()

    End Sub


End Module
