' Sets up the game form. On load it groups the designer's picture boxes into arrays, opens a MIDI
' output device if one exists, and gives the shared fields their starting values. LastRec reloads
' several of those fields and the Sc table from a text file. Akoma_narabe, bkoma_narabe and
' ckoma_narabe each fill r and KindA with ten pieces by a different random scheme, then record in
' PieceBbox where each kind sits. Button4_Click resets the per-game counters and redraws the
' board; all routines work on the same form-level fields.
Option Explicit On 

Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Output handle written by midiOutOpen in Form1_Load; it stays 0 when no MIDI device is
    ''' present.
    ''' </summary>
    Dim hMidiOut As Integer

    Private Level As Integer
    Private lvl As Integer
    Private lang As Integer
    Private narabe As Integer
    Private Koma As Integer
    Private AB As Integer
    Private Tj As Integer
    ''' <summary>
    ''' Form-level loop counters used by every loop in this file, so a routine called from inside
    ''' one of these loops would overwrite the caller's counter.
    ''' </summary>
    Private i As Integer
    Private j As Integer
    Private st As Integer
    Private Bwin As Integer
    Private Awin As Integer
    Private Cdrw As Integer
    Private Shiro As Integer
    Private Kuro As Integer
    Private display As Integer

    ''' <summary>
    ''' Sixteen counters that this file only ever zeroes, all together, in Button4_Click.
    ''' </summary>
    Private sa0 As Integer
    Private sa1 As Integer
    Private sa2 As Integer
    Private sa3 As Integer
    Private sa4 As Integer
    Private sa5 As Integer
    Private sa6 As Integer
    Private sa7 As Integer
    Private sb0 As Integer
    Private sb1 As Integer
    Private sb2 As Integer
    Private sb3 As Integer
    Private sb4 As Integer
    Private sb5 As Integer
    Private sb6 As Integer
    Private sb7 As Integer

    Private fnum2 As Integer
    Private Strbuff As String
    Private fname2 As String
    Private curdir21 As String
    Private curdir22 As String

    Private Declare Function midiOutGetNumDevs Lib "winmm" Alias "midiOutGetNumDevs" () As Short
    ''' <summary>
    ''' The handle comes back through the ByRef first argument rather than the return value, which
    ''' is an MMRESULT code.
    ''' </summary>
    Private Declare Function midiOutOpen Lib "winmm.dll" Alias "midiOutOpen" (ByRef LphMidiOut As Integer, ByVal uDeviceID As Integer, ByVal dwCallback As Integer, ByVal dwInstance As Integer, ByVal dwFlags As Integer) As Integer
    Private Declare Function midiOutShortMsg Lib "winmm.dll" Alias "midiOutShortMsg" (ByVal hMidiOut As Integer, ByVal dwMsg As Integer) As Integer
    Private Declare Function midiOutClose Lib "winmm.dll" Alias "midiOutClose" (ByVal hMidiOut As Integer) As Integer

    ''' <summary>
    ''' The machine's millisecond tick count, polled by sleep.
    ''' </summary>
    Private Function GetTickCount() As Integer
        ' Environment.TickCount wraps to a negative value after about 24.9 days of uptime, so
        ' elapsed time should be taken as a difference of two readings.
        Return Environment.TickCount
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PBox = New System.Windows.Forms.PictureBox() {Me.PicBox0, Me.PicBox1, Me.PicBox2, Me.PicBox3, Me.PicBox4, Me.PicBox5, Me.PicBox6, Me.PicBox7, Me.PicBox8, Me.PicBox9, Me.PicBox10, Me.PicBox11, Me.PicBox12, Me.PicBox13, Me.PicBox14, Me.PicBox15, Me.PicBox16, Me.PicBox17, Me.PicBox18, Me.PicBox19, Me.PicBox20, Me.PicBox21, Me.PicBox22, Me.PicBox23, Me.PicBox24}


        ' Row-major 5 x 5 view of the same 25 boxes: PBox2(r, c) is PBox(r * 5 + c), e.g. PBox2(2,
        ' 3) is PicBox13.
        Me.PBox2 = New System.Windows.Forms.PictureBox(,) {{Me.PicBox0, Me.PicBox1, Me.PicBox2, Me.PicBox3, Me.PicBox4}, {Me.PicBox5, Me.PicBox6, Me.PicBox7, Me.PicBox8, Me.PicBox9}, {Me.PicBox10, Me.PicBox11, Me.PicBox12, Me.PicBox13, Me.PicBox14}, {Me.PicBox15, Me.PicBox16, Me.PicBox17, Me.PicBox18, Me.PicBox19}, {Me.PicBox20, Me.PicBox21, Me.PicBox22, Me.PicBox23, Me.PicBox24}}

        Me.PBw = New System.Windows.Forms.PictureBox() {Me.PicBackW0, Me.PicBackW1, Me.PicBackW2, Me.PicBackW3, Me.PicBackW4, Me.PicBackW5, Me.PicBackW6, Me.PicBackW7, Me.PicBackW8, Me.PicBackW9, Me.PicBackW10, Me.PicBackW11, Me.PicBackW12, Me.PicBackW13, Me.PicBackW14, Me.PicBackW15, Me.PicBackW16, Me.PicBackW17, Me.PicBackW18, Me.PicBackW19, Me.PicBackW20, Me.PicBackW21, Me.PicBackW22, Me.PicBackW23, Me.PicBackW24}
        Me.PBg = New System.Windows.Forms.PictureBox() {Me.PicBackG0, Me.PicBackG1, Me.PicBackG2, Me.PicBackG3, Me.PicBackG4, Me.PicBackG5, Me.PicBackG6, Me.PicBackG7, Me.PicBackG8, Me.PicBackG9, Me.PicBackG10, Me.PicBackG11, Me.PicBackG12, Me.PicBackG13, Me.PicBackG14, Me.PicBackG15, Me.PicBackG16, Me.PicBackG17, Me.PicBackG18, Me.PicBackG19, Me.PicBackG20, Me.PicBackG21, Me.PicBackG22, Me.PicBackG23, Me.PicBackG24}

        Me.PABox = New System.Windows.Forms.PictureBox() {Me.PicA0, Me.PicA1, Me.PicA2, Me.PicA3, Me.PicA4, Me.PicA5, Me.PicA6, Me.PicA7, Me.PicA8, Me.PicA9}

        Me.PBBox = New System.Windows.Forms.PictureBox() {Me.PicB0, Me.PicB1, Me.PicB2, Me.PicB3, Me.PicB4, Me.PicB5, Me.PicB6, Me.PicB7, Me.PicB8, Me.PicB9}

        ' The source boxes are numbered from 1, so WLpbxA(k) and WLpbxB(k) hold box number k + 1.
        Me.WLpbxA = New System.Windows.Forms.PictureBox() {Me.WLpboxA1, Me.WLpboxA2, Me.WLpboxA3, Me.WLpboxA4, Me.wlpboxA5, Me.WLpboxA6, Me.WLpboxA7, Me.WLpboxA8, Me.WLpboxA9, Me.WLpboxA10, Me.WLpboxA11, Me.WLpboxA12, Me.WLpboxA13, Me.WLpboxA14, Me.WLpboxA15}

        Me.WLpbxB = New System.Windows.Forms.PictureBox() {Me.WLpboxB1, Me.WLpboxB2, Me.WLpboxB3, Me.WLpboxB4, Me.WLpboxB5, Me.WLpboxB6, Me.WLpboxB7, Me.WLpboxB8, Me.WLpboxB9, Me.WLpboxB10, Me.WLpboxB11, Me.WLpboxB12, Me.WLpboxB13, Me.WLpboxB14, Me.WLpboxB15}


        Dim n As Short
        n = midiOutGetNumDevs()
        ' With no MIDI device midiOutOpen is never called; the settings below are applied either
        ' way.
        If n = 0 Then
            MessageBox.Show("MIDI音源を使用できません", "デジタルピアノ", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            ' Device ID -1 selects the MIDI mapper; callback, instance and flags are all 0, so no
            ' notifications are requested.
            midiOutOpen(hMidiOut, -1, 0, 0, 0)
        End If
        RichTextBox3.Visible = False
        RichTextBox1.Visible = False
        ' Defaults for fields that LastRec can later replace from the score file.
        Koma = 0
        display = 0
        lang = 1
        Shiro = 0
        Kuro = 0
        narabe = 2
        RadioButton4.Checked = False
        RadioButton5.Checked = True

    End Sub
    ''' <summary>
    ''' Reads iniscore2.txt from the process's current working directory, one value per line in
    ''' fixed order: lang, narabe, lvl, the sound flag, Koma, then 15 Sc entries, 20 lines in all.
    ''' Numeric lines are stored with an offset that is subtracted here. FileOpen raises an
    ''' exception if the file is absent, and LineInput does so if the file has fewer lines.
    ''' </summary>
    Private Sub LastRec()
        fnum2 = FreeFile()
        curdir21 = System.IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir21," & curdir21
        curdir22 = "\iniscore2.txt"
        fname2 = curdir21 & curdir22
        FileOpen(fnum2, fname2, OpenMode.Input)
        Strbuff = LineInput(fnum2)
        ' Example: a line reading 21 gives lang = 2.
        lang = Val(Strbuff) - 19
        Strbuff = LineInput(fnum2)
        narabe = Val(Strbuff) - 45
        Strbuff = LineInput(fnum2)
        lvl = Val(Strbuff) - 10
        ' Level and lvl both start from the file value; Button4_Click later copies lvl back into
        ' Level.
        Level = lvl
        Strbuff = LineInput(fnum2)
        ' The raw line is converted to Boolean by Visual Basic's string conversion, so it must
        ' read True, False or a number, or an InvalidCastException is raised.
        Checksound.Checked = Strbuff
        Strbuff = LineInput(fnum2)
        Koma = Val(Strbuff) - 25
        For i = 0 To 14
            Strbuff = LineInput(fnum2)
            ' Each entry has its own index subtracted: a line reading 10 at i = 3 gives Sc(3) = 7.
            Sc(i) = Val(Strbuff) - 1 * i
        Next i
        FileClose(fnum2)
    End Sub
    ''' <summary>
    ''' Lays out ten pieces: r(0..8) get a random order, then fold into three each of kinds 11, 12
    ''' and 13, and position 2 is then forced to kind 18.
    ''' </summary>
    Private Sub Akoma_narabe()
        For i = 0 To 9
            r(i) = i
        Next i
        Randomize()
        Dim t As Integer
        For i = 0 To 8
            ' rnd.Next(8) returns 0 to 7, so swaps stay inside r(0..8) and r(9) keeps 9 until it
            ' is overwritten below.
            j = rnd.Next(8)
            t = r(i) : r(i) = r(j) : r(j) = t  'a[i] a[j] を入れ替える
        Next i

        For i = 0 To 8
            ' r(0..8) hold the values 0 to 8 in some order, so Mod 3 yields each of 0, 1 and 2
            ' three times, i.e. three each of 11, 12 and 13.
            r(i) = r(i) Mod 3 + 11
        Next
        ' r(9) takes the kind at position 2 before 18 is written there, so each of 11, 12 and 13
        ' still appears exactly three times.
        r(9) = r(2)

        r(2) = 18 'Koma 
        For i = 0 To 9

            KindA(i) = r(i)
        Next

        For i = 0 To 3
            For j = 0 To 2
                ' Every slot starts at 50 so the search below can tell an empty slot from position
                ' 0.
                PieceBbox(i, j) = 50 ' 50は存在しない　のしるし
            Next
        Next

        For i = 0 To 9
            ' Row 1 lists the positions of kind 11, row 2 of kind 12, row 3 of kind 13, and (0, 0)
            ' of kind 18. Each goes into the first slot still at 50, so a row is in ascending
            ' position order; e.g. kind 12 at positions 1, 4 and 9 gives row 2 = 1, 4, 9.
            Select Case r(i)
                'kindA[]には  11の駒が三つ、12の駒が三つ、13の駒が3つ、18が一つ 
                ' PiecyBbox[][]にはそれぞれのkindの駒が有る場所へのポインター　のような物を
                Case 0

                Case 11
                    If PieceBbox(1, 0) = 50 Then
                        PieceBbox(1, 0) = i
                    ElseIf PieceBbox(1, 1) = 50 Then
                        PieceBbox(1, 1) = i
                    ElseIf PieceBbox(1, 2) = 50 Then
                        PieceBbox(1, 2) = i
                    End If
                     

                Case 12
                    If PieceBbox(2, 0) = 50 Then
                        PieceBbox(2, 0) = i
                    ElseIf PieceBbox(2, 1) = 50 Then
                        PieceBbox(2, 1) = i
                    ElseIf PieceBbox(2, 2) = 50 Then
                        PieceBbox(2, 2) = i
                    End If
              
                Case 13
                    If PieceBbox(3, 0) = 50 Then
                        PieceBbox(3, 0) = i
                    ElseIf PieceBbox(3, 1) = 50 Then
                        PieceBbox(3, 1) = i
                    ElseIf PieceBbox(3, 2) = 50 Then
                        PieceBbox(3, 2) = i
                    End If
              
                Case 18
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If
                  
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Builds the layout from triples: r(0..2), r(3..5) and r(6..8) each hold 11, 12 and 13 once,
    ''' with the first two triples in the same order. Kind 18 then goes to position 2.
    ''' </summary>
    Private Sub bkoma_narabe()
        For i = 0 To 8

            r(i) = i Mod 3
        Next i
        Randomize()
        Dim t As Integer

        ' Both shuffles act on r(0..2), which already holds 0, 1 and 2, so the result is still one
        ' of each.
        For i = 0 To 2
            j = rnd.Next(3)
            t = r(i) : r(i) = r(j) : r(j) = t

        Next i
        For i = 0 To 2
            j = rnd.Next(3)
            t = r(i) : r(i) = r(j) : r(j) = t
        Next i
        ' Copies the current order, so r(3..5) repeats r(0..2) exactly.
        r(3) = r(0) : r(4) = r(1) : r(5) = r(2)
        For i = 0 To 2
            j = rnd.Next(3)
            t = r(i) : r(i) = r(j) : r(j) = t
        Next i
        ' r(6..8) take a freshly shuffled order, which can differ from the first two triples.
        r(6) = r(0) : r(7) = r(1) : r(8) = r(2)

        For i = 0 To 8
            r(i) = r(i) + 11
        Next
        ' Before the overwrite, r(2) equals r(5), so the kind moved to position 9 keeps three of
        ' each kind.
        r(9) = r(2)

        r(2) = 18
        For i = 0 To 9

            KindA(i) = r(i)

        Next
        For i = 0 To 3
            For j = 0 To 2
                PieceBbox(i, j) = 50
            Next
        Next
        'PieceBbox[i][j] に駒の場所を記録する。

        For i = 0 To 9
            ' Same position bookkeeping as in Akoma_narabe; with three each of 11, 12 and 13 and
            ' one 18, every slot is filled.
            Select Case r(i)
                'kindA[]には  11の駒が三つ、12の駒が三つ、13の駒が3つ、18が一つ 
                ' PiecyBbox[][]にはそれぞれのkindの駒が有る場所へのポインター　のような物を
                Case 0

                Case 11
                    If PieceBbox(1, 0) = 50 Then
                        PieceBbox(1, 0) = i
                    ElseIf PieceBbox(1, 1) = 50 Then
                        PieceBbox(1, 1) = i
                    ElseIf PieceBbox(1, 2) = 50 Then
                        PieceBbox(1, 2) = i
                    End If

                Case 12
                    If PieceBbox(2, 0) = 50 Then
                        PieceBbox(2, 0) = i
                    ElseIf PieceBbox(2, 1) = 50 Then
                        PieceBbox(2, 1) = i
                    ElseIf PieceBbox(2, 2) = 50 Then
                        PieceBbox(2, 2) = i
                    End If

                Case 13
                    If PieceBbox(3, 0) = 50 Then
                        PieceBbox(3, 0) = i
                    ElseIf PieceBbox(3, 1) = 50 Then
                        PieceBbox(3, 1) = i
                    ElseIf PieceBbox(3, 2) = 50 Then
                        PieceBbox(3, 2) = i
                    End If

                Case 18
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Fills three independently shuffled triples, positions {0, 1, 5}, {3, 4, 9} and {6, 7, 8},
    ''' each holding 11, 12 and 13 once. Position 2 becomes 18, and two swaps keep positions 0 and 4
    ''' from matching position 7.
    ''' </summary>
    Private Sub ckoma_narabe()
Dim f(2) As Integer

For i = 0 To 9
    ' Only gives r(2) an initial value; every other entry is overwritten from f below.
    r(i) = i Mod 3
Next

For i = 0 To 2
    f(i) = i
Next

Randomize()

Dim x As Integer
For i = 0 To 2
    j = rnd.Next(3)
    x = f(i) : f(i) = f(j) : f(j) = x
Next
' f is reset to 0, 1, 2 before each shuffle so every triple gets one of each kind.
r(0) = f(0) : r(1) = f(1) : r(5) = f(2)

For i = 0 To 2      
    f(i) = i
Next     


For i = 0 To 2
    j = rnd.Next(3)
    x = f(i) : f(i) = f(j) : f(j) = x
Next
r(3) = f(0) : r(4) = f(1) : r(9) = f(2)


For i = 0 To 2      
    f(i) = i
Next

For i = 0 To 2
    j = rnd.Next(3)
    x = f(i) : f(i) = f(j) : f(j) = x
Next

r(6) = f(0) : r(7) = f(1) : r(8) = f(2)

For i = 0 To 9
    r(i) = r(i) + 11
Next


' r(2) held 13 from the Mod 3 start and is replaced here, so position 2 is outside all three
' triples.
r(2) = 18
'周辺アドバイス。　周辺に同じ色のアドバイスがあってはいけないので、
'周辺にあったら　２を通る直線上の場所と入れ替える

    If r(0) = r(7) Then
        ' r(1) = r(7) here equals the old r(0), so this swaps positions 0 and 1. Example: r(0) =
        ' 12, r(1) = 11, r(7) = 12 becomes r(0) = 11, r(1) = 12. The swap stays inside the triple,
        ' so the kind counts are unchanged.
        r(0) = r(1) : r(1) = r(7)
    End If
    ' Same swap for positions 3 and 4; both lie in one triple, so r(4) differs from r(7)
    ' afterwards.
    If r(4) = r(7) Then
        r(4) = r(3) : r(3) = r(7)
    End If


For i = 0 To 9

    KindA(i) = r(i)

Next

        For i = 0 To 3

            For j = 0 To 2

                PieceBbox(i, j) = 50

            Next

        Next

        'PieceBbox[i][j] に駒の場所を記録する。

        For i = 0 To 9

            ' Same position bookkeeping as the other two layout routines.
            Select Case (r(i))
                'kindA[]には  11の駒が三つ、12の駒が三つ、13の駒が3つ、18が一つ 
                ' PiecyBbox[][]にはそれぞれのkindの駒が有る場所へのポインター　のような物を
                Case (0)

                Case (11)
                    If (PieceBbox(1, 0) = 50) Then
                        PieceBbox(1, 0) = i
                    ElseIf (PieceBbox(1, 1) = 50) Then
                        PieceBbox(1, 1) = i
                    ElseIf (PieceBbox(1, 2) = 50) Then
                        PieceBbox(1, 2) = i
                    End If

                Case (12)
                    If (PieceBbox(2, 0) = 50) Then
                        PieceBbox(2, 0) = i
                    ElseIf (PieceBbox(2, 1) = 50) Then
                        PieceBbox(2, 1) = i
                    ElseIf (PieceBbox(2, 2) = 50) Then
                        PieceBbox(2, 2) = i
                    End If

                Case (13)
                    If (PieceBbox(3, 0) = 50) Then
                        PieceBbox(3, 0) = i
                    ElseIf (PieceBbox(3, 1) = 50) Then
                        PieceBbox(3, 1) = i
                    ElseIf (PieceBbox(3, 2) = 50) Then
                        PieceBbox(3, 2) = i
                    End If

                Case (18)
                    If (PieceBbox(0, 0) = 50) Then
                        PieceBbox(0, 0) = i
                    End If

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Resets the scores and counters for a new game, clears the A-side position tables to the
    ''' empty mark 50, and restores the piece kinds from KindD before the board is painted white and
    ''' redrawn.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        RichTextBox1.Visible = False
        Tj = 20
        Awin = 0
        Bwin = 0
        Cdrw = 0
        Flag2 = 1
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
        For i = 0 To 3
            For j = 0 To 2
                PieceA1box(i, j) = 50
                PieceA2box(i, j) = 50
                PieceA3box(i, j) = 50
            Next
        Next

        ' Level is reset from lvl only while WLpboxA1 has no image; otherwise the current Level
        ' carries over.
        If WLpboxA1.Image Is Nothing Then
            Level = lvl
        End If


        ' All 25 entries are copied here, while the layout routines write only KindA(0..9).
        For i = 0 To 24
            KindA(i) = KindD(i)
        Next i
        paint_white()  ' 盤を白に
        DrawBoard()
    End Sub

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Checksound As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox

End Class
