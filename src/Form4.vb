''' <summary>
''' Opened by Form1 once its own sound is stopped. Form1 resets Label1 to "0" and calls stoplay
''' whenever a song is chosen.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New System.Windows.Forms.Label

    Public Sub New()
        Label1.Text = "0"
        Controls.Add(Label1)
        Text = "Salsa Timing Gone Wild"
    End Sub

    ''' <summary>
    ''' Form4 plays nothing of its own, so there is nothing to stop.
    ''' </summary>
    Public Sub stoplay()
    End Sub
End Class
