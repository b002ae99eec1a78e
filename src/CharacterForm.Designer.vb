<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CharacterForm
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelCharacters = New System.Windows.Forms.Label()
        Me.CharacterDataGridView = New System.Windows.Forms.DataGridView()
        Me.ColumnCharacterName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCharacterServer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.CharacterDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelCharacters
        '
        Me.LabelCharacters.Location = New System.Drawing.Point(12, 9)
        Me.LabelCharacters.Name = "LabelCharacters"
        Me.LabelCharacters.Size = New System.Drawing.Size(360, 45)
        Me.LabelCharacters.TabIndex = 0
        Me.LabelCharacters.Text = "Up to 14 characters. Type a name and its server on the last row to add a character; " &
            "select a row and press Delete to remove one."
        '
        'CharacterDataGridView
        '
        Me.CharacterDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CharacterDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCharacterName, Me.ColumnCharacterServer})
        Me.CharacterDataGridView.Location = New System.Drawing.Point(12, 57)
        Me.CharacterDataGridView.Name = "CharacterDataGridView"
        Me.CharacterDataGridView.Size = New System.Drawing.Size(360, 380)
        Me.CharacterDataGridView.TabIndex = 1
        '
        'ColumnCharacterName
        '
        Me.ColumnCharacterName.HeaderText = "Name"
        Me.ColumnCharacterName.Name = "ColumnCharacterName"
        Me.ColumnCharacterName.Width = 150
        '
        'ColumnCharacterServer
        '
        Me.ColumnCharacterServer.HeaderText = "Server"
        Me.ColumnCharacterServer.Name = "ColumnCharacterServer"
        Me.ColumnCharacterServer.Width = 150
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(216, 447)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 25)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(297, 447)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'CharacterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(384, 484)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.CharacterDataGridView)
        Me.Controls.Add(Me.LabelCharacters)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CharacterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add / Remove Characters"
        CType(Me.CharacterDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelCharacters As System.Windows.Forms.Label
    Friend WithEvents CharacterDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ColumnCharacterName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCharacterServer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
