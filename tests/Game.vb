' Test helper: makes Form1 as the program's start does and reaches its private members.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Game
    Implements IDisposable

    ''' <summary>
    ''' The real form, created and shown once per Game; every helper below reads, writes or drives
    ''' this one instance.
    ''' </summary>
    Public ReadOnly F As ShooterVBMt004.Form1

    Public Sub New()
        F = New ShooterVBMt004.Form1()
        F.Show()
    End Sub

    ''' <summary>
    ''' Finds an instance field of Form1 by name, public or private; a misspelt name gives Nothing,
    ''' so the callers then fail with NullReferenceException.
    ''' </summary>
    Private Shared Function Member(ByVal name As String) As FieldInfo
        Return GetType(ShooterVBMt004.Form1).GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
    End Function

    ''' <summary>
    ''' Default property, so a test can write game("m_GameTime") to read or overwrite any form field
    ''' by name.
    ''' </summary>
    Default Public Property Item(ByVal name As String) As Object
        Get
            Return Member(name).GetValue(F)
        End Get
        Set(ByVal value As Object)
            Member(name).SetValue(F, value)
        End Set
    End Property

    Public Function Arr(ByVal name As String) As Array
        Return DirectCast(Member(name).GetValue(F), Array)
    End Function

    Public Function Invoke(ByVal name As String, ParamArray args() As Object) As Object
        ' Same lookup for methods; args must match the method's parameters in number and type.
        Return GetType(ShooterVBMt004.Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(F, args)
    End Function

    Public ReadOnly Property Time As Integer
        Get
            Return CInt(Item("m_GameTime"))
        End Get
    End Property

    ''' <summary>
    ''' Each frame calls the form's timer handler directly, so the game advances at once without the
    ''' real timer.
    ''' </summary>
    Public Sub Tick(Optional ByVal frames As Integer = 1)
        For i As Integer = 1 To frames
            Invoke("Timer1_Tick", F, EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' Stops as soon as m_GameTime reaches t, so it depends on ticks moving the time forward; at or
    ''' past t it does nothing.
    ''' </summary>
    Public Sub TickTo(ByVal t As Integer)
        Do While Time < t
            Tick()
        Loop
    End Sub

    ' File > Stage 1 starts checked, so the player clicks it twice.
    Public Sub Stage1()
        F.Stage1ToolStripMenuItem.PerformClick()
        F.Stage1ToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Calls the key handler directly, so keyboard focus does not matter.
    ''' </summary>
    Public Sub KeyDown(ByVal k As Keys)
        Invoke("Form1_KeyDown", F, New KeyEventArgs(k))
    End Sub

    Public Sub KeyUp(ByVal k As Keys)
        Invoke("Form1_KeyUp", F, New KeyEventArgs(k))
    End Sub

    Public Function Screen() As Bitmap
        Return DirectCast(F.PicOnScreen1.Image, Bitmap)
    End Function

    ''' <summary>
    ''' Top-left pixel only, which suits pictures filled with one colour.
    ''' </summary>
    Public Shared Function ColourOf(ByVal pic As PictureBox) As Color
        Return DirectCast(pic.Image, Bitmap).GetPixel(0, 0)
    End Function

    ' Pixels of exactly this colour inside the rectangle of the last frame.
    Public Function Count(ByVal c As Color, ByVal r As Rectangle) As Integer
        ' Rectangle(10, 20, 3, 2) checks x 10 to 12 and y 20 to 21, six pixels. ToArgb compares
        ' colour values only, ignoring whether a Color was named.
        Dim n As Integer = 0
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                If Screen().GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' Closes only a form that a test has not already disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not F.IsDisposed Then F.Close()
    End Sub
End Class
