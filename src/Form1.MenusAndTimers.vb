' Handles the main form's menu, timer and radio-button events: opening the help file in a separate
' process, closing the app, leaving the splash screen, showing the contact form and opening the
' purchase page. A help launch stores its process in pro, which Exit later kills, and copies it to
' pro1. RadioButton2 starts looping DirectSound playback from position zero and enables Timer2,
' unless stopflag shows no song is selected; RadioButton3 instead hides the pictures and stops
' Timer2.
Imports system
Imports system.data
Imports system.io
Imports Microsoft.DirectX.DirectSound
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        ' The path is relative to the current working directory, which is not necessarily the
        ' executable's folder, so a different start directory makes the file look missing.
        Dim helpfile As String = System.Environment.CurrentDirectory & "\Help\Help.chm"


        ' Label16 doubles as a status flag and is reset first, so only a missing file or an
        ' exception below blocks the launch.
        Label16.Text = "noproblem"
        Try
            If File.Exists(helpfile) Then


            Else
                Label16.Text = "problem"
            End If

        Catch ex As Exception
            Label16.Text = "problem"

        End Try

        If Label16.Text <> "problem" Then
            ' Reuses the last help process by killing and restarting it; if pro is Nothing or has
            ' already exited, Kill throws and the catch opens the help file with its associated
            ' viewer instead.
            Try
                pro.Kill()
                pro.Start()
            Catch
                pro = System.Diagnostics.Process.Start(helpfile)
            End Try
            Label16.Text = "noproblem"

        End If
        pro1 = pro


    End Sub


    Private Sub MenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

    Private Sub MenuItem2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Try
            ' Closes the help viewer before the form; the error is ignored when no help process
            ' was ever started.
            pro.Kill()
        Catch

        End Try
        Close()
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter, GroupBox8.Enter

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        SplashScreen2.Close()
        Me.Opacity = 100
        Timer4.Enabled = False

    End Sub

    Private Sub RadioButton2_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RadioButton2.CheckedChanged
        ' Runs on both checking and unchecking; audio starts only when RadioButton3 is off and a
        ' song is loaded (stopflag False), rewinding both buffers to 0 so each loop begins at the
        ' start.
        If RadioButton3.Checked = False And stopflag = False Then
            TheSound.SetCurrentPosition(0)
            TheSound2.SetCurrentPosition(0)
            If Not (BufferDesc Is Nothing) Then
                TheSound.Play(0, BufferPlayFlags.Looping)
            End If
            If CheckBox1.Checked = True And CheckBox1.Enabled = True Then
                If Not (BufferDesc2 Is Nothing) Then
                    TheSound2.Play(0, BufferPlayFlags.Looping)
                End If
            End If

            Timer2.Enabled = True
            ListBox4.Enabled = False

            ListBox1.Visible = True
            ListBox4.Focus()
        End If
        If RadioButton3.Checked = True Then
            ListBox1.Visible = True
            Timer2.Enabled = False
            PictureBox3.Visible = False
            PictureBox5.Visible = False
            PictureBox4.Visible = False
            PictureBox6.Visible = False
        End If
        ' With no song selected no sound starts, but the user is prompted, messagebox1 records
        ' that the prompt appeared, and Timer2 is still enabled.
        If stopflag = True Then
            MessageBox.Show("Please Select a Song", "Salsa Timing Gone Wild")
            messagebox1 = True
            ListBox4.Visible = True
            Timer2.Enabled = True
            ListBox4.Enabled = False

            ListBox1.Visible = True
            ListBox4.Focus()

        End If


    End Sub

    Private Sub radiobutton2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RadioButton2.CheckedChanged

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Timer5 is not disabled here, so the contact form is shown again on every tick.
        ContacInfo.Show()

    End Sub


    Private Sub MenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        System.Diagnostics.Process.Start("http://www.dancetrainer.example/purchase.html")
    End Sub

    Private Sub deletetimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletetimer.Tick

    End Sub
End Class
