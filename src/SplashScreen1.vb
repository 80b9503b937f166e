Namespace WinRAP
    Public Class SplashScreen1
        Inherits Form
        Public Sub New()
            ' With no border or caption, the docked label covers the whole window.
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ' Title and version come from the assembly metadata through My.Application.Info.
            Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter,
                .Text = $"{My.Application.Info.Title} {My.Application.Info.Version}"})
        End Sub
    End Class
End Namespace
