''' <summary>
''' 確定 ends the player's turn and the PC answers; the round's result goes to the result rows.
''' </summary>
Public Class TurnTests
    ''' <summary>
    ''' Collects the indices of the 25 board squares whose value is above 10, so the 18, 11, 12 and
    ''' 13 laid out on squares 0 to 3 count as four pieces.
    ''' </summary>
    Private Shared Function PcSquares(f As Form1) As Integer()
        Return Enumerable.Range(0, 25).Where(Function(i) Board(f)(i) > 10).ToArray()
    End Function

    <Fact>
    Sub ThePcAnswersAndEndingATurnWithoutMovingLosesTheRoundAsFrozen()
        Using f = GameTests.StartedForm()
            ' No PC piece can reach a player's piece this turn.
            LayOut(f, 0, 18, 1, 11, 2, 12, 3, 13, 21, 3, 22, 2, 23, 1, 24, 8)
            ClickSquares(f, 21, 16)
            MouseDown(f.BtnFix1)
            ' After the move from 21 to 16, the first 確定 press lets the PC answer: it keeps four
            ' pieces, but they no longer sit exactly on 0 to 3.
            Assert.Equal(4, PcSquares(f).Length)
            Assert.NotEqual({0, 1, 2, 3}, PcSquares(f))
            ' Flag2 is 1 and Bwin still 0 after the PC's answer, so the loss is only decided by
            ' the next press.
            Assert.Equal(1, Field(f, "Flag2"))
            Assert.Equal(0, Field(f, "Bwin"))
            ' A second 確定 with no move in between gives Bwin 1 and fills round 1's boxes, with
            ' BCbox on the A row and WCbox on the B row.
            MouseDown(f.BtnFix1)
            Assert.Equal(1, Field(f, "Bwin"))
            Assert.Equal("身動きできませんあなたの負けです", f.RichTextBox1.Text)
            Assert.Same(f.BCbox.Image, f.WLpboxA1.Image)
            Assert.Same(f.WCbox.Image, f.WLpboxB1.Image)
        End Using
    End Sub

    <Fact>
    Sub AClickOnThePlayersTrayAfterThePcHasAnsweredLeavesTheBoardPlayable()
        Using f = GameTests.StartedForm()
            LayOut(f, 0, 18, 1, 11, 2, 12, 3, 13, 21, 3, 22, 2, 23, 1, 24, 8)
            ClickSquares(f, 21, 16)
            MouseDown(f.BtnFix1)
            ' The click on PicA0 must not block play: 22 to 17 still goes through, leaving 22 at 0
            ' and 17 at 2.
            Click(f.PicA0)
            ClickSquares(f, 22, 17)
            Assert.Equal({0, 2}, {Board(f)(22), Board(f)(17)})
        End Using
    End Sub

    <Fact>
    Sub ThePcTakesThePlayersCrownAndWins()
        Using f = GameTests.StartedForm()
            ' 11 on 10 steps to 15, takes the crown on 20 and jumps on to 16 or 21.
            LayOut(f, 10, 11, 0, 18, 1, 12, 2, 13, 23, 1, 24, 2, 20, 8)
            MouseDown(f.BtnFix1)
            Assert.DoesNotContain(8, Board(f))
            Assert.Equal(1, Field(f, "Bwin"))
            Assert.Equal("PCの勝ちです", f.RichTextBox1.Text)
            Assert.Same(f.BCbox.Image, f.WLpboxA1.Image)
            Assert.Same(f.PictA10.Image, f.PicB0.Image)
        End Using
    End Sub

    <Fact>
    Sub APcThatCannotMoveLosesTheRound()
        Using f = GameTests.StartedForm()
            ' The player's crown is on 24, while player pieces on 1, 5 and 6 surround the PC's
            ' single 18 on square 0.
            LayOut(f, 0, 18, 1, 1, 5, 2, 6, 3, 24, 8)
            MouseDown(f.BtnFix1)
            Assert.Equal(1, Field(f, "Awin"))
            Assert.Same(f.WCbox.Image, f.WLpboxA1.Image)
        End Using
    End Sub

    <Fact>
    Sub AfterFifteenRoundsTheRankAppearsAndScoreClearEmptiesTheRows()
        ' A record of fourteen rounds won at level 2, as 記録を残す writes it.
        Dim record = {"20", "47", "12", "False", "25"}.Concat(Enumerable.Range(0, 15).Select(Function(i) CStr(If(i < 14, 1, 0) + i)))
        Using f = NewForm()
            IO.File.WriteAllLines("iniscore2.txt", record)
            ' Reading the written file back marks A14 with WCbox, while RichTextBox2 stays hidden.
            f.MenuItem14.PerformClick()
            Assert.Same(f.WCbox.Image, f.WLpboxA14.Image)
            Assert.False(f.RichTextBox2.Visible)
            MouseDown(f.btnSTART)
            GameTests.WinByTakingTheCrown(f)
            ' The fifteenth win fills A15 and shows the 15勝0敗 summary with its rank.
            Assert.Same(f.WCbox.Image, f.WLpboxA15.Image)
            Assert.True(f.RichTextBox2.Visible)
            Assert.Contains("あなたの成績は15勝0敗です。", f.RichTextBox2.Text)
            Assert.Contains("強い!!あなたは大関級の実力です。", f.RichTextBox2.Text)
            ' BtnFix2 hides the rank box and clears the images of both rows, checked here at A1
            ' and B15.
            MouseDown(f.BtnFix2)
            Assert.False(f.RichTextBox2.Visible)
            Assert.Null(f.WLpboxA1.Image)
            Assert.Null(f.WLpboxB15.Image)
        End Using
    End Sub
End Class
