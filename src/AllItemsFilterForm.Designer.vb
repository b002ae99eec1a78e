<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AllItemsFilterForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CheckedListBoxCharFilter = New System.Windows.Forms.CheckedListBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ApplyFilterButton = New System.Windows.Forms.Button()
        Me.ButtonFilterCheckAll = New System.Windows.Forms.Button()
        Me.CheckBoxREFilter = New System.Windows.Forms.CheckBox()
        Me.ButtonFilterUncheckAll = New System.Windows.Forms.Button()
        Me.ButtonRemoveFilter = New System.Windows.Forms.Button()
        Me.ApplyFilterCloseButton = New System.Windows.Forms.Button()
        Me.CheckBoxInventoryFilter = New System.Windows.Forms.CheckBox()
        Me.GroupBoxCheckedListBoxCharFilter = New System.Windows.Forms.GroupBox()
        Me.GroupBoxInclude = New System.Windows.Forms.GroupBox()
        Me.ButtonUncheckAllInclude = New System.Windows.Forms.Button()
        Me.CheckBoxTradeskillDepot = New System.Windows.Forms.CheckBox()
        Me.ButtonCheckAllInclude = New System.Windows.Forms.Button()
        Me.CheckBoxSharedBank = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDragonsHoard = New System.Windows.Forms.CheckBox()
        Me.ButtonRemoveClose = New System.Windows.Forms.Button()
        Me.GroupBoxCheckedListBoxCharFilter.SuspendLayout()
        Me.GroupBoxInclude.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckedListBoxCharFilter
        '
        Me.CheckedListBoxCharFilter.CheckOnClick = True
        Me.CheckedListBoxCharFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBoxCharFilter.FormattingEnabled = True
        Me.CheckedListBoxCharFilter.HorizontalScrollbar = True
        Me.CheckedListBoxCharFilter.Location = New System.Drawing.Point(6, 19)
        Me.CheckedListBoxCharFilter.Name = "CheckedListBoxCharFilter"
        Me.CheckedListBoxCharFilter.Size = New System.Drawing.Size(243, 270)
        Me.CheckedListBoxCharFilter.TabIndex = 0
        Me.CheckedListBoxCharFilter.ThreeDCheckBoxes = True
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(220, 584)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(115, 50)
        Me.ButtonClose.TabIndex = 1
        Me.ButtonClose.Text = "Cancel"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ApplyFilterButton
        '
        Me.ApplyFilterButton.Image = My.Resources.Resources.ftfilter_32px
        Me.ApplyFilterButton.Location = New System.Drawing.Point(83, 410)
        Me.ApplyFilterButton.Name = "ApplyFilterButton"
        Me.ApplyFilterButton.Size = New System.Drawing.Size(150, 60)
        Me.ApplyFilterButton.TabIndex = 2
        Me.ApplyFilterButton.Text = "Apply Filter"
        Me.ApplyFilterButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ApplyFilterButton.UseVisualStyleBackColor = True
        '
        'ButtonFilterCheckAll
        '
        Me.ButtonFilterCheckAll.Image = My.Resources.Resources._32px_Checkmark_green_svg
        Me.ButtonFilterCheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonFilterCheckAll.Location = New System.Drawing.Point(16, 305)
        Me.ButtonFilterCheckAll.Name = "ButtonFilterCheckAll"
        Me.ButtonFilterCheckAll.Size = New System.Drawing.Size(105, 42)
        Me.ButtonFilterCheckAll.TabIndex = 3
        Me.ButtonFilterCheckAll.Text = "Check All Characters"
        Me.ButtonFilterCheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonFilterCheckAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonFilterCheckAll.UseVisualStyleBackColor = True
        '
        'CheckBoxREFilter
        '
        Me.CheckBoxREFilter.AutoSize = True
        Me.CheckBoxREFilter.Checked = True
        Me.CheckBoxREFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxREFilter.Location = New System.Drawing.Point(149, 19)
        Me.CheckBoxREFilter.Name = "CheckBoxREFilter"
        Me.CheckBoxREFilter.Size = New System.Drawing.Size(81, 17)
        Me.CheckBoxREFilter.TabIndex = 4
        Me.CheckBoxREFilter.Text = "Real Estate"
        Me.CheckBoxREFilter.UseVisualStyleBackColor = True
        '
        'ButtonFilterUncheckAll
        '
        Me.ButtonFilterUncheckAll.Image = My.Resources.Resources.X_mark_svg
        Me.ButtonFilterUncheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonFilterUncheckAll.Location = New System.Drawing.Point(141, 305)
        Me.ButtonFilterUncheckAll.Name = "ButtonFilterUncheckAll"
        Me.ButtonFilterUncheckAll.Size = New System.Drawing.Size(105, 42)
        Me.ButtonFilterUncheckAll.TabIndex = 5
        Me.ButtonFilterUncheckAll.Text = "Uncheck All Characters"
        Me.ButtonFilterUncheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonFilterUncheckAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonFilterUncheckAll.UseVisualStyleBackColor = True
        '
        'ButtonRemoveFilter
        '
        Me.ButtonRemoveFilter.Image = My.Resources.Resources.ftfilterstop_32px
        Me.ButtonRemoveFilter.Location = New System.Drawing.Point(332, 410)
        Me.ButtonRemoveFilter.Name = "ButtonRemoveFilter"
        Me.ButtonRemoveFilter.Size = New System.Drawing.Size(150, 60)
        Me.ButtonRemoveFilter.TabIndex = 6
        Me.ButtonRemoveFilter.Text = "Remove Filter"
        Me.ButtonRemoveFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonRemoveFilter.UseVisualStyleBackColor = True
        '
        'ApplyFilterCloseButton
        '
        Me.ApplyFilterCloseButton.Image = My.Resources.Resources.filter_close_64x32_transparent
        Me.ApplyFilterCloseButton.Location = New System.Drawing.Point(83, 501)
        Me.ApplyFilterCloseButton.Name = "ApplyFilterCloseButton"
        Me.ApplyFilterCloseButton.Size = New System.Drawing.Size(150, 60)
        Me.ApplyFilterCloseButton.TabIndex = 7
        Me.ApplyFilterCloseButton.Text = "Apply Filter and Close"
        Me.ApplyFilterCloseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ApplyFilterCloseButton.UseVisualStyleBackColor = True
        '
        'CheckBoxInventoryFilter
        '
        Me.CheckBoxInventoryFilter.AutoSize = True
        Me.CheckBoxInventoryFilter.Checked = True
        Me.CheckBoxInventoryFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInventoryFilter.Location = New System.Drawing.Point(23, 19)
        Me.CheckBoxInventoryFilter.Name = "CheckBoxInventoryFilter"
        Me.CheckBoxInventoryFilter.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxInventoryFilter.TabIndex = 8
        Me.CheckBoxInventoryFilter.Text = "Inventory"
        Me.CheckBoxInventoryFilter.UseVisualStyleBackColor = True
        '
        'GroupBoxCheckedListBoxCharFilter
        '
        Me.GroupBoxCheckedListBoxCharFilter.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.GroupBoxCheckedListBoxCharFilter.Controls.Add(Me.CheckedListBoxCharFilter)
        Me.GroupBoxCheckedListBoxCharFilter.Controls.Add(Me.ButtonFilterUncheckAll)
        Me.GroupBoxCheckedListBoxCharFilter.Controls.Add(Me.ButtonFilterCheckAll)
        Me.GroupBoxCheckedListBoxCharFilter.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxCheckedListBoxCharFilter.Name = "GroupBoxCheckedListBoxCharFilter"
        Me.GroupBoxCheckedListBoxCharFilter.Size = New System.Drawing.Size(258, 361)
        Me.GroupBoxCheckedListBoxCharFilter.TabIndex = 9
        Me.GroupBoxCheckedListBoxCharFilter.TabStop = False
        Me.GroupBoxCheckedListBoxCharFilter.Text = "Characters"
        '
        'GroupBoxInclude
        '
        Me.GroupBoxInclude.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.GroupBoxInclude.Controls.Add(Me.ButtonUncheckAllInclude)
        Me.GroupBoxInclude.Controls.Add(Me.CheckBoxTradeskillDepot)
        Me.GroupBoxInclude.Controls.Add(Me.ButtonCheckAllInclude)
        Me.GroupBoxInclude.Controls.Add(Me.CheckBoxSharedBank)
        Me.GroupBoxInclude.Controls.Add(Me.CheckBoxDragonsHoard)
        Me.GroupBoxInclude.Controls.Add(Me.CheckBoxInventoryFilter)
        Me.GroupBoxInclude.Controls.Add(Me.CheckBoxREFilter)
        Me.GroupBoxInclude.Location = New System.Drawing.Point(293, 31)
        Me.GroupBoxInclude.Name = "GroupBoxInclude"
        Me.GroupBoxInclude.Size = New System.Drawing.Size(258, 206)
        Me.GroupBoxInclude.TabIndex = 6
        Me.GroupBoxInclude.TabStop = False
        Me.GroupBoxInclude.Text = "Include"
        '
        'ButtonUncheckAllInclude
        '
        Me.ButtonUncheckAllInclude.Image = My.Resources.Resources.X_mark_svg
        Me.ButtonUncheckAllInclude.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonUncheckAllInclude.Location = New System.Drawing.Point(149, 150)
        Me.ButtonUncheckAllInclude.Name = "ButtonUncheckAllInclude"
        Me.ButtonUncheckAllInclude.Size = New System.Drawing.Size(96, 42)
        Me.ButtonUncheckAllInclude.TabIndex = 12
        Me.ButtonUncheckAllInclude.Text = "Uncheck All Include"
        Me.ButtonUncheckAllInclude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonUncheckAllInclude.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonUncheckAllInclude.UseVisualStyleBackColor = True
        '
        'CheckBoxTradeskillDepot
        '
        Me.CheckBoxTradeskillDepot.AutoSize = True
        Me.CheckBoxTradeskillDepot.Checked = True
        Me.CheckBoxTradeskillDepot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTradeskillDepot.Location = New System.Drawing.Point(75, 85)
        Me.CheckBoxTradeskillDepot.Name = "CheckBoxTradeskillDepot"
        Me.CheckBoxTradeskillDepot.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxTradeskillDepot.TabIndex = 10
        Me.CheckBoxTradeskillDepot.Text = "Tradeskill Depot"
        Me.CheckBoxTradeskillDepot.UseVisualStyleBackColor = True
        '
        'ButtonCheckAllInclude
        '
        Me.ButtonCheckAllInclude.Image = My.Resources.Resources._32px_Checkmark_green_svg
        Me.ButtonCheckAllInclude.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonCheckAllInclude.Location = New System.Drawing.Point(23, 150)
        Me.ButtonCheckAllInclude.Name = "ButtonCheckAllInclude"
        Me.ButtonCheckAllInclude.Size = New System.Drawing.Size(105, 42)
        Me.ButtonCheckAllInclude.TabIndex = 11
        Me.ButtonCheckAllInclude.Text = "Check All Include"
        Me.ButtonCheckAllInclude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonCheckAllInclude.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonCheckAllInclude.UseVisualStyleBackColor = True
        '
        'CheckBoxSharedBank
        '
        Me.CheckBoxSharedBank.AutoSize = True
        Me.CheckBoxSharedBank.Checked = True
        Me.CheckBoxSharedBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSharedBank.Location = New System.Drawing.Point(23, 52)
        Me.CheckBoxSharedBank.Name = "CheckBoxSharedBank"
        Me.CheckBoxSharedBank.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxSharedBank.TabIndex = 6
        Me.CheckBoxSharedBank.Text = "Shared Bank"
        Me.CheckBoxSharedBank.UseVisualStyleBackColor = True
        '
        'CheckBoxDragonsHoard
        '
        Me.CheckBoxDragonsHoard.AutoSize = True
        Me.CheckBoxDragonsHoard.Checked = True
        Me.CheckBoxDragonsHoard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDragonsHoard.Location = New System.Drawing.Point(149, 52)
        Me.CheckBoxDragonsHoard.Name = "CheckBoxDragonsHoard"
        Me.CheckBoxDragonsHoard.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxDragonsHoard.TabIndex = 9
        Me.CheckBoxDragonsHoard.Text = "Dragon's Hoard"
        Me.CheckBoxDragonsHoard.UseVisualStyleBackColor = True
        '
        'ButtonRemoveClose
        '
        Me.ButtonRemoveClose.Image = My.Resources.Resources.filterstop_close_64x32
        Me.ButtonRemoveClose.Location = New System.Drawing.Point(332, 501)
        Me.ButtonRemoveClose.Name = "ButtonRemoveClose"
        Me.ButtonRemoveClose.Size = New System.Drawing.Size(150, 60)
        Me.ButtonRemoveClose.TabIndex = 10
        Me.ButtonRemoveClose.Text = "Remove Filter and Close"
        Me.ButtonRemoveClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonRemoveClose.UseVisualStyleBackColor = True
        '
        'AllItemsFilterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(576, 646)
        Me.DoubleBuffered = True
        Me.Controls.Add(Me.ButtonRemoveClose)
        Me.Controls.Add(Me.GroupBoxInclude)
        Me.Controls.Add(Me.GroupBoxCheckedListBoxCharFilter)
        Me.Controls.Add(Me.ApplyFilterCloseButton)
        Me.Controls.Add(Me.ButtonRemoveFilter)
        Me.Controls.Add(Me.ApplyFilterButton)
        Me.Controls.Add(Me.ButtonClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllItemsFilterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filter"
        Me.GroupBoxCheckedListBoxCharFilter.ResumeLayout(False)
        Me.GroupBoxInclude.ResumeLayout(False)
        Me.GroupBoxInclude.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CheckedListBoxCharFilter As CheckedListBox
    Friend WithEvents ButtonClose As Button
    Friend WithEvents ApplyFilterButton As Button
    Friend WithEvents ButtonFilterCheckAll As Button
    Friend WithEvents CheckBoxREFilter As CheckBox
    Friend WithEvents ButtonFilterUncheckAll As Button
    Friend WithEvents ButtonRemoveFilter As Button
    Friend WithEvents ApplyFilterCloseButton As Button
    Friend WithEvents CheckBoxInventoryFilter As CheckBox
    Friend WithEvents GroupBoxCheckedListBoxCharFilter As GroupBox
    Friend WithEvents GroupBoxInclude As GroupBox
    Friend WithEvents CheckBoxDragonsHoard As CheckBox
    Friend WithEvents ButtonRemoveClose As Button
    Friend WithEvents CheckBoxSharedBank As CheckBox
    Friend WithEvents CheckBoxTradeskillDepot As CheckBox
    Friend WithEvents ButtonCheckAllInclude As Button
    Friend WithEvents ButtonUncheckAllInclude As Button
End Class
