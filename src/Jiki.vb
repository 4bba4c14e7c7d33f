''' <summary>
''' The craft as it is drawn. DisplayImage moves and clamps Flyer.X and Flyer.Y by the held keys
''' (M1 up, M2 down, M3 left, M4 right), then Move puts the craft where Flyer is. The counters
''' are the flame's cycle (Sbf1_) and the sprite's stretch (Scx_, Scy_), kept by DisplayImage.
''' </summary>
Public Class Jiki

    Public Px As Integer
    Public Py As Integer

    Public Sbf1_Cmt As Integer
    Public Sbf1_Cnt As Integer
    Public Scx_ct_1_1 As Integer
    Public Scx_ct_1_2 As Integer
    Public Scy_ct_1_1 As Integer
    Public Scy_ct_1_2 As Integer

    Public Sub Init()
        Sbf1_Cmt = 0
        Sbf1_Cnt = 0
        Scx_ct_1_1 = 0
        Scx_ct_1_2 = 0
        Scy_ct_1_1 = 0
        Scy_ct_1_2 = 0
        Move()
    End Sub

    Public Sub Move()
        Px = Flyer.X
        Py = Flyer.Y
    End Sub

    ' n is 1 while the key is held and 0 once it is released.
    Public Sub UPscr(ByVal n As Integer)
        M1 = n
    End Sub

    Public Sub DOWNscr(ByVal n As Integer)
        M2 = n
    End Sub

    Public Sub LEFTscr(ByVal n As Integer)
        M3 = n
    End Sub

    Public Sub RIGHTscr(ByVal n As Integer)
        M4 = n
    End Sub

End Class
