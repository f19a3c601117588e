Imports System.Reflection

''' <summary>
''' The menus and the other windows of Form1, and the splash hand-off.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' These are the My.Forms default instances, the same objects Form1's handlers show, so a test
    ''' can reach the window a menu opened.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.Sound_and_Direct_X.My.MyProject.MyForms
        Get
            Return Global.Sound_and_Direct_X.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim main = OpenForm1()
        main.MenuItem2.PerformClick()
        ' There is no Using here because Exit already closes and disposes the form.
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub RegisterShowsForm8AtTheRegisterAddress()
        Using main = OpenForm1()
            main.MenuItem5.PerformClick()
            Dim register = Forms.Form8
            Assert.True(register.Visible)
            ' The address is read from the browser's non-public WebHost property rather than from
            ' Url.
            Dim engine = GetType(WebBrowserBase).GetProperty("WebHost", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(register.WebBrowser1)
            Assert.Equal("http://www.dance-beat-trainer.example/register.html", engine.Navigation.Address)
            register.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HelpWithoutItsFileStartsNoViewer()
        Dim start = Environment.CurrentDirectory
        Using main = OpenForm1()
            ' Making a temp directory the working directory keeps the help file from being found;
            ' Finally restores the directory so later tests are unaffected.
            Environment.CurrentDirectory = IO.Path.GetTempPath()
            Try
                main.MenuItem6.PerformClick()
            Finally
                Environment.CurrentDirectory = start
            End Try
            Assert.Equal("problem", main.Label16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Timer4ClosesTheSplashAndRevealsForm1()
        ' The default instance is used because it is the one the tick closes; the tick also sets
        ' Opacity to 1 and disables Timer4.
        Dim splash = Forms.SplashScreen2
        splash.Show()
        Using main = OpenForm1()
            Assert.Equal(0.0, main.Opacity)
            Raise(main.Timer4, "OnTick", EventArgs.Empty)
            Assert.True(splash.IsDisposed)
            Assert.Equal(1.0, main.Opacity)
            Assert.False(main.Timer4.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Timer5ShowsTheContactWindowWhichSaysWhenOffline()
        Using main = OpenForm1()
            ' One raised Timer5 tick opens the contact window. In the test run it shows its
            ' offline label and keeps the browser hidden.
            Raise(main.Timer5, "OnTick", EventArgs.Empty)
            Dim contact = Forms.contacinfo
            Assert.True(contact.Visible)
            Assert.True(contact.Label1.Visible)
            Assert.Equal("The Internet Is Broken!!", contact.Label1.Text)
            Assert.False(contact.WebBrowser1.Visible)
            contact.Close()
        End Using
    End Sub
End Class
