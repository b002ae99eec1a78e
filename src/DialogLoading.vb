''' <summary>
''' The small modeless progress dialog that long jobs Show, move LoadingProgressBar (0 to 100) on,
''' and Close.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogLoading
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LoadingProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'LoadingProgressBar
        '
        Me.LoadingProgressBar.Location = New System.Drawing.Point(12, 12)
        Me.LoadingProgressBar.Name = "LoadingProgressBar"
        Me.LoadingProgressBar.Size = New System.Drawing.Size(260, 23)
        Me.LoadingProgressBar.TabIndex = 0
        '
        'DialogLoading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 47)
        Me.ControlBox = False
        Me.Controls.Add(Me.LoadingProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DialogLoading"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loading..."
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' The bar keeps the default range of 0 to 100. Callers must set values inside that range, or
    ''' the assignment throws.
    ''' </summary>
    Friend WithEvents LoadingProgressBar As System.Windows.Forms.ProgressBar
End Class
