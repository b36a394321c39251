Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PicBox0 = New System.Windows.Forms.PictureBox
        Me.PicBox1 = New System.Windows.Forms.PictureBox
        Me.PicBox2 = New System.Windows.Forms.PictureBox
        Me.PicBox3 = New System.Windows.Forms.PictureBox
        Me.PicBox4 = New System.Windows.Forms.PictureBox
        Me.PicBox5 = New System.Windows.Forms.PictureBox
        Me.PicBox6 = New System.Windows.Forms.PictureBox
        Me.PicBox7 = New System.Windows.Forms.PictureBox
        Me.PicBox8 = New System.Windows.Forms.PictureBox
        Me.PicBox9 = New System.Windows.Forms.PictureBox
        Me.PicBox10 = New System.Windows.Forms.PictureBox
        Me.PicBox11 = New System.Windows.Forms.PictureBox
        Me.PicBox12 = New System.Windows.Forms.PictureBox
        Me.PicBox13 = New System.Windows.Forms.PictureBox
        Me.PicBox14 = New System.Windows.Forms.PictureBox
        Me.PicBox15 = New System.Windows.Forms.PictureBox
        Me.PicBox16 = New System.Windows.Forms.PictureBox
        Me.PicBox17 = New System.Windows.Forms.PictureBox
        Me.PicBox18 = New System.Windows.Forms.PictureBox
        Me.PicBox19 = New System.Windows.Forms.PictureBox
        Me.PicBox20 = New System.Windows.Forms.PictureBox
        Me.PicBox21 = New System.Windows.Forms.PictureBox
        Me.PicBox22 = New System.Windows.Forms.PictureBox
        Me.PicBox23 = New System.Windows.Forms.PictureBox
        Me.PicBox24 = New System.Windows.Forms.PictureBox
        Me.PicBackW0 = New System.Windows.Forms.PictureBox
        Me.PicBackW4 = New System.Windows.Forms.PictureBox
        Me.PicBackW24 = New System.Windows.Forms.PictureBox
        Me.PicBackW20 = New System.Windows.Forms.PictureBox
        Me.PicBackW1 = New System.Windows.Forms.PictureBox
        Me.PicBackW2 = New System.Windows.Forms.PictureBox
        Me.PicBackW3 = New System.Windows.Forms.PictureBox
        Me.PicBackW5 = New System.Windows.Forms.PictureBox
        Me.PicBackW10 = New System.Windows.Forms.PictureBox
        Me.PicBackW15 = New System.Windows.Forms.PictureBox
        Me.PicBackW19 = New System.Windows.Forms.PictureBox
        Me.PicBackW14 = New System.Windows.Forms.PictureBox
        Me.PicBackW9 = New System.Windows.Forms.PictureBox
        Me.PicBackW23 = New System.Windows.Forms.PictureBox
        Me.PicBackW22 = New System.Windows.Forms.PictureBox
        Me.PicBackW21 = New System.Windows.Forms.PictureBox
        Me.PicBackW6 = New System.Windows.Forms.PictureBox
        Me.PicBackW7 = New System.Windows.Forms.PictureBox
        Me.PicBackW8 = New System.Windows.Forms.PictureBox
        Me.PicBackW11 = New System.Windows.Forms.PictureBox
        Me.PicBackW12 = New System.Windows.Forms.PictureBox
        Me.PicBackW13 = New System.Windows.Forms.PictureBox
        Me.PicBackW16 = New System.Windows.Forms.PictureBox
        Me.PicBackW17 = New System.Windows.Forms.PictureBox
        Me.PicBackW18 = New System.Windows.Forms.PictureBox
        Me.PicA1 = New System.Windows.Forms.PictureBox
        Me.PicA2 = New System.Windows.Forms.PictureBox
        Me.PicA3 = New System.Windows.Forms.PictureBox
        Me.PicA0 = New System.Windows.Forms.PictureBox
        Me.PictBox1 = New System.Windows.Forms.PictureBox
        Me.PictA1 = New System.Windows.Forms.PictureBox
        Me.PictA0 = New System.Windows.Forms.PictureBox
        Me.PicA6 = New System.Windows.Forms.PictureBox
        Me.PicA5 = New System.Windows.Forms.PictureBox
        Me.PicA4 = New System.Windows.Forms.PictureBox
        Me.PictA4 = New System.Windows.Forms.PictureBox
        Me.PicA7 = New System.Windows.Forms.PictureBox
        Me.PicA8 = New System.Windows.Forms.PictureBox
        Me.PicA9 = New System.Windows.Forms.PictureBox
        Me.PictA7 = New System.Windows.Forms.PictureBox
        Me.PictA10 = New System.Windows.Forms.PictureBox
        Me.btnSTART = New System.Windows.Forms.Button
        Me.PicB9 = New System.Windows.Forms.PictureBox
        Me.PicB8 = New System.Windows.Forms.PictureBox
        Me.PicB6 = New System.Windows.Forms.PictureBox
        Me.PicB7 = New System.Windows.Forms.PictureBox
        Me.PicB5 = New System.Windows.Forms.PictureBox
        Me.PicB4 = New System.Windows.Forms.PictureBox
        Me.PicB0 = New System.Windows.Forms.PictureBox
        Me.PicB3 = New System.Windows.Forms.PictureBox
        Me.PicB2 = New System.Windows.Forms.PictureBox
        Me.PicB1 = New System.Windows.Forms.PictureBox
        Me.PictB1 = New System.Windows.Forms.PictureBox
        Me.PictB4 = New System.Windows.Forms.PictureBox
        Me.PictB7 = New System.Windows.Forms.PictureBox
        Me.PictB10 = New System.Windows.Forms.PictureBox
        Me.PictB0 = New System.Windows.Forms.PictureBox
        Me.BtnFix1 = New System.Windows.Forms.Button
        Me.BtnFix2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictBB10 = New System.Windows.Forms.PictureBox
        Me.PictBB7 = New System.Windows.Forms.PictureBox
        Me.PictBB4 = New System.Windows.Forms.PictureBox
        Me.PictBB1 = New System.Windows.Forms.PictureBox
        Me.PictAA10 = New System.Windows.Forms.PictureBox
        Me.PictAA7 = New System.Windows.Forms.PictureBox
        Me.PictAA4 = New System.Windows.Forms.PictureBox
        Me.PictAA11 = New System.Windows.Forms.PictureBox
        Me.PictAA1 = New System.Windows.Forms.PictureBox
        Me.PicBackG18 = New System.Windows.Forms.PictureBox
        Me.PicBackG17 = New System.Windows.Forms.PictureBox
        Me.PicBackG16 = New System.Windows.Forms.PictureBox
        Me.PicBackG13 = New System.Windows.Forms.PictureBox
        Me.PicBackG12 = New System.Windows.Forms.PictureBox
        Me.PicBackG11 = New System.Windows.Forms.PictureBox
        Me.PicBackG8 = New System.Windows.Forms.PictureBox
        Me.PicBackG7 = New System.Windows.Forms.PictureBox
        Me.PicBackG6 = New System.Windows.Forms.PictureBox
        Me.PicBackG21 = New System.Windows.Forms.PictureBox
        Me.PicBackG22 = New System.Windows.Forms.PictureBox
        Me.PicBackG23 = New System.Windows.Forms.PictureBox
        Me.PicBackG9 = New System.Windows.Forms.PictureBox
        Me.PicBackG14 = New System.Windows.Forms.PictureBox
        Me.PicBackG19 = New System.Windows.Forms.PictureBox
        Me.PicBackG15 = New System.Windows.Forms.PictureBox
        Me.PicBackG10 = New System.Windows.Forms.PictureBox
        Me.PicBackG5 = New System.Windows.Forms.PictureBox
        Me.PicBackG3 = New System.Windows.Forms.PictureBox
        Me.PicBackG2 = New System.Windows.Forms.PictureBox
        Me.PicBackG1 = New System.Windows.Forms.PictureBox
        Me.PicBackG20 = New System.Windows.Forms.PictureBox
        Me.PicBackG24 = New System.Windows.Forms.PictureBox
        Me.PicBackG4 = New System.Windows.Forms.PictureBox
        Me.PicBackG0 = New System.Windows.Forms.PictureBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.WLpboxA1 = New System.Windows.Forms.PictureBox
        Me.WLpboxA2 = New System.Windows.Forms.PictureBox
        Me.WLpboxA4 = New System.Windows.Forms.PictureBox
        Me.WLpboxA3 = New System.Windows.Forms.PictureBox
        Me.WLpboxA8 = New System.Windows.Forms.PictureBox
        Me.WLpboxA7 = New System.Windows.Forms.PictureBox
        Me.WLpboxA6 = New System.Windows.Forms.PictureBox
        Me.wlpboxA5 = New System.Windows.Forms.PictureBox
        Me.WLpboxA15 = New System.Windows.Forms.PictureBox
        Me.WLpboxA14 = New System.Windows.Forms.PictureBox
        Me.WLpboxA13 = New System.Windows.Forms.PictureBox
        Me.WLpboxA12 = New System.Windows.Forms.PictureBox
        Me.WLpboxA10 = New System.Windows.Forms.PictureBox
        Me.WLpboxA11 = New System.Windows.Forms.PictureBox
        Me.WLpboxA9 = New System.Windows.Forms.PictureBox
        Me.WLpboxB15 = New System.Windows.Forms.PictureBox
        Me.WLpboxB14 = New System.Windows.Forms.PictureBox
        Me.WLpboxB13 = New System.Windows.Forms.PictureBox
        Me.WLpboxB12 = New System.Windows.Forms.PictureBox
        Me.WLpboxB10 = New System.Windows.Forms.PictureBox
        Me.WLpboxB11 = New System.Windows.Forms.PictureBox
        Me.WLpboxB9 = New System.Windows.Forms.PictureBox
        Me.WLpboxB8 = New System.Windows.Forms.PictureBox
        Me.WLpboxB7 = New System.Windows.Forms.PictureBox
        Me.WLpboxB6 = New System.Windows.Forms.PictureBox
        Me.WLpboxB5 = New System.Windows.Forms.PictureBox
        Me.WLpboxB4 = New System.Windows.Forms.PictureBox
        Me.WLpboxB3 = New System.Windows.Forms.PictureBox
        Me.WLpboxB2 = New System.Windows.Forms.PictureBox
        Me.WLpboxB1 = New System.Windows.Forms.PictureBox
        Me.BCbox = New System.Windows.Forms.PictureBox
        Me.WCbox = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txtInst = New System.Windows.Forms.TextBox
        Me.btnInst = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuQuit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuEnd = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.RichTexthelp = New System.Windows.Forms.RichTextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Checksound = New System.Windows.Forms.CheckBox
        Me.PictAA0 = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        CType(Me.PicBox0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackW18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictA0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicA9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictA7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictA10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictB0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictBB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBackG0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wlpboxA5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxA9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WLpboxB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WCbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictAA0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicBox0
        '
        Me.PicBox0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox0.Image = CType(resources.GetObject("PicBox0.Image"), System.Drawing.Image)
        Me.PicBox0.Location = New System.Drawing.Point(237, 48)
        Me.PicBox0.Name = "PicBox0"
        Me.PicBox0.Size = New System.Drawing.Size(100, 100)
        Me.PicBox0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox0.TabIndex = 0
        Me.PicBox0.TabStop = False
        Me.PicBox0.Tag = "0"
        '
        'PicBox1
        '
        Me.PicBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox1.Image = CType(resources.GetObject("PicBox1.Image"), System.Drawing.Image)
        Me.PicBox1.Location = New System.Drawing.Point(341, 48)
        Me.PicBox1.Name = "PicBox1"
        Me.PicBox1.Size = New System.Drawing.Size(100, 100)
        Me.PicBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox1.TabIndex = 1
        Me.PicBox1.TabStop = False
        Me.PicBox1.Tag = "1"
        '
        'PicBox2
        '
        Me.PicBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox2.Image = CType(resources.GetObject("PicBox2.Image"), System.Drawing.Image)
        Me.PicBox2.Location = New System.Drawing.Point(445, 48)
        Me.PicBox2.Name = "PicBox2"
        Me.PicBox2.Size = New System.Drawing.Size(100, 100)
        Me.PicBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox2.TabIndex = 2
        Me.PicBox2.TabStop = False
        Me.PicBox2.Tag = "2"
        '
        'PicBox3
        '
        Me.PicBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox3.Image = CType(resources.GetObject("PicBox3.Image"), System.Drawing.Image)
        Me.PicBox3.Location = New System.Drawing.Point(549, 48)
        Me.PicBox3.Name = "PicBox3"
        Me.PicBox3.Size = New System.Drawing.Size(100, 100)
        Me.PicBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox3.TabIndex = 3
        Me.PicBox3.TabStop = False
        Me.PicBox3.Tag = "3"
        '
        'PicBox4
        '
        Me.PicBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox4.Image = CType(resources.GetObject("PicBox4.Image"), System.Drawing.Image)
        Me.PicBox4.Location = New System.Drawing.Point(653, 48)
        Me.PicBox4.Name = "PicBox4"
        Me.PicBox4.Size = New System.Drawing.Size(100, 100)
        Me.PicBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox4.TabIndex = 4
        Me.PicBox4.TabStop = False
        Me.PicBox4.Tag = "4"
        '
        'PicBox5
        '
        Me.PicBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox5.Image = CType(resources.GetObject("PicBox5.Image"), System.Drawing.Image)
        Me.PicBox5.Location = New System.Drawing.Point(237, 152)
        Me.PicBox5.Name = "PicBox5"
        Me.PicBox5.Size = New System.Drawing.Size(100, 100)
        Me.PicBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox5.TabIndex = 5
        Me.PicBox5.TabStop = False
        Me.PicBox5.Tag = "5"
        '
        'PicBox6
        '
        Me.PicBox6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox6.Image = CType(resources.GetObject("PicBox6.Image"), System.Drawing.Image)
        Me.PicBox6.Location = New System.Drawing.Point(341, 152)
        Me.PicBox6.Name = "PicBox6"
        Me.PicBox6.Size = New System.Drawing.Size(100, 100)
        Me.PicBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox6.TabIndex = 6
        Me.PicBox6.TabStop = False
        Me.PicBox6.Tag = "6"
        '
        'PicBox7
        '
        Me.PicBox7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox7.Image = CType(resources.GetObject("PicBox7.Image"), System.Drawing.Image)
        Me.PicBox7.Location = New System.Drawing.Point(445, 152)
        Me.PicBox7.Name = "PicBox7"
        Me.PicBox7.Size = New System.Drawing.Size(100, 100)
        Me.PicBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox7.TabIndex = 7
        Me.PicBox7.TabStop = False
        Me.PicBox7.Tag = "7"
        '
        'PicBox8
        '
        Me.PicBox8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox8.Image = CType(resources.GetObject("PicBox8.Image"), System.Drawing.Image)
        Me.PicBox8.Location = New System.Drawing.Point(549, 152)
        Me.PicBox8.Name = "PicBox8"
        Me.PicBox8.Size = New System.Drawing.Size(100, 100)
        Me.PicBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox8.TabIndex = 8
        Me.PicBox8.TabStop = False
        Me.PicBox8.Tag = "8"
        '
        'PicBox9
        '
        Me.PicBox9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox9.Image = CType(resources.GetObject("PicBox9.Image"), System.Drawing.Image)
        Me.PicBox9.Location = New System.Drawing.Point(653, 152)
        Me.PicBox9.Name = "PicBox9"
        Me.PicBox9.Size = New System.Drawing.Size(100, 100)
        Me.PicBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox9.TabIndex = 9
        Me.PicBox9.TabStop = False
        Me.PicBox9.Tag = "9"
        '
        'PicBox10
        '
        Me.PicBox10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox10.Image = CType(resources.GetObject("PicBox10.Image"), System.Drawing.Image)
        Me.PicBox10.Location = New System.Drawing.Point(237, 256)
        Me.PicBox10.Name = "PicBox10"
        Me.PicBox10.Size = New System.Drawing.Size(100, 100)
        Me.PicBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox10.TabIndex = 10
        Me.PicBox10.TabStop = False
        Me.PicBox10.Tag = "10"
        '
        'PicBox11
        '
        Me.PicBox11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox11.Image = CType(resources.GetObject("PicBox11.Image"), System.Drawing.Image)
        Me.PicBox11.Location = New System.Drawing.Point(341, 256)
        Me.PicBox11.Name = "PicBox11"
        Me.PicBox11.Size = New System.Drawing.Size(100, 100)
        Me.PicBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox11.TabIndex = 11
        Me.PicBox11.TabStop = False
        Me.PicBox11.Tag = "11"
        '
        'PicBox12
        '
        Me.PicBox12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox12.Image = CType(resources.GetObject("PicBox12.Image"), System.Drawing.Image)
        Me.PicBox12.Location = New System.Drawing.Point(445, 256)
        Me.PicBox12.Name = "PicBox12"
        Me.PicBox12.Size = New System.Drawing.Size(100, 100)
        Me.PicBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox12.TabIndex = 12
        Me.PicBox12.TabStop = False
        Me.PicBox12.Tag = "12"
        '
        'PicBox13
        '
        Me.PicBox13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox13.Image = CType(resources.GetObject("PicBox13.Image"), System.Drawing.Image)
        Me.PicBox13.Location = New System.Drawing.Point(549, 256)
        Me.PicBox13.Name = "PicBox13"
        Me.PicBox13.Size = New System.Drawing.Size(100, 100)
        Me.PicBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox13.TabIndex = 13
        Me.PicBox13.TabStop = False
        Me.PicBox13.Tag = "13"
        '
        'PicBox14
        '
        Me.PicBox14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox14.Image = CType(resources.GetObject("PicBox14.Image"), System.Drawing.Image)
        Me.PicBox14.Location = New System.Drawing.Point(653, 256)
        Me.PicBox14.Name = "PicBox14"
        Me.PicBox14.Size = New System.Drawing.Size(100, 100)
        Me.PicBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox14.TabIndex = 14
        Me.PicBox14.TabStop = False
        Me.PicBox14.Tag = "14"
        '
        'PicBox15
        '
        Me.PicBox15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox15.Image = CType(resources.GetObject("PicBox15.Image"), System.Drawing.Image)
        Me.PicBox15.Location = New System.Drawing.Point(237, 360)
        Me.PicBox15.Name = "PicBox15"
        Me.PicBox15.Size = New System.Drawing.Size(100, 100)
        Me.PicBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox15.TabIndex = 15
        Me.PicBox15.TabStop = False
        Me.PicBox15.Tag = "15"
        '
        'PicBox16
        '
        Me.PicBox16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox16.Image = CType(resources.GetObject("PicBox16.Image"), System.Drawing.Image)
        Me.PicBox16.Location = New System.Drawing.Point(341, 360)
        Me.PicBox16.Name = "PicBox16"
        Me.PicBox16.Size = New System.Drawing.Size(100, 100)
        Me.PicBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox16.TabIndex = 16
        Me.PicBox16.TabStop = False
        Me.PicBox16.Tag = "16"
        '
        'PicBox17
        '
        Me.PicBox17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox17.Image = CType(resources.GetObject("PicBox17.Image"), System.Drawing.Image)
        Me.PicBox17.Location = New System.Drawing.Point(445, 360)
        Me.PicBox17.Name = "PicBox17"
        Me.PicBox17.Size = New System.Drawing.Size(100, 100)
        Me.PicBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox17.TabIndex = 17
        Me.PicBox17.TabStop = False
        Me.PicBox17.Tag = "17"
        '
        'PicBox18
        '
        Me.PicBox18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox18.Image = CType(resources.GetObject("PicBox18.Image"), System.Drawing.Image)
        Me.PicBox18.Location = New System.Drawing.Point(549, 360)
        Me.PicBox18.Name = "PicBox18"
        Me.PicBox18.Size = New System.Drawing.Size(100, 100)
        Me.PicBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox18.TabIndex = 18
        Me.PicBox18.TabStop = False
        Me.PicBox18.Tag = "18"
        '
        'PicBox19
        '
        Me.PicBox19.BackColor = System.Drawing.SystemColors.Control
        Me.PicBox19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox19.Image = CType(resources.GetObject("PicBox19.Image"), System.Drawing.Image)
        Me.PicBox19.Location = New System.Drawing.Point(653, 360)
        Me.PicBox19.Name = "PicBox19"
        Me.PicBox19.Size = New System.Drawing.Size(100, 100)
        Me.PicBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox19.TabIndex = 19
        Me.PicBox19.TabStop = False
        Me.PicBox19.Tag = "19"
        '
        'PicBox20
        '
        Me.PicBox20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox20.Image = CType(resources.GetObject("PicBox20.Image"), System.Drawing.Image)
        Me.PicBox20.Location = New System.Drawing.Point(237, 464)
        Me.PicBox20.Name = "PicBox20"
        Me.PicBox20.Size = New System.Drawing.Size(100, 100)
        Me.PicBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox20.TabIndex = 20
        Me.PicBox20.TabStop = False
        Me.PicBox20.Tag = "20"
        '
        'PicBox21
        '
        Me.PicBox21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox21.Image = CType(resources.GetObject("PicBox21.Image"), System.Drawing.Image)
        Me.PicBox21.Location = New System.Drawing.Point(341, 464)
        Me.PicBox21.Name = "PicBox21"
        Me.PicBox21.Size = New System.Drawing.Size(100, 100)
        Me.PicBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox21.TabIndex = 21
        Me.PicBox21.TabStop = False
        Me.PicBox21.Tag = "21"
        '
        'PicBox22
        '
        Me.PicBox22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox22.Image = CType(resources.GetObject("PicBox22.Image"), System.Drawing.Image)
        Me.PicBox22.Location = New System.Drawing.Point(445, 464)
        Me.PicBox22.Name = "PicBox22"
        Me.PicBox22.Size = New System.Drawing.Size(100, 100)
        Me.PicBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox22.TabIndex = 22
        Me.PicBox22.TabStop = False
        Me.PicBox22.Tag = "22"
        '
        'PicBox23
        '
        Me.PicBox23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox23.Image = CType(resources.GetObject("PicBox23.Image"), System.Drawing.Image)
        Me.PicBox23.Location = New System.Drawing.Point(549, 464)
        Me.PicBox23.Name = "PicBox23"
        Me.PicBox23.Size = New System.Drawing.Size(100, 100)
        Me.PicBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox23.TabIndex = 23
        Me.PicBox23.TabStop = False
        Me.PicBox23.Tag = "23"
        '
        'PicBox24
        '
        Me.PicBox24.AccessibleName = "1"
        Me.PicBox24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox24.Image = CType(resources.GetObject("PicBox24.Image"), System.Drawing.Image)
        Me.PicBox24.Location = New System.Drawing.Point(653, 464)
        Me.PicBox24.Name = "PicBox24"
        Me.PicBox24.Size = New System.Drawing.Size(100, 100)
        Me.PicBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBox24.TabIndex = 24
        Me.PicBox24.TabStop = False
        Me.PicBox24.Tag = "24"
        '
        'PicBackW0
        '
        Me.PicBackW0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW0.Image = CType(resources.GetObject("PicBackW0.Image"), System.Drawing.Image)
        Me.PicBackW0.Location = New System.Drawing.Point(1136, 328)
        Me.PicBackW0.Name = "PicBackW0"
        Me.PicBackW0.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW0.TabIndex = 25
        Me.PicBackW0.TabStop = False
        '
        'PicBackW4
        '
        Me.PicBackW4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW4.Image = CType(resources.GetObject("PicBackW4.Image"), System.Drawing.Image)
        Me.PicBackW4.Location = New System.Drawing.Point(1232, 328)
        Me.PicBackW4.Name = "PicBackW4"
        Me.PicBackW4.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW4.TabIndex = 26
        Me.PicBackW4.TabStop = False
        '
        'PicBackW24
        '
        Me.PicBackW24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW24.Image = CType(resources.GetObject("PicBackW24.Image"), System.Drawing.Image)
        Me.PicBackW24.Location = New System.Drawing.Point(1232, 424)
        Me.PicBackW24.Name = "PicBackW24"
        Me.PicBackW24.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW24.TabIndex = 27
        Me.PicBackW24.TabStop = False
        '
        'PicBackW20
        '
        Me.PicBackW20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW20.Image = CType(resources.GetObject("PicBackW20.Image"), System.Drawing.Image)
        Me.PicBackW20.Location = New System.Drawing.Point(1136, 424)
        Me.PicBackW20.Name = "PicBackW20"
        Me.PicBackW20.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW20.TabIndex = 28
        Me.PicBackW20.TabStop = False
        '
        'PicBackW1
        '
        Me.PicBackW1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW1.Image = CType(resources.GetObject("PicBackW1.Image"), System.Drawing.Image)
        Me.PicBackW1.Location = New System.Drawing.Point(1160, 328)
        Me.PicBackW1.Name = "PicBackW1"
        Me.PicBackW1.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW1.TabIndex = 29
        Me.PicBackW1.TabStop = False
        '
        'PicBackW2
        '
        Me.PicBackW2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW2.Image = CType(resources.GetObject("PicBackW2.Image"), System.Drawing.Image)
        Me.PicBackW2.Location = New System.Drawing.Point(1184, 328)
        Me.PicBackW2.Name = "PicBackW2"
        Me.PicBackW2.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW2.TabIndex = 30
        Me.PicBackW2.TabStop = False
        '
        'PicBackW3
        '
        Me.PicBackW3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW3.Image = CType(resources.GetObject("PicBackW3.Image"), System.Drawing.Image)
        Me.PicBackW3.Location = New System.Drawing.Point(1208, 328)
        Me.PicBackW3.Name = "PicBackW3"
        Me.PicBackW3.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW3.TabIndex = 31
        Me.PicBackW3.TabStop = False
        '
        'PicBackW5
        '
        Me.PicBackW5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW5.Image = CType(resources.GetObject("PicBackW5.Image"), System.Drawing.Image)
        Me.PicBackW5.Location = New System.Drawing.Point(1136, 352)
        Me.PicBackW5.Name = "PicBackW5"
        Me.PicBackW5.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW5.TabIndex = 32
        Me.PicBackW5.TabStop = False
        '
        'PicBackW10
        '
        Me.PicBackW10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW10.Image = CType(resources.GetObject("PicBackW10.Image"), System.Drawing.Image)
        Me.PicBackW10.Location = New System.Drawing.Point(1136, 376)
        Me.PicBackW10.Name = "PicBackW10"
        Me.PicBackW10.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW10.TabIndex = 33
        Me.PicBackW10.TabStop = False
        '
        'PicBackW15
        '
        Me.PicBackW15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW15.Image = CType(resources.GetObject("PicBackW15.Image"), System.Drawing.Image)
        Me.PicBackW15.Location = New System.Drawing.Point(1136, 400)
        Me.PicBackW15.Name = "PicBackW15"
        Me.PicBackW15.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW15.TabIndex = 34
        Me.PicBackW15.TabStop = False
        '
        'PicBackW19
        '
        Me.PicBackW19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW19.Image = CType(resources.GetObject("PicBackW19.Image"), System.Drawing.Image)
        Me.PicBackW19.Location = New System.Drawing.Point(1232, 400)
        Me.PicBackW19.Name = "PicBackW19"
        Me.PicBackW19.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW19.TabIndex = 35
        Me.PicBackW19.TabStop = False
        '
        'PicBackW14
        '
        Me.PicBackW14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW14.Image = CType(resources.GetObject("PicBackW14.Image"), System.Drawing.Image)
        Me.PicBackW14.Location = New System.Drawing.Point(1232, 376)
        Me.PicBackW14.Name = "PicBackW14"
        Me.PicBackW14.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW14.TabIndex = 36
        Me.PicBackW14.TabStop = False
        '
        'PicBackW9
        '
        Me.PicBackW9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW9.Image = CType(resources.GetObject("PicBackW9.Image"), System.Drawing.Image)
        Me.PicBackW9.Location = New System.Drawing.Point(1232, 352)
        Me.PicBackW9.Name = "PicBackW9"
        Me.PicBackW9.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW9.TabIndex = 37
        Me.PicBackW9.TabStop = False
        '
        'PicBackW23
        '
        Me.PicBackW23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW23.Image = CType(resources.GetObject("PicBackW23.Image"), System.Drawing.Image)
        Me.PicBackW23.Location = New System.Drawing.Point(1208, 424)
        Me.PicBackW23.Name = "PicBackW23"
        Me.PicBackW23.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW23.TabIndex = 38
        Me.PicBackW23.TabStop = False
        '
        'PicBackW22
        '
        Me.PicBackW22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW22.Image = CType(resources.GetObject("PicBackW22.Image"), System.Drawing.Image)
        Me.PicBackW22.Location = New System.Drawing.Point(1184, 424)
        Me.PicBackW22.Name = "PicBackW22"
        Me.PicBackW22.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW22.TabIndex = 39
        Me.PicBackW22.TabStop = False
        '
        'PicBackW21
        '
        Me.PicBackW21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW21.Image = CType(resources.GetObject("PicBackW21.Image"), System.Drawing.Image)
        Me.PicBackW21.Location = New System.Drawing.Point(1160, 424)
        Me.PicBackW21.Name = "PicBackW21"
        Me.PicBackW21.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW21.TabIndex = 40
        Me.PicBackW21.TabStop = False
        '
        'PicBackW6
        '
        Me.PicBackW6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW6.Image = CType(resources.GetObject("PicBackW6.Image"), System.Drawing.Image)
        Me.PicBackW6.Location = New System.Drawing.Point(1160, 352)
        Me.PicBackW6.Name = "PicBackW6"
        Me.PicBackW6.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW6.TabIndex = 41
        Me.PicBackW6.TabStop = False
        '
        'PicBackW7
        '
        Me.PicBackW7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW7.Image = CType(resources.GetObject("PicBackW7.Image"), System.Drawing.Image)
        Me.PicBackW7.Location = New System.Drawing.Point(1184, 352)
        Me.PicBackW7.Name = "PicBackW7"
        Me.PicBackW7.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW7.TabIndex = 42
        Me.PicBackW7.TabStop = False
        '
        'PicBackW8
        '
        Me.PicBackW8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW8.Image = CType(resources.GetObject("PicBackW8.Image"), System.Drawing.Image)
        Me.PicBackW8.Location = New System.Drawing.Point(1208, 352)
        Me.PicBackW8.Name = "PicBackW8"
        Me.PicBackW8.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW8.TabIndex = 43
        Me.PicBackW8.TabStop = False
        '
        'PicBackW11
        '
        Me.PicBackW11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW11.Image = CType(resources.GetObject("PicBackW11.Image"), System.Drawing.Image)
        Me.PicBackW11.Location = New System.Drawing.Point(1160, 376)
        Me.PicBackW11.Name = "PicBackW11"
        Me.PicBackW11.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW11.TabIndex = 44
        Me.PicBackW11.TabStop = False
        '
        'PicBackW12
        '
        Me.PicBackW12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW12.Image = CType(resources.GetObject("PicBackW12.Image"), System.Drawing.Image)
        Me.PicBackW12.Location = New System.Drawing.Point(1184, 376)
        Me.PicBackW12.Name = "PicBackW12"
        Me.PicBackW12.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW12.TabIndex = 45
        Me.PicBackW12.TabStop = False
        '
        'PicBackW13
        '
        Me.PicBackW13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW13.Image = CType(resources.GetObject("PicBackW13.Image"), System.Drawing.Image)
        Me.PicBackW13.Location = New System.Drawing.Point(1208, 376)
        Me.PicBackW13.Name = "PicBackW13"
        Me.PicBackW13.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW13.TabIndex = 46
        Me.PicBackW13.TabStop = False
        '
        'PicBackW16
        '
        Me.PicBackW16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW16.Image = CType(resources.GetObject("PicBackW16.Image"), System.Drawing.Image)
        Me.PicBackW16.Location = New System.Drawing.Point(1160, 400)
        Me.PicBackW16.Name = "PicBackW16"
        Me.PicBackW16.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW16.TabIndex = 47
        Me.PicBackW16.TabStop = False
        '
        'PicBackW17
        '
        Me.PicBackW17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW17.Image = CType(resources.GetObject("PicBackW17.Image"), System.Drawing.Image)
        Me.PicBackW17.Location = New System.Drawing.Point(1184, 400)
        Me.PicBackW17.Name = "PicBackW17"
        Me.PicBackW17.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW17.TabIndex = 48
        Me.PicBackW17.TabStop = False
        '
        'PicBackW18
        '
        Me.PicBackW18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackW18.Image = CType(resources.GetObject("PicBackW18.Image"), System.Drawing.Image)
        Me.PicBackW18.Location = New System.Drawing.Point(1208, 400)
        Me.PicBackW18.Name = "PicBackW18"
        Me.PicBackW18.Size = New System.Drawing.Size(24, 24)
        Me.PicBackW18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackW18.TabIndex = 49
        Me.PicBackW18.TabStop = False
        '
        'PicA1
        '
        Me.PicA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA1.Location = New System.Drawing.Point(869, 96)
        Me.PicA1.Name = "PicA1"
        Me.PicA1.Size = New System.Drawing.Size(40, 40)
        Me.PicA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA1.TabIndex = 50
        Me.PicA1.TabStop = False
        Me.PicA1.Tag = "1"
        '
        'PicA2
        '
        Me.PicA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA2.Location = New System.Drawing.Point(869, 144)
        Me.PicA2.Name = "PicA2"
        Me.PicA2.Size = New System.Drawing.Size(40, 40)
        Me.PicA2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA2.TabIndex = 51
        Me.PicA2.TabStop = False
        Me.PicA2.Tag = "2"
        '
        'PicA3
        '
        Me.PicA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA3.Location = New System.Drawing.Point(869, 192)
        Me.PicA3.Name = "PicA3"
        Me.PicA3.Size = New System.Drawing.Size(40, 40)
        Me.PicA3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA3.TabIndex = 52
        Me.PicA3.TabStop = False
        Me.PicA3.Tag = "3"
        '
        'PicA0
        '
        Me.PicA0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA0.Location = New System.Drawing.Point(869, 48)
        Me.PicA0.Name = "PicA0"
        Me.PicA0.Size = New System.Drawing.Size(40, 40)
        Me.PicA0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA0.TabIndex = 53
        Me.PicA0.TabStop = False
        Me.PicA0.Tag = "0"
        '
        'PictBox1
        '
        Me.PictBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBox1.Location = New System.Drawing.Point(464, 592)
        Me.PictBox1.Name = "PictBox1"
        Me.PictBox1.Size = New System.Drawing.Size(64, 56)
        Me.PictBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBox1.TabIndex = 54
        Me.PictBox1.TabStop = False
        '
        'PictA1
        '
        Me.PictA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictA1.Image = CType(resources.GetObject("PictA1.Image"), System.Drawing.Image)
        Me.PictA1.Location = New System.Drawing.Point(1096, 336)
        Me.PictA1.Name = "PictA1"
        Me.PictA1.Size = New System.Drawing.Size(24, 24)
        Me.PictA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictA1.TabIndex = 56
        Me.PictA1.TabStop = False
        '
        'PictA0
        '
        Me.PictA0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictA0.Image = CType(resources.GetObject("PictA0.Image"), System.Drawing.Image)
        Me.PictA0.Location = New System.Drawing.Point(1096, 432)
        Me.PictA0.Name = "PictA0"
        Me.PictA0.Size = New System.Drawing.Size(24, 24)
        Me.PictA0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictA0.TabIndex = 57
        Me.PictA0.TabStop = False
        '
        'PicA6
        '
        Me.PicA6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA6.Location = New System.Drawing.Point(869, 336)
        Me.PicA6.Name = "PicA6"
        Me.PicA6.Size = New System.Drawing.Size(40, 40)
        Me.PicA6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA6.TabIndex = 60
        Me.PicA6.TabStop = False
        Me.PicA6.Tag = "6"
        '
        'PicA5
        '
        Me.PicA5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA5.Location = New System.Drawing.Point(869, 288)
        Me.PicA5.Name = "PicA5"
        Me.PicA5.Size = New System.Drawing.Size(40, 40)
        Me.PicA5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA5.TabIndex = 59
        Me.PicA5.TabStop = False
        Me.PicA5.Tag = "5"
        '
        'PicA4
        '
        Me.PicA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA4.Location = New System.Drawing.Point(869, 240)
        Me.PicA4.Name = "PicA4"
        Me.PicA4.Size = New System.Drawing.Size(40, 40)
        Me.PicA4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA4.TabIndex = 58
        Me.PicA4.TabStop = False
        Me.PicA4.Tag = "4"
        '
        'PictA4
        '
        Me.PictA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictA4.Image = CType(resources.GetObject("PictA4.Image"), System.Drawing.Image)
        Me.PictA4.Location = New System.Drawing.Point(1096, 360)
        Me.PictA4.Name = "PictA4"
        Me.PictA4.Size = New System.Drawing.Size(24, 24)
        Me.PictA4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictA4.TabIndex = 61
        Me.PictA4.TabStop = False
        '
        'PicA7
        '
        Me.PicA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA7.Location = New System.Drawing.Point(869, 384)
        Me.PicA7.Name = "PicA7"
        Me.PicA7.Size = New System.Drawing.Size(40, 40)
        Me.PicA7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA7.TabIndex = 62
        Me.PicA7.TabStop = False
        Me.PicA7.Tag = "7"
        '
        'PicA8
        '
        Me.PicA8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA8.Location = New System.Drawing.Point(869, 432)
        Me.PicA8.Name = "PicA8"
        Me.PicA8.Size = New System.Drawing.Size(40, 40)
        Me.PicA8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA8.TabIndex = 63
        Me.PicA8.TabStop = False
        Me.PicA8.Tag = "8"
        '
        'PicA9
        '
        Me.PicA9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicA9.Location = New System.Drawing.Point(869, 480)
        Me.PicA9.Name = "PicA9"
        Me.PicA9.Size = New System.Drawing.Size(40, 40)
        Me.PicA9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicA9.TabIndex = 64
        Me.PicA9.TabStop = False
        Me.PicA9.Tag = "9"
        '
        'PictA7
        '
        Me.PictA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictA7.Image = CType(resources.GetObject("PictA7.Image"), System.Drawing.Image)
        Me.PictA7.Location = New System.Drawing.Point(1096, 384)
        Me.PictA7.Name = "PictA7"
        Me.PictA7.Size = New System.Drawing.Size(24, 24)
        Me.PictA7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictA7.TabIndex = 65
        Me.PictA7.TabStop = False
        '
        'PictA10
        '
        Me.PictA10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictA10.Image = CType(resources.GetObject("PictA10.Image"), System.Drawing.Image)
        Me.PictA10.Location = New System.Drawing.Point(1096, 408)
        Me.PictA10.Name = "PictA10"
        Me.PictA10.Size = New System.Drawing.Size(24, 24)
        Me.PictA10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictA10.TabIndex = 66
        Me.PictA10.TabStop = False
        '
        'btnSTART
        '
        Me.btnSTART.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSTART.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSTART.Location = New System.Drawing.Point(445, 0)
        Me.btnSTART.Name = "btnSTART"
        Me.btnSTART.Size = New System.Drawing.Size(110, 41)
        Me.btnSTART.TabIndex = 67
        Me.btnSTART.Text = "開始"
        Me.btnSTART.UseVisualStyleBackColor = False
        '
        'PicB9
        '
        Me.PicB9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB9.Location = New System.Drawing.Point(105, 480)
        Me.PicB9.Name = "PicB9"
        Me.PicB9.Size = New System.Drawing.Size(40, 40)
        Me.PicB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB9.TabIndex = 77
        Me.PicB9.TabStop = False
        Me.PicB9.Tag = "9"
        '
        'PicB8
        '
        Me.PicB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB8.Location = New System.Drawing.Point(105, 432)
        Me.PicB8.Name = "PicB8"
        Me.PicB8.Size = New System.Drawing.Size(40, 40)
        Me.PicB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB8.TabIndex = 76
        Me.PicB8.TabStop = False
        Me.PicB8.Tag = "8"
        '
        'PicB6
        '
        Me.PicB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB6.Location = New System.Drawing.Point(105, 336)
        Me.PicB6.Name = "PicB6"
        Me.PicB6.Size = New System.Drawing.Size(40, 40)
        Me.PicB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB6.TabIndex = 75
        Me.PicB6.TabStop = False
        Me.PicB6.Tag = "6"
        '
        'PicB7
        '
        Me.PicB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB7.Location = New System.Drawing.Point(105, 384)
        Me.PicB7.Name = "PicB7"
        Me.PicB7.Size = New System.Drawing.Size(40, 40)
        Me.PicB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB7.TabIndex = 74
        Me.PicB7.TabStop = False
        Me.PicB7.Tag = "7"
        '
        'PicB5
        '
        Me.PicB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB5.Location = New System.Drawing.Point(105, 288)
        Me.PicB5.Name = "PicB5"
        Me.PicB5.Size = New System.Drawing.Size(40, 40)
        Me.PicB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB5.TabIndex = 73
        Me.PicB5.TabStop = False
        Me.PicB5.Tag = "5"
        '
        'PicB4
        '
        Me.PicB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB4.Location = New System.Drawing.Point(105, 240)
        Me.PicB4.Name = "PicB4"
        Me.PicB4.Size = New System.Drawing.Size(40, 40)
        Me.PicB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB4.TabIndex = 72
        Me.PicB4.TabStop = False
        Me.PicB4.Tag = "4"
        '
        'PicB0
        '
        Me.PicB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB0.Location = New System.Drawing.Point(105, 48)
        Me.PicB0.Name = "PicB0"
        Me.PicB0.Size = New System.Drawing.Size(40, 40)
        Me.PicB0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB0.TabIndex = 71
        Me.PicB0.TabStop = False
        Me.PicB0.Tag = "0"
        '
        'PicB3
        '
        Me.PicB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB3.Location = New System.Drawing.Point(105, 192)
        Me.PicB3.Name = "PicB3"
        Me.PicB3.Size = New System.Drawing.Size(40, 40)
        Me.PicB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB3.TabIndex = 70
        Me.PicB3.TabStop = False
        Me.PicB3.Tag = "3"
        '
        'PicB2
        '
        Me.PicB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB2.Location = New System.Drawing.Point(105, 144)
        Me.PicB2.Name = "PicB2"
        Me.PicB2.Size = New System.Drawing.Size(40, 40)
        Me.PicB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB2.TabIndex = 69
        Me.PicB2.TabStop = False
        Me.PicB2.Tag = "2"
        '
        'PicB1
        '
        Me.PicB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicB1.Location = New System.Drawing.Point(105, 96)
        Me.PicB1.Name = "PicB1"
        Me.PicB1.Size = New System.Drawing.Size(40, 40)
        Me.PicB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicB1.TabIndex = 68
        Me.PicB1.TabStop = False
        Me.PicB1.Tag = "1"
        '
        'PictB1
        '
        Me.PictB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictB1.Image = CType(resources.GetObject("PictB1.Image"), System.Drawing.Image)
        Me.PictB1.Location = New System.Drawing.Point(1096, 456)
        Me.PictB1.Name = "PictB1"
        Me.PictB1.Size = New System.Drawing.Size(24, 24)
        Me.PictB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictB1.TabIndex = 78
        Me.PictB1.TabStop = False
        '
        'PictB4
        '
        Me.PictB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictB4.ErrorImage = CType(resources.GetObject("PictB4.ErrorImage"), System.Drawing.Image)
        Me.PictB4.Image = CType(resources.GetObject("PictB4.Image"), System.Drawing.Image)
        Me.PictB4.Location = New System.Drawing.Point(1096, 480)
        Me.PictB4.Name = "PictB4"
        Me.PictB4.Size = New System.Drawing.Size(24, 24)
        Me.PictB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictB4.TabIndex = 79
        Me.PictB4.TabStop = False
        '
        'PictB7
        '
        Me.PictB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictB7.Image = CType(resources.GetObject("PictB7.Image"), System.Drawing.Image)
        Me.PictB7.Location = New System.Drawing.Point(1096, 504)
        Me.PictB7.Name = "PictB7"
        Me.PictB7.Size = New System.Drawing.Size(24, 24)
        Me.PictB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictB7.TabIndex = 80
        Me.PictB7.TabStop = False
        '
        'PictB10
        '
        Me.PictB10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictB10.Image = CType(resources.GetObject("PictB10.Image"), System.Drawing.Image)
        Me.PictB10.Location = New System.Drawing.Point(1096, 528)
        Me.PictB10.Name = "PictB10"
        Me.PictB10.Size = New System.Drawing.Size(24, 24)
        Me.PictB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictB10.TabIndex = 81
        Me.PictB10.TabStop = False
        '
        'PictB0
        '
        Me.PictB0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictB0.Location = New System.Drawing.Point(1096, 552)
        Me.PictB0.Name = "PictB0"
        Me.PictB0.Size = New System.Drawing.Size(24, 24)
        Me.PictB0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictB0.TabIndex = 82
        Me.PictB0.TabStop = False
        '
        'BtnFix1
        '
        Me.BtnFix1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.BtnFix1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnFix1.Location = New System.Drawing.Point(775, 591)
        Me.BtnFix1.Name = "BtnFix1"
        Me.BtnFix1.Size = New System.Drawing.Size(110, 56)
        Me.BtnFix1.TabIndex = 83
        Me.BtnFix1.Text = "確定"
        Me.BtnFix1.UseVisualStyleBackColor = False
        '
        'BtnFix2
        '
        Me.BtnFix2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFix2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnFix2.Location = New System.Drawing.Point(116, 591)
        Me.BtnFix2.Name = "BtnFix2"
        Me.BtnFix2.Size = New System.Drawing.Size(120, 56)
        Me.BtnFix2.TabIndex = 85
        Me.BtnFix2.Text = "点数消去"
        Me.BtnFix2.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(1056, 552)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 121
        Me.PictureBox1.TabStop = False
        '
        'PictBB10
        '
        Me.PictBB10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBB10.Image = CType(resources.GetObject("PictBB10.Image"), System.Drawing.Image)
        Me.PictBB10.Location = New System.Drawing.Point(1056, 528)
        Me.PictBB10.Name = "PictBB10"
        Me.PictBB10.Size = New System.Drawing.Size(24, 24)
        Me.PictBB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBB10.TabIndex = 120
        Me.PictBB10.TabStop = False
        '
        'PictBB7
        '
        Me.PictBB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBB7.Image = CType(resources.GetObject("PictBB7.Image"), System.Drawing.Image)
        Me.PictBB7.Location = New System.Drawing.Point(1056, 504)
        Me.PictBB7.Name = "PictBB7"
        Me.PictBB7.Size = New System.Drawing.Size(24, 24)
        Me.PictBB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBB7.TabIndex = 119
        Me.PictBB7.TabStop = False
        '
        'PictBB4
        '
        Me.PictBB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBB4.Image = CType(resources.GetObject("PictBB4.Image"), System.Drawing.Image)
        Me.PictBB4.Location = New System.Drawing.Point(1056, 480)
        Me.PictBB4.Name = "PictBB4"
        Me.PictBB4.Size = New System.Drawing.Size(24, 24)
        Me.PictBB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBB4.TabIndex = 118
        Me.PictBB4.TabStop = False
        '
        'PictBB1
        '
        Me.PictBB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictBB1.Image = CType(resources.GetObject("PictBB1.Image"), System.Drawing.Image)
        Me.PictBB1.Location = New System.Drawing.Point(1056, 456)
        Me.PictBB1.Name = "PictBB1"
        Me.PictBB1.Size = New System.Drawing.Size(24, 24)
        Me.PictBB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictBB1.TabIndex = 117
        Me.PictBB1.TabStop = False
        '
        'PictAA10
        '
        Me.PictAA10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA10.Image = CType(resources.GetObject("PictAA10.Image"), System.Drawing.Image)
        Me.PictAA10.Location = New System.Drawing.Point(1056, 408)
        Me.PictAA10.Name = "PictAA10"
        Me.PictAA10.Size = New System.Drawing.Size(24, 24)
        Me.PictAA10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA10.TabIndex = 116
        Me.PictAA10.TabStop = False
        '
        'PictAA7
        '
        Me.PictAA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA7.Image = CType(resources.GetObject("PictAA7.Image"), System.Drawing.Image)
        Me.PictAA7.Location = New System.Drawing.Point(1056, 384)
        Me.PictAA7.Name = "PictAA7"
        Me.PictAA7.Size = New System.Drawing.Size(24, 24)
        Me.PictAA7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA7.TabIndex = 115
        Me.PictAA7.TabStop = False
        '
        'PictAA4
        '
        Me.PictAA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA4.Image = CType(resources.GetObject("PictAA4.Image"), System.Drawing.Image)
        Me.PictAA4.Location = New System.Drawing.Point(1056, 360)
        Me.PictAA4.Name = "PictAA4"
        Me.PictAA4.Size = New System.Drawing.Size(24, 24)
        Me.PictAA4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA4.TabIndex = 114
        Me.PictAA4.TabStop = False
        '
        'PictAA11
        '
        Me.PictAA11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA11.InitialImage = CType(resources.GetObject("PictAA11.InitialImage"), System.Drawing.Image)
        Me.PictAA11.Location = New System.Drawing.Point(1136, 592)
        Me.PictAA11.Name = "PictAA11"
        Me.PictAA11.Size = New System.Drawing.Size(24, 24)
        Me.PictAA11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA11.TabIndex = 113
        Me.PictAA11.TabStop = False
        '
        'PictAA1
        '
        Me.PictAA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA1.Image = CType(resources.GetObject("PictAA1.Image"), System.Drawing.Image)
        Me.PictAA1.Location = New System.Drawing.Point(1056, 336)
        Me.PictAA1.Name = "PictAA1"
        Me.PictAA1.Size = New System.Drawing.Size(24, 24)
        Me.PictAA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA1.TabIndex = 112
        Me.PictAA1.TabStop = False
        '
        'PicBackG18
        '
        Me.PicBackG18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG18.Image = CType(resources.GetObject("PicBackG18.Image"), System.Drawing.Image)
        Me.PicBackG18.Location = New System.Drawing.Point(1208, 536)
        Me.PicBackG18.Name = "PicBackG18"
        Me.PicBackG18.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG18.TabIndex = 111
        Me.PicBackG18.TabStop = False
        '
        'PicBackG17
        '
        Me.PicBackG17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG17.Image = CType(resources.GetObject("PicBackG17.Image"), System.Drawing.Image)
        Me.PicBackG17.Location = New System.Drawing.Point(1184, 536)
        Me.PicBackG17.Name = "PicBackG17"
        Me.PicBackG17.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG17.TabIndex = 110
        Me.PicBackG17.TabStop = False
        '
        'PicBackG16
        '
        Me.PicBackG16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG16.Image = CType(resources.GetObject("PicBackG16.Image"), System.Drawing.Image)
        Me.PicBackG16.Location = New System.Drawing.Point(1160, 536)
        Me.PicBackG16.Name = "PicBackG16"
        Me.PicBackG16.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG16.TabIndex = 109
        Me.PicBackG16.TabStop = False
        '
        'PicBackG13
        '
        Me.PicBackG13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG13.Image = CType(resources.GetObject("PicBackG13.Image"), System.Drawing.Image)
        Me.PicBackG13.Location = New System.Drawing.Point(1208, 512)
        Me.PicBackG13.Name = "PicBackG13"
        Me.PicBackG13.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG13.TabIndex = 108
        Me.PicBackG13.TabStop = False
        '
        'PicBackG12
        '
        Me.PicBackG12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG12.Image = CType(resources.GetObject("PicBackG12.Image"), System.Drawing.Image)
        Me.PicBackG12.Location = New System.Drawing.Point(1184, 512)
        Me.PicBackG12.Name = "PicBackG12"
        Me.PicBackG12.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG12.TabIndex = 107
        Me.PicBackG12.TabStop = False
        '
        'PicBackG11
        '
        Me.PicBackG11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG11.Image = CType(resources.GetObject("PicBackG11.Image"), System.Drawing.Image)
        Me.PicBackG11.Location = New System.Drawing.Point(1160, 512)
        Me.PicBackG11.Name = "PicBackG11"
        Me.PicBackG11.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG11.TabIndex = 106
        Me.PicBackG11.TabStop = False
        '
        'PicBackG8
        '
        Me.PicBackG8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG8.Image = CType(resources.GetObject("PicBackG8.Image"), System.Drawing.Image)
        Me.PicBackG8.Location = New System.Drawing.Point(1208, 488)
        Me.PicBackG8.Name = "PicBackG8"
        Me.PicBackG8.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG8.TabIndex = 105
        Me.PicBackG8.TabStop = False
        '
        'PicBackG7
        '
        Me.PicBackG7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG7.Image = CType(resources.GetObject("PicBackG7.Image"), System.Drawing.Image)
        Me.PicBackG7.Location = New System.Drawing.Point(1184, 488)
        Me.PicBackG7.Name = "PicBackG7"
        Me.PicBackG7.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG7.TabIndex = 104
        Me.PicBackG7.TabStop = False
        '
        'PicBackG6
        '
        Me.PicBackG6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG6.Image = CType(resources.GetObject("PicBackG6.Image"), System.Drawing.Image)
        Me.PicBackG6.Location = New System.Drawing.Point(1160, 488)
        Me.PicBackG6.Name = "PicBackG6"
        Me.PicBackG6.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG6.TabIndex = 103
        Me.PicBackG6.TabStop = False
        '
        'PicBackG21
        '
        Me.PicBackG21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG21.Image = CType(resources.GetObject("PicBackG21.Image"), System.Drawing.Image)
        Me.PicBackG21.Location = New System.Drawing.Point(1160, 560)
        Me.PicBackG21.Name = "PicBackG21"
        Me.PicBackG21.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG21.TabIndex = 102
        Me.PicBackG21.TabStop = False
        '
        'PicBackG22
        '
        Me.PicBackG22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG22.Image = CType(resources.GetObject("PicBackG22.Image"), System.Drawing.Image)
        Me.PicBackG22.Location = New System.Drawing.Point(1184, 560)
        Me.PicBackG22.Name = "PicBackG22"
        Me.PicBackG22.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG22.TabIndex = 101
        Me.PicBackG22.TabStop = False
        '
        'PicBackG23
        '
        Me.PicBackG23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG23.Image = CType(resources.GetObject("PicBackG23.Image"), System.Drawing.Image)
        Me.PicBackG23.Location = New System.Drawing.Point(1208, 560)
        Me.PicBackG23.Name = "PicBackG23"
        Me.PicBackG23.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG23.TabIndex = 100
        Me.PicBackG23.TabStop = False
        '
        'PicBackG9
        '
        Me.PicBackG9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG9.Image = CType(resources.GetObject("PicBackG9.Image"), System.Drawing.Image)
        Me.PicBackG9.Location = New System.Drawing.Point(1232, 488)
        Me.PicBackG9.Name = "PicBackG9"
        Me.PicBackG9.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG9.TabIndex = 99
        Me.PicBackG9.TabStop = False
        '
        'PicBackG14
        '
        Me.PicBackG14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG14.Image = CType(resources.GetObject("PicBackG14.Image"), System.Drawing.Image)
        Me.PicBackG14.Location = New System.Drawing.Point(1232, 512)
        Me.PicBackG14.Name = "PicBackG14"
        Me.PicBackG14.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG14.TabIndex = 98
        Me.PicBackG14.TabStop = False
        '
        'PicBackG19
        '
        Me.PicBackG19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG19.Image = CType(resources.GetObject("PicBackG19.Image"), System.Drawing.Image)
        Me.PicBackG19.Location = New System.Drawing.Point(1232, 536)
        Me.PicBackG19.Name = "PicBackG19"
        Me.PicBackG19.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG19.TabIndex = 97
        Me.PicBackG19.TabStop = False
        '
        'PicBackG15
        '
        Me.PicBackG15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG15.Image = CType(resources.GetObject("PicBackG15.Image"), System.Drawing.Image)
        Me.PicBackG15.Location = New System.Drawing.Point(1136, 536)
        Me.PicBackG15.Name = "PicBackG15"
        Me.PicBackG15.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG15.TabIndex = 96
        Me.PicBackG15.TabStop = False
        '
        'PicBackG10
        '
        Me.PicBackG10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG10.Image = CType(resources.GetObject("PicBackG10.Image"), System.Drawing.Image)
        Me.PicBackG10.Location = New System.Drawing.Point(1136, 512)
        Me.PicBackG10.Name = "PicBackG10"
        Me.PicBackG10.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG10.TabIndex = 95
        Me.PicBackG10.TabStop = False
        '
        'PicBackG5
        '
        Me.PicBackG5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG5.Image = CType(resources.GetObject("PicBackG5.Image"), System.Drawing.Image)
        Me.PicBackG5.Location = New System.Drawing.Point(1136, 488)
        Me.PicBackG5.Name = "PicBackG5"
        Me.PicBackG5.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG5.TabIndex = 94
        Me.PicBackG5.TabStop = False
        '
        'PicBackG3
        '
        Me.PicBackG3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG3.Image = CType(resources.GetObject("PicBackG3.Image"), System.Drawing.Image)
        Me.PicBackG3.Location = New System.Drawing.Point(1208, 464)
        Me.PicBackG3.Name = "PicBackG3"
        Me.PicBackG3.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG3.TabIndex = 93
        Me.PicBackG3.TabStop = False
        '
        'PicBackG2
        '
        Me.PicBackG2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG2.Image = CType(resources.GetObject("PicBackG2.Image"), System.Drawing.Image)
        Me.PicBackG2.Location = New System.Drawing.Point(1184, 464)
        Me.PicBackG2.Name = "PicBackG2"
        Me.PicBackG2.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG2.TabIndex = 92
        Me.PicBackG2.TabStop = False
        '
        'PicBackG1
        '
        Me.PicBackG1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG1.Image = CType(resources.GetObject("PicBackG1.Image"), System.Drawing.Image)
        Me.PicBackG1.Location = New System.Drawing.Point(1160, 464)
        Me.PicBackG1.Name = "PicBackG1"
        Me.PicBackG1.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG1.TabIndex = 91
        Me.PicBackG1.TabStop = False
        '
        'PicBackG20
        '
        Me.PicBackG20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG20.Image = CType(resources.GetObject("PicBackG20.Image"), System.Drawing.Image)
        Me.PicBackG20.Location = New System.Drawing.Point(1136, 560)
        Me.PicBackG20.Name = "PicBackG20"
        Me.PicBackG20.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG20.TabIndex = 90
        Me.PicBackG20.TabStop = False
        '
        'PicBackG24
        '
        Me.PicBackG24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG24.Image = CType(resources.GetObject("PicBackG24.Image"), System.Drawing.Image)
        Me.PicBackG24.Location = New System.Drawing.Point(1232, 560)
        Me.PicBackG24.Name = "PicBackG24"
        Me.PicBackG24.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG24.TabIndex = 89
        Me.PicBackG24.TabStop = False
        '
        'PicBackG4
        '
        Me.PicBackG4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG4.Image = CType(resources.GetObject("PicBackG4.Image"), System.Drawing.Image)
        Me.PicBackG4.Location = New System.Drawing.Point(1232, 464)
        Me.PicBackG4.Name = "PicBackG4"
        Me.PicBackG4.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG4.TabIndex = 88
        Me.PicBackG4.TabStop = False
        '
        'PicBackG0
        '
        Me.PicBackG0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBackG0.Image = CType(resources.GetObject("PicBackG0.Image"), System.Drawing.Image)
        Me.PicBackG0.Location = New System.Drawing.Point(1136, 464)
        Me.PicBackG0.Name = "PicBackG0"
        Me.PicBackG0.Size = New System.Drawing.Size(24, 24)
        Me.PicBackG0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBackG0.TabIndex = 87
        Me.PicBackG0.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(1040, 48)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(176, 64)
        Me.ListBox1.TabIndex = 124
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1256, 664)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 125
        Me.Button1.Text = "Button1"
        '
        'WLpboxA1
        '
        Me.WLpboxA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA1.Location = New System.Drawing.Point(949, 48)
        Me.WLpboxA1.Name = "WLpboxA1"
        Me.WLpboxA1.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA1.TabIndex = 126
        Me.WLpboxA1.TabStop = False
        '
        'WLpboxA2
        '
        Me.WLpboxA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA2.Location = New System.Drawing.Point(949, 88)
        Me.WLpboxA2.Name = "WLpboxA2"
        Me.WLpboxA2.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA2.TabIndex = 127
        Me.WLpboxA2.TabStop = False
        '
        'WLpboxA4
        '
        Me.WLpboxA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA4.Location = New System.Drawing.Point(949, 168)
        Me.WLpboxA4.Name = "WLpboxA4"
        Me.WLpboxA4.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA4.TabIndex = 129
        Me.WLpboxA4.TabStop = False
        '
        'WLpboxA3
        '
        Me.WLpboxA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA3.Location = New System.Drawing.Point(949, 128)
        Me.WLpboxA3.Name = "WLpboxA3"
        Me.WLpboxA3.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA3.TabIndex = 128
        Me.WLpboxA3.TabStop = False
        '
        'WLpboxA8
        '
        Me.WLpboxA8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA8.Location = New System.Drawing.Point(949, 344)
        Me.WLpboxA8.Name = "WLpboxA8"
        Me.WLpboxA8.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA8.TabIndex = 133
        Me.WLpboxA8.TabStop = False
        '
        'WLpboxA7
        '
        Me.WLpboxA7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA7.Location = New System.Drawing.Point(949, 288)
        Me.WLpboxA7.Name = "WLpboxA7"
        Me.WLpboxA7.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA7.TabIndex = 132
        Me.WLpboxA7.TabStop = False
        '
        'WLpboxA6
        '
        Me.WLpboxA6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA6.Location = New System.Drawing.Point(949, 248)
        Me.WLpboxA6.Name = "WLpboxA6"
        Me.WLpboxA6.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA6.TabIndex = 131
        Me.WLpboxA6.TabStop = False
        '
        'wlpboxA5
        '
        Me.wlpboxA5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wlpboxA5.Location = New System.Drawing.Point(949, 208)
        Me.wlpboxA5.Name = "wlpboxA5"
        Me.wlpboxA5.Size = New System.Drawing.Size(40, 40)
        Me.wlpboxA5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.wlpboxA5.TabIndex = 130
        Me.wlpboxA5.TabStop = False
        '
        'WLpboxA15
        '
        Me.WLpboxA15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA15.Location = New System.Drawing.Point(950, 624)
        Me.WLpboxA15.Name = "WLpboxA15"
        Me.WLpboxA15.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA15.TabIndex = 140
        Me.WLpboxA15.TabStop = False
        '
        'WLpboxA14
        '
        Me.WLpboxA14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA14.Location = New System.Drawing.Point(950, 584)
        Me.WLpboxA14.Name = "WLpboxA14"
        Me.WLpboxA14.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA14.TabIndex = 139
        Me.WLpboxA14.TabStop = False
        '
        'WLpboxA13
        '
        Me.WLpboxA13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA13.Location = New System.Drawing.Point(950, 544)
        Me.WLpboxA13.Name = "WLpboxA13"
        Me.WLpboxA13.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA13.TabIndex = 138
        Me.WLpboxA13.TabStop = False
        '
        'WLpboxA12
        '
        Me.WLpboxA12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA12.Location = New System.Drawing.Point(949, 504)
        Me.WLpboxA12.Name = "WLpboxA12"
        Me.WLpboxA12.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA12.TabIndex = 137
        Me.WLpboxA12.TabStop = False
        '
        'WLpboxA10
        '
        Me.WLpboxA10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA10.Location = New System.Drawing.Point(949, 424)
        Me.WLpboxA10.Name = "WLpboxA10"
        Me.WLpboxA10.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA10.TabIndex = 136
        Me.WLpboxA10.TabStop = False
        '
        'WLpboxA11
        '
        Me.WLpboxA11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA11.Location = New System.Drawing.Point(949, 464)
        Me.WLpboxA11.Name = "WLpboxA11"
        Me.WLpboxA11.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA11.TabIndex = 135
        Me.WLpboxA11.TabStop = False
        '
        'WLpboxA9
        '
        Me.WLpboxA9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxA9.Location = New System.Drawing.Point(949, 384)
        Me.WLpboxA9.Name = "WLpboxA9"
        Me.WLpboxA9.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxA9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxA9.TabIndex = 134
        Me.WLpboxA9.TabStop = False
        '
        'WLpboxB15
        '
        Me.WLpboxB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB15.Location = New System.Drawing.Point(27, 624)
        Me.WLpboxB15.Name = "WLpboxB15"
        Me.WLpboxB15.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB15.TabIndex = 155
        Me.WLpboxB15.TabStop = False
        '
        'WLpboxB14
        '
        Me.WLpboxB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB14.Location = New System.Drawing.Point(27, 584)
        Me.WLpboxB14.Name = "WLpboxB14"
        Me.WLpboxB14.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB14.TabIndex = 154
        Me.WLpboxB14.TabStop = False
        '
        'WLpboxB13
        '
        Me.WLpboxB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB13.Location = New System.Drawing.Point(27, 544)
        Me.WLpboxB13.Name = "WLpboxB13"
        Me.WLpboxB13.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB13.TabIndex = 153
        Me.WLpboxB13.TabStop = False
        '
        'WLpboxB12
        '
        Me.WLpboxB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB12.Location = New System.Drawing.Point(27, 504)
        Me.WLpboxB12.Name = "WLpboxB12"
        Me.WLpboxB12.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB12.TabIndex = 152
        Me.WLpboxB12.TabStop = False
        '
        'WLpboxB10
        '
        Me.WLpboxB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB10.Location = New System.Drawing.Point(27, 424)
        Me.WLpboxB10.Name = "WLpboxB10"
        Me.WLpboxB10.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB10.TabIndex = 151
        Me.WLpboxB10.TabStop = False
        '
        'WLpboxB11
        '
        Me.WLpboxB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB11.Location = New System.Drawing.Point(27, 464)
        Me.WLpboxB11.Name = "WLpboxB11"
        Me.WLpboxB11.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB11.TabIndex = 150
        Me.WLpboxB11.TabStop = False
        '
        'WLpboxB9
        '
        Me.WLpboxB9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB9.Location = New System.Drawing.Point(27, 384)
        Me.WLpboxB9.Name = "WLpboxB9"
        Me.WLpboxB9.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB9.TabIndex = 149
        Me.WLpboxB9.TabStop = False
        '
        'WLpboxB8
        '
        Me.WLpboxB8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB8.Location = New System.Drawing.Point(27, 344)
        Me.WLpboxB8.Name = "WLpboxB8"
        Me.WLpboxB8.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB8.TabIndex = 148
        Me.WLpboxB8.TabStop = False
        '
        'WLpboxB7
        '
        Me.WLpboxB7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB7.Location = New System.Drawing.Point(27, 288)
        Me.WLpboxB7.Name = "WLpboxB7"
        Me.WLpboxB7.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB7.TabIndex = 147
        Me.WLpboxB7.TabStop = False
        '
        'WLpboxB6
        '
        Me.WLpboxB6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB6.Location = New System.Drawing.Point(27, 248)
        Me.WLpboxB6.Name = "WLpboxB6"
        Me.WLpboxB6.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB6.TabIndex = 146
        Me.WLpboxB6.TabStop = False
        '
        'WLpboxB5
        '
        Me.WLpboxB5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB5.Location = New System.Drawing.Point(27, 208)
        Me.WLpboxB5.Name = "WLpboxB5"
        Me.WLpboxB5.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB5.TabIndex = 145
        Me.WLpboxB5.TabStop = False
        '
        'WLpboxB4
        '
        Me.WLpboxB4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB4.Location = New System.Drawing.Point(27, 168)
        Me.WLpboxB4.Name = "WLpboxB4"
        Me.WLpboxB4.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB4.TabIndex = 144
        Me.WLpboxB4.TabStop = False
        '
        'WLpboxB3
        '
        Me.WLpboxB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB3.Location = New System.Drawing.Point(27, 128)
        Me.WLpboxB3.Name = "WLpboxB3"
        Me.WLpboxB3.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB3.TabIndex = 143
        Me.WLpboxB3.TabStop = False
        '
        'WLpboxB2
        '
        Me.WLpboxB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB2.Location = New System.Drawing.Point(27, 88)
        Me.WLpboxB2.Name = "WLpboxB2"
        Me.WLpboxB2.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB2.TabIndex = 142
        Me.WLpboxB2.TabStop = False
        '
        'WLpboxB1
        '
        Me.WLpboxB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WLpboxB1.Location = New System.Drawing.Point(27, 48)
        Me.WLpboxB1.Name = "WLpboxB1"
        Me.WLpboxB1.Size = New System.Drawing.Size(40, 40)
        Me.WLpboxB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WLpboxB1.TabIndex = 141
        Me.WLpboxB1.TabStop = False
        '
        'BCbox
        '
        Me.BCbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BCbox.Image = CType(resources.GetObject("BCbox.Image"), System.Drawing.Image)
        Me.BCbox.Location = New System.Drawing.Point(1056, 592)
        Me.BCbox.Name = "BCbox"
        Me.BCbox.Size = New System.Drawing.Size(24, 24)
        Me.BCbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BCbox.TabIndex = 156
        Me.BCbox.TabStop = False
        '
        'WCbox
        '
        Me.WCbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WCbox.Image = CType(resources.GetObject("WCbox.Image"), System.Drawing.Image)
        Me.WCbox.Location = New System.Drawing.Point(1096, 592)
        Me.WCbox.Name = "WCbox"
        Me.WCbox.Size = New System.Drawing.Size(24, 24)
        Me.WCbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WCbox.TabIndex = 157
        Me.WCbox.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1040, 120)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(184, 40)
        Me.TextBox1.TabIndex = 158
        Me.TextBox1.Text = "TextBox1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(1040, 168)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(184, 72)
        Me.TextBox2.TabIndex = 159
        Me.TextBox2.Text = "TextBox2"
        '
        'txtInst
        '
        Me.txtInst.Location = New System.Drawing.Point(1056, 648)
        Me.txtInst.Name = "txtInst"
        Me.txtInst.Size = New System.Drawing.Size(100, 22)
        Me.txtInst.TabIndex = 160
        Me.txtInst.Text = "94"
        '
        'btnInst
        '
        Me.btnInst.Location = New System.Drawing.Point(1176, 280)
        Me.btnInst.Name = "btnInst"
        Me.btnInst.Size = New System.Drawing.Size(75, 23)
        Me.btnInst.TabIndex = 161
        Me.btnInst.Text = "Button2"
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(8, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(144, 24)
        Me.RadioButton1.TabIndex = 162
        Me.RadioButton1.Text = "初級"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(144, 24)
        Me.RadioButton2.TabIndex = 163
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "中級"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(261, 584)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 100)
        Me.GroupBox1.TabIndex = 164
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "難易度"
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(8, 72)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(152, 24)
        Me.RadioButton3.TabIndex = 164
        Me.RadioButton3.Text = "上級"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(286, 258)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(416, 96)
        Me.RichTextBox1.TabIndex = 165
        Me.RichTextBox1.Text = "RichTextBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(559, 584)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 72)
        Me.GroupBox2.TabIndex = 166
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "駒並べ選択"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(152, 24)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "自動並べ"
        '
        'RadioButton4
        '
        Me.RadioButton4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(152, 24)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "手並べ"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(1040, 248)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(176, 28)
        Me.TextBox3.TabIndex = 167
        Me.TextBox3.Text = "TextBox3"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(1040, 282)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(168, 40)
        Me.TextBox4.TabIndex = 168
        Me.TextBox4.Text = "TextBox4"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem5, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem12, Me.MenuQuit})
        Me.MenuItem1.Text = "ファイル"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 0
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem28})
        Me.MenuItem12.Text = "成績記録"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Text = "前回結果呼び出し"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = ChrW(&H200F) & "記録を残す"
        '
        'MenuQuit
        '
        Me.MenuQuit.Index = 1
        Me.MenuQuit.Text = "終了"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem25, Me.MenuEnd, Me.MenuItem26})
        Me.MenuItem2.Text = "file"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 0
        Me.MenuItem25.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem27, Me.MenuItem29})
        Me.MenuItem25.Text = "Ｓｃｏｒｅ "
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 0
        Me.MenuItem27.Text = "Read"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 1
        Me.MenuItem29.Text = "Store "
        '
        'MenuEnd
        '
        Me.MenuEnd.Index = 1
        Me.MenuEnd.Text = "Quit"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 2
        Me.MenuItem26.Text = ""
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem16, Me.MenuItem11})
        Me.MenuItem5.Text = "ヘルプ"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 0
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem17, Me.MenuItem18})
        Me.MenuItem16.Text = "バージョン情報"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 0
        Me.MenuItem17.Text = "開く"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "閉じる"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem22})
        Me.MenuItem11.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MenuItem11.Text = "将踏陣の遊び方" & ChrW(&H3000)
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "開く"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 1
        Me.MenuItem22.Text = "閉じる"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem13})
        Me.MenuItem6.Text = "help"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 0
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem20})
        Me.MenuItem15.Text = "Version"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "open"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "close"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem23, Me.MenuItem24})
        Me.MenuItem13.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MenuItem13.Text = "How to play Rodeo board"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 0
        Me.MenuItem23.Text = "open"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Text = "close"
        '
        'RichTexthelp
        '
        Me.RichTexthelp.Location = New System.Drawing.Point(168, 48)
        Me.RichTexthelp.Name = "RichTexthelp"
        Me.RichTexthelp.Size = New System.Drawing.Size(683, 516)
        Me.RichTexthelp.TabIndex = 169
        Me.RichTexthelp.Text = "RichTexhelp"
        Me.RichTexthelp.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(345, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 23)
        Me.Button2.TabIndex = 170
        Me.Button2.Text = "ENGLISH"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(264, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 171
        Me.Button3.Text = "日本語"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(287, 144)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(466, 336)
        Me.RichTextBox2.TabIndex = 172
        Me.RichTextBox2.Text = "RichTextBox2"
        Me.RichTextBox2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(865, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 19)
        Me.Label1.TabIndex = 174
        Me.Label1.Text = "あなたの陣営"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 19)
        Me.Label2.TabIndex = 175
        Me.Label2.Text = "パソコンの陣営"
        '
        'Checksound
        '
        Me.Checksound.AutoSize = True
        Me.Checksound.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Checksound.Location = New System.Drawing.Point(575, 664)
        Me.Checksound.Name = "Checksound"
        Me.Checksound.Size = New System.Drawing.Size(91, 20)
        Me.Checksound.TabIndex = 176
        Me.Checksound.Text = "サウンド" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Checksound.UseVisualStyleBackColor = True
        '
        'PictAA0
        '
        Me.PictAA0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictAA0.Image = CType(resources.GetObject("PictAA0.Image"), System.Drawing.Image)
        Me.PictAA0.Location = New System.Drawing.Point(1056, 432)
        Me.PictAA0.Name = "PictAA0"
        Me.PictAA0.Size = New System.Drawing.Size(24, 24)
        Me.PictAA0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictAA0.TabIndex = 177
        Me.PictAA0.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(635, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 33)
        Me.Button4.TabIndex = 178
        Me.Button4.Text = "もう一度"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBox3.Font = New System.Drawing.Font("ＭＳ 明朝", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RichTextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RichTextBox3.Location = New System.Drawing.Point(72, 520)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(164, 44)
        Me.RichTextBox3.TabIndex = 179
        Me.RichTextBox3.Text = "richtextbox3"
        '
        'Form1
        '
        Me.AccessibleName = ""
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1016, 690)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictAA0)
        Me.Controls.Add(Me.Checksound)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RichTexthelp)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnInst)
        Me.Controls.Add(Me.txtInst)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.WCbox)
        Me.Controls.Add(Me.BCbox)
        Me.Controls.Add(Me.WLpboxB15)
        Me.Controls.Add(Me.WLpboxB14)
        Me.Controls.Add(Me.WLpboxB13)
        Me.Controls.Add(Me.WLpboxB12)
        Me.Controls.Add(Me.WLpboxB10)
        Me.Controls.Add(Me.WLpboxB11)
        Me.Controls.Add(Me.WLpboxB9)
        Me.Controls.Add(Me.WLpboxB8)
        Me.Controls.Add(Me.WLpboxB7)
        Me.Controls.Add(Me.WLpboxB6)
        Me.Controls.Add(Me.WLpboxB5)
        Me.Controls.Add(Me.WLpboxB4)
        Me.Controls.Add(Me.WLpboxB3)
        Me.Controls.Add(Me.WLpboxB2)
        Me.Controls.Add(Me.WLpboxB1)
        Me.Controls.Add(Me.WLpboxA15)
        Me.Controls.Add(Me.WLpboxA14)
        Me.Controls.Add(Me.WLpboxA13)
        Me.Controls.Add(Me.WLpboxA12)
        Me.Controls.Add(Me.WLpboxA10)
        Me.Controls.Add(Me.WLpboxA11)
        Me.Controls.Add(Me.WLpboxA9)
        Me.Controls.Add(Me.WLpboxA8)
        Me.Controls.Add(Me.WLpboxA7)
        Me.Controls.Add(Me.WLpboxA6)
        Me.Controls.Add(Me.wlpboxA5)
        Me.Controls.Add(Me.WLpboxA4)
        Me.Controls.Add(Me.WLpboxA3)
        Me.Controls.Add(Me.WLpboxA2)
        Me.Controls.Add(Me.WLpboxA1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictBB10)
        Me.Controls.Add(Me.PictBB7)
        Me.Controls.Add(Me.PictBB4)
        Me.Controls.Add(Me.PictBB1)
        Me.Controls.Add(Me.PictAA10)
        Me.Controls.Add(Me.PictAA7)
        Me.Controls.Add(Me.PictAA4)
        Me.Controls.Add(Me.PictAA11)
        Me.Controls.Add(Me.PictAA1)
        Me.Controls.Add(Me.PicBackG18)
        Me.Controls.Add(Me.PicBackG17)
        Me.Controls.Add(Me.PicBackG16)
        Me.Controls.Add(Me.PicBackG13)
        Me.Controls.Add(Me.PicBackG12)
        Me.Controls.Add(Me.PicBackG11)
        Me.Controls.Add(Me.PicBackG8)
        Me.Controls.Add(Me.PicBackG7)
        Me.Controls.Add(Me.PicBackG6)
        Me.Controls.Add(Me.PicBackG21)
        Me.Controls.Add(Me.PicBackG22)
        Me.Controls.Add(Me.PicBackG23)
        Me.Controls.Add(Me.PicBackG9)
        Me.Controls.Add(Me.PicBackG14)
        Me.Controls.Add(Me.PicBackG19)
        Me.Controls.Add(Me.PicBackG15)
        Me.Controls.Add(Me.PicBackG10)
        Me.Controls.Add(Me.PicBackG5)
        Me.Controls.Add(Me.PicBackG3)
        Me.Controls.Add(Me.PicBackG2)
        Me.Controls.Add(Me.PicBackG1)
        Me.Controls.Add(Me.PicBackG20)
        Me.Controls.Add(Me.PicBackG24)
        Me.Controls.Add(Me.PicBackG4)
        Me.Controls.Add(Me.PicBackG0)
        Me.Controls.Add(Me.BtnFix2)
        Me.Controls.Add(Me.BtnFix1)
        Me.Controls.Add(Me.PictB0)
        Me.Controls.Add(Me.PictB10)
        Me.Controls.Add(Me.PictB7)
        Me.Controls.Add(Me.PictB4)
        Me.Controls.Add(Me.PictB1)
        Me.Controls.Add(Me.PicB9)
        Me.Controls.Add(Me.PicB8)
        Me.Controls.Add(Me.PicB6)
        Me.Controls.Add(Me.PicB7)
        Me.Controls.Add(Me.PicB5)
        Me.Controls.Add(Me.PicB4)
        Me.Controls.Add(Me.PicB0)
        Me.Controls.Add(Me.PicB3)
        Me.Controls.Add(Me.PicB2)
        Me.Controls.Add(Me.PicB1)
        Me.Controls.Add(Me.btnSTART)
        Me.Controls.Add(Me.PictA10)
        Me.Controls.Add(Me.PictA7)
        Me.Controls.Add(Me.PicA9)
        Me.Controls.Add(Me.PicA8)
        Me.Controls.Add(Me.PicA7)
        Me.Controls.Add(Me.PictA4)
        Me.Controls.Add(Me.PicA6)
        Me.Controls.Add(Me.PicA5)
        Me.Controls.Add(Me.PicA4)
        Me.Controls.Add(Me.PictA0)
        Me.Controls.Add(Me.PictA1)
        Me.Controls.Add(Me.PictBox1)
        Me.Controls.Add(Me.PicA0)
        Me.Controls.Add(Me.PicA3)
        Me.Controls.Add(Me.PicA2)
        Me.Controls.Add(Me.PicA1)
        Me.Controls.Add(Me.PicBackW18)
        Me.Controls.Add(Me.PicBackW17)
        Me.Controls.Add(Me.PicBackW16)
        Me.Controls.Add(Me.PicBackW13)
        Me.Controls.Add(Me.PicBackW12)
        Me.Controls.Add(Me.PicBackW11)
        Me.Controls.Add(Me.PicBackW8)
        Me.Controls.Add(Me.PicBackW7)
        Me.Controls.Add(Me.PicBackW6)
        Me.Controls.Add(Me.PicBackW21)
        Me.Controls.Add(Me.PicBackW22)
        Me.Controls.Add(Me.PicBackW23)
        Me.Controls.Add(Me.PicBackW9)
        Me.Controls.Add(Me.PicBackW14)
        Me.Controls.Add(Me.PicBackW19)
        Me.Controls.Add(Me.PicBackW15)
        Me.Controls.Add(Me.PicBackW10)
        Me.Controls.Add(Me.PicBackW5)
        Me.Controls.Add(Me.PicBackW3)
        Me.Controls.Add(Me.PicBackW2)
        Me.Controls.Add(Me.PicBackW1)
        Me.Controls.Add(Me.PicBackW20)
        Me.Controls.Add(Me.PicBackW24)
        Me.Controls.Add(Me.PicBackW4)
        Me.Controls.Add(Me.PicBackW0)
        Me.Controls.Add(Me.PicBox24)
        Me.Controls.Add(Me.PicBox23)
        Me.Controls.Add(Me.PicBox22)
        Me.Controls.Add(Me.PicBox21)
        Me.Controls.Add(Me.PicBox20)
        Me.Controls.Add(Me.PicBox19)
        Me.Controls.Add(Me.PicBox18)
        Me.Controls.Add(Me.PicBox17)
        Me.Controls.Add(Me.PicBox16)
        Me.Controls.Add(Me.PicBox15)
        Me.Controls.Add(Me.PicBox14)
        Me.Controls.Add(Me.PicBox13)
        Me.Controls.Add(Me.PicBox12)
        Me.Controls.Add(Me.PicBox11)
        Me.Controls.Add(Me.PicBox10)
        Me.Controls.Add(Me.PicBox9)
        Me.Controls.Add(Me.PicBox8)
        Me.Controls.Add(Me.PicBox7)
        Me.Controls.Add(Me.PicBox6)
        Me.Controls.Add(Me.PicBox5)
        Me.Controls.Add(Me.PicBox4)
        Me.Controls.Add(Me.PicBox3)
        Me.Controls.Add(Me.PicBox2)
        Me.Controls.Add(Me.PicBox1)
        Me.Controls.Add(Me.PicBox0)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Score clear"
        Me.TopMost = True
        CType(Me.PicBox0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackW18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictA0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicA9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictA7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictA10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictB0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictBB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBackG0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wlpboxA5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxA9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WLpboxB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WCbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictAA0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
