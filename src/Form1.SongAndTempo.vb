' Controls playback for the tempo slider and the song list, using two looping DirectSound buffers,
' TheSound and TheSound2, which both handlers share with the rest of the form. Choosing song 1
' loads TheSound, sets its frequency from CurPos, starts it and clears stopflag. Releasing
' TrackBar1 then retunes both buffers. When the position has changed, it restarts them from zero
' and resets StartTime.
Imports System.Threading
Imports System.Math
Imports Microsoft.DirectX.AudioVideoPlayback
Imports Microsoft.DirectX.DirectSound

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



Private Sub TrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseUp

        ' A set stopflag means no song has been loaded, so the user gets only a prompt. Playback
        ' of downloads is left untouched.
        If stopflag = False Then
            If playingdownloads = False Then


                BufferDesc.ControlFrequency = True
                BufferDesc2.ControlFrequency = True
                ' Frequency rises linearly with CurPos: 0 gives 33075, 50 gives 11025 + 33075 =
                ' 44100, and 100 gives 55125.
                TheSound.Frequency = CInt(220.5 * CurPos + 33075)
                TheSound2.Frequency = CInt(220.5 * CurPos + 33075)

                ' An unchanged position only retunes the buffers. A different position also
                ' rewinds and restarts them.
                If CurPos <> CurPosPrevious Then


                    If Not (BufferDesc Is Nothing) Then
                        TheSound.Stop()
                    End If


                    If Not (BufferDesc2 Is Nothing) Then
                        TheSound2.Stop()
                    End If


                    ' Both buffers are rewound before either starts, so they loop from the same
                    ' point.
                    TheSound.SetCurrentPosition(0)
                    TheSound2.SetCurrentPosition(0)
                    If Not (BufferDesc Is Nothing) Then
                        TheSound.Play(0, BufferPlayFlags.Looping)

                    End If
                    ' The second buffer joins only while CheckBox1 is both checked and enabled.
                    If CheckBox1.Checked = True And CheckBox1.Enabled = True Then
                        If Not (BufferDesc2 Is Nothing) Then
                            TheSound2.Play(0, BufferPlayFlags.Looping)
                        End If

                    End If

                    ' Requesting 1 ms timer resolution makes timeGetTime readings fine-grained.
                    ' StartTime marks the restart.
                    timeBeginPeriod(1)
                    StartTime = timeGetTime()



                End If
            End If

        Else
            MessageBox.Show("You need to select a song", "Salsa Timing Gone Wild")

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Public Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' Clears any selection in the other two song lists so that only one list has a selected
        ' item.
        iselected4 = ListBox4.SelectedIndex
        iselecteddownloads = Downloadbox.SelectedIndex


        If iselected4 <> -1 Then

            ListBox4.SelectionMode = SelectionMode.None
            ListBox4.SelectionMode = SelectionMode.One
        End If

        If iselecteddownloads <> -1 Then
            Downloadbox.SelectionMode = SelectionMode.None
            Downloadbox.SelectionMode = SelectionMode.One
        End If

        CheckBox1.Enabled = True
        RadioButton1.Enabled = True
        RadioButton2.Enabled = True
        RadioButton3.Enabled = True
        CheckBox2.Enabled = True
        ListBox2.Enabled = False

        TrackBar1.Enabled = True
        playingdownloads = False
        ' Clearing these flags lets the TrackBar1 handler retune and restart playback.
        stopflag = False
        oForm.Label1.Text = "0"
        downloadmusic.Stop()

        ' Entries after index 3 turn off CheckBox1 and disable the radio buttons, ListBox2 and
        ' CheckBox2.
        If Me.ListBox1.SelectedIndex > 3 Then
            RadioButton2.Enabled = False
            RadioButton1.Enabled = False
            ListBox2.Enabled = False
            CheckBox1.Checked = False
            CheckBox2.Enabled = False

        Else
            RadioButton2.Enabled = True
            RadioButton1.Enabled = True
            ListBox2.Enabled = True
            CheckBox2.Enabled = True


        End If

        If form4launch = True Then
            oForm.stoplay()

        End If
        ' Stops any current playback before a new song is loaded.
        If Not (BufferDesc2 Is Nothing) Then
            TheSound2.Stop()
        End If
        TheSound2.SetCurrentPosition(0)
        If Not (BufferDesc Is Nothing) Then
            TheSound.Stop()
        End If
        CheckBox1.Enabled = True

        ' Set the song selection here based on the song chosen.


        If Me.ListBox1.SelectedIndex <> 1 Then
            MessageBox.Show("This demo version only works with Montuno 2", "Salsa Timing Gone Wild")
        End If

        ' Only index 1 loads a song. Every other index shows the message above and leaves TheSound
        ' stopped.
        If Me.ListBox1.SelectedIndex = 1 Then

            BufferDesc.ControlVolume = True
            BufferDesc.ControlFrequency = True


            ' A new buffer replaces TheSound. Its frequency comes from the current CurPos, so the
            ' slider setting carries over to the new song.
            TheSound = New SecondaryBuffer("Songs\montuno 5.wav", BufferDesc, DSDev)
            TheSound.Frequency = CInt(220.5 * CurPos + 33075)
            song = 4009
            mbytes = 707304

            If Not (BufferDesc Is Nothing) Then
                TheSound.Play(0, BufferPlayFlags.Looping)
            End If
            timeBeginPeriod(1)
            StartTime = timeGetTime()


            ' TheSound2 is added only while CheckBox1 is checked.
            If CheckBox1.Checked = True Then
                If Not (BufferDesc Is Nothing) Then
                    TheSound.Play(0, BufferPlayFlags.Looping)
                End If
                If Not (BufferDesc2 Is Nothing) Then
                    TheSound2.Play(0, BufferPlayFlags.Looping)
                End If
            Else
                If Not (BufferDesc Is Nothing) Then
                    TheSound.Play(0, BufferPlayFlags.Looping)
                End If
            End If


            ' Unless RadioButton3 is checked, Timer2 starts with a 1 ms interval.
            If RadioButton3.Checked = False Then
                Timer2.Enabled = True
                Timer2.Interval = 1
            End If


        End If


    End Sub

   
End Class
