Imports System.Threading

''' <summary>
''' The practice loop on Form1, through the DirectSound stand-in.
''' </summary>
Public Class PracticeLoopTests

    ''' <summary>
    ''' Each caller gets a fresh Form1 with Montuno 2 (index 1) chosen and the loop playing; the
    ''' empty message list shows the choice was accepted.
    ''' </summary>
    Private Shared Function WithMontuno2() As Form1
        Dim main = OpenForm1()
        Assert.Empty(Messages(Sub() main.ListBox1.SelectedIndex = 1))
        Return main
    End Function

    ''' <summary>Freezes the loop's play cursor at a known byte position.</summary>
    Private Shared Sub HoldLoopAt(ByVal main As Form1, ByVal position As Integer)
        ' In the stub, Stop saves the cursor and halts the clock, and SetCurrentPosition does not
        ' restart a halted clock. The cursor therefore stays at position until Play runs again.
        Field(main, "TheSound").Stop()
        Field(main, "TheSound").SetCurrentPosition(position)
    End Sub

    <Fact>
    Public Sub ChoosingMontuno2LoopsItAndOtherSongsShowTheDemoMessage()
        Using main = WithMontuno2()
            Assert.False(Field(main, "stopflag"))
            ' The loop starts at 44100 and its cursor moves within 50 ms.
            Assert.Equal(44100, Field(main, "TheSound").Frequency)
            Thread.Sleep(50)
            Assert.True(Field(main, "TheSound").PlayPosition > 0)
            Assert.True(main.RadioButton1.Enabled)
            ' Any other song, here index 4, gives the demo message and disables RadioButton1.
            Assert.Equal({"This demo version only works with Montuno 2"}, Messages(Sub() main.ListBox1.SelectedIndex = 4))
            Assert.False(main.RadioButton1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ReleasingTheSliderAfterADragRetunesBothBuffers()
        Using main = OpenForm1()
            Dim release As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
            ' Releasing the slider with no song chosen only shows a message.
            Assert.Equal({"You need to select a song"}, Messages(Sub() Raise(main.TrackBar1, "OnMouseUp", release)))
            Messages(Sub() main.ListBox1.SelectedIndex = 1)
            Raise(main.TrackBar1, "OnMouseDown", release)
            main.TrackBar1.Value = 100
            Raise(main.TrackBar1, "OnMouseUp", release)
            ' Moving the slider from its opening 50 to 100 raises both buffers from 44100 to
            ' 55125, a quarter higher.
            Assert.Equal(55125, Field(main, "TheSound").Frequency)
            Assert.Equal(55125, Field(main, "TheSound2").Frequency)
        End Using
    End Sub

    <Fact>
    Public Sub FirstBeatScoresThePlayCursorAgainstTheChosenBeatTable()
        ' ListBox4 index, play cursor, score shown in Label5, rating in Label4.
        Dim cases = {
            Tuple.Create(1, 520000, 95.21, "Good"),
            Tuple.Create(1, 300000, 60.45, "Bad"),
            Tuple.Create(2, 20000, 94.08, "Good"),
            Tuple.Create(2, 100000, 70.41, "Bad"),
            Tuple.Create(2, 420000, 96.74, "Good"),
            Tuple.Create(3, 500000, 97.03, "Good"),
            Tuple.Create(3, 600000, 80.94, "Bad"),
            Tuple.Create(0, 690000, 97.55, "Good"),
            Tuple.Create(0, 650000, 91.9, "Bad"),
            Tuple.Create(0, 100000, 85.86, "Bad")}
        ' Each case gets its own Form1, so only the table index and the held cursor decide Label5
        ' and Label4. Label5 is compared to two decimals.
        For Each beat In cases
            Using main = WithMontuno2()
                main.ListBox4.SelectedIndex = beat.Item1
                HoldLoopAt(main, beat.Item2)
                main.Button5.PerformClick()
                Dim where = beat.Item1 & " at " & beat.Item2
                Assert.True(Math.Abs(CDbl(main.Label5.Text) - beat.Item3) < 0.01, where & ": " & main.Label5.Text)
                Assert.Equal(beat.Item4, main.Label4.Text)
                ' The click also starts Timer3, which shrinks Label4's font.
                Assert.True(main.Timer3.Enabled, where)
            End Using
        Next
        ' The practice loop is scored against its own length after another table's click.
        Using main = WithMontuno2()
            main.ListBox4.SelectedIndex = 2
            HoldLoopAt(main, 20000)
            main.Button5.PerformClick()
            ' Switching to table 0 after scoring table 2 must give the same 91.9 and Bad at 650000
            ' as a fresh form does, so the earlier click leaves nothing behind.
            main.ListBox4.SelectedIndex = 0
            HoldLoopAt(main, 650000)
            main.Button5.PerformClick()
            Assert.True(Math.Abs(CDbl(main.Label5.Text) - 91.9) < 0.01, main.Label5.Text)
            Assert.Equal("Bad", main.Label4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FirstBeatWithoutASongOnlyAsksForOne()
        Using main = OpenForm1()
            ' Without a song the click only shows the message: Timer3 stays off and Label5 stays
            ' empty.
            Assert.Equal({"You need to select a song"}, Messages(Sub() main.Button5.PerformClick()))
            Assert.False(main.Timer3.Enabled)
            Assert.Equal("", main.Label5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Timer3ShrinksTheRatingAndThenStops()
        Using main = WithMontuno2()
            main.Button5.PerformClick()
            Dim sizes As New List(Of Single)
            For tick = 1 To 3
                ' Ticks are raised directly rather than waited for. By the third tick the font is
                ' back at 36 and the timer has disabled itself.
                Raise(main.Timer3, "OnTick", EventArgs.Empty)
                sizes.Add(main.Label4.Font.Size)
            Next
            Assert.True(sizes(1) < sizes(0))
            Assert.Equal(36.0!, sizes(2))
            Assert.False(main.Timer3.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CountTrackStartsAtTheSongCursorAndStopsRewound()
        Using main = WithMontuno2()
            ' The loop is held at 100000 so that the count track's start can be compared with it.
            HoldLoopAt(main, 100000)
            main.CheckBox1.Checked = True
            Dim count = Field(main, "TheSound2")
            count.Stop()
            ' TheSound2 runs until Stop, so its cursor may drift up to 44100 bytes past 99980.
            Assert.InRange(CInt(count.PlayPosition), 99980, 99980 + 44100)
            Assert.False(main.Downloadbox.Enabled)
            main.CheckBox1.Checked = False
            ' Unchecking rewinds the count track to 0 and enables Downloadbox again.
            Assert.Equal(0, count.PlayPosition)
            Assert.True(main.Downloadbox.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PercussionHitIsJudgedByTheLoopCursor()
        Using main = OpenForm1()
            ' Percussion picks need a song first and then CheckBox2; each refusal shows one
            ' message box.
            Assert.Equal({"Please Select a Song"}, Messages(Sub() main.ListBox2.SelectedIndex = 0))
        End Using
        Using main = WithMontuno2()
            Assert.Equal({"Please select the check box above"}, Messages(Sub() main.ListBox2.SelectedIndex = 1))
            main.CheckBox2.Checked = True
            HoldLoopAt(main, 20000)
            main.ListBox2.SelectedIndex = 2
            ' A hit with the loop at 20000 gets one of three praise texts and starts TheSound1; a
            ' hit at 200000 gets one of three miss texts.
            Assert.Contains(main.Label4.Text, {"Cool !", "Yeah", "Nice"})
            Thread.Sleep(20)
            Assert.True(Field(main, "TheSound1").PlayPosition > 0)
            HoldLoopAt(main, 200000)
            main.ListBox2.SelectedIndex = 3
            Assert.Contains(main.Label4.Text, {"Bad", "Nope", "Wrong"})
        End Using
    End Sub

    <Fact>
    Public Sub Timer2ShowsTheStepPicturesForEachSliceOfTheLoop()
        Using main = WithMontuno2()
            ' RadioButton1 starts Timer2. Each shown call holds the loop at a byte position and
            ' ticks once, then returns PictureBox3 to PictureBox6 as 1 for visible and 0 for
            ' hidden.
            main.RadioButton1.Checked = True
            Assert.True(main.Timer2.Enabled)
            Dim pictures = Function() String.Concat(New PictureBox() {main.PictureBox3, main.PictureBox4, main.PictureBox5, main.PictureBox6}.
                                                    Select(Function(picture) If(picture.Visible, "1", "0")))
            Dim shown = Function(position As Integer) As String
                            HoldLoopAt(main, position)
                            Raise(main.Timer2, "OnTick", EventArgs.Empty)
                            Return pictures()
                        End Function
            Assert.Equal("1000", shown(35365))
            Assert.Equal("0001", shown(353652))
            main.RadioButton2.Checked = True
            ' Under RadioButton2 the same position 353652 shows a different picture, so the
            ' slicing depends on the mode.
            Assert.Equal("1000", shown(353652))
            Assert.Equal("0101", shown(106000))
            main.RadioButton3.Checked = True
            ' RadioButton3 stops Timer2 and leaves the middle two pictures shown.
            Assert.False(main.Timer2.Enabled)
            Assert.Equal("0110", pictures())
        End Using
    End Sub

    <Fact>
    Public Sub PlayModeLocksTheBeatTableList()
        Using main = WithMontuno2()
            main.CheckBox2.Checked = True
            ' Checking CheckBox2 locks the beat-table list until it is unchecked.
            Assert.False(main.ListBox4.Enabled)
            main.CheckBox2.Checked = False
            Assert.True(main.ListBox4.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StopLeavesNoSongChosen()
        Using main = WithMontuno2()
            main.btnStop.PerformClick()
            ' Stop sets stopflag, freezes the loop cursor and leaves no song chosen, so First Beat
            ' asks for one again.
            Assert.True(Field(main, "stopflag"))
            Dim position = Field(main, "TheSound").PlayPosition
            Thread.Sleep(30)
            Assert.Equal(position, Field(main, "TheSound").PlayPosition)
            Assert.Equal({"You need to select a song"}, Messages(Sub() main.Button5.PerformClick()))
        End Using
    End Sub
End Class
