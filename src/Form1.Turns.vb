' Runs the start of a game, the placing of pieces on the 25-cell board, and the confirm button
' that ends each turn in play. The start button clears scores and flags, builds the cell adjacency
' table and fills the two ten-slot trays with images; it then either lays out both sides
' automatically (narabe = 2) or leaves the player to place pieces by hand. By hand, a click on an
' A tray slot moves its image into the hand box PictBox1 and sets the piece code Tg, and a click
' on an empty board cell records Tg in KindA and advances the counter Tj. At set values of Tj the
' computer places two of its own pieces, so both sides finish with ten. Once Tj reaches 20,
' BtnFix1 confirms each move: it checks for a frozen player, shifts the snapshot history, calls
' go() and tests for a draw.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all game state for a new game and prepares the board, the trays and the layout;
    ''' display is 0 only before the first start, so the welcome text is shown once.
    ''' </summary>
    Private Sub btnSTART_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSTART.MouseDown
        Dim i, j As Integer
        Dim sl2 As Integer
        RichTextBox1.Visible = False
        RichTextBox2.Visible = False
        test = 0
        sleep(500)
        ' Tj counts placed pieces: 0 begins the layout phase, and 20 means layout is done and play
        ' has begun.
        If test = 1 Then
            Tj = 20
        Else
            Tj = 0
        End If
        ' The game-over flags and both seven-slot st histories used by the draw test in BtnFix1
        ' start at zero.
        Awin = 0
        Bwin = 0
        Cdrw = 0
        AB = 0

        st = 0

        sa0 = 0
        sa1 = 0
        sa2 = 0
        sa3 = 0
        sa4 = 0
        sa5 = 0
        sa6 = 0
        sa7 = 0

        sb0 = 0
        sb1 = 0
        sb2 = 0
        sb3 = 0
        sb4 = 0
        sb5 = 0
        sb6 = 0
        sb7 = 0


        ' WLpboxA1 is emptied by BtnFix2, so Level follows lvl only at the start of a fresh series
        ' of games.
        If WLpboxA1.Image Is Nothing Then
            Level = lvl
        End If
        ' Zero in KindA marks an empty cell; Piece_Arrange only places into such cells.
        For i = 0 To 24
            KindA(i) = 0
        Next
        For i = 0 To 24
            KindC(i) = KindA(i)
        Next
        '-----Nextpoint

        intNextpoint = New Integer(24, 9) {
            {0, 3, 1, 5, 6, 50, 50, 50, 50, 50},
            {1, 3, 0, 2, 6, 50, 50, 50, 50, 50},
            {2, 3, 1, 3, 7, 50, 50, 50, 50, 50},
            {3, 3, 2, 4, 8, 50, 50, 50, 50, 50},
            {4, 3, 3, 8, 9, 50, 50, 50, 50, 50},
            {5, 3, 0, 6, 10, 50, 50, 50, 50, 50},
            {6, 6, 0, 1, 5, 7, 11, 12, 50, 50},
            {7, 4, 2, 6, 8, 12, 50, 50, 50, 50},
            {8, 6, 3, 4, 7, 9, 12, 13, 50, 50},
            {9, 3, 4, 8, 14, 50, 50, 50, 50, 50},
            {10, 3, 5, 11, 15, 50, 50, 50, 50, 50},
            {11, 4, 6, 10, 12, 16, 50, 50, 50, 50},
            {12, 8, 6, 7, 8, 11, 13, 16, 17, 18},
            {13, 4, 8, 12, 14, 18, 50, 50, 50, 50},
            {14, 3, 9, 13, 19, 50, 50, 50, 50, 50},
            {15, 3, 10, 16, 20, 50, 50, 50, 50, 50},
            {16, 6, 11, 12, 15, 17, 20, 21, 50, 50},
            {17, 4, 12, 16, 18, 22, 50, 50, 50, 50},
            {18, 6, 12, 13, 17, 19, 23, 24, 50, 50},
            {19, 3, 14, 18, 24, 50, 50, 50, 50, 50},
            {20, 3, 15, 16, 21, 50, 50, 50, 50, 50},
            {21, 3, 16, 20, 22, 50, 50, 50, 50, 50},
            {22, 3, 17, 21, 23, 50, 50, 50, 50, 50},
            {23, 3, 18, 22, 24, 50, 50, 50, 50, 50},
            {24, 3, 18, 19, 23, 50, 50, 50, 50, 50}
        }


        ' Each intNextpoint row holds the cell index, its neighbour count and its neighbours,
        ' padded with 50; e.g. row 6 has 6 neighbours: 0, 1, 5, 7, 11, 12. The table is
        ' point-symmetric: the neighbours of cell 24-i are 24 minus those of cell i (row 18 lists
        ' 12, 13, 17, 19, 23, 24).
        For i = 0 To 24
            For j = 0 To 9
                intComppoint(i, j) = intNextpoint(i, j)
            Next
        Next
        ' The three snapshot grids start at 50, so the first freeze comparisons in BtnFix1 work
        ' against this filler and not against a real board.
        For i = 0 To 3
            For j = 0 To 2
                PieceA1box(i, j) = 50
                PieceA2box(i, j) = 50
                PieceA3box(i, j) = 50
            Next
        Next

        ' Flag2 = 1 lets a board click with an empty hand go to piece_check; BtnFix1 clears it
        ' while the computer moves.
        Flag2 = 1


        ' The arrays are indexed by tray slot, which matches each control's Tag used by the click
        ' handlers.
        PABox = New PictureBox() {PicA0, PicA1, PicA2, PicA3, PicA4, PicA5, PicA6, PicA7, PicA8, PicA9}
        PBBox = New PictureBox() {PicB0, PicB1, PicB2, PicB3, PicB4, PicB5, PicB6, PicB7, PicB8, PicB9}

        ' Koma picks one of two image sets. In each tray, slots 1–3, 4–6 and 7–9 share one image
        ' per group, and slot 0 has its own.
        If Koma = 1 Then
            For i = 1 To 3
                PABox(i).Image = PictAA1.Image
            Next
            For i = 4 To 6
                PABox(i).Image = PictAA4.Image
            Next
            For i = 7 To 9
                PABox(i).Image = PictAA7.Image
            Next
            PABox(0).Image = PictAA10.Image

            For i = 1 To 3
                PBBox(i).Image = PictBB1.Image
            Next
            For i = 4 To 6
                PBBox(i).Image = PictBB4.Image
            Next
            For i = 7 To 9
                PBBox(i).Image = PictBB7.Image
            Next
            PBBox(0).Image = PictBB10.Image
        Else

            For i = 1 To 3
                PABox(i).Image = PictA1.Image
            Next
            For i = 4 To 6
                PABox(i).Image = PictA4.Image
            Next
            For i = 7 To 9
                PABox(i).Image = PictA7.Image
            Next
            PABox(0).Image = PictA10.Image

            For i = 1 To 3
                PBBox(i).Image = PictB1.Image
            Next
            For i = 4 To 6
                PBBox(i).Image = PictB4.Image
            Next
            For i = 7 To 9
                PBBox(i).Image = PictB7.Image
            Next
            PBBox(0).Image = PictB10.Image
        End If

        '-----
        flag3 = 1
        ' flag3 = 1 allows tray picks, and an empty PictBox1 means no piece is held.
        PictBox1.Image = Nothing

        paint_white()

        If display = 0 Then

            Select Case lang
                Case 1
                    RichTextBox1.Text = ("将踏陣へようこそ!! ")
                Case 2
                    RichTextBox1.Text = (" Welcome to the RODEO BOARD!!")
            End Select

            RichTextBox1.Visible = True
            sleep(1000)
            RichTextBox1.Visible = False
        End If
        ' Automatic layout: a narabe routine fills KindA, the result is mirrored to the other half
        ' of the board, and a second routine chosen by level fills again.
        If narabe = 2 Then
            For i = 0 To 24
                PBox(i).Refresh()
            Next
            paint_white()

            If lvl = 1 Then
                Akoma_narabe()
            Else
                ckoma_narabe()
            End If
            sl2 = 10

            ' The mirror reverses the cell order and drops 10 from each nonzero code, e.g.
            ' KindA(24) = 12 becomes KindB(0) = 2, and an empty cell stays 0.
            For i = 0 To 24
                If KindA(24 - i) = 0 Then
                    KindB(i) = 0
                Else
                    KindB(i) = KindA(24 - i) - 10
                End If
            Next
            For i = 0 To 24
                KindA(i) = KindB(i)
            Next
            If lvl = 1 Then
                Akoma_narabe()
            Else
                If lvl = 2 Then
                    bkoma_narabe()
                Else
                    If lvl = 3 Then
                        ckoma_narabe()
                    End If
                End If
            End If

            ' KindD keeps the finished starting layout, as the board-click handler also does once
            ' manual layout ends.
            make_Table()
            For i = 0 To 24
                KindD(i) = KindA(i)
            Next
            DrawBoard()

            sleep(sl2)

            make_Table()
            ' Both trays are emptied because every piece is now on the board, and Tj = 20 skips
            ' the manual placement phase.
            PicA0.Image = Nothing
            PicA1.Image = Nothing
            PicA2.Image = Nothing
            PicA3.Image = Nothing
            PicA4.Image = Nothing
            PicA5.Image = Nothing
            PicA6.Image = Nothing
            PicA7.Image = Nothing
            PicA8.Image = Nothing
            PicA9.Image = Nothing
            PicB0.Image = Nothing
            PicB1.Image = Nothing
            PicB2.Image = Nothing
            PicB3.Image = Nothing
            PicB4.Image = Nothing
            PicB5.Image = Nothing
            PicB6.Image = Nothing
            PicB7.Image = Nothing
            PicB8.Image = Nothing
            PicB9.Image = Nothing
            Tj = 20
        Else
            ' Manual layout: only the level's narabe routine runs here, and the player's pieces
            ' come from tray and board clicks.
            For i = 0 To 24
                PBox(i).Refresh()
            Next
            paint_white()
            If lvl = 1 Then
                Akoma_narabe()
            Else
                If lvl = 2 Then
                    bkoma_narabe()
                Else
                    If lvl = 3 Then

                        ckoma_narabe()
                    End If
                End If
            End If
        End If

        If test = 1 Then
            For i = 0 To 24
                KindA(i) = 0
            Next
        End If

        ListBox1.Items.Add("level=")
        ListBox1.Items.Add(Level)

        display = 1

    End Sub

    ''' <summary>
    ''' Picks up one A tray piece, but only when the hand is empty and flag3 allows it; its Tag
    ''' selects the slot.
    ''' </summary>
    Private Sub PicA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
 PicA0.Click, PicA1.Click, PicA2.Click, PicA3.Click, PicA4.Click, PicA5.Click, PicA6.Click, _
 PicA7.Click, PicA8.Click, PicA9.Click

        If flag3 = 1 And PictBox1.Image Is Nothing Then
            Piece_moveA(sender.Tag)
            ' The piece code comes from the slot group: 0 → 8, 1–3 → 1, 4–6 → 2, 7–9 → 3.
            ' Piece_Arrange stores this code in KindA.
            Select Case CInt(sender.Tag)
                Case 0
                    Tg = 8
                Case 1, 2, 3
                    Tg = 1
                Case 4, 5, 6
                    Tg = 2
                Case 7
                    Tg = 3
                Case 8
                    Tg = 3
                Case 9
                    Tg = 3
            End Select
            ' flag1 = 1 means a piece is held, so the next board click places it instead of
            ' calling piece_check.
            flag1 = 1
        End If
        RichTextBox1.Visible = False
    End Sub
    ''' <summary>
    ''' A board click either places the held piece or, with an empty hand and Flag2 set, passes the
    ''' cell to piece_check.
    ''' </summary>
    Private Sub PicBox0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
PicBox0.Click, PicBox1.Click, PicBox2.Click, PicBox3.Click, PicBox4.Click, PicBox5.Click, PicBox6.Click, PicBox7.Click, _
PicBox8.Click, PicBox9.Click, PicBox10.Click, PicBox11.Click, PicBox12.Click, PicBox13.Click, PicBox14.Click, PicBox15.Click, _
PicBox16.Click, PicBox17.Click, PicBox18.Click, PicBox19.Click, PicBox20.Click, PicBox21.Click, PicBox22.Click, PicBox23.Click, PicBox24.Click

        Dim sl As Integer

        sl = 10
        If flag1 = 1 Then
            ' Placement happens only in test or manual layout mode. If the target cell is
            ' occupied, Piece_Arrange does nothing and the piece stays in hand.
            If test = 1 Or narabe = 1 Then

                Piece_Arrange(sender.Tag)
            End If
            ' The player's placements raise Tj by 1 and each computer pair by 2, so Tj runs 1→3,
            ' 5→7, 9→11, 13→15, 17→19. The player thus places 1, 2, 2, 2, 2 and finally 1 piece,
            ' ten in all.
            If Tj = 1 Then
                BtnFix1_MouseDown(sender, e)
                sleep(sl)
            ElseIf Tj = 5 Then
                BtnFix1_MouseDown(sender, e)
                sleep(sl)
            ElseIf Tj = 9 Then
                BtnFix1_MouseDown(sender, e)
                sleep(sl)
            ElseIf Tj = 13 Then
                BtnFix1_MouseDown(sender, e)
                sleep(sl)
            ElseIf Tj = 17 Then
                BtnFix1_MouseDown(sender, e)
                sleep(sl)
            ElseIf Tj = 20 And flag1 = 0 Then
                ' Piece_Arrange has just put down the player's tenth piece, so the full starting
                ' layout is saved.
                For i = 0 To 24
                    KindD(i) = KindA(i)
                Next
            End If
        Else
            If Flag2 = 1 Then
                BtnFix1.BackColor = Color.PaleGreen
                piece_check(sender.Tag)
            End If
        End If
    End Sub

    '---
    Private Sub PicB0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
PicB0.Click, PicB1.Click, PicB2.Click, PicB3.Click, PicB4.Click, PicB5.Click, PicB6.Click, PicB7.Click, _
PicB8.Click, PicB9.Click
        ' Same as the A tray but with the computer side's codes, each 10 above the matching A code
        ' (slot 0 → 18). This handler does not check whether the hand is already full.
        If flag3 = 1 Then
            Piece_moveB(sender.Tag)
            Select Case CInt(sender.Tag)
                Case 0
                    Tg = 18
                Case 1, 2, 3
                    Tg = 11
                Case 4, 5, 6
                    Tg = 12
                Case 7, 8, 9
                    Tg = 13
            End Select
            flag1 = 1
        End If
    End Sub
    ''' <summary>
    ''' Clears the 15 result boxes per side, the message boxes, the two counters and the 15 Sc
    ''' entries. Emptying WLpboxA1 lets the next start take Level from lvl again.
    ''' </summary>
    Private Sub BtnFix2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnFix2.MouseDown
        WLpboxA1.Image = Nothing
        WLpboxB1.Image = Nothing
        WLpboxA2.Image = Nothing
        WLpboxB2.Image = Nothing
        WLpboxA3.Image = Nothing
        WLpboxB3.Image = Nothing
        WLpboxA4.Image = Nothing
        WLpboxB4.Image = Nothing
        wlpboxA5.Image = Nothing
        WLpboxB5.Image = Nothing
        WLpboxA6.Image = Nothing
        WLpboxB6.Image = Nothing
        WLpboxA7.Image = Nothing
        WLpboxB7.Image = Nothing
        WLpboxA8.Image = Nothing
        WLpboxB8.Image = Nothing
        WLpboxA9.Image = Nothing
        WLpboxB9.Image = Nothing
        WLpboxA10.Image = Nothing
        WLpboxB10.Image = Nothing
        WLpboxA11.Image = Nothing
        WLpboxB11.Image = Nothing
        WLpboxA12.Image = Nothing
        WLpboxB12.Image = Nothing
        WLpboxA13.Image = Nothing
        WLpboxB13.Image = Nothing
        WLpboxA14.Image = Nothing
        WLpboxB14.Image = Nothing
        WLpboxA15.Image = Nothing
        WLpboxB15.Image = Nothing
        RichTextBox2.Visible = False
        RichTextBox1.Visible = False
        Shiro = 0
        Kuro = 0

        For i = 0 To 14
            Sc(i) = 0
        Next

    End Sub
    ''' <summary>
    ''' Moves a tray slot's image into the hand and puts PictB0's image in the slot.
    ''' </summary>
    Private Sub Piece_moveA(ByVal n As Integer)
        PictBox1.Image = PABox(n).Image
        PABox(n).Image = PictB0.Image

    End Sub
    Private Sub Piece_moveB(ByVal n As Integer)
        PictBox1.Image = PBBox(n).Image
        PBBox(n).Image = PictB0.Image

    End Sub
    ''' <summary>
    ''' Draws the held image onto an empty cell, with white made transparent so the cell shows
    ''' through, then records the code and advances Tj. An occupied cell leaves all state unchanged.
    ''' </summary>
    Private Sub Piece_Arrange(ByVal n As Integer)
        Dim g As Graphics
        Dim b As Bitmap

        If KindA(n) = 0 Then

            g = PBox(n).CreateGraphics
            b = New Bitmap(PictBox1.Image)
            b.MakeTransparent(Color.White)
            g.DrawImage(b, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()
            b.Dispose()
            PictBox1.Image = Nothing
            Tj = Tj + 1
            flag1 = 0
            ' Tg must be set by a tray click first, since it is the code written for the cell.
            KindA(n) = Tg
        End If
    End Sub
    ''' <summary>
    ''' Draws the held image onto cell n for the computer's placement. It neither writes KindA nor
    ''' changes Tj; BtnFix1 advances Tj after each call.
    ''' </summary>
    Private Sub Piece_BArrange(ByVal n As Integer)
        Dim g As Graphics
        Dim b As Bitmap
        ' And binds tighter than Or, so this draws whenever narabe is 1; the other terms only
        ' matter as a group that also requires narabe = 1.
        If narabe = 1 Or test = 1 And narabe = 1 And KindA(n) = 0 Then

            g = PBox(n).CreateGraphics
            b = New Bitmap(PictBox1.Image)
            b.MakeTransparent(Color.White)
            g.DrawImage(b, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()
            b.Dispose()
            PictBox1.Image = Nothing
            flag1 = 0
            ' make_Table runs after every computer piece so the table follows the drawn board.
            make_Table()
        End If
    End Sub
    ''' <summary>
    ''' Uses the code already stored in KindA(n) to choose a tray group (11 → slots 1–3, 12 → 4–6,
    ''' 13 → 7–9, 18 → slot 0) and moves the first slot in that group whose Image is not Nothing
    ''' into the hand.
    ''' </summary>
    Private Sub B_place(ByVal n As Integer)
        Select Case KindA(n)
            Case 11
                If PBBox(1).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(1).Image
                    PBBox(1).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(2).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(2).Image
                    PBBox(2).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(3).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(3).Image
                    PBBox(3).Image = PictB0.Image
                    GoTo p3
                End If

            Case 12
                If PBBox(4).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(4).Image
                    PBBox(4).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(5).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(5).Image
                    PBBox(5).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(6).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(6).Image
                    PBBox(6).Image = PictB0.Image
                    GoTo p3
                End If

            Case 13

                If PBBox(7).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(7).Image
                    PBBox(7).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(8).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(8).Image
                    PBBox(8).Image = PictB0.Image
                    GoTo p3
                End If
                If PBBox(9).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(9).Image
                    PBBox(9).Image = PictB0.Image
                    GoTo p3
                End If
            Case 18
                If PBBox(0).Image Is Nothing Then
                Else
                    PictBox1.Image = PBBox(0).Image
                    PBBox(0).Image = PictB0.Image
                    GoTo p3
                End If

        End Select
' Every path reaches here, after a pick or after no match, and the pause lets each computer
' placement be seen separately.
p3:
        sleep(200)
        Piece_BArrange(n)

    End Sub
    ''' <summary>
    ''' While Tj is below 19, this places the computer's next two pieces; afterwards, in play, it
    ''' confirms the player's turn and hands control to go().
    ''' </summary>
    Private Sub BtnFix1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnFix1.MouseDown
        Dim i, j As Integer
        If Tj < 19 Then
            Dim sl As Integer
            sl = 300
            ' KindC keeps a copy of the board as it was before this button acted.
            For i = 0 To 24
                KindC(i) = KindA(i)
            Next

            ' The computer fills cells 2, 1, 3, 0, 4, 5, 9, 6, 8, 7 in five pairs, so all ten of
            ' cells 0–9 are covered by Tj = 19.
            Select Case Tj
                Case 1

                    sleep(sl)
                    B_place(2)
                    Tj = Tj + 1
                    sleep(sl)
                    B_place(1)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise
                    GoTo p1

                Case 5
                    sleep(sl)
                    B_place(3)
                    Tj = Tj + 1
                    sleep(sl)
                    B_place(0)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise
                    GoTo p1

                Case 9
                    sleep(sl)
                    B_place(4)
                    Tj = Tj + 1
                    sleep(sl)
                    B_place(5)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise
                    GoTo p1

                Case 13
                    sleep(sl)
                    B_place(9)
                    Tj = Tj + 1
                    sleep(sl)
                    B_place(6)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise
                    GoTo p1

                Case 17
                    sleep(sl)
                    B_place(8)
                    Tj = Tj + 1
                    sleep(sl)
                    B_place(7)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise


            End Select
p1:

        Else


            ' Nothing happens once a win or draw is recorded, apart from st being reset below.
            If Awin = 1 Or Bwin = 1 Or Cdrw = 1 Then
            Else
                BtnFix1.BackColor = Color.LightCoral
                ' When st is 2, the pending piece pt1 is drawn and the value 50 goes into the
                ' history slot used by the draw test; any other st records 0.
                If st = 2 Then
                    Drawpiece(pt1)

                    paint_white()
                    DrawBoard()
                    sa1 = 50
                Else
                    sa1 = 0
                End If
                paint_white()
                DrawBoard()
                ' The countzennokori(11) result from the last press is kept in zennokorimae, so
                ' zennokori below is the change in that count since then.
                zennokorimae = zennokoriima
                countzennokori(11)
                zennokoriima = Kzennokori
                make_Table()
                PTfirst = 0
                PTsecd = 0
                PTthrd = 0
                ' Each PT sum adds up the cell-by-cell differences between the current grid
                ' PieceAbox and the snapshot from 1, 2 or 3 turns back; PTfirst is 0 whenever
                ' those differences cancel out.
                For i = 0 To 3
                    For j = 0 To 2
                        PTfirst = PTfirst + PieceAbox(i, j) - PieceA1box(i, j)
                        PTsecd = PTsecd + PieceAbox(i, j) - PieceA2box(i, j)
                        PTthrd = PTthrd + PieceAbox(i, j) - PieceA3box(i, j)
                    Next
                Next
                Dim zennokori As Integer
                zennokori = zennokorimae - zennokoriima

                ' If the grid sum matches the previous snapshot and the count did not change, the
                ' player is declared frozen and loses.
                If PTfirst = 0 And zennokori = 0 Then
                    Bwin = 1
                    Select Case lang
                        Case 1
                            RichTextBox1.Text = ("身動きできませんあなたの負けです")
                        Case 2
                            RichTextBox1.Text = ("You were freezed, you lost the game! ")
                    End Select
                    RichTextBox1.Visible = True
                    sleep(1000)
                End If
                If Bwin = 1 Then
                    make_black()
                Else
                    ' The snapshot history moves back one step (3 ← 2 ← 1 ← current), but only
                    ' while countzennokori(1) leaves Kzennokori below 10.
                    countzennokori(1)
                    If Kzennokori < 10 Then
                        For i = 0 To 3
                            For j = 0 To 2
                                PieceA3box(i, j) = PieceA2box(i, j)
                                PieceA2box(i, j) = PieceA1box(i, j)
                                PieceA1box(i, j) = PieceAbox(i, j)
                            Next
                        Next
                    End If
                    ' Clearing Flag2 and flag3 stops board checks and tray picks while go() plays
                    ' the computer's move.
                    Flag2 = 0
                    flag3 = 0
                    bl2 = 1
                    go()

                End If
                ' After the shift, sa2 equals sa1, so sa0 is the newest value twice plus the five
                ' before it. With all six at 50, sa0 reaches its maximum of 350.
                sa7 = sa6
                sa6 = sa5
                sa5 = sa4
                sa4 = sa3
                sa3 = sa2
                sa2 = sa1
                sa0 = sa1 + sa2 + sa3 + sa4 + sa5 + sa6 + sa7
                ' 700 is twice sa0's highest value, so a draw needs sa0 + sb0 to reach that total,
                ' with sb0 supplying at least 350.
                If sa0 + sb0 = 700 Then
                    Cdrw = 1
                    Select Case lang
                        Case 1
                            RichTextBox1.Text = ("" & vbCrLf & "引き分けです")
                        Case 2
                            RichTextBox1.Text = ("" & vbCrLf & "DRAW!!!")
                    End Select
                    RichTextBox1.Visible = True
                    sleep(1000)
                End If
            End If
            ' st is cleared after every play-phase press, so a later press records 50 only if st
            ' is set to 2 again before it.
            st = 0
        End If
    End Sub
End Class
