''' <summary>
''' One scrolling background. It moves left by a step each tick and fills the 640x360 frame
''' without a seam: the image is drawn twice side by side, and the offset wraps after one width.
''' </summary>
Public Class Back

    Private X As Integer

    ' x is the starting offset, 0 to -639.
    Public Sub Init(ByVal x As Integer)
        Me.X = x
    End Sub

    Public Sub Move(ByVal stp As Integer)
        X = X - stp
        If X <= -640 Then X = X + 640
    End Sub

    Public Sub Draw(ByVal bmp As Bitmap, ByVal img As Image)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(img, X, 0, 640, 360)
            g.DrawImage(img, X + 640, 0, 640, 360)
        End Using
    End Sub

End Class
