''' <summary>
''' The register window: Form1's Register menu shows it and points WebBrowser1 at the register page.
''' </summary>
Public Class Form8
    Inherits System.Windows.Forms.Form

    Friend WithEvents WebBrowser1 As New System.Windows.Forms.WebBrowser

    Public Sub New()
        WebBrowser1.Dock = DockStyle.Fill
        Controls.Add(WebBrowser1)
        ClientSize = New Size(800, 600)
        Text = "Register"
    End Sub
End Class
