' Event handlers for the character tabs of the main form, most of them driving the achievements
' tree view and its search box. Clicking a node can expand it from the data in place, passing the
' node's full path to NodePathWords and then loading children for a leaf. The tree is rebuilt only
' when the achievements tab is selected for a character other than the one it was last built for.
' A greyed "Search..." hint is cleared on a keypress and restored on losing focus. Other handlers
' toggle item ID columns and tab-specific controls, open the update check, and dispose the form's
' components.
Option Explicit On
Option Infer On


Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub AchievementsTreeView_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)

        ' Selecting the clicked node first makes SelectedNode refer to it, so the path read below
        ' belongs to the node under the pointer.
        AchievementsTreeView.SelectedNode = e.Node

        ' Path lookup and lazy child loading only run once TreeClickTest is True, which
        ' TestButton_Click sets.
        If TreeClickTest = True Then
            nodepath = AchievementsTreeView.SelectedNode.FullPath
            Call NodePathWords(nodepath)

            ' Only a node with no children yet gets children loaded, so a node that is already
            ' filled is not loaded a second time.
            If AchievementsTreeView.SelectedNode.Nodes.Count = 0 Then
                Call LoadAchieveTreeChild()
            End If
        End If

        e.Node.Toggle()

    End Sub

    Private Sub TreeViewCollapseButton_Click(sender As Object, e As EventArgs) Handles TreeViewCollapseButton.Click

        AchievementsTreeView.CollapseAll()

    End Sub


    Public Sub SearchAchievementsButton_Click(sender As Object, e As EventArgs) Handles SearchAchievementsButton.Click

        Call SearchAchievements()

    End Sub

    Private Sub TabControlCharacter1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlCharacter1.SelectedIndexChanged

        ' AchievementsCharacter records which character the tree was last built for, so returning
        ' to the tab for the same character skips the rebuild.
        If Me.TabControlCharacter1.SelectedTab Is AchievementsTabPage And AchievementsCharacter <> CharacterToShow Then
            AchievementsSearchTextBox.Select()

            LoadTreeViewAchievements()

            ' Recorded only after the load has run, so the cached character always matches the
            ' tree's contents.
            AchievementsCharacter = CharacterToShow

        End If


    End Sub
    Private Sub AchievementsSearchTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles AchievementsSearchTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SearchAchievements()
        End If
    End Sub
    Public Sub ClearAchieveSearchButton_Click(sender As Object, e As EventArgs) Handles ClearAchieveSearchButton.Click
        ' The dialog is shown without blocking, so the steps below run while it is open; its
        ' progress values are fixed steps, not measured work.
        DialogLoading.Text = "Clearing search..."
        DialogLoading.Show()
        DialogLoading.LoadingProgressBar.Value = 20

        DialogLoading.LoadingProgressBar.Value = 30

        ' Rebuilding the tree drops the filtering left by the last search before both search boxes
        ' are emptied.
        Call LoadTreeViewAchievements()
        DialogLoading.LoadingProgressBar.Value = 40

        AchievementsSearchResultsTextBox.Clear()
        DialogLoading.LoadingProgressBar.Value = 60

        AchievementsSearchTextBox.Clear()
        DialogLoading.LoadingProgressBar.Value = 80

        AchievementsSearchTextBox.Select()
        DialogLoading.LoadingProgressBar.Value = 100

        DialogLoading.Close()

    End Sub


    Private Sub ToolStrip1_Click(sender As Object, e As EventArgs) Handles ToolStrip1.Click


        AchievementsSearchResultsTextBox.Clear()
        AchievementsSearchTextBox.Clear()

    End Sub


    Private Sub Check4UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Check4UpdateToolStripMenuItem.Click
        ShowCheckforUpdateForm = True

        GetCurrentVersion()
    End Sub

    Private Sub ShowHideIDButton_Click(sender As Object, e As EventArgs) Handles ShowHideIDButton.Click
        ' The button's own caption holds the toggle state, so both captions set below must match
        ' this literal exactly or every click takes the hide branch.
        If ShowHideIDButton.Text = "Show Item IDs" Then
            DataGridViewTextBoxColumn11.Visible = True
            DataGridViewTextBoxColumn13.Visible = True
            DataGridViewTextBoxColumn15.Visible = True
            DataGridViewTextBoxColumn17.Visible = True

            ColumnSlot4ID.Visible = True
            ColumnSlot5ID.Visible = True
            ColumnSlot6ID.Visible = True
            ShowHideIDButton.Text = "Hide Item IDs"

        Else
            DataGridViewTextBoxColumn11.Visible = False
            DataGridViewTextBoxColumn13.Visible = False
            DataGridViewTextBoxColumn15.Visible = False
            DataGridViewTextBoxColumn17.Visible = False

            ColumnSlot4ID.Visible = False
            ColumnSlot5ID.Visible = False
            ColumnSlot6ID.Visible = False
            ShowHideIDButton.Text = "Show Item IDs"
        End If
    End Sub

    Private Sub TabControlCharacter1_Click(sender As Object, e As EventArgs) Handles TabControlCharacter1.Click

        ' The item ID button and the URL choices are shown only while the worn items tab is
        ' selected.
        If Me.TabControlCharacter1.SelectedTab Is C1WornTabPage Then
            ShowHideIDButton.Visible = True
            URLChoiceGroupBox.Visible = True
        Else
            ShowHideIDButton.Visible = False
            URLChoiceGroupBox.Visible = False
        End If
    End Sub

    Private Sub TestButton_Click(sender As Object, e As EventArgs) Handles TestButton.Click

        ' Turns on the path lookup and lazy child loading in the node click handler before the
        ' tree is built.
        TreeClickTest = True
        AchieveDataTableLoad()

        Dim test_enable As Boolean = False

        If test_enable = True Then

            Dim PathListString As String = ""

            For AchieveCount As Integer = 0 To AchieveDataTable.Rows.Count - 1 Step 1

                PathListString = PathListString & AchieveDataTable.Rows(AchieveCount)("PATH").ToString & vbNewLine
            Next
            My.Computer.FileSystem.WriteAllText("C:\Users\Pelralio\achieve datatabe path.txt", PathListString, True)

        End If


        Call InitialDynamicTree()


        MessageBox.Show("End Call InitialDynamicTree")
    End Sub

    Private Sub AchievementsSearchTextBox_KeyDownClearsHint(sender As Object, e As EventArgs) Handles AchievementsSearchTextBox.KeyDown
        ' Trim lets the hint be cleared even if surrounding spaces were added to it.
        If Trim(AchievementsSearchTextBox.Text) = "Search..." Then
            AchievementsSearchTextBox.Text = ""
            AchievementsSearchTextBox.ForeColor = Color.Black
        End If
    End Sub

    Private Sub AchievementsSearchTextBox_LostFocus(sender As Object, e As EventArgs) Handles AchievementsSearchTextBox.LostFocus
        ' An empty or all-space box gets the grey hint back, so the prompt reappears whenever the
        ' user leaves the box blank.
        If Trim(AchievementsSearchTextBox.Text) = "" Then
            AchievementsSearchTextBox.Text = "Search..."
            AchievementsSearchTextBox.ForeColor = Color.Gray
        End If
    End Sub


    Private Sub AchievementsTreeView_MouseDown(sender As Object, e As MouseEventArgs) Handles AchievementsTreeView.MouseDown

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

                '  Toggle the node at the pointer location
                Dim ClickedNode As TreeNode = AchievementsTreeView.GetNodeAt(e.X, e.Y)
                ' GetNodeAt returns Nothing when the click lands on empty space below the last
                ' node.
                If ClickedNode IsNot Nothing Then
                    ClickedNode.Toggle()
                End If

        End Select

    End Sub

    Private Sub ChangeLogToolstripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeLogToolStripMenuItem.Click
        Process.Start("https://docs.example/changelog")
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit dispose, not during finalization, and the
            ' Finally block makes sure the base form is disposed even if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
