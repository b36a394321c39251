' Holds the form's designer-generated setup and the fields that the rest of this partial class
' shares. The constructor builds the controls through InitializeComponent, and Dispose releases
' the designer's component container before the base form cleans up. The WithEvents fields expose
' each picture box and button so that handlers with Handles clauses can bind to them. Below the
' region, arrays of PictureBox references and many integer arrays and scalars live as form fields,
' so their values persist from one handler call to the next.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so code that touches a
    ''' control must not run earlier in this constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しはWindows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'フォームが既定のインスタンスのメンバをクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path, other
        ' managed objects such as components must not be touched.
        If disposing Then
            ' components stays Nothing when the designer created no component that needs it, so
            ' the guard avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these fields, and assigning a new
    ''' control to a field moves those handlers to it. PicBox0 through PicBox24 give 25 boxes, with
    ''' PicBox16 declared after PicBox24.
    ''' </summary>
    Friend WithEvents PicBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA10 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSTART As System.Windows.Forms.Button
    Friend WithEvents PicB9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB0 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnFix1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA4 As System.Windows.Forms.PictureBox

#End Region

    ''' <summary>
    ''' A VB bound is the highest index, so PBox(24) has 25 slots (0 to 24), PABox(9) has 10, and
    ''' PBox2(4, 4) has 5 × 5 = 25. The trailing As PictureBox types every name in the list. Slots
    ''' hold Nothing until assigned, and an index past the bound throws IndexOutOfRangeException.
    ''' </summary>
    Dim PBox(24), PABox(9), PBBox(9), PBox2(4, 4), PBw(24), PBg(24), WLpbxA(15), WLpbxB(15) As PictureBox
    ''' <summary>
    ''' Each of the four arrays has 25 integers, all starting at 0.
    ''' </summary>
    Dim KindA(24), KindB(24), KindC(24), KindD(24) As Integer
    ''' <summary>
    ''' Flag2 is the only one of these four that starts at 1; the other three start at 0.
    ''' </summary>
    Dim Tg As Integer = 0, Flag2 As Integer = 1, Tjb As Integer = 0, flag1 As Integer = 0

    'Flag
    Dim Tou(13), Stp(13), Tej(13), Nopiecepoint(12), firstzero(12), secondzero(12), thirdzero(12), satellite(12), Sc(15) As Integer

    ''' <summary>
    ''' Inside this class the field name hides the Microsoft.VisualBasic Rnd function, because VB
    ''' names are case-insensitive. A single instance kept for the form's lifetime continues one
    ''' random sequence instead of reseeding on each use.
    ''' </summary>
    Dim rnd As New Random
    ''' <summary>
    ''' pos(24, 24, 24) holds 25 × 25 × 25 = 15625 integers. Each Piece…box(3, 2) array is 4 × 3 =
    ''' 12 cells, and r(9) has 10.
    ''' </summary>
    Dim pos(24, 24, 24), PieceAbox(3, 2), PieceBbox(3, 2), PieceCbox(3, 2), r(9), PieceA1box(3, 2), PieceA2box(3, 2), PieceA3box(3, 2) As Integer
    Dim TMR As Integer = 0
    ''' <summary>
    ''' btnSTART_MouseDown assigns the neighbour table to intNextpoint at every start. intComppoint
    ''' is ReadOnly, which fixes only the array reference: its 25 × 10 elements can still be written.
    ''' </summary>
    Dim intNextpoint(24, 9) As Integer '各点の動かせる位置を調べる
    ReadOnly intComppoint(24, 9) As Integer 'PC用
    ''' <summary>
    ''' kougekiten(6) has 7 slots, and each pt… array bound of 1 gives exactly two slots, indices 0
    ''' and 1.
    ''' </summary>
    Dim kougekiten(6), ptba(1), ptbb(1), ptbc(1), ptbd(1), ptbe(1), ptbf(1), ptbg(1), ptbh(1) As Integer

    'Search, scoring and move state
    Dim A1, A2, Anokori, Atcabl, B1, B2, Bnokori, C1, C2, CrownBscore, Knokori, Kzennokori, PD, PE, PF, PG, PH, PPA, PPB, PTfirst, PTsecd, PTthrd As Integer
    ''' <summary>
    ''' These are fields, not locals, so each keeps the last value written to it. A routine that
    ''' needs a fresh value must reset it itself rather than rely on the initial 0.
    ''' </summary>
    Dim ai, aite, aj, atcdflg, atcflg, bi, bj, bk, bl2, ci, cj, ck, crownscore, crscore, di, dj, dk, domimaxscore, ei, ej, ek, fi, finalscore, fj, fk, flag3, gi, gj, gk As Integer
    Dim hirascore, hscore, iniscore, kakutokuten, karimaxscore, kariscore, karistep, kenseiten, kikenflg, kikenscore, kougeki, maxscore, midscore, na, nxtp, p As Integer
    Dim pt0, pt1, pt2, pt3, pt4, pt5, pt6, pt7, pt8, pt9, pt10, pt11, pt12, pt13, ptB1, ptB2 As Integer
    Dim sa, sbs, score, seigenkoma, stpflg, stpp, ta, test, tobi, vicflg, w, wflg, winflg, xi, xj, yi, ym, yn, zennokoriima, zennokorimae, zero, zeroBA, zerocount As Integer

End Class
