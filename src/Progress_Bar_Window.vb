Partial Public Class Progress_Bar_Window

    Public Sub New(ByVal windowText As String, ByVal maximum As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Initialize the progress bar with the inputs
        Me.progressBarLabel.Text = windowText
        ' Minimum, Value and the designer's Step are all 1, so the bar is full after maximum - 1
        ' increments. A maximum below 1 is taken as 1, so that Value 1 fits.
        Me.progressBar.Minimum = 1
        Me.progressBar.Maximum = Math.Max(maximum, 1)
        Me.progressBar.Value = 1

    End Sub

    Public Sub incrementValue()
        Me.progressBar.PerformStep()
        ' Refresh repaints now, so progress shows while the caller keeps the thread busy.
        Me.Refresh()
    End Sub

    Public Sub setText(ByVal str As String)
        Me.progressBarLabel.Text = str
        Me.Refresh()
    End Sub
End Class
