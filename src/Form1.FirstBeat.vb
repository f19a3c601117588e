Imports Microsoft.DirectX.DirectSound
Imports Microsoft.DirectX
Imports Microsoft.DirectX.AudioVideoPlayback
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores one click against stored beat targets and writes the result to Label5 (percentage)
    ''' and Label4 (Good or Bad). There are two independent passes. The first runs only when
    ''' stopflag is False; it uses posit and chooses its targets by ListBox4.SelectedIndex. The
    ''' second runs whenever playingdownloads is True; it uses newbf and chooses its targets by
    ''' Downloadbox.Text. The second pass runs after the first and writes the same two labels, so
    ''' when both apply, the second pass's result is what stays on screen. Timer3 is enabled at the
    ''' end unless the no-song message box was shown during this click.
    ''' </summary>
    Public Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Reset on every click. When no branch writes Label4, for example when stopflag is True
        ' and playingdownloads is False, the label keeps its old text but shows this color.
        Label4.ForeColor = Color.Aquamarine
        ' posit is an Integer, the type PlayPosition returns, so every fractional threshold below
        ' can only be met by whole numbers. posit < 746612.6101 holds up to 746612, and posit >
        ' 746662.6934 holds from 746663. Products such as posit * 100 are Integer arithmetic too.
        ' They stay in range because each branch that forms one has already limited posit to below
        ' 746613, which gives at most 74661200.
        Dim posit As Integer
        ' gt1 through gt82 are the bounds for SelectedIndex 3. They strictly increase, so
        ' the strict comparisons below place a position in at most one bracket. The brackets are
        ' separate Ifs rather than ElseIf, so their order would matter only if bounds overlapped.
        ' A bracket's count is mostly the gap to the next bound: 959669 - 515293 = 444376.
        Dim gt1 As Integer = 515293
        ' The gt values are locals, and only the SelectedIndex = 3 branch reads them. A position
        ' exactly equal to one of them fails both strict tests around it and lands in no bracket.
        ' Posit 515293, which equals gt1, also misses the lead-in test. In these cases count keeps
        ' the 0 it starts with, and the scoring after the brackets turns that 0 into an infinite
        ' score.
        Dim gt2 As Integer = 959669
        Dim gt3 As Integer = 1401223
        Dim gt4 As Integer = 1848775
        Dim gt5 As Integer = 2256281
        Dim gt6 As Integer = 2711418
        Dim gt7 As Integer = 3161263
        Dim gt8 As Integer = 3586411
        Dim gt9 As Integer = 4016851
        Dim gt10 As Integer = 4445703
        Dim gt11 As Integer = 4872438
        Dim gt12 As Integer = 5322460
        Dim gt13 As Integer = 5747784
        Dim gt14 As Integer = 6188808
        ' gt14 - gt13 = 441024 and gt15 - gt14 = 441025, and both brackets use count 441024. When
        ' the count is one less than the width, the last position of the bracket lies exactly
        ' count bytes from its target. For example, gt15 - 1 = 6629832 is 441024 past gt14, so it
        ' first scores 0 and then folds to 100.
        Dim gt15 As Integer = 6629833
        Dim gt16 As Integer = 7054804
        Dim gt17 As Integer = 7490712
        Dim gt18 As Integer = 7948964
        Dim gt19 As Integer = 8370766
        Dim gt20 As Integer = 8804789
        Dim gt21 As Integer = 9247401
        Dim gt22 As Integer = 9678017
        Dim gt23 As Integer = 10117454
        Dim gt24 As Integer = 10618105
        Dim gt25 As Integer = 10999327
        Dim gt26 As Integer = 11431707
        Dim gt27 As Integer = 11869027
        Dim gt28 As Integer = 12304759
        Dim gt29 As Integer = 12730259
        Dim gt30 As Integer = 13169343
        Dim gt31 As Integer = 13613720
        Dim gt32 As Integer = 14045951
        Dim gt33 As Integer = 14479715
        Dim gt34 As Integer = 14938557
        ' gt35 - gt34 = 424971, which is also that bracket's count, so the bracket's midpoint lies
        ' 212485.5 bytes past gt34. Posit 15151043, 212486 bytes past gt34, gives 49.9999 and
        ' folds to 50.0001. That is about the lowest score a click in this bracket can get.
        Dim gt35 As Integer = 15363528
        Dim gt36 As Integer = 15792557
        Dim gt37 As Integer = 16224585
        Dim gt38 As Integer = 16661904
        Dim gt39 As Integer = 17097813
        Dim gt40 As Integer = 17533722
        Dim gt41 As Integer = 17971041
        Dim gt42 As Integer = 18418154
        Dim gt43 As Integer = 18842329
        Dim gt44 As Integer = 19292174
        Dim gt45 As Integer = 19719548
        Dim gt46 As Integer = 20160287
        Dim gt47 As Integer = 20603252
        Dim gt48 As Integer = 21040748
        Dim gt49 As Integer = 21467307
        Dim gt50 As Integer = 21917328
        Dim gt51 As Integer = 22352679
        Dim gt52 As Integer = 22774856
        Dim gt53 As Integer = 23208824
        Dim gt54 As Integer = 23644380
        Dim gt55 As Integer = 24096166
        Dim gt56 As Integer = 24528193
        Dim gt57 As Integer = 24960574
        Dim gt58 As Integer = 25399481
        Dim gt59 As Integer = 25828510
        Dim gt60 As Integer = 26274854
        Dim gt61 As Integer = 26722555
        Dim gt62 As Integer = 27170635
        Dim gt63 As Integer = 27601252
        ' gt64 - gt63 = 401561 and gt65 - gt64 = 448793, and the brackets starting at gt63 and
        ' gt64 use exactly these counts. The stretch after the target that still scores above 90
        ' is therefore 40156 bytes long in the first bracket and 44879 in the second.
        Dim gt64 As Integer = 28002813
        Dim gt65 As Integer = 28451606
        Dim gt66 As Integer = 28878282
        Dim gt67 As Integer = 29319307
        Dim gt68 As Integer = 29760331
        Dim gt69 As Integer = 30183715
        ' From gt69 to gt74 each gap is 441024 or 441025 (gt70 - gt69 = 441024, gt72 - gt71 =
        ' 441025), and every bracket there uses count 441024. The gap just before, gt69 - gt68, is
        ' 423384, one more than that bracket's count of 423383.
        Dim gt70 As Integer = 30624739
        Dim gt71 As Integer = 31065763
        Dim gt72 As Integer = 31506788
        Dim gt73 As Integer = 31947812
        Dim gt74 As Integer = 32388837
        Dim gt75 As Integer = 32812220
        Dim gt76 As Integer = 33253245
        Dim gt77 As Integer = 33694269
        Dim gt78 As Integer = 34117653
        Dim gt79 As Integer = 34563059
        Dim gt80 As Integer = 34997033
        Dim gt81 As Integer = 35423085
        ' The bracket above gt82 ends at the literal 36322772, so it is 458662 bytes wide, while
        ' its count is 459726, which is 1064 more. Positions from 36322772 upward match no index 3
        ' bracket.
        Dim gt82 As Integer = 35864110
        ' scoredflag is local, so it starts at 0 on every click. The SelectedIndex 2 and 3 branches
        ' always set it to 1. That is the only thing that stops the percent2 path in the Else at
        ' the SelectedIndex = 1 test from scoring the same click a second time and overwriting the
        ' labels.
        Dim scoredflag As Integer
        ' freq only carries TheSound.Frequency into timeperbyte, and nothing else in the handler
        ' reads it.
        Dim freq As Integer
        ' count is a local, so every click starts it at 0, and only a matching bracket sets it.
        ' When no bracket matches, the later distance / count divides a Single by 0. That gives
        ' positive infinity, or NaN when distance is also 0, rather than an exception. The
        ' downloads pass uses this same variable, so within one click it can still see a count
        ' left by an index 2 or 3 bracket.
        Dim count As Integer
        ' In the DirectSound brackets, posit and mbytes are whole numbers and a matched distance
        ' stays below 500652. That is well under 16777216, the limit up to which a Single holds
        ' every whole number exactly, so storing the distance here loses nothing.
        Dim distance As Single
        Dim score As Single
        ' timeperbyte is a Single, so with freq 44100 the stored value of 1 / 44100 is slightly
        ' off, and 44100 * timeperbyte is not exactly 1. The error is about one part in ten
        ' million. For song values such as 19462, the product is therefore off by far less than
        ' 0.5 and rounds back to song in finaldivide.
        Dim timeperbyte As Single
        ' ss1 through ss65 are the bounds for SelectedIndex 2. They strictly increase, so at most
        ' one bracket below matches. Each bracket's target is its lower bound, and its count is
        ' the gap to the upper one: 834154 - 406025 = 428129, and 27592608 - 27094515 = 498093.
        Dim ss1 As Integer = 406025
        ' The ss values are locals, and only the SelectedIndex = 2 branch reads them. A position
        ' equal to one of them matches no bracket. For example, posit 406025, which equals ss1,
        ' fails posit < ss1 and takes the Else. There posit > ss1 fails as well, so count stays 0.
        Dim ss2 As Integer = 834154
        Dim ss3 As Integer = 1251054
        Dim ss4 As Integer = 1682023
        ' ss5 - ss4 = 405258, one more than that bracket's count of 405257. The bracket's last
        ' position, ss5 - 1 = 2087280, is exactly count bytes past ss4, so it scores 0 and folds
        ' to 100.
        Dim ss5 As Integer = 2087281
        Dim ss6 As Integer = 2528702
        Dim ss7 As Integer = 2944773
        Dim ss8 As Integer = 3376836
        Dim ss9 As Integer = 3805971
        Dim ss10 As Integer = 4224838
        Dim ss11 As Integer = 4649280
        Dim ss12 As Integer = 5077721
        Dim ss13 As Integer = 5486521
        Dim ss14 As Integer = 5918328
        Dim ss15 As Integer = 6339697
        Dim ss16 As Integer = 6776135
        Dim ss17 As Integer = 7194756
        Dim ss18 As Integer = 7617816
        Dim ss19 As Integer = 8037362
        Dim ss20 As Integer = 8459908
        Dim ss21 As Integer = 8883027
        Dim ss22 As Integer = 9305910
        Dim ss23 As Integer = 9726839
        Dim ss24 As Integer = 10154030
        Dim ss25 As Integer = 10580318
        Dim ss26 As Integer = 10997474
        Dim ss27 As Integer = 11424898
        Dim ss28 As Integer = 11840448
        Dim ss29 As Integer = 12267960
        Dim ss30 As Integer = 12683334
        Dim ss31 As Integer = 13117408
        Dim ss32 As Integer = 13536981
        Dim ss33 As Integer = 13960259
        Dim ss34 As Integer = 14374340
        Dim ss35 As Integer = 14809672
        Dim ss36 As Integer = 15229633
        Dim ss37 As Integer = 15653652
        Dim ss38 As Integer = 16080634
        Dim ss39 As Integer = 16505473
        Dim ss40 As Integer = 16932164
        Dim ss41 As Integer = 17353501
        Dim ss42 As Integer = 17777167
        Dim ss43 As Integer = 18199845
        Dim ss44 As Integer = 18620759
        Dim ss45 As Integer = 19042237
        Dim ss46 As Integer = 19463057
        Dim ss47 As Integer = 19894084
        Dim ss48 As Integer = 20318526
        Dim ss49 As Integer = 20737782
        Dim ss50 As Integer = 21163176
        Dim ss51 As Integer = 21580880
        Dim ss52 As Integer = 22013824
        Dim ss53 As Integer = 22431739
        Dim ss54 As Integer = 22859312
        Dim ss55 As Integer = 23279962
        Dim ss56 As Integer = 23707300
        Dim ss57 As Integer = 24125167
        Dim ss58 As Integer = 24554875
        Dim ss59 As Integer = 24975627
        Dim ss60 As Integer = 25398423
        Dim ss61 As Integer = 25822027
        Dim ss62 As Integer = 26253893
        Dim ss63 As Integer = 26673513
        Dim ss64 As Integer = 27094515
        ' ss65 - ss64 = 498093, and the bracket starting at ss64 uses that whole width as its
        ' count. The earlier ss brackets use counts from 405257 to 441421. ss65 is the last bound,
        ' so any posit from 27592608 upward matches no bracket and is scored with count 0.
        Dim ss65 As Integer = 27592608
        ' PlayPosition is the DirectSound play cursor as a byte offset into the buffer. It is read
        ' once so that every comparison below uses the same value. The read happens before the
        ' stopflag check, so it is taken even when no song is selected.
        posit = TheSound.PlayPosition
        ' bfold is read on every click, before stopflag or playingdownloads is tested. Every newbf
        ' value the downloads pass compares is built from this single read.
        bfold = downloadmusic.CurrentPosition
        ' bfold and newbf are not locals, so their values outlive this click. Every downloads
        ' branch below recomputes newbf with its own multiplier. This value therefore stands only
        ' when Downloadbox.Text matches none of them. Example: bfold 2 gives 2 * 24.003233 * 1000
        ' = 48006.466.
        newbf = bfold * 24.003233 * 1000

        ' pastend is a local, so it is False at the start of every click. It is set only in the
        ' five past-the-end branches of the downloads pass, one for each song, and it is read once
        ' after them.
        Dim pastend As Boolean

        ' When no song is chosen, only the message is shown and the DirectSound scoring is
        ' skipped. messagebox1 = True keeps Timer3 off at the end. The downloads pass further down sits
        ' outside this If, so it still runs when playingdownloads is True.
        If stopflag = True Then
            ' MessageBox.Show is modal, so the rest of this handler, including the downloads pass,
            ' runs only after the user closes the box. posit and bfold were read before the box
            ' opened. The downloads pass therefore scores the position taken at the click, not the
            ' one when the box is closed.
            MessageBox.Show("You need to select a song", "Salsa Timing Gone Wild")
            messagebox1 = True
        Else
            ' Frequency is the buffer's playback rate in samples per second. Integer division with
            ' / gives a Double in VB, so 1 / 44100 is about 2.2676E-05 rather than 0.
            freq = TheSound.Frequency
            timeperbyte = 1 / freq
            ' finaldivide is declared inside this Else, so it exists only when stopflag is False,
            ' and only the percent2 path reads it. It is computed before SelectedIndex is tested,
            ' so it is built on every such click, whether or not that path runs.
            Dim finaldivide As Long
            ' song is read here before the SelectedIndex = 1 brackets below assign it, so
            ' finaldivide is built from the song left by an earlier click, or from its initial
            ' value. With freq = 44100, timeperbyte is 1/44100 and finaldivide equals song; with
            ' freq = 22050 it is 2 * song. The product is rounded into a Long. A Frequency of 0
            ' makes timeperbyte infinite, and the conversion to Long then throws an
            ' OverflowException.
            finaldivide = 44100 * timeperbyte * song
            ' The index 2 branch splits on ss1. A position before ss1 is scored against the fixed
            ' target 338001 by a percentage formula, and every later position is scored inside a
            ' bracket. Neither half reads song, freq or finaldivide. Both halves write Label5 and
            ' Label4, and the branch always ends with scoredflag = 1.
            If ListBox4.SelectedIndex = 2 Then
                ' Before the first bound, the score is the position's share of 338001 measured
                ' from 0, folded below 50. Example: posit 0 scores 100, and posit 338001 scores 0,
                ' which folds to 100. Posit 169000 gives 50.0001, which is not folded: Bad. The
                ' lowest score sits halfway to 338001.
                If posit < ss1 Then
                    ' mbytes is not a local, so the target assigned here outlives this click. A
                    ' later click that matches no bracket still sees it.
                    mbytes = 338001
                    ' Tracing the fold and the > 90 test: posit up to 33800 scores above 90
                    ' without folding, and posit from 304201 up to 406024 folds to above 90. This
                    ' lead-in has no step that mirrors values above 100. So posit 400000 gives 100
                    ' - 118.34 = -18.34, which folds to 118.34; that value is shown and rates
                    ' Good.
                    score = 100 - ((posit * 100) / mbytes)
                    ' Folding here makes a click near position 0 and a click near 338001 score
                    ' alike. Without it, a click just before the target would score near 0.
                    If score < 50 Then

                        score = 100 - score

                    End If
                    ' The Single is converted to text implicitly, using the current culture. A
                    ' comma can therefore appear as the decimal separator, and the full Single
                    ' precision is shown, for example 92.0225.
                    Label5.Text = score
                    ' Strictly greater than 90: a score of exactly 90 rates Bad.
                    If score > 90 Then

                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else

                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                Else
                    ' The target is the lower bound ss1 and the count is the width ss2 - ss1.
                    ' distance / count is therefore the click's fraction of the way from this
                    ' bound to the next.
                    If posit > ss1 And posit < ss2 Then
                        ' Tracing the > 90 test for this bracket (target 406025, count 428129):
                        ' Good needs a distance up to 42812 or from 385317 upward. That means
                        ' posit 406026 to 448837, or posit 791342 to 834153. The first window
                        ' follows the target, and the second comes just before ss2.
                        mbytes = ss1
                        count = 428129
                    End If
                    If posit > ss2 And posit < ss3 Then
                        mbytes = ss2
                        count = 416900
                    End If
                    If posit > ss3 And posit < ss4 Then
                        ' In this bracket (target 1251054, count 430969), posit 1280000 gives
                        ' distance 28946, which is 6.72 percent of count, and scores 93.28: Good.
                        ' Posit 1300000 gives distance 48946, or 11.36 percent, and scores 88.64:
                        ' Bad.
                        mbytes = ss3
                        count = 430969
                    End If
                    If posit > ss4 And posit < ss5 Then
                        mbytes = ss4
                        count = 405257
                    End If
                    If posit > ss5 And posit < ss6 Then
                        ' In this bracket (target 2087281, count 441421), posit 2500000 gives
                        ' distance 412719, which is 93.50 percent of count. The score of 6.50
                        ' folds to 93.50: Good. So a click this close to ss6 rates as well as one
                        ' just after ss5.
                        mbytes = ss5
                        count = 441421
                    End If
                    If posit > ss6 And posit < ss7 Then
                        mbytes = ss6
                        count = 416071
                    End If
                    If posit > ss7 And posit < ss8 Then
                        mbytes = ss7
                        count = 432063
                    End If
                    If posit > ss8 And posit < ss9 Then
                        mbytes = ss8
                        count = 429134
                    End If
                    If posit > ss9 And posit < ss10 Then
                        mbytes = ss9
                        count = 418867
                    End If
                    If posit > ss10 And posit < ss11 Then
                        ' This bracket's count, 424442, is exactly its width, so posit 4437059,
                        ' halfway at 212221 bytes past ss10, gives distance / count = 0.5. The
                        ' score is exactly 50, which is not folded because the test is strictly
                        ' below 50. Label5 shows 50 and the click rates Bad.
                        mbytes = ss10
                        count = 424442
                    End If
                    If posit > ss11 And posit < ss12 Then
                        mbytes = ss11
                        count = 428441
                    End If
                    If posit > ss12 And posit < ss13 Then
                        mbytes = ss12
                        count = 408800
                    End If
                    If posit > ss13 And posit < ss14 Then
                        mbytes = ss13
                        count = 431807
                    End If
                    If posit > ss14 And posit < ss15 Then
                        mbytes = ss14
                        count = 421369
                    End If
                    If posit > ss15 And posit < ss16 Then
                        mbytes = ss15
                        count = 436438
                    End If
                    If posit > ss16 And posit < ss17 Then
                        mbytes = ss16
                        count = 418620
                    End If
                    If posit > ss17 And posit < ss18 Then
                        mbytes = ss17
                        count = 423060
                    End If
                    If posit > ss18 And posit < ss19 Then
                        mbytes = ss18
                        count = 419547
                    End If
                    If posit > ss19 And posit < ss20 Then
                        mbytes = ss19
                        count = 422546
                    End If
                    If posit > ss20 And posit < ss21 Then
                        ' In this bracket (target 8459908, count 423119), posit 8850000 gives
                        ' distance 390092, or 92.19 percent. The score of 7.81 folds to 92.19:
                        ' Good.
                        mbytes = ss20
                        count = 423119
                    End If
                    If posit > ss21 And posit < ss22 Then
                        mbytes = ss21
                        count = 422884
                    End If
                    If posit > ss22 And posit < ss23 Then
                        mbytes = ss22
                        count = 420928
                    End If
                    If posit > ss23 And posit < ss24 Then
                        mbytes = ss23
                        count = 427191
                    End If
                    If posit > ss24 And posit < ss25 Then
                        mbytes = ss24
                        count = 426288
                    End If
                    If posit > ss25 And posit < ss26 Then
                        mbytes = ss25
                        count = 417156
                    End If
                    If posit > ss26 And posit < ss27 Then
                        mbytes = ss26
                        count = 427423
                    End If
                    If posit > ss27 And posit < ss28 Then
                        mbytes = ss27
                        count = 415551
                    End If
                    If posit > ss28 And posit < ss29 Then
                        mbytes = ss28
                        count = 427511
                    End If
                    If posit > ss29 And posit < ss30 Then
                        mbytes = ss29
                        count = 415374
                    End If
                    If posit > ss30 And posit < ss31 Then
                        ' In this bracket (target 12683334, count 434074), posit 12700000 gives
                        ' distance 16666, or 3.84 percent, and scores 96.16: Good.
                        mbytes = ss30
                        count = 434074
                    End If
                    If posit > ss31 And posit < ss32 Then
                        mbytes = ss31
                        count = 419573
                    End If
                    If posit > ss32 And posit < ss33 Then
                        mbytes = ss32
                        count = 423278
                    End If
                    If posit > ss33 And posit < ss34 Then
                        mbytes = ss33
                        count = 414081
                    End If
                    If posit > ss34 And posit < ss35 Then
                        mbytes = ss34
                        count = 435332
                    End If
                    If posit > ss35 And posit < ss36 Then
                        mbytes = ss35
                        count = 419961
                    End If
                    If posit > ss36 And posit < ss37 Then
                        mbytes = ss36
                        count = 424019
                    End If
                    If posit > ss37 And posit < ss38 Then
                        mbytes = ss37
                        count = 426982
                    End If
                    If posit > ss38 And posit < ss39 Then
                        mbytes = ss38
                        count = 424839
                    End If
                    If posit > ss39 And posit < ss40 Then
                        mbytes = ss39
                        count = 426691
                    End If
                    If posit > ss40 And posit < ss41 Then
                        ' In this bracket (target 16932164, count 421337), posit 17000000 gives
                        ' distance 67836, or 16.10 percent, and scores 83.90: Bad.
                        mbytes = ss40
                        count = 421337
                    End If
                    If posit > ss41 And posit < ss42 Then
                        mbytes = ss41
                        count = 423666
                    End If
                    If posit > ss42 And posit < ss43 Then
                        mbytes = ss42
                        count = 422678
                    End If
                    If posit > ss43 And posit < ss44 Then
                        mbytes = ss43
                        count = 420914
                    End If
                    If posit > ss44 And posit < ss45 Then
                        mbytes = ss44
                        count = 421478
                    End If
                    If posit > ss45 And posit < ss46 Then
                        mbytes = ss45
                        count = 420820
                    End If
                    If posit > ss46 And posit < ss47 Then
                        mbytes = ss46
                        count = 431028
                    End If
                    If posit > ss47 And posit < ss48 Then
                        mbytes = ss47
                        count = 424442
                    End If
                    If posit > ss48 And posit < ss49 Then
                        mbytes = ss48
                        count = 419255
                    End If
                    If posit > ss49 And posit < ss50 Then
                        mbytes = ss49
                        count = 425395
                    End If
                    If posit > ss50 And posit < ss51 Then
                        ' This bracket's count, 417703, is one less than ss51 - ss50 = 417704.
                        ' Posit 21200000 gives distance 36824, or 8.82 percent, and scores 91.18:
                        ' Good.
                        mbytes = ss50
                        count = 417703
                    End If
                    If posit > ss51 And posit < ss52 Then
                        mbytes = ss51
                        count = 432945
                    End If
                    If posit > ss52 And posit < ss53 Then
                        mbytes = ss52
                        count = 417915
                    End If
                    If posit > ss53 And posit < ss54 Then
                        mbytes = ss53
                        count = 427573
                    End If
                    If posit > ss54 And posit < ss55 Then
                        mbytes = ss54
                        count = 420649
                    End If
                    If posit > ss55 And posit < ss56 Then
                        mbytes = ss55
                        count = 427338
                    End If
                    If posit > ss56 And posit < ss57 Then
                        mbytes = ss56
                        count = 417868
                    End If
                    If posit > ss57 And posit < ss58 Then
                        mbytes = ss57
                        count = 429708
                    End If
                    If posit > ss58 And posit < ss59 Then
                        mbytes = ss58
                        count = 420752
                    End If
                    If posit > ss59 And posit < ss60 Then
                        mbytes = ss59
                        count = 422795
                    End If
                    If posit > ss60 And posit < ss61 Then
                        ' In this bracket (target 25398423, count 423604), posit 25800000 gives
                        ' distance 401577, or 94.80 percent. The score of 5.20 folds to 94.80:
                        ' Good.
                        mbytes = ss60
                        count = 423604
                    End If
                    If posit > ss61 And posit < ss62 Then
                        mbytes = ss61
                        count = 431866
                    End If
                    If posit > ss62 And posit < ss63 Then
                        mbytes = ss62
                        count = 419620
                    End If
                    If posit > ss63 And posit < ss64 Then
                        mbytes = ss63
                        count = 421002
                    End If
                    If posit > ss64 And posit < ss65 Then
                        ' Because this bracket's count is larger, the same distance scores higher
                        ' here than in a narrower bracket. Posit 27300000 gives distance 205485,
                        ' or 41.25 percent of 498093, and scores 58.75: Bad.
                        mbytes = ss64
                        count = 498093
                    End If
                    ' posit is an Integer and mbytes is widened for the subtraction. The absolute
                    ' value makes clicks early and late by the same amount score alike.
                    distance = Math.Abs(posit - mbytes)

                    ' The score is the percentage of count not yet travelled from the target: 0
                    ' distance gives 100 and a full count gives 0. The fold below turns the lower
                    ' half into a mirror of the upper half.
                    score = 100 - (distance / count * 100)
                    ' Folding makes the score depend on the distance to the nearer end of the
                    ' bracket. A click just before the next target scores as high as a click just
                    ' after this one. Example, bracket ss1..ss2 (target 406025, count 428129):
                    ' posit 800000 gives distance 393975, which is 92.02 percent of count. score is
                    ' then 7.98, which folds to 92.02: Good. Posit 620000 gives distance 213975,
                    ' or 49.98 percent. score is 50.02, which is not folded: Bad. The lowest score
                    ' sits at the middle of the bracket.
                    If score < 50 Then
                        score = 100 - score
                    End If
                    ' The two steps add up to score = 200 - score, mirroring any value above 100
                    ' back below it. Since distance is never negative, score can exceed 100 only
                    ' after the fold above acts on a negative value, that is, when distance is
                    ' larger than count. Example: distance 1.2 * count gives score -20. The fold
                    ' makes that 120, and this block makes it 80.
                    If score > 100 Then
                        score = 100 - score
                        score = 100 + score
                    End If
                    ' When posit matched no bracket, count is still 0 here. With a nonzero
                    ' distance, distance / count is positive infinity, so score becomes negative
                    ' infinity. The fold makes it positive infinity, and the > 100 block turns it
                    ' back to negative infinity, which is shown and rated Bad. When distance is
                    ' also 0 the result is NaN, which fails every comparison and also rates Bad.
                    Label5.Text = score
                    If score > 90 Then
                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else
                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                End If
                ' Set after both sub-branches of index 2, so the percent2 path under index 1's
                ' Else never rescores an index 2 click.
                scoredflag = 1
            End If
            ' This is a separate If, not an ElseIf. SelectedIndex cannot be 2 and 3 at once, so at
            ' most one of these two blocks runs per click.
            If ListBox4.SelectedIndex = 3 Then
                ' posit is an Integer, so this test holds for posit up to 515292. The Else
                ' branch's first bracket starts above gt1 (515293).
                If posit < 515292.9876 Then
                    ' Set before scoring, so the percent2 path under index 1's Else is skipped for
                    ' this sub-branch as well as for the bracket sub-branch.
                    scoredflag = 1
                    ' The lead-in targets gt1 itself, so the formula measures posit as a share of
                    ' 515293. Posit 0 scores 100: Good. Posit up to 51529 stays above 90 without
                    ' folding, and posit from 463764 to 515292 folds to above 90. Posit 257646
                    ' sits at the lowest point, just above 50.
                    mbytes = gt1
                    ' This branch keeps its result in distance, not score. The result is |100 - posit
                    ' * 100 / 515293|, folded below 50. Example: posit 500000 is 97.03 percent of
                    ' 515293. The difference 2.97 folds to 97.03: Good. Posit 100000 is 19.41
                    ' percent, giving 80.59, which is not folded: Bad. Label5 and the Good/Bad
                    ' test both read distance.
                    distance = Math.Abs(100 - ((posit * 100) / mbytes))
                    If distance < 50 Then

                        distance = 100 - distance

                    End If

                    If score > 100 Then
                        score = 100 - score
                        score = 100 + score
                    End If
                    ' In this sub-branch, Label5 receives the folded distance, not score.
                    Label5.Text = distance
                    ' This lead-in needs more than 90. Index 1's lead-in uses the same formula
                    ' with target 496246 but needs more than 95.
                    If distance > 90 Then

                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else
                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                Else
                    ' The target is the lower bound and the count is the width to gt2: 959669 -
                    ' 515293 = 444376. The next bracket follows the same rule: 1401223 - 959669 =
                    ' 441554.
                    If posit > gt1 And posit < gt2 Then
                        ' Good in this bracket needs a distance of at most 44437, which is 10
                        ' percent of 444376. Posit 560000 is 44707 bytes past gt1, or 10.06
                        ' percent, and scores 89.94: Bad.
                        mbytes = gt1
                        count = 444376
                    End If
                    If posit > gt2 And posit < gt3 Then
                        mbytes = gt2
                        count = 441554
                    End If
                    If posit > gt3 And posit < gt4 Then
                        mbytes = gt3
                        count = 447552
                    End If
                    If posit > gt4 And posit < gt5 Then
                        ' This bracket's count, 407507, is one more than gt5 - gt4 = 407506, so no
                        ' position reaches distance equal to count. Its last position, 2256280, is
                        ' 407505 bytes past gt4, scores 0.0005 and folds to 99.9995.
                        mbytes = gt4
                        count = 407507
                    End If
                    If posit > gt5 And posit < gt6 Then
                        mbytes = gt5
                        count = 455137
                    End If
                    If posit > gt6 And posit < gt7 Then
                        mbytes = gt6
                        count = 449845
                    End If
                    If posit > gt7 And posit < gt8 Then
                        ' In this bracket (target 3161263, count 425148), posit 3200000 gives
                        ' distance 38737, or 9.11 percent, and scores 90.89: Good.
                        mbytes = gt7
                        count = 425148
                    End If
                    If posit > gt8 And posit < gt9 Then
                        mbytes = gt8
                        count = 430440
                    End If
                    If posit > gt9 And posit < gt10 Then
                        mbytes = gt9
                        count = 428852
                    End If
                    If posit > gt10 And posit < gt11 Then
                        mbytes = gt10
                        count = 426735
                    End If
                    If posit > gt11 And posit < gt12 Then
                        ' In this bracket (target 4872438, count 450021), posit 5300000 gives
                        ' distance 427562, or 95.01 percent. The score of 4.99 folds to 95.01:
                        ' Good.
                        mbytes = gt11
                        count = 450021
                    End If
                    If posit > gt12 And posit < gt13 Then
                        mbytes = gt12
                        count = 425324
                    End If
                    If posit > gt13 And posit < gt14 Then
                        mbytes = gt13
                        count = 441024
                    End If
                    If posit > gt14 And posit < gt15 Then
                        mbytes = gt14
                        count = 441024
                    End If
                    If posit > gt15 And posit < gt16 Then
                        mbytes = gt15
                        count = 424971
                    End If
                    If posit > gt16 And posit < gt17 Then
                        mbytes = gt16
                        count = 435909
                    End If
                    If posit > gt17 And posit < gt18 Then
                        mbytes = gt17
                        count = 458252
                    End If
                    If posit > gt18 And posit < gt19 Then
                        mbytes = gt18
                        count = 412860
                    End If
                    If posit > gt19 And posit < gt20 Then
                        ' The target here is the literal 8361824, 8942 below gt19, and 8361824 +
                        ' 442965 = 8804789, which equals gt20. Every position in this bracket is
                        ' at least 8943 bytes past the target. Posit 8370767 gives 8943, or 2.02
                        ' percent, and scores 97.98. Posit 8804788 gives 442964, which folds to
                        ' 99.9998.
                        mbytes = 8361824
                        count = 442965
                    End If
                    If posit > gt20 And posit < gt21 Then
                        mbytes = gt20
                        count = 442612
                    End If
                    If posit > gt21 And posit < gt22 Then
                        mbytes = gt21
                        count = 430616
                    End If
                    If posit > gt22 And posit < gt23 Then
                        mbytes = gt22
                        count = 439437
                    End If
                    If posit > gt23 And posit < gt24 Then
                        mbytes = gt23
                        count = 500651
                    End If
                    If posit > gt24 And posit < gt25 Then
                        ' gt24 - gt23 = 500651 and gt25 - gt24 = 381222, and the brackets starting
                        ' at gt23 and gt24 use exactly these counts. A 40000-byte distance is 7.99
                        ' percent of 500651 and scores 92.01 (Good). The same distance is 10.49
                        ' percent of 381222 and scores 89.51 (Bad).
                        mbytes = gt24
                        count = 381222
                    End If
                    If posit > gt25 And posit < gt26 Then
                        mbytes = gt25
                        count = 432380
                    End If
                    If posit > gt26 And posit < gt27 Then
                        mbytes = gt26
                        count = 437320
                    End If
                    If posit > gt27 And posit < gt28 Then
                        mbytes = gt27
                        count = 435732
                    End If
                    If posit > gt28 And posit < gt29 Then
                        mbytes = gt28
                        count = 425500
                    End If
                    If posit > gt29 And posit < gt30 Then
                        mbytes = gt29
                        count = 439084
                    End If
                    If posit > gt30 And posit < gt31 Then
                        ' This bracket uses count 444376, one less than gt31 - gt30 = 444377.
                        ' Posit 13600000 gives distance 430657, or 96.91 percent. The score of
                        ' 3.09 folds to 96.91: Good.
                        mbytes = gt30
                        count = 444376
                    End If
                    If posit > gt31 And posit < gt32 Then
                        mbytes = gt31
                        count = 432231
                    End If
                    If posit > gt32 And posit < gt33 Then
                        mbytes = gt32
                        count = 433765
                    End If
                    If posit > gt33 And posit < gt34 Then
                        mbytes = gt33
                        count = 458842
                    End If
                    If posit > gt34 And posit < gt35 Then
                        mbytes = gt34
                        count = 424971
                    End If
                    If posit > gt35 And posit < gt36 Then
                        mbytes = gt35
                        count = 429029
                    End If
                    If posit > gt36 And posit < gt37 Then
                        mbytes = gt36
                        count = 432028
                    End If
                    If posit > gt37 And posit < gt38 Then
                        mbytes = gt37
                        count = 437320
                    End If
                    If posit > gt38 And posit < gt39 Then
                        ' gt39 - gt38 and gt40 - gt39 are both 435909, and both brackets use that
                        ' count. Posit 16900000 gives distance 238096, or 54.62 percent. The score
                        ' of 45.38 folds to 54.62: Bad.
                        mbytes = gt38
                        count = 435909
                    End If
                    If posit > gt39 And posit < gt40 Then
                        mbytes = gt39
                        count = 435909
                    End If
                    If posit > gt40 And posit < gt41 Then
                        mbytes = gt40
                        count = 437320
                    End If
                    If posit > gt41 And posit < gt42 Then
                        mbytes = gt41
                        count = 447113
                    End If
                    If posit > gt42 And posit < gt43 Then
                        mbytes = gt42
                        count = 424175
                    End If
                    If posit > gt43 And posit < gt44 Then
                        mbytes = gt43
                        count = 449845
                    End If
                    If posit > gt44 And posit < gt45 Then
                        mbytes = gt44
                        count = 427374
                    End If
                    If posit > gt45 And posit < gt46 Then
                        mbytes = gt45
                        count = 440739
                    End If
                    If posit > gt46 And posit < gt47 Then
                        mbytes = gt46
                        count = 442965
                    End If
                    If posit > gt47 And posit < gt48 Then
                        mbytes = gt47
                        count = 437496
                    End If
                    If posit > gt48 And posit < gt49 Then
                        mbytes = gt48
                        count = 426559
                    End If
                    If posit > gt49 And posit < gt50 Then
                        mbytes = gt49
                        count = 450021
                    End If
                    If posit > gt50 And posit < gt51 Then
                        mbytes = gt50
                        count = 428676
                    End If
                    If posit > gt51 And posit < gt52 Then
                        ' The target here is the literal 22346004, 6675 below gt51, and 22346004 +
                        ' 428852 = 22774856, which equals gt52. Posit 22352680, the first position
                        ' in the bracket, gives distance 6676, or 1.56 percent, and scores 98.44.
                        mbytes = 22346004
                        count = 428852
                    End If
                    If posit > gt52 And posit < gt53 Then
                        mbytes = gt52
                        count = 433968
                    End If
                    If posit > gt53 And posit < gt54 Then
                        mbytes = gt53
                        count = 435556
                    End If
                    If posit > gt54 And posit < gt55 Then
                        mbytes = gt54
                        count = 451785
                    End If
                    If posit > gt55 And posit < gt56 Then
                        mbytes = gt55
                        count = 432028
                    End If
                    If posit > gt56 And posit < gt57 Then
                        mbytes = gt56
                        count = 432380
                    End If
                    If posit > gt57 And posit < gt58 Then
                        mbytes = gt57
                        count = 438908
                    End If
                    If posit > gt58 And posit < gt59 Then
                        mbytes = gt58
                        count = 429029
                    End If
                    If posit > gt59 And posit < gt60 Then
                        mbytes = gt59
                        count = 433792
                    End If
                    If posit > gt60 And posit < gt61 Then
                        ' The target here is the literal 26262301, 12553 below gt60, and 26262301
                        ' + 460253 = 26722554, one below gt61. The bracket is 447701 wide. Posit
                        ' 26274855 gives distance 12554, or 2.73 percent, and scores 97.27. Posit
                        ' 26722554 is exactly count bytes away, so it scores 0 and folds to 100.
                        mbytes = 26262301
                        count = 460253
                    End If
                    If posit > gt61 And posit < gt62 Then
                        mbytes = gt61
                        count = 448081
                    End If
                    If posit > gt62 And posit < gt63 Then
                        mbytes = gt62
                        count = 430616
                    End If
                    If posit > gt63 And posit < gt64 Then
                        ' count and width are both 401561 here. A distance of 40156 gives
                        ' 90.00002: Good. A distance of 40157 gives 89.99998: Bad.
                        mbytes = gt63
                        count = 401561
                    End If
                    If posit > gt64 And posit < gt65 Then
                        mbytes = gt64
                        count = 448793
                    End If
                    If posit > gt65 And posit < gt66 Then
                        mbytes = gt65
                        count = 434085
                    End If
                    If posit > gt66 And posit < gt67 Then
                        mbytes = gt66
                        count = 441024
                    End If
                    If posit > gt67 And posit < gt68 Then
                        mbytes = gt67
                        count = 441024
                    End If
                    If posit > gt68 And posit < gt69 Then
                        mbytes = gt68
                        count = 423383
                    End If
                    If posit > gt69 And posit < gt70 Then
                        mbytes = gt69
                        count = 441024
                    End If
                    If posit > gt70 And posit < gt71 Then
                        mbytes = gt70
                        count = 441024
                    End If
                    If posit > gt71 And posit < gt72 Then
                        mbytes = gt71
                        count = 441024
                    End If
                    If posit > gt72 And posit < gt73 Then
                        mbytes = gt72
                        count = 441024
                    End If
                    If posit > gt73 And posit < gt74 Then
                        mbytes = gt73
                        count = 441024
                    End If
                    If posit > gt74 And posit < gt75 Then
                        mbytes = gt74
                        count = 423383
                    End If
                    If posit > gt75 And posit < gt76 Then
                        mbytes = gt75
                        count = 441024
                    End If
                    If posit > gt76 And posit < gt77 Then
                        mbytes = gt76
                        count = 441024
                    End If
                    If posit > gt77 And posit < gt78 Then
                        mbytes = gt77
                        count = 423383
                    End If
                    If posit > gt78 And posit < gt79 Then
                        ' The target here is the literal 34122945, 5292 above gt78, and 34122945 +
                        ' 440114 = 34563059, which equals gt79. Positions between gt78 and the
                        ' target lie before it, and the absolute value scores them like late
                        ' clicks. Posit 34120000 gives distance 2945, or 0.67 percent, and scores
                        ' 99.33.
                        mbytes = 34122945
                        count = 440114
                    End If
                    If posit > gt79 And posit < gt80 Then
                        mbytes = gt79
                        count = 408770
                    End If
                    If posit > gt80 And posit < gt81 Then
                        ' The target here is the literal 34964420, 32613 below gt80, and 34964420
                        ' + 458665 = 35423085, which equals gt81. Posit 34997034, the first
                        ' position in the bracket, gives distance 32614, or 7.11 percent, and
                        ' scores 92.89: Good.
                        mbytes = 34964420
                        count = 458665
                    End If
                    If posit > gt81 And posit < gt82 Then
                        mbytes = gt81
                        count = 441024
                    End If
                    ' In this last bracket the target is the upper bound, 36322772, so distance is
                    ' measured back from the end. After folding, the score depends only on the
                    ' distance to the nearer end.
                    If posit > gt82 And posit < 36322772 Then
                        mbytes = 36322772
                        count = 459726
                    End If
                    distance = Math.Abs(posit - mbytes)

                    ' Example in the gt2..gt3 bracket (target 959669, count 441554): posit 1000000
                    ' gives distance 40331, or 9.13 percent. The score is 90.87: Good.
                    score = 100 - (distance / count * 100)
                    If score < 50 Then
                        score = 100 - score
                    End If
                    If score > 100 Then
                        score = 100 - score
                        score = 100 + score
                    End If
                    ' If posit matched no gt bracket, count is still 0. That happens when posit
                    ' equals a bound, equals 515293, or is 36322772 or more. Then distance / count
                    ' is infinite and the steps above end at negative infinity, or at NaN when
                    ' distance is 0. Either value is shown in Label5 and rates Bad.
                    Label5.Text = score
                    If score > 90 Then

                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else

                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                    ' Set only in the bracket sub-branch here; the first sub-branch sets it
                    ' before scoring.
                    scoredflag = 1
                End If
            End If

            ' For index 1, posit is checked against a first-segment rule, then against the
            ' contiguous brackets, then scored with the fixed divisor only when scoredflag is still
            ' 0.
            If ListBox4.SelectedIndex = 1 Then
                ' This target remains in effect only when posit lies above the last bracket bound,
                ' 3687220.484, because every bracket below overwrites it. Example: posit 3900000
                ' gives distance 24632. That is 5.02 percent of 490579, so the score is 94.98,
                ' which is below 95: Bad.
                mbytes = 3924632

                ' posit is an Integer, so this first segment covers posit up to 746612. The target
                ' and the threshold of 95 differ from the bracket rule below.
                If posit < 746612.6101 Then
                    ' Setting scoredflag here stops the fixed-divisor scoring below from
                    ' overwriting the result just written. Without it, posit below 746612.6101
                    ' would be scored a second time against the default target 3924632.
                    scoredflag = 1
                    ' Tracing the fold and the > 95 test with target 496246: Good needs posit from
                    ' 0 to 24812, where the unfolded distance is above 95, or posit from 471434 to
                    ' 521058, where the distance folds to above 95. The fold applies only when
                    ' posit is strictly between 248123 and 744369, where the percentage lies
                    ' between 50 and 150.
                    mbytes = 496246
                    distance = Math.Abs(100 - ((posit * 100) / mbytes))
                    ' Example with target 496246: posit 520000 is 104.787 percent of it. The
                    ' absolute difference from 100 is 4.787, which folds to 95.213: Good. Posit
                    ' 746000 is 150.33 percent. The difference 50.33 is not folded: Bad. Both
                    ' posit 0 and posit 496246 score 100.
                    If distance < 50 Then

                        distance = 100 - distance

                    End If
                    Label5.Text = distance
                    ' Index 1 needs more than 95 for Good in both of its sub-paths.
                    If distance > 95 Then

                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else

                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                End If

                ' Each bracket sets song together with its target. song outlives this click and
                ' feeds finaldivide on the next one. The brackets are contiguous: each
                ' upper bound is the next bracket's lower bound.
                If posit > 746662.6934 And posit < 1247445.543 Then
                    ' Each song value here is about its target divided by 176.44: 997214 / 5652
                    ' and 3433788 / 19462 both round to that. With the fixed divisor 490579, Good
                    ' in this bracket needs a distance of at most 24528, so posit 972686 to
                    ' 1021742.
                    song = 5652
                    mbytes = 997214
                End If
                If posit > 1247445.543 And posit < 1732402.477 Then
                    song = 8385
                    mbytes = 1479412
                End If
                If posit > 1732402.477 And posit < 2207568.506 Then
                    song = 11162
                    mbytes = 1969373
                End If
                If posit > 2207568.506 And posit < 2698874.464 Then
                    ' Consecutive targets are 482198, 489961, 478141, 496974 and 489300 apart,
                    ' close to the fixed divisor. Near a bracket edge the score is therefore close
                    ' to 50. For example, posit 1247445 is 250231 from 997214 and scores 48.99,
                    ' and posit 1247446 is 231966 from 1479412 and scores 52.72.
                    song = 13872
                    mbytes = 2447514
                End If
                If posit > 2698874.464 And posit < 3189122.516 Then
                    song = 16691
                    mbytes = 2944488
                End If
                If posit > 3189122.516 And posit < 3687220.484 Then
                    ' No bracket covers posit above 3687220. There song is left as it was, and the
                    ' target stays at 3924632 from the top of this branch. The gap from 746613 to
                    ' 746662, between the lead-in and the first bracket, is likewise covered only
                    ' by that default target.
                    song = 19462
                    mbytes = 3433788
                End If

                ' The index 1 brackets use one fixed divisor, 490579, instead of a per-bracket
                ' count. They have no folding and need more than 95. Example: posit 1000000
                ' against target 997214 gives distance 2786, a score of 99.43: Good. Posit 1240000
                ' gives distance 242786, or 49.49 percent, a score of 50.51: Bad. Because nothing
                ' folds, a click just before the next target scores low here, unlike in the
                ' indexes 2 and 3 brackets.
                If scoredflag <> 1 Then
                    distance = Math.Abs(posit - mbytes)
                    ' 490579.0 is a Double literal, so the division is done in Double and the
                    ' result is narrowed into the Single score. The same divisor serves every
                    ' bracket, although the bracket widths range from about 475166 to 500783.
                    score = 100 - (distance / 490579.0) * 100
                    ' score can be far below 0 here. Posit 746640, in the gap before the first
                    ' bracket, is scored against 3924632: distance 3177992 is 647.80 percent of
                    ' 490579, so Label5 shows about -547.80 and the click rates Bad.
                    Label5.Text = score
                    If score > 95 Then

                        Label4.Text = "Good"
                        Label4.ForeColor = Color.Aquamarine
                    Else

                        Label4.Text = "Bad"
                        Label4.ForeColor = Color.Tomato
                    End If
                End If
                scoredflag = 0

            Else
                ' This Else pairs with "If ListBox4.SelectedIndex = 1", so it is reached for every
                ' other index. Indexes 2 and 3 have already set scoredflag to 1, so this path
                ' scores only when the index is neither 1, 2 nor 3, for example 0, or -1 when
                ' nothing is selected.
                If scoredflag <> 1 Then
                    ' When test is 1, nothing is scored on this path and Label4 and Label5 keep
                    ' the text from the previous click.
                    If test = 1 Then
                    Else
                        Dim timeinpractice As Single
                        Dim percent2 As Single
                        ' finaldivide appears in both the numerator and the denominator, so when
                        ' it is not zero, percent2 reduces to posit / mbytes * 100. Example: posit
                        ' 300000 with mbytes 400000 gives 75. If finaldivide is 0, timeinpractice
                        ' is 0 and 0 / 0 gives NaN, which is shown in Label5 and rated Bad. mbytes
                        ' is set back to the practice loop's length, 707304 bytes as when Montuno 2
                        ' is chosen, because the other indexes leave their targets in it.
                        mbytes = 707304
                        ' Example with song 19462 and freq 44100, so finaldivide is 19462: posit
                        ' 700000 gives 700000 * 19462 = 13623400000, a Long beyond Integer range.
                        ' Divided by 707304 that is about 19261.1. percent2 is then 98.97, which
                        ' rates Good.
                        timeinpractice = ((posit * finaldivide) / mbytes)
                        ' timeinpractice and percent2 are Singles. posit * finaldivide is
                        ' evaluated as a Long first, so large posit and song values multiply
                        ' without Integer overflow before the division.
                        percent2 = timeinpractice / finaldivide * 100
                        ' score gets percent2's value only for the < 50 test. Label5 and the > 95
                        ' test read percent2.
                        score = percent2

                        ' The test reads score but writes percent2. The two hold the same value at
                        ' this point, so 30 becomes 70. Values of 50 and above pass through
                        ' unchanged. This path has no mirroring of values above 100, so posit
                        ' beyond mbytes shows a percentage over 100 and rates Good.
                        If score < 50 Then
                            ' Tracing the fold and the > 95 test with mbytes 707304: posit from
                            ' 671939 upward rates Good without folding. Posit up to 35365 folds to
                            ' above 95 and also rates Good. Posit 0 gives 0, which folds to 100.
                            ' Posit 100000 gives 14.14, which folds to 85.86: Bad.
                            percent2 = 100 - score
                        End If
                        Label5.Text = percent2
                        ' This path needs more than 95 for Good, while the bracket paths for
                        ' indexes 2 and 3 and the downloads pass need more than 90.
                        If percent2 > 95 Then

                            Label4.Text = "Good"
                            Label4.ForeColor = Color.Aquamarine
                        Else

                            Label4.Text = "Bad"
                            Label4.ForeColor = Color.Tomato
                        End If

                    End If
                End If
            End If

        End If
        ' This pass is independent of stopflag and of ListBox4. Its label writes come after the
        ' DirectSound pass, so they replace that pass's result. Each song name must match exactly.
        ' Any other text leaves newbf at its value from the top, and mbytes and count get no new
        ' value from this pass.
        If playingdownloads = True Then
            ' The five song texts differ, so at most one song branch runs per click, even though
            ' each is a separate If.
            If Downloadbox.Text = "Mi Gente" Then

                ' Same multiplier as at the top. newbf is recomputed here so that the Mi Gente
                ' brackets do not depend on that earlier line.
                newbf = bfold * 24.003233 * 1000

                ' Each target plus its count gives the next target, to within one: 47408 + 46688 =
                ' 94096, and 94096 + 47189 = 141285. distance / count is therefore the fraction of
                ' the way to the next stored target.
                If newbf > G2 And newbf < G3 Then
                    ' 2107 + 45300 = 47407, one below the next target 47408. newbf 10000 gives
                    ' distance 7893, or 17.42 percent of 45300, and scores 82.58: Bad.
                    mbytes = 2107
                    count = 45300
                End If
                If newbf > G3 And newbf < G4 Then
                    mbytes = 47408
                    count = 46688
                End If
                If newbf > G4 And newbf < G5 Then
                    mbytes = 94096
                    count = 47189
                End If
                If newbf > G5 And newbf < G6 Then
                    mbytes = 141285
                    count = 47160
                End If
                If newbf > G6 And newbf < G7 Then
                    ' With count 46221, Good needs a distance below 4622.1 or above 41598.9. newbf
                    ' 192000 is 3555 past 188445, or 7.69 percent, and scores 92.31: Good.
                    mbytes = 188445
                    count = 46221
                End If
                If newbf > G7 And newbf < G8 Then
                    mbytes = 234665
                    count = 46443
                End If
                If newbf > G8 And newbf < G9 Then
                    mbytes = 281109
                    count = 47932
                End If
                If newbf > G9 And newbf < G10 Then
                    mbytes = 329040
                    count = 46576
                End If
                If newbf > G10 And newbf < G11 Then
                    mbytes = 375616
                    count = 46683
                End If
                If newbf > G11 And newbf < G12 Then
                    mbytes = 422299
                    count = 47449
                End If
                If newbf > G12 And newbf < G13 Then
                    mbytes = 469749
                    count = 46814
                End If
                If newbf > G13 And newbf < G14 Then
                    mbytes = 516562
                    count = 46689
                End If
                If newbf > G14 And newbf < G15 Then
                    mbytes = 563252
                    count = 46279
                End If
                If newbf > G15 And newbf < G16 Then
                    mbytes = 609531
                    count = 47145
                End If
                If newbf > G16 And newbf < G17 Then
                    mbytes = 656676
                    count = 46943
                End If
                If newbf > G17 And newbf < G18 Then
                    mbytes = 703619
                    count = 46402
                End If
                If newbf > G18 And newbf < G19 Then
                    ' In this bracket (target 750021, count 46651), newbf 790000 gives distance
                    ' 39979, or 85.70 percent. The score of 14.30 folds to 85.70: Bad.
                    mbytes = 750021
                    count = 46651
                End If
                If newbf > G19 And newbf < G20 Then
                    mbytes = 796672
                    count = 47358
                End If
                If newbf > G20 And newbf < G21 Then
                    mbytes = 844030
                    count = 46876
                End If
                If newbf > G21 And newbf < G22 Then
                    mbytes = 890905
                    count = 46310
                End If
                If newbf > G22 And newbf < G23 Then
                    mbytes = 937216
                    count = 46974
                End If
                If newbf > G23 And newbf < G24 Then
                    mbytes = 984190
                    count = 46634
                End If
                If newbf > G24 And newbf < G25 Then
                    mbytes = 1030824
                    count = 47187
                End If
                If newbf > G25 And newbf < G26 Then
                    mbytes = 1078011
                    count = 46921
                End If
                If newbf > G26 And newbf < G27 Then
                    mbytes = 1124933
                    count = 46391
                End If
                If newbf > G27 And newbf < G28 Then
                    mbytes = 1171324
                    count = 47102
                End If
                If newbf > G28 And newbf < G29 Then
                    mbytes = 1218426
                    count = 46626
                End If
                If newbf > G29 And newbf < G30 Then
                    mbytes = 1265052
                    count = 46699
                End If
                If newbf > G30 And newbf < G31 Then
                    mbytes = 1311751
                    count = 47079
                End If
                If newbf > G31 And newbf < G32 Then
                    mbytes = 1358830
                    count = 46337
                End If
                If newbf > G32 And newbf < G33 Then
                    mbytes = 1405167
                    count = 47298
                End If
                If newbf > G33 And newbf < G34 Then
                    mbytes = 1452465
                    count = 45977
                End If
                If newbf > G34 And newbf < G35 Then
                    mbytes = 1498442
                    count = 47573
                End If
                If newbf > G35 And newbf < G36 Then
                    mbytes = 1546014
                    count = 46868
                End If
                If newbf > G36 And newbf < G37 Then
                    mbytes = 1592882
                    count = 46747
                End If
                If newbf > G37 And newbf < G38 Then
                    mbytes = 1639629
                    count = 46753
                End If
                If newbf > G38 And newbf < G39 Then
                    mbytes = 1686381
                    count = 46981
                End If
                If newbf > G39 And newbf < G40 Then
                    mbytes = 1733362
                    count = 47953
                End If
                If newbf > G40 And newbf < G41 Then
                    mbytes = 1781316
                    count = 45105
                End If
                If newbf > G41 And newbf < G42 Then
                    mbytes = 1826421
                    count = 47060
                End If
                If newbf > G42 And newbf < G43 Then
                    mbytes = 1873481
                    ' 49023 is the largest count among the Mi Gente brackets, and the next
                    ' bracket's 44885 is among the smallest. The 10 percent window after the
                    ' target is therefore 4902 bytes here and 4488 in the next bracket.
                    count = 49023
                End If
                If newbf > G43 And newbf < G44 Then
                    mbytes = 1922504
                    count = 44885
                End If
                If newbf > G44 And newbf < G45 Then
                    mbytes = 1967389
                    count = 47269
                End If
                If newbf > G45 And newbf < G46 Then
                    mbytes = 2014658
                    count = 47037
                End If
                If newbf > G46 And newbf < G47 Then
                    mbytes = 2061695
                    count = 46663
                End If
                If newbf > G47 And newbf < G48 Then
                    mbytes = 2108358
                    count = 46848
                End If
                If newbf > G48 And newbf < G49 Then
                    mbytes = 2155206
                    count = 46758
                End If
                If newbf > G49 And newbf < G50 Then
                    mbytes = 2201964
                    count = 46848
                End If
                If newbf > G50 And newbf < G51 Then
                    mbytes = 2248812
                    count = 47064
                End If
                If newbf > G51 And newbf < G52 Then
                    mbytes = 2295877
                    count = 46962
                End If
                If newbf > G52 And newbf < G53 Then
                    mbytes = 2342838
                    count = 46699
                End If
                If newbf > G53 And newbf < G54 Then
                    mbytes = 2389537
                    count = 46760
                End If
                If newbf > G54 And newbf < G55 Then
                    mbytes = 2436297
                    count = 46009
                End If
                If newbf > G55 And newbf < G56 Then
                    mbytes = 2482306
                    count = 46316
                End If
                If newbf > G56 And newbf < G57 Then
                    mbytes = 2528623
                    count = 46887
                End If
                If newbf > G57 And newbf < G58 Then
                    mbytes = 2575510
                    count = 46787
                End If
                If newbf > G58 And newbf < G59 Then
                    mbytes = 2622297
                    count = 47127
                End If
                If newbf > G59 And newbf < G60 Then
                    mbytes = 2669424
                    count = 47832
                End If
                If newbf > G60 And newbf < G61 Then
                    mbytes = 2717256
                    count = 46840
                End If
                If newbf > G61 And newbf < G62 Then
                    mbytes = 2764096
                    count = 46201
                End If
                If newbf > G62 And newbf < G63 Then
                    mbytes = 2810297
                    count = 46466
                End If
                If newbf > G63 And newbf < G64 Then
                    mbytes = 2856764
                    count = 47049
                End If
                If newbf > G64 And newbf < G65 Then
                    ' 2903812 + 46146 = 2949958, the next target. newbf 2949000, 958 before that
                    ' target, is 45188 past this one, or 97.92 percent. The score of 2.08 folds to
                    ' 97.92: Good.
                    mbytes = 2903812
                    count = 46146
                End If
                If newbf > G65 And newbf < G66 Then
                    mbytes = 2949958
                    count = 48060
                End If
                If newbf > G66 And newbf < G67 Then
                    mbytes = 2998018
                    count = 45742
                End If
                If newbf > G67 And newbf < G68 Then
                    mbytes = 3043761
                    count = 47943
                End If
                If newbf > G68 And newbf < G69 Then
                    mbytes = 3091703
                    count = 47333
                End If
                If newbf > G69 And newbf < G70 Then
                    mbytes = 3139036
                    count = 46147
                End If
                If newbf > G70 And newbf < G71 Then
                    mbytes = 3185184
                    count = 46669
                End If
                If newbf > G71 And newbf < G72 Then
                    mbytes = 3231853
                    count = 47080
                End If
                If newbf > G72 And newbf < G73 Then
                    mbytes = 3278933
                    count = 46796
                End If
                If newbf > G73 And newbf < G74 Then
                    mbytes = 3325729
                    count = 47116
                End If
                If newbf > G74 And newbf < G75 Then
                    mbytes = 3372845
                    count = 46961
                End If
                If newbf > G75 And newbf < G76 Then
                    mbytes = 3419806
                    count = 47116
                End If
                If newbf > G76 And newbf < G77 Then
                    mbytes = 3466922
                    count = 46551
                End If
                If newbf > G77 And newbf < G78 Then
                    mbytes = 3513473
                    count = 46908
                End If
                If newbf > G78 And newbf < G79 Then
                    mbytes = 3560381
                    count = 47035
                End If
                If newbf > G79 And newbf < G80 Then
                    mbytes = 3607416
                    count = 46372
                End If
                If newbf > G80 And newbf < G81 Then
                    mbytes = 3653788
                    count = 46515
                End If
                If newbf > G81 And newbf < G82 Then
                    mbytes = 3700302
                    count = 47200
                End If
                If newbf > G82 And newbf < G83 Then
                    mbytes = 3747502
                    count = 46713
                End If
                If newbf > G83 And newbf < G84 Then
                    mbytes = 3794215
                    count = 46818
                End If
                If newbf > G84 And newbf < G85 Then
                    mbytes = 3841032
                    count = 46837
                End If
                If newbf > G85 And newbf < G86 Then
                    mbytes = 3887870
                    count = 46212
                End If
                If newbf > G86 And newbf < G87 Then
                    mbytes = 3934082
                    count = 46814
                End If
                If newbf > G87 And newbf < G88 Then
                    mbytes = 3980896
                    count = 47814
                End If
                If newbf > G88 And newbf < G89 Then
                    mbytes = 4028710
                    count = 46142
                End If
                If newbf > G89 And newbf < G90 Then
                    mbytes = 4074852
                    count = 46831
                End If
                If newbf > G90 And newbf < G91 Then
                    mbytes = 4121683
                    count = 47329
                End If
                If newbf > G91 And newbf < G92 Then
                    mbytes = 4169012
                    count = 46749
                End If
                If newbf > G92 And newbf < G93 Then
                    mbytes = 4215761
                    count = 46991
                End If
                If newbf > G93 And newbf < G94 Then
                    mbytes = 4262751
                    count = 47233
                End If
                If newbf > G94 And newbf < G95 Then
                    mbytes = 4309984
                    count = 46092
                End If
                If newbf > G95 And newbf < G96 Then
                    mbytes = 4356076
                    count = 46918
                End If
                If newbf > G96 And newbf < G97 Then
                    mbytes = 4402994
                    count = 46612
                End If
                If newbf > G97 And newbf < G98 Then
                    mbytes = 4449605
                    count = 47066
                End If
                If newbf > G98 And newbf < G99 Then
                    mbytes = 4496671
                    count = 46848
                End If
                If newbf > G99 And newbf < G100 Then
                    mbytes = 4543519
                    count = 47168
                End If
                If newbf > G100 And newbf < G101 Then
                    mbytes = 4590687
                    count = 46467
                End If
                If newbf > G101 And newbf < G102 Then
                    mbytes = 4637154
                    count = 46747
                End If
                If newbf > G102 And newbf < G103 Then
                    mbytes = 4683900
                    count = 46485
                End If
                If newbf > G103 And newbf < G104 Then
                    mbytes = 4730385
                    count = 46822
                End If
                If newbf > G104 And newbf < G105 Then
                    mbytes = 4777207
                    count = 47050
                End If
                If newbf > G105 And newbf < G106 Then
                    mbytes = 4824258
                    count = 46792
                End If
                If newbf > G106 And newbf < G107 Then
                    mbytes = 4871050
                    count = 46864
                End If
                If newbf > G107 And newbf < G108 Then
                    mbytes = 4917914
                    count = 47179
                End If
                If newbf > G108 And newbf < G109 Then
                    mbytes = 4965093
                    count = 46434
                End If
                If newbf > G109 And newbf < G110 Then
                    mbytes = 5011527
                    count = 47932
                End If
                If newbf > G110 And newbf < G111 Then
                    mbytes = 5059459
                    count = 46785
                End If
                If newbf > G111 And newbf < G112 Then
                    mbytes = 5106244
                    count = 46437
                End If
                If newbf > G112 And newbf < G113 Then
                    mbytes = 5152681
                    count = 45916
                End If
                If newbf > G113 And newbf < G114 Then
                    mbytes = 5198597
                    count = 47621
                End If
                If newbf > G114 And newbf < G115 Then
                    mbytes = 5246219
                    count = 46768
                End If
                If newbf > G115 And newbf < G116 Then
                    mbytes = 5292987
                    count = 47027
                End If
                If newbf > G116 And newbf < G117 Then
                    mbytes = 5340014
                    count = 46320
                End If
                If newbf > G117 And newbf < G118 Then
                    mbytes = 5386334
                    count = 47312
                End If
                If newbf > G118 And newbf < G119 Then
                    mbytes = 5433646
                    ' 5433646 + 44863 = 5478509. 44863 is the smallest Mi Gente count, so this
                    ' last bracket has the narrowest Good windows of the song.
                    count = 44863
                End If
                ' Beyond the last bound, the click is rated Bad with no percentage (see the end of
                ' this pass). mbytes takes the click's own position rounded by CInt, which uses
                ' banker's rounding at exactly .5.
                If newbf > G119 Then
                    ' CInt throws an OverflowException when newbf exceeds Integer.MaxValue. With
                    ' this song's multiplier that needs bfold above about 89466.
                    mbytes = CInt(newbf)
                    count = 1
                    pastend = True
                End If
            End If
            ' The Escandalo and Mi Gente multipliers differ by about 0.00058. At bfold 200 that
            ' moves newbf by about 117, which is why each song rebuilds newbf.
            If Downloadbox.Text = "Escandalo" Then

                ' Each song has its own multiplier, so newbf is rebuilt from bfold before this
                ' song's bounds are compared. Reusing the Mi Gente value would shift every
                ' comparison.
                newbf = bfold * 24.00264919 * 1000

                ' Target plus count gives the next target: 27834 + 54574 = 82408, and 82408 +
                ' 54861 = 137269, one below 137270.
                If newbf > E2 And newbf < E3 Then
                    ' newbf 30000 is 2166 past the target 27834, which is 3.97 percent of 54574,
                    ' and scores 96.03: Good.
                    mbytes = 27834
                    count = 54574
                End If
                If newbf > E3 And newbf < E4 Then
                    mbytes = 82408
                    count = 54861
                End If
                If newbf > E4 And newbf < E5 Then
                    mbytes = 137270
                    count = 56568
                End If
                If newbf > E5 And newbf < E6 Then
                    mbytes = 193838
                    count = 54311
                End If
                If newbf > E6 And newbf < E7 Then
                    mbytes = 248149
                    count = 57576
                End If
                If newbf > E7 And newbf < E8 Then
                    mbytes = 305725
                    count = 55454
                End If
                If newbf > E8 And newbf < E9 Then
                    mbytes = 361179
                    count = 55540
                End If
                If newbf > E9 And newbf < E10 Then
                    mbytes = 416719
                    count = 54427
                End If
                If newbf > E10 And newbf < E11 Then
                    mbytes = 471146
                    count = 56580
                End If
                If newbf > E11 And newbf < E12 Then
                    mbytes = 527727
                    count = 55312
                End If
                If newbf > E12 And newbf < E13 Then
                    mbytes = 583038
                    count = 56328
                End If
                If newbf > E13 And newbf < E14 Then
                    mbytes = 639366
                    count = 55045
                End If
                If newbf > E14 And newbf < E15 Then
                    mbytes = 694412
                    count = 56904
                End If
                If newbf > E15 And newbf < E16 Then
                    ' In this bracket (target 751315, count 54673), newbf 800000 gives distance
                    ' 48685, or 89.05 percent. The score of 10.95 folds to 89.05: Bad.
                    mbytes = 751315
                    count = 54673
                End If
                If newbf > E16 And newbf < E17 Then
                    mbytes = 805988
                    count = 56167
                End If
                If newbf > E17 And newbf < E18 Then
                    mbytes = 862154
                    count = 55706
                End If
                If newbf > E18 And newbf < E19 Then
                    mbytes = 917861
                    count = 56187
                End If
                If newbf > E19 And newbf < E20 Then
                    mbytes = 974048
                    count = 55490
                End If
                If newbf > E20 And newbf < E21 Then
                    mbytes = 1029538
                    count = 55814
                End If
                If newbf > E21 And newbf < E22 Then
                    mbytes = 1085352
                    count = 55296
                End If
                If newbf > E22 And newbf < E23 Then
                    mbytes = 1140648
                    count = 56664
                End If
                If newbf > E23 And newbf < E24 Then
                    mbytes = 1197312
                    count = 55542
                End If
                If newbf > E24 And newbf < E25 Then
                    mbytes = 1252854
                    count = 56401
                End If
                If newbf > E25 And newbf < E26 Then
                    mbytes = 1309255
                    count = 55794
                End If
                If newbf > E26 And newbf < E27 Then
                    mbytes = 1365049
                    count = 54947
                End If
                If newbf > E27 And newbf < E28 Then
                    mbytes = 1419996
                    count = 55401
                End If
                If newbf > E28 And newbf < E29 Then
                    mbytes = 1475397
                    count = 56220
                End If
                If newbf > E29 And newbf < E30 Then
                    mbytes = 1531617
                    count = 57233
                End If
                If newbf > E30 And newbf < E31 Then
                    mbytes = 1588850
                    count = 54592
                End If
                If newbf > E31 And newbf < E32 Then
                    mbytes = 1643442
                    count = 56057
                End If
                If newbf > E32 And newbf < E33 Then
                    mbytes = 1699499
                    count = 56030
                End If
                If newbf > E33 And newbf < E34 Then
                    mbytes = 1755529
                    count = 55377
                End If
                If newbf > E34 And newbf < E35 Then
                    mbytes = 1810906
                    count = 56138
                End If
                If newbf > E35 And newbf < E36 Then
                    mbytes = 1867044
                    count = 55095
                End If
                If newbf > E36 And newbf < E37 Then
                    mbytes = 1922139
                    count = 56948
                End If
                If newbf > E37 And newbf < E38 Then
                    mbytes = 1979087
                    count = 55533
                End If
                If newbf > E38 And newbf < E39 Then
                    mbytes = 2034620
                    count = 56057
                End If
                If newbf > E39 And newbf < E40 Then
                    mbytes = 2090677
                    count = 56136
                End If
                If newbf > E40 And newbf < E41 Then
                    mbytes = 2146813
                    count = 55514
                End If
                If newbf > E41 And newbf < E42 Then
                    mbytes = 2202327
                    count = 54818
                End If
                If newbf > E42 And newbf < E43 Then
                    mbytes = 2257145
                    count = 55623
                End If
                If newbf > E43 And newbf < E44 Then
                    mbytes = 2312768
                    count = 56097
                End If
                If newbf > E44 And newbf < E45 Then
                    mbytes = 2368865
                    count = 55504
                End If
                If newbf > E45 And newbf < E46 Then
                    mbytes = 2424370
                    count = 55698
                End If
                If newbf > E46 And newbf < E47 Then
                    mbytes = 2480068
                    count = 56391
                End If
                If newbf > E47 And newbf < E48 Then
                    mbytes = 2536459
                    count = 56255
                End If
                If newbf > E48 And newbf < E49 Then
                    mbytes = 2592714
                    count = 55357
                End If
                If newbf > E49 And newbf < E50 Then
                    mbytes = 2648070
                    count = 55588
                End If
                If newbf > E50 And newbf < E51 Then
                    mbytes = 2703659
                    count = 55920
                End If
                If newbf > E51 And newbf < E52 Then
                    mbytes = 2759579
                    count = 56351
                End If
                If newbf > E52 And newbf < E53 Then
                    mbytes = 2815931
                    count = 55418
                End If
                If newbf > E53 And newbf < E54 Then
                    mbytes = 2871348
                    count = 56526
                End If
                If newbf > E54 And newbf < E55 Then
                    mbytes = 2927874
                    count = 54835
                End If
                If newbf > E55 And newbf < E56 Then
                    mbytes = 2982709
                    count = 56875
                End If
                If newbf > E56 And newbf < E57 Then
                    mbytes = 3039584
                    count = 56284
                End If
                If newbf > E57 And newbf < E58 Then
                    ' 53413 is the smallest count among the Escandalo brackets, against 57576 for
                    ' the bracket starting at E6. The 10 percent Good window after the target is
                    ' 5341 bytes here and 5757 there.
                    mbytes = 3095868
                    count = 53413
                End If
                If newbf > E58 And newbf < E59 Then
                    mbytes = 3149281
                    count = 56033
                End If
                If newbf > E59 And newbf < E60 Then
                    mbytes = 3205314
                    count = 56394
                End If
                If newbf > E60 And newbf < E61 Then
                    mbytes = 3261709
                    count = 55061
                End If
                If newbf > E61 And newbf < E62 Then
                    mbytes = 3316770
                    count = 55929
                End If
                If newbf > E62 And newbf < E63 Then
                    mbytes = 3372699
                    count = 56039
                End If
                If newbf > E63 And newbf < E64 Then
                    mbytes = 3428738
                    count = 56148
                End If
                If newbf > E64 And newbf < E65 Then
                    mbytes = 3484886
                    count = 56102
                End If
                If newbf > E65 And newbf < E66 Then
                    mbytes = 3540988
                    count = 56011
                End If
                If newbf > E66 And newbf < E67 Then
                    mbytes = 3596999
                    count = 55534
                End If
                If newbf > E67 And newbf < E68 Then
                    mbytes = 3652533
                    count = 55679
                End If
                If newbf > E68 And newbf < E69 Then
                    mbytes = 3708212
                    count = 55379
                End If
                If newbf > E69 And newbf < E70 Then
                    mbytes = 3763591
                    count = 56275
                End If
                If newbf > E70 And newbf < E71 Then
                    mbytes = 3819866
                    count = 56108
                End If
                If newbf > E71 And newbf < E72 Then
                    mbytes = 3875975
                    count = 55785
                End If
                If newbf > E72 And newbf < E73 Then
                    mbytes = 3931759
                    count = 54555
                End If
                If newbf > E73 And newbf < E74 Then
                    mbytes = 3986314
                    count = 56181
                End If
                If newbf > E74 And newbf < E75 Then
                    mbytes = 4042495
                    count = 55096
                End If
                If newbf > E75 And newbf < E76 Then
                    mbytes = 4097591
                    count = 55856
                End If
                If newbf > E76 And newbf < E77 Then
                    mbytes = 4153446
                    count = 56333
                End If
                If newbf > E77 And newbf < E78 Then
                    mbytes = 4209780
                    count = 56770
                End If
                If newbf > E78 And newbf < E79 Then
                    mbytes = 4266550
                    count = 54913
                End If
                If newbf > E79 And newbf < E80 Then
                    mbytes = 4321463
                    count = 55181
                End If
                If newbf > E80 And newbf < E81 Then
                    mbytes = 4376644
                    count = 57302
                End If
                If newbf > E81 And newbf < E82 Then
                    mbytes = 4433945
                    count = 54665
                End If
                If newbf > E82 And newbf < E83 Then
                    mbytes = 4488610
                    count = 56099
                End If
                If newbf > E83 And newbf < E84 Then
                    mbytes = 4544710
                    count = 55603
                End If
                If newbf > E84 And newbf < E85 Then
                    ' In this bracket (target 4600313, count 56223), newbf 4628000 gives distance
                    ' 27687, or 49.25 percent. The score of 50.75 is not folded: Bad.
                    mbytes = 4600313
                    count = 56223
                End If
                If newbf > E85 And newbf < E86 Then
                    mbytes = 4656536
                    count = 54897
                End If
                If newbf > E86 And newbf < E87 Then
                    mbytes = 4711433
                    count = 56293
                End If
                If newbf > E87 And newbf < E88 Then
                    mbytes = 4767726
                    count = 55350
                End If
                If newbf > E88 And newbf < E89 Then
                    mbytes = 4823076
                    count = 56411
                End If
                If newbf > E89 And newbf < E90 Then
                    mbytes = 4879487
                    count = 55310
                End If
                If newbf > E90 And newbf < E91 Then
                    mbytes = 4934797
                    count = 56549
                End If
                If newbf > E91 And newbf < E92 Then
                    mbytes = 4991346
                    count = 55665
                End If
                If newbf > E92 And newbf < E93 Then
                    mbytes = 5047011
                    count = 54590
                End If
                If newbf > E93 And newbf < E94 Then
                    mbytes = 5101601
                    count = 56173
                End If
                If newbf > E94 And newbf < E95 Then
                    mbytes = 5157774
                    count = 55843
                End If
                If newbf > E95 And newbf < E96 Then
                    mbytes = 5213618
                    count = 56510
                End If
                If newbf > E96 And newbf < E97 Then
                    mbytes = 5270128
                    count = 55802
                End If
                If newbf > E97 And newbf < E98 Then
                    mbytes = 5325929
                    count = 55630
                End If
                If newbf > E98 And newbf < E99 Then
                    mbytes = 5381559
                    count = 56099
                End If
                If newbf > E99 And newbf < E100 Then
                    mbytes = 5437658
                    count = 55922
                End If
                If newbf > E100 And newbf < E101 Then
                    mbytes = 5493581
                    count = 55125
                End If
                If newbf > E101 And newbf < E102 Then
                    mbytes = 5548706
                    count = 55853
                End If
                If newbf > E102 And newbf < E103 Then
                    mbytes = 5604560
                    count = 56303
                End If
                If newbf > E103 And newbf < E104 Then
                    mbytes = 5660863
                    count = 55237
                End If
                If newbf > E104 And newbf < E105 Then
                    mbytes = 5716100
                    count = 56117
                End If
                If newbf > E105 And newbf < E106 Then
                    mbytes = 5772217
                    count = 56028
                End If
                If newbf > E106 And newbf < E107 Then
                    mbytes = 5828245
                    count = 54701
                End If
                If newbf > E107 And newbf < E108 Then
                    mbytes = 5882946
                    count = 56722
                End If
                If newbf > E108 And newbf < E109 Then
                    mbytes = 5939668
                    count = 55479
                End If
                If newbf > E109 And newbf < E110 Then
                    mbytes = 5995147
                    count = 55900
                End If
                If newbf > E110 And newbf < E111 Then
                    mbytes = 6051047
                    count = 55401
                End If
                If newbf > E111 And newbf < E112 Then
                    mbytes = 6106447
                    count = 56520
                End If
                If newbf > E112 And newbf < E113 Then
                    mbytes = 6162967
                    count = 55560
                End If
                If newbf > E113 And newbf < E114 Then
                    mbytes = 6218527
                    count = 56447
                End If
                If newbf > E114 And newbf < E115 Then
                    mbytes = 6274973
                    count = 54930
                End If
                If newbf > E115 And newbf < E116 Then
                    mbytes = 6329904
                    count = 56072
                End If
                If newbf > E116 And newbf < E117 Then
                    mbytes = 6385976
                    count = 54780
                End If
                If newbf > E117 And newbf < E118 Then
                    mbytes = 6440756
                    count = 57544
                End If
                If newbf > E118 And newbf < E119 Then
                    mbytes = 6498300
                    count = 55143
                End If
                If newbf > E119 And newbf < E120 Then
                    mbytes = 6553442
                    ' 6553442 + 54679 = 6608121, the far end of the last Escandalo bracket's
                    ' count.
                    count = 54679
                End If
                ' Past the last bound the click rates Bad with a blank percentage, as in the Mi
                ' Gente branch.
                If newbf > E120 Then
                    ' As for Mi Gente, CInt throws an OverflowException above Integer.MaxValue.
                    ' With this multiplier that needs bfold above about 89469.
                    mbytes = CInt(newbf)
                    count = 1
                    pastend = True
                End If
            End If
            If Downloadbox.Text = "Deseo" Then

                ' Own multiplier for this song; newbf is rebuilt from bfold before the cf bounds
                ' are compared.
                newbf = bfold * 24.00358018 * 1000

                ' Target plus count gives the next target: 24393 + 62562 = 86955, and 86955 +
                ' 63115 = 150070.
                If newbf > cf2 And newbf < cf3 Then
                    ' newbf 30000 is 5607 past the target 24393, which is 8.96 percent of 62562,
                    ' and scores 91.04: Good.
                    mbytes = 24393
                    count = 62562
                End If
                If newbf > cf3 And newbf < cf4 Then
                    mbytes = 86955
                    count = 63115
                End If
                If newbf > cf4 And newbf < cf5 Then
                    mbytes = 150070
                    count = 60806
                End If
                If newbf > cf5 And newbf < cf6 Then
                    mbytes = 210876
                    count = 62193
                End If
                If newbf > cf6 And newbf < cf7 Then
                    mbytes = 273069
                    count = 63588
                End If
                If newbf > cf7 And newbf < cf8 Then
                    mbytes = 336657
                    count = 61887
                End If
                If newbf > cf8 And newbf < cf9 Then
                    mbytes = 398544
                    count = 61818
                End If
                If newbf > cf9 And newbf < cf10 Then
                    mbytes = 460362
                    count = 63071
                End If
                If newbf > cf10 And newbf < cf11 Then
                    mbytes = 523433
                    count = 63534
                End If
                If newbf > cf11 And newbf < cf12 Then
                    mbytes = 586967
                    count = 61797
                End If
                If newbf > cf12 And newbf < cf13 Then
                    mbytes = 648764
                    count = 62781
                End If
                If newbf > cf13 And newbf < cf14 Then
                    mbytes = 711545
                    count = 62933
                End If
                If newbf > cf14 And newbf < cf15 Then
                    mbytes = 774479
                    count = 62528
                End If
                If newbf > cf15 And newbf < cf16 Then
                    mbytes = 837006
                    count = 62862
                End If
                If newbf > cf16 And newbf < cf17 Then
                    mbytes = 899868
                    count = 62031
                End If
                If newbf > cf17 And newbf < cf18 Then
                    mbytes = 961899
                    count = 62758
                End If
                If newbf > cf18 And newbf < cf19 Then
                    mbytes = 1024657
                    count = 62723
                End If
                If newbf > cf19 And newbf < cf20 Then
                    mbytes = 1087380
                    count = 62702
                End If
                If newbf > cf20 And newbf < cf21 Then
                    mbytes = 1150082
                    count = 62886
                End If
                If newbf > cf21 And newbf < cf22 Then
                    mbytes = 1212968
                    count = 62521
                End If
                If newbf > cf22 And newbf < cf23 Then
                    mbytes = 1275489
                    count = 62476
                End If
                If newbf > cf23 And newbf < cf24 Then
                    mbytes = 1337965
                    count = 62647
                End If
                If newbf > cf24 And newbf < cf25 Then
                    mbytes = 1400611
                    count = 63249
                End If
                If newbf > cf25 And newbf < cf26 Then
                    mbytes = 1463860
                    count = 61931
                End If
                If newbf > cf26 And newbf < cf27 Then
                    mbytes = 1525791
                    count = 62875
                End If
                If newbf > cf27 And newbf < cf28 Then
                    mbytes = 1588666
                    count = 62434
                End If
                If newbf > cf28 And newbf < cf29 Then
                    mbytes = 1651100
                    count = 63149
                End If
                If newbf > cf29 And newbf < cf30 Then
                    mbytes = 1714249
                    count = 62093
                End If
                If newbf > cf30 And newbf < cf31 Then
                    mbytes = 1776342
                    count = 62700
                End If
                If newbf > cf31 And newbf < cf32 Then
                    mbytes = 1839042
                    count = 62937
                End If
                If newbf > cf32 And newbf < cf33 Then
                    mbytes = 1901979
                    count = 62056
                End If
                If newbf > cf33 And newbf < cf34 Then
                    mbytes = 1964035
                    count = 62718
                End If
                If newbf > cf34 And newbf < cf35 Then
                    ' newbf 2090000 is 63247 past 2026753 and only 127 before the next target
                    ' 2090127. That is 99.80 percent of count 63375, so the score of 0.20 folds to
                    ' 99.80: Good.
                    mbytes = 2026753
                    count = 63375
                End If
                If newbf > cf35 And newbf < cf36 Then
                    mbytes = 2090127
                    count = 61696
                End If
                If newbf > cf36 And newbf < cf37 Then
                    mbytes = 2151823
                    count = 63473
                End If
                If newbf > cf37 And newbf < cf38 Then
                    mbytes = 2215296
                    count = 62134
                End If
                If newbf > cf38 And newbf < cf39 Then
                    mbytes = 2277430
                    count = 63188
                End If
                If newbf > cf39 And newbf < cf40 Then
                    mbytes = 2340618
                    count = 62224
                End If
                If newbf > cf40 And newbf < cf41 Then
                    mbytes = 2402842
                    count = 63228
                End If
                If newbf > cf41 And newbf < cf42 Then
                    mbytes = 2466070
                    count = 62608
                End If
                If newbf > cf42 And newbf < cf43 Then
                    mbytes = 2528678
                    count = 63067
                End If
                If newbf > cf43 And newbf < cf44 Then
                    mbytes = 2591745
                    count = 61504
                End If
                If newbf > cf44 And newbf < cf45 Then
                    mbytes = 2653250
                    count = 62531
                End If
                If newbf > cf45 And newbf < cf46 Then
                    mbytes = 2715781
                    count = 62856
                End If
                If newbf > cf46 And newbf < cf47 Then
                    mbytes = 2778636
                    count = 62208
                End If
                If newbf > cf47 And newbf < cf48 Then
                    mbytes = 2840844
                    count = 61996
                End If
                If newbf > cf48 And newbf < cf49 Then
                    mbytes = 2902841
                    count = 63058
                End If
                If newbf > cf49 And newbf < cf50 Then
                    mbytes = 2965898
                    count = 63251
                End If
                If newbf > cf50 And newbf < cf51 Then
                    mbytes = 3029149
                    count = 62527
                End If
                If newbf > cf51 And newbf < cf52 Then
                    mbytes = 3091676
                    count = 62466
                End If
                If newbf > cf52 And newbf < cf53 Then
                    mbytes = 3154142
                    count = 62087
                End If
                If newbf > cf53 And newbf < cf54 Then
                    mbytes = 3216229
                    count = 63153
                End If
                If newbf > cf54 And newbf < cf55 Then
                    mbytes = 3279381
                    count = 62646
                End If
                If newbf > cf55 And newbf < cf56 Then
                    mbytes = 3342027
                    count = 63069
                End If
                If newbf > cf56 And newbf < cf57 Then
                    ' In this bracket (target 3405096, count 62527), newbf 3410000 gives distance
                    ' 4904, or 7.84 percent, and scores 92.16: Good.
                    mbytes = 3405096
                    count = 62527
                End If
                If newbf > cf57 And newbf < cf58 Then
                    mbytes = 3467623
                    count = 62998
                End If
                If newbf > cf58 And newbf < cf59 Then
                    mbytes = 3530621
                    count = 62205
                End If
                If newbf > cf59 And newbf < cf60 Then
                    mbytes = 3592826
                    count = 62110
                End If
                If newbf > cf60 And newbf < cf61 Then
                    mbytes = 3654936
                    count = 62926
                End If
                If newbf > cf61 And newbf < cf62 Then
                    mbytes = 3717862
                    count = 62535
                End If
                If newbf > cf62 And newbf < cf63 Then
                    mbytes = 3780397
                    count = 62883
                End If
                If newbf > cf63 And newbf < cf64 Then
                    mbytes = 3843281
                    count = 63145
                End If
                If newbf > cf64 And newbf < cf65 Then
                    mbytes = 3906425
                    count = 61934
                End If
                If newbf > cf65 And newbf < cf66 Then
                    mbytes = 3968360
                    count = 63184
                End If
                If newbf > cf66 And newbf < cf67 Then
                    mbytes = 4031544
                    count = 62347
                End If
                If newbf > cf67 And newbf < cf68 Then
                    mbytes = 4093890
                    count = 62241
                End If
                If newbf > cf68 And newbf < cf69 Then
                    mbytes = 4156132
                    count = 63093
                End If
                If newbf > cf69 And newbf < cf70 Then
                    mbytes = 4219225
                    count = 62016
                End If
                If newbf > cf70 And newbf < cf71 Then
                    mbytes = 4281241
                    count = 62872
                End If
                If newbf > cf71 And newbf < cf72 Then
                    mbytes = 4344112
                    count = 62590
                End If
                If newbf > cf72 And newbf < cf73 Then
                    mbytes = 4406703
                    count = 62485
                End If
                If newbf > cf73 And newbf < cf74 Then
                    mbytes = 4469188
                    count = 62458
                End If
                If newbf > cf74 And newbf < cf75 Then
                    mbytes = 4531646
                    count = 62597
                End If
                If newbf > cf75 And newbf < cf76 Then
                    mbytes = 4594243
                    count = 63427
                End If
                If newbf > cf76 And newbf < cf77 Then
                    mbytes = 4657670
                    count = 62489
                End If
                If newbf > cf77 And newbf < cf78 Then
                    mbytes = 4720159
                    count = 62746
                End If
                If newbf > cf78 And newbf < cf79 Then
                    ' 4782905 + 62576 = 4845481, the far end of the last Deseo bracket's count.
                    mbytes = 4782905
                    count = 62576
                End If
                ' Past the last bound the click rates Bad with a blank percentage.
                If newbf > cf79 Then
                    ' CInt throws an OverflowException above Integer.MaxValue. With this
                    ' multiplier that needs bfold above about 89465.
                    mbytes = CInt(newbf)
                    count = 1
                    pastend = True
                End If
            End If
            If Downloadbox.Text = "Lets Try to Make It" Then
                ' Own multiplier for this song; newbf is rebuilt from bfold before the lt bounds
                ' are compared.
                newbf = bfold * 24.00227422 * 1000

                ' Target plus count comes within one of the next target: 11393 + 51608 = 63001
                ' against 63000. Both mbytes assignments in a bracket hold the same value, so the
                ' second one leaves the target unchanged.
                If newbf > lt2 And newbf < lt3 Then
                    ' newbf 20000 is 8607 past 11393, which is 16.68 percent of 51608, and scores
                    ' 83.32: Bad.
                    mbytes = 11393
                    count = 51608
                    mbytes = 11393
                End If
                If newbf > lt3 And newbf < lt4 Then
                    mbytes = 63000
                    count = 64182
                    mbytes = 63000
                End If
                If newbf > lt4 And newbf < lt5 Then
                    mbytes = 127182
                    count = 60341
                    mbytes = 127182
                End If
                If newbf > lt5 And newbf < lt6 Then
                    mbytes = 187523
                    count = 58181
                    mbytes = 187523
                End If
                If newbf > lt6 And newbf < lt7 Then
                    mbytes = 245704
                    count = 58973
                    mbytes = 245704
                End If
                If newbf > lt7 And newbf < lt8 Then
                    mbytes = 304677
                    count = 59690
                    mbytes = 304677
                End If
                If newbf > lt8 And newbf < lt9 Then
                    mbytes = 364368
                    count = 58288
                    mbytes = 364368
                End If
                If newbf > lt9 And newbf < lt10 Then
                    mbytes = 422655
                    count = 59937
                    mbytes = 422655
                End If
                If newbf > lt10 And newbf < lt11 Then
                    mbytes = 482592
                    count = 59360
                    mbytes = 482592
                End If
                If newbf > lt11 And newbf < lt12 Then
                    mbytes = 541952
                    count = 58266
                    mbytes = 541952
                End If
                If newbf > lt12 And newbf < lt13 Then
                    mbytes = 600218
                    count = 59149
                    mbytes = 600218
                End If
                If newbf > lt13 And newbf < lt14 Then
                    mbytes = 659367
                    count = 58773
                    mbytes = 659367
                End If
                If newbf > lt14 And newbf < lt15 Then
                    mbytes = 718140
                    count = 59862
                    mbytes = 718140
                End If
                If newbf > lt15 And newbf < lt16 Then
                    mbytes = 778002
                    count = 61221
                    mbytes = 778002
                End If
                If newbf > lt16 And newbf < lt17 Then
                    mbytes = 839222
                    count = 55799
                    mbytes = 839222
                End If
                If newbf > lt17 And newbf < lt18 Then
                    mbytes = 895021
                    count = 59266
                    mbytes = 895021
                End If
                If newbf > lt18 And newbf < lt19 Then
                    mbytes = 954287
                    count = 57479
                    mbytes = 954287
                End If
                If newbf > lt19 And newbf < lt20 Then
                    mbytes = 1011766
                    count = 61001
                    mbytes = 1011766
                End If
                If newbf > lt20 And newbf < lt21 Then
                    mbytes = 1072767
                    count = 58985
                    mbytes = 1072767
                End If
                If newbf > lt21 And newbf < lt22 Then
                    mbytes = 1131752
                    count = 60117
                    mbytes = 1131752
                End If
                If newbf > lt22 And newbf < lt23 Then
                    mbytes = 1191869
                    count = 58915
                    mbytes = 1191869
                End If
                If newbf > lt23 And newbf < lt24 Then
                    mbytes = 1250785
                    count = 58391
                    mbytes = 1250785
                End If
                If newbf > lt24 And newbf < lt25 Then
                    mbytes = 1309176
                    count = 59161
                    mbytes = 1309176
                End If
                If newbf > lt25 And newbf < lt26 Then
                    mbytes = 1368337
                    count = 59648
                    mbytes = 1368337
                End If
                If newbf > lt26 And newbf < lt27 Then
                    mbytes = 1427984
                    count = 60125
                    mbytes = 1427984
                End If
                If newbf > lt27 And newbf < lt28 Then
                    mbytes = 1488109
                    count = 57424
                    mbytes = 1488109
                End If
                If newbf > lt28 And newbf < lt29 Then
                    mbytes = 1545534
                    count = 60195
                    mbytes = 1545534
                End If
                If newbf > lt29 And newbf < lt30 Then
                    mbytes = 1605729
                    count = 59015
                    mbytes = 1605729
                End If
                If newbf > lt30 And newbf < lt31 Then
                    mbytes = 1664744
                    count = 55866
                    mbytes = 1664744
                End If
                If newbf > lt31 And newbf < lt32 Then
                    mbytes = 1720610
                    count = 63452
                    mbytes = 1720610
                End If
                If newbf > lt32 And newbf < lt33 Then
                    mbytes = 1784062
                    count = 57485
                    mbytes = 1784062
                End If
                If newbf > lt33 And newbf < lt34 Then
                    mbytes = 1841547
                    count = 58741
                    mbytes = 1841547
                End If
                If newbf > lt34 And newbf < lt35 Then
                    ' With the round count 60000, distance 5999 gives 90.0017: Good. Distance 6001
                    ' gives 89.9983: Bad.
                    mbytes = 1900288
                    count = 60000
                    mbytes = 1900288
                End If
                If newbf > lt35 And newbf < lt36 Then
                    mbytes = 1960288
                    count = 59468
                    mbytes = 1960288
                End If
                If newbf > lt36 And newbf < lt37 Then
                    mbytes = 2019756
                    count = 58019
                    mbytes = 2019756
                End If
                If newbf > lt37 And newbf < lt38 Then
                    mbytes = 2077775
                    count = 58832
                    mbytes = 2077775
                End If
                If newbf > lt38 And newbf < lt39 Then
                    mbytes = 2136608
                    count = 60064
                    mbytes = 2136608
                End If
                If newbf > lt39 And newbf < lt40 Then
                    mbytes = 2196672
                    count = 60476
                    mbytes = 2196672
                End If
                If newbf > lt40 And newbf < lt41 Then
                    mbytes = 2257147
                    count = 57545
                    mbytes = 2257147
                End If
                If newbf > lt41 And newbf < lt42 Then
                    mbytes = 2314693
                    count = 58982
                    mbytes = 2314693
                End If
                If newbf > lt42 And newbf < lt43 Then
                    mbytes = 2373675
                    count = 58640
                    mbytes = 2373675
                End If
                If newbf > lt43 And newbf < lt44 Then
                    mbytes = 2432315
                    count = 60169
                    mbytes = 2432315
                End If
                If newbf > lt44 And newbf < lt45 Then
                    mbytes = 2492484
                    count = 57770
                    mbytes = 2492484
                End If
                If newbf > lt45 And newbf < lt46 Then
                    mbytes = 2550254
                    count = 59432
                    mbytes = 2550254
                End If
                If newbf > lt46 And newbf < lt47 Then
                    mbytes = 2609686
                    count = 58881
                    mbytes = 2609686
                End If
                If newbf > lt47 And newbf < lt48 Then
                    mbytes = 2668567
                    count = 59029
                    mbytes = 2668567
                End If
                If newbf > lt48 And newbf < lt49 Then
                    mbytes = 2727596
                    count = 59194
                    mbytes = 2727596
                End If
                If newbf > lt49 And newbf < lt50 Then
                    mbytes = 2786790
                    count = 59561
                    mbytes = 2786790
                End If
                If newbf > lt50 And newbf < lt51 Then
                    mbytes = 2846351
                    count = 59102
                    mbytes = 2846351
                End If
                If newbf > lt51 And newbf < lt52 Then
                    mbytes = 2905453
                    count = 58922
                    mbytes = 2905453
                End If
                If newbf > lt52 And newbf < lt53 Then
                    mbytes = 2964374
                    count = 58921
                    mbytes = 2964374
                End If
                If newbf > lt53 And newbf < lt54 Then
                    mbytes = 3023295
                    count = 59650
                    mbytes = 3023295
                End If
                If newbf > lt54 And newbf < lt55 Then
                    mbytes = 3082945
                    count = 58443
                    mbytes = 3082945
                End If
                If newbf > lt55 And newbf < lt56 Then
                    mbytes = 3141389
                    count = 58466
                    mbytes = 3141389
                End If
                If newbf > lt56 And newbf < lt57 Then
                    mbytes = 3199854
                    count = 60931
                    mbytes = 3199854
                End If
                If newbf > lt57 And newbf < lt58 Then
                    mbytes = 3260786
                    count = 58506
                    mbytes = 3260786
                End If
                If newbf > lt58 And newbf < lt59 Then
                    mbytes = 3319292
                    count = 58030
                    mbytes = 3319292
                End If
                If newbf > lt59 And newbf < lt60 Then
                    mbytes = 3377322
                    count = 60797
                    mbytes = 3377322
                End If
                If newbf > lt60 And newbf < lt61 Then
                    mbytes = 3438119
                    count = 58386
                    mbytes = 3438119
                End If
                If newbf > lt61 And newbf < lt62 Then
                    mbytes = 3496504
                    count = 58623
                    mbytes = 3496504
                End If
                If newbf > lt62 And newbf < lt63 Then
                    mbytes = 3555127
                    count = 60368
                    mbytes = 3555127
                End If
                If newbf > lt63 And newbf < lt64 Then
                    mbytes = 3615495
                    count = 58239
                    mbytes = 3615495
                End If
                If newbf > lt64 And newbf < lt65 Then
                    mbytes = 3673733
                    count = 58161
                    mbytes = 3673733
                End If
                If newbf > lt65 And newbf < lt66 Then
                    mbytes = 3731894
                    count = 58266
                    mbytes = 3731894
                End If
                If newbf > lt66 And newbf < lt67 Then
                    mbytes = 3790160
                    count = 61037
                    mbytes = 3790160
                End If
                If newbf > lt67 And newbf < lt68 Then
                    mbytes = 3851198
                    count = 59985
                    mbytes = 3851198
                End If
                If newbf > lt68 And newbf < lt69 Then
                    mbytes = 3911182
                    count = 57143
                    mbytes = 3911182
                End If
                If newbf > lt69 And newbf < lt70 Then
                    mbytes = 3968326
                    count = 58756
                    mbytes = 3968326
                End If
                If newbf > lt70 And newbf < lt71 Then
                    mbytes = 4027082
                    count = 59589
                    mbytes = 4027082
                End If
                If newbf > lt71 And newbf < lt72 Then
                    mbytes = 4086671
                    count = 59135
                    mbytes = 4086671
                End If
                If newbf > lt72 And newbf < lt73 Then
                    mbytes = 4145806
                    count = 58168
                    mbytes = 4145806
                End If
                If newbf > lt73 And newbf < lt74 Then
                    mbytes = 4203974
                    count = 61206
                    mbytes = 4203974
                End If
                If newbf > lt74 And newbf < lt75 Then
                    mbytes = 4265181
                    count = 59570
                    mbytes = 4265181
                End If
                If newbf > lt75 And newbf < lt76 Then
                    mbytes = 4324751
                    count = 57315
                    mbytes = 4324751
                End If
                If newbf > lt76 And newbf < lt77 Then
                    mbytes = 4382066
                    count = 58632
                    mbytes = 4382066
                End If
                If newbf > lt77 And newbf < lt78 Then
                    mbytes = 4440698
                    count = 53715
                    mbytes = 4440698
                End If
                If newbf > lt78 And newbf < lt79 Then
                    mbytes = 4494412
                    count = 65143
                    mbytes = 4494412
                End If
                If newbf > lt79 And newbf < lt80 Then
                    mbytes = 4559555
                    count = 58983
                    mbytes = 4559555
                End If
                If newbf > lt80 And newbf < lt81 Then
                    mbytes = 4618538
                    count = 59551
                    mbytes = 4618538
                End If
                If newbf > lt81 And newbf < lt82 Then
                    mbytes = 4678089
                    count = 59216
                    mbytes = 4678089
                End If
                If newbf > lt82 And newbf < lt83 Then
                    mbytes = 4737305
                    count = 58301
                    mbytes = 4737305
                End If
                If newbf > lt83 And newbf < lt84 Then
                    mbytes = 4795606
                    count = 58659
                    mbytes = 4795606
                End If
                If newbf > lt84 And newbf < lt85 Then
                    mbytes = 4854265
                    count = 59964
                    mbytes = 4854265
                End If
                If newbf > lt85 And newbf < lt86 Then
                    mbytes = 4914230
                    count = 55870
                    mbytes = 4914230
                End If
                If newbf > lt86 And newbf < lt87 Then
                    mbytes = 4970099
                    count = 61354
                    mbytes = 4970099
                End If
                If newbf > lt87 And newbf < lt88 Then
                    mbytes = 5031453
                    count = 60179
                    mbytes = 5031453
                End If
                If newbf > lt88 And newbf < lt89 Then
                    mbytes = 5091632
                    count = 60532
                    mbytes = 5091632
                End If
                If newbf > lt89 And newbf < lt90 Then
                    mbytes = 5152164
                    count = 59611
                    mbytes = 5152164
                End If
                If newbf > lt90 And newbf < lt91 Then
                    mbytes = 5211775
                    count = 59053
                    mbytes = 5211775
                End If
                If newbf > lt91 And newbf < lt92 Then
                    mbytes = 5270827
                    count = 59324
                    mbytes = 5270827
                End If
                If newbf > lt92 And newbf < lt93 Then
                    mbytes = 5330152
                    count = 59007
                    mbytes = 5330152
                End If
                If newbf > lt93 And newbf < lt94 Then
                    mbytes = 5389159
                    count = 58506
                    mbytes = 5389159
                End If
                If newbf > lt94 And newbf < lt95 Then
                    mbytes = 5447665
                    count = 58708
                    mbytes = 5447665
                End If
                If newbf > lt95 And newbf < lt96 Then
                    mbytes = 5506373
                    count = 58115
                    mbytes = 5506373
                End If
                If newbf > lt96 And newbf < lt97 Then
                    mbytes = 5564488
                    count = 59867
                    mbytes = 5564488
                End If
                If newbf > lt97 And newbf < lt98 Then
                    mbytes = 5624355
                    count = 59882
                    mbytes = 5624355
                End If
                If newbf > lt98 And newbf < lt99 Then
                    mbytes = 5684237
                    count = 58338
                    mbytes = 5684237
                End If
                If newbf > lt99 And newbf < lt100 Then
                    mbytes = 5742575
                    count = 59758
                    mbytes = 5742575
                End If
                If newbf > lt100 And newbf < lt101 Then
                    mbytes = 5802333
                    ' 5802333 + 53301 = 5855634, one above the next target 5855633. The following
                    ' bracket's count, 65527, is one of the largest for this song.
                    count = 53301
                    mbytes = 5802333
                End If
                If newbf > lt101 And newbf < lt102 Then
                    mbytes = 5855633
                    count = 65527
                    mbytes = 5855633
                End If
                If newbf > lt102 And newbf < lt103 Then
                    mbytes = 5921160
                    count = 58322
                    mbytes = 5921160
                End If
                If newbf > lt103 And newbf < lt104 Then
                    mbytes = 5979482
                    count = 58631
                    mbytes = 5979482
                End If
                If newbf > lt104 And newbf < lt105 Then
                    mbytes = 6038113
                    count = 59222
                    mbytes = 6038113
                End If
                If newbf > lt105 And newbf < lt106 Then
                    mbytes = 6097334
                    count = 59462
                    mbytes = 6097334
                End If
                If newbf > lt106 And newbf < lt107 Then
                    mbytes = 6156796
                    count = 58220
                    mbytes = 6156796
                End If
                If newbf > lt107 And newbf < lt108 Then
                    mbytes = 6215016
                    count = 59809
                    mbytes = 6215016
                End If
                If newbf > lt108 And newbf < lt109 Then
                    mbytes = 6274825
                    count = 59620
                    mbytes = 6274825
                End If
                If newbf > lt109 And newbf < lt110 Then
                    mbytes = 6334444
                    count = 57530
                    mbytes = 6334444
                End If
                If newbf > lt110 And newbf < lt111 Then
                    mbytes = 6391974
                    count = 60333
                    mbytes = 6391974
                End If
                If newbf > lt111 And newbf < lt112 Then
                    mbytes = 6452307
                    count = 58874
                    mbytes = 6452307
                End If
                If newbf > lt112 And newbf < lt113 Then
                    mbytes = 6511181
                    count = 54241
                    mbytes = 6511181
                End If
                If newbf > lt113 And newbf < lt114 Then
                    mbytes = 6565423
                    count = 64522
                    mbytes = 6565423
                End If
                If newbf > lt114 And newbf < lt115 Then
                    mbytes = 6629944
                    count = 54637
                    mbytes = 6629944
                End If
                If newbf > lt115 And newbf < lt116 Then
                    mbytes = 6684582
                    count = 63571
                    mbytes = 6684582
                End If
                If newbf > lt116 And newbf < lt117 Then
                    mbytes = 6748153
                    count = 60836
                    mbytes = 6748153
                End If
                If newbf > lt117 And newbf < lt118 Then
                    mbytes = 6808988
                    count = 57510
                    mbytes = 6808988
                End If
                If newbf > lt118 And newbf < lt119 Then
                    mbytes = 6866498
                    count = 58098
                    mbytes = 6866498
                End If
                If newbf > lt119 And newbf < lt120 Then
                    mbytes = 6924596
                    count = 58958
                    mbytes = 6924596
                End If
                If newbf > lt120 And newbf < lt121 Then
                    mbytes = 6983554
                    count = 59161
                    mbytes = 6983554
                End If
                If newbf > lt121 And newbf < lt122 Then
                    mbytes = 7042716
                    count = 59456
                    mbytes = 7042716
                End If
                If newbf > lt122 And newbf < lt123 Then
                    mbytes = 7102172
                    count = 58223
                    mbytes = 7102172
                End If
                If newbf > lt123 And newbf < lt124 Then
                    mbytes = 7160396
                    count = 59416
                    mbytes = 7160396
                End If
                If newbf > lt124 And newbf < lt125 Then
                    mbytes = 7219812
                    count = 58980
                    mbytes = 7219812
                End If
                If newbf > lt125 And newbf < lt126 Then
                    mbytes = 7278792
                    count = 59103
                    mbytes = 7278792
                End If
                If newbf > lt126 And newbf < lt127 Then
                    mbytes = 7337895
                    count = 58780
                    mbytes = 7337895
                End If
                If newbf > lt127 And newbf < lt128 Then
                    mbytes = 7396676
                    count = 59198
                    mbytes = 7396676
                End If
                If newbf > lt128 And newbf < lt129 Then
                    mbytes = 7455873
                    count = 58675
                    mbytes = 7455873
                End If
                If newbf > lt129 And newbf < lt130 Then
                    mbytes = 7514548
                    count = 58493
                    mbytes = 7514548
                End If
                If newbf > lt130 And newbf < lt131 Then
                    mbytes = 7573041
                    count = 60382
                    mbytes = 7573041
                End If
                If newbf > lt131 And newbf < lt132 Then
                    mbytes = 7633423
                    count = 59458
                    mbytes = 7633423
                End If
                If newbf > lt132 And newbf < lt133 Then
                    mbytes = 7692881
                    count = 58813
                    mbytes = 7692881
                End If
                If newbf > lt133 And newbf < lt134 Then
                    mbytes = 7751694
                    count = 59401
                    mbytes = 7751694
                End If
                If newbf > lt134 And newbf < lt135 Then
                    mbytes = 7811095
                    count = 54163
                    mbytes = 7811095
                End If
                If newbf > lt135 And newbf < lt136 Then
                    mbytes = 7865258
                    ' This last bracket's count, 75047, is well above the others for this song.
                    ' newbf 7930000 is 64742 past 7865258, or 86.27 percent. The score of 13.73
                    ' folds to 86.27: Bad.
                    count = 75047
                    mbytes = 7865258
                End If
                ' Past the last bound the click rates Bad with a blank percentage.
                If newbf > lt136 Then
                    ' CInt throws an OverflowException above Integer.MaxValue. With this
                    ' multiplier that needs bfold above about 89470.
                    mbytes = CInt(newbf)
                    count = 1
                    pastend = True
                End If
            End If
            If Downloadbox.Text = "Freedom" Then
                ' Own multiplier for this song; newbf is rebuilt from bfold before the mf bounds
                ' are compared.
                newbf = bfold * 24.00324177 * 1000

                ' Target plus count gives the next target: 2116 + 52181 = 54297, and 54297 + 54774
                ' = 109071.
                If newbf > mf2 And newbf < mf3 Then
                    mbytes = 2116
                    count = 52181
                End If
                If newbf > mf3 And newbf < mf4 Then
                    ' newbf 100000 is 45703 past 54297, which is 83.44 percent of 54774. The score
                    ' of 16.56 folds to 83.44: Bad.
                    mbytes = 54297
                    count = 54774
                End If
                If newbf > mf4 And newbf < mf5 Then
                    mbytes = 109071
                    count = 53369
                End If
                If newbf > mf5 And newbf < mf6 Then
                    mbytes = 162440
                    count = 55081
                End If
                If newbf > mf6 And newbf < mf7 Then
                    mbytes = 217521
                    count = 53792
                End If
                If newbf > mf7 And newbf < mf8 Then
                    mbytes = 271313
                    count = 52901
                End If
                If newbf > mf8 And newbf < mf9 Then
                    mbytes = 324214
                    count = 54294
                End If
                If newbf > mf9 And newbf < mf10 Then
                    mbytes = 378508
                    count = 53228
                End If
                If newbf > mf10 And newbf < mf11 Then
                    mbytes = 431736
                    count = 52828
                End If
                If newbf > mf11 And newbf < mf12 Then
                    mbytes = 484564
                    count = 55208
                End If
                If newbf > mf12 And newbf < mf13 Then
                    mbytes = 539773
                    count = 54479
                End If
                If newbf > mf13 And newbf < mf14 Then
                    mbytes = 594252
                    count = 54016
                End If
                If newbf > mf14 And newbf < mf15 Then
                    mbytes = 648268
                    count = 52742
                End If
                If newbf > mf15 And newbf < mf16 Then
                    mbytes = 701010
                    count = 54192
                End If
                If newbf > mf16 And newbf < mf17 Then
                    mbytes = 755201
                    count = 53600
                End If
                If newbf > mf17 And newbf < mf18 Then
                    mbytes = 808802
                    count = 54418
                End If
                If newbf > mf18 And newbf < mf19 Then
                    ' 863220 + 51607 = 914827, and 914827 + 56114 = 970941. These two neighbouring
                    ' counts differ by 4507, so their Good windows differ by about 450 bytes.
                    mbytes = 863220
                    count = 51607
                End If
                If newbf > mf19 And newbf < mf20 Then
                    mbytes = 914827
                    count = 56114
                End If
                If newbf > mf20 And newbf < mf21 Then
                    mbytes = 970941
                    count = 53643
                End If
                If newbf > mf21 And newbf < mf22 Then
                    mbytes = 1024584
                    count = 53482
                End If
                If newbf > mf22 And newbf < mf23 Then
                    mbytes = 1078065
                    count = 53627
                End If
                If newbf > mf23 And newbf < mf24 Then
                    mbytes = 1131692
                    count = 55394
                End If
                If newbf > mf24 And newbf < mf25 Then
                    mbytes = 1187086
                    count = 52238
                End If
                If newbf > mf25 And newbf < mf26 Then
                    mbytes = 1239324
                    count = 54123
                End If
                If newbf > mf26 And newbf < mf27 Then
                    mbytes = 1293447
                    count = 53314
                End If
                If newbf > mf27 And newbf < mf28 Then
                    mbytes = 1346761
                    count = 54246
                End If
                If newbf > mf28 And newbf < mf29 Then
                    mbytes = 1401007
                    count = 54001
                End If
                If newbf > mf29 And newbf < mf30 Then
                    mbytes = 1455008
                    count = 54177
                End If
                If newbf > mf30 And newbf < mf31 Then
                    mbytes = 1509185
                    count = 53414
                End If
                If newbf > mf31 And newbf < mf32 Then
                    mbytes = 1562599
                    count = 54206
                End If
                If newbf > mf32 And newbf < mf33 Then
                    mbytes = 1616804
                    count = 53755
                End If
                If newbf > mf33 And newbf < mf34 Then
                    mbytes = 1670559
                    count = 55179
                End If
                If newbf > mf34 And newbf < mf35 Then
                    ' In this bracket (target 1725738, count 51459), newbf 1770000 gives distance
                    ' 44262, or 86.01 percent. The score of 13.99 folds to 86.01: Bad.
                    mbytes = 1725738
                    count = 51459
                End If
                If newbf > mf35 And newbf < mf36 Then
                    mbytes = 1777198
                    count = 54860
                End If
                If newbf > mf36 And newbf < mf37 Then
                    mbytes = 1832058
                    count = 53696
                End If
                If newbf > mf37 And newbf < mf38 Then
                    mbytes = 1885755
                    count = 54765
                End If
                If newbf > mf38 And newbf < mf39 Then
                    mbytes = 1940519
                    count = 52943
                End If
                If newbf > mf39 And newbf < mf40 Then
                    mbytes = 1993462
                    count = 54200
                End If
                If newbf > mf40 And newbf < mf41 Then
                    mbytes = 2047662
                    count = 53705
                End If
                If newbf > mf41 And newbf < mf42 Then
                    mbytes = 2101367
                    count = 54163
                End If
                If newbf > mf42 And newbf < mf43 Then
                    mbytes = 2155531
                    count = 53546
                End If
                If newbf > mf43 And newbf < mf44 Then
                    mbytes = 2209077
                    count = 54547
                End If
                If newbf > mf44 And newbf < mf45 Then
                    mbytes = 2263624
                    count = 53398
                End If
                If newbf > mf45 And newbf < mf46 Then
                    mbytes = 2317023
                    count = 52874
                End If
                If newbf > mf46 And newbf < mf47 Then
                    mbytes = 2369897
                    count = 54080
                End If
                If newbf > mf47 And newbf < mf48 Then
                    mbytes = 2423978
                    count = 54718
                End If
                If newbf > mf48 And newbf < mf49 Then
                    mbytes = 2478696
                    count = 54224
                End If
                If newbf > mf49 And newbf < mf50 Then
                    mbytes = 2532920
                    count = 53797
                End If
                If newbf > mf50 And newbf < mf51 Then
                    mbytes = 2586717
                    count = 53666
                End If
                If newbf > mf51 And newbf < mf52 Then
                    mbytes = 2640383
                    count = 53740
                End If
                If newbf > mf52 And newbf < mf53 Then
                    mbytes = 2694122
                    count = 54244
                End If
                If newbf > mf53 And newbf < mf54 Then
                    mbytes = 2748366
                    count = 53065
                End If
                If newbf > mf54 And newbf < mf55 Then
                    mbytes = 2801431
                    count = 53700
                End If
                If newbf > mf55 And newbf < mf56 Then
                    mbytes = 2855131
                    count = 54052
                End If
                If newbf > mf56 And newbf < mf57 Then
                    mbytes = 2909182
                    count = 53880
                End If
                If newbf > mf57 And newbf < mf58 Then
                    mbytes = 2963063
                    count = 53644
                End If
                If newbf > mf58 And newbf < mf59 Then
                    mbytes = 3016707
                    count = 54865
                End If
                If newbf > mf59 And newbf < mf60 Then
                    mbytes = 3071572
                    count = 52968
                End If
                If newbf > mf60 And newbf < mf61 Then
                    mbytes = 3124540
                    count = 54875
                End If
                If newbf > mf61 And newbf < mf62 Then
                    mbytes = 3179415
                    count = 53222
                End If
                If newbf > mf62 And newbf < mf63 Then
                    mbytes = 3232637
                    count = 53901
                End If
                If newbf > mf63 And newbf < mf64 Then
                    mbytes = 3286538
                    count = 53676
                End If
                If newbf > mf64 And newbf < mf65 Then
                    mbytes = 3340213
                    count = 53602
                End If
                If newbf > mf65 And newbf < mf66 Then
                    mbytes = 3393815
                    count = 54064
                End If
                If newbf > mf66 And newbf < mf67 Then
                    mbytes = 3447880
                    count = 54033
                End If
                If newbf > mf67 And newbf < mf68 Then
                    mbytes = 3501913
                    count = 53560
                End If
                If newbf > mf68 And newbf < mf69 Then
                    mbytes = 3555472
                    count = 54236
                End If
                If newbf > mf69 And newbf < mf70 Then
                    mbytes = 3609708
                    count = 53313
                End If
                If newbf > mf70 And newbf < mf71 Then
                    mbytes = 3663021
                    count = 54071
                End If
                If newbf > mf71 And newbf < mf72 Then
                    mbytes = 3717091
                    count = 53758
                End If
                If newbf > mf72 And newbf < mf73 Then
                    mbytes = 3770849
                    count = 53848
                End If
                If newbf > mf73 And newbf < mf74 Then
                    mbytes = 3824697
                    count = 53683
                End If
                If newbf > mf74 And newbf < mf75 Then
                    mbytes = 3878380
                    count = 54420
                End If
                If newbf > mf75 And newbf < mf76 Then
                    mbytes = 3932800
                    count = 53652
                End If
                If newbf > mf76 And newbf < mf77 Then
                    mbytes = 3986452
                    count = 54013
                End If
                If newbf > mf77 And newbf < mf78 Then
                    mbytes = 4040465
                    count = 53581
                End If
                If newbf > mf78 And newbf < mf79 Then
                    mbytes = 4094047
                    count = 54026
                End If
                If newbf > mf79 And newbf < mf80 Then
                    mbytes = 4148073
                    count = 53268
                End If
                If newbf > mf80 And newbf < mf81 Then
                    mbytes = 4201341
                    count = 53660
                End If
                If newbf > mf81 And newbf < mf82 Then
                    mbytes = 4255001
                    count = 53931
                End If
                If newbf > mf82 And newbf < mf83 Then
                    mbytes = 4308932
                    count = 54067
                End If
                If newbf > mf83 And newbf < mf84 Then
                    mbytes = 4362999
                    count = 53922
                End If
                If newbf > mf84 And newbf < mf85 Then
                    mbytes = 4416920
                    count = 53958
                End If
                If newbf > mf85 And newbf < mf86 Then
                    mbytes = 4470879
                    count = 53724
                End If
                If newbf > mf86 And newbf < mf87 Then
                    mbytes = 4524602
                    count = 54075
                End If
                If newbf > mf87 And newbf < mf88 Then
                    mbytes = 4578677
                    count = 53781
                End If
                If newbf > mf88 And newbf < mf89 Then
                    mbytes = 4632458
                    count = 54151
                End If
                If newbf > mf89 And newbf < mf90 Then
                    mbytes = 4686609
                    count = 54089
                End If
                If newbf > mf90 And newbf < mf91 Then
                    mbytes = 4740698
                    count = 54375
                End If
                If newbf > mf91 And newbf < mf92 Then
                    mbytes = 4795073
                    count = 53656
                End If
                If newbf > mf92 And newbf < mf93 Then
                    mbytes = 4848728
                    count = 53833
                End If
                If newbf > mf93 And newbf < mf94 Then
                    mbytes = 4902561
                    count = 54167
                End If
                If newbf > mf94 And newbf < mf95 Then
                    mbytes = 4956728
                    count = 53497
                End If
                If newbf > mf95 And newbf < mf96 Then
                    mbytes = 5010224
                    count = 53730
                End If
                If newbf > mf96 And newbf < mf97 Then
                    mbytes = 5063955
                    count = 54002
                End If
                If newbf > mf97 And newbf < mf98 Then
                    mbytes = 5117957
                    count = 53481
                End If
                If newbf > mf98 And newbf < mf99 Then
                    mbytes = 5171437
                    count = 54183
                End If
                If newbf > mf99 And newbf < mf100 Then
                    mbytes = 5225620
                    count = 54547
                End If
                If newbf > mf100 And newbf < mf101 Then
                    mbytes = 5280167
                    count = 53549
                End If
                If newbf > mf101 And newbf < mf102 Then
                    ' 5333716 + 52868 = 5386584, the far end of the last Freedom bracket's count.
                    mbytes = 5333716
                    count = 52868
                End If
                ' Past the last bound the click rates Bad with a blank percentage.
                If newbf > mf102 Then
                    ' CInt throws an OverflowException above Integer.MaxValue. With this
                    ' multiplier that needs bfold above about 89466.
                    mbytes = CInt(newbf)
                    count = 1
                    pastend = True
                End If
            End If

            ' pastend is local and starts False on every click. Once it is set, no percentage is
            ' computed: Label5 is blanked to a single space and Label4 shows Bad. The mbytes and
            ' count values set beside pastend are therefore not used for scoring.
            If pastend = True Then
                Label4.ForeColor = Color.Tomato
                Label4.Text = "Bad"
                ' A single space, not an empty string, is written to Label5 so that no stale
                ' percentage stays next to the Bad rating.
                Label5.Text = " "
                pastend = False

            Else
                ' Same score rule as the bracket paths for indexes 2 and 3, applied to newbf.
                ' Example, Mi Gente bracket with target 47408 and count 46688: newbf 50000 gives
                ' distance 2592, or 5.55 percent. The score is 94.45: Good.
                distance = Math.Abs(newbf - mbytes)

                ' Here distance is a Single and count an Integer, so the quotient is a Single. A
                ' count of 1, as set in the past-the-end branches, is never divided by, because
                ' pastend skips this block.
                score = 100 - (distance / count * 100)
                If score < 50 Then
                    score = 100 - score
                End If
                ' The net effect is 200 - score, reachable only when the distance from the target
                ' exceeds count. Example: distance 1.2 * count gives -20, the fold makes it 120,
                ' and this block makes it 80.
                If score > 100 Then
                    score = 100 - score
                    score = 100 + score
                End If
                ' With count 0 the division gives infinity, and the steps above end at negative
                ' infinity, or at NaN when distance is 0. Either value is shown in Label5 and
                ' fails the > 90 test, so Label4 reads Bad.
                Label5.Text = score
                ' Strictly greater than 90: a score of exactly 90 rates Bad.
                If score > 90 Then
                    Label4.Text = "Good"
                    Label4.ForeColor = Color.Aquamarine
                Else
                    Label4.Text = "Bad"
                    Label4.ForeColor = Color.Tomato
                End If

            End If
        End If

        ' Timer3 is enabled only when the no-song message was not shown during this click.
        ' messagebox1 is then cleared so the next click starts from False.
        If messagebox1 = False Then
            Timer3.Enabled = True
        End If
        messagebox1 = False

    End Sub
End Class
