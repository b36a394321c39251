Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control here is declared WithEvents, so handlers that use a Handles clause attach to
    ''' whatever instance the field currently holds. Assigning a new control to one of these fields
    ''' at run time moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents PictAA11 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' PictAA1 shares its prefix with PictAA11 just above it and with PictAA0, which is declared
    ''' last of all. Only their names tie the three together, so nothing here fixes which one a
    ''' given number refers to.
    ''' </summary>
    Friend WithEvents PictAA1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' PicA0 and PicB0 are single controls with a trailing zero in their names. There are no other
    ''' PicA or PicB fields beside them in this list.
    ''' </summary>
    Friend WithEvents PicA0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB0 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The PicBackW fields run from 0 to 24 with no gaps, 25 in all, the same as the squares on a
    ''' five-by-five grid. They are declared out of numeric order, so the numbers come only from the
    ''' names and not from their position here.
    ''' </summary>
    Friend WithEvents PicBackW0 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The grid squares are 25 separate fields rather than an array. Any loop over the squares
    ''' needs a collection built by hand from these names, and a square left out of that collection
    ''' silently drops out of every such loop.
    ''' </summary>
    Friend WithEvents PicBackW4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW18 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The PicBackG fields are also numbered 0 to 24, 25 in all, and are declared out of numeric
    ''' order.
    ''' </summary>
    Friend WithEvents PicBackG18 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Both PicBack sets hold 25 fields numbered from 0. One index from 0 to 24 therefore picks
    ''' exactly one PicBackW field and one PicBackG field, for example 7 picks PicBackW7 and
    ''' PicBackG7.
    ''' </summary>
    Friend WithEvents PicBackG17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG0 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' ListBox1 holds its entries as objects in its Items collection. The text it shows for each
    ''' entry comes from that object's ToString unless a display member is set.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Button1 and BtnFix2 raise Click for a mouse press and also for the keyboard when they have
    ''' focus. A handler therefore cannot assume the mouse was used.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnFix2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the thread that owns the form. Tick handlers can
    ''' therefore change these controls directly, but a slow handler stalls the whole window. The
    ''' timer does nothing until it is enabled or started.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The WLpboxA fields are numbered from 1 rather than 0 and go up to 15, fifteen in all.
    ''' </summary>
    Friend WithEvents WLpboxA1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The WLpboxA set is counted from 1 to 15 while the PicBack sets are counted from 0 to 24.
    ''' Code that moves between the two with one index has to shift it by one, or every box lands
    ''' one place off.
    ''' </summary>
    Friend WithEvents WLpboxA2 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA4 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA3 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA8 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The lower-case spelling is harmless because Visual Basic names are case-insensitive, so code
    ''' that refers to WLpboxA5 reaches this field. Adding a second field that differs from it only
    ''' in case would not compile.
    ''' </summary>
    Friend WithEvents wlpboxA5 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA15 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA14 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA13 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA12 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA10 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA11 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The WLpboxB fields are also numbered 1 to 15, fifteen in all, the same count as the WLpboxA
    ''' fields.
    ''' </summary>
    Friend WithEvents WLpboxB15 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WLpboxB fields are declared from 15 down to 1, the reverse of their numbers. As with the
    ''' other sets, only the names carry the order.
    ''' </summary>
    Friend WithEvents WLpboxB14 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB13 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB12 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB10 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB11 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB9 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB8 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB7 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB6 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB5 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB4 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB3 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB2 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' BCbox and WCbox are single picture boxes outside every numbered set. Nothing in a loop over
    ''' the numbered fields reaches them.
    ''' </summary>
    Friend WithEvents BCbox As System.Windows.Forms.PictureBox
    Friend WithEvents WCbox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WLpboxA6 belongs to the WLpboxA set even though it is declared here, apart from the others.
    ''' It is the one that makes that set complete at fifteen.
    ''' </summary>
    Friend WithEvents WLpboxA6 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TextBox1 and TextBox2 expose their contents through Text as a string. Any number read from
    ''' them has to be parsed, and empty text is a case that parsing has to handle.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtInst and btnInst share the Inst suffix and are declared side by side; only their names
    ''' pair them.
    ''' </summary>
    Friend WithEvents txtInst As System.Windows.Forms.TextBox
    Friend WithEvents btnInst As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons that sit in the same container let only one of them be checked at a time.
    ''' Checking one clears the others and raises CheckedChanged on both the newly checked and the
    ''' newly cleared button.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A GroupBox is a container, so it changes which radio buttons are grouped with each other.
    ''' Moving a radio button into or out of it changes which choices exclude each other.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. A MainMenu shows only once
    ''' it is assigned to the form's Menu property, and each MenuItem raises Click when chosen.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The MenuItem numbers jump from 2 to 5 and from 6 to 11. The number in a name does not give
    ''' an item's position in the menu or a count of items.
    ''' </summary>
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MenuQuit and MenuEnd are named menu items among the numbered ones. Their place in the menu
    ''' tree is not fixed by these declarations.
    ''' </summary>
    Friend WithEvents MenuQuit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEnd As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' TextBox3 and TextBox4 follow the same rules as the first two text boxes: string contents,
    ''' parsed before any numeric use.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button2 and Button3, like Button1, raise Click from both mouse and keyboard.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' A BindingSource sits between a data source and the controls bound to it. Controls bound
    ''' through it see changes in its current position and list without being rebound one by one.
    ''' </summary>
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' PictAA0 is declared last, apart from PictAA1 and PictAA11 at the top. It is still a
    ''' WithEvents field, so assigning a new PictureBox to it moves its Handles-clause handlers to
    ''' the new control, and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PictAA0 As System.Windows.Forms.PictureBox

#End Region

End Class
