''' <summary>
''' The splash shown while Form1 waits at Opacity 0; Form1's Timer4_Tick closes it.
''' </summary>
Public Class SplashScreen2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim title As New Label
        title.Dock = DockStyle.Fill
        title.Font = New Font("Comic Sans MS", 24.0!)
        title.ForeColor = Color.White
        title.Text = "Salsa Timing Gone Wild"
        title.TextAlign = ContentAlignment.MiddleCenter
        Controls.Add(title)
        BackColor = Color.SlateBlue
        ClientSize = New Size(480, 240)
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
    End Sub
End Class
