' Menu, sound, language and settings handlers for the game form, plus helpers that index the
' 25-cell board by piece kind. zero_Satellite and make_Table read KindA and intNextpoint and fill
' Nopiecepoint, PieceAbox and PieceBbox, using 50 to mark an empty slot. Notes are sent to the
' open MIDI handle hMidiOut, which Form1_closed releases along with every open file. The language
' buttons relabel the controls and set lang; MenuItem14 restores the controls from lang, narabe,
' lvl and Sc after LastRec. The two save handlers write iniscore2.txt with an offset added to each
' value.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO
Imports System.Resources


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    
    Dim s As Integer
    Dim PC As Integer
    ''' <summary>
    ''' Form-level loop counters used by zero_Satellite.
    ''' </summary>
    Dim zi As Integer, zj As Integer
    ''' <summary>
    ''' MenuItem23_Click and MenuItem21_Click each declare a local curdir1 that hides this field.
    ''' </summary>
    Dim curdir1 As String

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTexthelp As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button

    ''' <summary>
    ''' Lists which neighbours of cell B are empty. intNextpoint(B, 1) holds the neighbour count,
    ''' and the neighbours sit in columns 2 to 1 + count. Slot k of Nopiecepoint keeps the k-th
    ''' neighbour's cell only if KindA is 0 there; otherwise it stays 50. For example, with
    ''' neighbours 4, 6 and 10 and a piece on 6, slots 0 to 2 become 4, 50, 10 and the rest stay 50.
    ''' The count must not exceed 9, the last index of Nopiecepoint.
    ''' </summary>
    Sub zero_Satellite(ByVal B As Integer)
      ' Resets all nine slots first, so entries from an earlier cell B never survive.
      For zi = 0 To 8
            Nopiecepoint(zi) = 50
      Next zi
      For zj = 2 To 1 + intNextpoint(B, 1)
          If KindA(intNextpoint(B, zj)) = 0 Then
               Nopiecepoint(zj - 2) = intNextpoint(B, zj)
          End If
      Next zj
    End Sub 'zero_Satellite()

    ''' <summary>
    ''' Builds a lookup from piece kind to board cells for both sides. Row 0 holds the single kind-8
    ''' (A) or kind-18 (B) piece. Rows 1 to 3 hold up to three cells each for kinds 1 to 3 (A) or 11
    ''' to 13 (B), in ascending cell order. A fourth piece of one kind, or any other kind, is not
    ''' recorded. A slot still at 50 means no such piece is on the board.
    ''' </summary>
    Sub make_Table()
        ' Both tables are cleared to 50 before the scan, because a slot counts as free only while
        ' it holds 50.
        For i = 0 To 3
            For j = 0 To 2
                PieceAbox(i, j) = 50
            Next j
        Next i
        For i = 0 To 3
            For j = 0 To 2
                PieceBbox(i, j) = 50
            Next j
        Next i
        For i = 0 To 24
            ' Kind 0 is an empty cell and is skipped.
            Select Case KindA(i)
                Case 0
                Case 1
                    If PieceAbox(1, 0) = 50 Then
                        PieceAbox(1, 0) = i
                    ElseIf PieceAbox(1, 1) = 50 Then
                        PieceAbox(1, 1) = i
                    ElseIf PieceAbox(1, 2) = 50 Then
                        PieceAbox(1, 2) = i
                    End If
                Case 2
                    If PieceAbox(2, 0) = 50 Then
                        PieceAbox(2, 0) = i
                    ElseIf PieceAbox(2, 1) = 50 Then
                        PieceAbox(2, 1) = i
                    ElseIf PieceAbox(2, 2) = 50 Then
                        PieceAbox(2, 2) = i
                    End If
                Case 3
                    If PieceAbox(3, 0) = 50 Then
                        PieceAbox(3, 0) = i
                    ElseIf PieceAbox(3, 1) = 50 Then
                        PieceAbox(3, 1) = i
                    ElseIf PieceAbox(3, 2) = 50 Then
                        PieceAbox(3, 2) = i
                    End If
                Case 8
                    If PieceAbox(0, 0) = 50 Then
                        PieceAbox(0, 0) = i
                    End If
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
                Case 18 'B駒
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If
            End Select
        Next i

    End Sub
    Private Sub midi_on(ByVal n As Integer)
        ' Packs a MIDI note-on into one integer: status &H90 in the low byte, note in the next
        ' byte, velocity &H7F on top. The note is &H3C plus n, so n = 0 plays note 60 and n = 5
        ' gives &H7F4190, note 65.
        midiOutShortMsg(hMidiOut, &H7F3C90 + (n * &H100))
  End Sub
    Private Sub btnInst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInst.Click
        Dim v As Integer
        ' Val gives 0 for blank or non-numeric text. Values outside 0 to 127 spill into the next
        ' message byte.
        v = Val(txtInst.Text)
        ' &HC0 is a program change on the first channel, so the second byte selects the
        ' instrument.
        midiOutShortMsg(hMidiOut, &HC0 + (v * &H100))

    End Sub

    Private Sub midi_off(ByVal n As Integer)
        ' Same note as midi_on(n) but with velocity 0. By MIDI convention this ends the note, so
        ' calls must pass the same n to stop it.
        midiOutShortMsg(hMidiOut, &H3C90 + (n * &H100))
    End Sub
    Private Sub Form1_closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' At the end of the function close the MIDI port
        midiOutClose(hMidiOut)
        ' FileClose with no arguments closes every file opened through FileOpen.
        FileClose()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged also fires on the button being cleared, so lvl is set only for the one
        ' now checked. The other level and arrangement handlers follow the same rule.
        If RadioButton1.Checked Then lvl = 1
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then lvl = 2
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then lvl = 3
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then narabe = 1
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then narabe = 2
    End Sub
    
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        ' The Japanese notice; MenuItem19_Click shows the English one in the same box, and the
        ' MenuItem18, 20, 22 and 24 handlers hide it.
        RichTexthelp.Text = "バージョン　1.00" & ControlChars.CrLf & "本ソフトの著作権は一部の駒の図柄を除いてすべて作者に帰属します。" & ControlChars.CrLf & "本ゲーム盤の意匠は登録が完了しております。 無断使用はご遠慮ください" & ControlChars.CrLf & _
        "手の形をした駒と王冠の図柄はCorel　DRAW　９　のクリップアートを利用させていただきました" & ControlChars.CrLf & "その駒の図柄の著作権はCorel社が所有しています"


    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        RichTexthelp.Visible = False
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        RichTexthelp.Text = "Version　1.00" & ControlChars.CrLf & "All contents of this software except some piece images are author's copyright" & ControlChars.CrLf & _
                            "The design registration of the board has been certificated " & ControlChars.CrLf & _
                            "this product include handshaped contour piece images and crown shaped contour piece images from Corel DRAW 9 which are protected by the copyright laws of the U.S., Canada and elsewhere. Used under license."

    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        RichTexthelp.Visible = False
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        RichTexthelp.Visible = False
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Dim strLine As String, fnum As Integer, curdir1 As String, fname2 As String, curdir22 As String

        fnum = FreeFile()
        ' The path comes from the process working directory, not the program folder, so the help
        ' file is found only if that directory holds it. FileOpen throws if the file is absent.
        curdir1 = IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir1," & curdir1
        curdir22 = "\rockpapshelp2.txt"
        fname2 = curdir1 & curdir22


        FileOpen(fnum, fname2, OpenMode.Input)
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        Do Until EOF(fnum)
            ' LineInput drops the line ending, so the next line adds CrLf back to keep the file's
            ' lines apart.
            strLine = LineInput(fnum)
            RichTexthelp.Text = RichTexthelp.Text & strLine & ControlChars.CrLf
        Loop
        FileClose(fnum)

    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        RichTexthelp.Visible = False
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim strLine As String, fnum As Integer, curdir1 As String, fname2 As String, curdir22 As String

        fnum = FreeFile()
        curdir1 = IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir1," & curdir1
        ' Same reading loop as MenuItem23_Click, but for the Japanese help file.
        curdir22 = "\将踏陣ヘルプ2.txt"
        fname2 = curdir1 & curdir22


        FileOpen(fnum, fname2, OpenMode.Input)
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        Do Until EOF(fnum)
            strLine = LineInput(fnum)
            RichTexthelp.Text = RichTexthelp.Text & strLine & ControlChars.CrLf
        Loop
        FileClose(fnum)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' lang 2 selects the English labels; MenuItem14_Click replays this handler when lang is 2.
        lang = 2

        BtnFix1.Text = "Fix"
        BtnFix2.Text = "Score Clear"
        btnSTART.Text = "START"
        GroupBox1.Text = "Level selection "
        RadioButton1.Text = "Beginners"
        RadioButton2.Text = "Junior Class"
        RadioButton3.Text = "Senior Class"
        Label1.Text = "Your Backyard"
        Label2.Text = "PC's Backyard"
        Button4.Text = "Retry!"

        GroupBox2.Text = "Initial Arrangement"
        RadioButton4.Text = "by player-self"
        RadioButton5.Text = "Auto"
        Checksound.Text = "Sound"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' lang 1 selects the Japanese labels.
        lang = 1

        BtnFix1.Text = "確定"

        BtnFix2.Text = "点数消去"
        btnSTART.Text = "開始"
        GroupBox1.Text = "難易度 "
        RadioButton1.Text = "初級"
        RadioButton2.Text = "中級"
        RadioButton3.Text = "上級"
        Label1.Text = "あなたの陣営"
        Label2.Text = "パソコンの陣営"
        GroupBox2.Text = "駒並べ選択"
        RadioButton4.Text = "手並べ"
        RadioButton5.Text = "自動並べ"
        Checksound.Text = "サウンド"
        Button4.Text = "もう一度!"
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        ' After LastRec, the controls are rebuilt from lang, narabe and lvl. Calling the label
        ' handlers directly reuses their text without a real button click.
        LastRec()
        Select Case lang
            Case 1
                Button3_Click(sender, e)
            Case 2
                Button2_Click(sender, e)
        End Select
        Select Case narabe
            Case 1
                ' Checking a radio button fires its CheckedChanged handler, which writes the same
                ' value back to narabe or lvl.
                RadioButton4.Checked = True
                RadioButton5.Checked = False
            Case 2
                RadioButton4.Checked = False
                RadioButton5.Checked = True
        End Select
        ' Level is copied from lvl before the buttons are set, which leaves lvl itself unchanged.
        Level = lvl

        Select Case lvl
            Case 1
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                RadioButton3.Checked = False
            Case 2
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                RadioButton3.Checked = False
            Case 3
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton3.Checked = True
        End Select
        ' Redraws the 15 result boxes from Sc: 0 clears both, 1 puts the WCbox image on the A
        ' side, and 2 puts it on the B side. The other side gets the BCbox image.
        For i = 0 To 14
            Select Case (Sc(i))
                Case (0)
                    WLpbxA(i).Image = Nothing  
                    WLpbxB(i).Image = Nothing
                Case (1)
                    ' Shiro and Kuro are only incremented here; this loop does not zero them.
                    Shiro = Shiro + 1
                    WLpbxA(i).Image = WCbox.Image
                    WLpbxB(i).Image = BCbox.Image
                Case (2)
                    Kuro = Kuro + 1
                    WLpbxA(i).Image = BCbox.Image
                    WLpbxB(i).Image = WCbox.Image
            End Select
        Next
        final_comments()


    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        MenuItem14_Click(sender, e)
    End Sub

    Private Sub PictA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictA0.Click



    End Sub

    ''' <summary>
    ''' Writes settings and scores to iniscore2.txt in the working directory. OpenMode.Output
    ''' replaces any existing file.
    ''' </summary>
    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click

        fnum2 = FreeFile()
        curdir21 = IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir21," & curdir21
        curdir22 = "\iniscore2.txt"
        fname2 = curdir21 & curdir22

        FileOpen(fnum2, fname2, OpenMode.Output)
        ' Twenty Print calls come first; a reader of this file must skip the same prefix.
        For i = 0 To 19
            Print(fnum2, "")
        Next i
        ' Each value is stored with a fixed offset that a reader must subtract: lang + 19, narabe
        ' + 45, lvl + 10, Koma + 25, then Sc(i) + i. For example, lang 2 is written as 21, and
        ' Sc(3) = 1 as 4. The sound flag is written as a Boolean without an offset.
        PrintLine(fnum2, lang + 19)
        PrintLine(fnum2, narabe + 45)
        PrintLine(fnum2, lvl + 10)
        PrintLine(fnum2, Checksound.Checked)
        PrintLine(fnum2, Koma + 25)
        For i = 0 To 14
            ' Adding the index i makes the same score give a different stored number in each row,
            ' so rows must be read back in this order.
            PrintLine(fnum2, Sc(i) + i)

        Next i
        FileClose(fnum2)

    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click


        ' This writes the same file layout as MenuItem28_Click, so both must change together or
        ' saved scores will not read back.
        fnum2 = FreeFile()
        curdir21 = IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir21," & curdir21
        curdir22 = "\iniscore2.txt"
        fname2 = curdir21 & curdir22

        FileOpen(fnum2, fname2, OpenMode.Output)
        For i = 0 To 19
            Print(fnum2, "")
        Next i
        PrintLine(fnum2, lang + 19)
        PrintLine(fnum2, narabe + 45)
        PrintLine(fnum2, lvl + 10)
        PrintLine(fnum2, Checksound.Checked)
        PrintLine(fnum2, Koma + 25)
        For i = 0 To 14
            PrintLine(fnum2, Sc(i) + i)
        Next i
        FileClose(fnum2)

    End Sub

    Private Sub MenuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuQuit.Click
        ' Closing raises the Closed event, so Form1_closed still releases the MIDI port and files.
        Me.Close()

    End Sub

    Private Sub MenuEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEnd.Click
        Me.Close()
    End Sub

    Private Sub PictB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictB4.Click


    End Sub

    Private Sub PictA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictA1.Click

    End Sub
End Class


Namespace My.Resources

    ''' <summary>
    ''' Gives typed access to the assembly's embedded resources.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")> _
    Friend Module Resources

        ''' <summary>
        ''' Stays Nothing until ResourceManager is first read.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is created once, for the base name ThreeStepGame.Resources in this
                ' assembly, and cached for later calls.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ThreeStepGame.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '<summary>
        '  Overrides the current UI culture for all resource lookups using this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Returns Nothing until a caller sets a culture.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace
