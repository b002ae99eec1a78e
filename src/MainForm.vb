Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents AchieveSearchGroupBox As GroupBox
    Friend WithEvents TreeViewCollapseButton As Button
    Friend WithEvents ClearAchieveSearchButton As Button
    Friend WithEvents CharacterNameLabel As Label
    Friend WithEvents SearchAchievementsButton As Button
    Friend WithEvents AchTreeExConLabel As Label
    Friend WithEvents AchNWTableLayoutPanel As TableLayoutPanel
    Friend WithEvents AchievementsSearchTextBox As TextBox
    Friend WithEvents ChangeLogToolStripMenuItem As ToolStripMenuItem
#End Region
#Region "Procedures"

    Public Sub New()
        ' The form's double buffering is switched on before InitializeComponent, so it is already
        ' in effect when the child controls are created and first drawn.
        DoubleBuffered = True
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ' The MainForm_Load handles initialization of things that need to be done when the Form_Load
    ' stage is complete
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Hides my purposeful "placeholder" test button used during testing
        TestButton.Visible = False

        ' Makes DataGridView controls DoubleBuffered for Worn and All Items Grids
        WornDataGridView.DoubleBuffered(True)
        ' DataGridView keeps its DoubleBuffered property protected, so this is a method call
        ' rather than a property setting. Both grids can hold many rows and would flicker while
        ' scrolling without it.
        DataGridViewAllItems.DoubleBuffered(True)

        ' Keeps track of EQIR version for troubleshooting
        My.Settings.EQIRVersion = My.Application.Info.Version.ToString

        'Sets the app icon in the title bar
        Me.Icon = My.Resources.eqir

        'Set Character Tab button text
        Me.ToolStripButtonCharacter1.Text = "<no characters found>"

        ' Checks to see that a folder location has been set and alerts user if not
        Call StartupModule.CheckFolderSet() 'new module due to upgrade from VS2008

        ' Checks to see if character information files are present
        Call StartupModule.CheckCharacterSet() 'new module due to upgrade from VS2008

        ' Shows the setup helper dialog if ShowSetupHelp is checked in settings
        If My.Settings.ShowSetupHelp = True Then
            ' DialogSetupHelp is reached through its default instance. The checkbox is ticked so
            ' that it matches the ShowSetupHelp setting that caused the dialog to appear.
            DialogSetupHelp.ShowSetupHelpCheckBox.CheckState = CheckState.Checked
            ' Show is modeless, so Load carries on and the main form stays usable while the helper
            ' is open.
            DialogSetupHelp.Show()
        End If

        ' Checks for newer EQIR version if CheckForUpdate is checked in settings
        If My.Settings.CheckForUpdate = True Then
            ' The version check only runs when CheckForUpdate is set. It is called from Load, so
            ' it happens every time the form starts.
            Call CheckforUpdateModule.GetCurrentVersion() 'new module due to upgrade from VS2008
        End If

        ' Create Achievement datatable columns 
        PublicDimModule.AchieveDataTable.Columns.Add("PATH", GetType(String))
        ' AchieveDataTable lives in a module, not in this form, so these columns exist once for
        ' the whole program. If Load ran again on the same table, Columns.Add would throw because
        ' the names are already taken.
        PublicDimModule.AchieveDataTable.Columns.Add("NAME", GetType(String))
        ' COMPLETED is typed Integer, so any value stored in it must convert to an Integer or the
        ' row assignment fails.
        PublicDimModule.AchieveDataTable.Columns.Add("COMPLETED", GetType(Integer))

        ' Sets inital appearence for searchtextbox on char achievement tab
        AchievementsSearchTextBox.Text = "Search..."
        ' Gray text marks "Search..." as a hint rather than typed input. It is still the box's
        ' real Text until something replaces it.
        AchievementsSearchTextBox.ForeColor = Color.Gray

        ' Hides until sort worn turned on
        WornDataGridView.AdvancedCellBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
    End Sub

    ' Closes form
    Private Sub MenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuitemExit.Click
        ' Close raises FormClosing, so the tree view is cleared on this path as well as when the
        ' title-bar close button is used.
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs for every close path. It never sets e.Cancel, so closing always goes ahead.
    ''' </summary>
    Private Sub MainForm_Closing(Sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clears Achievement Treeview
        AchievementsTreeView.Nodes.Clear()
    End Sub

#End Region
End Class
