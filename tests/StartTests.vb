''' <summary>
''' Checks start-up. The licence check must refuse with exactly two activation messages, Form1 must
''' show its menus, lists, slider and timers as the program first shows them, and every other form
''' must be creatable and showable.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LicenceCheckRefusesWithTheTwoActivationMessages()
        Dim allowed As Boolean = True
        ' Messages closes each box as it appears, so runDreamKey can return. allowed starts True,
        ' so the False assert proves the call set it.
        Dim shown = Messages(Sub() allowed = dreamKey.runDreamKey())
        Assert.False(allowed)
        Assert.Equal(2, shown.Count)
        Assert.Equal("This software needs to be activated", shown(0))
        Assert.StartsWith("The software has not been activated.", shown(1))
    End Sub

    <Fact>
    Public Sub Form1OpensWithItsControlsAndMenu()
        Using main = OpenForm1()
            Assert.Equal(New String() {"File", "Help", "Downloads", "Purchase", "Register"},
                         main.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(item) item.Text).ToArray())
            Assert.Equal("Exit", main.MenuItem2.Text)
            Assert.Equal("Montuno 2", main.ListBox1.Items(1))
            Assert.Equal(6, main.ListBox2.Items.Count)
            Assert.Equal(4, main.ListBox4.Items.Count)
            Assert.Equal(50, main.TrackBar1.Value)
            Assert.Equal(100, main.TrackBar1.Maximum)
            ' Timer4 is already running at open, ready to close the splash.
            Assert.True(main.Timer4.Enabled)
            Assert.Equal("First Beat", main.Button5.Text)
            Assert.Equal("Stop", main.btnStop.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EveryOtherFormOpens()
        ' Using disposes each form after its visibility is checked; the type name labels any
        ' failure.
        For Each other As Form In New Form() {New Form2, New Form3, New Form4, New Form5, New Form7, New Form8,
                                             New SplashScreen2, New contacinfo, New web, New Finding_Desing}
            Using other
                other.Show()
                Application.DoEvents()
                Assert.True(other.Visible, other.GetType().Name)
            End Using
        Next
    End Sub
End Class
