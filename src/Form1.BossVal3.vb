' Fires and moves the first boss's shot groups. Each SetBoss1_Val3 variant steps its own counter
' on Boss1 and, at fixed counts, calls its Put routine to arm three shots placed relative to
' Boss1. Each Shot routine steps every slot of one array by Xinc and Yinc, clears slots outside
' the 640 by 360 field, and tests each slot against Flyer, costing a life and updating txtLife on
' a hit. PutBoss1_Val1 arms a pair of straight shots, and ShotBoss1_Val5_2 moves the 25-slot
' Boss1_Val5_2 array the same way.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' v is ByRef and serves as the loop variable, so the caller's variable ends at 25 after the
    ''' loop.
    ''' </summary>
    Sub ShotBoss1_Val5_2(ByRef v)

        For v = 0 To 24
            If Boss1_Val5_2(v).Active Then
                Boss1_Val5_2(v).X = Boss1_Val5_2(v).X + Boss1_Val5_2(v).Xinc
                Boss1_Val5_2(v).Y = Boss1_Val5_2(v).Y + Boss1_Val5_2(v).Yinc

            End If
            ' A slot is cleared once X < -16 or X > 640; for example X = -17 gives -1 < 0. The Y
            ' test only runs when X is in range and uses -16 and 360.
            If Boss1_Val5_2(v).X + 16 < 0 Or Boss1_Val5_2(v).X > 8 * 80 Then
                Boss1_Val5_2(v).Active = False

            ElseIf Boss1_Val5_2(v).Y + 16 < 0 Or Boss1_Val5_2(v).Y > 8 * 45 Then
                Boss1_Val5_2(v).Active = False
            End If
            '飛行機とBOn-BonのHitCheck
            If Boss1_Val5_2(v).Y > 0 Then
                ' The hit test itself does not read the slot's Active flag; it needs only Y > 0,
                ' then either Flyer.Active or Flyer.BonBon False.
                If Flyer.Active Or Flyer.BonBon = False Then
                    ' Hits when the shot is 4 to 30 units right of and below Flyer, inclusive. For
                    ' example, Flyer at (100, 50) and a shot at (110, 60) give offsets of 10 and
                    ' 10, which is a hit.
                    If 4 <= Boss1_Val5_2(v).X - Flyer.X And Boss1_Val5_2(v).X - Flyer.X <= 30 Then
                        If 4 <= Boss1_Val5_2(v).Y - Flyer.Y And Boss1_Val5_2(v).Y - Flyer.Y <= 30 Then

                            ' BonBonFly runs before the life is taken, and Life is not clamped
                            ' here, so it can go below zero.
                            BonBonFly()

                            Flyer.Life = Flyer.Life - 1

                            txtLife.Text = CStr(Flyer.Life)

                        End If
                    End If
                End If
            End If

        Next v
    End Sub

    ''' <summary>
    ''' Arms slots Kazu, Kazu+1 and Kazu+2. SetBoss1_Val3 passes 0, 3, 6, 9 and 12, so the highest
    ''' slot used is 14, matching the 0 To 14 loop in ShotBoss1_Val3.
    ''' </summary>
    Sub PutBoss1_Val3(ByRef Kazu)
        ' Flags are set even while Boss1 is inactive; those slots then keep whatever X, Y and
        ' increments they last had.
        If Not Boss1_Val3(Kazu).Active Then
            Boss1_Val3(Kazu).Active = True
        End If
        If Not Boss1_Val3(Kazu + 1).Active Then
            Boss1_Val3(Kazu + 1).Active = True
        End If
        If Not Boss1_Val3(Kazu + 2).Active Then
            Boss1_Val3(Kazu + 2).Active = True
        End If
        ' Slots that are already in flight are repositioned too, so a new volley takes over its
        ' three slots.
        If Boss1.Active Then
            ' The lane sits 8 * 21.5 = 172 below Boss1.Y, between the Val3_1 lane (+92) and the
            ' Val3_2 lane (+252).
            Boss1_Val3(Kazu).Y = Boss1.Y + 8 * 21.5
            Boss1_Val3(Kazu + 1).Y = Boss1.Y + 8 * 21.5
            Boss1_Val3(Kazu + 2).Y = Boss1.Y + 8 * 21.5

            ' The middle shot starts at Boss1.X + 200 and the outer two at +206, so the outer pair
            ' trails the middle by 6.
            Boss1_Val3(Kazu).X = Boss1.X + 8 * 25 + 6
            Boss1_Val3(Kazu + 1).X = Boss1.X + 8 * 25
            Boss1_Val3(Kazu + 2).X = Boss1.X + 8 * 25 + 6

            ' The Yinc values -1, 0 and 1 fan the volley out. After 10 calls to ShotBoss1_Val3,
            ' the outer shots are 10 above and below the middle one, and all three have moved 60
            ' left.
            Boss1_Val3(Kazu).Yinc = -1
            Boss1_Val3(Kazu + 1).Yinc = 0
            Boss1_Val3(Kazu + 2).Yinc = 1

            Boss1_Val3(Kazu).Xinc = -6
            Boss1_Val3(Kazu + 1).Xinc = -6
            Boss1_Val3(Kazu + 2).Xinc = -6

        End If
    End Sub

    ''' <summary>
    ''' Each call adds 1 to Boss_Val3_St. Counts 10, 20, 30, 40 and 50 fire volleys into slot bases
    ''' 0 to 12. Reaching 100 resets the counter to 0, so volleys repeat every 100 calls.
    ''' </summary>
    Sub SetBoss1_Val3()

        Boss1.Boss_Val3_St = Boss1.Boss_Val3_St + 1
        If Boss1.Boss_Val3_St = 10 Then
            PutBoss1_Val3(0)
        End If
        If Boss1.Boss_Val3_St = 20 Then
            PutBoss1_Val3(3)
        End If
        If Boss1.Boss_Val3_St = 30 Then
            PutBoss1_Val3(6)
        End If
        If Boss1.Boss_Val3_St = 40 Then
            PutBoss1_Val3(9)
        End If
        If Boss1.Boss_Val3_St = 50 Then
            PutBoss1_Val3(12)
        End If
        ' The test is >= rather than =, so a counter already above 100 also resets.
        If Boss1.Boss_Val3_St >= 100 Then
            Boss1.Boss_Val3_St = 0
        End If

    End Sub

    ''' <summary>
    ''' Same movement, clearing and hit rules as ShotBoss1_Val5_2, applied to the 15 slots of
    ''' Boss1_Val3.
    ''' </summary>
    Sub ShotBoss1_Val3(ByRef v)

        For v = 0 To 14
            If Boss1_Val3(v).Active Then
                Boss1_Val3(v).X = Boss1_Val3(v).X + Boss1_Val3(v).Xinc
                Boss1_Val3(v).Y = Boss1_Val3(v).Y + Boss1_Val3(v).Yinc

            End If
            If Boss1_Val3(v).X + 16 < 0 Or Boss1_Val3(v).X > 8 * 80 Then
                Boss1_Val3(v).Active = False

            ElseIf Boss1_Val3(v).Y + 16 < 0 Or Boss1_Val3(v).Y > 8 * 45 Then
                Boss1_Val3(v).Active = False
            End If
            '飛行機とBOn-BonのHitCheck
            If Boss1_Val3(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = False Then
                    If 4 <= Boss1_Val3(v).X - Flyer.X And Boss1_Val3(v).X - Flyer.X <= 30 Then
                        If 4 <= Boss1_Val3(v).Y - Flyer.Y And Boss1_Val3(v).Y - Flyer.Y <= 30 Then

                            BonBonFly()

                            Flyer.Life = Flyer.Life - 1

                            txtLife.Text = CStr(Flyer.Life)

                        End If
                    End If
                End If
            End If

        Next v
    End Sub

    ''' <summary>
    ''' Same three-shot fan as PutBoss1_Val3, but aimed at the upper lane, 8 * 11.5 = 92 below
    ''' Boss1.Y.
    ''' </summary>
    Sub PutBoss1_Val3_1(ByRef Kazu)
        If Not Boss1_Val3_1(Kazu).Active Then
            Boss1_Val3_1(Kazu).Active = True
        End If
        If Not Boss1_Val3_1(Kazu + 1).Active Then
            Boss1_Val3_1(Kazu + 1).Active = True
        End If
        If Not Boss1_Val3_1(Kazu + 2).Active Then
            Boss1_Val3_1(Kazu + 2).Active = True
        End If
        If Boss1.Active Then
            Boss1_Val3_1(Kazu).Y = Boss1.Y + 8 * 11.5
            Boss1_Val3_1(Kazu + 1).Y = Boss1.Y + 8 * 11.5
            Boss1_Val3_1(Kazu + 2).Y = Boss1.Y + 8 * 11.5

            Boss1_Val3_1(Kazu).X = Boss1.X + 8 * 25 + 6
            Boss1_Val3_1(Kazu + 1).X = Boss1.X + 8 * 25
            Boss1_Val3_1(Kazu + 2).X = Boss1.X + 8 * 25 + 6

            Boss1_Val3_1(Kazu).Yinc = -1
            Boss1_Val3_1(Kazu + 1).Yinc = 0
            Boss1_Val3_1(Kazu + 2).Yinc = 1

            Boss1_Val3_1(Kazu).Xinc = -6
            Boss1_Val3_1(Kazu + 1).Xinc = -6
            Boss1_Val3_1(Kazu + 2).Xinc = -6

        End If
    End Sub

    ''' <summary>
    ''' Has its own counter, Boss_Val3_1_St, so its volleys are timed independently of the other
    ''' groups.
    ''' </summary>
    Sub SetBoss1_Val3_1()

        Boss1.Boss_Val3_1_St = Boss1.Boss_Val3_1_St + 1
        If Boss1.Boss_Val3_1_St = 10 Then
            PutBoss1_Val3_1(0)
        End If
        If Boss1.Boss_Val3_1_St = 20 Then
            PutBoss1_Val3_1(3)
        End If
        If Boss1.Boss_Val3_1_St = 30 Then
            PutBoss1_Val3_1(6)
        End If
        If Boss1.Boss_Val3_1_St = 40 Then
            PutBoss1_Val3_1(9)
        End If
        If Boss1.Boss_Val3_1_St = 50 Then
            PutBoss1_Val3_1(12)
        End If
        If Boss1.Boss_Val3_1_St >= 100 Then
            Boss1.Boss_Val3_1_St = 0
        End If


    End Sub

    ''' <summary>
    ''' Moves, clears and hit-tests the 15 Boss1_Val3_1 slots armed with bases 0 to 12.
    ''' </summary>
    Sub ShotBoss1_Val3_1(ByRef v)

        For v = 0 To 14
            If Boss1_Val3_1(v).Active Then
                Boss1_Val3_1(v).X = Boss1_Val3_1(v).X + Boss1_Val3_1(v).Xinc
                Boss1_Val3_1(v).Y = Boss1_Val3_1(v).Y + Boss1_Val3_1(v).Yinc

            End If
            If Boss1_Val3_1(v).X + 16 < 0 Or Boss1_Val3_1(v).X > 8 * 80 Then
                Boss1_Val3_1(v).Active = False

            ElseIf Boss1_Val3_1(v).Y + 16 < 0 Or Boss1_Val3_1(v).Y > 8 * 45 Then
                Boss1_Val3_1(v).Active = False
            End If
            '飛行機とBOn-BonのHitCheck
            If Boss1_Val3_1(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = False Then
                    If 4 <= Boss1_Val3_1(v).X - Flyer.X And Boss1_Val3_1(v).X - Flyer.X <= 30 Then
                        If 4 <= Boss1_Val3_1(v).Y - Flyer.Y And Boss1_Val3_1(v).Y - Flyer.Y <= 30 Then

                            BonBonFly()

                            Flyer.Life = Flyer.Life - 1

                            txtLife.Text = CStr(Flyer.Life)

                        End If
                    End If
                End If
            End If

        Next v
    End Sub

    ''' <summary>
    ''' Same fan for the lower lane, 8 * 31.5 = 252 below Boss1.Y.
    ''' </summary>
    Sub PutBoss1_Val3_2(ByRef Kazu)
        If Not Boss1_Val3_2(Kazu).Active Then
            Boss1_Val3_2(Kazu).Active = True
        End If
        If Not Boss1_Val3_2(Kazu + 1).Active Then
            Boss1_Val3_2(Kazu + 1).Active = True
        End If
        If Not Boss1_Val3_2(Kazu + 2).Active Then
            Boss1_Val3_2(Kazu + 2).Active = True
        End If
        If Boss1.Active Then
            Boss1_Val3_2(Kazu).Y = Boss1.Y + 8 * 31.5
            Boss1_Val3_2(Kazu + 1).Y = Boss1.Y + 8 * 31.5
            Boss1_Val3_2(Kazu + 2).Y = Boss1.Y + 8 * 31.5

            Boss1_Val3_2(Kazu).X = Boss1.X + 8 * 25 + 6
            Boss1_Val3_2(Kazu + 1).X = Boss1.X + 8 * 25
            Boss1_Val3_2(Kazu + 2).X = Boss1.X + 8 * 25 + 6

            Boss1_Val3_2(Kazu).Yinc = -1
            Boss1_Val3_2(Kazu + 1).Yinc = 0
            Boss1_Val3_2(Kazu + 2).Yinc = 1

            Boss1_Val3_2(Kazu).Xinc = -6
            Boss1_Val3_2(Kazu + 1).Xinc = -6
            Boss1_Val3_2(Kazu + 2).Xinc = -6

        End If
    End Sub

    ''' <summary>
    ''' Uses its own counter, Boss_Val3_2_St, with the same 100-call cycle and volleys at 10 to 50.
    ''' </summary>
    Sub SetBoss1_Val3_2()

        Boss1.Boss_Val3_2_St = Boss1.Boss_Val3_2_St + 1
        If Boss1.Boss_Val3_2_St = 10 Then
            PutBoss1_Val3_2(0)
        End If
        If Boss1.Boss_Val3_2_St = 20 Then
            PutBoss1_Val3_2(3)
        End If
        If Boss1.Boss_Val3_2_St = 30 Then
            PutBoss1_Val3_2(6)
        End If
        If Boss1.Boss_Val3_2_St = 40 Then
            PutBoss1_Val3_2(9)
        End If
        If Boss1.Boss_Val3_2_St = 50 Then
            PutBoss1_Val3_2(12)
        End If
        If Boss1.Boss_Val3_2_St >= 100 Then
            Boss1.Boss_Val3_2_St = 0
        End If


    End Sub

    ''' <summary>
    ''' Moves, clears and hit-tests the 15 Boss1_Val3_2 slots.
    ''' </summary>
    Sub ShotBoss1_Val3_2(ByRef v)

        For v = 0 To 14
            If Boss1_Val3_2(v).Active Then
                Boss1_Val3_2(v).X = Boss1_Val3_2(v).X + Boss1_Val3_2(v).Xinc
                Boss1_Val3_2(v).Y = Boss1_Val3_2(v).Y + Boss1_Val3_2(v).Yinc

            End If
            If Boss1_Val3_2(v).X + 16 < 0 Or Boss1_Val3_2(v).X > 8 * 80 Then
                Boss1_Val3_2(v).Active = False

            ElseIf Boss1_Val3_2(v).Y + 16 < 0 Or Boss1_Val3_2(v).Y > 8 * 45 Then
                Boss1_Val3_2(v).Active = False
            End If
            '飛行機とBOn-BonのHitCheck
            If Boss1_Val3_2(v).Y > 0 Then
                If Flyer.Active Or Flyer.BonBon = False Then
                    If 4 <= Boss1_Val3_2(v).X - Flyer.X And Boss1_Val3_2(v).X - Flyer.X <= 30 Then
                        If 4 <= Boss1_Val3_2(v).Y - Flyer.Y And Boss1_Val3_2(v).Y - Flyer.Y <= 30 Then

                            BonBonFly()

                            Flyer.Life = Flyer.Life - 1

                            txtLife.Text = CStr(Flyer.Life)

                        End If
                    End If
                End If
            End If

        Next v
    End Sub

    ''' <summary>
    ''' Arms two slots, Kazu and Kazu+1. When Boss1 is active, they start at Boss1.X + 200 in the
    ''' upper (+92) and lower (+252) lanes, with Yinc 0.
    ''' </summary>
    Sub PutBoss1_Val1(ByRef Kazu)
        If Not Boss1_Val1(Kazu).Active Then
            Boss1_Val1(Kazu).Active = True
        End If
        If Not Boss1_Val1(Kazu + 1).Active Then
            Boss1_Val1(Kazu + 1).Active = True
        End If
        If Boss1.Active Then
            Boss1_Val1(Kazu).Y = Boss1.Y + 8 * 11.5
            Boss1_Val1(Kazu + 1).Y = Boss1.Y + 8 * 31.5

            Boss1_Val1(Kazu).X = Boss1.X + 8 * 25
            Boss1_Val1(Kazu + 1).X = Boss1.X + 8 * 25

            Boss1_Val1(Kazu).Yinc = 0
            Boss1_Val1(Kazu + 1).Yinc = 0

            ' Both shots travel straight left at 6 units per step, so from Boss1.X = 0 they reach
            ' the X < -16 cutoff after 37 steps (200 - 222 = -22).
            Boss1_Val1(Kazu).Xinc = -6
            Boss1_Val1(Kazu + 1).Xinc = -6
        End If
    End Sub

End Class
