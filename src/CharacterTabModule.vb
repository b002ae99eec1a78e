''' <summary>
''' A character's page: the worn items grid, the raw inventory and real estate files, and the
''' achievements.
''' </summary>
Module CharacterTabModule

    ''' <summary>
    ''' Shows the page of character CharacterToShow, which the toolbar button has just set.
    ''' </summary>
    Public Sub CharacterTabClicked()
        MainForm.TabControlInventory.SelectedTab = MainForm.C1TabPage
        MainForm.C1TabPage.Text = CharacterName(CharacterToShow)
        MainForm.TabControlCharacter1.Visible = True
        MainForm.CharacterNameLabel.Text = CharacterName(CharacterToShow)

        ' The All Items controls belong to the All Items tab only.
        MainForm.LabelNumberOfRows.Visible = False
        MainForm.LabelNumberOfItems.Visible = False
        MainForm.CheckBoxExactMatch.Visible = False
        MainForm.FilterByCharButton.Visible = False
        MainForm.LabelFilterState.Visible = False

        ' As on a tab click, the ID button and the URL choices are shown on the Worn tab only.
        MainForm.ShowHideIDButton.Visible = MainForm.TabControlCharacter1.SelectedTab Is MainForm.C1WornTabPage
        MainForm.URLChoiceGroupBox.Visible = MainForm.ShowHideIDButton.Visible

        LoadWornDataGridView()
        LoadRawTextBox("-Inventory.txt", MainForm.CharacterInventoryTextBox, MainForm.C1RawInvTabPage)
        LoadRawTextBox("-RealEstate.txt", MainForm.RETextBox, MainForm.C1RawRETabPage)
        LoadAchievementsRawTextBox()

        ' On any other tab the tree is built when the Achievements tab is next selected.
        If MainForm.TabControlCharacter1.SelectedTab Is MainForm.AchievementsTabPage Then
            LoadTreeViewAchievements()
            AchievementsCharacter = CharacterToShow
        End If
    End Sub

    ''' <summary>
    ''' Shows one of the character's files in its raw tab, the tab named after the file and its
    ''' date, as LoadAchievementsRawTextBox does for the achievements file.
    ''' </summary>
    Private Sub LoadRawTextBox(FileEnd As String, RawTextBox As TextBox, RawTabPage As TabPage)
        Dim FileName As String = CharacterName(CharacterToShow) & "_" & LCase(CharacterServer(CharacterToShow)) & FileEnd
        Dim FilePath As String = EQFolderLocation & "\" & FileName

        If System.IO.File.Exists(FilePath) Then
            RawTabPage.Text = FileName & " " & My.Computer.FileSystem.GetFileInfo(FilePath).LastWriteTime
            RawTextBox.Text = String.Join(vbNewLine, System.IO.File.ReadAllLines(FilePath))
        Else
            RawTextBox.Text = "The file " & FilePath & " cannot be found."
            RawTabPage.Text = FileName & " (not found)"
        End If
    End Sub

    ''' <summary>
    ''' Fills the worn grid from the inventory file: a row for each worn slot, the lines before the
    ''' first "General" location. A "&lt;slot&gt;-SlotN" line puts augment N on its slot's row.
    ''' </summary>
    Private Sub LoadWornDataGridView()
        Dim FilePath As String = EQFolderLocation & "\" & CharacterName(CharacterToShow) & "_" & LCase(CharacterServer(CharacterToShow)) & "-Inventory.txt"
        ' The name and ID columns of augments 1 to 6, as the link and Show Item IDs handlers read them.
        Dim AugNameColumns() As String = {"DataGridViewTextBoxColumn12", "DataGridViewTextBoxColumn14", "DataGridViewTextBoxColumn16", "ColumnSlot4Augmentation", "ColumnSlot5Augmentation", "ColumnSlot6Augmentation"}
        Dim AugIDColumns() As String = {"DataGridViewTextBoxColumn13", "DataGridViewTextBoxColumn15", "DataGridViewTextBoxColumn17", "ColumnSlot4ID", "ColumnSlot5ID", "ColumnSlot6ID"}
        Dim SlotRow As DataGridViewRow = Nothing

        MainForm.WornDataGridView.Rows.Clear()
        If Not System.IO.File.Exists(FilePath) Then Exit Sub

        For Each Line As String In System.IO.File.ReadAllLines(FilePath)
            Dim FieldsArray() As String = Line.Split(CChar(vbTab))
            If FieldsArray(0).StartsWith("General") Then Exit For
            Dim AugPosition As Integer = FieldsArray(0).IndexOf("-Slot")

            If FieldsArray(0) = "Location" Then
                ' The header line
            ElseIf AugPosition > 0 AndAlso SlotRow IsNot Nothing Then
                Dim AugNumber As Integer = CInt(FieldsArray(0).Substring(AugPosition + 5))
                SlotRow.Cells(AugNameColumns(AugNumber - 1)).Value = FieldsArray(1)
                SlotRow.Cells(AugIDColumns(AugNumber - 1)).Value = FieldsArray(2)
            Else
                SlotRow = MainForm.WornDataGridView.Rows(MainForm.WornDataGridView.Rows.Add())
                SlotRow.Cells("DataGridViewTextBoxColumn7").Value = FieldsArray(0)
                SlotRow.Cells("DataGridViewTextBoxColumn9").Value = FieldsArray(1)
                SlotRow.Cells("DataGridViewTextBoxColumn11").Value = FieldsArray(2)
            End If
        Next
    End Sub

End Module
