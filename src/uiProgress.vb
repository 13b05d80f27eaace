''' <summary>
''' A small window that shows that work is going on, e.g. while cDiskChart scans a drive.
''' </summary>
Public Class uiProgress
    Inherits Form

    Private m_ProgressBar As New ProgressBar

    Public Sub New()
        Me.Text = "GoGetHardware"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(300, 40)
        Me.TopMost = True
        m_ProgressBar.Style = ProgressBarStyle.Marquee
        m_ProgressBar.Dock = DockStyle.Fill
        Me.Controls.Add(m_ProgressBar)
    End Sub

End Class
