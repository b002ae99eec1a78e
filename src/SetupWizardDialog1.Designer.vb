<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetupWizardDialog1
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
        Me.LabelSetupWizard1Label1 = New System.Windows.Forms.Label()
        Me.LabelSetupWizard1Label2 = New System.Windows.Forms.Label()
        Me.ButtonChooseFolder = New System.Windows.Forms.Button()
        Me.ButtonImportSettings = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelSetupWizard1Label1
        '
        Me.LabelSetupWizard1Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSetupWizard1Label1.Location = New System.Drawing.Point(12, 9)
        Me.LabelSetupWizard1Label1.Name = "LabelSetupWizard1Label1"
        Me.LabelSetupWizard1Label1.Size = New System.Drawing.Size(460, 25)
        Me.LabelSetupWizard1Label1.TabIndex = 0
        Me.LabelSetupWizard1Label1.Text = "Output file folder"
        '
        'LabelSetupWizard1Label2
        '
        Me.LabelSetupWizard1Label2.Location = New System.Drawing.Point(12, 40)
        Me.LabelSetupWizard1Label2.Name = "LabelSetupWizard1Label2"
        Me.LabelSetupWizard1Label2.Size = New System.Drawing.Size(460, 110)
        Me.LabelSetupWizard1Label2.TabIndex = 1
        Me.LabelSetupWizard1Label2.Text = "Welcome. This first-time setup needs the folder where the game writes your output files " &
            "(/outputfile inventory, /outputfile realestate, /outputfile achievements). By default this is the game's folder." & vbCrLf & vbCrLf &
            "Choose that folder, or import the settings that you exported before."
        '
        'ButtonChooseFolder
        '
        Me.ButtonChooseFolder.Location = New System.Drawing.Point(12, 160)
        Me.ButtonChooseFolder.Name = "ButtonChooseFolder"
        Me.ButtonChooseFolder.Size = New System.Drawing.Size(150, 40)
        Me.ButtonChooseFolder.TabIndex = 2
        Me.ButtonChooseFolder.Text = "Choose Output File Folder..."
        Me.ButtonChooseFolder.UseVisualStyleBackColor = True
        '
        'ButtonImportSettings
        '
        Me.ButtonImportSettings.Location = New System.Drawing.Point(168, 160)
        Me.ButtonImportSettings.Name = "ButtonImportSettings"
        Me.ButtonImportSettings.Size = New System.Drawing.Size(150, 40)
        Me.ButtonImportSettings.TabIndex = 3
        Me.ButtonImportSettings.Text = "Import Settings..."
        Me.ButtonImportSettings.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(372, 160)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(100, 40)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "Exit"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'SetupWizardDialog1
        '
        Me.AcceptButton = Me.ButtonChooseFolder
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(484, 212)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonImportSettings)
        Me.Controls.Add(Me.ButtonChooseFolder)
        Me.Controls.Add(Me.LabelSetupWizard1Label2)
        Me.Controls.Add(Me.LabelSetupWizard1Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetupWizardDialog1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelSetupWizard1Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelSetupWizard1Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonChooseFolder As System.Windows.Forms.Button
    Friend WithEvents ButtonImportSettings As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
