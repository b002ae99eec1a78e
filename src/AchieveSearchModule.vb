''' <summary>
''' Highlights and lists each node in the achievements tree whose text contains the search box text,
''' ignoring case. SearchAchievements hides the tree and has FindRecursive walk from each root,
''' collecting hits into the shared matchedNodes list. It then paints each hit yellow, writes its
''' path to the results box and selects a node near the first hit, advancing the loading dialog's
''' progress bar as it goes. An empty search skips the walk, so node colours are left as they were.
''' </summary>
Module AchieveSearchModule
    Private matchedNodes As New List(Of TreeNode)

    Public Sub SearchAchievements()
        Dim countOccurrences As Integer = 0
        Dim previousMatch As String = ""
        Dim firstMatch As TreeNode = Nothing

        DialogLoading.Text = "Searching..."
        DialogLoading.Show()
        DialogLoading.LoadingProgressBar.Value = 20

        MainForm.AchievementsSearchResultsTextBox.Clear()
        MainForm.AchievementsTreeView.Visible = False

        matchedNodes.Clear()
        If Not String.IsNullOrEmpty(MainForm.AchievementsSearchTextBox.Text) Then
            MainForm.AchievementsTreeView.BeginUpdate()
            For Each currentNode As TreeNode In MainForm.AchievementsTreeView.Nodes
                FindRecursive(currentNode)
            Next
            MainForm.AchievementsTreeView.EndUpdate()
        End If

        DialogLoading.LoadingProgressBar.Value = 50
        For Each tvfound As TreeNode In matchedNodes
            tvfound.BackColor = Color.Yellow
            countOccurrences = countOccurrences + 1
            MainForm.AchievementsTreeView.SelectedNode = tvfound

            If countOccurrences = 1 Then
                firstMatch = MainForm.AchievementsTreeView.SelectedNode
            End If

            ' A matched child lands in matchedNodes twice in a row, once from its parent's loop
            ' and once from its own FindRecursive call. A path equal to the one just written is
            ' therefore skipped, and previousMatch is cleared for the next entry.
            If previousMatch = MainForm.AchievementsTreeView.SelectedNode.FullPath Then
                previousMatch = ""
            Else
                MainForm.AchievementsSearchResultsTextBox.Text += " • " & MainForm.AchievementsTreeView.SelectedNode.FullPath.Replace("\", " > ") & vbNewLine
                previousMatch = MainForm.AchievementsTreeView.SelectedNode.FullPath
            End If

        Next

        DialogLoading.LoadingProgressBar.Value = 70
        MainForm.AchievementsTreeView.Refresh()
        If countOccurrences = 0 Then
            MainForm.AchievementsSearchResultsTextBox.Text = "No match found for: " & MainForm.AchievementsSearchTextBox.Text

        Else
            ' When the first hit has a parent, such as the category above a matching achievement,
            ' the parent is selected; a matching root is selected itself.
            If firstMatch.Parent Is Nothing Then
                MainForm.AchievementsTreeView.SelectedNode = firstMatch
            Else
                MainForm.AchievementsTreeView.SelectedNode = firstMatch.Parent
            End If
        End If

        MainForm.AchievementsTreeView.Visible = True
        MainForm.AchievementsSearchTextBox.Select()
        DialogLoading.LoadingProgressBar.Value = 100
        DialogLoading.Close()
    End Sub

    Public Sub FindRecursive(treeNode As TreeNode)
        ' The colour is reset before the test so that only this search's hits end up yellow.
        treeNode.BackColor = Color.White
        Dim treeStr As String = LCase(treeNode.Text)
        Dim txtSearch As String = LCase(MainForm.AchievementsSearchTextBox.Text)

        If treeStr.Contains(txtSearch) Then
            matchedNodes.Add(treeNode)
        End If

        For Each tNode As TreeNode In treeNode.Nodes
            If LCase(tNode.Text).Contains(txtSearch) Then
                matchedNodes.Add(tNode)
            End If
            FindRecursive(tNode)
        Next

    End Sub


End Module
