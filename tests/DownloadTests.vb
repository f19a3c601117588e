Imports System.Threading

''' <summary>
''' Playing a downloaded song and scoring First Beat against its brackets.
''' </summary>
Public Class DownloadTests

    ''' <summary>Each song's bound prefix, last bound and the multiplier that turns seconds into its units.</summary>
    Private Shared ReadOnly Songs As Tuple(Of String, String, Integer, Double)() = {
        Tuple.Create("Mi Gente", "G", 119, 24.003233),
        Tuple.Create("Escandalo", "E", 120, 24.00264919),
        Tuple.Create("Deseo", "cf", 79, 24.00358018),
        Tuple.Create("Lets Try to Make It", "lt", 136, 24.00227422),
        Tuple.Create("Freedom", "mf", 102, 24.00324177)}

    ''' <summary>
    ''' Stopping first zeroes the stub player's clock, so the position set next stays fixed while
    ''' First Beat is clicked and Label4 is read. Units become seconds as units / multiplier / 1000,
    ''' so 94196 / 24.003233 / 1000 is about 3.924 s.
    ''' </summary>
    Private Shared Function FirstBeatAt(ByVal main As Form1, ByVal units As Double, ByVal multiplier As Double) As String
        Dim download = Field(main, "downloadmusic")
        download.Stop()
        download.CurrentPosition = units / multiplier / 1000
        main.Button5.PerformClick()
        Return main.Label4.Text
    End Function

    <Fact>
    Public Sub ChoosingADownloadPlaysItInsteadOfThePracticeLoop()
        Using main = OpenForm1()
            ' Montuno 2 is chosen first so that the practice loop is running when the download
            ' takes over.
            Messages(Sub() main.ListBox1.SelectedIndex = 1)
            Assert.Empty(Messages(Sub() main.Downloadbox.SelectedIndex = 2))
            Assert.Equal(-1, main.ListBox1.SelectedIndex)
            Assert.True(Field(main, "playingdownloads"))
            Assert.False(Field(main, "stopflag"))
            ' The loop cursor stays put over 50 ms, which shows that the loop is paused while the
            ' download plays.
            Dim loopPosition = Field(main, "TheSound").PlayPosition
            Thread.Sleep(50)
            Assert.Equal(loopPosition, Field(main, "TheSound").PlayPosition)
            Assert.True(Field(main, "downloadmusic").CurrentPosition > 0)
            ' Choosing a practice song again clears the download choice and its flag.
            Messages(Sub() main.ListBox1.SelectedIndex = 1)
            Assert.Equal(-1, main.Downloadbox.SelectedIndex)
            Assert.False(Field(main, "playingdownloads"))
        End Using
    End Sub

    <Fact>
    Public Sub FirstBeatScoresTheDownloadNearATargetAndRatesPastTheEndBad()
        Using main = OpenForm1()
            main.Downloadbox.SelectedIndex = 0
            ' A point 100 units past the bound 94096 scores Good with a score above 99. A point
            ' halfway into that bracket scores Bad: 94096 + 23594 = 117690, because \ truncates.
            Assert.Equal("Good", FirstBeatAt(main, 94196, 24.003233))
            Assert.True(CDbl(main.Label5.Text) > 99)
            Assert.Equal("Bad", FirstBeatAt(main, 94096 + 47189 \ 2, 24.003233))
            ' Past the last bound the rating is Bad and Label5 is left as a single space.
            Assert.Equal("Bad", FirstBeatAt(main, 5478509 + 1000, 24.003233))
            Assert.Equal(" ", main.Label5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EverySongsBoundsAgreeWithItsBrackets()
        Using main = OpenForm1()
            For Each song In Songs
                main.Downloadbox.SelectedItem = song.Item1
                ' Bounds are read by field name, the prefix plus an index (G2, G3, ...). k stops
                ' one below the last so that every bound has a next one.
                For k = 2 To song.Item3 - 1
                    Dim bound As Integer = Field(main, song.Item2 & k)
                    Dim nextBound As Integer = Field(main, song.Item2 & (k + 1))
                    Dim where = song.Item2 & k
                    Assert.Equal("Good", FirstBeatAt(main, bound + 100, song.Item4))
                    Assert.True(CDbl(main.Label5.Text) > 99, where)
                    ' A point midway between two bounds must rate Bad; / keeps the half unit that
                    ' \ would drop.
                    Assert.Equal("Bad", FirstBeatAt(main, (bound + nextBound) / 2, song.Item4))
                Next
            Next
        End Using
    End Sub
End Class
