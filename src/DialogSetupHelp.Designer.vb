<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogSetupHelp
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
        Me.SetupHelpTextBox = New System.Windows.Forms.TextBox()
        Me.ShowSetupHelpCheckBox = New System.Windows.Forms.CheckBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SetupHelpTextBox
        '
        Me.SetupHelpTextBox.Location = New System.Drawing.Point(12, 12)
        Me.SetupHelpTextBox.Multiline = True
        Me.SetupHelpTextBox.Name = "SetupHelpTextBox"
        Me.SetupHelpTextBox.ReadOnly = True
        Me.SetupHelpTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SetupHelpTextBox.Size = New System.Drawing.Size(460, 260)
        Me.SetupHelpTextBox.TabIndex = 0
        Me.SetupHelpTextBox.TabStop = False
        Me.SetupHelpTextBox.Text = "This program shows the files that the game writes for your characters." & vbCrLf & vbCrLf &
            "1. In the game, log in with each character and type:" & vbCrLf &
            "      /outputfile inventory" & vbCrLf &
            "      /outputfile realestate" & vbCrLf &
            "      /outputfile achievements" & vbCrLf &
            "   The game writes <Name>_<server>-Inventory.txt, -RealEstate.txt and -Achievements.txt into its folder." & vbCrLf & vbCrLf &
            "2. Tools > Change Outputfile Folder Location: choose the folder that holds these files." & vbCrLf & vbCrLf &
            "3. Tools > Add / Remove Characters: enter each character's name and server." & vbCrLf & vbCrLf &
            "4. After writing new files in the game, use Tools > Reload EQ Output Files."
        '
        'ShowSetupHelpCheckBox
        '
        Me.ShowSetupHelpCheckBox.AutoSize = True
        Me.ShowSetupHelpCheckBox.Location = New System.Drawing.Point(12, 287)
        Me.ShowSetupHelpCheckBox.Name = "ShowSetupHelpCheckBox"
        Me.ShowSetupHelpCheckBox.Size = New System.Drawing.Size(130, 17)
        Me.ShowSetupHelpCheckBox.TabIndex = 1
        Me.ShowSetupHelpCheckBox.Text = "Show this at startup"
        Me.ShowSetupHelpCheckBox.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(397, 282)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 25)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'DialogSetupHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(484, 318)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ShowSetupHelpCheckBox)
        Me.Controls.Add(Me.SetupHelpTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSetupHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SetupHelpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShowSetupHelpCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
