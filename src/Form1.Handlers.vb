' Event handlers for the main form of a rhythm trainer built on DirectSound buffers. ListBox1
' picks a looping backing track (TheSound) and a count track (TheSound2), both played at a rate
' derived from CurPos. ListBox2 and Button4 judge a tap against the beat by comparing TheSound's
' play position, or the time since StartTime, with the loop length, then play a percussion hit
' through TheSound1 and start Timer3 to animate Label4. Timer2 polls TheSound's play position and
' shows or hides four picture boxes according to how far through the loop it is. The shared
' stopflag gates most handlers: while it is True they prompt for a song instead of touching the
' buffers, and Downloadbox clears it when it starts an MP3.
Imports Microsoft.DirectX.DirectSound
Imports Microsoft.DirectX.AudioVideoPlayback
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Security.Cryptography
Imports System.IO
Imports Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stops both loops, then rebuilds and restarts them for ListBox1 selections 0, 2, 3 and 4. The
    ''' Nothing checks test the buffer descriptions, not the buffers, so TheSound and TheSound2 must
    ''' already exist before the first Stop. Every file path here is relative and resolves against
    ''' the current working directory.
    ''' </summary>
    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not BufferDesc2 Is Nothing Then
            TheSound2.Stop()
        End If

        If Not BufferDesc Is Nothing Then
            TheSound.Stop()
        End If

        ' Each branch below builds a new pair of buffers. The count track is the same file each
        ' time and only the backing file changes, so both loops start from their beginning
        ' together.
        If ListBox1.SelectedIndex = 0 Then

            BufferDesc2.ControlFrequency = True

            TheSound2 = New SecondaryBuffer("Songs\count2.wav", BufferDesc2, DSDev2)
            ' Both buffers get the same rate, so the two loops keep in step. For example, CurPos =
            ' 0 gives 33075 Hz, CurPos = 50 gives 44100 Hz and CurPos = 100 gives 55125 Hz.
            TheSound2.Frequency = 220.5 * CurPos + 33075
            BufferDesc.ControlFrequency = True
            TheSound = New SecondaryBuffer("Songs\salsa piano 1.wav", BufferDesc, DSDev)
            TheSound.Frequency = 220.5 * CurPos + 33075

            If Not BufferDesc2 Is Nothing Then
                TheSound2.Play(0, BufferPlayFlags.Looping)

            End If


            If Not BufferDesc Is Nothing Then
                TheSound.Play(0, BufferPlayFlags.Looping)

            End If

        End If

       
        ' No branch handles index 1, so choosing it only leaves both loops stopped.
        If ListBox1.SelectedIndex = 2 Then

            BufferDesc2.ControlFrequency = True

            TheSound2 = New SecondaryBuffer("Songs\count2.wav", BufferDesc2, DSDev2)
            TheSound2.Frequency = 220.5 * CurPos + 33075

            BufferDesc.ControlFrequency = True
            TheSound = New SecondaryBuffer("Songs\montuno 5.wav", BufferDesc, DSDev)
            TheSound.Frequency = 220.5 * CurPos + 33075

            ' From this branch on, the backing buffer starts before the count buffer. That is the
            ' reverse of the order used for index 0.
            If Not BufferDesc Is Nothing Then
                TheSound.Play(0, BufferPlayFlags.Looping)

            End If

            If Not BufferDesc2 Is Nothing Then
                TheSound2.Play(0, BufferPlayFlags.Looping)

            End If

        End If

         
        If ListBox1.SelectedIndex = 3 Then

            BufferDesc2.ControlFrequency = True

            TheSound2 = New SecondaryBuffer("Songs\count2.wav", BufferDesc2, DSDev2)
            TheSound2.Frequency = 220.5 * CurPos + 33075

            BufferDesc.ControlFrequency = True
            TheSound = New SecondaryBuffer("Songs\montuno 6.wav", BufferDesc, DSDev)
            TheSound.Frequency = 220.5 * CurPos + 33075

            If Not BufferDesc Is Nothing Then
                TheSound.Play(0, BufferPlayFlags.Looping)

            End If

            If Not BufferDesc2 Is Nothing Then
                TheSound2.Play(0, BufferPlayFlags.Looping)

            End If


        End If
       
        If ListBox1.SelectedIndex = 4 Then

            BufferDesc2.ControlFrequency = True

            TheSound2 = New SecondaryBuffer("Songs\count2.wav", BufferDesc2, DSDev2)
            TheSound2.Frequency = 220.5 * CurPos + 33075

            BufferDesc.ControlFrequency = True
            TheSound = New SecondaryBuffer("Songs\montuno 7 cha cha new.wav", BufferDesc, DSDev)
            TheSound.Frequency = 220.5 * CurPos + 33075

            If Not BufferDesc Is Nothing Then
                TheSound.Play(0, BufferPlayFlags.Looping)

            End If

           
            If Not BufferDesc2 Is Nothing Then
                TheSound2.Play(0, BufferPlayFlags.Looping)

            End If


        End If
      

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Judges a tap by wall-clock time. The time since StartTime is measured in loop periods, and
    ''' the tap counts as on time when it falls close to a whole period or close to a half period.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Freq As Integer


        ' The backing buffer's current rate sets the loop length, so the judgement follows any
        ' change made through CurPos.
        Freq = TheSound.Frequency


        Dim dT As Single
        dT = 1 / Freq


        Dim duration As Long

        ' This equals song * 44100 / Freq, rounded to a Long. At 44100 Hz it is song itself. At
        ' 55125 Hz it is 0.8 * song, so a faster rate shortens the period.
        duration = 44100 * dT * song

        NextFrameTime = timeGetTime

        Dim tempo As Single
        ' tempo is the number of loop periods that have passed. For example, with duration = 2000
        ' and 5100 elapsed, tempo is 2.55, ANZ rounds to 3, test is 0.45 and dist is 45.
        tempo = (NextFrameTime - StartTime) / duration

        Dim ANZ As Integer
        ANZ = Math.Round(tempo)

        Dim test As Single
        ' test is the distance to the nearest whole period, between 0 and 0.5, so dist runs from 0
        ' to 50.
        test = Math.Abs(ANZ - tempo)

        Dim dist As Single
        dist = test * 100

        ' And binds tighter than Or, so this reads dist < 10 Or (dist > 40 And dist < 50). A tap
        ' counts when it lands within a tenth of a period of a beat, or just short of the
        ' half-period point. The example above, dist = 45, gives "Cool".
        If dist < 10 Or dist > 40 And dist < 50 Then

            Label4.Text = "Cool"

            BufferDesc1.ControlFrequency = True
            ' The hit uses the same rate formula as the loops, so its speed matches theirs.
            TheSound1.Frequency = 220.5 * (CurPos) + 33075

            If Not BufferDesc1 Is Nothing Then

                ' Default flags play the sample once, not in a loop.
                TheSound1.Play(0, BufferPlayFlags.Default)

            End If


        Else
            Label4.Text = "Not Cool"

        End If

    End Sub

    ''' <summary>
    ''' Judges a tap made by picking an instrument in ListBox2. The tap is scored by where
    ''' TheSound's play position sits within the loop, and on a hit the chosen instrument's sample
    ''' is played.
    ''' </summary>
    Public Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ' The position is read first, before any buffer is built, so the score reflects the moment
        ' of the selection. This read also runs when stopflag is True, so TheSound must exist even
        ' before a song is chosen.
        Dim NP As Integer = TheSound.PlayPosition
        Dim Freq As Integer

        If stopflag = True Then

           MessageBox.Show("Please Select a Song", "Salsa Timing Gone Wild")


        Else


            Dim dT As Single
            Freq = TheSound.Frequency
            dT = 1 / Freq

            Dim duration As Long

            duration = 44100 * dT * song

            ' Taps are scored only while CheckBox2 is checked. Otherwise the later check prompts
            ' the user to tick it.
            If CheckBox2.Checked = True Then

                Label5.Text = " "

                ' Indexes 0 through 5 each load a different sample into TheSound1. Any other
                ' index, including -1 after the selection is cleared, keeps whatever TheSound1
                ' already held.
                If ListBox2.SelectedIndex = 0 Then

                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True

                    TheSound1 = New SecondaryBuffer("Songs\cow bell 03.wav", BufferDesc1, DSDev1)


                End If


                If ListBox2.SelectedIndex = 1 Then

                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True

                    TheSound1 = New SecondaryBuffer("Songs\clave acid.wav", BufferDesc1, DSDev1)

                End If

                If ListBox2.SelectedIndex = 2 Then


                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True

                    TheSound1 = New SecondaryBuffer("Songs\bongo.wav", BufferDesc1, DSDev1)

                End If


                If ListBox2.SelectedIndex = 3 Then


                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True
                    TheSound1 = New SecondaryBuffer("Songs\conga.wav", BufferDesc1, DSDev1)

                End If


                If ListBox2.SelectedIndex = 4 Then


                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True

                    TheSound1 = New SecondaryBuffer("Songs\maracas.wav", BufferDesc1, DSDev1)

                End If

                If ListBox2.SelectedIndex = 5 Then


                    BufferDesc1.ControlVolume = True
                    BufferDesc1.ControlFrequency = True

                    TheSound1 = New SecondaryBuffer("Songs\quiro.wav", BufferDesc1, DSDev1)

                End If


                ' This recomputes the same Freq, dT and duration as above, since nothing in
                ' between changes TheSound's rate.
                Freq = TheSound.Frequency

                dT = 1 / Freq

                duration = 44100 * dT * song

                Dim curve, dist As Single
                Dim RandomNumber As Integer

                ' Duration cancels out here, so dist is simply NP as a percentage of mbytes. For
                ' example, NP = 30000 with mbytes = 120000 gives 25. In Timer2_Tick curve is a
                ' Long and is rounded; here it stays a Single.
                curve = NP * duration / mbytes
                dist = curve / duration * 100



                ' Rnd() * 3 lies in [0, 3), so Int(... + 1) gives 1, 2 or 3. This chooses one of
                ' three wordings for the verdict.
                RandomNumber = Int((Rnd() * 3) + 1)

                ' Starting Timer3 here runs the Label4 font animation after every scored tap,
                ' whether it hits or misses.
                Timer3.Enabled = True


                ' With And binding tighter than Or, a hit is dist < 6, 45 < dist < 55, or dist >
                ' 94. That is within about 6% of the loop's start or end, or within 5% of its
                ' midpoint. For example, NP = 61000 with mbytes = 120000 gives about 50.8, which
                ' is a hit.
                If dist < 6 Or dist > 45 And dist < 55 Or dist > 94 Then


                    Label4.ForeColor = Color.Aquamarine

                    If RandomNumber = 1 Then
                        Label4.Text = "Cool !"
                    End If

                    If RandomNumber = 2 Then
                        Label4.Text = "Yeah"
                    End If

                    If RandomNumber = 3 Then
                        Label4.Text = "Nice"
                    End If

                        ' Only hits play the instrument sample, at the same rate as the loops.
                        BufferDesc1.ControlFrequency = True
                        TheSound1.Frequency = 220.5 * (CurPos) + 33075

                        If Not BufferDesc1 Is Nothing Then

                            TheSound1.Play(0, BufferPlayFlags.Default)



                    End If

                Else
                        ' Misses turn Label4 Tomato and play nothing.
                        Label4.ForeColor = Color.Tomato
                        If RandomNumber = 1 Then
                            Label4.Text = "Bad"
                        End If
                        If RandomNumber = 2 Then
                            Label4.Text = "Nope"
                        End If
                        If RandomNumber = 3 Then
                            Label4.Text = "Wrong"
                        End If
                    End If


            End If

            If CheckBox2.Checked = False Then
                MessageBox.Show("Please select the check box above", "Salsa Timing Gone Wild")


            End If

        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Plays a fixed test file once through TheSound, replacing whatever buffer it held. It
        ' then sets the shared test field, which Button6_Click_1 resets to 0.
        TheSound = New SecondaryBuffer("Songs\test\soy el rey.wav", BufferDesc, DSDev)

        If Not BufferDesc Is Nothing Then
            TheSound.Play(0, BufferPlayFlags.Default)

        End If
        test = 1
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        test = 0
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub


    ''' <summary>
    ''' CheckBox1 turns the count track on or off. While it is checked, the download list is
    ''' disabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged


        If CheckBox1.Checked = True Then

            Downloadbox.Enabled = False

        Else

            Downloadbox.Enabled = True


        End If


        If CheckBox1.Checked = False Then

            If Not BufferDesc2 Is Nothing Then

                TheSound2.Stop()
            End If

            ' The count track is rewound on uncheck, so it holds no stale position before the next
            ' resync below.
            TheSound2.SetCurrentPosition(0)

        End If

        If CheckBox1.Checked = True And stopflag = True Then

            MessageBox.Show("You need to select a song", "Salsa Timing Gone Wild")

        Else


            If CheckBox1.Enabled = True Then

                ' Re-enabling resyncs the count track to the backing track. Its start position is
                ' set to 0.9998 of TheSound's play position, so pos = 100000 gives pos2 = 99980.
                If CheckBox1.Checked = True And ListBox1.SelectedIndex >= 0 Then

                    ' The rate is reapplied first, so a CurPos change made while the count was off
                    ' still carries over.
                    TheSound2.Frequency = 220.5 * CurPos + 33075

                    ' Selection 4 is excluded here, so for that song re-ticking the box does not
                    ' restart the count track.
                    If ListBox1.SelectedIndex < 4 Then
                        Dim pos As Integer = TheSound.PlayPosition
                        Dim pos2 As Integer = Math.Round(pos * 0.9998)
                        TheSound2.SetCurrentPosition(pos2)


                        If Not BufferDesc2 Is Nothing Then

                            TheSound2.Play(0, BufferPlayFlags.Looping)
                        End If


                    End If


                End If

            Else


            End If

        End If

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A new Form5 is created on every click. MenuItem.Index is the item's position in its
        ' parent menu, so the form is shown only while this item is first.
        oForm1 = New Form5

        If MenuItem1.Index = 0 Then

            oForm1.Show()

        End If
    End Sub

    Public Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Sound is stopped before Form4 opens, and form4launch is set for code elsewhere to read.
        oForm = New Form4

        stopsoundform1()

        form4launch = True


        oForm.Show()
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' While CheckBox2 is checked, ListBox4 is shown, focused and disabled. When CheckBox2 is
    ''' unchecked in RadioButton3 mode, ListBox4 is enabled again. With no song loaded, the user is
    ''' also prompted.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If stopflag = True And CheckBox2.Checked = True Then
            ListBox4.Enabled = False
            ListBox4.Visible = True
            ListBox4.Focus()

            MessageBox.Show("Please Select a Song", "Salsa Timing Gone Wild")


        Else

            If CheckBox2.Checked = True Then
                ListBox4.Enabled = False
                ListBox4.Visible = True
                ListBox4.Focus()

            End If

            If CheckBox2.Checked = False And stopflag = True And RadioButton3.Checked Then

            End If


            If CheckBox2.Checked = True Then
                ListBox4.Visible = True
                ListBox4.Focus()
                ListBox4.Enabled = False

            Else

                ' Outside RadioButton3 mode, unchecking leaves ListBox4 as it was.
                If RadioButton3.Checked = True And CheckBox2.Checked = False Then

                    ListBox4.Enabled = True

                End If


            End If

        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' A new Form7 is created and shown on every click.
        oform2 = New Form7


        oform2.Show()

    End Sub

    ''' <summary>
    ''' Polls the backing loop and lights picture boxes to show where in the bar playback is. The
    ''' pattern depends on the RadioButton1 or RadioButton2 mode and on whether ListBox1 selection 1
    ''' or 3 is active. Nothing runs while stopflag is True.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If stopflag = False Then

            Dim NP As Integer = TheSound.PlayPosition

            Dim Freq As Integer

            Dim dT As Single
            Freq = TheSound.Frequency
            dT = 1 / Freq

            Dim duration As Long

            ' For example, at 44100 Hz with song = 2000, duration is 2000. Then NP = 45000 with
            ' mbytes = 120000 gives curve = 750 and dist = 37.5. In RadioButton1 mode with
            ' selection 1 or 3, that falls in the 32 to 39 range, so only PictureBox4 shows.
            duration = 44100 * dT * song
            Dim curve As Long, dist As Single

            ' curve is a Long here, so the fraction is rounded away before dist is taken. A dist
            ' exactly on a boundary such as 10, 22 or 47, or 99 and above, matches no range and
            ' leaves the pictures as they were.
            curve = NP * duration / mbytes
            dist = curve / duration * 100


            ' RadioButton1 mode: the loop start shows PictureBox3.
            If RadioButton1.Checked = True And stopflag = False Then


                ' Selections 1 and 3 use twelve ranges and show at most one picture at a time. The
                ' other songs use eight ranges, several of which show pairs of pictures.
                If ListBox1.SelectedIndex = 1 Or ListBox1.SelectedIndex = 3 Then

                    If dist < 10 Then

                        PictureBox3.Visible = True

                        PictureBox5.Visible = False
                        PictureBox4.Visible = False
                        PictureBox6.Visible = False

                    End If

                    If dist > 10 And dist < 22 Then

                        PictureBox3.Visible = False
                        PictureBox5.Visible = True
                        PictureBox4.Visible = False
                        PictureBox6.Visible = False

                    End If

                    If dist > 22 And dist < 27 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 27 And dist < 32 Then

                        PictureBox5.Visible = True
                        PictureBox4.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 32 And dist < 39 Then

                        PictureBox4.Visible = True

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    ' The 39 to 47 and 89 to 99 ranges hide all four pictures, leaving gaps in the
                    ' pattern.
                    If dist > 39 And dist < 47 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 47 And dist < 60 Then

                        PictureBox6.Visible = True
                        PictureBox4.Visible = False
                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                    End If

                    If dist > 60 And dist < 72 Then

                        PictureBox4.Visible = True
                        PictureBox6.Visible = False
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 72 And dist < 77 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = True
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 77 And dist < 82 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 82 And dist < 89 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = True
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 89 And dist < 99 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = False
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                Else

                    ' For the other songs the ranges are wider, and most of them light two
                    ' pictures together.
                    If dist < 10 Then

                        PictureBox3.Visible = True

                        PictureBox5.Visible = False
                        PictureBox4.Visible = False
                        PictureBox6.Visible = False

                    End If

                    If dist > 10 And dist < 22 Then

                        PictureBox3.Visible = True
                        PictureBox5.Visible = True


                        PictureBox4.Visible = False
                        PictureBox6.Visible = False


                    End If

                    If dist > 22 And dist < 31 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True


                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 31 And dist < 47 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True


                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 47 And dist < 60 Then

                        PictureBox6.Visible = True
                        PictureBox4.Visible = False
                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                    End If

                    If dist > 60 And dist < 72 Then

                        PictureBox4.Visible = True
                        PictureBox6.Visible = True


                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 72 And dist < 81 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True


                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 81 And dist < 99 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True


                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If


                End If

            End If


            ' RadioButton2 mode uses the same boundaries with different pictures. For example, the
            ' loop start shows PictureBox6 instead of PictureBox3, and 47 to 60 shows PictureBox3
            ' instead of PictureBox6.
            If RadioButton2.Checked = True And stopflag = False Then

                If ListBox1.SelectedIndex = 1 Or ListBox1.SelectedIndex = 3 Then

                    If dist < 10 Then
                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                        PictureBox4.Visible = False
                        PictureBox6.Visible = True

                    End If

                    If dist > 10 And dist < 22 Then

                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                        PictureBox4.Visible = True
                        PictureBox6.Visible = True
                    End If

                    If dist > 22 And dist < 27 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = True
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 27 And dist < 32 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 32 And dist < 39 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = True
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 39 And dist < 47 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = False
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 47 And dist < 60 Then

                        PictureBox6.Visible = False
                        PictureBox4.Visible = False
                        PictureBox3.Visible = True
                        PictureBox5.Visible = False
                    End If

                    If dist > 60 And dist < 72 Then

                        PictureBox4.Visible = False
                        PictureBox6.Visible = False
                        PictureBox5.Visible = True
                        PictureBox3.Visible = False
                    End If

                    If dist > 72 And dist < 77 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 77 And dist < 82 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = True
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 82 And dist < 89 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = False
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 89 And dist < 99 Then

                        PictureBox4.Visible = False
                        PictureBox5.Visible = False
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If
                Else

                    ' This has the same eight ranges as the RadioButton1 branch for other songs,
                    ' with the RadioButton2 picture choices.
                    If dist < 10 Then
                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                        PictureBox4.Visible = False
                        PictureBox6.Visible = True

                    End If

                    If dist > 10 And dist < 22 Then

                        PictureBox3.Visible = False
                        PictureBox5.Visible = False
                        PictureBox4.Visible = True
                        PictureBox6.Visible = True
                    End If

                    If dist > 22 And dist < 31 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 31 And dist < 47 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True
                        PictureBox3.Visible = False
                        PictureBox6.Visible = False
                    End If

                    If dist > 47 And dist < 60 Then

                        PictureBox6.Visible = False
                        PictureBox4.Visible = False
                        PictureBox3.Visible = True
                        PictureBox5.Visible = False
                    End If

                    If dist > 60 And dist < 72 Then

                        PictureBox4.Visible = False
                        PictureBox6.Visible = False
                        PictureBox5.Visible = True
                        PictureBox3.Visible = True
                    End If

                    If dist > 72 And dist < 81 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                    If dist > 81 And dist < 99 Then

                        PictureBox4.Visible = True
                        PictureBox5.Visible = True
                        PictureBox6.Visible = False
                        PictureBox3.Visible = False
                    End If

                End If


            End If

        End If


    End Sub

    Private Sub picturebox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' With a song loaded, entering RadioButton1 mode rewinds both loops, restarts them and starts
    ''' Timer2. The count track restarts only if CheckBox1 is checked and enabled. With no song
    ''' loaded, the user is prompted and the controls are prepared anyway.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged


        If RadioButton3.Checked = False Then


            If stopflag = True Then

                MessageBox.Show("Please Select a Song", "Salsa Timing Gone Wild")
                ListBox4.Visible = True
                Timer2.Enabled = True
                ListBox4.Enabled = False
                ListBox1.Visible = True

                ListBox4.Focus()

            Else

                TheSound.SetCurrentPosition(0)
                ' TheSound2 is rewound whatever CheckBox1's state is, so the count buffer must
                ' already exist here.
                TheSound2.SetCurrentPosition(0)

                If Not BufferDesc Is Nothing Then
                    TheSound.Play(0, BufferPlayFlags.Looping)
                End If

                If CheckBox1.Checked = True And CheckBox1.Enabled = True Then

                    If Not BufferDesc2 Is Nothing Then
                        TheSound2.Play(0, BufferPlayFlags.Looping)
                    End If

                End If


                Timer2.Enabled = True
                ' ListBox4 is shown and focused but left disabled while a timing mode runs.
                ListBox4.Enabled = False
                ListBox1.Visible = True
                ListBox4.Visible = True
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

        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With a song loaded and RadioButton3 not checked, this starts Timer2 so the RadioButton2
        ' pattern is drawn.
        If RadioButton3.Checked = False And stopflag = False Then


            ListBox4.Visible = True
            Timer2.Enabled = True
            ListBox4.Enabled = False
            ListBox1.Visible = True
            ListBox4.Focus()

        End If

        ' RadioButton3 mode stops the polling and hides all four pictures.
        If RadioButton3.Checked = True Then

            ListBox1.Visible = True


            Timer2.Enabled = False
            PictureBox3.Visible = False

            PictureBox5.Visible = False
            PictureBox4.Visible = False
            PictureBox6.Visible = False


        End If


        ' This check runs last, so with no song loaded it prompts and enables Timer2 even after
        ' the block above disabled it. Timer2_Tick still does nothing while stopflag is True.
        If stopflag = True Then

            MessageBox.Show("Please Select a Song", "Salsa Timing Gone Wild")
            ListBox4.Visible = True
            Timer2.Enabled = True
            ListBox4.Enabled = False
            ListBox1.Visible = True
            ListBox4.Focus()

        End If
    End Sub

    ''' <summary>
    ''' RadioButton3 mode shows a fixed pattern of PictureBox4 and PictureBox5. ListBox4 is enabled
    ''' on every change of this button, whether it is checked or unchecked. It is disabled again
    ''' only when CheckBox2 is also checked.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged


        ListBox4.Enabled = True


        If RadioButton3.Checked = True Then

            PictureBox4.Visible = True
            PictureBox5.Visible = True
            ListBox1.Visible = True

            PictureBox3.Visible = False
            PictureBox6.Visible = False

        End If


        If RadioButton3.Checked = True And CheckBox2.Checked = True Then

            PictureBox4.Visible = True
            PictureBox5.Visible = True
            ListBox4.Visible = True
            ListBox1.Visible = True

            ListBox4.Enabled = False
            ListBox4.Focus()
            PictureBox3.Visible = False

            PictureBox6.Visible = False

        End If

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged


    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' oForm is assigned only in MenuItem2_Click_1 in this file, so this shows the last Form4
        ' created there.
        oForm.Show()

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Stopping is delegated to stopsoundform1, the same routine MenuItem2_Click_1 calls before
        ' opening Form4.
        stopsoundform1()
    End Sub

    ''' <summary>
    ''' Plays the chosen download in place of the practice loop. ListBox1's selection is cleared with
    ''' its handler detached, since clearing it raises SelectedIndexChanged.
    ''' </summary>
    Public Sub Downloadbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Downloadbox.SelectedIndexChanged
        ' SelectedIndex is -1 when the list has no selection, so clearing Downloadbox plays
        ' nothing.
        If Downloadbox.SelectedIndex <> -1 Then
            TheSound.Stop()
            TheSound2.Stop()
            RemoveHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
            ' Cycling SelectionMode through None drops ListBox1's selection, and One makes the
            ' list selectable again.
            ListBox1.SelectionMode = SelectionMode.None
            ListBox1.SelectionMode = SelectionMode.One
            AddHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
            ' downloadmusic must already hold an Audio object, because Stop is called on it before
            ' it is replaced.
            downloadmusic.Stop()
            ' The file name is the list item's text plus ".mp3", under a Downloads folder relative
            ' to the working directory.
            downloadmusic = New Audio("Downloads\" & Downloadbox.Text & ".mp3")
            downloadmusic.Play()
            playingdownloads = True
            ' Clearing stopflag lets the other handlers act as if a song were loaded, even though
            ' only the MP3 is playing.
            stopflag = False
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Opens the downloads web page through the shell's default handler.
        System.Diagnostics.Process.Start("http://www.dance-beat-trainer.example/downloads.html")
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Animates Label4's font over three ticks after a judged tap. The sizes are scaled by the
    ''' form's width against a 1280-pixel reference. counta and fs are shared fields that carry the
    ''' animation between ticks.
    ''' </summary>
    Public Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Interval = 1


        counta = counta + 1
        ' Only the last Interval assignment matters before the next tick, so ticks arrive every 50
        ' ms.
        Timer3.Interval = 50

        If counta = 1 Then

            ' At Width = 1280 this gives 50 points. The next line rescales once more by Width /
            ' 1280, so at Width = 640 the size becomes 25 and then 12.5.
            Dim far As Single = (50 / 1280) * Me.Width

            Label4.Font = New Font("Matisse ITC", far, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            Label4.Font = New Font(Label4.Font.Name, Label4.Font.Size / 1280 * Me.Width)


        End If

        ' Size falls linearly with counta. counta = 1 gives (1 - 8.14) / -0.143, about 49.9, and
        ' counta = 2 gives about 42.9, before scaling by Width / 1280. On the first tick this
        ' replaces the font set just above.
        fs = ((counta - 8.14) / -(0.143))

        fs = fs / 1280 * Me.Width

        If counta < 3 Then


            Label4.Font = New Font("Matisse ITC", fs, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))


        Else

            ' The third tick resets counta and stops the timer, so the next tap starts the
            ' animation over. The final size is a fixed 36 points and is not scaled by width.
            counta = 0
            Timer3.Enabled = False
            Label4.Font = New Font("Matisse ITC", 36, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))


        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        register = New Form
        ' Shows the default Form8 instance and points its browser at the registration page.
        Form8.Show()
        Form8.WebBrowser1.Url = New System.Uri("http://www.dance-beat-trainer.example/register.html")

    End Sub
    ''' <summary>
    ''' Returns True if a file named test.rtn is in the current working directory. The result
    ''' depends on that directory at call time. When no match is found, the function's default value
    ''' of False is returned.
    ''' </summary>
    Public Function registerd() As Boolean

        Dim filename As String = ""
        Dim sFcnPath As String = System.Environment.CurrentDirectory
        Dim dirInfo As New System.IO.DirectoryInfo(sFcnPath)
        ' Every file in the directory is listed and compared by name, stopping at the first match.
        Dim fileInfoArray() As System.IO.FileInfo = dirInfo.GetFiles("*.*")

        Dim item As System.IO.FileInfo

        For Each item In fileInfoArray

            If item.Name = "test.rtn" Then

                registerd = True
                Exit For

            End If

        Next


    End Function

End Class
