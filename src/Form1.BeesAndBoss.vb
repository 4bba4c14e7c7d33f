' Runs the enemy side of a level: bees with their aimed shots, spark bursts around a bee or the
' boss, the boss's movement schedule, and rings of shots fired from points around the boss. Every
' routine does one step per call on shared form fields (Bee1, BeeVal1, Boss1, Flyer, myjiki1 and
' the fire arrays). A Put or Set routine only fills idle slots, and the Move, Shot and Coin
' routines move slots and retire them. Hits on the flyer take a life and update txtLife, while
' contact with myjiki1 only removes the spark. Several loop counters are ByRef parameters, so the
' caller's variable is left one past the last slot.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
#Region "Old the 1 level"

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets bee f's BonBon to 1; PutBee1 sets it back to 0 only when it rearms that bee.
    ''' </summary>
    Sub BonBonBee1(ByRef f)
        Bee1(f).BonBon = 1
    End Sub
    ''' <summary>
    ''' Arms bee n at the right edge of the field, only while it is idle, so the calls repeated
    ''' over a wave window bring it back each time it retires. The plan ChNo moves its lane.
    ''' </summary>
    Sub PutBee1(ByVal n As Integer)
        If Bee1(n).Active = 0 Then
            ' -1 marks a live bee, and zeroing BonBon, BeeBonCount and Mt means a rearmed bee
            ' starts with its counters cleared.
            Bee1(n).Active = -1
            Bee1(n).BonBon = 0
            Bee1(n).BeeBonCount = 0
            Bee1(n).Mt = 0
            ' 640 is the right edge of the 640-wide field that the shot code tests against.
            Bee1(n).X = 640
            ' Bee 1 (pattern 1) drifts down and bee 2 (pattern 2) up, so they start high and low.
            ' Bees 5 and 7 (patterns 3 and 5) dive 280 down and 6 and 8 (4 and 6) 280 up before
            ' they circle. The others fly across in one of three lanes.
            Select Case n
                Case 1
                    ' With ChNo 2, bee 1 starts at Y 40 and bee 2 at Y 260, mirrored about Y 150.
                    Bee1(n).Y = 20 * Bee1Hensuu.ChNo
                Case 2
                    Bee1(n).Y = 300 - 20 * Bee1Hensuu.ChNo
                Case 5, 7
                    Bee1(n).Y = -240
                Case 6, 8
                    Bee1(n).Y = 540
                Case Else
                    ' The lanes are 60, 140 and 220; with ChNo 1, bee 3 gets (3 + 1) Mod 3 = 1 and
                    ' Y 140, and bee 4 gets 2 and Y 220.
                    Bee1(n).Y = 60 + 80 * ((n + Bee1Hensuu.ChNo) Mod 3)
            End Select
            ' MoveBee1 moves the pattern 0 bees left by Xinc a tick.
            Bee1(n).Xinc = 4 + Bee1Hensuu.ChNo
        End If
    End Sub
    Sub PutBeeBal1(ByRef f)
        ' Shot slot f takes its start from bee f, 27 right of and 30 below it, whatever that bee's
        ' state; the loop leaves the caller's f at 30.
        For f = 0 To 29
            If BeeVal1(f).Active = 0 Then
                BeeVal1(f).Active = -1
                BeeVal1(f).X = Bee1(f).X + 27
                BeeVal1(f).Y = Bee1(f).Y + 30
            End If
        Next f
    End Sub
    Sub ShotBee1(ByRef f)
        For f = 0 To 29
            If BeeVal1(f).Active <> 0 Then
                ' A live shot below Y 360 retires before it moves; otherwise it moves 10 left each
                ' call.
                If BeeVal1(f).Y > 360 Then
                    BeeVal1(f).Active = 0
                Else
                    BeeVal1(f).X = BeeVal1(f).X - 10
                    ' While still right of the flyer, the shot eases 1 px a call toward Flyer.Y +
                    ' 33: at Y 100 with the flyer at Y 50 it aims at 83 and goes to 99. Once past
                    ' the flyer it flies straight.
                    If BeeVal1(f).X > Flyer.X Then
                        If BeeVal1(f).Y < Flyer.Y + 33 Then
                            BeeVal1(f).Y = BeeVal1(f).Y + 1
                        ElseIf BeeVal1(f).Y > Flyer.Y + 33 Then
                            BeeVal1(f).Y = BeeVal1(f).Y - 1
                        Else
                        End If
                    End If
                End If
            End If
            ' The edge test runs on every slot and retires any shot wholly off the left, right,
            ' top or bottom of the 640x360 field.
            If BeeVal1(f).X + 16 < 0 Or BeeVal1(f).X > 640 Then
                BeeVal1(f).Active = 0
            ElseIf BeeVal1(f).Y + 16 < 0 Or BeeVal1(f).Y > 360 Then
                BeeVal1(f).Active = 0
            Else
            End If
            ' Only live shots with Y above 0 can hit, and only while the flyer is active or its
            ' BonBon is 0.
            If BeeVal1(f).Active <> 0 And BeeVal1(f).Y > 0 Then
                'Столкновение
                If Flyer.Active Or Flyer.BonBon = 0 Then
                    ' A hit needs the shot offset from the flyer to be 4-30 px on both axes, and
                    ' it spends the shot.
                    If 4 <= (BeeVal1(f).X - Flyer.X) And (BeeVal1(f).X - Flyer.X) <= 30 Then
                        If 4 <= (BeeVal1(f).Y - Flyer.Y) And (BeeVal1(f).Y - Flyer.Y) <= 30 Then
                            ' BonBonFly runs before the life count drops, and the life box then
                            ' shows the new count.
                            BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = CStr(Flyer.Life)
                            BeeVal1(f).Active = 0
                        End If
                    End If
                End If
            End If
        Next f
    End Sub
    ''' <summary>
    ''' Steps the 221 spark slots of bee i once. While BeeBonCount is 10 to 20, every call reseeds
    ''' all slots at the bee, and outside that window the slots only move and expire.
    ''' </summary>
    Sub Bee1_Coin1_1(ByRef i)
        Dim delta As Integer
        Dim r As New Random
        For delta = 0 To 220
            If Bee1(i).BeeBonCount >= 10 And Bee1(i).BeeBonCount <= 20 Then
                If delta >= 0 And delta < 161 Then
                    'coin - 1
                    ch_fire_coin1_1_x(i, delta) = Bee1(i).X + 22 + 25
                    ch_fire_coin1_1_y(i, delta) = Bee1(i).Y + 22
                    ' For slots 0 to 160, r.Next(22) is 0 to 21, so dy is -17 to 25 and dx is -35
                    ' to 7. Because x is reduced by dx, these sparks shift from 7 left to 35 right
                    ' each step.
                    ch_fire_coin1_1_dy(i, delta) = r.Next(22) - r.Next(22) + 4
                    ch_fire_coin1_1_dx(i, delta) = r.Next(22) - r.Next(22) - 14
                    ch_fire_coin1_1_ct(i, delta) = 0
                    ch_fire_coin1_1_active(i, delta) = 1
                End If
                If delta >= 161 And delta < 221 Then
                    'coin - 2
                    ch_fire_coin1_1_x(i, delta) = Bee1(i).X + 15 + 25
                    ch_fire_coin1_1_y(i, delta) = Bee1(i).Y + 15
                    ' For slots 161 to 220, dy is -3 to 3 and dx is 4 to 15, so these sparks move
                    ' 4 to 15 left each step with little vertical spread.
                    ch_fire_coin1_1_dy(i, delta) = r.Next(4) - r.Next(4)
                    ch_fire_coin1_1_dx(i, delta) = r.Next(12) + 4
                    ch_fire_coin1_1_ct(i, delta) = 0
                    ch_fire_coin1_1_active(i, delta) = 1
                End If
            End If
            If ch_fire_coin1_1_active(i, delta) = 1 Then
                ' Position changes before ageing, so a slot seeded in this call already moves once
                ' in the same call.
                ch_fire_coin1_1_x(i, delta) = ch_fire_coin1_1_x(i, delta) - ch_fire_coin1_1_dx(i, delta) 'Новые координаты
                ch_fire_coin1_1_y(i, delta) = ch_fire_coin1_1_y(i, delta) + ch_fire_coin1_1_dy(i, delta) 'Новые координаты
                ' Only slots 0 to 160 age: ct counts 1, 2 and so on, and at 100 the slot retires,
                ' 100 calls after its last seeding. Slots 161 to 220 never age and end only at the
                ' bounds or on contact.
                If delta >= 0 And delta < 161 Then
                    If ch_fire_coin1_1_ct(i, delta) >= 0 And ch_fire_coin1_1_ct(i, delta) <= 100 Then
                        ch_fire_coin1_1_ct(i, delta) = ch_fire_coin1_1_ct(i, delta) + 1
                    End If
                End If
                If ch_fire_coin1_1_ct(i, delta) >= 100 Then ch_fire_coin1_1_active(i, delta) = 0
            End If
            If delta >= 161 And delta < 221 Then
                ' The bounds reach 100 px past the field on each side, and the bottom limit is
                ' 868.
                If ch_fire_coin1_1_x(i, delta) <= -100 Or ch_fire_coin1_1_x(i, delta) >= 700 Or ch_fire_coin1_1_y(i, delta) <= -100 Or ch_fire_coin1_1_y(i, delta) >= 768 + 100 Then
                    ' A retired slot is parked far off the field with zero speed, so it stays out
                    ' of play until it is reseeded.
                    ch_fire_coin1_1_x(i, delta) = -2550
                    ch_fire_coin1_1_y(i, delta) = -2550 - 1000
                    ch_fire_coin1_1_dx(i, delta) = 0
                    ch_fire_coin1_1_dy(i, delta) = 0
                    ch_fire_coin1_1_active(i, delta) = 0
                    ch_fire_coin1_1_ct(i, delta) = 0
                End If
                ' This is a box test: the spark is 16x16 and myjiki1 is 50 wide and 100 tall from
                ' (Px, Py). Contact only removes the spark.
                If (ch_fire_coin1_1_x(i, delta) <= myjiki1.Px + 50 And ch_fire_coin1_1_x(i, delta) + 16 >= myjiki1.Px And ch_fire_coin1_1_y(i, delta) <= myjiki1.Py + 100 And ch_fire_coin1_1_y(i, delta) + 16 >= myjiki1.Py) Then
                    ch_fire_coin1_1_x(i, delta) = -2550
                    ch_fire_coin1_1_y(i, delta) = -2550 - 1000
                    ch_fire_coin1_1_dx(i, delta) = 0
                    ch_fire_coin1_1_dy(i, delta) = 0
                    ch_fire_coin1_1_active(i, delta) = 0
                    ch_fire_coin1_1_ct(i, delta) = 0
                End If
            End If
        Next delta
    End Sub
    ''' <summary>
    ''' Moves the sway counters, then the position by the current speed, then lets Mt pick the
    ''' speed. A speed set at tick n is therefore first applied at tick n + 1.
    ''' </summary>
    Sub MoveBoss1()
        If Boss1.Active = 0 Then Exit Sub
        'Координаты траектории для патронов


        Boss1.Scy_mt_1_1 = Boss1.Scy_mt_1_1 + 1
        ' Scy_ct_1_1 falls 2 a tick to -100 at mt 50, back to 0 at 100, up to 100 at 150 and back
        ' to 0 at 200. At 201 mt only resets, so a cycle is 201 calls; Scy_ct_1_2 mirrors this.
        If Boss1.Scy_mt_1_1 >= 1 And Boss1.Scy_mt_1_1 <= 50 Then Boss1.Scy_ct_1_1 = Boss1.Scy_ct_1_1 - 2
        If Boss1.Scy_mt_1_1 >= 51 And Boss1.Scy_mt_1_1 <= 100 Then Boss1.Scy_ct_1_1 = Boss1.Scy_ct_1_1 + 2
        If Boss1.Scy_mt_1_1 >= 101 And Boss1.Scy_mt_1_1 <= 150 Then Boss1.Scy_ct_1_1 = Boss1.Scy_ct_1_1 + 2
        If Boss1.Scy_mt_1_1 >= 151 And Boss1.Scy_mt_1_1 <= 200 Then Boss1.Scy_ct_1_1 = Boss1.Scy_ct_1_1 - 2
        If Boss1.Scy_mt_1_1 >= 201 Then Boss1.Scy_mt_1_1 = 0

        Boss1.Scy_mt_1_2 = Boss1.Scy_mt_1_2 + 1
        If Boss1.Scy_mt_1_2 >= 1 And Boss1.Scy_mt_1_2 <= 50 Then Boss1.Scy_ct_1_2 = Boss1.Scy_ct_1_2 + 2
        If Boss1.Scy_mt_1_2 >= 51 And Boss1.Scy_mt_1_2 <= 100 Then Boss1.Scy_ct_1_2 = Boss1.Scy_ct_1_2 - 2
        If Boss1.Scy_mt_1_2 >= 101 And Boss1.Scy_mt_1_2 <= 150 Then Boss1.Scy_ct_1_2 = Boss1.Scy_ct_1_2 - 2
        If Boss1.Scy_mt_1_2 >= 151 And Boss1.Scy_mt_1_2 <= 200 Then Boss1.Scy_ct_1_2 = Boss1.Scy_ct_1_2 + 2
        If Boss1.Scy_mt_1_2 >= 201 Then Boss1.Scy_mt_1_2 = 0

        Boss1.X = Boss1.X + Boss1.Xinc
        Boss1.Y = Boss1.Y + Boss1.Yinc

        Boss1.Mt = Boss1.Mt + 1

        ' Entry lasts 60 ticks at 6 px left, 360 px in all. Every sway counter is held at 0 so the
        ' sway starts fresh at tick 61.
        If Boss1.Mt >= 1 And Boss1.Mt <= 60 Then
            Boss1.Yinc = 0
            Boss1.Xinc = -6
            Boss1.Scx_ct_1_1 = 0
            Boss1.Scy_ct_1_1 = 0
            Boss1.Scx_ct_1_2 = 0
            Boss1.Scy_ct_1_2 = 0
            Boss1.Scx_mt_1_1 = 0
            Boss1.Scy_mt_1_1 = 0
            Boss1.Scx_mt_1_2 = 0
            Boss1.Scy_mt_1_2 = 0
        End If
        ' A pinned window puts the boss back at (280, 0) after the move, which wipes any drift
        ' left by the swoop before it.
        If Boss1.Mt >= 61 And Boss1.Mt <= 120 Then
            Boss1.Y = 0
            Boss1.X = 280
            Boss1.Yinc = 0
            Boss1.Xinc = 0
        End If
        ' A swoop runs 20 ticks down 4, then 20 ticks up 4, 80 px out and back. The later swoops
        ' go up first or add a 2 px sideways lean.
        If Boss1.Mt >= 121 And Boss1.Mt <= 140 Then
            Boss1.Yinc = 4
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 141 And Boss1.Mt <= 160 Then
            Boss1.Yinc = -4
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 161 And Boss1.Mt <= 180 Then
            Boss1.Y = 0
            Boss1.X = 280
            Boss1.Yinc = 0
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 181 And Boss1.Mt <= 200 Then
            Boss1.Yinc = -4
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 201 And Boss1.Mt <= 220 Then
            Boss1.Yinc = 4
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 221 And Boss1.Mt <= 240 Then
            Boss1.Y = 0
            Boss1.X = 280
            Boss1.Yinc = 0
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 241 And Boss1.Mt <= 260 Then
            Boss1.Yinc = 4
            Boss1.Xinc = 2
        End If
        If Boss1.Mt >= 261 And Boss1.Mt <= 280 Then
            Boss1.Yinc = -4
            Boss1.Xinc = -2
        End If
        If Boss1.Mt >= 281 And Boss1.Mt <= 300 Then
            Boss1.Y = 0
            Boss1.X = 280
            Boss1.Yinc = 0
            Boss1.Xinc = 0
        End If
        If Boss1.Mt >= 301 And Boss1.Mt <= 320 Then
            Boss1.Yinc = -4
            Boss1.Xinc = 2
        End If
        If Boss1.Mt >= 321 And Boss1.Mt <= 340 Then
            Boss1.Yinc = 4
            Boss1.Xinc = -2
        End If
        ' At 340, Mt returns to 61 and the next call makes it 62. After the entry the boss repeats
        ' ticks 62 to 340 and never runs the entry again.
        If Boss1.Mt >= 340 Then Boss1.Mt = 61
    End Sub
    Sub BonBonBoss1()
        Boss1.BonBon = -1
    End Sub
    Sub PutBoss1_Bon(ByRef i)
        ' While BossLife is 1 to 20, each idle slot of the 10 gets a random point 0 to 279 px
        ' right of and below the boss corner. The caller's i ends at 10.
        If Boss1.BossLife > 0 And Boss1.BossLife <= 20 Then
            For i = 0 To 9
                If Boss1_Bon(i).Active = 0 Then
                    Boss1_Bon(i).X = Boss1.X + Int(280 * Rnd())
                    Boss1_Bon(i).Y = Boss1.Y + Int(280 * Rnd())
                    Boss1_Bon(i).Active = -1
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Works like Bee1_Coin1_1 but for the boss: it reseeds while BossLife is 1 to 100 and starts
    ''' the sparks at Boss1 + (197, 172) and + (190, 165).
    ''' </summary>
    Sub Boss1_Coin1_1()
        Dim delta As Integer
        Dim r As New Random
        For delta = 0 To 220
            If Boss1.BossLife >= 1 And Boss1.BossLife <= 100 Then
                If delta >= 0 And delta < 161 Then
                    'coin - 1
                    ch_boss1_fire_coin1_1_x(delta) = Boss1.X + 172 + 25
                    ch_boss1_fire_coin1_1_y(delta) = Boss1.Y + 172
                    ch_boss1_fire_coin1_1_dy(delta) = r.Next(22) - r.Next(22) + 4
                    ch_boss1_fire_coin1_1_dx(delta) = r.Next(22) - r.Next(22) - 14
                    ch_boss1_fire_coin1_1_ct(delta) = 0
                    ch_boss1_fire_coin1_1_active(delta) = 1
                End If
                If delta >= 161 And delta < 221 Then
                    'coin - 2
                    ch_boss1_fire_coin1_1_x(delta) = Boss1.X + 165 + 25
                    ch_boss1_fire_coin1_1_y(delta) = Boss1.Y + 165
                    ch_boss1_fire_coin1_1_dy(delta) = r.Next(4) - r.Next(4)
                    ch_boss1_fire_coin1_1_dx(delta) = r.Next(12) + 4
                    ch_boss1_fire_coin1_1_ct(delta) = 0
                    ch_boss1_fire_coin1_1_active(delta) = 1
                End If
            End If
            If ch_boss1_fire_coin1_1_active(delta) = 1 Then
                ch_boss1_fire_coin1_1_x(delta) = ch_boss1_fire_coin1_1_x(delta) - ch_boss1_fire_coin1_1_dx(delta) 'Новые координаты
                ch_boss1_fire_coin1_1_y(delta) = ch_boss1_fire_coin1_1_y(delta) + ch_boss1_fire_coin1_1_dy(delta) 'Новые координаты
                If delta >= 0 And delta < 161 Then
                    If ch_boss1_fire_coin1_1_ct(delta) >= 0 And ch_boss1_fire_coin1_1_ct(delta) <= 100 Then
                        ch_boss1_fire_coin1_1_ct(delta) = ch_boss1_fire_coin1_1_ct(delta) + 1
                    End If
                End If
                If ch_boss1_fire_coin1_1_ct(delta) >= 100 Then ch_boss1_fire_coin1_1_active(delta) = 0
            End If
            If delta >= 161 And delta < 221 Then
                If ch_boss1_fire_coin1_1_x(delta) <= -100 Or ch_boss1_fire_coin1_1_x(delta) >= 700 Or ch_boss1_fire_coin1_1_y(delta) <= -100 Or ch_boss1_fire_coin1_1_y(delta) >= 768 + 100 Then
                    ch_boss1_fire_coin1_1_x(delta) = -2550
                    ch_boss1_fire_coin1_1_y(delta) = -2550 - 1000
                    ch_boss1_fire_coin1_1_dx(delta) = 0
                    ch_boss1_fire_coin1_1_dy(delta) = 0
                    ch_boss1_fire_coin1_1_active(delta) = 0
                    ch_boss1_fire_coin1_1_ct(delta) = 0
                End If
                If (ch_boss1_fire_coin1_1_x(delta) <= myjiki1.Px + 50 And ch_boss1_fire_coin1_1_x(delta) + 16 >= myjiki1.Px And ch_boss1_fire_coin1_1_y(delta) <= myjiki1.Py + 100 And ch_boss1_fire_coin1_1_y(delta) + 16 >= myjiki1.Py) Then
                    ch_boss1_fire_coin1_1_x(delta) = -2550
                    ch_boss1_fire_coin1_1_y(delta) = -2550 - 1000
                    ch_boss1_fire_coin1_1_dx(delta) = 0
                    ch_boss1_fire_coin1_1_dy(delta) = 0
                    ch_boss1_fire_coin1_1_active(delta) = 0
                    ch_boss1_fire_coin1_1_ct(delta) = 0
                End If
            End If
        Next delta
    End Sub
    ''' <summary>
    ''' Puts slot Kazu at (X + 192, Y + 122) with speed 16 on both axes, only if that slot is idle.
    ''' </summary>
    Sub PutBoss1Val36_1_1_1(ByRef Kazu)
        If Boss1_Val36_1_1_1_active(Kazu) = 0 Then
            Boss1_Val36_1_1_1_x(Kazu) = Boss1.X + 172 + 20
            Boss1_Val36_1_1_1_y(Kazu) = Boss1.Y + 172 - 50
            Boss1_Val36_1_1_1_dx(Kazu) = 16
            Boss1_Val36_1_1_1_dy(Kazu) = 16
            Boss1_Val36_1_1_1_active(Kazu) = 1
        End If
    End Sub

    ' The Val36 rings. Each call of a Set puts the next slot of its group, starting over past 36,
    ' and slot k heads k x 10 degrees. _1_1_1 to _1_1_4 leave four points 50 above, below, left
    ' and right of the boss's middle (X + 192, Y + 172), turning one way; _1_2_1 to _1_2_4 leave
    ' the same points turning the other way; e_1_1 leaves the middle, turning the first way.
    Sub SetBoss1Val36_1_1_1()
        ' cnt runs 1 to 36 and then 0, so from 0 the first call fills slot 1. Slots 0 and 36 both
        ' head 0 degrees, giving 37 slots in all. A call that lands on a still-live slot fires
        ' nothing.
        Boss1_Val36_1_1_1_cnt += 1
        If Boss1_Val36_1_1_1_cnt > 36 Then Boss1_Val36_1_1_1_cnt = 0
        PutBoss1Val36_1_1_1(Boss1_Val36_1_1_1_cnt)
    End Sub
    Sub SetBoss1Val36_1_1_2()
        SetBoss1Val36(Boss1_Val36_1_1_2_cnt, Boss1_Val36_1_1_2_x, Boss1_Val36_1_1_2_y, Boss1_Val36_1_1_2_dx, Boss1_Val36_1_1_2_dy, Boss1_Val36_1_1_2_active, 192, 222)
    End Sub
    Sub SetBoss1Val36_1_1_3()
        SetBoss1Val36(Boss1_Val36_1_1_3_cnt, Boss1_Val36_1_1_3_x, Boss1_Val36_1_1_3_y, Boss1_Val36_1_1_3_dx, Boss1_Val36_1_1_3_dy, Boss1_Val36_1_1_3_active, 142, 172)
    End Sub
    Sub SetBoss1Val36_1_1_4()
        SetBoss1Val36(Boss1_Val36_1_1_4_cnt, Boss1_Val36_1_1_4_x, Boss1_Val36_1_1_4_y, Boss1_Val36_1_1_4_dx, Boss1_Val36_1_1_4_dy, Boss1_Val36_1_1_4_active, 242, 172)
    End Sub
    Sub SetBoss1Val36_1_2_1()
        SetBoss1Val36(Boss1_Val36_1_2_1_cnt, Boss1_Val36_1_2_1_x, Boss1_Val36_1_2_1_y, Boss1_Val36_1_2_1_dx, Boss1_Val36_1_2_1_dy, Boss1_Val36_1_2_1_active, 192, 122)
    End Sub
    Sub SetBoss1Val36_1_2_2()
        SetBoss1Val36(Boss1_Val36_1_2_2_cnt, Boss1_Val36_1_2_2_x, Boss1_Val36_1_2_2_y, Boss1_Val36_1_2_2_dx, Boss1_Val36_1_2_2_dy, Boss1_Val36_1_2_2_active, 192, 222)
    End Sub
    Sub SetBoss1Val36_1_2_3()
        SetBoss1Val36(Boss1_Val36_1_2_3_cnt, Boss1_Val36_1_2_3_x, Boss1_Val36_1_2_3_y, Boss1_Val36_1_2_3_dx, Boss1_Val36_1_2_3_dy, Boss1_Val36_1_2_3_active, 142, 172)
    End Sub
    Sub SetBoss1Val36_1_2_4()
        SetBoss1Val36(Boss1_Val36_1_2_4_cnt, Boss1_Val36_1_2_4_x, Boss1_Val36_1_2_4_y, Boss1_Val36_1_2_4_dx, Boss1_Val36_1_2_4_dy, Boss1_Val36_1_2_4_active, 242, 172)
    End Sub
    Sub SetBoss1Val36e_1_1()
        SetBoss1Val36(Boss1_Val36e_1_1_cnt, Boss1_Val36e_1_1_x, Boss1_Val36e_1_1_y, Boss1_Val36e_1_1_dx, Boss1_Val36e_1_1_dy, Boss1_Val36e_1_1_active, 192, 172)
    End Sub

    ' Counts one group's cnt on as SetBoss1Val36_1_1_1 does and puts the slot it names at
    ' (Boss1.X + ox, Boss1.Y + oy), as PutBoss1Val36_1_1_1 does.
    Private Sub SetBoss1Val36(ByRef cnt As Integer, ByVal x() As Integer, ByVal y() As Integer, ByVal dx() As Integer, ByVal dy() As Integer, ByVal active() As Integer, ByVal ox As Integer, ByVal oy As Integer)
        cnt += 1
        If cnt > 36 Then cnt = 0
        ' The arrays are references to the shared fields, so writing through these ByVal
        ' parameters changes the group's own slots, and ByRef cnt carries the counter back.
        If active(cnt) = 0 Then
            x(cnt) = Boss1.X + ox
            y(cnt) = Boss1.Y + oy
            dx(cnt) = 16
            dy(cnt) = 16
            active(cnt) = 1
        End If
    End Sub

    Sub MoveBoss1Val36_1_1_1()
        MoveBoss1Val36(Boss1_Val36_1_1_1_x, Boss1_Val36_1_1_1_y, Boss1_Val36_1_1_1_dx, Boss1_Val36_1_1_1_dy, Boss1_Val36_1_1_1_active, 1)
    End Sub
    Sub MoveBoss1Val36_1_1_2()
        MoveBoss1Val36(Boss1_Val36_1_1_2_x, Boss1_Val36_1_1_2_y, Boss1_Val36_1_1_2_dx, Boss1_Val36_1_1_2_dy, Boss1_Val36_1_1_2_active, 1)
    End Sub
    Sub MoveBoss1Val36_1_1_3()
        MoveBoss1Val36(Boss1_Val36_1_1_3_x, Boss1_Val36_1_1_3_y, Boss1_Val36_1_1_3_dx, Boss1_Val36_1_1_3_dy, Boss1_Val36_1_1_3_active, 1)
    End Sub
    Sub MoveBoss1Val36_1_1_4()
        MoveBoss1Val36(Boss1_Val36_1_1_4_x, Boss1_Val36_1_1_4_y, Boss1_Val36_1_1_4_dx, Boss1_Val36_1_1_4_dy, Boss1_Val36_1_1_4_active, 1)
    End Sub
    Sub MoveBoss1Val36_1_2_1()
        MoveBoss1Val36(Boss1_Val36_1_2_1_x, Boss1_Val36_1_2_1_y, Boss1_Val36_1_2_1_dx, Boss1_Val36_1_2_1_dy, Boss1_Val36_1_2_1_active, -1)
    End Sub
    Sub MoveBoss1Val36_1_2_2()
        MoveBoss1Val36(Boss1_Val36_1_2_2_x, Boss1_Val36_1_2_2_y, Boss1_Val36_1_2_2_dx, Boss1_Val36_1_2_2_dy, Boss1_Val36_1_2_2_active, -1)
    End Sub
    Sub MoveBoss1Val36_1_2_3()
        MoveBoss1Val36(Boss1_Val36_1_2_3_x, Boss1_Val36_1_2_3_y, Boss1_Val36_1_2_3_dx, Boss1_Val36_1_2_3_dy, Boss1_Val36_1_2_3_active, -1)
    End Sub
    Sub MoveBoss1Val36_1_2_4()
        MoveBoss1Val36(Boss1_Val36_1_2_4_x, Boss1_Val36_1_2_4_y, Boss1_Val36_1_2_4_dx, Boss1_Val36_1_2_4_dy, Boss1_Val36_1_2_4_active, -1)
    End Sub
    Sub MoveBoss1Val36e_1_1()
        MoveBoss1Val36(Boss1_Val36e_1_1_x, Boss1_Val36e_1_1_y, Boss1_Val36e_1_1_dx, Boss1_Val36e_1_1_dy, Boss1_Val36e_1_1_active, 1)
    End Sub

    ' Moves the live slots of one group, slot k by dx and dy along turn x k x 10 degrees, retires
    ' those that leave the 640x360 field, and costs the craft a life on a hit as ShotBoss1_Val1
    ' does.
    Private Sub MoveBoss1Val36(ByVal x() As Integer, ByVal y() As Integer, ByVal dx() As Integer, ByVal dy() As Integer, ByVal active() As Integer, ByVal turn As Integer)
        Dim k As Integer
        ' With speed 16, slot 3 on turn 1 heads 30 degrees: CInt(13.86) = 14 right and 8 down each
        ' call. Slot 9 heads 90 degrees, moving 0 right and 16 down, or 16 up on turn -1.
        For k = 0 To 36
            If active(k) = 1 Then
                x(k) = x(k) + CInt(dx(k) * Math.Cos(turn * k * 10 * Math.PI / 180))
                y(k) = y(k) + CInt(dy(k) * Math.Sin(turn * k * 10 * Math.PI / 180))
                If x(k) + 16 < 0 Or x(k) > 640 Or y(k) + 16 < 0 Or y(k) > 360 Then
                    active(k) = 0
                End If
            End If
            ' A hit uses the same flyer test and 4 to 30 px window as ShotBee1, and it does not
            ' retire the shot.
            If y(k) > 0 Then
                If (Flyer.Active Or Flyer.BonBon = 0) Then
                    If (4 <= x(k) - Flyer.X And x(k) - Flyer.X <= 30) Then
                        If (4 <= y(k) - Flyer.Y And y(k) - Flyer.Y <= 30) Then
                            Call BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = CStr(Flyer.Life)
                        End If
                    End If
                End If
            End If
        Next k
    End Sub
End Class

#End Region
