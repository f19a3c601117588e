Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stops the loop, the count and the download, and the step animation, so that no song counts
    ''' as chosen.
    ''' </summary>
    Public Sub stopsoundform1()
        TheSound.Stop()
        TheSound2.Stop()
        downloadmusic.Stop()
        Timer2.Enabled = False
        stopflag = True
        playingdownloads = False
    End Sub

End Class
