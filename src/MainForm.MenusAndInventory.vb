' Partial MainForm code that handles the menu commands, the item-link clicks in the inventory
' grids, and switching the inventory view between one character and the combined all-items list. A
' link click reads an item ID from a neighbouring cell at a fixed column offset and opens the
' matching Lucy or Magelo item page through the shell. The character toolbar buttons and the All
' Items button share ClearButtons, which removes every selection marker before the clicked control
' is marked. A character button then passes its number through CharacterToShow to
' CharacterTabClicked. The search box drives SearchAndFilter through its TextChanged event, and
' the exact-match checkbox and the search-clear button work by changing that text so the filter
' runs again.
Option Strict On
Imports System.Data.OleDb
Imports System.IO

Partial Public Class MainForm
    Inherits Form

    Private Sub SetEverQuestFolderLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetEverQuestFolderLocationToolStripMenuItem.Click
        ' The wizard text ends with the folder currently stored in My.Settings, so the user sees
        ' the value they are about to replace.
        SetupWizardDialog1.LabelSetupWizard1Label2.Text = "Use this window to change the setting of the folder for your EverQuest output files.  By default this is your EverQuest folder." & vbCrLf _
            & vbCrLf _
            & "Current output file folder: " & My.Settings.EQFolderLocation
        ' The same wizard dialog serves this menu command, so its cancel button caption is set
        ' here each time before use.
        SetupWizardDialog1.ButtonCancel.Text = "Cancel"
        ' The flag is raised before the call, so CheckEQFolderLocationConfig already sees it set
        ' when it runs.
        EQOutputfileLocationChanged = True
        CheckEQFolderLocationConfig()
    End Sub

    Private Sub HelpAboutToolstripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog is modal, so the main form waits until the about box closes.
        AboutBox.ShowDialog()
    End Sub

    Private Sub AddEditCharactersToolstripMenuItem_Click(sender As Object, e As EventArgs) Handles AddEditCharactersToolStripMenuItem.Click
        ' This is modal, so the main form is blocked while characters are added or edited.
        CharacterForm.ShowDialog()
    End Sub

    Private Sub DataGridViewAllItems_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewAllItems.CellContentClick

        ' Header clicks have RowIndex -1 and are skipped. The Lucy button's item ID sits nine
        ' columns to its right and the Magelo button's sits eight to its right. For example, with
        ' Link_Button at index 2 and MageloButton at 3, both read column 11.
        If e.ColumnIndex = DataGridViewAllItems.Columns("Link_Button").Index And Not e.RowIndex = -1 Then
            Dim celllucyValue As String
            ' Option Strict requires the explicit CStr, because Cell.Value is typed as Object.
            celllucyValue = CStr(DataGridViewAllItems.Rows(e.RowIndex).Cells(e.ColumnIndex + 9).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            ' Passing a URL string to Process.Start hands it to the shell, which opens it in the
            ' default browser.
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = DataGridViewAllItems.Columns("MageloButton").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(DataGridViewAllItems.Rows(e.RowIndex).Cells(e.ColumnIndex + 8).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If
    End Sub
    Private Sub SetupHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupHelpToolStripMenuItem.Click
        ' Show is modeless, so the help window can stay open while the main form is used.
        DialogSetupHelp.Show()
    End Sub

    Private Sub ReloadoutputFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadoutputFilesToolStripMenuItem.Click
        ' Output files are reloaded by restarting the whole process, so any state held only in
        ' this form is lost.
        Application.Restart()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenseToolStripMenuItem.Click
        ' Modeless, like the setup help window.
        LicenseForm.Show()
    End Sub

    ''' <summary>
    ''' First-character columns have separate link columns per site. A Lucy link reads the ID one
    ''' column to its left and a Magelo link two to its left, so each slot is laid out as ID, Lucy
    ''' link, Magelo link; with the ID at 4, a Lucy link at 5 and a Magelo link at 6 both read
    ''' column 4. Second-character columns have one clickable column per slot, the ID is read one
    ''' column to its right, and the radio buttons pick the site.
    ''' </summary>
    Private Sub WornDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles WornDataGridView.CellContentClick

        ' These are separate If blocks, not ElseIf, so every test runs on each click. Each named
        ' column has its own index, so only the block for the clicked column opens a page.
        If e.ColumnIndex = WornDataGridView.Columns("C1LucyItemLink").Index And Not e.RowIndex = -1 Then                 'Player 1 Main Inv
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1WornMageloItemLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' Same layout as the main-inventory pair: Lucy link one column right of the ID, Magelo
        ' link two columns right.
        If e.ColumnIndex = WornDataGridView.Columns("C1Slot1LucyLink").Index And Not e.RowIndex = -1 Then              'Player 1 Slot 1
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1WornMageloSlot1Link").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' Second slot, same ID-Lucy-Magelo column order.
        If e.ColumnIndex = WornDataGridView.Columns("C1Slot2LucyLink").Index And Not e.RowIndex = -1 Then               'Player 1 Slot 2
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1Slot2MageloLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' The Aug3 to Aug6 columns carry slots 3 to 6 and keep the same offsets of -1 and -2.
        If e.ColumnIndex = WornDataGridView.Columns("C1Aug3LucyLink").Index And Not e.RowIndex = -1 Then                'Player 1 Slot 3
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1Aug3MageloLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        If e.ColumnIndex = WornDataGridView.Columns("C1Aug4LucyLink").Index And Not e.RowIndex = -1 Then                'Player 1 Slot 4
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1Aug4MageloLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        If e.ColumnIndex = WornDataGridView.Columns("C1Aug5LucyLink").Index And Not e.RowIndex = -1 Then               'Player 1 Slot 5
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1Aug5MageloLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        If e.ColumnIndex = WornDataGridView.Columns("C1Aug6LucyLink").Index And Not e.RowIndex = -1 Then               'Player 1 Slot 6
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("C1Aug6MageloLink").Index And Not e.RowIndex = -1 Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex - 2).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' From here the clicked column is the same for both sites, and only the radio buttons
        ' differ. With ItemLucyRadioButton checked the Lucy page opens; with ItemMageloRadioButton
        ' checked the Magelo page opens. If neither is checked, nothing opens.
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn9").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 1
            Dim celllucyValue As String
            ' The ID is one column to the right. For example, a click in column 20 reads column
            ' 21.
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        ' Same column test as the Lucy block above; the Magelo radio button alone picks this
        ' branch.
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn9").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' The second slot for the second character follows the same +1 rule and radio choice.
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn12").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 2
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn12").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' The third slot follows the same pattern.
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn14").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 3
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn14").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' The fourth slot follows the same pattern.
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn16").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 4
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("DataGridViewTextBoxColumn16").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' The ColumnSlotNAugmentation columns carry the remaining three slots with the same +1
        ' offset and radio choice.
        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot4Augmentation").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 5
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot4Augmentation").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot5Augmentation").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 6
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot5Augmentation").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

        ' This is the last slot pair; after it the handler simply returns when the click matched
        ' none of the columns.
        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot6Augmentation").Index And Not e.RowIndex = -1 And ItemLucyRadioButton.Checked = True Then               'Player 2 Slot 7
            Dim celllucyValue As String
            celllucyValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            celllucyValue = "https://lucy.allakhazam.com/item.html?id=" & celllucyValue
            Process.Start(celllucyValue)
        End If
        If e.ColumnIndex = WornDataGridView.Columns("ColumnSlot6Augmentation").Index And Not e.RowIndex = -1 And ItemMageloRadioButton.Checked = True Then
            Dim cellmageloValue As String
            cellmageloValue = CStr(WornDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Value)
            cellmageloValue = "https://eq.magelo.com/item/" & cellmageloValue
            Process.Start(cellmageloValue)
        End If

    End Sub

    Private Sub TextBoxSearch_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearch.TextChanged
        ' Every text change reruns the filter, including the changes made in code by
        ' ButtonSearch_Click, ButtonAllItems_Click and CheckBoxExactMatch_CheckedChanged.
        ' TextChanged does not fire when the text is set to the value it already has.
        SearchAndFilter()
    End Sub

    Private Sub TabControlInventory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlInventory.SelectedIndexChanged

        ' The search box and its button are only meaningful for the combined list, so they are
        ' shown only on that tab. Select moves focus into the box so typing goes straight into the
        ' search.
        If TabControlInventory.SelectedTab Is AllItemsTabPage Then
            ButtonSearch.Visible = True
            TextBoxSearch.Visible = True
            TextBoxSearch.Select()
        Else
            ButtonSearch.Visible = False
            TextBoxSearch.Visible = False
        End If

    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        ' Clearing the text raises TextChanged and reruns SearchAndFilter, unless the box was
        ' already empty.
        TextBoxSearch.Text = ""
        ' If the box was checked, unchecking it raises CheckedChanged. That handler then pads and
        ' trims the now-empty text (blank, then a space, then blank), so the filter runs twice
        ' more.
        CheckBoxExactMatch.Checked = False
        ' Both counters go back to the unfiltered totals. The "#,##0" format adds group
        ' separators, so 12345 shows as "12,345" with the culture's separator.
        LabelNumberOfRows.Text = "Rows: " & Format(DataSet1.Items.Count, "#,##0")
        LabelNumberOfItems.Text = "Items: " & Format(TotalNumberOfItems, "#,##0")
        ' The button is disabled and drawn flat with the plain glyph. Nothing in this file enables
        ' it again.
        ButtonSearch.Enabled = False
        ButtonSearch.FlatStyle = FlatStyle.Flat
        ButtonSearch.Image = My.Resources.search_glyph
        TextBoxSearch.Select()
    End Sub

    Private Sub ToolStripButtonCharacter1_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter1.Click
        ' Each character button clears all selection markers first, so only one button is ever
        ' shown checked and bold.
        ClearButtons()
        ToolStripButtonCharacter1.Checked = True
        ' The bold font is built from button 1's font, which ClearButtons has just set to regular.
        ToolStripButtonCharacter1.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        ' The number is stored before the call, so CharacterTabClicked runs with the newly chosen
        ' character. The fourteen buttons map to the values 1 to 14.
        CharacterToShow = 1
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter2_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter2.Click
        ClearButtons()
        ToolStripButtonCharacter2.Checked = True
        ' Like every later button, this one takes its bold font from button 1's font rather than
        ' its own. All buttons therefore keep one typeface and size.
        ToolStripButtonCharacter2.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 2
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter3_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter3.Click
        ClearButtons()
        ToolStripButtonCharacter3.Checked = True
        ToolStripButtonCharacter3.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 3
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter4_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter4.Click
        ClearButtons()
        ToolStripButtonCharacter4.Checked = True
        ToolStripButtonCharacter4.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 4
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter5_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter5.Click
        ClearButtons()
        ToolStripButtonCharacter5.Checked = True
        ToolStripButtonCharacter5.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 5
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter6_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter6.Click
        ClearButtons()
        ToolStripButtonCharacter6.Checked = True
        ToolStripButtonCharacter6.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 6
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter7_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter7.Click
        ClearButtons()
        ToolStripButtonCharacter7.Checked = True
        ToolStripButtonCharacter7.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 7
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter8_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter8.Click
        ClearButtons()
        ToolStripButtonCharacter8.Checked = True
        ToolStripButtonCharacter8.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 8
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter9_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter9.Click
        ClearButtons()
        ToolStripButtonCharacter9.Checked = True
        ToolStripButtonCharacter9.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 9
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter10_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter10.Click
        ClearButtons()
        ToolStripButtonCharacter10.Checked = True
        ToolStripButtonCharacter10.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 10
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter11_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter11.Click
        ClearButtons()
        ToolStripButtonCharacter11.Checked = True
        ToolStripButtonCharacter11.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 11
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter12_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter12.Click
        ClearButtons()
        ToolStripButtonCharacter12.Checked = True
        ToolStripButtonCharacter12.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 12
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter13_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter13.Click
        ClearButtons()
        ToolStripButtonCharacter13.Checked = True
        ToolStripButtonCharacter13.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 13
        CharacterTabClicked()
    End Sub

    Private Sub ToolStripButtonCharacter14_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCharacter14.Click
        ClearButtons()
        ToolStripButtonCharacter14.Checked = True
        ToolStripButtonCharacter14.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Bold)
        CharacterToShow = 14
        CharacterTabClicked()
    End Sub

    Private Sub ButtonAllItems_Click(sender As Object, e As EventArgs) Handles ButtonAllItems.Click
        ' With no characters set there is nothing to list, so the handler only shows the error
        ' below.
        If TotalNumberOfCharacters > 0 Then
            ' The loading dialog is modeless, and its bar is set to fixed milestones between the
            ' steps. The values mark stages of this handler and do not measure work.
            DialogLoading.Show()
            DialogLoading.LoadingProgressBar.Value = 0
            ClearButtons()
            ' Clearing the search before unchecking exact match means the combined list is
            ' filtered only by the blank text.
            TextBoxSearch.Text = ""
            TextBoxSearch.Select()
            CheckBoxExactMatch.Checked = False
            DialogLoading.LoadingProgressBar.Value = 30
            ' ClearButtons has just reset this button to standard, and it is now styled flat and
            ' bold to mark it as selected.
            ButtonAllItems.FlatStyle = FlatStyle.Flat
            ButtonAllItems.Font = New Font(ButtonAllItems.Font, FontStyle.Bold)
            DialogLoading.LoadingProgressBar.Value = 50
            ' The URL choice and ID toggle are hidden for this view, and the row and item counters
            ' are shown instead.
            URLChoiceGroupBox.Visible = False
            ShowHideIDButton.Visible = False
            ' Same unfiltered totals and formatting as in ButtonSearch_Click.
            LabelNumberOfRows.Text = "Rows: " & Format(DataSet1.Items.Count, "#,##0")
            DialogLoading.LoadingProgressBar.Value = 60
            LabelNumberOfItems.Text = "Items: " & Format(TotalNumberOfItems, "#,##0")
            LabelNumberOfRows.Visible = True
            LabelNumberOfItems.Visible = True
            CheckBoxExactMatch.Visible = True
            DialogLoading.LoadingProgressBar.Value = 70
            ' Switching to the tab raises SelectedIndexChanged, which shows the search box and
            ' button.
            TabControlInventory.SelectedTab = AllItemsTabPage
            DialogLoading.LoadingProgressBar.Value = 90
            ' This assumes the grid has at least one row, since row 0 is both scrolled to and made
            ' the current cell.
            DataGridViewAllItems.FirstDisplayedScrollingRowIndex = 0
            ' Selection is cleared first, so after the next line only the top-left cell is
            ' current.
            DataGridViewAllItems.ClearSelection()
            DataGridViewAllItems.CurrentCell = DataGridViewAllItems.Rows(0).Cells(0)
            DialogLoading.LoadingProgressBar.Value = 100
            ' The loading dialog closes before the filter form is reset, so that reset is not
            ' covered by the progress display.
            DialogLoading.Close()
            FilterByCharButton.Visible = True

            ' Every character in the filter list is ticked. With an empty list the loop runs zero
            ' times.
            For i As Integer = 0 To AllItemsFilterForm.CheckedListBoxCharFilter.Items.Count - 1 Step 1
                AllItemsFilterForm.CheckedListBoxCharFilter.SetItemChecked(i, True)
            Next

            ' All five source checkboxes are ticked as well, so the combined list starts with
            ' every filter option on.
            AllItemsFilterForm.CheckBoxInventoryFilter.Checked = True
            AllItemsFilterForm.CheckBoxREFilter.Checked = True
            AllItemsFilterForm.CheckBoxSharedBank.Checked = True
            AllItemsFilterForm.CheckBoxDragonsHoard.Checked = True
            AllItemsFilterForm.CheckBoxTradeskillDepot.Checked = True

            LabelFilterState.Visible = True
        Else
            ' This is the only effect when no characters exist; none of the controls above are
            ' touched.
            MessageBox.Show("No characters have been set, therefore there are no items to show.", "No Characters Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Resets all fourteen character buttons and the All Items button to the unselected look. Each
    ''' selection handler calls it before marking its own control.
    ''' </summary>
    Private Sub ClearButtons()
        ToolStripButtonCharacter1.Checked = False
        ToolStripButtonCharacter2.Checked = False
        ToolStripButtonCharacter3.Checked = False
        ToolStripButtonCharacter4.Checked = False
        ToolStripButtonCharacter5.Checked = False
        ToolStripButtonCharacter6.Checked = False
        ToolStripButtonCharacter7.Checked = False
        ToolStripButtonCharacter8.Checked = False
        ToolStripButtonCharacter9.Checked = False
        ToolStripButtonCharacter10.Checked = False
        ToolStripButtonCharacter11.Checked = False
        ToolStripButtonCharacter12.Checked = False
        ToolStripButtonCharacter13.Checked = False
        ToolStripButtonCharacter14.Checked = False
        ' Button 1 is made regular first. The remaining thirteen fonts are then built from that
        ' already-regular font.
        ToolStripButtonCharacter1.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter2.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter3.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter4.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter5.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter6.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter7.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter8.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter9.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter10.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter11.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter12.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter13.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ToolStripButtonCharacter14.Font = New Font(ToolStripButtonCharacter1.Font, FontStyle.Regular)
        ' The All Items button is unmarked too, so choosing a character removes its selected look.
        ' ButtonAllItems_Click restores that look after calling this.
        ButtonAllItems.FlatStyle = FlatStyle.Standard
        ButtonAllItems.Font = New Font(ButtonAllItems.Font, FontStyle.Regular)
        ' AchievementsCharacter is set to 999 on every selection change.
        AchievementsCharacter = 999
    End Sub


    Private Sub ExportImportSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportImportSettingsToolStripMenuItem.Click
        ' The export button is made visible before the dialog opens, because ShowDialog blocks
        ' until the form closes.
        ExportImportForm.ButtonExportSettings.Visible = True
        ExportImportForm.ShowDialog()
    End Sub

    Private Sub CheckBoxExactMatch_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxExactMatch.CheckedChanged
        ' TextChanged only fires when the value differs. Appending a space and then trimming
        ' forces two real changes, so SearchAndFilter reruns with the new exact-match setting. For
        ' example, "sword" becomes "sword " and then "sword" again. Trim also drops any leading or
        ' trailing spaces the user typed.
        TextBoxSearch.Text = TextBoxSearch.Text & " "
        TextBoxSearch.Text = Trim(TextBoxSearch.Text)
        TextBoxSearch.Select()
        ' After the text is rewritten, the caret is placed at its end, so typing continues after
        ' the last character.
        TextBoxSearch.SelectionStart = Len(TextBoxSearch.Text)
    End Sub

    Private Sub FilterByCharButton_Click(sender As Object, e As EventArgs) Handles FilterByCharButton.Click
        ' Focus goes back to the search box before the modal filter form opens, so it is the
        ' focused control when the form closes.
        TextBoxSearch.Focus()
        AllItemsFilterForm.ShowDialog()
    End Sub

    Private Sub MainForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If TabControlInventory.SelectedTab Is AllItemsTabPage Then
            ' Keys.Next is the Page Down key. Either Down or Page Down moves focus from the search
            ' box into the grid, but only on the all-items tab.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Then
                DataGridViewAllItems.Select()
            End If
        End If
    End Sub
End Class
