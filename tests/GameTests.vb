''' <summary>
''' A new game, the player's move, the end of a turn and the record of rounds. Positions are laid
''' out on the board after 開始 has started a game; every move is then made by clicking squares.
''' Squares are numbered 0 to 24 row by row from the PC's side; codes 1, 2, 3 and 8 are the
''' player's pieces, 11, 12, 13 and 18 the PC's.
''' </summary>
Public Class GameTests
    Private Shared Function Count(board As Integer(), code As Integer) As Integer
        Return board.Count(Function(k) k = code)
    End Function

    Friend Shared Function StartedForm() As Form1
        Dim f = NewForm()
        MouseDown(f.btnSTART)
        Return f
    End Function

    ''' <summary>Lays out a position where kind 1 at 20 steps to 15 and takes the piece at 10.</summary>
    Friend Shared Sub WinByTakingTheCrown(f As Form1)
        LayOut(f, 20, 1, 24, 8, 10, 18, 0, 11, 1, 12, 2, 13)
        ClickSquares(f, 20, 15, 10, 11)
    End Sub

    <Fact>
    Sub StartLaysOutTenPiecesASideWithTheTraysEmptied()
        Using f = StartedForm()
            Dim b = Board(f)
            For Each code In {1, 2, 3, 11, 12, 13}
                Assert.Equal(3, Count(b, code))
            Next
            Assert.Equal(1, Count(b, 8))
            Assert.Equal(1, Count(b, 18))
            Assert.All(b.Take(10), Sub(k) Assert.True(k > 10))
            Assert.All(b.Skip(15), Sub(k) Assert.InRange(k, 1, 8))
            Assert.All(Enumerable.Range(0, 10), Sub(i) Assert.Null(DirectCast(f.Controls("PicA" & i), PictureBox).Image))
        End Using
    End Sub

    <Fact>
    Sub WithSoundCheckedEachClickPlaysNotes()
        Using f = StartedForm()
            f.Checksound.Checked = True
            ' Picking a piece sounds notes 36 and 48 above middle C: note on, velocity 127.
            Dim played = MidiMessages(Sub() ClickSquares(f, 17))
            Assert.Contains("status 90 data 96 127", played)
            Assert.Contains("status 90 data 108 127", played)
            ' Every message starts with a status byte, never a data byte.
            Assert.DoesNotMatch("status [0-7]", played)
            f.Checksound.Checked = False
            Assert.DoesNotContain(" 127", MidiMessages(Sub() ClickSquares(f, 12)))
        End Using
    End Sub

    <Fact>
    Sub TheInstrumentButtonSendsAProgramChangeAndBlankTextSendsProgramZero()
        Using f = NewForm()
            Assert.Contains("status C0 data 94 0", MidiMessages(Sub() Click(f.btnInst)))
            f.txtInst.Text = ""
            Assert.Contains("status C0 data 0 0", MidiMessages(Sub() Click(f.btnInst)))
        End Using
    End Sub

    <Fact>
    Sub PlayerStepsTakesAndJumpsWhileAClickAgainstTheRulesChangesNothing()
        Using f = StartedForm()
            LayOut(f, 20, 1, 24, 8, 10, 13, 4, 18, 0, 11, 1, 12)
            ClickSquares(f, 20, 12)
            Assert.Equal(1, Board(f)(20))
            Assert.Equal(0, Board(f)(12))
            ClickSquares(f, 15)
            Assert.Equal(1, Board(f)(15))
            Assert.Equal(0, Board(f)(20))
            ClickSquares(f, 10, 11)
            Assert.Equal({0, 0, 1, 0}, {Board(f)(10), Board(f)(15), Board(f)(11), Board(f)(20)})
            Assert.Same(f.PictB7.Image, f.PicA7.Image)
            Assert.Equal(0, Field(f, "Awin"))
        End Using
    End Sub

    <Fact>
    Sub TakingTheCrownWinsTheRoundAndMarksTheResultRows()
        Using f = StartedForm()
            WinByTakingTheCrown(f)
            Assert.Equal(1, Field(f, "Awin"))
            Assert.Equal("あなたの勝ちです", f.RichTextBox1.Text)
            ' The capture of the crown is recorded in the trail, as any capture is.
            Assert.Equal(10, DirectCast(Field(f, "Tou"), Integer())(2))
            Assert.Same(f.WCbox.Image, f.WLpboxA1.Image)
            Assert.Same(f.BCbox.Image, f.WLpboxB1.Image)
            Assert.Null(f.WLpboxA2.Image)
        End Using
    End Sub

    <Fact>
    Sub LeavingThePcOneOrdinaryPieceWinsTheRound()
        Using f = StartedForm()
            LayOut(f, 20, 1, 24, 8, 10, 13, 0, 11, 4, 18)
            ClickSquares(f, 20, 15, 10, 11)
            Assert.Equal(1, Field(f, "Awin"))
        End Using
    End Sub

    <Fact>
    Sub AKindTakesOnlyTheKindAfterItInTheCycle()
        Using f = StartedForm()
            ' Kind 2 on 15 may not take 12 or 13, but takes 11.
            LayOut(f, 20, 2, 24, 8, 10, 12, 11, 13, 16, 11, 4, 18, 0, 13)
            ClickSquares(f, 20, 15, 10, 11)
            Assert.Equal({12, 13, 11, 2}, {Board(f)(10), Board(f)(11), Board(f)(16), Board(f)(15)})
            ClickSquares(f, 16)
            Assert.Equal({2, 0}, {Board(f)(16), Board(f)(15)})
        End Using
    End Sub

    <Fact>
    Sub TheJumpLeavesTheTakenSquareForAnotherEmptyOneAndAPieceWithNoRoomCannotBeTaken()
        Using f = StartedForm()
            ' 13 on 10 has no empty neighbour once kind 1 stands on 15: 5 and 11 are taken.
            LayOut(f, 20, 1, 24, 8, 10, 13, 5, 11, 11, 12, 4, 18, 0, 13)
            ClickSquares(f, 20, 15, 10)
            Assert.Equal(13, Board(f)(10))
            ' Kind 2 takes 11 on 16 from 15; the jump may go neither back to 15 nor to 14, which
            ' is not next to 16.
            MouseDown(f.btnSTART)
            LayOut(f, 20, 2, 24, 8, 16, 11, 4, 18, 0, 13, 1, 12)
            ClickSquares(f, 20, 15, 16, 15, 14)
            Assert.Equal({2, 0, 0}, {Board(f)(16), Board(f)(15), Board(f)(14)})
            ClickSquares(f, 21)
            Assert.Equal({0, 2}, {Board(f)(16), Board(f)(21)})
        End Using
    End Sub

    <Fact>
    Sub ACrownTakesSixInAChainAndAMisclickDeepInTheChainChangesNothing()
        Using f = StartedForm()
            LayOut(f, 20, 8, 10, 11, 6, 12, 8, 13, 14, 11, 2, 18, 0, 12, 4, 13, 24, 12, 22, 13)
            ClickSquares(f, 20, 15, 10, 11, 6, 7, 8, 13, 14, 19)
            Assert.Equal(10, Field(f, "st"))
            Assert.Equal(8, Board(f)(19))
            ' A click far from the crown, in the fifth and sixth capture and jump states.
            For Each fifthAndSixth In {({0, 21}, 24), ({0}, 23), ({0}, 22), ({0}, 21)}
                Dim st = Field(f, "st")
                ClickSquares(f, fifthAndSixth.Item1)
                Assert.Equal(st, Field(f, "st"))
                ClickSquares(f, fifthAndSixth.Item2)
                Assert.Equal(st + 1, Field(f, "st"))
            Next
            Assert.Equal({12, 8, 0, 0}, {Board(f)(0), Board(f)(21), Board(f)(22), Board(f)(24)})
            Assert.Equal(0, Field(f, "Awin"))
        End Using
    End Sub
End Class
