''' <summary>
''' One stream of the craft's curving layer ray, segments 0 to 30. A segment starts beside the
''' stream's origin heading left, turns fast while it is near the origin and slowly once past it,
''' so it swings round and flies off to the right, and it retires past the right limit. A segment
''' that touches an active bee explodes it and adds 1 to Flyer.Score and the score box.
''' </summary>
Public Class JikiRay

    Private Seg(30) As RayStructure
    Private Stp As Integer

    ' n: the pixels a segment moves each tick.
    Public Sub Init(ByVal n As Integer)
        Stp = n
        For i As Integer = 0 To 30
            Seg(i).Active = 0
            Seg(i).X = -500
            Seg(i).Y = 2550
        Next
    End Sub

    ' Arms segment k, if it is idle, heading left from beside the origin (x, y): 30 right of it
    ' and v below the craft's middle (y + 17), as Put_FRay1 to 6 start 4 above or below it.
    Public Sub Put(ByVal k As Integer, ByVal x As Integer, ByVal y As Integer, ByVal v As Integer)
        If Seg(k).Active = 0 Then
            Seg(k).Active = -1
            Seg(k).X = x + 30
            Seg(k).Y = y + 17 + v
            Seg(k).AddCnt = Stp
            Seg(k).DR2 = 3.14F
        End If
    End Sub

    ' ox: the origin's X. limit: the X at which a segment retires. zone: how far right of ox a
    ' segment still turns fast. turn: 1 or -1, the way it turns. rate: multiplies both turns.
    Public Sub Move(ByVal ox As Integer, ByVal limit As Integer, ByVal zone As Integer, ByVal turn As Integer, ByVal rate As Integer)
        For i As Integer = 0 To 30
            If Seg(i).Active = -1 Then
                Seg(i).X += CInt(Seg(i).AddCnt * Math.Cos(Seg(i).DR2))
                Seg(i).Y += CInt(Seg(i).AddCnt * Math.Sin(Seg(i).DR2))
                ' 0.10466667 rad is 6 degrees a tick, half a turn in 30 ticks; 0.004361111 is a
                ' quarter of a degree.
                If Seg(i).X > ox + zone Then
                    Seg(i).DR2 += turn * rate * 0.004361111F
                Else
                    Seg(i).DR2 += turn * rate * 0.10466667F
                End If
                If Seg(i).X >= limit Then Seg(i).Active = 0
                For j As Integer = 0 To 29
                    If Bee1(j).Active And (Bee1(j).BonBon = 0) Then
                        If -56 <= Bee1(j).X - Seg(i).X And Bee1(j).X - Seg(i).X <= 4 Then
                            If -56 <= Bee1(j).Y - Seg(i).Y And Bee1(j).Y - Seg(i).Y <= 4 Then
                                Bee1(j).BonBon = 1
                                Flyer.Score += 1
                                For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                    If TypeOf f Is Form1 Then CType(f, Form1).txtScore.Text = CStr(Flyer.Score)
                                Next
                            End If
                        End If
                    End If
                Next j
            End If
        Next i
    End Sub

    ' Draws the live segments at 16x16, img0 for segments 0-6, img1 for 7-13, img2 for 14-20,
    ' img3 for 21-27 and img4 for 28-30.
    Public Sub Draw(ByVal bmp As Bitmap, ByVal img0 As Image, ByVal img1 As Image, ByVal img2 As Image, ByVal img3 As Image, ByVal img4 As Image)
        Dim img() As Image = {img0, img1, img2, img3, img4}
        Using g As Graphics = Graphics.FromImage(bmp)
            For i As Integer = 0 To 30
                If Seg(i).Active = -1 Then g.DrawImage(img(i \ 7), Seg(i).X, Seg(i).Y, 16, 16)
            Next
        End Using
    End Sub

End Class
