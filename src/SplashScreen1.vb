''' <summary>
''' Shown by Form1 while it starts, with the program's title. Form1 closes it once a panel shows.
''' </summary>
Public Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As Label

    Public Sub New()
        lblTitle = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .Font = New Font("Arial", 15.75!, FontStyle.Bold), .Text = My.Application.Info.Title}
        Controls.Add(lblTitle)
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        ClientSize = New Size(400, 200)
    End Sub
End Class
