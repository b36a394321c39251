' Runs the player's turn in a piece game where a chosen piece makes one step and then alternately
' captures an adjacent opponent piece and jumps to an empty cell, up to six captures. piece_check
' is called once per clicked cell and moves a step counter st forward by at most one per click.
' Each accepted click updates KindA and records the piece's new cell in pt0 to pt13. Each later
' step is tested against the eight points intNextpoint lists for the previous cell. After each
' jump, get_pieceB shows the captured kind PB in the hand boxes, and a win calls make_white.
' make_white and make_black each fill the next free pair of result boxes, set Sc for that slot,
' and then call final_comments.
Imports System.Math
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the clicked cell index n. A click that fails the current step's test leaves st and
    ''' KindA unchanged, so the player just clicks again. This method only ever increments st, so st
    ''' must already be 0 when a turn starts for step 0 to run.
    ''' </summary>
    Private Sub piece_check(ByVal n As Integer)
        ' a and b hold products of differences between n and four of the listed next points each.
        ' Because multiplying nonzero integers never gives 0, a*b is 0 exactly when n equals one
        ' of the eight points.
        Dim a As Integer
        Dim b As Integer
        ' Moves are taken only while Awin and Bwin are both 0 and Flag2 is 1. Otherwise the click
        ' skips straight to the calls after End If, which still run.
        If (Awin = 0 And Bwin = 0 And Flag2 = 1) Then

            '7月12日　追加　開始

            ListBox1.Items.Add("st=")
            ' Logs the step number as it stands before this click, giving a trace of every click
            ' in ListBox1.
            ListBox1.Items.Add(st)
            'プレイヤーが選択してもよい場合
            Awin = 0
            ' zero_check(n) runs before any step. The capture steps below require zero > 0 at that
            ' point.
            Call zero_check(n)

            ' st 0 selects a piece and st 1 makes the first step. Even values 2 to 12 capture and
            ' odd values 3 to 13 jump. A win in case 13 leaves st at 13; once st reaches 14, no
            ' case matches.
            Select Case st
                ' Step 0 accepts only cells holding kinds 1 to 8. PA keeps the kind and pt0 the
                ' starting cell for all later steps.
                Case 0
                    If (KindA(n) > 0 And KindA(n) < 9) Then
                        Call select_Piece(n)
                        PA = KindA(n)
                        pt0 = n
                        st = st + 1
                    End If
                    ' As in step 1 and every capture step, the notes play whether or not the click
                    ' was accepted, so a rejected click still sounds.
                    If Checksound.Checked = True Then
                        Call midi_on(36)
                        Call sleep(50)
                        Call midi_off(36)
                        Call midi_on(48)
                        Call sleep(50)
                        Call midi_off(48)
                    End If

                    'MIDI
                Case 1
                    ' Example: if intNextpoint(pt0, 2..5) are 10, 12, 20 and 22 and n is 12, the
                    ' factors are -2, 0, 8 and 10, so a is 0. A nonzero a means n is none of those
                    ' four points.
                    a = (intNextpoint(pt0, 2) - n) * (intNextpoint(pt0, 3) - n) * (intNextpoint(pt0, 4) - n) * (intNextpoint(pt0, 5) - n)
                    b = (intNextpoint(pt0, 6) - n) * (intNextpoint(pt0, 7) - n) * (intNextpoint(pt0, 8) - n) * (intNextpoint(pt0, 9) - n)
                    ' Only zero versus nonzero matters for a*b below. Capping a positive a or b at
                    ' 100 keeps a nonzero value nonzero while stopping large positive products
                    ' from growing further.
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    ' With n among the next points, a*b is 0, so the sum is 0 just when KindA(n)
                    ' is 0, an empty cell.
                    If ((a * b) + KindA(n)) = 0 Then
                        ' first_step runs before KindA changes, so it sees the piece still at pt0.
                        Call first_step(n)
                        pt1 = n
                        ' The piece's kind moves from pt0 to pt1 in KindA. pt1 is kept so that
                        ' step 3 can refuse a jump back onto it.
                        KindA(pt1) = PA
                        KindA(pt0) = 0
                        st = st + 1
                        ' After KindA changes, paint_white runs, cell n's picture is reset from
                        ' its background PBg(n), and DrawBoard redraws, in that order.
                        Call paint_white()
                        PBox(n).Image = PBg(n).Image
                        Call DrawBoard()
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(38)
                        Call sleep(50)
                        Call midi_off(38)
                        Call midi_on(50)
                        Call sleep(50)
                        Call midi_off(50)
                    End If

                ' The capture target must be one of the next points of pt1, the cell reached by
                ' the first step.
                Case 2 '吊る際の条件　if分
                    a = (intNextpoint(pt1, 2) - n) * (intNextpoint(pt1, 3) - n) * (intNextpoint(pt1, 4) - n) * (intNextpoint(pt1, 5) - n)
                    b = (intNextpoint(pt1, 6) - n) * (intNextpoint(pt1, 7) - n) * (intNextpoint(pt1, 8) - n) * (intNextpoint(pt1, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    ' Kinds 1 to 3 each capture one opponent kind, given by (PA + 1) Mod 3 + 11:
                    ' PA 1 gives 13, PA 2 gives 11 and PA 3 gives 12. Kinds 4 to 7 match neither
                    ' branch and cannot capture in this step.
                    If (PA > 0 And PA < 4) Then
                        ' VB's And does not short-circuit, so every part is evaluated. The
                        ' bracketed Or lets kind 18 pass for any PA from 1 to 3.
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            pt2 = n
                            ' PB reads the captured kind before KindA(pt2) is overwritten with PA.
                            ' Reversing these lines would make PB the mover's own kind.
                            PB = KindA(n)
                            KindA(pt1) = 0
                            KindA(pt2) = PA
                            st = st + 1
                        End If
                    ElseIf (PA = 8) Then
                        If (a * b = 0 And KindA(n) > 10 And zero > 0) Then
                            Call catch_piece(n)
                            pt2 = n
                            PB = KindA(n)
                            KindA(pt1) = 0
                            KindA(pt2) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(40)
                        Call sleep(50)
                        Call midi_off(40)
                        Call midi_on(52)
                        Call sleep(50)
                        Call midi_off(52)
                    End If

                ' Jump step: the piece at pt2 moves to an empty next point of pt2, but not back
                ' onto pt1, the cell it left to make the capture.
                Case 3 '跳びの条件分岐
                    ' A click on pt1 is ignored; the empty Then branch leaves st unchanged.
                    If n = pt1 Then
                    Else
                        a = (intNextpoint(pt2, 2) - n) * (intNextpoint(pt2, 3) - n) * (intNextpoint(pt2, 4) - n) * (intNextpoint(pt2, 5) - n)
                        b = (intNextpoint(pt2, 6) - n) * (intNextpoint(pt2, 7) - n) * (intNextpoint(pt2, 8) - n) * (intNextpoint(pt2, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        ' Here the empty-cell test is a direct KindA(n) = 0 check rather than the
                        ' sum used in step 1.
                        If (a * b) = 0 And KindA(n) = 0 Then
                            Call jump(n)
                            ' pt3 records where the jump lands; the next capture is measured from
                            ' this cell.
                            pt3 = n
                            KindA(pt3) = PA
                            KindA(pt2) = 0
                            ' get_pieceB shows PB, the kind captured in the previous step, in the
                            ' hand boxes. It relies on PB having been set there.
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            ' countzennokori(11) runs before the win test so that Kzennokori is up
                            ' to date when it is read.
                            Call countzennokori(11)
                            If Checksound.Checked = True Then
                                Call midi_on(53)
                                Call sleep(50)
                                Call midi_off(53)
                                Call midi_on(41)
                                Call sleep(50)
                                Call midi_off(41)
                            End If
                            ' A win is declared when the captured kind was 18, or when Kzennokori
                            ' is 1 after the count.
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち'
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True 'メッセージのセット＆表示
                                Call make_white()
                                Call sleep(800)

                            End If
                            ' st advances even after a win here. Further moves are then blocked by
                            ' Awin = 1 in the outer test.
                            st = st + 1
                        End If

                    End If

                ' Second capture, from pt3 to pt4, with the same kind rules as step 2.
                Case 4 '吊る際の条件分岐
                    a = (intNextpoint(pt3, 2) - n) * (intNextpoint(pt3, 3) - n) * (intNextpoint(pt3, 4) - n) * (intNextpoint(pt3, 5) - n)
                    b = (intNextpoint(pt3, 6) - n) * (intNextpoint(pt3, 7) - n) * (intNextpoint(pt3, 8) - n) * (intNextpoint(pt3, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    ' Same kind range as step 2, written as three equalities.
                    If (PA = 1 Or PA = 2 Or PA = 3) Then
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            ' KindA(pt3) is cleared before PB reads KindA(n). This is harmless
                            ' because KindA(n) is above 10 while pt3 holds PA, so n cannot be pt3.
                            KindA(pt3) = 0
                            pt4 = n
                            PB = KindA(n)
                            KindA(pt4) = PA
                            st = st + 1
                        End If
                    ElseIf (PA = 8) Then
                        If (a * b = 0 And KindA(n) > 10 And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt3) = 0
                            pt4 = n
                            PB = KindA(n)
                            KindA(pt4) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(40)
                        Call sleep(50)
                        Call midi_off(40)
                        Call midi_on(52)
                        Call sleep(50)
                        Call midi_off(52)
                    End If

                ' Second jump, from pt4 to an empty next point, refusing pt3, the cell left for
                ' this capture.
                Case 5 '跳躍時の条件分岐
                    If n = pt3 Then
                    Else
                        a = (intNextpoint(pt4, 2) - n) * (intNextpoint(pt4, 3) - n) * (intNextpoint(pt4, 4) - n) * (intNextpoint(pt4, 5) - n)
                        b = (intNextpoint(pt4, 6) - n) * (intNextpoint(pt4, 7) - n) * (intNextpoint(pt4, 8) - n) * (intNextpoint(pt4, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        ' (n - pt3) ^ 2 > 0 repeats the n <> pt3 test already made by the If
                        ' above; ^ computes in Double.
                        If (a * b) = 0 And (n - pt3) ^ 2 > 0 And KindA(n) = 0 Then
                            Call jump(n)
                            pt5 = n
                            KindA(pt5) = PA
                            KindA(pt4) = 0
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            Call countzennokori(11)
                            If Checksound.Checked = True Then
                                Call midi_on(50)
                                Call sleep(50)
                                Call midi_off(50)
                                Call midi_on(38)
                                Call sleep(50)
                                Call midi_off(38)
                            End If
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True
                                Call make_white()
                                Call sleep(800)
                            End If
                            st = st + 1
                        End If
                    End If

                ' Third capture, from pt5 to pt6.
                Case 6
                    a = (intNextpoint(pt5, 2) - n) * (intNextpoint(pt5, 3) - n) * (intNextpoint(pt5, 4) - n) * (intNextpoint(pt5, 5) - n)
                    b = (intNextpoint(pt5, 6) - n) * (intNextpoint(pt5, 7) - n) * (intNextpoint(pt5, 8) - n) * (intNextpoint(pt5, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    If (PA = 1 Or PA = 2 Or PA = 3) Then
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            PB = KindA(n)
                            KindA(pt5) = 0
                            pt6 = n
                            KindA(pt6) = PA
                            st = st + 1
                        End If
                    ElseIf (PA = 8) Then
                        ' From this step on, kind 8 accepts only 11, 12, 13 or 18. Steps 2 and 4
                        ' accept any kind above 10 instead.
                        If (a * b = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt5) = 0
                            pt6 = n
                            PB = KindA(n)
                            KindA(pt6) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(36)
                        Call sleep(50)
                        Call midi_off(36)
                        Call midi_on(48)
                        Call sleep(50)
                        Call midi_off(48)
                    End If

                ' Third jump, from pt6 to pt7, refusing pt5.
                Case 7 '跳躍時の条件分岐
                    If n = pt5 Then
                    Else
                        a = (intNextpoint(pt6, 2) - n) * (intNextpoint(pt6, 3) - n) * (intNextpoint(pt6, 4) - n) * (intNextpoint(pt6, 5) - n)
                        b = (intNextpoint(pt6, 6) - n) * (intNextpoint(pt6, 7) - n) * (intNextpoint(pt6, 8) - n) * (intNextpoint(pt6, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        If (a * b) = 0 And (n - pt5) ^ 2 > 0 And KindA(n) = 0 Then
                            Call jump(n)
                            pt7 = n
                            KindA(pt7) = PA
                            KindA(pt6) = 0
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            If Checksound.Checked = True Then
                                Call midi_on(38)
                                Call sleep(50)
                                Call midi_off(38)
                                Call midi_on(50)
                                Call sleep(50)
                                Call midi_off(50)
                            End If
                            Call countzennokori(11)
                            ' The win test and message are the same as in the earlier jumps, with
                            ' sleep(800) after make_white.
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち'
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True
                                Call make_white()
                                Call sleep(800)
                            End If
                            st = st + 1
                        End If
                    End If

                ' Fourth capture, from pt7 to pt8.
                Case 8 '吊る際の条件分岐
                    a = (intNextpoint(pt7, 2) - n) * (intNextpoint(pt7, 3) - n) * (intNextpoint(pt7, 4) - n) * (intNextpoint(pt7, 5) - n)
                    b = (intNextpoint(pt7, 6) - n) * (intNextpoint(pt7, 7) - n) * (intNextpoint(pt7, 8) - n) * (intNextpoint(pt7, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    If (PA = 1 Or PA = 2 Or PA = 3) Then
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt7) = 0
                            pt8 = n
                            PB = KindA(n)
                            KindA(pt8) = PA
                            st = st + 1

                        End If
                    ElseIf (PA = 8) Then
                        If (a * b = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt7) = 0
                            pt8 = n
                            PB = KindA(n)
                            KindA(pt8) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(40)
                        Call sleep(50)
                        Call midi_off(40)
                        Call midi_on(52)
                        Call sleep(50)
                        Call midi_off(52)
                    End If

                ' Fourth jump, from pt8 to pt9, refusing pt7.
                Case 9 '跳躍時の条件分岐
                    If n = pt7 Then
                    Else
                        a = (intNextpoint(pt8, 2) - n) * (intNextpoint(pt8, 3) - n) * (intNextpoint(pt8, 4) - n) * (intNextpoint(pt8, 5) - n)
                        b = (intNextpoint(pt8, 6) - n) * (intNextpoint(pt8, 7) - n) * (intNextpoint(pt8, 8) - n) * (intNextpoint(pt8, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        If (a * b) = 0 And (n - pt7) ^ 2 > 0 And KindA(n) = 0 Then
                            Call jump(n)
                            pt9 = n
                            KindA(pt9) = PA
                            KindA(pt8) = 0
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            If Checksound.Checked = True Then
                                Call midi_on(52)
                                Call sleep(50)
                                Call midi_off(52)
                                Call midi_on(40)
                                Call sleep(50)
                                Call midi_off(40)
                                Call countzennokori(11)
                            End If
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち'
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True
                                Call make_white()
                                Call sleep(800)

                            End If
                            st = st + 1
                        End If
                    End If

                ' Fifth capture, from pt9 to pt10.
                Case 10 '吊る際の条件分岐
                    a = (intNextpoint(pt9, 2) - n) * (intNextpoint(pt9, 3) - n) * (intNextpoint(pt9, 4) - n) * (intNextpoint(pt9, 5) - n)
                    b = (intNextpoint(pt9, 6) - n) * (intNextpoint(pt9, 7) - n) * (intNextpoint(pt9, 8) - n) * (intNextpoint(pt9, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    If (PA = 1 Or PA = 2 Or PA = 3) Then
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt9) = 0
                            pt10 = n
                            PB = KindA(n)
                            KindA(pt10) = PA
                            st = st + 1
                        End If
                    ElseIf (PA = 8) Then
                        If (a * b = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt9) = 0
                            pt10 = n
                            PB = KindA(n)
                            KindA(pt10) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(40)
                        Call sleep(50)
                        Call midi_off(40)
                        Call midi_on(52)
                        Call sleep(50)
                        Call midi_off(52)
                    End If

                ' Fifth jump, from pt10 to pt11, refusing pt9. With sound on, a sleep(700) follows
                ' the notes before the win test, and no pause follows make_white.
                Case 11 '跳躍時の条件分岐
                    If n = pt9 Then
                    Else
                        a = (intNextpoint(pt10, 2) - n) * (intNextpoint(pt10, 3) - n) * (intNextpoint(pt10, 4) - n) * (intNextpoint(pt10, 5) - n)
                        b = (intNextpoint(pt10, 6) - n) * (intNextpoint(pt10, 7) - n) * (intNextpoint(pt10, 8) - n) * (intNextpoint(pt10, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        If (a * b) = 0 And (n - pt9) ^ 2 > 0 And KindA(n) = 0 Then
                            Call jump(n)
                            pt11 = n
                            KindA(pt11) = PA
                            KindA(pt10) = 0
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            Call countzennokori(11)
                            If Checksound.Checked = True Then
                                Call midi_on(52)
                                Call sleep(50)
                                Call midi_off(52)
                                Call midi_on(40)
                                Call sleep(50)
                                Call midi_off(40)
                                Call sleep(700)
                            End If
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち'
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True
                                Call make_white()
                            End If
                            st = st + 1
                        End If
                    End If


                ' Sixth and last capture, from pt11 to pt12.
                Case 12 '吊る際の条件分岐
                    a = (intNextpoint(pt11, 2) - n) * (intNextpoint(pt11, 3) - n) * (intNextpoint(pt11, 4) - n) * (intNextpoint(pt11, 5) - n)
                    b = (intNextpoint(pt11, 6) - n) * (intNextpoint(pt11, 7) - n) * (intNextpoint(pt11, 8) - n) * (intNextpoint(pt11, 9) - n)
                    If (a > 100) Then
                        a = 100
                    End If
                    If (b > 100) Then
                        b = 100
                    End If
                    If (PA = 1 Or PA = 2 Or PA = 3) Then
                        If (a * b = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt11) = 0
                            pt12 = n
                            PB = KindA(n)
                            KindA(pt12) = PA
                            st = st + 1
                        End If
                    ElseIf (PA = 8) Then
                        If (a * b = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0) Then
                            Call catch_piece(n)
                            KindA(pt11) = 0
                            pt12 = n
                            PB = KindA(n)
                            KindA(pt12) = PA
                            st = st + 1
                        End If
                    End If
                    If Checksound.Checked = True Then
                        Call midi_on(40)
                        Call sleep(50)
                        Call midi_off(40)
                        Call midi_on(52)
                        Call sleep(50)
                        Call midi_off(52)
                    End If

                ' Sixth jump, from pt12 to pt13. No case follows it, so this is the last move a
                ' turn can make.
                Case 13 '跳躍時の条件分岐
                    If n = pt11 Then
                    Else
                        a = (intNextpoint(pt12, 2) - n) * (intNextpoint(pt12, 3) - n) * (intNextpoint(pt12, 4) - n) * (intNextpoint(pt12, 5) - n)
                        b = (intNextpoint(pt12, 6) - n) * (intNextpoint(pt12, 7) - n) * (intNextpoint(pt12, 8) - n) * (intNextpoint(pt12, 9) - n)
                        If (a > 100) Then
                            a = 100
                        End If
                        If (b > 100) Then
                            b = 100
                        End If
                        If (a * b) = 0 And (n - pt11) ^ 2 > 0 And KindA(n) = 0 Then
                            Call jump(n)
                            pt13 = n
                            KindA(pt13) = PA
                            KindA(pt12) = 0
                            Call get_pieceB()
                            Call paint_white()
                            PBox(n).Image = PBg(n).Image
                            Call DrawBoard()
                            Call countzennokori(11)
                            If Checksound.Checked = True Then
                                Call midi_on(52)
                                Call sleep(50)
                                Call midi_off(52)
                                Call midi_on(40)
                                Call sleep(50)
                                Call midi_off(40)
                                Call sleep(700)
                            End If
                            ' Unlike the earlier jumps, a win here leaves st at 13. Only a jump
                            ' that does not win moves st to 14, after which no case matches.
                            If PB = 18 Or Kzennokori = 1 Then
                                Awin = 1 'プレイヤーB勝ち
                                Select Case lang
                                    Case 1
                                        RichTextBox1.Text = "あなたの勝ちです"
                                    Case 2
                                        RichTextBox1.Text = " You won!"
                                End Select
                                RichTextBox1.Visible = True
                                Call make_white()

                            Else
                                st = st + 1
                            End If
                        End If

                    End If

            End Select


            '7月12日　追加　終了
        End If

        ' These calls run on every click, including clicks rejected by the outer test:
        ' midi_off(0), a fresh countzennokori(11), then ChkResult.
        Call midi_off(0)
        Call countzennokori(11)
        Call ChkResult()

    End Sub

    ''' <summary>
    ''' Shows the captured kind PB in the hand area. Kinds 1, 2 and 3 fill the first empty box of
    ''' PicB1-3, PicB4-6 or PicB7-9, and kind 8 uses the single PicB0. Kinds 11, 12, 13 and 18 use
    ''' the matching PicA boxes. When all three boxes of a kind are full, nothing is added. Any
    ''' other PB value changes nothing.
    ''' </summary>
    Private Sub get_pieceB()
        ' Koma = 1 selects the PictAA/PictBB image set; any other value uses PictA/PictB. Both
        ' branches put each kind in the same boxes.
        If Koma = 1 Then '仮面グラフィック

            Select Case PB
                Case 1
                    If (PicB1.Image Is Nothing) Then
                        PicB1.Image = PictAA1.Image
                    ElseIf (PicB2.Image Is Nothing) Then
                        PicB2.Image = PictAA1.Image
                    ElseIf (PicB3.Image Is Nothing) Then
                        PicB3.Image = PictAA1.Image
                    End If

                Case 2
                    If (PicB4.Image Is Nothing) Then
                        PicB4.Image = PictAA4.Image
                    ElseIf (PicB5.Image Is Nothing) Then
                        PicB5.Image = PictAA4.Image
                    ElseIf (PicB6.Image Is Nothing) Then
                        PicB6.Image = PictAA4.Image
                    End If

                Case 3
                    If (PicB7.Image Is Nothing) Then
                        PicB7.Image = PictAA7.Image
                    ElseIf (PicB8.Image Is Nothing) Then
                        PicB8.Image = PictAA7.Image
                    ElseIf (PicB9.Image Is Nothing) Then
                        PicB9.Image = PictAA7.Image
                    End If

                ' Kind 8 has a single box, so capturing it again replaces the image already there.
                Case 8
                    PicB0.Image = PictAA10.Image

                ' Kinds above 10 go into the PicA row with the PictBB image of the matching kind.
                Case 11
                    If (PicA1.Image Is Nothing) Then
                        PicA1.Image = PictBB1.Image
                    ElseIf (PicA2.Image Is Nothing) Then
                        PicA2.Image = PictBB1.Image
                    ElseIf (PicA3.Image Is Nothing) Then
                        PicA3.Image = PictBB1.Image
                    End If

                Case 12
                    If (PicA4.Image Is Nothing) Then
                        PicA4.Image = PictBB4.Image
                    ElseIf (PicA5.Image Is Nothing) Then
                        PicA5.Image = PictBB4.Image
                    ElseIf (PicA6.Image Is Nothing) Then
                        PicA6.Image = PictBB4.Image
                    End If

                Case 13
                    If (PicA7.Image Is Nothing) Then
                        PicA7.Image = PictBB7.Image
                    ElseIf (PicA8.Image Is Nothing) Then
                        PicA8.Image = PictBB7.Image
                    ElseIf (PicA9.Image Is Nothing) Then
                        PicA9.Image = PictBB7.Image
                    End If

                ' Like kind 8, kind 18 has a single box that is simply overwritten.
                Case 18
                    PicA0.Image = PictBB10.Image

            End Select
        Else '将棋グラフィック

            ' Same box layout as the branch above, using the PictA and PictB images.
            Select Case PB
                Case 1
                    If (PicB1.Image Is Nothing) Then
                        PicB1.Image = PictA1.Image
                    ElseIf (PicB2.Image Is Nothing) Then
                        PicB2.Image = PictA1.Image
                    ElseIf (PicB3.Image Is Nothing) Then
                        PicB3.Image = PictA1.Image
                    End If

                Case 2
                    If (PicB4.Image Is Nothing) Then
                        PicB4.Image = PictA4.Image
                    ElseIf (PicB5.Image Is Nothing) Then
                        PicB5.Image = PictA4.Image
                    ElseIf (PicB6.Image Is Nothing) Then
                        PicB6.Image = PictA4.Image
                    End If

                Case 3
                    If (PicB7.Image Is Nothing) Then
                        PicB7.Image = PictA7.Image
                    ElseIf (PicB8.Image Is Nothing) Then
                        PicB8.Image = PictA7.Image
                    ElseIf (PicB9.Image Is Nothing) Then
                        PicB9.Image = PictA7.Image
                    End If

                Case 8
                    PicB0.Image = PictA10.Image

                Case 11
                    If (PicA1.Image Is Nothing) Then
                        PicA1.Image = PictB1.Image
                    ElseIf (PicA2.Image Is Nothing) Then
                        PicA2.Image = PictB1.Image
                    ElseIf (PicA3.Image Is Nothing) Then
                        PicA3.Image = PictB1.Image
                    End If

                Case 12
                    If (PicA4.Image Is Nothing) Then
                        PicA4.Image = PictB4.Image
                    ElseIf (PicA5.Image Is Nothing) Then
                        PicA5.Image = PictB4.Image
                    ElseIf (PicA6.Image Is Nothing) Then
                        PicA6.Image = PictB4.Image
                    End If

                Case 13
                    If (PicA7.Image Is Nothing) Then
                        PicA7.Image = PictB7.Image
                    ElseIf (PicA8.Image Is Nothing) Then
                        PicA8.Image = PictB7.Image
                    ElseIf (PicA9.Image Is Nothing) Then
                        PicA9.Image = PictB7.Image
                    End If

                Case 18
                    PicA0.Image = PictB10.Image

            End Select

        End If
    End Sub

    '追加部分

    Private Sub make_white()
        ' Shiro counts this outcome. It is incremented even when all fifteen slots are already
        ' full.
        Shiro = Shiro + 1
        ' Fills the first empty pair of the 15 result slots: the A box gets WCbox's image, the B
        ' box gets BCbox's, and Sc at the slot's zero-based index is set to 1. Example: if slots 1
        ' to 3 already show images, slot 4 is filled and Sc(3) becomes 1.
        If (WLpboxA1.Image Is Nothing) Then
            WLpboxA1.Image = WCbox.Image
            WLpboxB1.Image = BCbox.Image
            Sc(0) = 1
        ElseIf (WLpboxA2.Image Is Nothing) Then
            WLpboxA2.Image = WCbox.Image
            WLpboxB2.Image = BCbox.Image
            Sc(1) = 1
        ElseIf (WLpboxA3.Image Is Nothing) Then
            WLpboxA3.Image = WCbox.Image
            WLpboxB3.Image = BCbox.Image
            Sc(2) = 1
        ElseIf (WLpboxA4.Image Is Nothing) Then
            WLpboxA4.Image = WCbox.Image
            WLpboxB4.Image = BCbox.Image
            Sc(3) = 1
        ElseIf (wlpboxA5.Image Is Nothing) Then
            wlpboxA5.Image = WCbox.Image
            WLpboxB5.Image = BCbox.Image
            Sc(4) = 1
        ElseIf (WLpboxA6.Image Is Nothing) Then
            WLpboxA6.Image = WCbox.Image
            WLpboxB6.Image = BCbox.Image
            Sc(5) = 1
        ElseIf (WLpboxA7.Image Is Nothing) Then
            WLpboxA7.Image = WCbox.Image
            WLpboxB7.Image = BCbox.Image
            Sc(6) = 1
        ElseIf (WLpboxA8.Image Is Nothing) Then
            WLpboxA8.Image = WCbox.Image
            WLpboxB8.Image = BCbox.Image
            Sc(7) = 1
        ElseIf (WLpboxA9.Image Is Nothing) Then
            WLpboxA9.Image = WCbox.Image
            WLpboxB9.Image = BCbox.Image
            Sc(8) = 1
        ElseIf (WLpboxA10.Image Is Nothing) Then
            WLpboxA10.Image = WCbox.Image
            WLpboxB10.Image = BCbox.Image
            Sc(9) = 1
        ElseIf (WLpboxA11.Image Is Nothing) Then
            WLpboxA11.Image = WCbox.Image
            WLpboxB11.Image = BCbox.Image
            Sc(10) = 1
        ElseIf (WLpboxA12.Image Is Nothing) Then
            WLpboxA12.Image = WCbox.Image
            WLpboxB12.Image = BCbox.Image
            Sc(11) = 1
        ElseIf (WLpboxA13.Image Is Nothing) Then
            WLpboxA13.Image = WCbox.Image
            WLpboxB13.Image = BCbox.Image
            Sc(12) = 1
        ElseIf (WLpboxA14.Image Is Nothing) Then
            WLpboxA14.Image = WCbox.Image
            WLpboxB14.Image = BCbox.Image
            Sc(13) = 1
        ElseIf (WLpboxA15.Image Is Nothing) Then
            WLpboxA15.Image = WCbox.Image
            WLpboxB15.Image = BCbox.Image
            Sc(14) = 1
        End If
        ' final_comments runs after the slot is filled, so it sees the updated Sc and Shiro.
        Call final_comments()
    End Sub

    ''' <summary>
    ''' Mirror of make_white for the other outcome: Kuro is counted and the colours are swapped.
    ''' </summary>
    Private Sub make_black()
        Kuro = Kuro + 1
        ' The first empty slot gets BCbox's image in the A box and WCbox's in the B box, and Sc is
        ' set to 2. If all 15 slots are full, only Kuro changes.
        If (WLpboxA1.Image Is Nothing) Then
            WLpboxA1.Image = BCbox.Image
            WLpboxB1.Image = WCbox.Image
            Sc(0) = 2
        ElseIf (WLpboxA2.Image Is Nothing) Then
            WLpboxA2.Image = BCbox.Image
            WLpboxB2.Image = WCbox.Image
            Sc(1) = 2
        ElseIf (WLpboxA3.Image Is Nothing) Then
            WLpboxA3.Image = BCbox.Image
            WLpboxB3.Image = WCbox.Image
            Sc(2) = 2
        ElseIf (WLpboxA4.Image Is Nothing) Then
            WLpboxA4.Image = BCbox.Image
            WLpboxB4.Image = WCbox.Image
            Sc(3) = 2
        ElseIf (wlpboxA5.Image Is Nothing) Then
            wlpboxA5.Image = BCbox.Image
            WLpboxB5.Image = WCbox.Image
            Sc(4) = 2
        ElseIf (WLpboxA6.Image Is Nothing) Then
            WLpboxA6.Image = BCbox.Image
            WLpboxB6.Image = WCbox.Image
            Sc(5) = 2
        ElseIf (WLpboxA7.Image Is Nothing) Then
            WLpboxA7.Image = BCbox.Image
            WLpboxB7.Image = WCbox.Image
            Sc(6) = 2
        ElseIf (WLpboxA8.Image Is Nothing) Then
            WLpboxA8.Image = BCbox.Image
            WLpboxB8.Image = WCbox.Image
            Sc(7) = 2
        ElseIf (WLpboxA9.Image Is Nothing) Then
            WLpboxA9.Image = BCbox.Image
            WLpboxB9.Image = WCbox.Image
            Sc(8) = 2
        ElseIf (WLpboxA10.Image Is Nothing) Then
            WLpboxA10.Image = BCbox.Image
            WLpboxB10.Image = WCbox.Image
            Sc(9) = 2
        ElseIf (WLpboxA11.Image Is Nothing) Then
            WLpboxA11.Image = BCbox.Image
            WLpboxB11.Image = WCbox.Image
            Sc(10) = 2
        ElseIf (WLpboxA12.Image Is Nothing) Then
            WLpboxA12.Image = BCbox.Image
            WLpboxB12.Image = WCbox.Image
            Sc(11) = 2
        ElseIf (WLpboxA13.Image Is Nothing) Then
            WLpboxA13.Image = BCbox.Image
            WLpboxB13.Image = WCbox.Image
            Sc(12) = 2
        ElseIf (WLpboxA14.Image Is Nothing) Then
            WLpboxA14.Image = BCbox.Image
            WLpboxB14.Image = WCbox.Image
            Sc(13) = 2
        ElseIf (WLpboxA15.Image Is Nothing) Then
            WLpboxA15.Image = BCbox.Image
            WLpboxB15.Image = WCbox.Image
            Sc(14) = 2
        End If
        ' Unlike make_white, this method pauses with sleep(2000) before calling final_comments.
        Call sleep(2000)
        Call final_comments()

    End Sub


    '追加部分終わり

End Class
