' Fires and moves a boss's fan-shaped bullet volleys, each kept in its own fixed array of slots
' with its own counter field on Boss1. For each pattern, a Put routine arms one group of slots at
' a point offset from the boss. A Set routine, meant to run once per tick, advances the pattern's
' counter and calls Put at counts 10 to 50. A Shot routine steps every slot, retires slots that
' leave a 640 by 360 area and takes a life from Flyer on contact. The five-bullet patterns Val5,
' Val5_1 and Val5_2 differ only in their arrays, counters and starting height (172, 92 and 252
' below Boss1.Y), while Val7 fires seven bullets per group.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arms five consecutive slots from Kazu as one fan, so Kazu must leave room for Kazu+4;
    ''' SetBoss1_Val5 passes 0, 5, 10, 15 or 20. When Boss1 is active, a slot that is already active
    ''' stays active and has its position and speed overwritten, so it is reused rather than
    ''' skipped.
    ''' </summary>
    Public Sub PutBoss1_Val5(ByRef Kazu)

        ' -1 is the Visual Basic value of True, which the If tests in ShotBoss1_Val5 read as
        ' active.
        If Boss1_Val5(Kazu).Active = 0 Then Boss1_Val5(Kazu).Active = -1
        If Boss1_Val5(Kazu + 1).Active = 0 Then Boss1_Val5(Kazu + 1).Active = -1
        If Boss1_Val5(Kazu + 2).Active = 0 Then Boss1_Val5(Kazu + 2).Active = -1
        If Boss1_Val5(Kazu + 3).Active = 0 Then Boss1_Val5(Kazu + 3).Active = -1
        If Boss1_Val5(Kazu + 4).Active = 0 Then Boss1_Val5(Kazu + 4).Active = -1

        If Boss1.Active Then

            ' All five bullets start at the same height; only X and Yinc differ between them.
            Boss1_Val5(Kazu).Y = Boss1.Y + 172
            Boss1_Val5(Kazu + 1).Y = Boss1.Y + 172
            Boss1_Val5(Kazu + 2).Y = Boss1.Y + 172
            Boss1_Val5(Kazu + 3).Y = Boss1.Y + 172
            Boss1_Val5(Kazu + 4).Y = Boss1.Y + 172

            ' The outer bullets start 11 and 3 pixels behind the middle one, so the fan front is
            ' curved: the middle is at Boss1.X+200, its neighbours at +203 and the edges at +211.
            Boss1_Val5(Kazu).X = Boss1.X + 200 + 11
            Boss1_Val5(Kazu + 1).X = Boss1.X + 200 + 3
            Boss1_Val5(Kazu + 2).X = Boss1.X + 200
            Boss1_Val5(Kazu + 3).X = Boss1.X + 200 + 3
            Boss1_Val5(Kazu + 4).X = Boss1.X + 200 + 11

            ' Each tick every bullet moves 6 left while the fan opens by 1 or 2 a tick; after 10
            ' ticks the edge bullets are 20 above and below the middle one and all have moved 60
            ' left.
            Boss1_Val5(Kazu).Yinc = -2
            Boss1_Val5(Kazu + 1).Yinc = -1
            Boss1_Val5(Kazu + 2).Yinc = 0
            Boss1_Val5(Kazu + 3).Yinc = 1
            Boss1_Val5(Kazu + 4).Yinc = +2

            Boss1_Val5(Kazu).Xinc = -6
            Boss1_Val5(Kazu + 1).Xinc = -6
            Boss1_Val5(Kazu + 2).Xinc = -6
            Boss1_Val5(Kazu + 3).Xinc = -6
            Boss1_Val5(Kazu + 4).Xinc = -6

        End If

    End Sub

    ''' <summary>
    ''' Call once per tick. The counter runs 1 to 99 and is reset on reaching 100, so one cycle is
    ''' 100 calls: five fans at counts 10, 20, 30, 40 and 50, each into its own group of five slots,
    ''' then 50 calls without firing.
    ''' </summary>
    Public Sub SetBoss1_Val5()

        Boss1.Boss_Val5_St = Boss1.Boss_Val5_St + 1

        If Boss1.Boss_Val5_St = 10 Then PutBoss1_Val5(0)
        If Boss1.Boss_Val5_St = 20 Then PutBoss1_Val5(5)
        If Boss1.Boss_Val5_St = 30 Then PutBoss1_Val5(10)
        If Boss1.Boss_Val5_St = 40 Then PutBoss1_Val5(15)
        If Boss1.Boss_Val5_St = 50 Then PutBoss1_Val5(20)

        ' Using >= rather than = also resets a counter that starts at or above 100.
        If Boss1.Boss_Val5_St >= 100 Then Boss1.Boss_Val5_St = 0

    End Sub

    ''' <summary>
    ''' v is the caller's variable passed by reference and used as the loop index, so after the call
    ''' it holds 25.
    ''' </summary>
    Public Sub ShotBoss1_Val5(ByRef v)


        For v = 0 To 24

            If Boss1_Val5(v).Active Then
                ' Position only changes for active slots; an inactive slot keeps its last
                ' coordinates.
                Boss1_Val5(v).X = Boss1_Val5(v).X + Boss1_Val5(v).Xinc
                Boss1_Val5(v).Y = Boss1_Val5(v).Y + Boss1_Val5(v).Yinc
            End If

            ' A 16-pixel margin on the left and top lets a bullet slide fully off screen before it
            ' is retired, while the right and bottom edges retire it as soon as it passes 640 or
            ' 360. Example: with Xinc -6, a bullet at X = -14 stays (−14 + 16 = 2), moves to -20,
            ' and -20 + 16 < 0 clears it.
            If ((Boss1_Val5(v).X + 16 < 0) Or (Boss1_Val5(v).X > 640)) Then

                Boss1_Val5(v).Active = 0

            ElseIf ((Boss1_Val5(v).Y + 16 < 0) Or (Boss1_Val5(v).Y > 360)) Then

                Boss1_Val5(v).Active = 0

            End If

            ' The hit test needs the bullet below the top edge (Y > 0) and Flyer either active or
            ' with BonBon at 0.
            If Boss1_Val5(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = 0 Then
                    ' A hit is a bullet offset of 4 to 30 from Flyer on both axes; for example,
                    ' Flyer.X = 100 and a bullet X of 120 gives 20, inside the range, while 102
                    ' gives 2 and misses. On a hit, BonBonFly runs, one life is taken and the new
                    ' count is shown in txtLife.
                    If (4 <= (Boss1_Val5(v).X - Flyer.X) And (Boss1_Val5(v).X - Flyer.X) <= 30) Then
                        If (4 <= (Boss1_Val5(v).Y - Flyer.Y) And (Boss1_Val5(v).Y - Flyer.Y) <= 30) Then
                            BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = Flyer.Life
                        End If
                    End If
                End If
            End If
        Next v

    End Sub

    ''' <summary>
    ''' Arms slots Kazu to Kazu+6 as one fan of seven, like PutBoss1_Val5. Callers pass 0, 7, 14,
    ''' 21 or 28 to cover slots 0 to 34.
    ''' </summary>
    Public Sub PutBoss1_Val7(ByRef Kazu)

        ' k picks the bullet within the fan, 0 to 6, with k = 3 in the middle.
        Dim k As Integer
        For k = 0 To 6
            If Boss1_Val7(Kazu + k).Active = 0 Then Boss1_Val7(Kazu + k).Active = -1

            ' The middle bullet starts 200 right of the boss and the outer ones up to 27 further,
            ' spreading 3, 2 and 1 a tick above and below it.
            If Boss1.Active Then
                Boss1_Val7(Kazu + k).Y = Boss1.Y + 172
                ' The offset grows with the square of the distance from the middle: k = 2 gives 3
                ' * 1 * 1 = 3, k = 1 gives 3 * 2 * 2 = 12 and k = 0 gives 27.
                Boss1_Val7(Kazu + k).X = Boss1.X + 200 + 3 * (k - 3) * (k - 3)
                Boss1_Val7(Kazu + k).Yinc = k - 3
                Boss1_Val7(Kazu + k).Xinc = -6
            End If
        Next k

    End Sub

    ''' <summary>
    ''' Call once per tick, like SetBoss1_Val5: fans fire at counts 10 to 50 and the count wraps
    ''' at 100.
    ''' </summary>
    Public Sub SetBoss1_Val7()

        ' As with Val5, one cycle is 100 calls, and the last 50 calls after the fifth fan fire
        ' nothing.
        Boss1.Boss_Val7_St = Boss1.Boss_Val7_St + 1

        If Boss1.Boss_Val7_St = 10 Then PutBoss1_Val7(0)
        If Boss1.Boss_Val7_St = 20 Then PutBoss1_Val7(7)
        If Boss1.Boss_Val7_St = 30 Then PutBoss1_Val7(14)
        If Boss1.Boss_Val7_St = 40 Then PutBoss1_Val7(21)
        If Boss1.Boss_Val7_St = 50 Then PutBoss1_Val7(28)

        If Boss1.Boss_Val7_St >= 100 Then Boss1.Boss_Val7_St = 0

    End Sub

    ''' <summary>
    ''' Same movement, bounds and hit rules as ShotBoss1_Val5, over the 35 slots of Boss1_Val7.
    ''' </summary>
    Public Sub ShotBoss1_Val7(ByRef v)

        ' Leaves the caller's variable at 35, as v is passed by reference.
        For v = 0 To 34

            If Boss1_Val7(v).Active Then
                Boss1_Val7(v).X = Boss1_Val7(v).X + Boss1_Val7(v).Xinc
                Boss1_Val7(v).Y = Boss1_Val7(v).Y + Boss1_Val7(v).Yinc
            End If

            If ((Boss1_Val7(v).X + 16 < 0) Or (Boss1_Val7(v).X > 640)) Then

                Boss1_Val7(v).Active = 0

            ElseIf ((Boss1_Val7(v).Y + 16 < 0) Or (Boss1_Val7(v).Y > 360)) Then

                Boss1_Val7(v).Active = 0

            End If

            If Boss1_Val7(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = 0 Then
                    If (4 <= (Boss1_Val7(v).X - Flyer.X) And (Boss1_Val7(v).X - Flyer.X) <= 30) Then
                        If (4 <= (Boss1_Val7(v).Y - Flyer.Y) And (Boss1_Val7(v).Y - Flyer.Y) <= 30) Then
                            BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = Flyer.Life
                        End If
                    End If
                End If
            End If

        Next v

    End Sub

    ''' <summary>
    ''' Same fan as PutBoss1_Val5, but in its own array Boss1_Val5_1 and launched 80 pixels higher.
    ''' </summary>
    Public Sub PutBoss1_Val5_1(ByRef Kazu)

        If Boss1_Val5_1(Kazu).Active = 0 Then Boss1_Val5_1(Kazu).Active = -1
        If Boss1_Val5_1(Kazu + 1).Active = 0 Then Boss1_Val5_1(Kazu + 1).Active = -1
        If Boss1_Val5_1(Kazu + 2).Active = 0 Then Boss1_Val5_1(Kazu + 2).Active = -1
        If Boss1_Val5_1(Kazu + 3).Active = 0 Then Boss1_Val5_1(Kazu + 3).Active = -1
        If Boss1_Val5_1(Kazu + 4).Active = 0 Then Boss1_Val5_1(Kazu + 4).Active = -1

        If Boss1.Active Then

            ' The launch point is 92 below Boss1.Y, against 172 for Boss1_Val5 and 252 for
            ' Boss1_Val5_2, so the three five-bullet patterns come from points 80 apart.
            Boss1_Val5_1(Kazu).Y = Boss1.Y + 92
            Boss1_Val5_1(Kazu + 1).Y = Boss1.Y + 92
            Boss1_Val5_1(Kazu + 2).Y = Boss1.Y + 92
            Boss1_Val5_1(Kazu + 3).Y = Boss1.Y + 92
            Boss1_Val5_1(Kazu + 4).Y = Boss1.Y + 92

            Boss1_Val5_1(Kazu).X = Boss1.X + 200 + 11
            Boss1_Val5_1(Kazu + 1).X = Boss1.X + 200 + 3
            Boss1_Val5_1(Kazu + 2).X = Boss1.X + 200
            Boss1_Val5_1(Kazu + 3).X = Boss1.X + 200 + 3
            Boss1_Val5_1(Kazu + 4).X = Boss1.X + 200 + 11

            Boss1_Val5_1(Kazu).Yinc = -2
            Boss1_Val5_1(Kazu + 1).Yinc = -1
            Boss1_Val5_1(Kazu + 2).Yinc = 0
            Boss1_Val5_1(Kazu + 3).Yinc = 1
            Boss1_Val5_1(Kazu + 4).Yinc = +2

            Boss1_Val5_1(Kazu).Xinc = -6
            Boss1_Val5_1(Kazu + 1).Xinc = -6
            Boss1_Val5_1(Kazu + 2).Xinc = -6
            Boss1_Val5_1(Kazu + 3).Xinc = -6
            Boss1_Val5_1(Kazu + 4).Xinc = -6

        End If

    End Sub

    ''' <summary>
    ''' Uses its own counter Boss_Val5_1_St, so this pattern's timing is separate from Boss1_Val5's
    ''' even though the schedule is the same; the two fire together only while their counters stay
    ''' in step.
    ''' </summary>
    Public Sub SetBoss1_Val5_1()

        Boss1.Boss_Val5_1_St = Boss1.Boss_Val5_1_St + 1

        If Boss1.Boss_Val5_1_St = 10 Then PutBoss1_Val5_1(0)
        If Boss1.Boss_Val5_1_St = 20 Then PutBoss1_Val5_1(5)
        If Boss1.Boss_Val5_1_St = 30 Then PutBoss1_Val5_1(10)
        If Boss1.Boss_Val5_1_St = 40 Then PutBoss1_Val5_1(15)
        If Boss1.Boss_Val5_1_St = 50 Then PutBoss1_Val5_1(20)

        If Boss1.Boss_Val5_1_St >= 100 Then Boss1.Boss_Val5_1_St = 0

    End Sub

    ''' <summary>
    ''' Same step, bounds and hit rules as ShotBoss1_Val5, over the 25 slots of Boss1_Val5_1; v ends
    ''' at 25.
    ''' </summary>
    Public Sub ShotBoss1_Val5_1(ByRef v)


        For v = 0 To 24

            If Boss1_Val5_1(v).Active Then
                Boss1_Val5_1(v).X = Boss1_Val5_1(v).X + Boss1_Val5_1(v).Xinc
                Boss1_Val5_1(v).Y = Boss1_Val5_1(v).Y + Boss1_Val5_1(v).Yinc
            End If

            If ((Boss1_Val5_1(v).X + 16 < 0) Or (Boss1_Val5_1(v).X > 640)) Then

                Boss1_Val5_1(v).Active = 0

            ElseIf ((Boss1_Val5_1(v).Y + 16 < 0) Or (Boss1_Val5_1(v).Y > 360)) Then

                Boss1_Val5_1(v).Active = 0

            End If

            If Boss1_Val5_1(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = 0 Then
                    If (4 <= (Boss1_Val5_1(v).X - Flyer.X) And (Boss1_Val5_1(v).X - Flyer.X) <= 30) Then
                        If (4 <= (Boss1_Val5_1(v).Y - Flyer.Y) And (Boss1_Val5_1(v).Y - Flyer.Y) <= 30) Then
                            BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = Flyer.Life
                        End If
                    End If
                End If
            End If

        Next v

    End Sub

    ''' <summary>
    ''' Same five-bullet fan as PutBoss1_Val5, in Boss1_Val5_2 and launched 252 below Boss1.Y, the
    ''' lowest of the three.
    ''' </summary>
    Public Sub PutBoss1_Val5_2(ByRef Kazu)

        If Boss1_Val5_2(Kazu).Active = 0 Then Boss1_Val5_2(Kazu).Active = -1
        If Boss1_Val5_2(Kazu + 1).Active = 0 Then Boss1_Val5_2(Kazu + 1).Active = -1
        If Boss1_Val5_2(Kazu + 2).Active = 0 Then Boss1_Val5_2(Kazu + 2).Active = -1
        If Boss1_Val5_2(Kazu + 3).Active = 0 Then Boss1_Val5_2(Kazu + 3).Active = -1
        If Boss1_Val5_2(Kazu + 4).Active = 0 Then Boss1_Val5_2(Kazu + 4).Active = -1

        If Boss1.Active Then

            Boss1_Val5_2(Kazu).Y = Boss1.Y + 252
            Boss1_Val5_2(Kazu + 1).Y = Boss1.Y + 252
            Boss1_Val5_2(Kazu + 2).Y = Boss1.Y + 252
            Boss1_Val5_2(Kazu + 3).Y = Boss1.Y + 252
            Boss1_Val5_2(Kazu + 4).Y = Boss1.Y + 252

            Boss1_Val5_2(Kazu).X = Boss1.X + 200 + 11
            Boss1_Val5_2(Kazu + 1).X = Boss1.X + 200 + 3
            Boss1_Val5_2(Kazu + 2).X = Boss1.X + 200
            Boss1_Val5_2(Kazu + 3).X = Boss1.X + 200 + 3
            Boss1_Val5_2(Kazu + 4).X = Boss1.X + 200 + 11

            Boss1_Val5_2(Kazu).Yinc = -2
            Boss1_Val5_2(Kazu + 1).Yinc = -1
            Boss1_Val5_2(Kazu + 2).Yinc = 0
            Boss1_Val5_2(Kazu + 3).Yinc = 1
            Boss1_Val5_2(Kazu + 4).Yinc = +2

            Boss1_Val5_2(Kazu).Xinc = -6
            Boss1_Val5_2(Kazu + 1).Xinc = -6
            Boss1_Val5_2(Kazu + 2).Xinc = -6
            Boss1_Val5_2(Kazu + 3).Xinc = -6
            Boss1_Val5_2(Kazu + 4).Xinc = -6

        End If

    End Sub

    ''' <summary>
    ''' Has its own counter Boss_Val5_2_St and the same 100-call cycle, with fans at counts 10 to 50
    ''' into slot groups starting at 0, 5, 10, 15 and 20.
    ''' </summary>
    Public Sub SetBoss1_Val5_2()

        Boss1.Boss_Val5_2_St = Boss1.Boss_Val5_2_St + 1

        If Boss1.Boss_Val5_2_St = 10 Then PutBoss1_Val5_2(0)
        If Boss1.Boss_Val5_2_St = 20 Then PutBoss1_Val5_2(5)
        If Boss1.Boss_Val5_2_St = 30 Then PutBoss1_Val5_2(10)
        If Boss1.Boss_Val5_2_St = 40 Then PutBoss1_Val5_2(15)
        If Boss1.Boss_Val5_2_St = 50 Then PutBoss1_Val5_2(20)

        If Boss1.Boss_Val5_2_St >= 100 Then Boss1.Boss_Val5_2_St = 0

    End Sub

End Class
