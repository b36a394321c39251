Imports System.IO
Imports System.Reflection

' The form's handlers run on the thread that made it and pump its messages, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a real Form1 as a player does: through its controls' events. Private state is read by
''' name, and a position is laid out by writing the board.
''' </summary>
Friend Module FormDriver
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Shows a new form in a fresh current folder, where the record file is written.</summary>
    Function NewForm() As Form1
        Dim folder = Path.Combine(Path.GetTempPath(), "ThreeStepGame." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Field(f As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, Flags).GetValue(f)
    End Function

    ''' <summary>The board: the piece code on each square 0 to 24, 0 for empty.</summary>
    Function Board(f As Form1) As Integer()
        Return DirectCast(Field(f, "KindA"), Integer())
    End Function

    ''' <summary>Replaces the board with the given squares and codes; every other square is emptied.</summary>
    Sub LayOut(f As Form1, ParamArray squareAndCode As Integer())
        Dim b = Board(f)
        Array.Clear(b, 0, b.Length)
        For k = 0 To squareAndCode.Length - 1 Step 2
            b(squareAndCode(k)) = squareAndCode(k + 1)
        Next
    End Sub

    Private Sub Raise(c As Control, method As String)
        GetType(Control).GetMethod(method, Flags).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Sub MouseDown(c As Control)
        Raise(c, "OnMouseDown")
    End Sub

    Sub Click(c As Control)
        Raise(c, "OnClick")
    End Sub

    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal oldfd As Integer, ByVal newfd As Integer) As Integer

    ''' <summary>What the MIDI stand-in prints on standard error while the action runs.</summary>
    Function MidiMessages(action As Action) As String
        Dim file = Path.GetTempFileName()
        Using out As New FileStream(file, FileMode.Create)
            Dim saved = dup(2)
            dup2(out.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                action()
            Finally
                dup2(saved, 2)
            End Try
        End Using
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>Clicks board squares in turn.</summary>
    Sub ClickSquares(f As Form1, ParamArray squares As Integer())
        For Each n In squares
            Click(f.Controls("PicBox" & n))
        Next
    End Sub
End Module
