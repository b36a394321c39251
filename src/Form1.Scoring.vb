' Draws the pieces of a 25-square board onto picture boxes and scores candidate moves for the side
' whose piece codes are 11–13 and 18 against the side using 1–3 and 8. KindA holds one code per
' square, with 0 checked as an empty square, and PieceAbox and PieceBbox hold square indices in
' which 50 marks a removed or absent entry. The scoring subs share form-level fields: chkTonari,
' zero_check and Sbys_check leave ptB1, ptB2, zero, sbs and ta behind, and the next condition
' reads them at once, so the call order matters. final_jump moves the piece to each next square in
' KindA for a trial, scores it with kikendo, BCrown_sfchk and kougekido, keeps the best path in
' Tej and maxscore, then puts the board back.
Option Explicit
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '動く
    Private Sub jump(ByVal n As Integer)
        ' Runs only when the target square is empty: it draws the moving piece straight onto
        ' PBox(n), records n in Tou(st) and resets the three squares recorded before it to their
        ' PBw image. PBox(n) is set to its PBg image in every case.
        If KindA(n) = 0 Then
            Dim g As Graphics = PBox(n).CreateGraphics()
            Dim pi As Bitmap
            ' Koma = 1 picks the PictAA templates and any other value picks PictA. PA codes 1, 2,
            ' 3 and 8 map to templates 1, 4, 7 and 10.
            If Koma = 1 Then
                Select Case PA
                    Case 1
                        pi = New Bitmap(PictAA1.Image)
                    Case 2
                        pi = New Bitmap(PictAA4.Image)
                    Case 3
                        pi = New Bitmap(PictAA7.Image)
                    Case 8
                        pi = New Bitmap(PictAA10.Image)
                    Case 4, 5, 6, 7
                End Select
            Else
                Select Case PA
                    Case 1
                        pi = New Bitmap(PictA1.Image)
                    Case 2
                        pi = New Bitmap(PictA4.Image)
                    Case 3
                        pi = New Bitmap(PictA7.Image)
                    Case 8
                        pi = New Bitmap(PictA10.Image)
                End Select
            End If
            ' MakeTransparent(Color.White) lets the white template pixels show through. DrawImage
            ' then stretches the template to the size of the box.
            pi.MakeTransparent(Color.White)
            g.DrawImage(pi, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()

            ' Tou(st - 3) through Tou(st - 1) are read next, so st has to be at least 3 here for
            ' those indices to exist.
            Tou(st) = n
            PBox(Tou(st - 3)).Image = PBw(Tou(st - 3)).Image
            PBox(Tou(st - 2)).Image = PBw(Tou(st - 2)).Image
            PBox(Tou(st - 1)).Image = PBw(Tou(st - 1)).Image
        End If
        PBox(n).Image = PBg(n).Image
    End Sub

    '動かない
    Private Sub Drawpiece(ByVal n As Integer)
        ' Draws the piece in place without adding anything to Tou. The square held in Tou(1) is
        ' whitened before drawing and the one in Tou(0) after it.
        Dim g As Graphics = PBox(n).CreateGraphics()
        Dim pi As Bitmap
        PBox(Tou(1)).Image = PBw(Tou(1)).Image
        ' Refresh repaints the box from its Image, which wipes anything drawn earlier through
        ' CreateGraphics before the new piece goes on.
        PBox(n).Refresh()
        If Koma = 1 Then
            Select Case PA
                Case 1
                    pi = New Bitmap(PictAA1.Image)
                Case 2
                    pi = New Bitmap(PictAA4.Image)
                Case 3
                    pi = New Bitmap(PictAA7.Image)
                Case 8
                    pi = New Bitmap(PictAA10.Image)
                Case 4, 5, 6, 7
            End Select
        Else
            Select Case PA
                Case 1
                    pi = New Bitmap(PictA1.Image)
                Case 2
                    pi = New Bitmap(PictA4.Image)
                Case 3
                    pi = New Bitmap(PictA7.Image)
                Case 8
                    pi = New Bitmap(PictA10.Image)
            End Select
        End If
        pi.MakeTransparent(Color.White)
        g.DrawImage(pi, 0, 0, PBox(n).Width, PBox(n).Height)
        g.Dispose()
        PBox(Tou(0)).Image = PBw(Tou(0)).Image
    End Sub

    '動く
    Private Sub jumpB(ByVal n As Integer)
        ' Works the same way as jump for codes 11, 12, 13 and 18, using the PictBB or PictB
        ' templates. Afterwards only the single square recorded before it in Tou is reset to
        ' white.
        If KindA(n) = 0 Then
            Dim g As Graphics = PBox(n).CreateGraphics()
            Dim pi As Bitmap
            If Koma = 1 Then
                Select Case PA
                    Case 11
                        pi = New Bitmap(PictBB1.Image)
                    Case 12
                        pi = New Bitmap(PictBB4.Image)
                    Case 13
                        pi = New Bitmap(PictBB7.Image)
                    Case 18
                        pi = New Bitmap(PictBB10.Image)
                    Case 14, 15, 16, 17
                End Select
            Else
                Select Case PA
                    Case 11
                        pi = New Bitmap(PictB1.Image)
                    Case 12
                        pi = New Bitmap(PictB4.Image)
                    Case 13
                        pi = New Bitmap(PictB7.Image)
                    Case 18
                        pi = New Bitmap(PictB10.Image)
                End Select
            End If
            pi.MakeTransparent(Color.White)
            g.DrawImage(pi, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()

            Tou(st) = n
            PBox(Tou(st - 1)).Image = PBw(Tou(st - 1)).Image
        End If
        PBox(n).Image = PBg(n).Image
    End Sub

    Private Sub paint_white()
        ' Indices 0–24 cover every square on the board, so each box gets back its PBw image.
        For i = 0 To 24
            PBox(i).Image = PBw(i).Image
        Next
    End Sub

    Private Sub DrawBoard()
        ' For each square, Refresh clears the earlier GDI drawing, and then the template for
        ' KindA(i) is drawn. Code 0 uses PictA0 whatever Koma is.
        For i = 0 To 24
            PBox(i).Refresh()

            Dim g As Graphics = PBox(i).CreateGraphics()
            Dim pi As Bitmap
            If Koma = 1 Then
                Select Case KindA(i)
                    Case 0
                        pi = New Bitmap(PictA0.Image)
                    Case 1
                        pi = New Bitmap(PictAA1.Image)
                    Case 2
                        pi = New Bitmap(PictAA4.Image)
                    Case 3
                        pi = New Bitmap(PictAA7.Image)
                    Case 8
                        pi = New Bitmap(PictAA10.Image)
                    Case 11
                        pi = New Bitmap(PictBB1.Image)
                    Case 12
                        pi = New Bitmap(PictBB4.Image)
                    Case 13
                        pi = New Bitmap(PictBB7.Image)
                    Case 18
                        pi = New Bitmap(PictBB10.Image)
                    Case 4, 5, 6, 7, 9, 10, 14, 15, 16, 17
                End Select
            Else
                Select Case KindA(i)
                    Case 0
                        pi = New Bitmap(PictA0.Image)
                    Case 1
                        pi = New Bitmap(PictA1.Image)
                    Case 2
                        pi = New Bitmap(PictA4.Image)
                    Case 3
                        pi = New Bitmap(PictA7.Image)
                    Case 8
                        pi = New Bitmap(PictA10.Image)
                    Case 11
                        pi = New Bitmap(PictB1.Image)
                    Case 12
                        pi = New Bitmap(PictB4.Image)
                    Case 13
                        pi = New Bitmap(PictB7.Image)
                    Case 18
                        pi = New Bitmap(PictB10.Image)
                End Select
            End If

            pi.MakeTransparent(Color.White)
            g.DrawImage(pi, 0, 0, PBox(i).Width, PBox(i).Height)
            g.Dispose()
            ' The bitmap is disposed on each pass, so the 25 template copies do not pile up.
            pi.Dispose()
        Next i
    End Sub

    Private Sub BCrown_sfchk(ByVal PieceB As Integer) '王手=1 王手=2　ついでに攻撃
        ' Resets kikenflg, ta and CrownBscore first, so a call whose guard fails leaves them all
        ' at 0. The Sbys_check call uses the form-level xi and xj to choose the PieceAbox entry.
        kikenflg = 0
        ta = 0
        CrownBscore = 0
        If PieceBbox(0, 0) < 50 And PieceB < 50 Then
            chkTonari(PieceB, PieceBbox(0, 0))
            zero_check(PieceBbox(0, 0))
            Sbys_check(PieceBbox(0, 0), PieceAbox(xi, xj))
            ' In VB, And binds tighter than Or, so this reads as (zero > 1 And ta > 0) Or (zero =
            ' 1 And ta > 0 And sbs = 1). That case scores -6000 and sets kikenflg to 2. With zero
            ' = 1, ta > 0 and sbs not 1, the score is only -100.
            If zero > 1 And ta > 0 Or zero = 1 And ta > 0 And sbs = 1 Then
                kikenflg = 2
                CrownBscore = -6000
            Else
                If zero = 1 And ta > 0 And Not sbs = 1 Then
                    CrownBscore = -100
                Else
                    CrownBscore = 0
                End If
            End If
        End If
    End Sub

    Private Sub BCrown_attack(ByVal PieceB As Integer) '王手=1 王手=2　ついでに攻撃
        ' Checks every one of the 12 PieceAbox slots. c is never reset between slots, so it counts
        ' the empty ptB1 and ptB2 squares over all slots so far. kariscore is overwritten on each
        ' live slot, which leaves the last live slot in charge of the result. Knokori and
        ' Kzennokori are not recounted here and keep their values from the last count calls.
        Dim i, j, c As Integer
        c = 0
        kariscore = 0
        If PieceBbox(0, 0) < 50 Then
            For i = 0 To 3
                For j = 0 To 2
                    If PieceAbox(i, j) < 50 Then
                        chkTonari(PieceB, PieceAbox(i, j))
                        If ptB1 < 50 Then
                            If KindA(ptB1) = 0 Then c = c + 1
                        End If
                        If ptB2 < 50 Then
                            If KindA(ptB2) = 0 Then c = c + 1
                        End If
                        zero_check(PieceAbox(i, j))
                        ' Slot (0, 0) sets kougeki to 3 and gives +2000 when hit. Any other slot
                        ' sets kougeki to 1 and a penalty. For example, Knokori = 2 and Kzennokori
                        ' = 5 give -20 × 2 × 5 = -200.
                        If i = 0 And j = 0 Then
                            If zero > 1 And c > 0 Then
                                kougeki = 3
                                kariscore = 2000
                            Else
                                kariscore = 0
                            End If
                        Else
                            kougeki = 1
                            If zero > 1 And c > 0 Then
                                kariscore = -20 * (4 - Knokori) * (10 - Kzennokori)
                            Else
                                kariscore = 0
                            End If
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    Private Sub Bhirakoma_sfchk(ByVal PieceB As Integer)
        Dim c, i, j As Integer
        Dim kind As Integer = KindA(PieceB)
        c = 0
        hirascore = 0
        If PieceB < 50 Then
            ' (kind Mod 3) + 1 maps 11 to row 3, 12 to row 1 and 13 to row 2. This is the same
            ' pairing compBA uses: 11 with 3, 12 with 1, 13 with 2.
            j = ((kind + 0) Mod 3) + 1
            For i = 0 To 2
                If PieceAbox(j, i) < 50 Then
                    chkTonari(PieceB, PieceAbox(j, i))
                    If ptB1 < 50 Then
                        If KindA(ptB1) = 0 Then c = c + 1
                    End If
                    If ptB2 < 50 Then
                        If KindA(ptB2) = 0 Then c = c + 1
                    End If
                    zero_check(PieceB)
                    countnokori(KindA(PieceB))
                    countzennokori(11)
                    ' Each live slot overwrites hirascore. For example, Knokori = 1 and Kzennokori
                    ' = 6 give -20 × 3 × 4 = -240 when zero > 1, or half of that, -120, when zero
                    ' = 1. countzennokori(11) counts codes 11, 12 and 13.
                    If zero > 1 And c > 0 Then
                        hirascore = -20 * (4 - Knokori) * (10 - Kzennokori)
                    Else
                        If zero = 1 And c > 0 Then
                            hirascore = -10 * (4 - Knokori) * (10 - Kzennokori)
                        Else
                            hirascore = 0
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub Acrown_atcchk(ByVal PieceB As Integer)
        ' Adds 1 to ta for each of ptB1 and ptB2 that is a live empty square next to PieceB and
        ' PieceAbox(0, 0). kougeki becomes 1 when zero > 1.
        kougeki = 0
        ta = 0
        kariscore = 0
        karimaxscore = 0
        chkTonari(PieceB, PieceAbox(0, 0))
        If ptB1 < 50 Then
            If KindA(ptB1) = 0 Then ta = ta + 1
        End If
        If ptB2 < 50 Then
            If KindA(ptB2) = 0 Then ta = ta + 1
        End If
        zero_check(PieceAbox(0, 0))
        If zero > 1 Then kougeki = 1
    End Sub

    Private Sub Acrown_get(ByVal PieceB As Integer)
    End Sub

    Private Sub hirakoma_get(ByVal PieceB As Integer)
    End Sub

    Private Sub kikendo(ByVal PieceB As Integer)
        Dim q, c, zflg, bou As Integer
        Dim i, j As Integer
        ' Level sets the weights: level 1 uses zflg = 50 and bou = 50, levels 2 and 3 use 150 and
        ' 30. Any other Level leaves both at 0, which makes every penalty below zero.
        c = KindA(PieceB)
        Select Case Level
            Case 1
                zflg = 50
                bou = 50
            Case 2
                zflg = 150
                bou = 30
            Case 3
                zflg = 150
                bou = 30
        End Select

        ' All four outputs start at 0, and nothing is computed when PieceB is 50. final_jump then
        ' reads kikenscore and kikenflg.
        kikenflg = 0
        crownscore = 0
        hirascore = 0
        kikenscore = 0
        '王将を取らせたくない駒の危険度チェク
        '斜め1　平行1 の危険度チェック
        If PieceB < 50 Then
            ' For any code below 15, the B slot (0, 0) is tested against all 12 A slots. Each slot
            ' that meets the condition takes 60 × zflg, which is 9000 at level 2.
            If c < 15 Then
                If PieceBbox(0, 0) < 50 Then
                    For i = 0 To 3
                        For j = 0 To 2
                            chkTonari(PieceBbox(0, 0), PieceAbox(i, j))
                            zero_check(PieceBbox(0, 0))
                            Sbys_check(PieceBbox(0, 0), PieceAbox(i, j))
                            If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                kikenflg = 2
                                crownscore = crownscore - 60 * zflg
                            End If
                        Next j
                    Next i
                End If
            End If
            ' Code 18 tests PieceB itself against every live A slot, with the same penalty of 60 ×
            ' zflg for each hit.
            If c = 18 Then
                For i = 0 To 3
                    For j = 0 To 2
                        If PieceAbox(i, j) < 50 Then
                            chkTonari(PieceB, PieceAbox(i, j))
                            zero_check(PieceB)
                            Sbys_check(PieceB, PieceAbox(i, j))
                            If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                kikenflg = 2
                                crownscore = crownscore - 60 * zflg
                            End If
                        End If
                    Next
                Next
            Else
                If c = 11 Or c = 12 Or c = 13 Then
                    ' (c - 1) Mod 3 + 1 maps 11 to row 2, 12 to row 3 and 13 to row 1. This is the
                    ' pairing compAB flags for each code: 11 with 2, 12 with 3, 13 with 1.
                    q = (c - 1) Mod 3 + 1
                    For j = 0 To 2
                        If PieceAbox(q, j) < 50 Then
                            chkTonari(PieceB, PieceAbox(q, j))
                            zero_check(PieceB)
                            countnokori(KindA(PieceB))
                            Sbys_check(PieceB, PieceAbox(q, j))
                            countzennokori(11)
                            If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                ' When Kzennokori = 1, meaning only one of codes 11–13 is left,
                                ' the penalty is heavy. At level 2 with Knokori = 1 it is 30 × 60
                                ' × 3 × 9 = 48600. When Kzennokori > 1 the factor is 4 instead of
                                ' 60, so Knokori = 2 and Kzennokori = 4 give 30 × 4 × 2 × 6 =
                                ' 1440.
                                If Kzennokori = 1 Then
                                    kikenflg = 2
                                    hirascore = hirascore - bou * 60 * (4 - Knokori) * (10 - Kzennokori)
                                Else
                                    If Kzennokori > 1 Then
                                        kikenflg = 1
                                        hirascore = hirascore - bou * 4 * (4 - Knokori) * (10 - Kzennokori)
                                        ' Above level 1, the B slot (0, 0) is also tested next to
                                        ' PieceB. Above level 2, the other live pieces in row c -
                                        ' 10 are each tested against PieceB too, at a factor of
                                        ' 30.
                                        If Level > 1 Then
                                            chkTonari(PieceB, PieceBbox(0, 0))
                                            zero_check(PieceBbox(0, 0))
                                            Sbys_check(PieceB, PieceBbox(0, 0))
                                            If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                                crownscore = crownscore - 60 * zflg
                                            End If
                                            If Level > 2 Then
                                                For mi = 0 To 2
                                                    If Not PieceAbox(c - 10, mi) = PieceB And PieceAbox(c - 10, mi) < 50 Then
                                                        chkTonari(PieceAbox(c - 10, mi), PieceB)
                                                        zero_check(PieceAbox(c - 10, mi))
                                                        countnokori(KindA(PieceAbox(c - 10, mi)))
                                                        Sbys_check(PieceAbox(c - 10, mi), PieceB)
                                                        countzennokori(11)
                                                        If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                                            hirascore = hirascore - 30 * bou * (4 - Knokori) * (10 - Kzennokori)
                                                        End If
                                                    End If
                                                Next
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next j
                    ' After the row loop, PieceB is also tested against the A slot (0, 0). A
                    ' single zero with ta > 0 and sbs = 0 still costs bou × (4 - Knokori) × (10 -
                    ' Kzennokori).
                    If PieceAbox(0, 0) < 50 Then
                        chkTonari(PieceB, PieceAbox(0, 0))
                        zero_check(PieceB)
                        countnokori(KindA(PieceB))
                        countzennokori(11)
                        Sbys_check(PieceB, PieceAbox(0, 0))
                        If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                            If Kzennokori = 1 Then
                                kikenflg = 2
                                hirascore = hirascore - bou * 60 * (4 - Knokori) * (10 - Kzennokori)
                            Else
                                If Kzennokori > 1 Then
                                    kikenflg = 1
                                    hirascore = hirascore - bou * 4 * (4 - Knokori) * (10 - Kzennokori)
                                End If
                            End If
                        Else
                            If zero = 1 And ta > 0 And sbs = 0 Then
                                hirascore = hirascore - bou * (4 - Knokori) * (10 - Kzennokori)
                            End If
                        End If
                    End If
                End If
            End If
            ' This line runs for any live PieceB, so kikenscore is 0 when no branch above applied.
            kikenscore = crownscore + hirascore
        End If
    End Sub

    Private Sub kougekido(ByVal PieceB As Integer)
        ' Scores how well PieceB can attack the live A slots. The result goes to kenseiten as mcs
        ' plus a bonus for being close to PieceAbox(0, 0). Local variables start at 0 on each
        ' call. Once stpfl is set to 1, every later slot is skipped.
        kougeki = 0
        winflg = 0
        Dim c, bo, kou As Integer
        Dim mj As Integer
        c = KindA(PieceB)

        karistep = 50
        Select Case Level
            Case 1
                mj = 300
                bo = 30
            Case 2
                mj = 100
                bo = 10
            Case 3
                mj = 100
                bo = 10
        End Select

        aite = 0
        If c < 18 Then
            ' aite picks the one row that codes 11–13 score against: 11 gives 3, 12 gives 1 and 13
            ' gives 2. For code 18, aite stays 0, and that code is handled in its own branch.
            aite = ((c + 0) Mod 3) + 1
        End If
        Dim mcs, mpt, zf, pbj, stpfl As Integer
        For i As Integer = 0 To 3
            For j As Integer = 0 To 2
                ta = 0
                If PieceAbox(i, j) < 50 And stpfl = 0 Then
                    chkTonari(PieceB, PieceAbox(i, j))
                    zero_check(PieceAbox(i, j))
                    countnokori(KindA(PieceAbox(i, j)))
                    countzennokori(1)
                    Sbys_check(PieceB, PieceAbox(i, j))
                    ' A hit on row 0 sets mcs to 20 × mj, which is 6000 at level 1 and 2000
                    ' otherwise, and stops the scan. A miss on row 0 resets mcs, kou, stpfl and
                    ' the recorded position.
                    If i = 0 Then
                        If zero > 1 And ta > 0 Then
                            kou = 1
                            stpfl = 1
                            mcs = 20 * mj
                            mpt = PieceAbox(i, j)
                            pbj = i
                            zf = j
                        Else
                            If zero > 0 And ta > 0 And sbs = 1 Then
                                kou = 1
                                stpfl = 1
                                mcs = 20 * mj
                                mpt = PieceAbox(i, j)
                                pbj = i
                                zf = j
                            Else
                                mcs = 0
                                kou = 0
                                stpfl = 0
                                pbj = 50
                                zf = 50
                            End If
                        End If
                    Else
                        If c = 18 Then
                            If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                kou = 1
                                If Kzennokori = 1 Then
                                    ' With Option Strict off, True converts to -1, and 1 And -1
                                    ' gives 1, so stpfl becomes 1 and the scan stops after this
                                    ' slot.
                                    stpfl = 1 And (kou = 1)
                                    ' For example, bo = 10, Knokori = 1 and Kzennokori = 2 add 10
                                    ' × 2 × 4 × 10 = 800. Later hits on other slots keep adding to
                                    ' mcs.
                                    mcs += bo * 2 * (5 - Knokori) * (12 - Kzennokori)
                                Else
                                    kou = 1
                                    stpfl = 0
                                    mcs += bo * 1 * (5 - Knokori) * (12 - Kzennokori)
                                End If
                                mpt = PieceAbox(i, j)
                                pbj = i
                                zf = j
                            End If
                        Else
                            If i = aite Then
                                If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then
                                    kou = 1
                                    mcs = mcs + bo * (5 - Knokori) * (12 - Kzennokori)
                                    pbj = i
                                    zf = j
                                Else
                                    kou = 0
                                    mpt = 50
                                    pbj = 50
                                    zf = 50
                                End If
                                If Level > 1 Then
                                    ' Square indices are treated as a 5 × 5 grid, with \ 5 giving
                                    ' the row and Mod 5 the column. For example, squares 7 and 17
                                    ' are two rows apart in the same column, which adds (25 - 4) ×
                                    ' 2 + 2 × (25 - 0) = 92.
                                    mcs = mcs + (25 - (PieceAbox(i, j) \ 5 - PieceB \ 5) ^ 2) * 2 + (2 * (25 - (PieceAbox(i, j) Mod 5 - PieceB Mod 5) ^ 2))
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
        If KindA(PieceB) = 18 Then
            ' Code 18 doubles the closeness bonus. With the A crown slot on square 12 and PieceB
            ' on 17, the bonus is (20 - 1) + (20 - 0) = 39, or 78 for code 18.
            kenseiten = mcs + (20 - (PieceAbox(0, 0) \ 5 - PieceB \ 5) ^ 2) * 2 + (2 * (20 - (PieceAbox(0, 0) Mod 5 - PieceB Mod 5) ^ 2))
        Else
            kenseiten = mcs + (20 - (PieceAbox(0, 0) \ 5 - PieceB \ 5) ^ 2) * 1 + (1 * (20 - (PieceAbox(0, 0) Mod 5 - PieceB Mod 5) ^ 2))
        End If
    End Sub

    Private Sub countnokori(ByVal N As Integer)
        ' Counts the squares among 0–24 that hold exactly code N and stores the count in Knokori.
        Knokori = 0
        For i As Integer = 0 To 24
            If KindA(i) = N Then Knokori = Knokori + 1
        Next i
    End Sub

    Private Sub countzennokori(ByVal N As Integer)
        ' Counts codes N, N + 1 and N + 2. N = 1 counts codes 1–3 and N = 11 counts codes 11–13,
        ' so codes 8 and 18 are never included.
        Kzennokori = 0
        For i As Integer = 0 To 24
            If KindA(i) = N Or KindA(i) = N + 1 Or KindA(i) = N + 2 Then Kzennokori = Kzennokori + 1
        Next i
    End Sub

    Private Sub ChkResult()
        ' Stores the counts of codes 1, 2 and 3 in A1, B1 and C1, and of codes 11, 12 and 13 in
        ' A2, B2 and C2. Knokori is left holding the count of 13.
        countnokori(1)
        A1 = Knokori
        countnokori(2)
        B1 = Knokori
        countnokori(3)
        C1 = Knokori
        countnokori(11)
        A2 = Knokori
        countnokori(12)
        B2 = Knokori
        countnokori(13)
        C2 = Knokori
    End Sub

    Private Sub compBA(ByVal Bpiece As Integer, ByVal Apiece As Integer)
        Dim PB, PA As Integer
        ' The local PB and PA hide the form field PA, so that field is left unchanged. Atcabl is
        ' only ever set to 1 here, so the caller has to clear it first, as first_contact does.
        ' Code 18 accepts any code below 9, which includes 0.
        PB = KindA(Bpiece)
        PA = KindA(Apiece)
        Select Case PB
            Case 11
                If PA = 3 Or PA = 8 Then Atcabl = 1
            Case 12
                If PA = 1 Or PA = 8 Then Atcabl = 1
            Case 13
                If PA = 2 Or PA = 8 Then Atcabl = 1
            Case 18
                If PA < 9 Then Atcabl = 1
        End Select
    End Sub


    Private Sub compAB(ByVal Bpiece As Integer, ByVal Apiece As Integer)
        Dim PA, PB As Integer
        ' This is the reverse table to compBA: 11 is flagged against 2 or 8, 12 against 3 or 8,
        ' and 13 against 1 or 8. atcdflg is only ever set to 1 here and never cleared.
        PB = KindA(Bpiece)
        PA = KindA(Apiece)
        Select Case PB
            Case 11
                If PA = 2 Or PA = 8 Then atcdflg = 1
            Case 12
                If PA = 3 Or PA = 8 Then atcdflg = 1
            Case 13
                If PA = 1 Or PA = 8 Then atcdflg = 1
            Case 18
                If PA < 9 Then atcdflg = 1
        End Select
    End Sub

    Private Sub BattacA(ByVal pieceB As Integer, ByVal pieceA As Integer)
        ' The three helpers must run in this order before the condition reads zero, ta and sbs.
        ' atcflg becomes 1 under the same threat test that kikendo uses.
        chkTonari(pieceB, pieceA)
        zero_check(pieceA)
        Sbys_check(pieceB, pieceA)
        atcflg = 0
        If zero > 1 And ta > 0 Or zero > 0 And ta > 0 And sbs = 1 Then atcflg = 1
    End Sub

    Private Sub first_contact(ByVal Bpiece As Integer, ByVal Apiece As Integer, ByVal p As Integer)
        ' Writes the form fields PA and PH. After compBA allows the pairing, ptbh(0) and ptbh(1)
        ' get ptB1 and ptB2 when those are live empty squares, or 50 otherwise. atcflg survives
        ' only if at least one of them is usable, because multiplying by stpflg = 0 clears it.
        atcflg = 0
        If Apiece < 50 Then
            PA = KindA(Bpiece)
            PH = KindA(Apiece)
            Atcabl = 0
            compBA(Bpiece, Apiece)
            If Atcabl = 1 Then
                atcflg = 0
                stpflg = 0
                BattacA(Bpiece, Apiece)
                If ptB1 < 50 Then
                    If KindA(ptB1) = 0 Then
                        ptbh(0) = ptB1
                    Else
                        ptbh(0) = 50
                    End If
                Else
                    ptbh(0) = 50
                End If
                If ptB2 < 50 Then
                    If KindA(ptB2) = 0 Then
                        ptbh(1) = ptB2
                    Else
                        ptbh(1) = 50
                    End If
                Else
                    ptbh(1) = 50
                End If
                If ptbh(0) < 50 Or ptbh(1) < 50 Then stpflg = 1
                atcflg = atcflg * stpflg
            End If
        End If
    End Sub

    Private Sub get_crown(ByVal Bpiece As Integer, ByVal pieceA As Integer, ByVal j As Integer)
        ' Uses the form indices ai, aj, bi and bj. The B piece's old square is cleared and the
        ' piece is moved onto the square of A entry (bi, bj). That square is recorded in Stp(j)
        ' and takes code PA, and the A entry is then marked 50. j must be at least 1 because Stp(j
        ' - 1) is written next.
        KindA(PieceBbox(ai, aj)) = 0
        PieceBbox(ai, aj) = PieceAbox(bi, bj)
        Stp(j) = PieceAbox(bi, bj)
        KindA(PieceBbox(ai, aj)) = PA
        PieceAbox(bi, bj) = 50
        midscore = 200000
        If ptB1 < 50 Then
            If KindA(ptB1) = 0 Then
                Stp(j - 1) = ptB1
            End If
        End If
        ' When both neighbours are empty, ptB2 is written second, so it is the one kept in Stp(j -
        ' 1).
        If ptB2 < 50 Then
            If KindA(ptB2) = 0 Then
                Stp(j - 1) = ptB2
            End If
        End If
        ' Candidates come from intNextpoint(Stp(j), zi) for zi from 2 up to 1 +
        ' intNextpoint(Stp(j), 1).
        For zi = 2 To (1 + intNextpoint(Stp(j), 1))
            midscore = 0
            nxtp = intNextpoint(Stp(j), zi)
            If nxtp < 50 Then
                If KindA(nxtp) = 0 Then
                    ' A candidate equal to Stp(j - 1) is not written into Stp(j + 1). Even so, the
                    ' path is still copied into Tej and winflg is set.
                    If nxtp = Stp(j - 1) Then
                    Else
                        Stp(j + 1) = nxtp
                    End If
                    ' Tej keeps entries 0 through j + 1 and fills the rest with 50 up to index 13,
                    ' so a path can hold at most 14 squares.
                    maxscore = 200000
                    For i = 0 To j + 1
                        Tej(i) = Stp(i)
                    Next
                    For i = j + 2 To 13
                        Tej(i) = 50
                    Next

                    winflg = 1
                End If
            End If
        Next

    End Sub


    Private Sub final_jump(ByVal p As Integer)
        ' Each trial writes PA into KindA at nxtp, scores that position, and then restores the
        ' board before the next candidate. For p = 0 every empty candidate is tried.
        finalscore = 0
        kakutokuten = 0
        kenseiten = 0
        If p = 0 Then
            For zi = 2 To (1 + intNextpoint(Stp(p), 1))
                midscore = 0
                kakutokuten = 0
                kikenscore = 0
                finalscore = 0
                nxtp = intNextpoint(Stp(p), zi)
                If nxtp < 50 Then
                    If KindA(nxtp) = 0 Then
                        KindA(Stp(p)) = 0
                        KindA(nxtp) = PA
                        kikendo(nxtp)
                        countzennokori(1)
                        ' countzennokori(1) counts codes 1–3. If fewer than 2 are left, or the A
                        ' slot (0, 0) is gone, the risk is ignored. Otherwise the risk is scaled
                        ' by 1 + kikenflg, so kikenscore -1440 with kikenflg 1 gives -2880.
                        If Kzennokori < 2 Or PieceAbox(0, 0) = 50 Then
                            finalscore = 0
                        Else
                            finalscore = kikenscore + (kikenscore * kikenflg)
                        End If
                        If Level = 3 And kikenflg > 0 Then
                            BCrown_sfchk(nxtp)
                            finalscore = finalscore + CrownBscore
                        End If
                        kougekido(nxtp)
                        ' kakutokuten adds kougekiten values from index 0 up to the bound p / 2.
                        ' In VB, / is floating-point division.
                        For k = 0 To p / 2
                            kakutokuten = kakutokuten + kougekiten(k)
                        Next k
                        Stp(p + 1) = nxtp
                        ' Only a score strictly above maxscore replaces the best path, so on a tie
                        ' the earlier candidate is kept.
                        midscore = kakutokuten + kenseiten + finalscore - iniscore
                        If midscore > maxscore Then
                            Stp(p + 1) = nxtp
                            maxscore = midscore
                            For i = 0 To p + 1
                                Tej(i) = Stp(i)
                            Next
                            For i = p + 2 To 13
                                Tej(i) = 50
                            Next
                        End If
                        ' Undoes the trial: nxtp is cleared, PieceBbox(ai, aj) is pointed back at
                        ' Stp(p) with code PA, and Stp(p + 1) is reset to 50.
                        KindA(nxtp) = 0
                        PieceBbox(ai, aj) = Stp(p)
                        KindA(PieceBbox(ai, aj)) = PA
                        Stp(p + 1) = 50
                    End If
                End If
            Next zi
        Else
            For zi = 2 To (1 + intNextpoint(Stp(p), 1))
                midscore = 0
                kakutokuten = 0
                kikenscore = 0
                finalscore = 0
                nxtp = intNextpoint(Stp(p), zi)
                If nxtp < 50 Then
                    ' For p > 0, the square just left, Stp(p - 1), is also excluded, so the path
                    ' never steps straight back to it.
                    If KindA(nxtp) = 0 And nxtp <> Stp(p - 1) Then
                        KindA(Stp(p)) = 0
                        KindA(nxtp) = PA
                        kikendo(nxtp)
                        countzennokori(1)
                        If Kzennokori < 2 Or PieceAbox(0, 0) = 50 Then
                            finalscore = 0
                        Else
                            finalscore = kikenscore + (kikenscore * kikenflg)
                        End If
                        If Level = 3 And kikenflg > 0 Then
                            BCrown_sfchk(nxtp)
                            finalscore = finalscore + CrownBscore
                        End If
                        kougekido(nxtp)
                        For k = 0 To p / 2
                            kakutokuten = kakutokuten + kougekiten(k)
                        Next k
                        Stp(p + 1) = nxtp
                        midscore = kakutokuten + kenseiten + finalscore - iniscore
                        If midscore > maxscore Then
                            Stp(p + 1) = nxtp
                            maxscore = midscore
                            For i = 0 To p + 1
                                Tej(i) = Stp(i)
                            Next
                            For i = p + 2 To 13
                                Tej(i) = 50
                            Next
                        End If
                        Stp(p + 1) = 50
                        KindA(nxtp) = 0
                        PieceBbox(ai, aj) = Stp(p)
                        KindA(PieceBbox(ai, aj)) = PA
                    End If
                End If
            Next zi
        End If
    End Sub

    Private Sub moveB_A(ByVal pieceB As Integer, ByVal pieceA As Integer, ByVal PH As Integer)
        ' When both squares are live, the code of pieceB moves onto pieceA's square in KindA, and
        ' the form field PA takes that code. PH is a ByVal parameter, so the code it captures
        ' stays inside this sub. PPB ends as the A square and PPA as 50, or as the unchanged
        ' inputs when either square is 50.
        If pieceB < 50 And pieceA < 50 Then
            PA = KindA(pieceB)
            KindA(pieceB) = 0
            PH = KindA(pieceA)
            pieceB = pieceA
            KindA(pieceB) = PA
            pieceA = 50
        End If
        PPB = pieceB
        PPA = pieceA
    End Sub

    Private Sub returnA_B(ByVal pieceB As Integer, ByVal pieceA As Integer, ByVal PH As Integer, ByVal p As Integer)
        ' The incoming pieceB and pieceA are overwritten before use. Stp(p - 2) gets code PA back
        ' and Stp(p) gets the passed PH, so p must be at least 2. PPB and PPA report those two
        ' squares.
        pieceB = Stp(p - 2)
        KindA(Stp(p)) = 0
        KindA(pieceB) = PA
        pieceA = Stp(p)
        KindA(pieceA) = PH
        PPB = pieceB
        PPA = pieceA
    End Sub

End Class
