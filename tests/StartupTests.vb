''' <summary>
''' The start, the output file folder, the characters, and the settings that a
''' reload reads again.
''' </summary>
Public Class StartupTests

    ''' <summary>Output files of two characters, Alice on Test and Bob on Tunare.</summary>
    Friend Shared Function TwoCharacterFolder() As String
        Dim Folder As String = NewOutputFolder()
        WriteOutputFile(Folder, "Alice_test-Inventory.txt",
            "Location|Name|ID|Count|Slots",
            "Charm|Lucky Charm|1001|1|0",
            "Charm-Slot1|Small Aug|2001|1|0",
            "Ear|Pearl Earring|1002|1|0",
            "General1|Bag|3001|1|8",
            "General1-Slot1|Bread|4001|20|0",
            "General2|Empty|0|0|0",
            "SharedBank1|Sword|5001|1|0")
        WriteOutputFile(Folder, "Alice_test-RealEstate.txt",
            "Real Estate|Owner|Location|Name|ID|Count",
            "House One|Alice|Room1|Chair|7001|2")
        WriteOutputFile(Folder, "Bob_tunare-Inventory.txt",
            "Location|Name|ID|Count|Slots",
            "Head|Iron Helm|1101|1|0",
            "General1|Bread|4001|5|0",
            "SharedBank1|Old Sword|5002|1|0")
        ' Bob's file is the newest, so only his shared bank is shown.
        File.SetLastWriteTime(Path.Combine(Folder, "Alice_test-Inventory.txt"), Date.Now.AddDays(-1))
        Return Folder
    End Function

    <Fact>
    Public Sub StartLoadsCharactersButtonsFilterListAndItems()
        ' The start reads the settings and every character's files.
        SetSettings(TwoCharacterFolder(), "Alice,Test", "Bob,Tunare")
        Start()

        Run(Sub()
                Assert.Equal(2, TotalNumberOfCharacters)
                Assert.Equal("Alice", Main.ToolStripButtonCharacter1.Text)
                Assert.Equal("Bob", Main.ToolStripButtonCharacter2.Text)
                Assert.True(Main.ToolStripButtonCharacter2.Visible)
                Assert.False(Main.ToolStripButtonCharacter3.Visible)
                Assert.Equal({"Alice", "Bob"}, Forms.AllItemsFilterForm.CheckedListBoxCharFilter.Items.Cast(Of String))
                ' Empty slots and the older shared bank are left out; real estate rows are added.
                Dim Rows = Main.DataSet1.Items.Rows.Cast(Of DataSet1.ItemsRow).ToList
                Assert.Equal(9, Rows.Count)
                Assert.DoesNotContain(Rows, Function(r) r.Name = "Sword" OrElse r.Name = "Empty")
                Dim Chair As DataSet1.ItemsRow = Rows.Single(Function(r) r.Name = "Chair")
                Assert.Equal({"Alice (Real Estate)", "Test", "House One", "Alice", "Room1", "7001"}, {Chair.FileName, Chair.Server, Chair.REName, Chair.REOwner, Chair.Location, Chair.ID})
                Assert.Equal(2, Chair.Count)
                Assert.Equal(1 + 1 + 1 + 1 + 20 + 2 + 1 + 5 + 1, TotalNumberOfItems)
                ' Character 1 is shown.
                Assert.Equal("Alice", Main.C1TabPage.Text)
                Assert.True(Main.ToolStripButtonCharacter1.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadingFromFewerCharactersClearsTheOthers()
        ' Loading clears the state it read before, so removed characters are gone everywhere.
        SetSettings(TwoCharacterFolder(), "Alice,Test", "Bob,Tunare")
        Start()
        SetSettings(TwoCharacterFolder(), "Bob,Tunare")
        Run(Sub() Loading())

        Run(Sub()
                Assert.Equal(1, TotalNumberOfCharacters)
                Assert.Equal("", CharacterName(2) & "")
                Assert.Equal("Bob", Main.ToolStripButtonCharacter1.Text)
                Assert.False(Main.ToolStripButtonCharacter2.Visible)
                Assert.Equal({"Bob"}, Forms.AllItemsFilterForm.CheckedListBoxCharFilter.Items.Cast(Of String))
                ' Bob's file is now the only one, so his shared bank shows.
                Assert.Equal(3, Main.DataSet1.Items.Count)
            End Sub)
        ' With no character, button 1 says so.
        SetSettings(TwoCharacterFolder())
        Run(Sub() Loading())
        Run(Sub()
                Assert.Equal(0, Main.DataSet1.Items.Count)
                Assert.Equal("<no characters found>", Main.ToolStripButtonCharacter1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MalformedRealEstateLineIsSkippedAndTheRestRead()
        ' A real estate line that the parser can't read is told and skipped.
        Dim Folder As String = TwoCharacterFolder()
        WriteOutputFile(Folder, "Alice_test-RealEstate.txt",
            "Real Estate|Owner|Location|Name|ID|Count",
            "House One|Alice|Room1|""Chair"" x|7001|2",
            "House One|Alice|Room2|Table|7002|1")
        SetSettings(Folder, "Alice,Test")
        Dim Message As String = ""
        Start(Sub(d)
                                 Message = MessageText(d)
                                 ClickButton(d, "OK")
                             End Sub)
        Assert.Contains("is invalid.  Skipping", Message)
        Run(Sub() Assert.Equal({"Table"}, Main.DataSet1.Items.Rows.Cast(Of DataSet1.ItemsRow).Where(Function(r) r.REName <> "").Select(Function(r) r.Name)))
    End Sub

    <Fact>
    Public Sub ChangeFolderFromToolsMenuLoadsTheNewFolder()
        ' Tools › Change Outputfile Folder Location, a folder chosen in the wizard.
        SetSettings(NewOutputFolder(), "Alice,Test", "Bob,Tunare")
        Start()
        Dim NewFolder As String = TwoCharacterFolder()
        Dim WizardText As String = ""
        Run(Sub() Main.SetEverQuestFolderLocationToolStripMenuItem.PerformClick(),
            Sub(Wizard)
                WizardText = CType(Wizard, SetupWizardDialog1).LabelSetupWizard1Label2.Text & "|" & CType(Wizard, SetupWizardDialog1).ButtonCancel.Text
                Main.EQFolderBrowserDialog.SelectedPath = NewFolder
                Wizard.DialogResult = DialogResult.OK
            End Sub)

        Assert.Contains("Current output file folder", WizardText)
        Assert.EndsWith("|Cancel", WizardText)
        Run(Sub()
                Assert.Equal(NewFolder, EQFolderLocation)
                Assert.False(EQOutputfileLocationChanged)
                Assert.Equal(9, Main.DataSet1.Items.Count)
            End Sub)
        ' Saved where the next start, or a reload, reads it.
        ProgramSettings.Default.Reload()
        Assert.Equal(NewFolder, ProgramSettings.Default.EQFolderLocation)
    End Sub

    <Fact>
    Public Sub CancelOfAFolderChangeKeepsEverything()
        ' Cancel of a change leaves the folder as it was and does not end the program.
        Dim Folder As String = TwoCharacterFolder()
        SetSettings(Folder, "Alice,Test")
        Start()
        Run(Sub() Main.SetEverQuestFolderLocationToolStripMenuItem.PerformClick(), Sub(Wizard) ClickButton(Wizard, "Cancel"))
        Run(Sub()
                Assert.Equal(Folder, EQFolderLocation)
                Assert.False(ExitEQIR)
                Assert.False(EQOutputfileLocationChanged)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunWithNoFolderRunsTheWizardAndExitIsRemembered()
        ' First-time setup: no folder set runs the wizard; Exit there marks the program to end.
        SetSettings("")
        Start()
        Run(Sub() CheckEQFolderLocationConfig(), Sub(Wizard)
                                                      CType(Wizard, SetupWizardDialog1).ButtonCancel.Text = "Exit"
                                                      ClickButton(Wizard, "Exit")
                                                  End Sub)
        Run(Sub()
                Assert.True(ExitEQIR)
                ExitEQIR = False
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunWizardImportsSettingsAndEnds()
        ' From the first-run wizard: an import of exported settings ends the setup as done.
        Dim Folder As String = TwoCharacterFolder()
        Dim SettingsFile As String = Path.Combine(Folder, "settings.txt")
        File.WriteAllLines(SettingsFile, {"EQFolderLocation," & Folder, "ShowSetupHelp,False", "CharacterName,Alice", "CharacterServerName,Test", "CharacterName,Bob", "CharacterServerName,Tunare"})
        SetSettings(Folder, "Alice,Test")
        Start()
        SetSettings("")
        Dim ExportShown As Boolean = True
        Run(Sub() CheckFolderSet(),
            Sub(Wizard) ClickButton(Wizard, "Import Settings..."),
            Sub(ExportImport)
                ExportShown = CType(ExportImport, ExportImportForm).ButtonExportSettings.Visible
                ClickButton(ExportImport, "Import Settings...")
            End Sub,
            Sub(OpenDialog) ChooseFile(OpenDialog, SettingsFile),
            Sub(Message) ClickButton(Message, "OK"))

        Assert.False(ExportShown)
        Run(Sub()
                Assert.False(ExitEQIR)
                Assert.Equal(Folder, EQFolderLocation)
                Assert.Equal(2, TotalNumberOfCharacters)
                Assert.Equal("Bob", Main.ToolStripButtonCharacter2.Text)
                Assert.False(Forms.SetupWizardDialog1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddAndRemoveCharacters()
        ' Tools › Add / Remove Characters saves the list in order, with no gaps, and loads it.
        SetSettings(TwoCharacterFolder(), "Alice,Test", "Carl,Test")
        Start()
        Dim Listed As String = ""
        Run(Sub() Main.AddEditCharactersToolStripMenuItem.PerformClick(),
            Sub(Dialog)
                Dim Grid As DataGridView = CType(Dialog, CharacterForm).CharacterDataGridView
                Listed = String.Join(";", Grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & "," & r.Cells(1).Value))
                Grid.Rows.RemoveAt(1)
                Grid.Rows.Add("", "Nowhere")
                Grid.Rows.Add(" Bob ", "Tunare")
                ClickButton(Dialog, "OK")
            End Sub)

        Assert.Equal("Alice,Test;Carl,Test", Listed)
        ProgramSettings.Default.Reload()
        Assert.Equal({"Alice", "Bob"}, ProgramSettings.Default.CharacterNames.Cast(Of String))
        Assert.Equal({"Test", "Tunare"}, ProgramSettings.Default.CharacterServers.Cast(Of String))
        Run(Sub()
                Assert.Equal("Bob", Main.ToolStripButtonCharacter2.Text)
                Assert.Equal(9, Main.DataSet1.Items.Count)
            End Sub)

        ' Cancel changes nothing.
        Run(Sub() Main.AddEditCharactersToolStripMenuItem.PerformClick(),
            Sub(Dialog)
                CType(Dialog, CharacterForm).CharacterDataGridView.Rows.Clear()
                ClickButton(Dialog, "Cancel")
            End Sub)
        Assert.Equal(2, ProgramSettings.Default.CharacterNames.Count)
    End Sub

    <Fact>
    Public Sub SetupHelpCheckBoxIsTheShowSetupHelpSetting()
        ' Help › Help: "Show this at startup" sets and saves ShowSetupHelp.
        SetSettings(TwoCharacterFolder(), "Alice,Test")
        Start()
        Run(Sub()
                Main.SetupHelpToolStripMenuItem.PerformClick()
                Assert.Contains("/outputfile realestate", Forms.DialogSetupHelp.SetupHelpTextBox.Text)
                Assert.False(Forms.DialogSetupHelp.ShowSetupHelpCheckBox.Checked)
                Forms.DialogSetupHelp.ShowSetupHelpCheckBox.Checked = True
                Assert.True(ShowSetupHelp)
                Forms.DialogSetupHelp.ButtonClose.PerformClick()
            End Sub)
        ProgramSettings.Default.Reload()
        Assert.True(ProgramSettings.Default.ShowSetupHelp)
    End Sub
End Class
