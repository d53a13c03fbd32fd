''' <summary>
''' The wait window that SplashScreenManager1 and 2 show while the main window loads or saves.
''' </summary>
Public Class WaitForm1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(240, 60)
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.Text = "PES 2014"
        Me.Controls.Add(New Label With {.Text = "Please wait...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub

End Class
