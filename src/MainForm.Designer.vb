Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        MenuStrip1 = New System.Windows.Forms.MenuStrip()
        FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        menuitemExit = New System.Windows.Forms.ToolStripMenuItem()
        ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        SetEverQuestFolderLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        AddEditCharactersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ExportImportSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ReloadoutputFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        SetupHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ChangeLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Check4UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        OpenFileDialogIRE = New System.Windows.Forms.OpenFileDialog()
        OpenFileDialogSetEQFolder = New System.Windows.Forms.OpenFileDialog()
        EQFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        TabControlInventory = New System.Windows.Forms.TabControl()
        C1TabPage = New System.Windows.Forms.TabPage()
        TabControlCharacter1 = New System.Windows.Forms.TabControl()
        C1WornTabPage = New System.Windows.Forms.TabPage()
        WornDataGridView = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1LucyItemLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1WornMageloItemLink = New System.Windows.Forms.DataGridViewButtonColumn()
        DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Slot1LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1WornMageloSlot1Link = New System.Windows.Forms.DataGridViewButtonColumn()
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Slot2LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1Slot2MageloLink = New System.Windows.Forms.DataGridViewButtonColumn()
        DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Aug3LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1Aug3MageloLink = New System.Windows.Forms.DataGridViewButtonColumn()
        ColumnSlot4Augmentation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColumnSlot4ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Aug4LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1Aug4MageloLink = New System.Windows.Forms.DataGridViewButtonColumn()
        ColumnSlot5Augmentation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColumnSlot5ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Aug5LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1Aug5MageloLink = New System.Windows.Forms.DataGridViewButtonColumn()
        ColumnSlot6Augmentation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ColumnSlot6ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        C1Aug6LucyLink = New System.Windows.Forms.DataGridViewButtonColumn()
        C1Aug6MageloLink = New System.Windows.Forms.DataGridViewButtonColumn()
        AchievementsTabPage = New System.Windows.Forms.TabPage()
        AchieveTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        AchievementsTreeView = New System.Windows.Forms.TreeView()
        ImageList1 = New System.Windows.Forms.ImageList(components)
        AchSearchResultsGroupBox = New System.Windows.Forms.GroupBox()
        AchievementsSearchResultsTextBox = New System.Windows.Forms.TextBox()
        AchieveSearchGroupBox = New System.Windows.Forms.GroupBox()
        AchNWTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        CharacterNameLabel = New System.Windows.Forms.Label()
        TreeViewCollapseButton = New System.Windows.Forms.Button()
        SearchAchievementsButton = New System.Windows.Forms.Button()
        AchTreeExConLabel = New System.Windows.Forms.Label()
        ClearAchieveSearchButton = New System.Windows.Forms.Button()
        AchievementsSearchTextBox = New System.Windows.Forms.TextBox()
        C1RawInvTabPage = New System.Windows.Forms.TabPage()
        CharacterInventoryTextBox = New System.Windows.Forms.TextBox()
        C1RawRETabPage = New System.Windows.Forms.TabPage()
        RETextBox = New System.Windows.Forms.TextBox()
        RawAchTabPage = New System.Windows.Forms.TabPage()
        RawAchTextBox = New System.Windows.Forms.TextBox()
        AllItemsTabPage = New System.Windows.Forms.TabPage()
        DataGridViewAllItems = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Link_Button = New System.Windows.Forms.DataGridViewButtonColumn()
        MageloButton = New System.Windows.Forms.DataGridViewButtonColumn()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Server = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BindingSource1 = New System.Windows.Forms.BindingSource(components)
        Me.DataSet1 = New EverQuest_Inventory_Report.DataSet1()
        iniFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        TextBoxSearch = New System.Windows.Forms.TextBox()
        ButtonSearch = New System.Windows.Forms.Button()
        ToolStrip1 = New System.Windows.Forms.ToolStrip()
        ToolStripButtonCharacter1 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter2 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter3 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter4 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter5 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter6 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter7 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter8 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter9 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter10 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter11 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter12 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter13 = New System.Windows.Forms.ToolStripButton()
        ToolStripButtonCharacter14 = New System.Windows.Forms.ToolStripButton()
        ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        ButtonAllItems = New System.Windows.Forms.Button()
        LabelNumberOfRows = New System.Windows.Forms.Label()
        LabelNumberOfItems = New System.Windows.Forms.Label()
        CheckBoxExactMatch = New System.Windows.Forms.CheckBox()
        FilterByCharButton = New System.Windows.Forms.Button()
        LabelFilterState = New System.Windows.Forms.Label()
        ItemLucyRadioButton = New System.Windows.Forms.RadioButton()
        URLChoiceGroupBox = New System.Windows.Forms.GroupBox()
        ItemMageloRadioButton = New System.Windows.Forms.RadioButton()
        ShowHideIDButton = New System.Windows.Forms.Button()
        TestButton = New System.Windows.Forms.Button()
        MenuStrip1.SuspendLayout()
        TabControlInventory.SuspendLayout()
        C1TabPage.SuspendLayout()
        TabControlCharacter1.SuspendLayout()
        C1WornTabPage.SuspendLayout()
        CType(WornDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        AchievementsTabPage.SuspendLayout()
        AchieveTableLayoutPanel.SuspendLayout()
        AchSearchResultsGroupBox.SuspendLayout()
        AchieveSearchGroupBox.SuspendLayout()
        AchNWTableLayoutPanel.SuspendLayout()
        C1RawInvTabPage.SuspendLayout()
        C1RawRETabPage.SuspendLayout()
        RawAchTabPage.SuspendLayout()
        AllItemsTabPage.SuspendLayout()
        CType(DataGridViewAllItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        ToolStrip1.SuspendLayout()
        ToolStripContainer1.SuspendLayout()
        URLChoiceGroupBox.SuspendLayout()
        SuspendLayout()
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem, ToolsToolStripMenuItem, HelpToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New System.Drawing.Size(1762, 24)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "temp"
        ' 
        ' FileToolStripMenuItem
        ' 
        FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem1, menuitemExit})
        FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        FileToolStripMenuItem.ShortcutKeyDisplayString = ""
        FileToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F Or System.Windows.Forms.Keys.Alt
        FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        FileToolStripMenuItem.Text = "&File"
        ' 
        ' ToolStripMenuItem1
        ' 
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(90, 6)
        ' 
        ' menuitemExit
        ' 
        menuitemExit.Name = "menuitemExit"
        menuitemExit.Size = New System.Drawing.Size(93, 22)
        menuitemExit.Text = "Exit"
        ' 
        ' ToolsToolStripMenuItem
        ' 
        ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {SetEverQuestFolderLocationToolStripMenuItem, AddEditCharactersToolStripMenuItem, ExportImportSettingsToolStripMenuItem, ReloadoutputFilesToolStripMenuItem})
        ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        ToolsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        ToolsToolStripMenuItem.Text = "&Tools"
        ' 
        ' SetEverQuestFolderLocationToolStripMenuItem
        ' 
        SetEverQuestFolderLocationToolStripMenuItem.Name = "SetEverQuestFolderLocationToolStripMenuItem"
        SetEverQuestFolderLocationToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        SetEverQuestFolderLocationToolStripMenuItem.Text = "Change Outputfile Folder Location"
        ' 
        ' AddEditCharactersToolStripMenuItem
        ' 
        AddEditCharactersToolStripMenuItem.Name = "AddEditCharactersToolStripMenuItem"
        AddEditCharactersToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        AddEditCharactersToolStripMenuItem.Text = "Add / Remove Characters"
        ' 
        ' ExportImportSettingsToolStripMenuItem
        ' 
        ExportImportSettingsToolStripMenuItem.Name = "ExportImportSettingsToolStripMenuItem"
        ExportImportSettingsToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        ExportImportSettingsToolStripMenuItem.Text = "Export/Import Settings"
        ' 
        ' ReloadoutputFilesToolStripMenuItem
        ' 
        ReloadoutputFilesToolStripMenuItem.Name = "ReloadoutputFilesToolStripMenuItem"
        ReloadoutputFilesToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        ReloadoutputFilesToolStripMenuItem.Text = "Reload EQ Output Files"
        ' 
        ' HelpToolStripMenuItem
        ' 
        HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {SetupHelpToolStripMenuItem, LicenseToolStripMenuItem, ChangeLogToolStripMenuItem, Check4UpdateToolStripMenuItem, ToolStripSeparator1, AboutToolStripMenuItem})
        HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        HelpToolStripMenuItem.ShortcutKeyDisplayString = ""
        HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        HelpToolStripMenuItem.Text = "&Help"
        ' 
        ' SetupHelpToolStripMenuItem
        ' 
        SetupHelpToolStripMenuItem.Name = "SetupHelpToolStripMenuItem"
        SetupHelpToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        SetupHelpToolStripMenuItem.Text = "Help"
        ' 
        ' LicenseToolStripMenuItem
        ' 
        LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        LicenseToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        LicenseToolStripMenuItem.Text = "License"
        ' 
        ' ChangeLogToolStripMenuItem
        ' 
        ChangeLogToolStripMenuItem.Name = "ChangeLogToolStripMenuItem"
        ChangeLogToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        ChangeLogToolStripMenuItem.Text = "Change Log (opens Google Doc)"
        ' 
        ' Check4UpdateToolStripMenuItem
        ' 
        Check4UpdateToolStripMenuItem.Name = "Check4UpdateToolStripMenuItem"
        Check4UpdateToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Check4UpdateToolStripMenuItem.Text = "Check for Update..."
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(243, 6)
        ' 
        ' AboutToolStripMenuItem
        ' 
        AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        AboutToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        AboutToolStripMenuItem.Text = "About..."
        ' 
        ' OpenFileDialogIRE
        ' 
        OpenFileDialogIRE.FileName = "OpenFileDialog1"
        OpenFileDialogIRE.Filter = "Inventory and Real Estate Files|*-Inventory.txt;*-RealEstate.txt"
        ' 
        ' OpenFileDialogSetEQFolder
        ' 
        OpenFileDialogSetEQFolder.FileName = "OpenFileDialog1"
        OpenFileDialogSetEQFolder.Filter = "Inventory and Real Estate Files|*-Inventory.txt;*-RealEstate.txt"
        ' 
        ' EQFolderBrowserDialog
        ' 
        EQFolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        EQFolderBrowserDialog.ShowNewFolderButton = False
        ' 
        ' TabControlInventory
        ' 
        TabControlInventory.Controls.Add(C1TabPage)
        TabControlInventory.Controls.Add(AllItemsTabPage)
        TabControlInventory.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlInventory.ImageList = ImageList1
        TabControlInventory.Location = New System.Drawing.Point(0, 24)
        TabControlInventory.Name = "TabControlInventory"
        TabControlInventory.SelectedIndex = 0
        TabControlInventory.Size = New System.Drawing.Size(1762, 1027)
        TabControlInventory.TabIndex = 6
        ' 
        ' C1TabPage
        ' 
        C1TabPage.Controls.Add(TabControlCharacter1)
        C1TabPage.Location = New System.Drawing.Point(4, 39)
        C1TabPage.Name = "C1TabPage"
        C1TabPage.Padding = New System.Windows.Forms.Padding(3)
        C1TabPage.Size = New System.Drawing.Size(1754, 984)
        C1TabPage.TabIndex = 0
        C1TabPage.UseVisualStyleBackColor = True
        ' 
        ' TabControlCharacter1
        ' 
        TabControlCharacter1.Controls.Add(C1WornTabPage)
        TabControlCharacter1.Controls.Add(AchievementsTabPage)
        TabControlCharacter1.Controls.Add(C1RawInvTabPage)
        TabControlCharacter1.Controls.Add(C1RawRETabPage)
        TabControlCharacter1.Controls.Add(RawAchTabPage)
        TabControlCharacter1.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlCharacter1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TabControlCharacter1.Location = New System.Drawing.Point(3, 3)
        TabControlCharacter1.Name = "TabControlCharacter1"
        TabControlCharacter1.SelectedIndex = 0
        TabControlCharacter1.Size = New System.Drawing.Size(1748, 978)
        TabControlCharacter1.TabIndex = 0
        TabControlCharacter1.Visible = False
        ' 
        ' C1WornTabPage
        ' 
        C1WornTabPage.Controls.Add(WornDataGridView)
        C1WornTabPage.Location = New System.Drawing.Point(4, 22)
        C1WornTabPage.Name = "C1WornTabPage"
        C1WornTabPage.Padding = New System.Windows.Forms.Padding(3)
        C1WornTabPage.Size = New System.Drawing.Size(1740, 952)
        C1WornTabPage.TabIndex = 1
        C1WornTabPage.Text = "Worn"
        C1WornTabPage.UseVisualStyleBackColor = True
        ' 
        ' WornDataGridView
        ' 
        WornDataGridView.AllowUserToAddRows = False
        WornDataGridView.AllowUserToDeleteRows = False
        WornDataGridView.AllowUserToResizeColumns = False
        WornDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        WornDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        WornDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        WornDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        WornDataGridView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11F)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        WornDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        WornDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        WornDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn9, DataGridViewTextBoxColumn11, C1LucyItemLink, C1WornMageloItemLink, DataGridViewTextBoxColumn12, DataGridViewTextBoxColumn13, C1Slot1LucyLink, C1WornMageloSlot1Link, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15, C1Slot2LucyLink, C1Slot2MageloLink, DataGridViewTextBoxColumn16, DataGridViewTextBoxColumn17, C1Aug3LucyLink, C1Aug3MageloLink, ColumnSlot4Augmentation, ColumnSlot4ID, C1Aug4LucyLink, C1Aug4MageloLink, ColumnSlot5Augmentation, ColumnSlot5ID, C1Aug5LucyLink, C1Aug5MageloLink, ColumnSlot6Augmentation, ColumnSlot6ID, C1Aug6LucyLink, C1Aug6MageloLink})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        WornDataGridView.DefaultCellStyle = DataGridViewCellStyle3
        WornDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        WornDataGridView.EnableHeadersVisualStyles = False
        WornDataGridView.Location = New System.Drawing.Point(3, 3)
        WornDataGridView.Name = "WornDataGridView"
        WornDataGridView.ReadOnly = True
        WornDataGridView.RowHeadersVisible = False
        WornDataGridView.RowTemplate.Height = 38
        WornDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        WornDataGridView.Size = New System.Drawing.Size(1734, 946)
        WornDataGridView.TabIndex = 2
        WornDataGridView.TabStop = False
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        DataGridViewTextBoxColumn7.HeaderText = ""
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Width = 125
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        DataGridViewTextBoxColumn9.HeaderText = "Item"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn9.Width = 200
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle6
        DataGridViewTextBoxColumn11.HeaderText = "ID"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn11.Visible = False
        DataGridViewTextBoxColumn11.Width = 42
        ' 
        ' C1LucyItemLink
        ' 
        C1LucyItemLink.HeaderText = "Item Link"
        C1LucyItemLink.Name = "C1LucyItemLink"
        C1LucyItemLink.ReadOnly = True
        C1LucyItemLink.Text = "Lucy"
        C1LucyItemLink.UseColumnTextForButtonValue = True
        C1LucyItemLink.Visible = False
        C1LucyItemLink.Width = 42
        ' 
        ' C1WornMageloItemLink
        ' 
        C1WornMageloItemLink.HeaderText = "Item Link"
        C1WornMageloItemLink.Name = "C1WornMageloItemLink"
        C1WornMageloItemLink.ReadOnly = True
        C1WornMageloItemLink.Text = "Magelo"
        C1WornMageloItemLink.UseColumnTextForButtonValue = True
        C1WornMageloItemLink.Visible = False
        C1WornMageloItemLink.Width = 45
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn12.HeaderText = "Slot 1 Augmentation"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn12.Width = 200
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle8
        DataGridViewTextBoxColumn13.HeaderText = "ID"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn13.Visible = False
        DataGridViewTextBoxColumn13.Width = 40
        ' 
        ' C1Slot1LucyLink
        ' 
        C1Slot1LucyLink.HeaderText = "Aug 1"
        C1Slot1LucyLink.Name = "C1Slot1LucyLink"
        C1Slot1LucyLink.ReadOnly = True
        C1Slot1LucyLink.Text = "Lucy"
        C1Slot1LucyLink.UseColumnTextForButtonValue = True
        C1Slot1LucyLink.Visible = False
        C1Slot1LucyLink.Width = 39
        ' 
        ' C1WornMageloSlot1Link
        ' 
        C1WornMageloSlot1Link.HeaderText = "Aug 1"
        C1WornMageloSlot1Link.Name = "C1WornMageloSlot1Link"
        C1WornMageloSlot1Link.ReadOnly = True
        C1WornMageloSlot1Link.Text = "Magelo"
        C1WornMageloSlot1Link.UseColumnTextForButtonValue = True
        C1WornMageloSlot1Link.Visible = False
        C1WornMageloSlot1Link.Width = 45
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle9
        DataGridViewTextBoxColumn14.HeaderText = "Slot 2 Augmentation"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn14.Width = 200
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle10
        DataGridViewTextBoxColumn15.HeaderText = "ID"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn15.Visible = False
        DataGridViewTextBoxColumn15.Width = 40
        ' 
        ' C1Slot2LucyLink
        ' 
        C1Slot2LucyLink.HeaderText = "Aug 2"
        C1Slot2LucyLink.Name = "C1Slot2LucyLink"
        C1Slot2LucyLink.ReadOnly = True
        C1Slot2LucyLink.Text = "Lucy"
        C1Slot2LucyLink.UseColumnTextForButtonValue = True
        C1Slot2LucyLink.Visible = False
        C1Slot2LucyLink.Width = 39
        ' 
        ' C1Slot2MageloLink
        ' 
        C1Slot2MageloLink.HeaderText = "Aug 2"
        C1Slot2MageloLink.Name = "C1Slot2MageloLink"
        C1Slot2MageloLink.ReadOnly = True
        C1Slot2MageloLink.Text = "Magelo"
        C1Slot2MageloLink.UseColumnTextForButtonValue = True
        C1Slot2MageloLink.Visible = False
        C1Slot2MageloLink.Width = 45
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle11
        DataGridViewTextBoxColumn16.HeaderText = "Slot 3 Augmentation"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn16.Width = 200
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle12
        DataGridViewTextBoxColumn17.HeaderText = "ID"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn17.Visible = False
        DataGridViewTextBoxColumn17.Width = 40
        ' 
        ' C1Aug3LucyLink
        ' 
        C1Aug3LucyLink.HeaderText = "Aug 3"
        C1Aug3LucyLink.Name = "C1Aug3LucyLink"
        C1Aug3LucyLink.ReadOnly = True
        C1Aug3LucyLink.Text = "Lucy"
        C1Aug3LucyLink.UseColumnTextForButtonValue = True
        C1Aug3LucyLink.Visible = False
        C1Aug3LucyLink.Width = 39
        ' 
        ' C1Aug3MageloLink
        ' 
        C1Aug3MageloLink.HeaderText = "Aug 3"
        C1Aug3MageloLink.Name = "C1Aug3MageloLink"
        C1Aug3MageloLink.ReadOnly = True
        C1Aug3MageloLink.Text = "Magelo"
        C1Aug3MageloLink.UseColumnTextForButtonValue = True
        C1Aug3MageloLink.Visible = False
        C1Aug3MageloLink.Width = 45
        ' 
        ' ColumnSlot4Augmentation
        ' 
        ColumnSlot4Augmentation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F)
        ColumnSlot4Augmentation.DefaultCellStyle = DataGridViewCellStyle13
        ColumnSlot4Augmentation.HeaderText = "Slot 4 Augmentation"
        ColumnSlot4Augmentation.Name = "ColumnSlot4Augmentation"
        ColumnSlot4Augmentation.ReadOnly = True
        ColumnSlot4Augmentation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ColumnSlot4Augmentation.Width = 200
        ' 
        ' ColumnSlot4ID
        ' 
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        ColumnSlot4ID.DefaultCellStyle = DataGridViewCellStyle14
        ColumnSlot4ID.HeaderText = "ID"
        ColumnSlot4ID.Name = "ColumnSlot4ID"
        ColumnSlot4ID.ReadOnly = True
        ColumnSlot4ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ColumnSlot4ID.Visible = False
        ColumnSlot4ID.Width = 40
        ' 
        ' C1Aug4LucyLink
        ' 
        C1Aug4LucyLink.HeaderText = "Aug 4"
        C1Aug4LucyLink.Name = "C1Aug4LucyLink"
        C1Aug4LucyLink.ReadOnly = True
        C1Aug4LucyLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug4LucyLink.Text = "Lucy"
        C1Aug4LucyLink.UseColumnTextForButtonValue = True
        C1Aug4LucyLink.Visible = False
        C1Aug4LucyLink.Width = 39
        ' 
        ' C1Aug4MageloLink
        ' 
        C1Aug4MageloLink.HeaderText = "Aug 4"
        C1Aug4MageloLink.Name = "C1Aug4MageloLink"
        C1Aug4MageloLink.ReadOnly = True
        C1Aug4MageloLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug4MageloLink.Text = "Magelo"
        C1Aug4MageloLink.UseColumnTextForButtonValue = True
        C1Aug4MageloLink.Visible = False
        C1Aug4MageloLink.Width = 45
        ' 
        ' ColumnSlot5Augmentation
        ' 
        ColumnSlot5Augmentation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F)
        ColumnSlot5Augmentation.DefaultCellStyle = DataGridViewCellStyle15
        ColumnSlot5Augmentation.HeaderText = "Slot 5 Augmentation"
        ColumnSlot5Augmentation.Name = "ColumnSlot5Augmentation"
        ColumnSlot5Augmentation.ReadOnly = True
        ColumnSlot5Augmentation.Width = 200
        ' 
        ' ColumnSlot5ID
        ' 
        ColumnSlot5ID.HeaderText = "ID"
        ColumnSlot5ID.Name = "ColumnSlot5ID"
        ColumnSlot5ID.ReadOnly = True
        ColumnSlot5ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ColumnSlot5ID.Visible = False
        ColumnSlot5ID.Width = 40
        ' 
        ' C1Aug5LucyLink
        ' 
        C1Aug5LucyLink.HeaderText = "Aug 5"
        C1Aug5LucyLink.Name = "C1Aug5LucyLink"
        C1Aug5LucyLink.ReadOnly = True
        C1Aug5LucyLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug5LucyLink.Text = "Lucy"
        C1Aug5LucyLink.UseColumnTextForButtonValue = True
        C1Aug5LucyLink.Visible = False
        C1Aug5LucyLink.Width = 39
        ' 
        ' C1Aug5MageloLink
        ' 
        C1Aug5MageloLink.HeaderText = "Aug 5"
        C1Aug5MageloLink.Name = "C1Aug5MageloLink"
        C1Aug5MageloLink.ReadOnly = True
        C1Aug5MageloLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug5MageloLink.Text = "Magelo"
        C1Aug5MageloLink.UseColumnTextForButtonValue = True
        C1Aug5MageloLink.Visible = False
        C1Aug5MageloLink.Width = 45
        ' 
        ' ColumnSlot6Augmentation
        ' 
        ColumnSlot6Augmentation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F)
        ColumnSlot6Augmentation.DefaultCellStyle = DataGridViewCellStyle16
        ColumnSlot6Augmentation.HeaderText = "Slot 6 Augmentation"
        ColumnSlot6Augmentation.Name = "ColumnSlot6Augmentation"
        ColumnSlot6Augmentation.ReadOnly = True
        ColumnSlot6Augmentation.Width = 200
        ' 
        ' ColumnSlot6ID
        ' 
        ColumnSlot6ID.HeaderText = "ID"
        ColumnSlot6ID.Name = "ColumnSlot6ID"
        ColumnSlot6ID.ReadOnly = True
        ColumnSlot6ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        ColumnSlot6ID.Visible = False
        ColumnSlot6ID.Width = 40
        ' 
        ' C1Aug6LucyLink
        ' 
        C1Aug6LucyLink.HeaderText = "Aug 6"
        C1Aug6LucyLink.Name = "C1Aug6LucyLink"
        C1Aug6LucyLink.ReadOnly = True
        C1Aug6LucyLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug6LucyLink.Text = "Lucy"
        C1Aug6LucyLink.UseColumnTextForButtonValue = True
        C1Aug6LucyLink.Visible = False
        C1Aug6LucyLink.Width = 39
        ' 
        ' C1Aug6MageloLink
        ' 
        C1Aug6MageloLink.HeaderText = "Aug 6"
        C1Aug6MageloLink.Name = "C1Aug6MageloLink"
        C1Aug6MageloLink.ReadOnly = True
        C1Aug6MageloLink.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        C1Aug6MageloLink.Text = "Magelo"
        C1Aug6MageloLink.UseColumnTextForButtonValue = True
        C1Aug6MageloLink.Visible = False
        C1Aug6MageloLink.Width = 45
        ' 
        ' AchievementsTabPage
        ' 
        AchievementsTabPage.Controls.Add(AchieveTableLayoutPanel)
        AchievementsTabPage.Location = New System.Drawing.Point(4, 22)
        AchievementsTabPage.Name = "AchievementsTabPage"
        AchievementsTabPage.Size = New System.Drawing.Size(1740, 952)
        AchievementsTabPage.TabIndex = 6
        AchievementsTabPage.Text = "Achievements"
        AchievementsTabPage.UseVisualStyleBackColor = True
        ' 
        ' AchieveTableLayoutPanel
        ' 
        AchieveTableLayoutPanel.ColumnCount = 2
        AchieveTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.83908F))
        AchieveTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.16092F))
        AchieveTableLayoutPanel.Controls.Add(AchievementsTreeView, 0, 0)
        AchieveTableLayoutPanel.Controls.Add(AchSearchResultsGroupBox, 1, 1)
        AchieveTableLayoutPanel.Controls.Add(AchieveSearchGroupBox, 1, 0)
        AchieveTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        AchieveTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        AchieveTableLayoutPanel.Name = "AchieveTableLayoutPanel"
        AchieveTableLayoutPanel.RowCount = 2
        AchieveTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 44.44444F))
        AchieveTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.55556F))
        AchieveTableLayoutPanel.Size = New System.Drawing.Size(1740, 952)
        AchieveTableLayoutPanel.TabIndex = 11
        ' 
        ' AchievementsTreeView
        ' 
        AchievementsTreeView.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        AchievementsTreeView.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        AchievementsTreeView.ImageIndex = 0
        AchievementsTreeView.ImageList = ImageList1
        AchievementsTreeView.Location = New System.Drawing.Point(3, 3)
        AchievementsTreeView.Name = "AchievementsTreeView"
        AchieveTableLayoutPanel.SetRowSpan(AchievementsTreeView, 2)
        AchievementsTreeView.SelectedImageIndex = 0
        AchievementsTreeView.ShowPlusMinus = False
        AchievementsTreeView.Size = New System.Drawing.Size(896, 946)
        AchievementsTreeView.TabIndex = 1
        ' 
        ' ImageList1
        ' 
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList1.TransparentColor = System.Drawing.Color.Transparent
        ImageList1.Images.SetKeyName(0, "logo_mogo.png")
        ImageList1.Images.SetKeyName(1, "logo_mogo.png")
        ImageList1.Images.SetKeyName(2, "checkbox checked -cleaned bigger check.png")
        ImageList1.Images.SetKeyName(3, "checkbox unchecked -cleaned.png")
        ImageList1.Images.SetKeyName(4, "Padlock-Silhouette-Icon.png")
        ImageList1.Images.SetKeyName(5, "Compile_191.png")
        ImageList1.Images.SetKeyName(6, "GridSplitterElement_10711.png")
        ' 
        ' AchSearchResultsGroupBox
        ' 
        AchSearchResultsGroupBox.Controls.Add(AchievementsSearchResultsTextBox)
        AchSearchResultsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        AchSearchResultsGroupBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        AchSearchResultsGroupBox.Location = New System.Drawing.Point(905, 426)
        AchSearchResultsGroupBox.Name = "AchSearchResultsGroupBox"
        AchSearchResultsGroupBox.Size = New System.Drawing.Size(832, 523)
        AchSearchResultsGroupBox.TabIndex = 3
        AchSearchResultsGroupBox.TabStop = False
        AchSearchResultsGroupBox.Text = "Search results:"
        ' 
        ' AchievementsSearchResultsTextBox
        ' 
        AchievementsSearchResultsTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        AchievementsSearchResultsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        AchievementsSearchResultsTextBox.Location = New System.Drawing.Point(3, 22)
        AchievementsSearchResultsTextBox.Multiline = True
        AchievementsSearchResultsTextBox.Name = "AchievementsSearchResultsTextBox"
        AchievementsSearchResultsTextBox.ReadOnly = True
        AchievementsSearchResultsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        AchievementsSearchResultsTextBox.Size = New System.Drawing.Size(826, 498)
        AchievementsSearchResultsTextBox.TabIndex = 10
        ' 
        ' AchieveSearchGroupBox
        ' 
        AchieveSearchGroupBox.Controls.Add(AchNWTableLayoutPanel)
        AchieveSearchGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        AchieveSearchGroupBox.Location = New System.Drawing.Point(905, 3)
        AchieveSearchGroupBox.Name = "AchieveSearchGroupBox"
        AchieveSearchGroupBox.Size = New System.Drawing.Size(832, 417)
        AchieveSearchGroupBox.TabIndex = 4
        AchieveSearchGroupBox.TabStop = False
        ' 
        ' AchNWTableLayoutPanel
        ' 
        AchNWTableLayoutPanel.ColumnCount = 2
        AchNWTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F))
        AchNWTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F))
        AchNWTableLayoutPanel.Controls.Add(CharacterNameLabel, 0, 0)
        AchNWTableLayoutPanel.Controls.Add(TreeViewCollapseButton, 0, 2)
        AchNWTableLayoutPanel.Controls.Add(SearchAchievementsButton, 0, 4)
        AchNWTableLayoutPanel.Controls.Add(AchTreeExConLabel, 0, 1)
        AchNWTableLayoutPanel.Controls.Add(ClearAchieveSearchButton, 1, 4)
        AchNWTableLayoutPanel.Controls.Add(AchievementsSearchTextBox, 0, 3)
        AchNWTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        AchNWTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        AchNWTableLayoutPanel.Name = "AchNWTableLayoutPanel"
        AchNWTableLayoutPanel.RowCount = 5
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F))
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F))
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F))
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F))
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20F))
        AchNWTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F))
        AchNWTableLayoutPanel.Size = New System.Drawing.Size(826, 398)
        AchNWTableLayoutPanel.TabIndex = 11
        ' 
        ' CharacterNameLabel
        ' 
        CharacterNameLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        CharacterNameLabel.AutoSize = True
        AchNWTableLayoutPanel.SetColumnSpan(CharacterNameLabel, 2)
        CharacterNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        CharacterNameLabel.Location = New System.Drawing.Point(277, 27)
        CharacterNameLabel.Name = "CharacterNameLabel"
        CharacterNameLabel.Size = New System.Drawing.Size(271, 25)
        CharacterNameLabel.TabIndex = 10
        CharacterNameLabel.Text = "Character Name goes here"
        ' 
        ' TreeViewCollapseButton
        ' 
        TreeViewCollapseButton.Anchor = System.Windows.Forms.AnchorStyles.None
        AchNWTableLayoutPanel.SetColumnSpan(TreeViewCollapseButton, 2)
        TreeViewCollapseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        TreeViewCollapseButton.Location = New System.Drawing.Point(348, 181)
        TreeViewCollapseButton.Name = "TreeViewCollapseButton"
        TreeViewCollapseButton.Size = New System.Drawing.Size(130, 32)
        TreeViewCollapseButton.TabIndex = 3
        TreeViewCollapseButton.Text = "Collapse All"
        TreeViewCollapseButton.UseVisualStyleBackColor = True
        ' 
        ' SearchAchievementsButton
        ' 
        SearchAchievementsButton.Anchor = System.Windows.Forms.AnchorStyles.None
        SearchAchievementsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        SearchAchievementsButton.Location = New System.Drawing.Point(146, 327)
        SearchAchievementsButton.Name = "SearchAchievementsButton"
        SearchAchievementsButton.Size = New System.Drawing.Size(120, 60)
        SearchAchievementsButton.TabIndex = 1
        SearchAchievementsButton.Text = "Search achievements"
        SearchAchievementsButton.UseVisualStyleBackColor = True
        ' 
        ' AchTreeExConLabel
        ' 
        AchTreeExConLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        AchTreeExConLabel.AutoSize = True
        AchNWTableLayoutPanel.SetColumnSpan(AchTreeExConLabel, 2)
        AchTreeExConLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        AchTreeExConLabel.Location = New System.Drawing.Point(155, 105)
        AchTreeExConLabel.Name = "AchTreeExConLabel"
        AchTreeExConLabel.Size = New System.Drawing.Size(516, 26)
        AchTreeExConLabel.TabIndex = 1
        AchTreeExConLabel.Text = "🡸 Click on achievement text to expand/collapse tree"
        ' 
        ' ClearAchieveSearchButton
        ' 
        ClearAchieveSearchButton.Anchor = System.Windows.Forms.AnchorStyles.None
        ClearAchieveSearchButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        ClearAchieveSearchButton.Location = New System.Drawing.Point(559, 327)
        ClearAchieveSearchButton.Name = "ClearAchieveSearchButton"
        ClearAchieveSearchButton.Size = New System.Drawing.Size(120, 60)
        ClearAchieveSearchButton.TabIndex = 2
        ClearAchieveSearchButton.Text = "Clear search"
        ClearAchieveSearchButton.UseVisualStyleBackColor = True
        ' 
        ' AchievementsSearchTextBox
        ' 
        AchievementsSearchTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        AchNWTableLayoutPanel.SetColumnSpan(AchievementsSearchTextBox, 2)
        AchievementsSearchTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        AchievementsSearchTextBox.Location = New System.Drawing.Point(250, 265)
        AchievementsSearchTextBox.Name = "AchievementsSearchTextBox"
        AchievementsSearchTextBox.Size = New System.Drawing.Size(325, 23)
        AchievementsSearchTextBox.TabIndex = 0
        ' 
        ' C1RawInvTabPage
        ' 
        C1RawInvTabPage.Controls.Add(CharacterInventoryTextBox)
        C1RawInvTabPage.Location = New System.Drawing.Point(4, 22)
        C1RawInvTabPage.Name = "C1RawInvTabPage"
        C1RawInvTabPage.Padding = New System.Windows.Forms.Padding(3)
        C1RawInvTabPage.Size = New System.Drawing.Size(1740, 952)
        C1RawInvTabPage.TabIndex = 0
        C1RawInvTabPage.Text = "Raw Inventory"
        C1RawInvTabPage.UseVisualStyleBackColor = True
        ' 
        ' CharacterInventoryTextBox
        ' 
        CharacterInventoryTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        CharacterInventoryTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        CharacterInventoryTextBox.Location = New System.Drawing.Point(3, 3)
        CharacterInventoryTextBox.Multiline = True
        CharacterInventoryTextBox.Name = "CharacterInventoryTextBox"
        CharacterInventoryTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        CharacterInventoryTextBox.Size = New System.Drawing.Size(1734, 946)
        CharacterInventoryTextBox.TabIndex = 1
        ' 
        ' C1RawRETabPage
        ' 
        C1RawRETabPage.Controls.Add(RETextBox)
        C1RawRETabPage.Location = New System.Drawing.Point(4, 22)
        C1RawRETabPage.Name = "C1RawRETabPage"
        C1RawRETabPage.Size = New System.Drawing.Size(1740, 952)
        C1RawRETabPage.TabIndex = 5
        C1RawRETabPage.Text = "Raw Real Estate"
        C1RawRETabPage.UseVisualStyleBackColor = True
        ' 
        ' RETextBox
        ' 
        RETextBox.Dock = System.Windows.Forms.DockStyle.Fill
        RETextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        RETextBox.Location = New System.Drawing.Point(0, 0)
        RETextBox.Multiline = True
        RETextBox.Name = "RETextBox"
        RETextBox.ReadOnly = True
        RETextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        RETextBox.Size = New System.Drawing.Size(1740, 952)
        RETextBox.TabIndex = 2
        ' 
        ' RawAchTabPage
        ' 
        RawAchTabPage.Controls.Add(RawAchTextBox)
        RawAchTabPage.Location = New System.Drawing.Point(4, 22)
        RawAchTabPage.Name = "RawAchTabPage"
        RawAchTabPage.Size = New System.Drawing.Size(1740, 952)
        RawAchTabPage.TabIndex = 7
        RawAchTabPage.Text = "Raw Achievements"
        RawAchTabPage.UseVisualStyleBackColor = True
        ' 
        ' RawAchTextBox
        ' 
        RawAchTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        RawAchTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        RawAchTextBox.Location = New System.Drawing.Point(0, 0)
        RawAchTextBox.Multiline = True
        RawAchTextBox.Name = "RawAchTextBox"
        RawAchTextBox.ReadOnly = True
        RawAchTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        RawAchTextBox.Size = New System.Drawing.Size(1740, 952)
        RawAchTextBox.TabIndex = 1
        ' 
        ' AllItemsTabPage
        ' 
        AllItemsTabPage.BackColor = System.Drawing.Color.Transparent
        AllItemsTabPage.Controls.Add(DataGridViewAllItems)
        AllItemsTabPage.Location = New System.Drawing.Point(4, 39)
        AllItemsTabPage.Name = "AllItemsTabPage"
        AllItemsTabPage.Size = New System.Drawing.Size(1754, 984)
        AllItemsTabPage.TabIndex = 14
        ' 
        ' DataGridViewAllItems
        ' 
        DataGridViewAllItems.AllowUserToAddRows = False
        DataGridViewAllItems.AllowUserToDeleteRows = False
        DataGridViewAllItems.AllowUserToResizeColumns = False
        DataGridViewAllItems.AllowUserToResizeRows = False
        DataGridViewAllItems.AutoGenerateColumns = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewAllItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        DataGridViewAllItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewAllItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn3, Link_Button, MageloButton, DataGridViewTextBoxColumn1, Server, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn6, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn10, DataGridViewTextBoxColumn4})
        DataGridViewAllItems.DataSource = BindingSource1
        DataGridViewAllItems.Dock = System.Windows.Forms.DockStyle.Fill
        DataGridViewAllItems.EnableHeadersVisualStyles = False
        DataGridViewAllItems.Location = New System.Drawing.Point(0, 0)
        DataGridViewAllItems.Name = "DataGridViewAllItems"
        DataGridViewAllItems.ReadOnly = True
        DataGridViewAllItems.RowHeadersVisible = False
        DataGridViewAllItems.RowHeadersWidth = 4
        DataGridViewAllItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DataGridViewAllItems.Size = New System.Drawing.Size(1754, 984)
        DataGridViewAllItems.TabIndex = 2
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.DataPropertyName = "Name"
        DataGridViewTextBoxColumn3.HeaderText = "Item Name"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn3.Width = 300
        ' 
        ' Link_Button
        ' 
        Link_Button.HeaderText = "Item Link"
        Link_Button.Name = "Link_Button"
        Link_Button.ReadOnly = True
        Link_Button.Text = "Lucy"
        Link_Button.UseColumnTextForButtonValue = True
        Link_Button.Width = 63
        ' 
        ' MageloButton
        ' 
        MageloButton.HeaderText = "Item Link"
        MageloButton.Name = "MageloButton"
        MageloButton.ReadOnly = True
        MageloButton.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        MageloButton.Text = "Magelo"
        MageloButton.UseColumnTextForButtonValue = True
        MageloButton.Width = 63
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.DataPropertyName = "FileName"
        DataGridViewTextBoxColumn1.HeaderText = "Character"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 150
        ' 
        ' Server
        ' 
        Server.DataPropertyName = "Server"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Server.DefaultCellStyle = DataGridViewCellStyle18
        Server.HeaderText = "Server"
        Server.Name = "Server"
        Server.ReadOnly = True
        Server.Width = 75
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.DataPropertyName = "Location"
        DataGridViewTextBoxColumn2.HeaderText = "Location"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Width = 130
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.DataPropertyName = "Count"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle19
        DataGridViewTextBoxColumn5.HeaderText = "Quantity"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.ToolTipText = "Click to sort by quantity"
        DataGridViewTextBoxColumn5.Width = 60
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.DataPropertyName = "Slot"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewTextBoxColumn6.HeaderText = "Item Slots"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Width = 67
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.DataPropertyName = "REName"
        DataGridViewTextBoxColumn8.HeaderText = "Real Estate"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 350
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.DataPropertyName = "REOwner"
        DataGridViewTextBoxColumn10.HeaderText = "RE Item Owner"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.DataPropertyName = "ID"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        DataGridViewTextBoxColumn4.HeaderText = "Item ID"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 56
        ' 
        ' BindingSource1
        ' 
        BindingSource1.DataMember = "Items"
        BindingSource1.DataSource = Me.DataSet1
        ' 
        ' DataSet1
        ' 
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        ' 
        ' TextBoxSearch
        ' 
        TextBoxSearch.Location = New System.Drawing.Point(570, 3)
        TextBoxSearch.Name = "TextBoxSearch"
        TextBoxSearch.Size = New System.Drawing.Size(125, 20)
        TextBoxSearch.TabIndex = 0
        TextBoxSearch.Visible = False
        ' 
        ' ButtonSearch
        ' 
        ButtonSearch.BackColor = System.Drawing.Color.Transparent
        ButtonSearch.Enabled = False
        ButtonSearch.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ButtonSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ButtonSearch.Image = My.Resources.Resources.search_glyph
        ButtonSearch.Location = New System.Drawing.Point(690, 3)
        ButtonSearch.Name = "ButtonSearch"
        ButtonSearch.Size = New System.Drawing.Size(23, 20)
        ButtonSearch.TabIndex = 10
        ButtonSearch.UseVisualStyleBackColor = False
        ButtonSearch.Visible = False
        ' 
        ' ToolStrip1
        ' 
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripButtonCharacter1, ToolStripButtonCharacter2, ToolStripButtonCharacter3, ToolStripButtonCharacter4, ToolStripButtonCharacter5, ToolStripButtonCharacter6, ToolStripButtonCharacter7, ToolStripButtonCharacter8, ToolStripButtonCharacter9, ToolStripButtonCharacter10, ToolStripButtonCharacter11, ToolStripButtonCharacter12, ToolStripButtonCharacter13, ToolStripButtonCharacter14})
        ToolStrip1.Location = New System.Drawing.Point(0, 24)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New System.Drawing.Size(1762, 25)
        ToolStrip1.TabIndex = 3
        ToolStrip1.Text = "ToolStrip1"
        ' 
        ' ToolStripButtonCharacter1
        ' 
        ToolStripButtonCharacter1.Checked = True
        ToolStripButtonCharacter1.CheckOnClick = True
        ToolStripButtonCharacter1.CheckState = System.Windows.Forms.CheckState.Checked
        ToolStripButtonCharacter1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter1.Image = CType(resources.GetObject("ToolStripButtonCharacter1.Image"), System.Drawing.Image)
        ToolStripButtonCharacter1.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter1.Name = "ToolStripButtonCharacter1"
        ToolStripButtonCharacter1.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter1.Text = "ToolStripButton1"
        ' 
        ' ToolStripButtonCharacter2
        ' 
        ToolStripButtonCharacter2.CheckOnClick = True
        ToolStripButtonCharacter2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter2.Image = CType(resources.GetObject("ToolStripButtonCharacter2.Image"), System.Drawing.Image)
        ToolStripButtonCharacter2.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter2.Name = "ToolStripButtonCharacter2"
        ToolStripButtonCharacter2.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter2.Text = "ToolStripButton2"
        ToolStripButtonCharacter2.Visible = False
        ' 
        ' ToolStripButtonCharacter3
        ' 
        ToolStripButtonCharacter3.CheckOnClick = True
        ToolStripButtonCharacter3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter3.Image = CType(resources.GetObject("ToolStripButtonCharacter3.Image"), System.Drawing.Image)
        ToolStripButtonCharacter3.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter3.Name = "ToolStripButtonCharacter3"
        ToolStripButtonCharacter3.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter3.Text = "ToolStripButton3"
        ToolStripButtonCharacter3.Visible = False
        ' 
        ' ToolStripButtonCharacter4
        ' 
        ToolStripButtonCharacter4.CheckOnClick = True
        ToolStripButtonCharacter4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter4.Image = CType(resources.GetObject("ToolStripButtonCharacter4.Image"), System.Drawing.Image)
        ToolStripButtonCharacter4.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter4.Name = "ToolStripButtonCharacter4"
        ToolStripButtonCharacter4.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter4.Text = "ToolStripButton4"
        ToolStripButtonCharacter4.Visible = False
        ' 
        ' ToolStripButtonCharacter5
        ' 
        ToolStripButtonCharacter5.CheckOnClick = True
        ToolStripButtonCharacter5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter5.Image = CType(resources.GetObject("ToolStripButtonCharacter5.Image"), System.Drawing.Image)
        ToolStripButtonCharacter5.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter5.Name = "ToolStripButtonCharacter5"
        ToolStripButtonCharacter5.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter5.Text = "ToolStripButton5"
        ToolStripButtonCharacter5.Visible = False
        ' 
        ' ToolStripButtonCharacter6
        ' 
        ToolStripButtonCharacter6.CheckOnClick = True
        ToolStripButtonCharacter6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter6.Image = CType(resources.GetObject("ToolStripButtonCharacter6.Image"), System.Drawing.Image)
        ToolStripButtonCharacter6.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter6.Name = "ToolStripButtonCharacter6"
        ToolStripButtonCharacter6.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter6.Text = "ToolStripButton6"
        ToolStripButtonCharacter6.Visible = False
        ' 
        ' ToolStripButtonCharacter7
        ' 
        ToolStripButtonCharacter7.CheckOnClick = True
        ToolStripButtonCharacter7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter7.Image = CType(resources.GetObject("ToolStripButtonCharacter7.Image"), System.Drawing.Image)
        ToolStripButtonCharacter7.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter7.Name = "ToolStripButtonCharacter7"
        ToolStripButtonCharacter7.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter7.Text = "ToolStripButton7"
        ToolStripButtonCharacter7.Visible = False
        ' 
        ' ToolStripButtonCharacter8
        ' 
        ToolStripButtonCharacter8.CheckOnClick = True
        ToolStripButtonCharacter8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter8.Image = CType(resources.GetObject("ToolStripButtonCharacter8.Image"), System.Drawing.Image)
        ToolStripButtonCharacter8.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter8.Name = "ToolStripButtonCharacter8"
        ToolStripButtonCharacter8.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter8.Text = "ToolStripButton8"
        ToolStripButtonCharacter8.ToolTipText = "ToolStripButton8"
        ToolStripButtonCharacter8.Visible = False
        ' 
        ' ToolStripButtonCharacter9
        ' 
        ToolStripButtonCharacter9.CheckOnClick = True
        ToolStripButtonCharacter9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter9.Image = CType(resources.GetObject("ToolStripButtonCharacter9.Image"), System.Drawing.Image)
        ToolStripButtonCharacter9.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter9.Name = "ToolStripButtonCharacter9"
        ToolStripButtonCharacter9.Size = New System.Drawing.Size(99, 22)
        ToolStripButtonCharacter9.Text = "ToolStripButton9"
        ToolStripButtonCharacter9.Visible = False
        ' 
        ' ToolStripButtonCharacter10
        ' 
        ToolStripButtonCharacter10.CheckOnClick = True
        ToolStripButtonCharacter10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter10.Image = CType(resources.GetObject("ToolStripButtonCharacter10.Image"), System.Drawing.Image)
        ToolStripButtonCharacter10.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter10.Name = "ToolStripButtonCharacter10"
        ToolStripButtonCharacter10.Size = New System.Drawing.Size(105, 22)
        ToolStripButtonCharacter10.Text = "ToolStripButton10"
        ToolStripButtonCharacter10.Visible = False
        ' 
        ' ToolStripButtonCharacter11
        ' 
        ToolStripButtonCharacter11.CheckOnClick = True
        ToolStripButtonCharacter11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter11.Image = CType(resources.GetObject("ToolStripButtonCharacter11.Image"), System.Drawing.Image)
        ToolStripButtonCharacter11.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter11.Name = "ToolStripButtonCharacter11"
        ToolStripButtonCharacter11.Size = New System.Drawing.Size(105, 22)
        ToolStripButtonCharacter11.Text = "ToolStripButton11"
        ToolStripButtonCharacter11.Visible = False
        ' 
        ' ToolStripButtonCharacter12
        ' 
        ToolStripButtonCharacter12.CheckOnClick = True
        ToolStripButtonCharacter12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter12.Image = CType(resources.GetObject("ToolStripButtonCharacter12.Image"), System.Drawing.Image)
        ToolStripButtonCharacter12.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter12.Name = "ToolStripButtonCharacter12"
        ToolStripButtonCharacter12.Size = New System.Drawing.Size(105, 22)
        ToolStripButtonCharacter12.Text = "ToolStripButton12"
        ToolStripButtonCharacter12.Visible = False
        ' 
        ' ToolStripButtonCharacter13
        ' 
        ToolStripButtonCharacter13.CheckOnClick = True
        ToolStripButtonCharacter13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter13.Image = CType(resources.GetObject("ToolStripButtonCharacter13.Image"), System.Drawing.Image)
        ToolStripButtonCharacter13.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter13.Name = "ToolStripButtonCharacter13"
        ToolStripButtonCharacter13.Size = New System.Drawing.Size(105, 22)
        ToolStripButtonCharacter13.Text = "ToolStripButton13"
        ToolStripButtonCharacter13.Visible = False
        ' 
        ' ToolStripButtonCharacter14
        ' 
        ToolStripButtonCharacter14.CheckOnClick = True
        ToolStripButtonCharacter14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        ToolStripButtonCharacter14.Image = CType(resources.GetObject("ToolStripButtonCharacter14.Image"), System.Drawing.Image)
        ToolStripButtonCharacter14.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButtonCharacter14.Name = "ToolStripButtonCharacter14"
        ToolStripButtonCharacter14.Size = New System.Drawing.Size(105, 22)
        ToolStripButtonCharacter14.Text = "ToolStripButton14"
        ToolStripButtonCharacter14.Visible = False
        ' 
        ' ToolStripContainer1
        ' 
        ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(563, 0)
        ToolStripContainer1.Location = New System.Drawing.Point(283, 24)
        ToolStripContainer1.Name = "ToolStripContainer1"
        ToolStripContainer1.Size = New System.Drawing.Size(563, 21)
        ToolStripContainer1.TabIndex = 11
        ToolStripContainer1.Text = "ToolStripContainer1"
        ' 
        ' ButtonAllItems
        ' 
        ButtonAllItems.Location = New System.Drawing.Point(180, 1)
        ButtonAllItems.Name = "ButtonAllItems"
        ButtonAllItems.Size = New System.Drawing.Size(100, 23)
        ButtonAllItems.TabIndex = 12
        ButtonAllItems.Text = "All Items"
        ButtonAllItems.UseVisualStyleBackColor = True
        ' 
        ' LabelNumberOfRows
        ' 
        LabelNumberOfRows.AutoSize = True
        LabelNumberOfRows.Location = New System.Drawing.Point(309, 6)
        LabelNumberOfRows.Name = "LabelNumberOfRows"
        LabelNumberOfRows.Size = New System.Drawing.Size(108, 13)
        LabelNumberOfRows.TabIndex = 13
        LabelNumberOfRows.Text = "LabelNumberOfRows"
        LabelNumberOfRows.Visible = False
        ' 
        ' LabelNumberOfItems
        ' 
        LabelNumberOfItems.AutoSize = True
        LabelNumberOfItems.Location = New System.Drawing.Point(440, 6)
        LabelNumberOfItems.Name = "LabelNumberOfItems"
        LabelNumberOfItems.Size = New System.Drawing.Size(106, 13)
        LabelNumberOfItems.TabIndex = 14
        LabelNumberOfItems.Text = "LabelNumberOfItems"
        LabelNumberOfItems.Visible = False
        ' 
        ' CheckBoxExactMatch
        ' 
        CheckBoxExactMatch.AutoSize = True
        CheckBoxExactMatch.Location = New System.Drawing.Point(719, 5)
        CheckBoxExactMatch.Name = "CheckBoxExactMatch"
        CheckBoxExactMatch.Size = New System.Drawing.Size(86, 17)
        CheckBoxExactMatch.TabIndex = 15
        CheckBoxExactMatch.Text = "Exact Match"
        CheckBoxExactMatch.UseVisualStyleBackColor = True
        CheckBoxExactMatch.Visible = False
        ' 
        ' FilterByCharButton
        ' 
        FilterByCharButton.Location = New System.Drawing.Point(881, 3)
        FilterByCharButton.Name = "FilterByCharButton"
        FilterByCharButton.Size = New System.Drawing.Size(101, 23)
        FilterByCharButton.TabIndex = 16
        FilterByCharButton.Text = "Filter"
        FilterByCharButton.UseVisualStyleBackColor = True
        FilterByCharButton.Visible = False
        ' 
        ' LabelFilterState
        ' 
        LabelFilterState.AutoSize = True
        LabelFilterState.Location = New System.Drawing.Point(988, 8)
        LabelFilterState.Name = "LabelFilterState"
        LabelFilterState.Size = New System.Drawing.Size(46, 13)
        LabelFilterState.TabIndex = 17
        LabelFilterState.Text = "Filter Off"
        LabelFilterState.Visible = False
        ' 
        ' ItemLucyRadioButton
        ' 
        ItemLucyRadioButton.AutoSize = True
        ItemLucyRadioButton.Checked = True
        ItemLucyRadioButton.Location = New System.Drawing.Point(18, 19)
        ItemLucyRadioButton.Name = "ItemLucyRadioButton"
        ItemLucyRadioButton.Size = New System.Drawing.Size(48, 17)
        ItemLucyRadioButton.TabIndex = 3
        ItemLucyRadioButton.TabStop = True
        ItemLucyRadioButton.Text = "Lucy"
        ItemLucyRadioButton.UseVisualStyleBackColor = True
        ' 
        ' URLChoiceGroupBox
        ' 
        URLChoiceGroupBox.Controls.Add(ItemMageloRadioButton)
        URLChoiceGroupBox.Controls.Add(ItemLucyRadioButton)
        URLChoiceGroupBox.Location = New System.Drawing.Point(1273, 17)
        URLChoiceGroupBox.Name = "URLChoiceGroupBox"
        URLChoiceGroupBox.Size = New System.Drawing.Size(186, 43)
        URLChoiceGroupBox.TabIndex = 3
        URLChoiceGroupBox.TabStop = False
        URLChoiceGroupBox.Text = "Clicking name of item takes you to:"
        ' 
        ' ItemMageloRadioButton
        ' 
        ItemMageloRadioButton.AutoSize = True
        ItemMageloRadioButton.Location = New System.Drawing.Point(98, 19)
        ItemMageloRadioButton.Name = "ItemMageloRadioButton"
        ItemMageloRadioButton.Size = New System.Drawing.Size(60, 17)
        ItemMageloRadioButton.TabIndex = 4
        ItemMageloRadioButton.TabStop = True
        ItemMageloRadioButton.Text = "Magelo"
        ItemMageloRadioButton.UseVisualStyleBackColor = True
        ' 
        ' ShowHideIDButton
        ' 
        ShowHideIDButton.Location = New System.Drawing.Point(1514, 5)
        ShowHideIDButton.Name = "ShowHideIDButton"
        ShowHideIDButton.Size = New System.Drawing.Size(83, 43)
        ShowHideIDButton.TabIndex = 9
        ShowHideIDButton.Text = "Show Item IDs"
        ShowHideIDButton.UseVisualStyleBackColor = True
        ' 
        ' TestButton
        ' 
        TestButton.Location = New System.Drawing.Point(1201, -2)
        TestButton.Name = "TestButton"
        TestButton.Size = New System.Drawing.Size(75, 23)
        TestButton.TabIndex = 18
        TestButton.Text = "TestButton"
        TestButton.UseVisualStyleBackColor = True
        ' 
        ' MainForm
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1762, 1051)
        Controls.Add(TestButton)
        Controls.Add(ShowHideIDButton)
        Controls.Add(URLChoiceGroupBox)
        Controls.Add(LabelFilterState)
        Controls.Add(FilterByCharButton)
        Controls.Add(CheckBoxExactMatch)
        Controls.Add(LabelNumberOfItems)
        Controls.Add(LabelNumberOfRows)
        Controls.Add(ButtonAllItems)
        Controls.Add(ToolStrip1)
        Controls.Add(ToolStripContainer1)
        Controls.Add(ButtonSearch)
        Controls.Add(TextBoxSearch)
        Controls.Add(TabControlInventory)
        Controls.Add(MenuStrip1)
        KeyPreview = True
        Name = "MainForm"
        Text = "EverQuest Inventory Report"
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        TabControlInventory.ResumeLayout(False)
        C1TabPage.ResumeLayout(False)
        TabControlCharacter1.ResumeLayout(False)
        C1WornTabPage.ResumeLayout(False)
        CType(WornDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        AchievementsTabPage.ResumeLayout(False)
        AchieveTableLayoutPanel.ResumeLayout(False)
        AchSearchResultsGroupBox.ResumeLayout(False)
        AchSearchResultsGroupBox.PerformLayout()
        AchieveSearchGroupBox.ResumeLayout(False)
        AchNWTableLayoutPanel.ResumeLayout(False)
        AchNWTableLayoutPanel.PerformLayout()
        C1RawInvTabPage.ResumeLayout(False)
        C1RawInvTabPage.PerformLayout()
        C1RawRETabPage.ResumeLayout(False)
        C1RawRETabPage.PerformLayout()
        RawAchTabPage.ResumeLayout(False)
        RawAchTabPage.PerformLayout()
        AllItemsTabPage.ResumeLayout(False)
        CType(DataGridViewAllItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        ToolStripContainer1.ResumeLayout(False)
        ToolStripContainer1.PerformLayout()
        URLChoiceGroupBox.ResumeLayout(False)
        URLChoiceGroupBox.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
