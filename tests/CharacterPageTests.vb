''' <summary>
''' A character's page from its toolbar button, Show Item IDs, the
''' achievements tree and its search.
''' </summary>
Public Class CharacterPageTests

    ''' <summary>
    ''' Builds Alice's and Bob's output folder, adds an achievements file for Alice only, saves both
    ''' characters, then starts or reloads the program. The folder is returned so that a test can
    ''' write more files into it.
    ''' </summary>
    Private Shared Function StartWithAchievements() As String
        Dim Folder As String = StartupTests.TwoCharacterFolder()
        ' Each "Category: Theme" line opens a theme. "X|Name" is an achievement, and "X||Name",
        ' with an empty second field, is an objective of the achievement above it, as the PATH
        ' values checked in the dynamic tree test show.
        WriteOutputFile(Folder, "Alice_test-Achievements.txt",
            "General: Exploration",
            "C|Visit the city",
            "C||See the gate",
            "I||See the tower",
            "I|Climb the hill",
            "Combat: Hunting",
            "L|Slay the dragon")
        ' Bob has no achievements file, which the tree test relies on for the "(not found)" case.
        SetSettings(Folder, "Alice,Test", "Bob,Tunare")
        Start()
        Return Folder
    End Function

    ''' <summary>
    ''' Flattens the worn grid into "Column=Value" pairs joined by "|", with rows separated by ";".
    ''' Only text box cells that hold a value count, so empty augment columns drop out. For example,
    ''' Bob's single row gives "DataGridViewTextBoxColumn7=Head|DataGridViewTextBoxColumn9=Iron
    ''' Helm|DataGridViewTextBoxColumn11=1101".
    ''' </summary>
    Private Shared Function WornRows() As String
        Return String.Join(";", Main.WornDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) TypeOf c Is DataGridViewTextBoxCell AndAlso c.Value IsNot Nothing).Select(Function(c) c.OwningColumn.Name & "=" & c.Value.ToString))))
    End Function

    <Fact>
    Public Sub ToolbarButtonShowsWornGridAndRawFiles()
        ' A toolbar button shows its character's worn items and raw files.
        Dim Folder As String = StartWithAchievements()
        Run(Sub()
                ' The worn tab is selected before the click, so the button is pressed while the
                ' worn grid is the page showing.
                Main.TabControlCharacter1.SelectedTab = Main.C1WornTabPage
                Main.ToolStripButtonCharacter2.PerformClick()
                Assert.Equal("Bob", Main.C1TabPage.Text)
                Assert.Equal("Bob", Main.CharacterNameLabel.Text)
                Assert.True(Main.TabControlCharacter1.Visible)
                Assert.True(Main.ShowHideIDButton.Visible)
                ' The filter button is expected to be hidden while a character's page is showing.
                Assert.False(Main.FilterByCharButton.Visible)
                ' Bob's file gives one worn row: Head comes before General1, so neither Bread nor
                ' the SharedBank1 sword reaches the grid.
                Assert.Equal("DataGridViewTextBoxColumn7=Head|DataGridViewTextBoxColumn9=Iron Helm|DataGridViewTextBoxColumn11=1101", WornRows())
                ' The raw inventory text keeps every line, including the shared bank sword that
                ' the grid leaves out.
                Assert.Contains("Old Sword", Main.CharacterInventoryTextBox.Text)
                Assert.StartsWith("Bob_tunare-Inventory.txt ", Main.C1RawInvTabPage.Text)
                ' A missing real estate file is reported with its full path in the text box, and
                ' the tab title adds "(not found)".
                Assert.Equal("The file " & Folder & "\Bob_tunare-RealEstate.txt cannot be found.", Main.RETextBox.Text)
                Assert.Equal("Bob_tunare-RealEstate.txt (not found)", Main.C1RawRETabPage.Text)

                ' The rows are built again for the next character.
                Main.ToolStripButtonCharacter1.PerformClick()
                ' Alice has two worn rows, Charm and Ear, so a count of 2 rather than 3 shows that
                ' Bob's Head row was dropped.
                Assert.Equal(2, Main.WornDataGridView.Rows.Count)
                Assert.Contains("House One", Main.RETextBox.Text)
                Assert.StartsWith("Alice_test-RealEstate.txt ", Main.C1RawRETabPage.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WornGridPutsEachAugmentInItsColumnsAndEndsAtGeneral()
        ' The worn section ends at the first General location; augment N fills its own name/ID pair.
        Dim Folder As String = NewOutputFolder()
        ' Slots 1 to 3 land in DataGridViewTextBoxColumn12 to 17, and slots 4 to 6 land in the
        ' ColumnSlotN pairs. The Bank1 line after General1 must never appear in the grid.
        WriteOutputFile(Folder, "Dana_test-Inventory.txt",
            "Location|Name|ID|Count|Slots",
            "Primary|Blade|10|1|0",
            "Primary-Slot1|Aug One|11|1|0", "Primary-Slot2|Aug Two|12|1|0", "Primary-Slot3|Aug Three|13|1|0",
            "Primary-Slot4|Aug Four|14|1|0", "Primary-Slot5|Aug Five|15|1|0", "Primary-Slot6|Aug Six|16|1|0",
            "General1|Bag|20|1|8",
            "General1-Slot1|Bread|21|1|0",
            "Bank1|Bag|22|1|0")
        SetSettings(Folder, "Dana,Test")
        Start()
        Run(Sub()
                Main.ToolStripButtonCharacter1.PerformClick()
                ' Slot N's name and ID sit side by side: slot 1 in columns 12/13, slot 2 in 14/15,
                ' slot 3 in 16/17. General1, its Bread and Bank1 are all absent.
                Assert.Equal("DataGridViewTextBoxColumn7=Primary|DataGridViewTextBoxColumn9=Blade|DataGridViewTextBoxColumn11=10" &
                              "|DataGridViewTextBoxColumn12=Aug One|DataGridViewTextBoxColumn13=11|DataGridViewTextBoxColumn14=Aug Two|DataGridViewTextBoxColumn15=12" &
                              "|DataGridViewTextBoxColumn16=Aug Three|DataGridViewTextBoxColumn17=13|ColumnSlot4Augmentation=Aug Four|ColumnSlot4ID=14" &
                              "|ColumnSlot5Augmentation=Aug Five|ColumnSlot5ID=15|ColumnSlot6Augmentation=Aug Six|ColumnSlot6ID=16", WornRows())
            End Sub)
        ' A missing file leaves the grid empty.
        File.Delete(Path.Combine(Folder, "Dana_test-Inventory.txt"))
        ' The same button is clicked again without a new start, so the grid is rebuilt from the
        ' file on each click.
        Run(Sub()
                Main.ToolStripButtonCharacter1.PerformClick()
                Assert.Equal(0, Main.WornDataGridView.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowItemIDsTogglesTheIDColumns()
        ' Show Item IDs shows the ID columns of the worn grid, and hides them again.
        StartWithAchievements()
        Run(Sub()
                Main.TabControlCharacter1.SelectedTab = Main.C1WornTabPage
                Main.ToolStripButtonCharacter1.PerformClick()
                ' A sample of ID columns: the item's own ID, slot 1's ID, and the slot 4 and slot
                ' 6 IDs.
                Dim IDColumns = {Main.DataGridViewTextBoxColumn11, Main.DataGridViewTextBoxColumn13, Main.ColumnSlot4ID, Main.ColumnSlot6ID}
                ' The first click shows these columns, so they begin hidden.
                Main.ShowHideIDButton.PerformClick()
                Assert.All(IDColumns, Sub(c) Assert.True(c.Visible))
                Assert.Equal("Hide Item IDs", Main.ShowHideIDButton.Text)
                Main.ShowHideIDButton.PerformClick()
                Assert.All(IDColumns, Sub(c) Assert.False(c.Visible))
                Assert.Equal("Show Item IDs", Main.ShowHideIDButton.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AchievementsTabBuildsTheTreeAndCollapseAllFoldsIt()
        ' The Achievements tab builds the tree, themes to objectives, with their icons.
        Dim Folder As String = StartWithAchievements()
        Run(Sub()
                Main.ToolStripButtonCharacter1.PerformClick()
                ' Selecting the tab after the character is chosen is what fills the tree here.
                Main.TabControlCharacter1.SelectedTab = Main.AchievementsTabPage
                Dim Tree As TreeView = Main.AchievementsTreeView
                ' Root nodes are the categories, in file order.
                Assert.Equal({"General", "Combat"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                ' Nodes are looked up by key, so each node's name equals its text. The path runs
                ' category, theme, achievement.
                Dim City As TreeNode = Tree.Nodes("General").Nodes("Exploration").Nodes("Visit the city")
                Assert.Equal(2, City.ImageIndex)
                Assert.Equal({"See the gate", "See the tower"}, City.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                Assert.Equal(3, City.Nodes(1).ImageIndex)
                Assert.Equal(4, Tree.Nodes("Combat").Nodes("Hunting").Nodes("Slay the dragon").ImageIndex)
                Assert.Contains("Visit the city", Main.RawAchTextBox.Text)

                Tree.ExpandAll()
                ' ExpandAll runs first, so the folded roots prove the button did the collapsing.
                Main.TreeViewCollapseButton.PerformClick()
                Assert.False(Tree.Nodes("General").IsExpanded)

                ' On the Achievements tab, another character's button builds that character's tree.
                Main.ToolStripButtonCharacter2.PerformClick()
                ' Bob has no achievements file, so Alice's tree is cleared rather than kept.
                Assert.Equal(0, Tree.Nodes.Count)
                Assert.Equal("Bob_tunare-Achievements.txt (not found)", Main.RawAchTabPage.Text)

                ' A new theme gets its own category node even when the category name repeats.
                WriteOutputFile(Folder, "Bob_tunare-Achievements.txt", "General: Hunting", "C|Find a trail", "Combat: Hunting", "L|Slay the dragon")
                ' The file is read again on this click, so the file written just above is used.
                Main.ToolStripButtonCharacter2.PerformClick()
                ' General and Combat each hold their own Hunting theme, which contains only that
                ' theme's achievement.
                Assert.Equal({"Find a trail"}, Tree.Nodes("General").Nodes("Hunting").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                Assert.Equal({"Slay the dragon"}, Tree.Nodes("Combat").Nodes("Hunting").Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchAchievementsListsMatchesAndClearSearchEmptiesIt()
        ' A search lists each match's path once; no match says so; Clear search empties it.
        StartWithAchievements()
        Run(Sub()
                Main.ToolStripButtonCharacter1.PerformClick()
                Main.TabControlCharacter1.SelectedTab = Main.AchievementsTabPage
                ' Upper-case "GATE" finds "See the gate", so matching ignores case.
                Main.AchievementsSearchTextBox.Text = "GATE"
                Main.SearchAchievementsButton.PerformClick()
                ' Each result line is " • " followed by the node's path joined with " > ", then a
                ' new line.
                Assert.Equal(" • General > Exploration > Visit the city > See the gate" & vbNewLine, Main.AchievementsSearchResultsTextBox.Text)
                Assert.Equal(Color.Yellow, Main.AchievementsTreeView.Nodes("General").Nodes("Exploration").Nodes("Visit the city").Nodes("See the gate").BackColor)

                Main.AchievementsSearchTextBox.Text = "zzz"
                Main.SearchAchievementsButton.PerformClick()
                ' A miss replaces the earlier results entirely, with no trailing new line.
                Assert.Equal("No match found for: zzz", Main.AchievementsSearchResultsTextBox.Text)

                Main.ClearAchieveSearchButton.PerformClick()
                Assert.Equal("", Main.AchievementsSearchResultsTextBox.Text)
                Assert.Equal("", Main.AchievementsSearchTextBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DynamicTreeLoadsChildrenLevelByLevelOnce()
        ' The on-demand tree: table rows per achievement and objective, roots, then children once each.
        StartWithAchievements()
        Run(Sub()
                Main.ToolStripButtonCharacter1.PerformClick()
                AchieveDataTableLoad()
                Assert.Equal({"General\Exploration\Visit the city|1", "General\Exploration\Visit the city\See the gate|1", "General\Exploration\Visit the city\See the tower|0",
                              "General\Exploration\Climb the hill|0", "Combat\Hunting\Slay the dragon|0"},
                             AchieveDataTable.Rows.Cast(Of DataRow).Select(Function(r) r("PATH").ToString & "|" & r("COMPLETED").ToString))
                Assert.Equal("See the gate", AchieveDataTable.Rows(1)("NAME"))

                ' Only the root categories are loaded at first.
                InitialDynamicTree()
                Dim Tree As TreeView = Main.AchievementsTreeView
                Assert.Equal({"General", "Combat"}, Tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

                Dim Node As TreeNode = Tree.Nodes("General")
                ' Each pass selects the node, splits its path into the three words and loads its
                ' children, then steps down to the child named Word. General yields Exploration,
                ' and Exploration yields Visit the city.
                For Each Word As String In {"Exploration", "Visit the city"}
                    Tree.SelectedNode = Node
                    NodePathWords(Node.FullPath)
                    LoadAchieveTreeChild()
                    Node = Node.Nodes(Word)
                Next
                Tree.SelectedNode = Node
                NodePathWords(Node.FullPath)
                Assert.Equal({"General", "Exploration", "Visit the city"}, {NodeFirstWord, NodeSecondWord, NodeThirdWord})
                LoadAchieveTreeChild()
                ' A second load of the same node must not add its objectives again, so two
                ' children remain rather than four.
                LoadAchieveTreeChild()
                Assert.Equal({"See the gate", "See the tower"}, Node.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                ' Loading Exploration brought in both of its achievements at once.
                Assert.Equal({"Visit the city", "Climb the hill"}, Node.Parent.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

                ' A one-part path sets the second and third words to empty strings.
                NodePathWords("Combat")
                Assert.Equal({"Combat", "", ""}, {NodeFirstWord, NodeSecondWord, NodeThirdWord})
            End Sub)
    End Sub
End Class
