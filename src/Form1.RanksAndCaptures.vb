' Ends a 15-bout game with a score report and a rank title, and draws piece graphics onto the
' board's PictureBox squares during selection, capture and moves. The board state lives in shared
' arrays: KindA holds the piece kind on each square, PBox holds the square controls and PBg holds
' their background images. Kinds 1, 2, 3 and 8 use the A image set and kinds 11, 12, 13 and 18 use
' the B image set. Tou records the squares of the current move, indexed by st. PA and PB carry the
' kind of the selected piece and the kind of the target between calls. final_comments sets Koma
' from the final score, and every drawing routine reads Koma to choose between the doubled-letter
' image set (PictAA, PictBB) and the plain one (PictA, PictB).
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private nd As Integer
    ''' <summary>
    ''' Every method below takes a parameter also named n, which shadows this field inside it, so
    ''' none of the shown methods reads or writes this field.
    ''' </summary>
    Private n As Integer
    ''' <summary>
    ''' Kind of the piece that select_Piece or select_PieceB last selected; catch_piece reads it to
    ''' decide which target kinds may be taken.
    ''' </summary>
    Private PA As Integer
    ''' <summary>
    ''' Kind of the target piece accepted by catch_piece; Bcatch_piece draws whatever kind this
    ''' holds.
    ''' </summary>
    Private PB As Integer

    ''' <summary>
    ''' Result box that final_comments fills and makes visible at the end of a game.
    ''' </summary>
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox

#Region "Other"

#Region "FINAL_COMMENT"

    ''' <summary>
    ''' Runs only when Shiro and Kuro add up to 15, for example 9 wins and 6 losses. It picks a rank
    ''' message by win count and by Level, then updates Koma. The same title needs fewer wins at a
    ''' higher Level. For example, 関脇 needs 15 wins at Level 1, 13 at Level 2 and 12 at Level 3.
    ''' 前頭三枚目 needs 10, 8 and 7 wins.
    ''' </summary>
    Private Sub final_comments()
        ' Any other total, such as 14 bouts played, leaves the box and Koma untouched, so calling
        ' this after every bout is harmless until the 15th.
        If Shiro + Kuro = 15 Then
            ' lang 1 writes Japanese text and lang 2 writes English text; any other value writes
            ' nothing, but the Koma check at the end still runs.
            Select Case lang
                ' Assignment rather than append, so any text left from an earlier game is replaced
                ' before the rank line is appended with a leading newline.
                Case 1 : RichTextBox2.Text = ControlChars.NewLine + " " + "あなたの成績は" + CStr(Shiro) + "勝" + CStr(Kuro) + "敗です。"
                    ' Each win count from 0 to 15 has its own branch, and each branch ends by
                    ' making the box visible. The box is hidden or shown only through these
                    ' branches.
                    Select Case Shiro
                        Case 15
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは関脇級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "強い!!あなたは大関級の実力です。"
                                ' Koma is set to 1 only at Level 3 with 10 or more wins. Level 1
                                ' and Level 2 leave Koma as it was.
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "強い!!! あなたは横綱級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 14
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは張出関脇級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "強い!!あなたは張出大関級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "強い!!あなたは大関級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 13
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは小結級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは関脇級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "強い!!あなたは張出大関級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 12
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭筆頭級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは張出関脇級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは関脇級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 11
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭二枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは小結級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは張出関脇級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 10
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭三枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭筆頭級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは小結級の実力です。" : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 9
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭四枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭二枚目級の実力です。"
                                ' From 9 wins down, even Level 3 does not set Koma, and the check
                                ' after this Select clears it anyway.
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭筆頭級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 8
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭五枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭三枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭二枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 7
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭六枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭四枚目級の実力です"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭三枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 6
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭七枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭五枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭四枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 5
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭八枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭六枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭五枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 4
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭九枚目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭七枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭六枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 3
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭十枚目級の実力です。 "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭八枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭七枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 2
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは十両級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭九枚目級の実力です。 "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭八枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 1
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは三段目級の実力です。"
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭十枚目級の実力です。"
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭九枚目級の実力です。 "
                            End Select
                            RichTextBox2.Visible = True
                        ' The inner lang test repeats the outer one, and both of its branches
                        ' append the same text, so the result depends only on Level.
                        Case 0
                            Select Case lang
                                Case 1
                                    Select Case Level
                                        Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは序二段の実力です。"
                                        Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは十両級の実力です。"
                                        Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭十枚目級の実力です。 "
                                    End Select
                                Case 2
                                    Select Case Level
                                        Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは序二段の実力です。"
                                        Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは十両級の実力です。"
                                        Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "あなたは前頭十枚目級の実力です。 "
                                    End Select
                            End Select
                            RichTextBox2.Visible = True
                    End Select
                ' The English branch uses the same win-count and Level table as the Japanese one,
                ' with romanised titles. Only the 15-win case inserts an extra blank line before
                ' the title.
                Case 2 : RichTextBox2.Text = ControlChars.NewLine + "Your Score is " + CStr(Shiro) + "wins" + ControlChars.NewLine + "　             " + CStr(Kuro) + " losses"
                    Select Case Shiro
                        Case 15
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'SEKIWAKE'/Second Champion !!! "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'OHZEKI'/Highest Champion !!! "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + ControlChars.NewLine + "You are  strong!. You are " + ControlChars.NewLine + "the 'YOKOZUNA'/Grand Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 14
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " '2nd SEKIWAKE'/4th Champion !!! "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'2nd OHZEKI'/2nd Champion !!! "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'OHZEKI'/Highest Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 13
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'KOMUSUBI'/5th Champion !!! "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'SEKIWAKE'/Second Champion !!! "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'2nd OHZEKI'/2nd Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 12
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'highest 'MAEGASHIRA'/Rank No. 1 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'2nd SEKIWAKE'/4th Champion !!! "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'SEKIWAKE'/3rd Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 11
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " ' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'KOMUSUBI'/5th Champion !!! "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + " '2nd SEKIWAKE'/4th Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 10
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'Highest MAEGASHIRA'/Rank No. 1 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'KOMUSUBI'/5th Champion !!! " : Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 9
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " ' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'Highest MAEGASHIRA'/Rank No. 1 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 8
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 7
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 6
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 5
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 4
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 3
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 2
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'JYUURYOU'/Preliminary class  "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 1
                            Select Case Level
                                Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'SANNDANNME'/Preliminary　Class  "
                                Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        ' As in the Japanese table, the inner lang test appends the same title for
                        ' both values. Here the outer branch has already fixed lang at 2.
                        Case 0
                            Select Case lang
                                Case 1
                                    Select Case Level
                                        Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'JYONIDANN'/Beginners　Class "
                                        Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'JYUURYOU'/Preliminary class  "
                                        Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                    End Select
                                Case 2
                                    Select Case Level
                                        Case 1 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'JYONIDANN'/Beginners　Class "
                                        Case 2 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are" + ControlChars.NewLine + " 'JYUURYOU'/Preliminary class  "
                                        Case 3 : RichTextBox2.Text = RichTextBox2.Text + ControlChars.NewLine + "You are " + ControlChars.NewLine + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                    End Select
                            End Select
                            RichTextBox2.Visible = True
                    End Select
            End Select
            ' Clears Koma for any score below 10 wins, whatever was set before. With 12 wins at
            ' Level 3, Koma becomes 1 and stays 1. With 12 wins at Level 1, Koma keeps its earlier
            ' value. With 9 wins, Koma becomes 0.
            If Shiro < 10 Then Koma = 0
        End If
    End Sub

#End Region

#Region "SELECT_PIECE_A"
    ''' <summary>
    ''' Starts a move: it resets st to 0 and, if square n holds a piece, records n as Tou(0) and its
    ''' kind in PA. It then redraws the square with the A-side image for that kind. An empty square
    ''' (kind 0 or below) leaves Tou, PA and the square unchanged, although st is still reset.
    ''' </summary>
    Private Sub select_Piece(ByVal n As Integer)
        Dim pict As Bitmap
        st = 0
        If KindA(n) > 0 Then
            ' Tou(0) is the origin square that first_step later clears through KindA(Tou(0)).
            Tou(st) = n
            PA = KindA(n)
            ' Putting back the background and forcing an immediate repaint means the overlay drawn
            ' next lands on a freshly painted square, not under a pending paint.
            PBox(n).Image = PBg(n).Image
            PBox(n).Refresh()
            ' CreateGraphics draws straight onto the control surface. The overlay is not stored in
            ' PBox(n).Image, so a later repaint of the square shows only the background again.
            Dim g As Graphics = PBox(n).CreateGraphics
            ' Koma 1, set by final_comments after a strong result, switches to the doubled-letter
            ' image set for the same piece kinds.
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 1 : pict = New Bitmap(PictAA1.Image)
                    Case 2 : pict = New Bitmap(PictAA4.Image)
                    Case 3 : pict = New Bitmap(PictAA7.Image)
                        '------------Jyonidan-------------------------------------------------------------------------
                    Case 8 : pict = New Bitmap(PictAA10.Image)
                    Case 4 To 7
                End Select
            Else
                Select Case KindA(n)
                    Case 1 : pict = New Bitmap(PictA1.Image)
                    Case 2 : pict = New Bitmap(PictA4.Image)
                    Case 3 : pict = New Bitmap(PictA7.Image)
                        '------------Jyonidan-------------------------------------------------------------------------
                    Case 8
                        pict = New Bitmap(PictA10.Image)
                End Select
            End If
            ' New Bitmap makes a copy of the source PictureBox image, so turning white pixels
            ' transparent affects only this copy. The square's background then shows through
            ' around the piece.
            pict.MakeTransparent(Color.White)
            ' The image is scaled to the square's full size, whatever the source image's size is.
            g.DrawImage(pict, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()
        End If
    End Sub
#End Region

#Region "SELECT_PIECEB"
    ''' <summary>
    ''' Counterpart of select_Piece for the B-side kinds 11, 12, 13 and 18. Unlike select_Piece, it
    ''' does not reset st, so it records n at whatever index st already holds.
    ''' </summary>
    Private Sub select_PieceB(ByVal n As Integer)
        Dim pict As Bitmap
        ' The test is only KindA(n) > 0, so an A-side kind also passes it. That square is then
        ' cleared to its background, and no case of the Select below matches it.
        If KindA(n) > 0 Then
            Tou(st) = n
            PA = KindA(n)
            PBox(n).Image = PBg(n).Image
            PBox(n).Refresh()
            Dim g As Graphics = PBox(n).CreateGraphics
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 11 : pict = New Bitmap(PictBB1.Image)
                    Case 12 : pict = New Bitmap(PictBB4.Image)
                    Case 13 : pict = New Bitmap(PictBB7.Image)
                        '------------Jyonidan-------------------------------------------------------------------------
                    Case 18 : pict = New Bitmap(PictBB10.Image)
                    Case 14 To 17
                End Select
            Else
                Select Case KindA(n)
                    Case 11 : pict = New Bitmap(PictB1.Image)
                    Case 12 : pict = New Bitmap(PictB4.Image)
                    Case 13 : pict = New Bitmap(PictB7.Image)
                        '------------Jyonidan-------------------------------------------------------------------------
                    Case 18 : pict = New Bitmap(PictB10.Image)
                End Select
            End If
            pict.MakeTransparent(Color.White)
            g.DrawImage(pict, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()
        End If
    End Sub
#End Region

#Region "FIRST_STEP"

    ''' <summary>
    ''' Records n at the current step and clears the kind on the origin square Tou(0). It does not
    ''' place a kind on n; any KindA update for n is left to other code.
    ''' </summary>
    Private Sub first_step(ByVal n As Integer)
        ' This must run before the clear on the last line. If st is still 0 here, Tou(0) is
        ' overwritten with n, and the destination's own kind is cleared instead of the origin's.
        Tou(st) = n
        ' Only an empty destination has its image reset. An occupied one keeps its drawn image,
        ' for a capture routine to redraw.
        If KindA(n) = 0 Then PBox(n).Image = PBg(n).Image
        KindA(Tou(0)) = 0
    End Sub
#End Region

#Region "EAT_PIECE"
    'Piece Catch eat
    Private Sub catch_piece(ByVal n As Integer)
        Dim pict As Bitmap
        ' A selected piece of kind 8 may take a piece of any kind. The target's kind goes into PB,
        ' and the target is redrawn with its B-side image.
        If PA = 8 Then
            PBox(n).Image = PBg(n).Image
            PBox(n).Refresh()
            PB = KindA(n)
            PBox(n).Image = PBg(n).Image
            Dim g As Graphics = PBox(n).CreateGraphics
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 11 : pict = New Bitmap(PictBB1.Image)
                    Case 12 : pict = New Bitmap(PictBB4.Image)
                    Case 13 : pict = New Bitmap(PictBB7.Image)
                        '------------Jyonidan-------------------------------------------------------------------------
                    Case 18 : pict = New Bitmap(PictBB10.Image)
                    Case 14 To 17
                End Select
            Else
                Select Case KindA(n)
                    Case 11 : pict = New Bitmap(PictB1.Image)
                    Case 12 : pict = New Bitmap(PictB4.Image)
                    Case 13 : pict = New Bitmap(PictB7.Image)
                        '-------Jyonidan------------------------------------------------------------------------
                    Case 18 : pict = New Bitmap(PictB10.Image)
                End Select
            End If
            pict.MakeTransparent(Color.White)
            g.DrawImage(pict, 0, 0, PBox(n).Width, PBox(n).Height)
            g.Dispose()
            ' Recording n in Tou(st) marks the capture as accepted. Rejected targets in the Else
            ' branch leave Tou(st) and PB as they were.
            Tou(st) = n
        Else
            ' Kind 18 is accepted by every selected kind. This line stores PB early, and the test
            ' below also admits kind 18, so the redraw follows for it as well.
            If KindA(n) = 18 Then PBox(n).Image = PBg(n).Image : PBox(n).Refresh() : PB = KindA(n)
            ' Cyclic rule for kinds 1 to 3: (PA + 1) Mod 3 + 11 gives the only computer kind PA
            ' can take besides the crown, 18. For example, PA 1 takes 13 ((2 Mod 3) + 11), PA 2
            ' takes 11 ((3 Mod 3) + 11) and PA 3 takes 12 ((4 Mod 3) + 11). Kind 8 never reaches
            ' this line because it is handled above.
            If KindA(n) = ((PA + 1) Mod 3) + 11 Or KindA(n) = 18 Then
                ' Reached only for an allowed target. For example, PA 2 against a square of kind
                ' 11 passes ((3 Mod 3) + 11 = 11), while PA 2 against kind 12 fails and nothing is
                ' drawn.
                PBox(n).Image = PBg(n).Image
                PBox(n).Refresh()
                PB = KindA(n)
                Dim g As Graphics = PBox(n).CreateGraphics
                '-----Jyonidan------------------------------------------------------------------------------
                If Koma = 1 Then
                    Select Case KindA(n)
                        Case 11 : pict = New Bitmap(PictBB1.Image)
                        Case 12 : pict = New Bitmap(PictBB4.Image)
                        Case 13 : pict = New Bitmap(PictBB7.Image)
                            '------------Jyonidan-------------------------------------------------------------------------
                        Case 18 : pict = New Bitmap(PictBB10.Image)
                        Case 14 To 17
                    End Select
                Else
                    Select Case KindA(n)
                        Case 11 : pict = New Bitmap(PictB1.Image)
                        Case 12 : pict = New Bitmap(PictB4.Image)
                        Case 13 : pict = New Bitmap(PictB7.Image)
                            '-------Jyonidan------------------------------------------------------------------------
                        Case 18 : pict = New Bitmap(PictB10.Image)
                    End Select
                End If
                pict.MakeTransparent(Color.White)
                g.DrawImage(pict, 0, 0, PBox(n).Width, PBox(n).Height)
                g.Dispose()
                ' Records the accepted target at the current step index, as the kind 8 branch
                ' does.
                Tou(st) = n
            End If
        End If
    End Sub
#End Region

#Region "BCATCHPIECE"
    ''' <summary>
    ''' Draws the piece named by PB on square n using the A-side image set, then records n in
    ''' Tou(st). The image follows PB, not KindA(n), and this routine does not change KindA.
    ''' </summary>
    Private Sub Bcatch_piece(ByVal n As Integer)
        Dim pict As Bitmap
        ' Same reset-and-repaint order as the other drawing routines, so the overlay is not wiped
        ' by the background paint.
        PBox(n).Image = PBg(n).Image
        PBox(n).Refresh()
        Dim g As Graphics = PBox(n).CreateGraphics
        If Koma = 1 Then
            ' Only PB values 1, 2, 3 and 8 have an image here. catch_piece fills PB from KindA of
            ' the target, so PB must hold an A-side kind by the time this runs.
            Select Case PB
                Case 1 : pict = New Bitmap(PictAA1.Image)
                Case 2 : pict = New Bitmap(PictAA4.Image)
                Case 3 : pict = New Bitmap(PictAA7.Image)
                    '--------Jyonidan-------------------------------------------------------------------------------------------
                Case 8 : pict = New Bitmap(PictAA10.Image)
                Case 4 To 7
            End Select
        Else
            Select Case PB
                Case 1 : pict = New Bitmap(PictA1.Image)
                Case 2 : pict = New Bitmap(PictA4.Image)
                Case 3 : pict = New Bitmap(PictA7.Image)
                    '--------Jyonidan-------------------------------------------------------------------------------------------
                Case 8 : pict = New Bitmap(PictA10.Image)
            End Select
        End If
        pict.MakeTransparent(Color.White)
        g.DrawImage(pict, 0, 0, PBox(n).Width, PBox(n).Height)
        g.Dispose()
        ' Stores the square at the current step index, like the other routines, so Tou(st) ends up
        ' naming the last square drawn.
        Tou(st) = n
    End Sub
#End Region

#End Region

End Class
