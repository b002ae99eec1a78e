''' <summary>
''' The All Items grid, its search and filter, and the Help menu's About and License.
''' </summary>
Public Class AllItemsTests

    ''' <summary>
    ''' Every test that calls this starts from the same state: the two-character folder with Alice
    ''' and Bob set, the program started, and the All Items tab shown.
    ''' </summary>
    Private Shared Sub ShowAllItems()
        SetSettings(StartupTests.TwoCharacterFolder(), "Alice,Test", "Bob,Tunare")
        Start()
        Run(Sub() Main.ButtonAllItems.PerformClick())
    End Sub

    <Fact>
    Public Sub AllItemsShowsEveryItemWithRowAndItemCounts()
        ' The All Items button shows every character's items with their counts.
        ShowAllItems()
        Run(Sub()
                Assert.Same(Main.AllItemsTabPage, Main.TabControlInventory.SelectedTab)
                ' The two characters' files give 9 rows whose counts add up to 33 items.
                Assert.Equal("Rows: 9", Main.LabelNumberOfRows.Text)
                Assert.Equal("Items: 33", Main.LabelNumberOfItems.Text)
                Assert.Equal(9, Main.DataGridViewAllItems.Rows.Count)
                Assert.True(Main.FilterByCharButton.Visible)
                Assert.False(Main.ShowHideIDButton.Visible)
                ' The Quantity column that NumberItemsRows sums, and the ID that the link buttons read.
                Dim Chair As DataGridViewRow = Main.DataGridViewAllItems.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = "Chair")
                Assert.Equal(CShort(2), Chair.Cells(6).Value)
                ' The ID cell sits nine columns after the link button column.
                Assert.Equal("7001", Chair.Cells(Main.Link_Button.Index + 9).Value)
                Assert.Equal("House One", Chair.Cells("DataGridViewTextBoxColumn8").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchMatchesPartOfANameOrTheExactNameAndClears()
        ' The search box, Exact Match and the clear button.
        ShowAllItems()
        Run(Sub()
                ' Setting the text filters at once, with no click. The two rows matching "brea"
                ' hold 25 of the 33 items, so both labels show the shown count before the total.
                Main.TextBoxSearch.Text = "brea"
                Assert.Equal(2, Main.BindingSource1.Count)
                Assert.Equal("Rows: 2 / 9", Main.LabelNumberOfRows.Text)
                Assert.Equal("Items: 25 / 33", Main.LabelNumberOfItems.Text)
                ' Once there is search text, this button clears the search, as used further down.
                Assert.True(Main.ButtonSearch.Enabled)
                ' An asterisk or percent sign in the text is searched for as itself.
                Main.TextBoxSearch.Text = "Iron*Helm 100%"
                Assert.Equal(0, Main.BindingSource1.Count)

                ' With Exact Match on, only a whole name matches, so "brea" finds nothing and
                ' "Iron Helm" finds its single row.
                Main.CheckBoxExactMatch.Checked = True
                Assert.Equal(0, Main.BindingSource1.Count)
                Main.TextBoxSearch.Text = "brea"
                Assert.Equal(0, Main.BindingSource1.Count)
                Main.TextBoxSearch.Text = "Iron Helm"
                Assert.Equal(1, Main.BindingSource1.Count)

                ' The clear resets both the text and Exact Match, which brings back all 9 rows and
                ' the unfiltered label.
                Main.ButtonSearch.PerformClick()
                Assert.Equal("", Main.TextBoxSearch.Text)
                Assert.False(Main.CheckBoxExactMatch.Checked)
                Assert.Equal(9, Main.BindingSource1.Count)
                Assert.Equal("Rows: 9", Main.LabelNumberOfRows.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FilterByCharacterAndPlaceThenRemoveIt()
        ' The filter window: characters and places, check / uncheck all, remove filter.
        ShowAllItems()
        ' The second lambda receives the modal filter window that the first one opens.
        Run(Sub() Main.FilterByCharButton.PerformClick(),
            Sub(Dialog)
                Dim FilterForm As AllItemsFilterForm = CType(Dialog, AllItemsFilterForm)
                ' The Finally closes the filter window even when an assertion fails, so the dialog
                ' is never left open.
                Try
                    ' Unchecking the first character removes Alice's rows, which leaves Bob's two
                    ' inventory rows and the shared bank.
                    FilterForm.CheckedListBoxCharFilter.SetItemChecked(0, False)
                    FilterForm.ApplyFilterButton.PerformClick()
                    Assert.Equal("Filter On", Main.LabelFilterState.Text)
                    ' Sorting makes the check independent of the grid's row order.
                    Assert.Equal({"<Shared Bank>", "Bob - Inventory", "Bob - Inventory"}, FileNamesShown().OrderBy(Function(n) n))

                    ' All characters are checked but every include box is cleared, so with the
                    ' real estate box on, only Alice's real estate row is left.
                    FilterForm.ButtonFilterCheckAll.PerformClick()
                    FilterForm.ButtonUncheckAllInclude.PerformClick()
                    FilterForm.CheckBoxREFilter.Checked = True
                    FilterForm.ApplyFilterButton.PerformClick()
                    Assert.Equal({"Alice (Real Estate)"}, FileNamesShown())

                    FilterForm.ButtonFilterUncheckAll.PerformClick()
                    Assert.Equal(0, FilterForm.CheckedListBoxCharFilter.CheckedItems.Count)

                    ' Removing the filter brings back all 9 rows and resets the window to both
                    ' characters checked and the shared bank on.
                    FilterForm.ButtonRemoveFilter.PerformClick()
                    Assert.Equal("Filter Off", Main.LabelFilterState.Text)
                    Assert.Equal(9, Main.BindingSource1.Count)
                    Assert.Equal(2, FilterForm.CheckedListBoxCharFilter.CheckedItems.Count)
                    Assert.True(FilterForm.CheckBoxSharedBank.Checked)
                Finally
                    FilterForm.ButtonRemoveClose.PerformClick()
                End Try
            End Sub)
    End Sub

    Private Shared Function FileNamesShown() As IEnumerable(Of String)
        ' This reads only the rows that pass the binding source's current filter, and ToList
        ' copies them at the moment of the call.
        Return Main.BindingSource1.Cast(Of DataRowView).Select(Function(r) r("FileName").ToString).ToList
    End Function

    <Fact>
    Public Sub AboutAndLicenseShowTheProgramsInformation()
        ' Help › About shows the assembly's title, version and copyright; Help › License the notice.
        SetSettings(StartupTests.TwoCharacterFolder(), "Alice,Test")
        Start()
        ' The dialog's text is kept here so the assertions can run after its OK has closed it.
        Dim About As String = ""
        Run(Sub() Main.AboutToolStripMenuItem.PerformClick(),
            Sub(Dialog)
                ' The texts of all the About dialog's controls are joined, so each expected part
                ' can be found anywhere in them.
                About = String.Join("|", AllControls(Dialog).Select(Function(c) c.Text))
                ClickButton(Dialog, "OK")
            End Sub)
        ' The expected version is read from the program's own assembly.
        Dim Version As Version = GetType(MainForm).Assembly.GetName().Version
        Assert.Contains("Version " & Version.ToString, About)
        Assert.Contains("Copyright", About)
        Assert.Contains("Inventory Report", About)

        ' The license window is not shown modally, so it is checked and closed within a single
        ' Run.
        Run(Sub()
                Main.LicenseToolStripMenuItem.PerformClick()
                Assert.True(Forms.LicenseForm.Visible)
                Assert.Contains("WITHOUT WARRANTY", Forms.LicenseForm.LicenseTextBox.Text)
                Forms.LicenseForm.ButtonClose.PerformClick()
            End Sub)
    End Sub
End Class
