<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExportImportForm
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
        Me.LabelExportImport = New System.Windows.Forms.Label()
        Me.ButtonExportSettings = New System.Windows.Forms.Button()
        Me.ButtonImportSettings = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelExportImport
        '
        Me.LabelExportImport.Location = New System.Drawing.Point(12, 9)
        Me.LabelExportImport.Name = "LabelExportImport"
        Me.LabelExportImport.Size = New System.Drawing.Size(360, 45)
        Me.LabelExportImport.TabIndex = 0
        Me.LabelExportImport.Text = "Save the output file folder, the setup help choice and your characters to a text file, " &
            "or read them back from one."
        '
        'ButtonExportSettings
        '
        Me.ButtonExportSettings.Location = New System.Drawing.Point(12, 60)
        Me.ButtonExportSettings.Name = "ButtonExportSettings"
        Me.ButtonExportSettings.Size = New System.Drawing.Size(120, 40)
        Me.ButtonExportSettings.TabIndex = 1
        Me.ButtonExportSettings.Text = "Export Settings..."
        Me.ButtonExportSettings.UseVisualStyleBackColor = True
        '
        'ButtonImportSettings
        '
        Me.ButtonImportSettings.Location = New System.Drawing.Point(138, 60)
        Me.ButtonImportSettings.Name = "ButtonImportSettings"
        Me.ButtonImportSettings.Size = New System.Drawing.Size(120, 40)
        Me.ButtonImportSettings.TabIndex = 2
        Me.ButtonImportSettings.Text = "Import Settings..."
        Me.ButtonImportSettings.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(297, 60)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 40)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ExportImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(384, 112)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonImportSettings)
        Me.Controls.Add(Me.ButtonExportSettings)
        Me.Controls.Add(Me.LabelExportImport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export/Import Settings"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelExportImport As System.Windows.Forms.Label
    Friend WithEvents ButtonExportSettings As System.Windows.Forms.Button
    Friend WithEvents ButtonImportSettings As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
