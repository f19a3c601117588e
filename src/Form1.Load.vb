Imports Microsoft.DirectX.DirectSound
Imports Microsoft.DirectX.AudioVideoPlayback

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the sound objects that the handlers use. The loop and the count are loaded but not
    ''' playing, and stopflag stays True until a song is chosen.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DSDev = New Device
        DSDev.SetCooperativeLevel(Me, CooperativeLevel.Priority)
        DSDev1 = New Device
        DSDev1.SetCooperativeLevel(Me, CooperativeLevel.Priority)
        DSDev2 = New Device
        DSDev2.SetCooperativeLevel(Me, CooperativeLevel.Priority)
        BufferDesc = New BufferDescription
        BufferDesc.ControlFrequency = True
        BufferDesc1 = New BufferDescription
        BufferDesc2 = New BufferDescription
        BufferDesc2.ControlFrequency = True
        TheSound = New SecondaryBuffer("Songs\montuno 5.wav", BufferDesc, DSDev)
        TheSound2 = New SecondaryBuffer("Songs\count2.wav", BufferDesc2, DSDev2)
        downloadmusic = New Audio("Downloads\Mi Gente.mp3")
        oForm = New Form4
        stopflag = True
        CurPos = TrackBar1.Value
        loaddownloadbounds()
    End Sub

    ''' <summary>
    ''' Keeps the slider position from before a drag, so TrackBar1_MouseUp restarts the loop only
    ''' when the slider moved.
    ''' </summary>
    Private Sub TrackBar1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseDown
        CurPosPrevious = CurPos
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        CurPos = TrackBar1.Value
    End Sub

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
