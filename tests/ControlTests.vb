Imports System.IO

''' <summary>
''' Retry, the level and arrangement choices, the language buttons and the menus.
''' </summary>
Public Class ControlTests
    <Fact>
    Sub RetryPutsBackTheStartingLayoutAfterThePcHasMoved()
        Using f = GameTests.StartedForm()
            ' ToArray takes a copy, because Board hands back the form's own array, which the moves
            ' below change in place.
            Dim start = Board(f).ToArray()
            ' Square 17 always holds a player's piece after 開始, and 12 is always empty.
            ClickSquares(f, 17, 12)
            ' Pressing 確定 after the player's move makes the PC answer, so the board now differs
            ' from the copy.
            MouseDown(f.BtnFix1)
            Assert.NotEqual(start, Board(f))
            ' Button4 is the もう一度! button, labelled Retry! in English.
            f.Button4.PerformClick()
            Assert.Equal(start, Board(f))
            ' Retry must also set Flag2 back to 1, not only the squares.
            Assert.Equal(1, Field(f, "Flag2"))
            ' The same move again is a move, not a frozen player.
            ClickSquares(f, 17, 12)
            MouseDown(f.BtnFix1)
            ' This message would show if the player were frozen, so its absence proves the
            ' replayed move counted.
            Assert.NotEqual("身動きできませんあなたの負けです", f.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub TheLevelChosenIsTheNextGames()
        Using f = NewForm()
            ' The level is taken from the radio buttons when 開始 is pressed.
            f.RadioButton3.Checked = True
            MouseDown(f.btnSTART)
            Assert.Equal(3, Field(f, "Level"))
        End Using
    End Sub

    <Fact>
    Sub ManualArrangementAlternatesWithThePcsPlacementsAndThenPlayStarts()
        Using f = NewForm()
            f.RadioButton4.Checked = True
            MouseDown(f.btnSTART)
            ' Counts the PicB0 to PicB9 tray boxes that still show an image, that is, the PC's
            ' pieces not yet placed.
            Dim pcTray = Function() Enumerable.Range(0, 10).Count(Function(i) DirectCast(f.Controls("PicB" & i), PictureBox).Image IsNot Nothing)
            Assert.Equal(10, pcTray())
            Click(f.PicA0)
            ' Square 0 is kept for the PC, so the piece stays in hand.
            ClickSquares(f, 0)
            Assert.NotNull(f.PictBox1.Image)
            Assert.Equal(0, Field(f, "Tj"))
            ClickSquares(f, 24)
            Assert.Null(f.PictBox1.Image)
            ' PicA0 holds the crown, so placing it on 24 writes code 8, and the PC answers by
            ' placing two, leaving 8 in its tray.
            Assert.Equal(8, Board(f)(24))
            Assert.Equal(8, pcTray())
            ' i runs over the player's 2nd to 10th pieces, placed on 23 down to 15; the formula
            ' gives 8 for i = 1, 6 for i = 2 and 3, and 0 for i = 9.
            For i = 1 To 9
                Click(f.Controls("PicA" & i))
                ClickSquares(f, 24 - i)
                ' The PC has put two after each of the player's 1st, 3rd, 5th, 7th and 9th.
                Assert.Equal(10 - 2 * ((i + 2) \ 2), pcTray())
            Next
            Assert.Equal(0, pcTray())
            ' After arranging, rows 0 to 9 hold only PC codes above 10 and rows 15 to 24 only
            ' player codes 1 to 8.
            Assert.Equal(10, Board(f).Take(10).Count(Function(k) k > 10))
            Assert.Equal(10, Board(f).Skip(15).Count(Function(k) k > 0 And k < 9))
            Dim arranged = Board(f).ToArray()
            ' The first move of play steps the piece on 15 forward to the empty 10.
            ClickSquares(f, 15, 10)
            Assert.Equal(0, Board(f)(15))
            Assert.InRange(Board(f)(10), 1, 8)
            ' もう一度! after the PC's answer puts back all twenty arranged pieces.
            MouseDown(f.BtnFix1)
            f.Button4.PerformClick()
            Assert.Equal(arranged, Board(f))
        End Using
    End Sub

    <Fact>
    Sub EachLanguageButtonSwitchesTheLabelsAndTheMessages()
        Using f = NewForm()
            ' Button2 switches to English and Button3 back to Japanese; lang reads 1 after
            ' Japanese is chosen.
            f.Button2.PerformClick()
            Assert.Equal({"START", "Fix", "Score Clear", "Retry!"}, {f.btnSTART.Text, f.BtnFix1.Text, f.BtnFix2.Text, f.Button4.Text})
            MouseDown(f.btnSTART)
            GameTests.WinByTakingTheCrown(f)
            ' The English win message keeps its leading space.
            Assert.Equal(" You won!", f.RichTextBox1.Text)
            f.Button3.PerformClick()
            Assert.Equal({"開始", "確定", "点数消去", "もう一度!"}, {f.btnSTART.Text, f.BtnFix1.Text, f.BtnFix2.Text, f.Button4.Text})
            Assert.Equal(1, Field(f, "lang"))
        End Using
    End Sub

    <Fact>
    Sub StoringThenReadingTheRecordBringsBackTheSettingsAndTheResults()
        ' Kept outside the Using because NewForm moves to a fresh folder, and the second form must
        ' read the record the first one wrote.
        Dim folder As String
        Using f = GameTests.StartedForm()
            folder = Directory.GetCurrentDirectory()
            GameTests.WinByTakingTheCrown(f)
            f.Button2.PerformClick()
            f.RadioButton4.Checked = True
            f.RadioButton3.Checked = True
            f.Checksound.Checked = True
            ' MenuItem28 stores the record in the current folder, taking the language, the radio
            ' choices, the sound box and the win.
            f.MenuItem28.PerformClick()
        End Using
        Using f = NewForm()
            Directory.SetCurrentDirectory(folder)
            ' MenuItem27 reads it back; the first result row showing WCbox's image and Shiro equal
            ' to 1 prove the win was restored.
            f.MenuItem27.PerformClick()
            Assert.Equal("START", f.btnSTART.Text)
            Assert.True(f.RadioButton4.Checked)
            Assert.True(f.RadioButton3.Checked)
            Assert.Equal(3, Field(f, "Level"))
            Assert.True(f.Checksound.Checked)
            Assert.Same(f.WCbox.Image, f.WLpboxA1.Image)
            Assert.Equal(1, Field(f, "Shiro"))
        End Using
    End Sub

    <Fact>
    Sub EitherQuitItemClosesTheWindow()
        ' No Using here, since each quit item must dispose the form itself.
        Dim f = NewForm()
        f.MenuQuit.PerformClick()
        Assert.True(f.IsDisposed)
        Dim g = NewForm()
        g.MenuEnd.PerformClick()
        Assert.True(g.IsDisposed)
    End Sub

    <Fact>
    Sub VersionOpenShowsTheTextAndCloseHidesIt()
        Using f = NewForm()
            ' MenuItem17 and 18 open and close the Japanese version text, 19 and 20 the English
            ' one.
            f.MenuItem17.PerformClick()
            Assert.True(f.RichTexthelp.Visible)
            Assert.StartsWith("バージョン　1.00", f.RichTexthelp.Text)
            f.MenuItem18.PerformClick()
            Assert.False(f.RichTexthelp.Visible)
            f.MenuItem19.PerformClick()
            Assert.True(f.RichTexthelp.Visible)
            Assert.StartsWith("Version　1.00", f.RichTexthelp.Text)
            f.MenuItem20.PerformClick()
            Assert.False(f.RichTexthelp.Visible)
        End Using
    End Sub

    <Fact>
    Sub HelpOpenShowsTheShippedFileAndCloseHidesIt()
        Using f = NewForm()
            ' The help files are read from the current folder, so it is set to the test output
            ' folder where they are shipped.
            Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            For Each menu In {(f.MenuItem21, f.MenuItem22, "将踏陣ヘルプ2.txt"), (f.MenuItem23, f.MenuItem24, "rockpapshelp2.txt")}
                menu.Item1.PerformClick()
                Assert.True(f.RichTexthelp.Visible)
                Dim shipped = File.ReadAllLines(menu.Item3)
                ' The shown text starts with a space and ends every line with a line feed;
                ' carriage returns are removed so either line ending passes.
                Assert.Equal(" " & String.Join(vbLf, shipped) & vbLf, f.RichTexthelp.Text.Replace(vbCr, ""))
                menu.Item2.PerformClick()
                Assert.False(f.RichTexthelp.Visible)
            Next
        End Using
    End Sub
End Class
