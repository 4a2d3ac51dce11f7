Partial Public Class Progress_Bar_Window
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.progressBar = New System.Windows.Forms.ProgressBar
        Me.progressBarLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'progressBar
        '
        Me.progressBar.Location = New System.Drawing.Point(16, 32)
        Me.progressBar.Name = "progressBar"
        Me.progressBar.Size = New System.Drawing.Size(296, 16)
        Me.progressBar.Step = 1
        Me.progressBar.TabIndex = 0
        '
        'progressBarLabel
        '
        Me.progressBarLabel.Location = New System.Drawing.Point(16, 10)
        Me.progressBarLabel.Name = "progressBarLabel"
        Me.progressBarLabel.Size = New System.Drawing.Size(296, 16)
        Me.progressBarLabel.TabIndex = 1
        Me.progressBarLabel.Text = "Label1"
        '
        'Progress_Bar_Window
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 54)
        Me.ControlBox = False
        Me.Controls.Add(Me.progressBarLabel)
        Me.Controls.Add(Me.progressBar)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Progress_Bar_Window"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Progress"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents progressBarLabel As System.Windows.Forms.Label

End Class
