' Stand-in for Managed DirectX's Microsoft.DirectX.AudioVideoPlayback.Audio: it opens an existing
' file, makes no sound and counts CurrentPosition in seconds while playing.
Imports System.IO

Namespace Microsoft.DirectX.AudioVideoPlayback

    Public Class Audio
        Private startSeconds As Double
        Private ReadOnly clock As New Stopwatch

        Public Sub New(ByVal fileName As String)
            fileName = fileName.Replace("\"c, Path.DirectorySeparatorChar)
            ' Only the file's existence is checked here; unlike the real class, it is never
            ' decoded.
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Audio file not found", fileName)
        End Sub

        Public Property CurrentPosition As Double
            Get
                Return startSeconds + clock.Elapsed.TotalSeconds
            End Get
            Set(ByVal value As Double)
                startSeconds = value
                If clock.IsRunning Then clock.Restart()
            End Set
        End Property

        Public Sub Play()
            clock.Start()
        End Sub

        Public Sub [Stop]()
            clock.Reset()
            startSeconds = 0
        End Sub
    End Class

End Namespace
