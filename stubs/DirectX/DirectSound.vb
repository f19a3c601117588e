' Stand-in for Managed DirectX's Microsoft.DirectX.DirectSound, which has no build for this machine.
' It makes no sound. A SecondaryBuffer reads its WAV file's header, and its play cursor moves as
' the real one would: Frequency * block align bytes a second of elapsed time from where it was
' set, wrapping at the data length when looping and halting at the end otherwise.
Imports System.IO

Namespace Microsoft.DirectX.DirectSound

    Public Enum CooperativeLevel
        Normal = 1
        Priority = 2
    End Enum

    Public Enum BufferPlayFlags
        [Default] = 0
        Looping = 1
    End Enum

    Public Class Device
        ''' <summary>
        ''' This is empty here, unlike DirectSound, where it binds the device's use of the sound
        ''' card to the owner window.
        ''' </summary>
        Public Sub SetCooperativeLevel(ByVal owner As System.Windows.Forms.Control, ByVal level As CooperativeLevel)
        End Sub
    End Class

    Public Class BufferDescription
        Public Property ControlFrequency As Boolean
        Public Property ControlVolume As Boolean
    End Class

    Public Class Buffer
        Private dataLength, blockAlign, rate, startPosition As Integer
        Private looping As Boolean
        Private ReadOnly clock As New Stopwatch

        Protected Sub New(ByVal fileName As String)
            Using reader As New BinaryReader(File.OpenRead(fileName.Replace("\"c, Path.DirectorySeparatorChar)))
                reader.BaseStream.Position = 12
                Do While dataLength = 0
                    Dim chunk As String = New String(reader.ReadChars(4))
                    Dim size As Integer = reader.ReadInt32()
                    Dim nextChunk As Long = reader.BaseStream.Position + size
                    If chunk = "fmt " Then
                        reader.ReadInt16()
                        reader.ReadInt16()
                        rate = reader.ReadInt32()
                        reader.ReadInt32()
                        blockAlign = reader.ReadInt16()
                    ElseIf chunk = "data" Then
                        dataLength = size
                    End If
                    reader.BaseStream.Position = nextChunk
                Loop
            End Using
        End Sub

        Public ReadOnly Property PlayPosition As Integer
            Get
                Dim position As Long = startPosition + CLng(Math.Floor(clock.Elapsed.TotalSeconds * rate)) * blockAlign
                If position >= dataLength Then
                    If looping Then
                        position = position Mod dataLength
                    Else
                        position = dataLength
                    End If
                End If
                Return CInt(position)
            End Get
        End Property

        Public Property Frequency As Integer
            Get
                Return rate
            End Get
            Set(ByVal value As Integer)
                SetCurrentPosition(PlayPosition)
                rate = value
            End Set
        End Property

        Public Sub Play(ByVal priority As Integer, ByVal flags As BufferPlayFlags)
            looping = (flags And BufferPlayFlags.Looping) <> 0
            clock.Start()
        End Sub

        Public Sub [Stop]()
            startPosition = PlayPosition
            clock.Reset()
        End Sub

        Public Sub SetCurrentPosition(ByVal newPosition As Integer)
            startPosition = newPosition
            If clock.IsRunning Then clock.Restart()
        End Sub
    End Class

    Public Class SecondaryBuffer
        Inherits Buffer

        ''' <summary>
        ''' The description and the device are ignored, so Frequency can be set here even where a
        ''' real buffer made without ControlFrequency would refuse it.
        ''' </summary>
        Public Sub New(ByVal fileName As String, ByVal description As BufferDescription, ByVal parent As Device)
            MyBase.New(fileName)
        End Sub
    End Class

End Namespace
