' Form1 and the Module1 state are shared, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as the program joins it: the window shown (so Form1_Load runs), the timers' Tick
''' raised through OnTick and its Handles clauses, and key events sent to the form.
''' </summary>
Friend Module Game

    Private ReadOnly OnTick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly OnKeyDown As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly OnKeyUp As MethodInfo = GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance)

    ' Opens the window; its running timer is stopped so that only the test's ticks move the game.
    Function Open() As Form1
        Dim f As New Form1
        f.Show()
        f.tmrMain1.Enabled = False
        Return f
    End Function

    Sub Tick(ByVal t As Timer, Optional ByVal n As Integer = 1)
        For i As Integer = 1 To n
            OnTick.Invoke(t, {EventArgs.Empty})
        Next
    End Sub

    Sub Press(ByVal f As Form1, ByVal k As Keys)
        OnKeyDown.Invoke(f, {New KeyEventArgs(k)})
    End Sub

    Sub Release(ByVal f As Form1, ByVal k As Keys)
        OnKeyUp.Invoke(f, {New KeyEventArgs(k)})
    End Sub

    ' The colour of the last frame at (x, y), and the colour of a placeholder picture.
    Function Pixel(ByVal f As Form1, ByVal x As Integer, ByVal y As Integer) As Color
        Return CType(f.picGame.Image, Bitmap).GetPixel(x, y)
    End Function

    Function Colour(ByVal p As PictureBox) As Color
        Return CType(p.Image, Bitmap).GetPixel(0, 0)
    End Function

End Module
