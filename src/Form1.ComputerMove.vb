' Chooses and plays the computer's turn on a board of points 0 to 24 held in KindA. go saves KindA
' in KindC. For each real start point in PieceBbox it tries chains of up to six steps against
' PieceAbox entries, applying each step with moveB_A and undoing it with returnA_B, scoring steps
' in kougekiten and handing finished chains to final_jump; Level limits how deep a chain may go.
' Afterwards KindA is restored and the point list in Tej is animated entry by entry, with freeze,
' win and draw checks along the way. The helpers answer neighbour questions from intNextpoint,
' where entry 1 holds a neighbour count and entries from 2 onward hold the neighbour points; 50
' marks an empty point slot and any value below 50 is a real point.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs one full computer turn in two phases. After the search phase, Tej is read as the list
    ''' of points to play: Tej(0) the start point, Tej(1) the first step, then even indices for
    ''' pieces taken and odd indices for the points landed on. The play phase walks Tej in that
    ''' order and stops as soon as Awin, Bwin or Cdrw becomes nonzero. All working state is kept in
    ''' form fields that are shared with the routines called here.
    ''' </summary>
    Private Sub go()
        ' Clear the result flags and counters so the play stages below, which test Awin, Bwin and
        ' Cdrw, start from a fresh turn.
        kougeki = 0
        winflg = 0
        Awin = 0
        Bwin = 0
        stpp = 0
        stpflg = 0
        karimaxscore = 0
        ' Level 1 weights each non-winning step score by 50, and Levels 2 and 3 by 30; a Level
        ' outside 1 to 3 keeps whatever values these fields already had.
        Select Case Level
            Case 1
                crscore = 2000
                hscore = 50
            Case 2
                crscore = 4000
                hscore = 30
            Case 3
                crscore = 4000
                hscore = 30
        End Select
        Randomize()
        ' rnd.Next(3) yields 0, 1 or 2, so seigenkoma is 11, 12 or 13 for this turn. When PA
        ' equals it, the search drops depth 2 at Level 1 and depth 3 at Level 2, so the same
        ' position can be searched differently from turn to turn.
        seigenkoma = rnd.Next(3) + 11
        wflg = 0
        ' Both best-score fields start far below any reachable score so the first evaluated chain
        ' can replace them; 200000 is the largest single step score assigned below.
        domimaxscore = -200000
        maxscore = -200000
        yi = 0
        ' Mark all 14 entries of Tej and Stp (indices 0 to 13) as empty with 50 before the search
        ' fills them.
        Do
            Tej(yi) = 50
            Stp(yi) = 50
            yi = yi + 1
        Loop Until yi > 13
        yi = 0
        ' Snapshot the 25 board entries KindA(0..24) into KindC. KindA is copied back from this
        ' snapshot before every start slot and again before the move is played, so the search may
        ' leave KindA changed.
        Do
            KindC(yi) = KindA(yi)
            yi = yi + 1
        Loop Until yi > 24
        make_Table()
        Select Case lang
            Case 1
                ' The thinking message stays visible for the whole search; because sleep calls
                ' DoEvents, the form can repaint it.
                RichTextBox3.Text = "考え中！！！"
            Case 2
                RichTextBox3.Text = " I am thinking!"
        End Select
        RichTextBox3.Visible = True
        ai = 0
        ' Outer loop over PieceBbox(ai, aj) for ai 0 to 3 and aj 0 to 2, twelve start slots; at
        ' Level 1 the check at the bottom of the loop skips aj = 2, leaving eight.
        Do
            aj = 0
            Do
                yi = 0
                Do
                    ' Reload the saved board so every start slot is searched from the position at
                    ' the start of the turn, whatever the previous slot's search left behind.
                    KindA(yi) = KindC(yi)
                    yi = yi + 1
                Loop Until yi > 24
                make_Table()
                yi = 0
                ' Clear every Stp entry so no step from the previous start slot survives into this
                ' one.
                Do
                    Stp(yi) = 50
                    yi = yi + 1
                Loop Until yi > 13
                ' Slots holding 50 are empty and are skipped without any search.
                If PieceBbox(ai, aj) < 50 Then
                    Stp(0) = PieceBbox(ai, aj)
                    ' The short sleep pumps window messages, so the form stays responsive; each
                    ' occupied start slot therefore costs at least 10 ms.
                    sleep(10)
                    finalscore = 0
                    ' kikendo is called with the start point, and its kikenscore is kept as
                    ' iniscore, which also appears in the diagnostic line after the search.
                    kikendo(PieceBbox(ai, aj))
                    iniscore = kikenscore
                    vicflg = 0
                    atcflg = 0
                    Stp(0) = PieceBbox(ai, aj)
                    bi = 0
                    ' Depth 1: for each of the 12 PieceAbox slots (bi 0 to 3, bj 0 to 2),
                    ' first_contact supplies up to two landing points, so each depth can branch up
                    ' to 24 ways. The five deeper levels repeat this pattern with the c, d, e, f
                    ' and g loops.
                    Do
                        bj = 0
                        Do
                            ' Reset all six depth scores when a new depth-1 target is tried;
                            ' kougekiten(d) holds the score of the step made at depth d.
                            kougekiten(1) = 0
                            kougekiten(2) = 0
                            kougekiten(3) = 0
                            kougekiten(4) = 0
                            kougekiten(5) = 0
                            kougekiten(6) = 0
                            ' Clear Stp(1..13) before a new depth-1 target. Depth d writes its
                            ' landing point to Stp(2d-1) and its target point to Stp(2d), so each
                            ' deeper level clears only from its own first index: 3, 5, 7, 9 and
                            ' 11.
                            yi = 1
                            Do
                                Stp(yi) = 50
                                yi = yi + 1
                            Loop Until yi > 13
                            ' p is the Stp index of the target point at this depth (2 here, then
                            ' 4, 6, 8, 10 and 12). The results of first_contact are read straight
                            ' after the call from ptbh(0..1), atcflg and PH.
                            p = 2
                            first_contact(PieceBbox(ai, aj), PieceAbox(bi, bj), p)
                            ' Copy the two landing candidates into this depth's own array, because
                            ' ptbh is overwritten by every deeper first_contact call.
                            ptbb(0) = ptbh(0)
                            ptbb(1) = ptbh(1)
                            ' atcflg is also overwritten by deeper calls, so this depth's flag is
                            ' kept in a local before the bk loop, whose second pass still needs
                            ' it.
                            Dim atc1 As Integer = atcflg
                            bk = 0
                            Do
                                ' A branch is followed only when first_contact allowed an attack
                                ' and this landing candidate is a real point; otherwise the chain
                                ' so far is handed to final_jump.
                                If atc1 = 1 And ptbb(bk) < 50 Then
                                    kougekiten(1) = 0
                                    If ptbb(bk) < 50 Then
                                        Stp(1) = ptbb(bk)
                                        Stp(2) = PieceAbox(bi, bj)
                                        ' PB keeps the piece code PH reported for this target
                                        ' because PH is overwritten deeper down; it is copied back
                                        ' into PH before the matching returnA_B.
                                        PB = PH
                                        ' Apply the step. moveB_A reports the new slot values in
                                        ' PPB and PPA, which are stored back in the boxes so the
                                        ' deeper levels search from the changed position.
                                        moveB_A(PieceBbox(ai, aj), PieceAbox(bi, bj), PH)
                                        PieceBbox(ai, aj) = PPB
                                        PieceAbox(bi, bj) = PPA
                                        ' Refresh Knokori and Kzennokori, the two counts the step
                                        ' score below is built from.
                                        countnokori(1)
                                        countzennokori(1)
                                        ' A target with piece code 8, or a Kzennokori below 2,
                                        ' scores a fixed 200000; otherwise the score grows as both
                                        ' counts fall. Example at Level 1 (hscore 50) with Knokori
                                        ' 4 and Kzennokori 9: 50 * 6 * 6 = 1800; at Level 2 the
                                        ' same counts give 30 * 6 * 6 = 1080.
                                        If PB = 8 Or Kzennokori < 2 Then
                                            kougekiten(1) = 200000
                                        Else
                                            kougekiten(1) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                        End If
                                        ci = 0
                                        Do
                                            cj = 0
                                            Do
                                                yi = 3
                                                Do
                                                    Stp(yi) = 50
                                                    yi = yi + 1
                                                Loop Until yi > 13
                                                ' Depth 2 repeats the depth-1 pattern with p = 4,
                                                ' filling Stp(3) and Stp(4).
                                                p = 4
                                                first_contact(PieceBbox(ai, aj), PieceAbox(ci, cj), p)
                                                ptbc(0) = ptbh(0)
                                                ptbc(1) = ptbh(1)
                                                Dim atc2 As Integer = atcflg
                                                PC = PH
                                                ' At Level 1, when PA equals this turn's seigenkoma,
                                                ' depth 2 is closed, so the search ends after one
                                                ' step for that piece.
                                                If PA = seigenkoma And Level = 1 Then
                                                    atc2 = 0
                                                End If
                                                ck = 0
                                                Do
                                                    ' The new landing point must differ from Stp(1), the
                                                    ' landing point used one level up; each deeper level
                                                    ' applies the same rule against its parent's landing
                                                    ' point.
                                                    If atc2 = 1 And ptbc(ck) < 50 And ptbc(ck) <> Stp(1) Then
                                                        kougekiten(2) = 0
                                                        If ptbc(ck) < 50 And ptbc(ck) <> Stp(1) Then
                                                            Stp(3) = ptbc(ck)
                                                            Stp(4) = PieceAbox(ci, cj)
                                                            PC = PH
                                                            moveB_A(PieceBbox(ai, aj), PieceAbox(ci, cj), PH)
                                                            PieceBbox(ai, aj) = PPB
                                                            PieceAbox(ci, cj) = PPA
                                                            countnokori(1)
                                                            countzennokori(1)
                                                            ' Same scoring rule as depth 1, now keyed on PC, the
                                                            ' piece code of the second target.
                                                            If PC = 8 Or Kzennokori < 2 Then
                                                                kougekiten(2) = 200000
                                                            Else
                                                                kougekiten(2) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                                            End If
                                                            di = 0
                                                            Do
                                                                dj = 0
                                                                Do
                                                                    yi = 5
                                                                    Do
                                                                        Stp(yi) = 50
                                                                        yi = yi + 1
                                                                    Loop Until yi > 13
                                                                    ' Depth 3 uses p = 6 and fills Stp(5) and Stp(6).
                                                                    p = 6
                                                                    first_contact(PieceBbox(ai, aj), PieceAbox(di, dj), p)
                                                                    ptbd(0) = ptbh(0)
                                                                    ptbd(1) = ptbh(1)
                                                                    Dim atc3 As Integer = atcflg
                                                                    PD = PH
                                                                    ' And binds tighter than Or, so this reads Level = 1
                                                                    ' Or (seigenkoma = PA And Level = 2). Depth 3 is
                                                                    ' never searched at Level 1, and at Level 2 it is
                                                                    ' searched only when PA differs from seigenkoma, so
                                                                    ' Level 1 chains are at most two steps long.
                                                                    If Level = 1 Or seigenkoma = PA And Level = 2 Then
                                                                        atc3 = 0
                                                                    End If
                                                                    dk = 0
                                                                    Do
                                                                        If atc3 = 1 And ptbd(dk) < 50 And ptbd(dk) <> Stp(3) Then
                                                                            kougekiten(3) = 0
                                                                            If ptbd(dk) < 50 And ptbd(dk) <> Stp(3) Then
                                                                                Stp(5) = ptbd(dk)
                                                                                Stp(6) = PieceAbox(di, dj)
                                                                                PD = PH
                                                                                moveB_A(PieceBbox(ai, aj), PieceAbox(di, dj), PH)
                                                                                PieceBbox(ai, aj) = PPB
                                                                                PieceAbox(di, dj) = PPA
                                                                                countnokori(1)
                                                                                countzennokori(1)
                                                                                If PD = 8 Or Kzennokori < 2 Then
                                                                                    kougekiten(3) = 200000
                                                                                Else
                                                                                    kougekiten(3) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                                                                End If
                                                                                ei = 0
                                                                                Do
                                                                                    ej = 0
                                                                                    Do
                                                                                        yi = 7
                                                                                        Do
                                                                                            Stp(yi) = 50
                                                                                            yi = yi + 1
                                                                                        Loop Until yi > 13
                                                                                        ' Depth 4 uses p = 8 and fills Stp(7) and Stp(8); no
                                                                                        ' Level check closes this depth.
                                                                                        p = 8
                                                                                        first_contact(PieceBbox(ai, aj), PieceAbox(ei, ej), p)
                                                                                        ptbe(0) = ptbh(0)
                                                                                        ptbe(1) = ptbh(1)
                                                                                        Dim atc4 As Integer = atcflg
                                                                                        PE = PH
                                                                                        ek = 0
                                                                                        Do
                                                                                            If atc4 = 1 And ptbe(ek) < 50 And ptbe(ek) <> Stp(5) Then
                                                                                                kougekiten(4) = 0
                                                                                                If ptbe(ek) < 50 And ptbe(ek) <> Stp(5) Then
                                                                                                    Stp(7) = ptbe(ek)
                                                                                                    Stp(8) = PieceAbox(ei, ej)
                                                                                                    PE = PH
                                                                                                    moveB_A(PieceBbox(ai, aj), PieceAbox(ei, ej), PH)
                                                                                                    PieceBbox(ai, aj) = PPB
                                                                                                    PieceAbox(ei, ej) = PPA
                                                                                                    countnokori(1)
                                                                                                    countzennokori(1)
                                                                                                    If PE = 8 Or Kzennokori < 2 Then
                                                                                                        kougekiten(4) = 200000
                                                                                                    Else
                                                                                                        kougekiten(4) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                                                                                    End If
                                                                                                    fi = 0
                                                                                                    Do
                                                                                                        fj = 0
                                                                                                        Do
                                                                                                            yi = 9
                                                                                                            Do
                                                                                                                Stp(yi) = 50
                                                                                                                yi = yi + 1
                                                                                                            Loop Until yi > 13
                                                                                                            ' Depth 5 uses p = 10 and fills Stp(9) and Stp(10).
                                                                                                            p = 10
                                                                                                            first_contact(PieceBbox(ai, aj), PieceAbox(fi, fj), p)
                                                                                                            ptbf(0) = ptbh(0)
                                                                                                            ptbf(1) = ptbh(1)
                                                                                                            Dim atc5 As Integer = atcflg
                                                                                                            PF = PH
                                                                                                            ' Level 2 never searches depth 5, so its chains stop
                                                                                                            ' at four steps; only Level 3 can reach depth 6.
                                                                                                            If Level = 2 Then
                                                                                                                atc5 = 0
                                                                                                            End If
                                                                                                            fk = 0
                                                                                                            Do
                                                                                                                If atc5 = 1 And ptbf(fk) < 50 And ptbf(fk) <> Stp(7) Then
                                                                                                                    kougekiten(5) = 0
                                                                                                                    If ptbf(fk) < 50 And ptbf(fk) <> Stp(7) Then
                                                                                                                        Stp(9) = ptbf(fk)
                                                                                                                        Stp(10) = PieceAbox(fi, fj)
                                                                                                                        PF = PH
                                                                                                                        moveB_A(PieceBbox(ai, aj), PieceAbox(fi, fj), PH)
                                                                                                                        PieceBbox(ai, aj) = PPB
                                                                                                                        PieceAbox(fi, fj) = PPA
                                                                                                                        countnokori(1)
                                                                                                                        countzennokori(1)
                                                                                                                        If PF = 8 Or Kzennokori < 2 Then
                                                                                                                            kougekiten(5) = 200000
                                                                                                                        Else
                                                                                                                            kougekiten(5) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                                                                                                        End If
                                                                                                                        gi = 0
                                                                                                                        Do
                                                                                                                            gj = 0
                                                                                                                            Do
                                                                                                                                yi = 11
                                                                                                                                Do
                                                                                                                                    Stp(yi) = 50
                                                                                                                                    yi = yi + 1
                                                                                                                                Loop Until yi > 13
                                                                                                                                ' Depth 6 is the last level; it uses p = 12 and
                                                                                                                                ' fills Stp(11) and Stp(12).
                                                                                                                                p = 12
                                                                                                                                first_contact(PieceBbox(ai, aj), PieceAbox(gi, gj), p)
                                                                                                                                ptbg(0) = ptbh(0)
                                                                                                                                ptbg(1) = ptbh(1)
                                                                                                                                Dim atc6 As Integer = atcflg
                                                                                                                                PG = PH
                                                                                                                                gk = 0
                                                                                                                                Do
                                                                                                                                    If atc6 = 1 And ptbg(gk) < 50 And ptbg(gk) <> Stp(9) Then
                                                                                                                                        kougekiten(6) = 0
                                                                                                                                        If ptbg(gk) < 50 And ptbg(gk) <> Stp(9) Then
                                                                                                                                            Stp(11) = ptbg(gk)
                                                                                                                                            Stp(12) = PieceAbox(gi, gj)
                                                                                                                                            PG = PH
                                                                                                                                            moveB_A(PieceBbox(ai, aj), PieceAbox(gi, gj), PH)
                                                                                                                                            PieceBbox(ai, aj) = PPB
                                                                                                                                            PieceAbox(gi, gj) = PPA
                                                                                                                                            countnokori(1)
                                                                                                                                            countzennokori(1)
                                                                                                                                            If PG = 8 Or Kzennokori < 2 Then
                                                                                                                                                kougekiten(6) = 200000
                                                                                                                                            Else
                                                                                                                                                kougekiten(6) = hscore * (10 - Knokori) * (15 - Kzennokori)
                                                                                                                                            End If

                                                                                                                                            ' A six-step chain is complete. final_jump gets p =
                                                                                                                                            ' 12, the Stp index of its last target point, and
                                                                                                                                            ' the step is undone at once because there is no
                                                                                                                                            ' deeper level.
                                                                                                                                            p = 12
                                                                                                                                            final_jump(p)
                                                                                                                                            p = 12
                                                                                                                                            returnA_B(PieceBbox(ai, aj), PieceAbox(gi, gj), PH, p)
                                                                                                                                            PieceBbox(ai, aj) = PPB
                                                                                                                                            PieceAbox(gi, gj) = PPA
                                                                                                                                        End If
                                                                                                                                    Else
                                                                                                                                        ' No further step exists from this depth-6
                                                                                                                                        ' candidate, so the five-step chain ending at
                                                                                                                                        ' Stp(10) goes to final_jump. This branch runs for
                                                                                                                                        ' every failing (gi, gj, gk) combination, so the
                                                                                                                                        ' same chain can be passed up to 24 times.
                                                                                                                                        p = 10
                                                                                                                                        final_jump(p)
                                                                                                                                    End If
                                                                                                                                    gk = gk + 1
                                                                                                                                Loop Until gk > 1
                                                                                                                                gj = gj + 1
                                                                                                                            Loop Until gj > 2
                                                                                                                            gi = gi + 1
                                                                                                                        Loop Until gi > 3
                                                                                                                        ' Restore PH to this depth's piece code, which the
                                                                                                                        ' depth-6 calls overwrote, before undoing the
                                                                                                                        ' depth-5 step with the same p used to apply it.
                                                                                                                        PH = PF
                                                                                                                        p = 10
                                                                                                                        returnA_B(PieceBbox(ai, aj), PieceAbox(fi, fj), PH, p)
                                                                                                                        PieceBbox(ai, aj) = PPB
                                                                                                                        PieceAbox(fi, fj) = PPA
                                                                                                                    End If
                                                                                                                Else
                                                                                                                    ' Same fallback one level up: the four-step chain
                                                                                                                    ' ending at Stp(8) is handed to final_jump.
                                                                                                                    p = 8
                                                                                                                    final_jump(p)
                                                                                                                End If
                                                                                                                fk = fk + 1
                                                                                                            Loop Until fk > 1
                                                                                                            fj = fj + 1
                                                                                                        Loop Until fj > 2
                                                                                                        fi = fi + 1
                                                                                                    Loop Until fi > 3
                                                                                                    ' Each undo mirrors its moveB_A: the same mover and
                                                                                                    ' target slots, PH restored from the saved code, and
                                                                                                    ' the same p. Steps are undone in reverse depth
                                                                                                    ' order.
                                                                                                    PH = PE
                                                                                                    p = 8
                                                                                                    returnA_B(PieceBbox(ai, aj), PieceAbox(ei, ej), PH, p)
                                                                                                    PieceBbox(ai, aj) = PPB
                                                                                                    PieceAbox(ei, ej) = PPA
                                                                                                End If
                                                                                            Else
                                                                                                ' Fallback at depth 4: the three-step chain ending
                                                                                                ' at Stp(6) goes to final_jump.
                                                                                                p = 6
                                                                                                final_jump(p)
                                                                                            End If
                                                                                            ek = ek + 1
                                                                                        Loop Until ek > 1
                                                                                        ej = ej + 1
                                                                                    Loop Until ej > 2
                                                                                    ei = ei + 1
                                                                                Loop Until ei > 3
                                                                                PH = PD
                                                                                p = 6
                                                                                returnA_B(PieceBbox(ai, aj), PieceAbox(di, dj), PH, p)
                                                                                PieceBbox(ai, aj) = PPB
                                                                                PieceAbox(di, dj) = PPA
                                                                            End If
                                                                        Else
                                                                            ' Fallback at depth 3: the two-step chain ending at
                                                                            ' Stp(4) goes to final_jump.
                                                                            p = 4
                                                                            final_jump(p)
                                                                        End If
                                                                        dk = dk + 1
                                                                    Loop Until dk > 1
                                                                    dj = dj + 1
                                                                Loop Until dj > 2
                                                                di = di + 1
                                                            Loop Until di > 3
                                                            PH = PC
                                                            p = 4
                                                            returnA_B(PieceBbox(ai, aj), PieceAbox(ci, cj), PH, p)
                                                            PieceBbox(ai, aj) = PPB
                                                            PieceAbox(ci, cj) = PPA
                                                        End If
                                                    Else
                                                        ' Fallback at depth 2: the one-step chain ending at
                                                        ' Stp(2) goes to final_jump.
                                                        p = 2
                                                        final_jump(p)
                                                    End If
                                                    ck = ck + 1
                                                Loop Until ck > 1
                                                cj = cj + 1
                                            Loop Until cj > 2
                                            ci = ci + 1
                                        Loop Until ci > 3
                                        ' The depth-1 step is undone last, after every deeper step
                                        ' has been undone, before the next bi, bj target is tried.
                                        PH = PB
                                        p = 2
                                        returnA_B(PieceBbox(ai, aj), PieceAbox(bi, bj), PH, p)
                                        PieceBbox(ai, aj) = PPB
                                        PieceAbox(bi, bj) = PPA
                                    End If
                                Else
                                    ' With no attack at depth 1, p = 0 hands over a chain that
                                    ' holds only the start point Stp(0).
                                    p = 0
                                    final_jump(p)
                                End If
                                bk = bk + 1
                            Loop Until bk > 1
                            bj = bj + 1
                        Loop Until bj > 2
                        bi = bi + 1

                    Loop Until bi > 3
                End If

                ' At Level 1, aj jumps from 1 to 2 here and then to 3 below, which ends the aj
                ' loop, so PieceBbox(ai, 2) is never tried.
                If Level = 1 And aj = 1 Then
                    aj = 2
                End If

                aj = aj + 1
            Loop Until aj > 2
            ai = ai + 1
        Loop Until ai > 3
        RichTextBox3.Visible = False
        ' Diagnostic line listing all 14 Tej entries and the score fields after the search.
        TextBox2.Text = "Tej," + CStr(Tej(0)) + "," + CStr(Tej(1)) + "," + CStr(Tej(2)) + "," + CStr(Tej(3)) + "," + CStr(Tej(4)) + "," + CStr(Tej(5)) + "," + CStr(Tej(6)) + "," + CStr(Tej(7)) + "," + CStr(Tej(8)) + "," + CStr(Tej(9)) + "," + CStr(Tej(10)) + "," + CStr(Tej(11)) + "," + CStr(Tej(12)) + "," + CStr(Tej(13)) + " maxscore= " + CStr(maxscore) + " iniscore=" + CStr(iniscore) + " final=" + CStr(finalscore)
        make_Table()
        ' Reload the saved board before playing, because the search may have left KindA changed;
        ' the play stages below then edit KindA one point at a time.
        ym = 0
        Do
            KindA(ym) = KindC(ym)
            ym = ym + 1
        Loop Until ym > 24
        make_Table()
        ' tobi counts how many Tej entries hold real points. Zero means the search produced no
        ' move, which is reported as a win for the player (Awin = 1) and blocks every play stage
        ' below.
        tobi = 0
        yn = 0
        Do
            If Tej(yn) < 50 Then
                tobi = tobi + 1
            End If
            yn = yn + 1
        Loop Until yn > 13
        If tobi = 0 Then
            Awin = 1
            Select Case lang
                Case 1
                    RichTextBox1.Text = "PCは身動きできませんあなたの勝ちです "
                Case 2
                    RichTextBox1.Text = "You freezed your opponent. You won!"
            End Select
            RichTextBox1.Visible = True
            ' The freeze message stays up for a second before make_white runs.
            sleep(1000)
            make_white()
        End If

        ' sb1 is 50 when the chosen move takes nothing (Tej(2) empty) and 0 otherwise; it feeds
        ' the draw counter near the end.
        If Tej(2) = 50 Then
            sb1 = 50
        Else
            sb1 = 0
        End If

        ' w is the pause in milliseconds after each played step, and st counts the played steps.
        w = 800
        st = 0
        ' Tej(0) is the start point: highlight it and empty it in KindA, because the piece leaves
        ' it.
        If Tej(0) < 50 Then
            sound(12)
            sleep(50)
            select_PieceB(Tej(0))
            KindA(Tej(0)) = 0
            st = st + 1
        End If

        sleep(w)
        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(1) < 50 Then
                ' When exactly two Tej entries are set, the first step is drawn directly here. The
                ' piece bitmap is chosen by PA (11, 12, 13 or 18), its white background is made
                ' transparent, and it is drawn onto PBox(Tej(1)) before KindA(Tej(1)) receives PA.
                ' Otherwise first_step performs the first step.
                If tobi = 2 Then
                    Dim ggg As System.Drawing.Graphics = PBox(Tej(1)).CreateGraphics
                    Dim bmp As System.Drawing.Bitmap
                    Select Case PA
                        Case 11
                            bmp = New System.Drawing.Bitmap(PictB1.Image)
                        Case 12
                            bmp = New System.Drawing.Bitmap(PictB4.Image)
                        Case 13
                            bmp = New System.Drawing.Bitmap(PictB7.Image)
                        Case 18
                            bmp = New System.Drawing.Bitmap(PictB10.Image)
                    End Select

                    bmp.MakeTransparent(System.Drawing.Color.White)
                    ggg.DrawImage(bmp, 0, 0, PBox(Tej(1)).Width, PBox(Tej(1)).Height)
                    ' Both the drawing surface and the bitmap copy are disposed as soon as the
                    ' drawing is done.
                    ggg.Dispose()
                    bmp.Dispose()
                    Tou(st + 2) = n
                    PBox(Tou(st - 1 + 2)).Image = PBw(Tou(st - 1 + 2)).Image
                    PBox(n).Image = PBg(n).Image
                    st = st + 1
                    KindA(Tej(1)) = PA
                    paint_white()
                    DrawBoard()
                    sound(16)
                    sleep(w)
                Else
                    first_step(Tej(1))
                    KindA(Tej(1)) = PA
                    st = st + 1
                    sound(16)
                    sleep(w)
                End If
            End If
        End If

        ' From here Tej is played in pairs: an even entry is the point whose piece is taken, and
        ' the next odd entry is where the moving piece lands. Each stage runs only while no result
        ' flag is set, so play stops right after the stage that sets Bwin.
        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(2) < 50 Then
                ' PB takes the code of the piece being taken, so the later PB = 8 test refers to
                ' the most recently taken piece; the point just left and the taken point are both
                ' emptied in KindA.
                PB = KindA(Tej(2))
                Bcatch_piece(Tej(2))
                st = st + 1
                KindA(Tej(1)) = 0
                KindA(Tej(2)) = 0
                sound(19)
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(3) < 50 Then
                ' Land on Tej(3), place PA there and recount both sides. Taking a piece with code
                ' 8, or leaving Anokori at 1, ends the game with Bwin = 1.
                jumpB(Tej(3))
                st = st + 1
                KindA(Tej(3)) = PA
                get_pieceB()
                paint_white()
                DrawBoard()
                countzennokori(1)
                Anokori = Kzennokori
                countzennokori(11)
                Bnokori = Kzennokori
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sound(16)
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(4) < 50 Then
                ' The taken code is copied into PB as well, so the win test after the next landing
                ' sees this piece.
                PC = KindA(Tej(4))
                PB = PC
                Bcatch_piece(Tej(4))
                st = st + 1
                KindA(Tej(3)) = 0
                KindA(Tej(4)) = 0
                sound(24)
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(5) < 50 Then
                jumpB(Tej(5))
                st = st + 1
                KindA(Tej(5)) = PA
                get_pieceB()
                paint_white()
                DrawBoard()
                countzennokori(1)
                Anokori = Kzennokori
                countzennokori(11)
                Bnokori = Kzennokori
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sound(26)
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(6) < 50 Then
                PD = KindA(Tej(6))
                PB = PD
                Bcatch_piece(Tej(6))
                sound(24)
                st = st + 1
                KindA(Tej(5)) = 0
                KindA(Tej(6)) = 0
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(7) < 50 Then
                jumpB(Tej(7))
                st = st + 1
                KindA(Tej(7)) = PA
                get_pieceB()
                paint_white()
                DrawBoard()
                sound(19)
                countzennokori(1)
                Anokori = Kzennokori
                countzennokori(11)
                Bnokori = Kzennokori
                ' This stage also calls ChkResult before its own Bwin test, as the Tej(11) and
                ' Tej(13) stages do.
                ChkResult()
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(8) < 50 Then
                PE = KindA(Tej(8))
                PB = PE
                sound(17)
                Bcatch_piece(Tej(8))
                st = st + 1
                KindA(Tej(7)) = 0
                KindA(Tej(8)) = 0
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(9) < 50 Then
                jumpB(Tej(9))
                st = st + 1
                KindA(Tej(9)) = PA
                sound(16)
                get_pieceB()
                paint_white()
                DrawBoard()
                countzennokori(1)
                Anokori = Kzennokori
                countzennokori(11)
                Bnokori = Kzennokori
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(10) < 50 Then
                PF = KindA(Tej(10))
                PB = PF
                sound(16)
                Bcatch_piece(Tej(10))
                st = st + 1
                KindA(Tej(9)) = 0
                KindA(Tej(10)) = 0
                sleep(w)
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(11) < 50 Then
                jumpB(Tej(11))
                st = st + 1
                KindA(Tej(11)) = PA
                get_pieceB()
                paint_white()
                DrawBoard()
                sound(16)
                countzennokori(1)
                Anokori = Kzennokori
                countzennokori(11)
                Bnokori = Kzennokori
                ChkResult()
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sleep(w)
            End If
        End If

        ' The nested Ifs test the same three flags as the other stages.
        If Awin = 0 Then
            If Bwin = 0 And Cdrw = 0 Then
                If Tej(12) < 50 Then
                    PG = KindA(Tej(12))
                    PB = PG
                    sound(12)
                    Bcatch_piece(Tej(12))
                    st = st + 1
                    KindA(Tej(11)) = 0
                    KindA(Tej(12)) = 0
                    sleep(w)
                End If
            End If
        End If

        If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
            If Tej(13) < 50 Then
                jumpB(Tej(13))
                st = st + 1
                KindA(Tej(13)) = PA
                get_pieceB()
                paint_white()
                DrawBoard()
                sound(16)
                countzennokori(1)
                Anokori = Kzennokori
                ' Bnokori for this last landing comes from countzennokori(13), and a sound plays
                ' after the final pause.
                countzennokori(13)
                Bnokori = Kzennokori
                ChkResult()
                If PB = 8 Or Anokori = 1 Then
                    Bwin = 1
                End If
                sleep(w)
                sound(12)
            End If
        End If
        ' Shift the no-capture history so that sb2..sb7 hold this turn's sb1 and the five values
        ' before it. sb0 adds sb1 on top, so it reaches its maximum of 350 (2 * 50 + 5 * 50) only
        ' when this move and the previous five all took nothing.
        sb7 = sb6
        sb6 = sb5
        sb5 = sb4
        sb4 = sb3
        sb3 = sb2
        sb2 = sb1
        sb0 = sb1 + sb2 + sb3 + sb4 + sb5 + sb6 + sb7
        ' A draw is declared only when the sum is exactly 700, for instance when sa0 and sb0 are
        ' both 350.
        If sa0 + sb0 = 700 Then
            Cdrw = 1
        End If
        ' After ChkResult, a set Bwin gets the win message and make_black, while a draw gets only
        ' its message.
        ChkResult()
        If Bwin = 1 Then
            Select Case lang
                Case 1
                    RichTextBox1.Text = "PCの勝ちです"
                Case 2
                    RichTextBox1.Text = "　PC won!"
            End Select
            RichTextBox1.Visible = True
            sleep(1000)
            make_black()
        ElseIf Cdrw = 1 Then
            Select Case lang
                Case 1
                    RichTextBox1.Text = "引き分けです"
                Case 2
                    RichTextBox1.Text = " DRAW!!!"
            End Select
            RichTextBox1.Visible = True
            sleep(1000)
        End If
        ' End of turn: BtnFix1 is recoloured, Flag2 is set to 1 and the step counter is cleared
        ' for the next turn.
        BtnFix1.BackColor = Color.PaleTurquoise
        Flag2 = 1
        st = 0
    End Sub

    ''' <summary>
    ''' Plays two short chords with notes offset from u: first u+12, u+16 and u+19, then u+16, u+19
    ''' and u+24, each held for about 30 ms. For u = 12 that is 24, 28, 31 and then 28, 31, 36.
    ''' Nothing plays when Checksound is unchecked.
    ''' </summary>
    Private Sub sound(ByVal u As Integer)
        Dim t As Integer = 30
        If Checksound.Checked = True Then
            midi_on(u + 12)
            midi_on(u + 16)
            midi_on(u + 19)
            sleep(t)
            midi_off(u + 12)
            midi_off(u + 16)
            midi_off(u + 19)
            midi_on(u + 16)
            midi_on(u + 19)
            midi_on(u + 24)
            sleep(t)
            midi_off(u + 16)
            midi_off(u + 19)
            midi_off(u + 24)
        End If
    End Sub

    ''' <summary>
    ''' PB here is the parameter, not the form field of the same name. The first empty point that
    ''' neighbours both PB and PieceAbox(0, 0) becomes Stp(1). ptB2 is looked at only when ptB1 is
    ''' 50, so an occupied ptB1 leaves Stp(1) unchanged.
    ''' </summary>
    Private Sub check_Acrown(ByVal PB As Integer)
        chkTonari(PB, PieceAbox(0, 0))

        If ptB1 < 50 Then
            If KindA(ptB1) = 0 Then
                Stp(1) = ptB1
            End If
        ElseIf ptB2 < 50 Then
            If KindA(ptB2) = 0 Then
                Stp(1) = ptB2
            End If
        End If
        ' Continue only when PieceAbox(0, 0) has at least two empty neighbours and Stp(1) holds a
        ' real point, which may be one set before this call; zero keeps its old value if
        ' PieceAbox(0, 0) is 50.
        zero_check(PieceAbox(0, 0))
        If zero > 1 Then
            If Stp(1) < 50 Then
                Stp(2) = PieceAbox(0, 0)
                score = 2000
                zero_Satellite(PieceAbox(0, 0))
                ' Among the twelve Nopiecepoint entries read after zero_Satellite, every real one
                ' greater than Stp(1) overwrites Stp(3), so the last such entry in index order
                ' wins. Example: entries 7, 15 and 20 with Stp(1) = 10 leave Stp(3) = 20.
                For u = 0 To 11
                    If Nopiecepoint(u) < 50 Then
                        If Nopiecepoint(u) - Stp(1) > 0 Then
                            Stp(3) = Nopiecepoint(u)
                        End If
                    End If
                Next u
            End If
        End If
    End Sub

    ''' <summary>
    ''' Waits at least n milliseconds by polling GetTickCount, calling Application.DoEvents on each
    ''' pass so the window repaints and handles input while it waits. The loop spins, so the thread
    ''' stays busy for the whole wait, and any clicks made during it are processed before the caller
    ''' continues.
    ''' </summary>
    Private Sub sleep(ByVal n As Integer)
        Dim t As Integer = GetTickCount()
        Do While GetTickCount() <= t + n
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Finds the points that neighbour both pointB and pointA. With a neighbour count of 3, entries
    ''' 2, 3 and 4 are compared. The first shared neighbour goes to ptB1 and every later one to
    ''' ptB2, so with three shared neighbours ptB2 ends as the last one. na and sa get the KindA
    ''' values of those points, and ta counts how many of them are empty (0, 1 or 2).
    ''' </summary>
    Private Sub chkTonari(ByVal pointB As Integer, ByVal pointA As Integer)
        ptB1 = 50
        ptB2 = 50
        ta = 0
        ' If either side is the empty marker 50, ptB1 and ptB2 stay 50 and ta stays 0, while na
        ' and sa keep their previous values.
        If pointB = 50 Or pointA = 50 Then
            Exit Sub
        End If
        For m = 2 To 1 + intNextpoint(pointB, 1)
            For n = 2 To 1 + intNextpoint(pointA, 1)
                If intNextpoint(pointB, m) = intNextpoint(pointA, n) Then
                    If ptB1 = 50 Then
                        ptB1 = intNextpoint(pointB, m)
                    Else
                        ptB2 = intNextpoint(pointB, m)
                    End If
                End If
            Next
        Next m
        If ptB1 < 50 Then
            na = KindA(ptB1)
        End If
        If ptB2 < 50 Then
            sa = KindA(ptB2)
        End If

        If ptB1 < 50 Then
            If na = 0 Then
                ta = ta + 1
            End If
        End If
        If ptB2 < 50 Then
            If sa = 0 Then
                ta = ta + 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the neighbours of n whose KindA is 0 and stores the count in zero. For n of 50 or
    ''' more nothing runs, and zero keeps the value from the previous call.
    ''' </summary>
    Private Sub zero_check(ByVal n As Integer)
        If n < 50 Then
            zerocount = 0
            For m = 2 To 1 + intNextpoint(n, 1)
                If KindA(intNextpoint(n, m)) = 0 Then
                    zerocount = zerocount + 1
                End If
            Next m
            zero = zerocount
        End If
    End Sub

    ''' <summary>
    ''' Works from the ptB1 and ptB2 left by the last chkTonari call. zeroBA ends as 1 if only ptB1
    ''' is empty, 2 if ptB2 is empty (also when both are), and 0 if neither is empty or neither is a
    ''' real point.
    ''' </summary>
    Private Sub zeroBA_chk()
        zeroBA = 0
        If ptB1 < 50 Then
            na = KindA(ptB1)
        End If
        If ptB2 < 50 Then
            sa = KindA(ptB2)
        End If
        If ptB1 < 50 Then
            If KindA(ptB1) = 0 Then
                zeroBA = 1
            End If
        End If
        If ptB2 < 50 Then
            If KindA(ptB2) = 0 Then
                zeroBA = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets sbs to 1 when A appears among intNextpoint(B, 2) to intNextpoint(B, 9), and to 0
    ''' otherwise; all eight entries are read whatever count entry 1 holds. A match multiplies zoro
    ''' by 0, so a single match is enough: if entry 4 equals A, zoro becomes 10 * 0 = 0.
    ''' </summary>
    Private Sub Sbys_check(ByVal B As Integer, ByVal A As Integer)

        sbs = 0
        Dim zoro As Integer = 10
        For j = 2 To 9
            If intNextpoint(B, j) - A = 0 Then
                zoro = zoro * (intNextpoint(B, j) - A)
            End If
        Next j
        If zoro = 0 Then
            sbs = 1
        End If
    End Sub

    ''' <summary>
    ''' Copies A's neighbours into satellite at the same indices, 2 to 1 + count; entries past the
    ''' count keep whatever they held before.
    ''' </summary>
    Private Sub Satellite_table(ByVal A As Integer)
        For i = 2 To 1 + intNextpoint(A, 1)
            satellite(i) = intNextpoint(A, i)
        Next
    End Sub

End Class
