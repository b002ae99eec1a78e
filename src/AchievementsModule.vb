Module AchievementsModule

    Public Sub LoadAchievementsRawTextBox()
        Dim achFilePath As String

        ' The path is the game folder, then name, underscore, lower-cased server and
        ' "-Achievements.txt"; a character "Name" on server "Home" gives
        ' Name_home-Achievements.txt.
        achFilePath = EQFolderLocation & "\" & CharacterName(CharacterToShow) & "_" & LCase(CharacterServer(CharacterToShow)) & "-Achievements.txt"

        If System.IO.File.Exists(achFilePath) Then

            'change the achievements tab page name: charactername_server-achievements.txt - date modified
            Dim fi = My.Computer.FileSystem.GetFileInfo(achFilePath)
            MainForm.RawAchTabPage.Text = CharacterName(CharacterToShow) & "_" & LCase(CharacterServer(CharacterToShow)) & "-Achievements.txt " & fi.LastWriteTime

            ' Clearing before AddRange drops the previous character's lines. The else branch
            ' clears too, so a missing file leaves the loaders below with an empty list.
            AchievementsList.Clear()

            'load file data and put into list by lines
            AchievementsList.AddRange(System.IO.File.ReadAllLines(achFilePath))

            'load arraylist into rawach
            MainForm.RawAchTextBox.Text = String.Join(vbNewLine, AchievementsList.ToArray)

        Else
            MainForm.RawAchTextBox.Text = "The file " & achFilePath & " cannot be found."
            MainForm.RawAchTabPage.Text = CharacterName(CharacterToShow) & "_" & LCase(CharacterServer(CharacterToShow)) & "-Achievements.txt (not found)"
            AchievementsList.Clear()
        End If

    End Sub

    Public Sub LoadTreeViewAchievements()

        ' An empty list, as after a missing file, just empties the tree without showing the
        ' loading dialog.
        If AchievementsList.Count = 0 Then
            MainForm.AchievementsTreeView.Nodes.Clear()
        Else

            DialogLoading.Show()
            DialogLoading.LoadingProgressBar.Value = 10
            MainForm.AchievementsTreeView.BeginUpdate()
            MainForm.AchievementsTreeView.Nodes.Clear()
            DialogLoading.LoadingProgressBar.Value = 20

            Dim titletheme As String = "firstword"
            Dim titlecategory As String = "secondword"
            Dim pretitletheme As String = "prefirstword"
            Dim pretitlecategory As String = "presecondword"
            Dim firstnode As Boolean = False
            Dim nodecounter As Integer = 0
            Dim themenode As TreeNode = Nothing
            Dim categorynode As TreeNode = Nothing
            Dim achievementnode As TreeNode = Nothing
            Dim iconindex As Integer
            Dim detaillength As Integer
            Dim detailspace As String

            DialogLoading.LoadingProgressBar.Value = 30
            For counter As Integer = 0 To AchievementsList.Count - 1

                'identify text within | index | title level 0/1
                Dim idxtitle As String = AchievementsList(counter).Substring(0, 2)
                Dim idxtitle3 As String = AchievementsList(counter).Substring(0, 3)

                If idxtitle <> "C" & vbTab And idxtitle <> "I" & vbTab And idxtitle <> "L" & vbTab Then

                    'populating level 0 and level 1

                    Dim separatorPos As Integer = AchievementsList(counter).IndexOf(":")
                    titletheme = AchievementsList(counter).Substring(0, separatorPos)
                    ' The +2 skips the colon and the space after it, so "Theme: Category" gives
                    ' "Theme" and "Category".
                    titlecategory = AchievementsList(counter).Substring(separatorPos + 2)
                    separatorPos = 0

                    ' Comparing with the previous header's words lets consecutive headers that
                    ' share a theme or category reuse one node instead of adding a duplicate; node
                    ' keys are the trimmed names.
                    If titletheme <> pretitletheme Then
                        themenode = MainForm.AchievementsTreeView.Nodes.Add(titletheme.Trim, titletheme.Trim)
                        pretitletheme = titletheme
                        ' The new root needs a category node of its own, even one of the same name.
                        pretitlecategory = "presecondword"
                    End If

                    If titlecategory <> pretitlecategory Then
                        categorynode = themenode.Nodes.Add(titlecategory.Trim, titlecategory.Trim)
                        pretitlecategory = titlecategory
                    End If

                Else

                    'level 2 to x+1 DETAILS 

                    detaillength = Len(AchievementsList(counter).Substring(3))

                    If detaillength > 100 Then
                        detaillength = 100
                    End If
                    detailspace = Space(110 - detaillength)

                    'determine iconindex
                    Select Case idxtitle
                        Case "C" & vbTab

                            iconindex = 2
                        Case "I" & vbTab
                            iconindex = 3
                        Case "L" & vbTab
                            iconindex = 4
                    End Select

                    'logic to populate level 2 to x+1 - DETAILS
                    If idxtitle & vbTab = idxtitle3 Then
                        If firstnode = False Then
                            Dim objectivenode As TreeNode = achievementnode.Nodes.Add(AchievementsList(counter).Remove(0, 1).Trim, AchievementsList(counter).Remove(0, 1).Trim, iconindex)
                            objectivenode.SelectedImageIndex = objectivenode.ImageIndex
                        End If
                    Else
                        ' Needs a header line earlier in the file to have created categorynode.
                        achievementnode = categorynode.Nodes.Add(AchievementsList(counter).Remove(0, 1).Trim, AchievementsList(counter).Remove(0, 1).Trim, iconindex)
                        achievementnode.SelectedImageIndex = achievementnode.ImageIndex
                        firstnode = False
                        nodecounter = nodecounter + 1
                    End If
                End If

            Next
            MainForm.AchievementsTreeView.EndUpdate()
            DialogLoading.Close()
        End If

    End Sub

    ''' <summary>
    ''' Fills AchieveDataTable from AchievementsList, read as LoadTreeViewAchievements reads it: a
    ''' row for each achievement and each objective, with its path "Theme\Category\Achievement" or
    ''' "Theme\Category\Achievement\Objective", its name, and COMPLETED 1 for a "C" line, else 0.
    ''' </summary>
    Public Sub AchieveDataTableLoad()
        ' Theme, category and achievement carry over from line to line, so each row's path is
        ' built from the last header and achievement above it.
        Dim titletheme As String = ""
        Dim titlecategory As String = ""
        Dim achievement As String = ""

        AchieveDataTable.Clear()
        For Each AchieveLine As String In AchievementsList
            Dim idxtitle As String = AchieveLine.Substring(0, 2)

            If idxtitle <> "C" & vbTab And idxtitle <> "I" & vbTab And idxtitle <> "L" & vbTab Then
                Dim separatorPos As Integer = AchieveLine.IndexOf(":")
                titletheme = AchieveLine.Substring(0, separatorPos).Trim
                titlecategory = AchieveLine.Substring(separatorPos + 2).Trim
            Else
                Dim detail As String = AchieveLine.Remove(0, 1).Trim
                If idxtitle & vbTab = AchieveLine.Substring(0, 3) Then
                    AchieveDataTablePath = titletheme & "\" & titlecategory & "\" & achievement & "\" & detail
                Else
                    achievement = detail
                    AchieveDataTablePath = titletheme & "\" & titlecategory & "\" & achievement
                End If
                ' The values go in column order, so the table's first three columns must be the
                ' path, the name and the completion flag.
                AchieveDataTable.Rows.Add(AchieveDataTablePath, detail, If(idxtitle = "C" & vbTab, 1, 0))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts each theme, the first word of the paths, as a root node of the tree.
    ''' </summary>
    Public Sub InitialDynamicTree()
        MainForm.AchievementsTreeView.Nodes.Clear()
        For Each AchieveRow As DataRow In AchieveDataTable.Rows
            AchPathFirstWord = AchieveRow("PATH").ToString.Split("\"c)(0)
            ' Node keys equal the theme word, so ContainsKey keeps one root per theme, in order of
            ' first appearance.
            If Not MainForm.AchievementsTreeView.Nodes.ContainsKey(AchPathFirstWord) Then
                MainForm.AchievementsTreeView.Nodes.Add(AchPathFirstWord, AchPathFirstWord)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits a node path into NodeFirstWord, NodeSecondWord and NodeThirdWord, "" where missing.
    ''' </summary>
    Public Sub NodePathWords(path As String)
        ' Appending two backslashes guarantees at least three parts: "Theme" becomes Theme\\ and
        ' splits into Theme and two empty words, and "Theme\Cat" gives Theme, Cat and two empty
        ' words.
        Dim Words() As String = (path & "\\").Split("\"c)
        NodeFirstWord = Words(0)
        NodeSecondWord = Words(1)
        NodeThirdWord = Words(2)
    End Sub

    ''' <summary>
    ''' Adds under the selected node, once each, the next path word of every row whose path begins
    ''' with the node's words (NodePathWords has split them).
    ''' </summary>
    Public Sub LoadAchieveTreeChild()
        ' A node must be selected, with its path words already stored by NodePathWords. Depth is
        ' the index of the path word that names its children, which is 1, the category, under a
        ' root.
        Dim ParentNode As TreeNode = MainForm.AchievementsTreeView.SelectedNode
        Dim NodeWords() As String = {NodeFirstWord, NodeSecondWord, NodeThirdWord}
        Dim Depth As Integer = ParentNode.Level + 1

        ' NodeWords holds three words, so nodes at level 3 and deeper, the objectives, get no
        ' children.
        If Depth > NodeWords.Length Then Exit Sub
        For Each AchieveRow As DataRow In AchieveDataTable.Rows
            ' Three extra backslashes give at least four parts, so PathWords(Depth) exists for
            ' every depth up to 3. The AchPath word values left after the loop are those of the
            ' last row.
            Dim PathWords() As String = (AchieveRow("PATH").ToString & "\\\").Split("\"c)
            AchPathFirstWord = PathWords(0)
            AchPathSecondWord = PathWords(1)
            AchPathThirdWord = PathWords(2)
            AchPathFourthWord = PathWords(3)
            Dim ChildWord As String = PathWords(Depth)
            ' A row adds a child only if it has a word at this depth, its first Depth words equal
            ' the selected node's, and no child with that key exists yet. Expanding root Theme
            ' over rows Theme\Cat\A and Theme\Cat\B adds Cat once.
            If ChildWord <> "" AndAlso PathWords.Take(Depth).SequenceEqual(NodeWords.Take(Depth)) AndAlso Not ParentNode.Nodes.ContainsKey(ChildWord) Then
                ParentNode.Nodes.Add(ChildWord, ChildWord)
            End If
        Next
    End Sub

End Module
