' Builds and shows one game frame on each call, then advances movement and escort positions for
' the next call. DisplayImage copies picWork's image and paints layers back to front onto that
' copy: background, lock-on frame, enemies and explosions, enemy bullets, boss, boss explosions,
' player shots and rays, escorts and ship, boss bullets and rays, coins, lock-on markers and title
' cards. It then hands the copy to picGame, rotated when Tate_On is 1. Per-object counters in the
' form's shared arrays (Bee1, BeeVal1, Boss1_Bon, Boss1_Val5, Boss1_Val7) step once per call, so
' the call rate is the animation clock. StageTick selects the title cards, the ranking board and
' score visibility, and Back_No selects the background, the boss image and the escort orbit. After
' presenting, it applies the M1 to M4 movement flags, decays the stretch counters and recomputes
' escort positions, which the next call draws.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its result is the new picGame image plus the
    ''' counters and positions it advances. Drawing order is layer order: each DrawImage paints over
    ''' what is already on myBitmap, so moving a block earlier puts it underneath. Every
    ''' Graphics.FromImage call wraps the same bitmap, so all passes write into one frame.
    ''' </summary>
    Public Sub DisplayImage()
        ' The frame starts as a new Bitmap built from picWork's image, so nothing drawn in the
        ' previous frame carries over. Every later pass paints onto this copy, and it becomes
        ' picGame's image near the end.
        Dim myBitmap As New Bitmap(picWork.Image)
        Dim u1 As Integer
        Dim u2 As Integer
        Dim u3 As Integer
        Dim u4 As Integer
        Dim u5 As Integer
        Dim u10 As Integer
        Dim u100 As Integer

        ' Back_No picks which of the five background objects draws itself onto the frame, each
        ' with its own picture box image. A value outside 1 to 5 draws no background, leaving only
        ' picWork's pixels. The same number later picks the boss image and the escort orbit
        ' speeds, so the three stay in step.
        If Back_No = 1 Then
            back0.Draw(myBitmap, picBack0.Image)
        End If
        If Back_No = 2 Then
            back1.Draw(myBitmap, picBack1.Image)
        End If
        If Back_No = 3 Then
            back2.Draw(myBitmap, picBack2.Image)
        End If
        If Back_No = 4 Then
            back3.Draw(myBitmap, picBack3.Image)
        End If
        If Back_No = 5 Then
            back4.Draw(myBitmap, picBack4.Image)
        End If
        ' This early lock-on pass draws only the picLock1_3 frame, before any sprite, so enemies
        ' and shots appear over it. The frame covers a 400x300 rectangle that starts 80 pixels
        ' right of and 125 pixels above the ship. It is drawn once for each enemy inside the
        ' search box, at the same spot each time, so several matches just repaint it.
        If Lock_On = 1 Then
            For u10 = 0 To 29
                ' The search box spans Px + 50 to Px + 380 across and Py − 125 to Py + 240 down,
                ' and it tests the enemy's top-left corner. For example, with the ship at (100,
                ' 200), an enemy at (300, 150) is inside because 150 ≤ 300 ≤ 480 and 75 ≤ 150 ≤
                ' 440. This box is wider than the one used for the markers later, which stops at
                ' Px + 280.
                If Bee1(u10).X >= myjiki1.Px + 50 And Bee1(u10).X <= myjiki1.Px + 380 And Bee1(u10).Y >= myjiki1.Py - 125 And Bee1(u10).Y <= myjiki1.Py + 240 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picLock1_3.Image, myjiki1.Px + 80, myjiki1.Py - 125, 400, 300)
                End If
            Next
            ' The boss test uses the boss's top-left corner with its 360-pixel size folded in. X
            ' runs from Px + 50 to Px + 120 (450 − 360 + 30), and Y runs from Py − 215 (−125 − 30
            ' − 60) to Py − 90 (240 + 30 − 360). With the ship at (100, 300), the boss qualifies
            ' for X in 150..220 and Y in 85..210. The marker pass repeats the same bounds, so
            ' change both together.
            If Boss1.X >= myjiki1.Px + 50 And Boss1.X <= myjiki1.Px + 450 - 360 + 30 And Boss1.Y >= myjiki1.Py - 125 - 30 - 60 And Boss1.Y <= myjiki1.Py + 240 + 30 - 360 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picLock1_3.Image, myjiki1.Px + 80, myjiki1.Py - 125, 400, 300)
            End If
        End If
        ' Each of the 30 enemy slots either plays its explosion or draws its sprite on this frame,
        ' chosen by BonBon; the If/Else makes the two exclusive.
        For u1 = 0 To 29
            If Bee1(u1).BonBon > 0 Then
                ' The explosion counter rises by one per call, so the animation is timed in
                ' frames. Counts 1 to 10 show picBon1 to picBon10 at 120x120, offset 15 pixels up
                ' and left of the slot's corner. Counts 11 to 21 draw nothing, so the explosion
                ' appears as ten frames followed by eleven blank ones before the slot is freed.
                Bee1(u1).BeeBonCount += 1
                If Bee1(u1).BeeBonCount = 1 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon1.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 2 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon2.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 3 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon3.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 4 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon4.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 5 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon5.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 6 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon6.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 7 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon7.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 8 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon8.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 9 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon9.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If
                If Bee1(u1).BeeBonCount = 10 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon10.Image, Bee1(u1).X - 15, Bee1(u1).Y - 15, 120, 120)
                End If

                ' At count 22 the slot is freed: it is marked inactive, parked at (−500, 2500),
                ' far outside the 640x360 frame, and its BonBon, counter and Mt are cleared.
                ' Clearing BonBon sends the slot down the sprite branch from the next call. It is
                ' then drawn at the parked position and stays off screen until its position is
                ' changed.
                If Bee1(u1).BeeBonCount > 21 Then
                    Bee1(u1).Active = 0
                    Bee1(u1).X = -500
                    Bee1(u1).Y = 2500
                    Bee1(u1).BonBon = 0
                    Bee1(u1).BeeBonCount = 0
                    Bee1(u1).Mt = 0
                End If
            Else
                ' When P_2_1_ds = 1, the 60x60 sprite is drawn as two 30-pixel halves. The top
                ' half grows upward by Scy_ct_1_1 and the bottom half grows downward by
                ' Scy_ct_1_2. With Scy_ct_1_1 = 4, the top half is drawn at Y − 4 with a height of
                ' 34.
                ' Slots 0 to 8 each have their own sprite and are drawn on their own pass, so each
                ' is drawn once a frame and never over its explosion.
                Select Case u1
                    Case 0
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(0).X, Bee1(0).Y - Bee1(0).Scy_ct_1_1), New Size(60, 30 + Bee1(0).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(60, 30)), GraphicsUnit.Pixel)
                            ' The bottom half starts at Y + 30 whatever the counters are and takes
                            ' source rows 30 to 59. Scy_ct_1_2 only lengthens it downward, so with
                            ' both counters at 0 the two halves meet exactly and match the single
                            ' 60x60 draw in the Else branch.
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(0).X, Bee1(0).Y + 30), New Size(60, 30 + Bee1(0).Scy_ct_1_2)), New Rectangle(New Point(0, 30), New Size(60, 30)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, Bee1(0).X, Bee1(0).Y, 60, 60)
                        End If
                    Case 1
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(1).X, Bee1(1).Y - Bee1(1).Scy_ct_1_1), New Size(60, 30 + Bee1(1).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(60, 30)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(1).X, Bee1(1).Y + 30), New Size(60, 30 + Bee1(1).Scy_ct_1_2)), New Rectangle(New Point(0, 30), New Size(60, 30)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, Bee1(1).X, Bee1(1).Y, 60, 60)
                        End If
                    Case 2
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(2).X, Bee1(2).Y - Bee1(2).Scy_ct_1_1), New Size(60, 30 + Bee1(2).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(60, 30)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(2).X, Bee1(2).Y + 30), New Size(60, 30 + Bee1(2).Scy_ct_1_2)), New Rectangle(New Point(0, 30), New Size(60, 30)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, Bee1(2).X, Bee1(2).Y, 60, 60)
                        End If

                    ' Slots 3 to 8 use a 300x240 picture offset by (−120, −90), which puts its
                    ' centre at (X + 30, Y + 30), the same centre as the 60x60 sprite of the other
                    ' slots. In split mode each half is 120 rows. The top half is drawn from Y −
                    ' 90 − Scy_ct_1_1, and the bottom half starts at Y + 30 (−90 + 120).
                    Case 3
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(3).X - 120, Bee1(3).Y - 90 - Bee1(3).Scy_ct_1_1), New Size(300, 120 + Bee1(3).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(3).X - 120, Bee1(3).Y - 90 + 120), New Size(300, 120 + Bee1(3).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, Bee1(3).X - 120, Bee1(3).Y - 90, 300, 240)
                        End If

                    ' Slot 4, like slots 7 and 8, uses picBee2t, while slots 3, 5 and 6 use
                    ' picBee1t. To move a slot to the other picture, change the image name in both
                    ' its split and whole draws.
                    Case 4
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(4).X - 120, Bee1(4).Y - 90 - Bee1(4).Scy_ct_1_1), New Size(300, 120 + Bee1(4).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(4).X - 120, Bee1(4).Y - 90 + 120), New Size(300, 120 + Bee1(4).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, Bee1(4).X - 120, Bee1(4).Y - 90, 300, 240)
                        End If

                    Case 5
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(5).X - 120, Bee1(5).Y - 90 - Bee1(5).Scy_ct_1_1), New Size(300, 120 + Bee1(5).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(5).X - 120, Bee1(5).Y - 90 + 120), New Size(300, 120 + Bee1(5).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, Bee1(5).X - 120, Bee1(5).Y - 90, 300, 240)
                        End If


                    Case 6
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(6).X - 120, Bee1(6).Y - 90 - Bee1(6).Scy_ct_1_1), New Size(300, 120 + Bee1(6).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, New Rectangle(New Point(Bee1(6).X - 120, Bee1(6).Y - 90 + 120), New Size(300, 120 + Bee1(6).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1t.Image, Bee1(6).X - 120, Bee1(6).Y - 90, 300, 240)
                        End If

                    Case 7
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(7).X - 120, Bee1(7).Y - 90 - Bee1(7).Scy_ct_1_1), New Size(300, 120 + Bee1(7).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(7).X - 120, Bee1(7).Y - 90 + 120), New Size(300, 120 + Bee1(7).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, Bee1(7).X - 120, Bee1(7).Y - 90, 300, 240)
                        End If
                    Case 8
                        If P_2_1_ds = 1 Then
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(8).X - 120, Bee1(8).Y - 90 - Bee1(8).Scy_ct_1_1), New Size(300, 120 + Bee1(8).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(300, 120)), GraphicsUnit.Pixel)
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, New Rectangle(New Point(Bee1(8).X - 120, Bee1(8).Y - 90 + 120), New Size(300, 120 + Bee1(8).Scy_ct_1_2)), New Rectangle(New Point(0, 120), New Size(300, 120)), GraphicsUnit.Pixel)
                        Else
                            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee2t.Image, Bee1(8).X - 120, Bee1(8).Y - 90, 300, 240)
                        End If
                End Select

                ' Slots 9 to 29 draw the same 60x60 picBee1 as slots 0 to 2, indexed by u1 instead
                ' of a fixed slot number. The Select Case has no Case Else, so these slots are
                ' drawn only here.
                If u1 >= 9 And u1 <= 29 Then
                    If P_2_1_ds = 1 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(u1).X, Bee1(u1).Y - Bee1(u1).Scy_ct_1_1), New Size(60, 30 + Bee1(u1).Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(60, 30)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, New Rectangle(New Point(Bee1(u1).X, Bee1(u1).Y + 30), New Size(60, 30 + Bee1(u1).Scy_ct_1_2)), New Rectangle(New Point(0, 30), New Size(60, 30)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBee1.Image, Bee1(u1).X, Bee1(u1).Y, 60, 60)
                    End If
                End If

            End If
        Next
        ' Enemy fire items are held as 30 rows of 221 entries in three parallel arrays: active
        ' flag, x and y. Any non-zero active flag draws a 16x16 picZayBon3 at that entry's corner,
        ' and zero entries fall into the empty Then branch. Both loop bounds are inclusive, so the
        ' arrays must allow indexes 29 and 220.
        For u2 = 0 To 29
            For u3 = 0 To 220
                If ch_fire_coin1_1_active(u2, u3) = 0 Then
                Else
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picZayBon3.Image, ch_fire_coin1_1_x(u2, u3), ch_fire_coin1_1_y(u2, u3), 16, 16)
                End If
            Next
        Next
        ' All 30 enemy bullets are drawn with no active check, so an unused bullet shows wherever
        ' its X and Y point. St advances one step per call and selects one of 24 images, giving a
        ' loop that repeats every 24 calls, with each slot keeping its own phase.
        For u1 = 0 To 29
            BeeVal1(u1).St += 1
            If BeeVal1(u1).St = 1 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal1.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 2 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal2.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 3 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal3.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 4 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal4.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 5 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal5.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 6 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal6.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 7 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal7.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 8 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal8.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 9 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal9.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 10 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal10.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 11 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal11.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 12 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal12.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 13 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal13.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 14 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal14.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 15 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal15.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 16 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal16.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 17 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal17.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 18 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal18.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 19 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal19.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 20 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal20.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 21 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal21.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 22 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal22.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 23 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal23.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            If BeeVal1(u1).St = 24 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal24.Image, BeeVal1(u1).X, BeeVal1(u1).Y, 16, 16)
            End If
            ' The reset comes after the image checks, so St = 24 draws picVal24 and then becomes
            ' 0, and the next call shows picVal1. A value above 24 draws nothing on that call and
            ' is then reset to 0. For example, 30 becomes 31, draws nothing, and is set to 0.
            If BeeVal1(u1).St >= 24 Then
                BeeVal1(u1).St = 0
            End If
        Next
        ' The boss is skipped while its BonBon is positive; otherwise it is drawn only when Active
        ' is non-zero. Back_No picks one of five boss images at 360x360, and any other value draws
        ' no boss. In split mode each image is cut into two 180-row halves stretched by the boss's
        ' own Scy_ct counters, the same scheme as the enemy sprites.
        If Boss1.BonBon > 0 Then
        Else
            If Boss1.Active Then
                If Back_No = 1 Then
                    If P_2_1_ds = 1 Then
                        ' The top half takes source rows 0 to 179 and is drawn from Y −
                        ' Scy_ct_1_1. The bottom half takes rows 180 to 359 from Y + 180. With
                        ' Scy_ct_1_1 = 6, the top half is 186 pixels tall and starts 6 pixels
                        ' higher.
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss1.Image, New Rectangle(New Point(Boss1.X, Boss1.Y - Boss1.Scy_ct_1_1), New Size(360, 180 + Boss1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(360, 180)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss1.Image, New Rectangle(New Point(Boss1.X, Boss1.Y + 180), New Size(360, 180 + Boss1.Scy_ct_1_2)), New Rectangle(New Point(0, 180), New Size(360, 180)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss1.Image, Boss1.X, Boss1.Y, 360, 360)
                    End If
                End If
                If Back_No = 2 Then
                    If P_2_1_ds = 1 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss2.Image, New Rectangle(New Point(Boss1.X, Boss1.Y - Boss1.Scy_ct_1_1), New Size(360, 180 + Boss1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(360, 180)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss2.Image, New Rectangle(New Point(Boss1.X, Boss1.Y + 180), New Size(360, 180 + Boss1.Scy_ct_1_2)), New Rectangle(New Point(0, 180), New Size(360, 180)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss2.Image, Boss1.X, Boss1.Y, 360, 360)
                    End If
                End If
                If Back_No = 3 Then
                    If P_2_1_ds = 1 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss3.Image, New Rectangle(New Point(Boss1.X, Boss1.Y - Boss1.Scy_ct_1_1), New Size(360, 180 + Boss1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(360, 180)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss3.Image, New Rectangle(New Point(Boss1.X, Boss1.Y + 180), New Size(360, 180 + Boss1.Scy_ct_1_2)), New Rectangle(New Point(0, 180), New Size(360, 180)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss3.Image, Boss1.X, Boss1.Y, 360, 360)
                    End If
                End If
                If Back_No = 4 Then
                    If P_2_1_ds = 1 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss4.Image, New Rectangle(New Point(Boss1.X, Boss1.Y - Boss1.Scy_ct_1_1), New Size(360, 180 + Boss1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(360, 180)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss4.Image, New Rectangle(New Point(Boss1.X, Boss1.Y + 180), New Size(360, 180 + Boss1.Scy_ct_1_2)), New Rectangle(New Point(0, 180), New Size(360, 180)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss4.Image, Boss1.X, Boss1.Y, 360, 360)
                    End If
                End If
                If Back_No = 5 Then
                    If P_2_1_ds = 1 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss5.Image, New Rectangle(New Point(Boss1.X, Boss1.Y - Boss1.Scy_ct_1_1), New Size(360, 180 + Boss1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(360, 180)), GraphicsUnit.Pixel)
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss5.Image, New Rectangle(New Point(Boss1.X, Boss1.Y + 180), New Size(360, 180 + Boss1.Scy_ct_1_2)), New Rectangle(New Point(0, 180), New Size(360, 180)), GraphicsUnit.Pixel)
                    Else
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBoss5.Image, Boss1.X, Boss1.Y, 360, 360)
                    End If
                End If
            End If
        End If

        ' The ten boss explosion slots only animate while BossLife is 20 or less. While it is
        ' above 20, their counters keep their values and nothing is drawn. Each slot counts frames
        ' like the enemy explosion: counts 1 to 10 show picBon1 to picBon10 at the slot's corner
        ' without the 15-pixel offset, and counts 11 to 21 show nothing.
        If Boss1.BossLife > 20 Then
        Else
            For u1 = 0 To 9
                Boss1_Bon(u1).Boss_BonCount += 1
                If Boss1_Bon(u1).Boss_BonCount = 1 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon1.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 2 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon2.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 3 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon3.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 4 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon4.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 5 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon5.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 6 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon6.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 7 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon7.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 8 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon8.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 9 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon9.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If
                If Boss1_Bon(u1).Boss_BonCount = 10 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picBon10.Image, Boss1_Bon(u1).X, Boss1_Bon(u1).Y, 120, 120)
                End If

                ' At count 22 the slot is parked at (1000, 1000), outside the 640x360 frame, made
                ' inactive and its counter cleared. No BonBon field is touched here. The next call
                ' starts the counter again from 1, so the sequence replays at the parked position,
                ' off screen, for as long as BossLife stays at 20 or less.
                If Boss1_Bon(u1).Boss_BonCount > 21 Then
                    Boss1_Bon(u1).Active = 0
                    Boss1_Bon(u1).X = 1000
                    Boss1_Bon(u1).Y = 1000
                    Boss1_Bon(u1).Boss_BonCount = 0

                End If
            Next
        End If

        ' Shots 0 to 19 are drawn at 40x40 with no active check. A shot gets two 30x30 picSbf1
        ' flashes, 5 pixels above and 20 pixels below its top, when two conditions hold. First,
        ' myjikishot1_Cnt must be even and between 0 and 12. Second, the shot must still be within
        ' 60 pixels right of the ship's left edge (X ≤ Px + 60). Odd counts and counts above 12
        ' show no flash.
        For u1 = 0 To 19
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picShot1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y, 40, 40)
            If myjikishot1_Cnt = 0 Or myjikishot1_Cnt = 2 Or myjikishot1_Cnt = 4 Or myjikishot1_Cnt = 6 Or myjikishot1_Cnt = 8 Or myjikishot1_Cnt = 10 Or myjikishot1_Cnt = 12 Then
                If FlyerShot1(u1).X <= myjiki1.Px + 60 Then
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y - 5, 30, 30)
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y + 20, 30, 30)
                End If
            End If
        Next
        ' Shots 20 to 99 are drawn at 40x20, moved down 10 pixels to sit in the middle of a
        ' 40-pixel band like the larger shots. They get a single flash 6 pixels down, and the
        ' distance limit depends on the slot: X ≤ Px + 10 for slots 20 to 59 and X ≤ Px − 10 for
        ' slots 60 to 99. With Px = 100, a slot-30 shot at X = 105 flashes, but a slot-70 shot at
        ' the same X does not.
        For u1 = 20 To 99
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picShot1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y + 10, 40, 20)
            If myjikishot1_Cnt = 0 Or myjikishot1_Cnt = 2 Or myjikishot1_Cnt = 4 Or myjikishot1_Cnt = 6 Or myjikishot1_Cnt = 8 Or myjikishot1_Cnt = 10 Or myjikishot1_Cnt = 12 Then
                If u1 >= 20 And u1 <= 59 Then
                    If FlyerShot1(u1).X <= myjiki1.Px + 10 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y + 6, 30, 30)
                    End If
                End If
                If u1 >= 60 And u1 <= 99 Then
                    If FlyerShot1(u1).X <= myjiki1.Px - 10 Then
                        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, FlyerShot1(u1).X, FlyerShot1(u1).Y + 6, 30, 30)
                    End If
                End If
            End If
        Next


        ' The six player rays all receive the same five picMyRay1 frames along with the frame
        ' bitmap, so changing one of those images changes every ray.
        myjikiray1.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)
        myjikiray2.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)
        myjikiray3.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)
        myjikiray4.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)
        myjikiray5.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)
        myjikiray6.Draw(myBitmap, picMyRay1_0.Image, picMyRay1_1.Image, picMyRay1_2.Image, picMyRay1_3.Image, picMyRay1_4.Image)


        ' Sbf1_Cmt drives a 21-call cycle for the exhaust length. Calls 1 to 10 add 4 to Sbf1_Cnt,
        ' calls 11 to 20 subtract 4, and call 21 only resets the cycle count to 0. Starting from
        ' Sbf1_Cnt = 0, the length climbs to 40 and back to 0 each cycle. The update runs after
        ' the shots and before the escorts and ship, so those two use this call's new value.
        myjiki1.Sbf1_Cmt += 1
        If myjiki1.Sbf1_Cmt >= 1 And myjiki1.Sbf1_Cmt <= 10 Then
            myjiki1.Sbf1_Cnt += 4
        End If
        If myjiki1.Sbf1_Cmt >= 11 And myjiki1.Sbf1_Cmt <= 20 Then
            myjiki1.Sbf1_Cnt -= 4
        End If
        If myjiki1.Sbf1_Cmt >= 21 Then
            myjiki1.Sbf1_Cmt = 0
        End If


        For u1 = 0 To 3
            ' The exhaust's x is X + 9 − Sbf1_Cnt and its width is 10 + Sbf1_Cnt, so its right
            ' edge stays at X + 19 while it grows to the left. For example, Sbf1_Cnt = 40 draws it
            ' from X − 31 with width 50. All four escorts share the ship's counter, so their
            ' exhaust pulses in step.
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, Flyer_op(u1).X + 9 - myjiki1.Sbf1_Cnt, Flyer_op(u1).Y + 17, 10 + myjiki1.Sbf1_Cnt, 16)
            If P_2_1_ds = 1 Then
                ' Escorts reuse the ship's stretch counters, so they deform with it. Horizontal
                ' stretch is split evenly: the half is drawn Scx/2 pixels further left and Scx
                ' pixels wider, so with Scx_ct_1_1 = 4 the top half spans X − 2 to X + 52. For an
                ' odd value such as 3, X − 1.5 goes through CInt, which rounds halves to the even
                ' integer.
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer1_op1.Image, New Rectangle(New Point(CInt(Flyer_op(u1).X - myjiki1.Scx_ct_1_1 / 2), Flyer_op(u1).Y - myjiki1.Scy_ct_1_1), New Size(50 + myjiki1.Scx_ct_1_1, 25 + myjiki1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(50, 25)), GraphicsUnit.Pixel)
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer1_op1.Image, New Rectangle(New Point(CInt(Flyer_op(u1).X - myjiki1.Scx_ct_1_2 / 2), Flyer_op(u1).Y + 25), New Size(50 + myjiki1.Scx_ct_1_2, 25 + myjiki1.Scy_ct_1_2)), New Rectangle(New Point(0, 25), New Size(50, 25)), GraphicsUnit.Pixel)
            Else
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer1_op1.Image, Flyer_op(u1).X, Flyer_op(u1).Y, 50, 50)
            End If
        Next
        ' The ship's two exhaust flames sit 9 and 24 pixels below its top and use the same
        ' right-anchored width formula as the escorts. They are drawn before the ship, so the ship
        ' covers their overlap.
        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, myjiki1.Px + 9 - myjiki1.Sbf1_Cnt, myjiki1.Py + 9, 10 + myjiki1.Sbf1_Cnt, 16)
        System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picSbf1.Image, myjiki1.Px + 9 - myjiki1.Sbf1_Cnt, myjiki1.Py + 24, 10 + myjiki1.Sbf1_Cnt, 16)
        ' The ship is drawn after its escorts, so it lies over any escort it overlaps. Split mode
        ' cuts the 50x50 picture into 25-row halves with the same stretch rules as the escorts.
        If P_2_1_ds = 1 Then
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer.Image, New Rectangle(New Point(CInt(myjiki1.Px - myjiki1.Scx_ct_1_1 / 2), myjiki1.Py - myjiki1.Scy_ct_1_1), New Size(50 + myjiki1.Scx_ct_1_1, 25 + myjiki1.Scy_ct_1_1)), New Rectangle(New Point(0, 0), New Size(50, 25)), GraphicsUnit.Pixel)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer.Image, New Rectangle(New Point(CInt(myjiki1.Px - myjiki1.Scx_ct_1_2 / 2), myjiki1.Py + 25), New Size(50 + myjiki1.Scx_ct_1_2, 25 + myjiki1.Scy_ct_1_2)), New Rectangle(New Point(0, 25), New Size(50, 25)), GraphicsUnit.Pixel)
        Else
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picFlyer.Image, myjiki1.Px, myjiki1.Py, 50, 50)
        End If

        ' Boss bullet groups Val1, Val3, Val3_1, Val3_2, Val5_1 and Val5_2 all use the still
        ' picVall1 image at 16x16 with no active check, so unused slots show wherever their
        ' coordinates point. The loop bounds of 10, 15 and 25 slots must not exceed the arrays'
        ' upper bounds.
        For u5 = 0 To 9
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val1(u5).X, Boss1_Val1(u5).Y, 16, 16)
        Next
        For u5 = 0 To 14
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val3(u5).X, Boss1_Val3(u5).Y, 16, 16)
        Next
        For u5 = 0 To 14
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val3_1(u5).X, Boss1_Val3_1(u5).Y, 16, 16)
        Next
        For u5 = 0 To 14
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val3_2(u5).X, Boss1_Val3_2(u5).Y, 16, 16)
        Next
        For u5 = 0 To 24
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val5_1(u5).X, Boss1_Val5_1(u5).Y, 16, 16)
        Next
        For u5 = 0 To 24
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val5_2(u5).X, Boss1_Val5_2(u5).Y, 16, 16)
        Next
        ' Val5 and Val7 bullets animate with the same 24-step St loop as the enemy bullets above,
        ' each slot keeping its own phase. Val5 has 25 slots and Val7 has 35.
        For u5 = 0 To 24
            Boss1_Val5(u5).St += 1
            If Boss1_Val5(u5).St = 1 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal1.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 2 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal2.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 3 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal3.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 4 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal4.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 5 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal5.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 6 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal6.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 7 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal7.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 8 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal8.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 9 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal9.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 10 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal10.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 11 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal11.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 12 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal12.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 13 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal13.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 14 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal14.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 15 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal15.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 16 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal16.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 17 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal17.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 18 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal18.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 19 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal19.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 20 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal20.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 21 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal21.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 22 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal22.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 23 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal23.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St = 24 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal24.Image, Boss1_Val5(u5).X, Boss1_Val5(u5).Y, 16, 16)
            End If
            If Boss1_Val5(u5).St >= 24 Then
                Boss1_Val5(u5).St = 0
            End If
        Next

        For u5 = 0 To 34
            Boss1_Val7(u5).St += 1
            If Boss1_Val7(u5).St = 1 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal1.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 2 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal2.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 3 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal3.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 4 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal4.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 5 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal5.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 6 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal6.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 7 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal7.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 8 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal8.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 9 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal9.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 10 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal10.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 11 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal11.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 12 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal12.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 13 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal13.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 14 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal14.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 15 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal15.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 16 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal16.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 17 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal17.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 18 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal18.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 19 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal19.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 20 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal20.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 21 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal21.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 22 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal22.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 23 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal23.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St = 24 Then
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVal24.Image, Boss1_Val7(u5).X, Boss1_Val7(u5).Y, 16, 16)
            End If
            If Boss1_Val7(u5).St >= 24 Then
                Boss1_Val7(u5).St = 0
            End If
        Next

        ' The nine Val36 patterns are kept as separate x and y arrays, each read at indexes 0 to
        ' 36, so all eighteen arrays need at least 37 entries. All are drawn with picVall1 at
        ' 16x16 and no active check.
        For u100 = 0 To 36
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_1_1_x(u100), Boss1_Val36_1_1_1_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_1_2_x(u100), Boss1_Val36_1_1_2_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_1_3_x(u100), Boss1_Val36_1_1_3_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_1_4_x(u100), Boss1_Val36_1_1_4_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_2_1_x(u100), Boss1_Val36_1_2_1_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_2_2_x(u100), Boss1_Val36_1_2_2_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_2_3_x(u100), Boss1_Val36_1_2_3_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36_1_2_4_x(u100), Boss1_Val36_1_2_4_y(u100), 16, 16)
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picVall1.Image, Boss1_Val36e_1_1_x(u100), Boss1_Val36e_1_1_y(u100), 16, 16)

        Next

        ' Each of the six boss rays holds 31 points drawn at 16x16, and the image changes along
        ' the ray. Points 0 to 6 use picTray1_0, 7 to 13 picTray1_1, 14 to 20 picTray1_2, 21 to 27
        ' picTray1_3 and 28 to 30 picTray1_4. That is four groups of seven and a final group of
        ' three.
        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay1(u4).X, BossRay1(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay1(u4).X, BossRay1(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay1(u4).X, BossRay1(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay1(u4).X, BossRay1(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay1(u4).X, BossRay1(u4).Y, 16, 16)
        Next

        ' BossRay2 to BossRay6 repeat the same split of their 31 points, so changing the segment
        ' boundaries means editing all six blocks alike.
        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay2(u4).X, BossRay2(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay2(u4).X, BossRay2(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay2(u4).X, BossRay2(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay2(u4).X, BossRay2(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay2(u4).X, BossRay2(u4).Y, 16, 16)
        Next

        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay3(u4).X, BossRay3(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay3(u4).X, BossRay3(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay3(u4).X, BossRay3(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay3(u4).X, BossRay3(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay3(u4).X, BossRay3(u4).Y, 16, 16)
        Next

        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay4(u4).X, BossRay4(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay4(u4).X, BossRay4(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay4(u4).X, BossRay4(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay4(u4).X, BossRay4(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay4(u4).X, BossRay4(u4).Y, 16, 16)
        Next

        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay5(u4).X, BossRay5(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay5(u4).X, BossRay5(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay5(u4).X, BossRay5(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay5(u4).X, BossRay5(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay5(u4).X, BossRay5(u4).Y, 16, 16)
        Next

        For u4 = 0 To 6
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_0.Image, BossRay6(u4).X, BossRay6(u4).Y, 16, 16)
        Next
        For u4 = 7 To 13
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_1.Image, BossRay6(u4).X, BossRay6(u4).Y, 16, 16)
        Next
        For u4 = 14 To 20
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_2.Image, BossRay6(u4).X, BossRay6(u4).Y, 16, 16)
        Next
        For u4 = 21 To 27
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_3.Image, BossRay6(u4).X, BossRay6(u4).Y, 16, 16)
        Next
        For u4 = 28 To 30
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTray1_4.Image, BossRay6(u4).X, BossRay6(u4).Y, 16, 16)
        Next


        ' Boss fire items share one set of 221 entries. Indexes 0 to 160 draw as 16x16 picZayBon3,
        ' and indexes 161 to 220 draw as 30x30 picCoin1_1. The coin is shifted 7 pixels up and
        ' left so its centre (X + 8, Y + 8) matches the centre of a 16x16 item at the same point.
        For u1 = 0 To 160
            If ch_boss1_fire_coin1_1_active(u1) = 0 Then
            Else
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picZayBon3.Image, ch_boss1_fire_coin1_1_x(u1), ch_boss1_fire_coin1_1_y(u1), 16, 16)
            End If
        Next

        For u1 = 161 To 220
            If ch_boss1_fire_coin1_1_active(u1) = 0 Then
            Else
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picCoin1_1.Image, ch_boss1_fire_coin1_1_x(u1) - 7, ch_boss1_fire_coin1_1_y(u1) - 7, 30, 30)
            End If
        Next

        ' These two passes repeat the ones just above over the same arrays, positions and images,
        ' so each active item is painted a second time at the same place.
        For u1 = 0 To 160
            If ch_boss1_fire_coin1_1_active(u1) = 0 Then
            Else
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picZayBon3.Image, ch_boss1_fire_coin1_1_x(u1), ch_boss1_fire_coin1_1_y(u1), 16, 16)
            End If
        Next

        For u1 = 161 To 220
            If ch_boss1_fire_coin1_1_active(u1) = 0 Then
            Else
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picCoin1_1.Image, ch_boss1_fire_coin1_1_x(u1) - 7, ch_boss1_fire_coin1_1_y(u1) - 7, 30, 30)
            End If
        Next

        ' Markers are drawn last among the game sprites so they appear on top. Here the enemy test
        ' stops at Px + 280, narrower than the Px + 380 used for the first frame pass. An enemy
        ' between the two limits lights the frame but gets no marker or line.
        If Lock_On = 1 Then
            For u10 = 0 To 29
                If Bee1(u10).X >= myjiki1.Px + 50 And Bee1(u10).X <= myjiki1.Px + 280 And Bee1(u10).Y >= myjiki1.Py - 125 And Bee1(u10).Y <= myjiki1.Py + 240 Then
                    ' The 120x120 marker at (X − 30, Y − 30) has its centre at (X + 30, Y + 30),
                    ' which is the centre of the 60x60 enemy sprite. The yellow line joins the
                    ' ship's centre (Px + 25, Py + 25) to that point. The pen is created and
                    ' disposed for each match.
                    System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picLock1_1.Image, Bee1(u10).X - 30, Bee1(u10).Y - 30, 120, 120)
                    Dim myPen As New Pen(Color.Yellow, 2)
                    System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen, myjiki1.Px + 25, myjiki1.Py + 25, Bee1(u10).X + 30, Bee1(u10).Y + 30)
                    myPen.Dispose()
                End If
            Next
            If Boss1.X >= myjiki1.Px + 50 And Boss1.X <= myjiki1.Px + 450 - 360 + 30 And Boss1.Y >= myjiki1.Py - 125 - 30 - 60 And Boss1.Y <= myjiki1.Py + 240 + 30 - 360 Then
                ' For the boss, drawing at (X + 120, Y + 120) with size 120 centres the marker at
                ' (X + 180, Y + 180), the middle of the 360x360 boss. Lines run to that point from
                ' the ship and from each of the four escorts, each starting at the centre of its
                ' 50x50 sprite.
                System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picLock1_1.Image, Boss1.X + 120, Boss1.Y + 120, 120, 120)
                Dim myPen1 As New Pen(Color.Yellow, 2)
                System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen1, myjiki1.Px + 25, myjiki1.Py + 25, Boss1.X + 180, Boss1.Y + 180)
                System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen1, Flyer_op(0).X + 25, Flyer_op(0).Y + 25, Boss1.X + 180, Boss1.Y + 180)
                System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen1, Flyer_op(1).X + 25, Flyer_op(1).Y + 25, Boss1.X + 180, Boss1.Y + 180)
                System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen1, Flyer_op(2).X + 25, Flyer_op(2).Y + 25, Boss1.X + 180, Boss1.Y + 180)
                System.Drawing.Graphics.FromImage(myBitmap).DrawLine(myPen1, Flyer_op(3).X + 25, Flyer_op(3).Y + 25, Boss1.X + 180, Boss1.Y + 180)
                myPen1.Dispose()
            End If
            ' The top frame picLock1_2 is drawn whenever lock-on is on, whether or not anything
            ' matched. It uses the same rectangle as the picLock1_3 frame underneath.
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picLock1_2.Image, myjiki1.Px + 80, myjiki1.Py - 125, 400, 300)
        End If

        ' The ranking board is shown during StageTick 3101 to 3200. Its eight entries come from
        ' the current score alone, each 10 lower than the one above: a score of 500 lists 500, 490
        ' and so on down to 430. Both branches rewrite the texts, so they keep tracking the score
        ' while hidden and are current when the board appears.
        If StageTick >= 3101 And StageTick <= 3200 Then
            lblScoreRanking.Visible = True
            lblNo1.Visible = True
            lblNo2.Visible = True
            lblNo3.Visible = True
            lblNo4.Visible = True
            lblNo5.Visible = True
            lblNo6.Visible = True
            lblNo7.Visible = True
            lblNo8.Visible = True
            txtNo1.Text = Flyer.Score
            txtNo1.Visible = True
            txtNo2.Text = Flyer.Score - 10
            txtNo2.Visible = True
            txtNo3.Text = Flyer.Score - 20
            txtNo3.Visible = True
            txtNo4.Text = Flyer.Score - 30
            txtNo4.Visible = True
            txtNo5.Text = Flyer.Score - 40
            txtNo5.Visible = True
            txtNo6.Text = Flyer.Score - 50
            txtNo6.Visible = True
            txtNo7.Text = Flyer.Score - 60
            txtNo7.Visible = True
            txtNo8.Text = Flyer.Score - 70
            txtNo8.Visible = True
        Else
            lblScoreRanking.Visible = False
            lblNo1.Visible = False
            lblNo2.Visible = False
            lblNo3.Visible = False
            lblNo4.Visible = False
            lblNo5.Visible = False
            lblNo6.Visible = False
            lblNo7.Visible = False
            lblNo8.Visible = False
            txtNo1.Text = Flyer.Score
            txtNo1.Visible = False
            txtNo2.Text = Flyer.Score - 10
            txtNo2.Visible = False
            txtNo3.Text = Flyer.Score - 20
            txtNo3.Visible = False
            txtNo4.Text = Flyer.Score - 30
            txtNo4.Visible = False
            txtNo5.Text = Flyer.Score - 40
            txtNo5.Visible = False
            txtNo6.Text = Flyer.Score - 50
            txtNo6.Visible = False
            txtNo7.Text = Flyer.Score - 60
            txtNo7.Visible = False
            txtNo8.Text = Flyer.Score - 70
            txtNo8.Visible = False
        End If

        ' Title cards cover the whole 640x360 frame and are drawn after every sprite and marker,
        ' so they hide the game. The first card holds for 51 calls (StageTick 0 to 50), and each
        ' of the other three holds for 50 calls (51 to 100, 101 to 150 and 151 to 200).
        If StageTick >= 0 And StageTick <= 50 Then
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTitle0.Image, 0, 0, 640, 360)
        End If
        If StageTick >= 51 And StageTick <= 100 Then
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTitle1.Image, 0, 0, 640, 360)
        End If
        If StageTick >= 101 And StageTick <= 150 Then
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTitle2.Image, 0, 0, 640, 360)
        End If
        If StageTick >= 151 And StageTick <= 200 Then
            System.Drawing.Graphics.FromImage(myBitmap).DrawImage(picTitle3.Image, 0, 0, 640, 360)
        End If


        ' The score is hidden during the title frames. It is shown only on the single frame where
        ' StageTick = 201 and Score_On = 1, and after that its visibility is not changed here.
        If StageTick >= 0 And StageTick <= 200 Then
            lblScorebk.Visible = False
            txtScore.Visible = False
        Else
            If Score_On = 1 Then
                If StageTick = 201 Then
                    lblScorebk.Visible = True
                    txtScore.Visible = True
                End If
            End If
        End If

        ' Landscape mode uses a 640x360 picture in a 644x412 form. For a Tate_On value other than
        ' 0 or 1, the new bitmap is never shown. The frame it replaces is released.
        Dim lastFrame As Image = Me.picGame.Image
        If Tate_On = 0 Then
            Me.Size = New System.Drawing.Size(644, 412)
            Me.picGame.Image = myBitmap
            Me.picGame.Size = New System.Drawing.Size(640, 360)
        End If
        ' Portrait mode sets the picture to 360x640 inside a 366x694 form. It rotates the newly
        ' assigned bitmap 270 degrees in place, so its 640x360 pixels become a 360x640 image.
        If Tate_On = 1 Then
            Me.Size = New System.Drawing.Size(366, 694)
            Me.picGame.Image = myBitmap
            Me.picGame.Size = New System.Drawing.Size(360, 640)
            Me.picGame.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If
        ' IsNot compares references, so the old frame is disposed only when a new bitmap has
        ' replaced it, and the image still being shown is never disposed.
        If Me.picGame.Image IsNot lastFrame Then lastFrame.Dispose()

        ' Movement runs after the frame is shown, so this call's input appears in the next frame.
        ' M1 and M2 push Yinc by −8 and +8, and if both are 1 they cancel. M1 raises Scy_ct_1_1
        ' here, and the decay step further down lowers it by one in the same call. While M1 stays
        ' 1 the counter holds its value, and once released it falls by one per call to 0.
        If M1 = 1 Then
            myjiki1.Scy_ct_1_1 += 1

            Flyer.Yinc = Flyer.Yinc - 8
            Lun = 0
            Run = 0
        End If
        If M2 = 1 Then
            myjiki1.Scy_ct_1_2 += 1

            Flyer.Yinc = Flyer.Yinc + 8
            Lun = 0
            Run = 0
        End If
        ' M3 and M4 set Lun or Run for left or right. With both at 1, Xinc nets to 0, and the M4
        ' block runs last, leaving Run = 1 and Lun = 0. With both at 0, the two flags are cleared.
        If M3 = 1 Then
            Flyer.Xinc = Flyer.Xinc - 8
            Lun = 1
            Run = 0
        End If
        If M4 = 1 Then
            Flyer.Xinc = Flyer.Xinc + 8
            Run = 1
            Lun = 0
        End If
        If M3 = 0 And M4 = 0 Then
            Lun = 0
            Run = 0
        End If
        ' Each increment is clamped to −8..8, so one call moves Flyer at most 8 pixels on each
        ' axis. Both increments are then cleared, so movement lasts one call for each key state.
        If Flyer.Xinc <= -8 Then
            Flyer.Xinc = -8
        ElseIf Flyer.Xinc >= 8 Then
            Flyer.Xinc = 8
        End If
        If Flyer.Yinc <= -8 Then
            Flyer.Yinc = -8
        ElseIf Flyer.Yinc >= 8 Then
            Flyer.Yinc = 8
        End If
        Flyer.X += Flyer.Xinc
        Flyer.Y += Flyer.Yinc
        Flyer.Xinc = 0
        Flyer.Yinc = 0

        ' Flyer's corner is kept within 0..590 across and 0..310 down. These limits are 640 − 50
        ' and 360 − 50, so a 50-pixel sprite at those corners touches the right and bottom edges
        ' of a 640x360 frame.
        If Flyer.X < 0 Then
            Flyer.X = 0
            Flyer.Xinc = 0
        ElseIf Flyer.X > 590 Then
            Flyer.X = 590
            Flyer.Xinc = 0
        End If
        If Flyer.Y < 0 Then
            Flyer.Y = 0
            Flyer.Yinc = 0
        ElseIf Flyer.Y > 310 Then
            Flyer.Y = 310
            Flyer.Yinc = 0
        End If

        ' The four stretch counters drop by one per call and stop at 0, so a stretch fades out
        ' over as many calls as its value. For example, a counter at 5 reaches 0 after five calls
        ' if nothing raises it. In this method the horizontal counters are only ever lowered.
        myjiki1.Scy_ct_1_2 -= 1
        If myjiki1.Scy_ct_1_2 <= 0 Then
            myjiki1.Scy_ct_1_2 = 0
        End If
        myjiki1.Scy_ct_1_1 -= 1
        If myjiki1.Scy_ct_1_1 <= 0 Then
            myjiki1.Scy_ct_1_1 = 0
        End If
        myjiki1.Scx_ct_1_2 -= 1
        If myjiki1.Scx_ct_1_2 <= 0 Then
            myjiki1.Scx_ct_1_2 = 0
        End If
        myjiki1.Scx_ct_1_1 -= 1
        If myjiki1.Scx_ct_1_1 <= 0 Then
            myjiki1.Scx_ct_1_1 = 0
        End If

        ' Escort positions are computed after drawing, so the escorts drawn in the next call use
        ' these values. With Back_No = 1 they sit in a fixed V to the ship's left: the inner pair
        ' 30 left and 60 above or below, the outer pair 60 left and 120 above or below. For
        ' Back_No values outside 1 to 5 the positions are not updated.
        If Back_No = 1 Then
            Flyer_op(0).X = myjiki1.Px - 30
            Flyer_op(0).Y = myjiki1.Py - 60
            Flyer_op(1).X = myjiki1.Px - 30
            Flyer_op(1).Y = myjiki1.Py + 60
            Flyer_op(2).X = myjiki1.Px - 60
            Flyer_op(2).Y = myjiki1.Py - 120
            Flyer_op(3).X = myjiki1.Px - 60
            Flyer_op(3).Y = myjiki1.Py + 120
        End If

        ' Each escort circles its Back_No = 1 anchor point with radius 12. The angle in degrees is
        ' the multiplier times StageTick, and each pair uses opposite signs so the two escorts
        ' turn in opposite directions. At 6 degrees per frame one turn takes 60 frames; at 4 it
        ' takes 90 and at 10 it takes 36.
        If Back_No = 2 Then
            ' Worked example: StageTick = 15 gives an angle of 90 degrees, cos 0 and sin 1.
            ' Escort 0 then sits at (Px − 30, Py − 48). CInt rounds to the nearest integer, so
            ' each offset stays within −12 to 12.
            Flyer_op(0).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(6 * StageTick * Math.PI / 180))
            Flyer_op(0).Y = myjiki1.Py - 60 + CInt(12 * Math.Sin(6 * StageTick * Math.PI / 180))
            Flyer_op(1).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(-6 * StageTick * Math.PI / 180))
            Flyer_op(1).Y = myjiki1.Py + 60 + CInt(12 * Math.Sin(-6 * StageTick * Math.PI / 180))

            Flyer_op(2).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(4 * StageTick * Math.PI / 180))
            Flyer_op(2).Y = myjiki1.Py - 120 + CInt(12 * Math.Sin(4 * StageTick * Math.PI / 180))
            Flyer_op(3).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(-4 * StageTick * Math.PI / 180))
            Flyer_op(3).Y = myjiki1.Py + 120 + CInt(12 * Math.Sin(-4 * StageTick * Math.PI / 180))
        End If
        ' With Back_No = 3 the speeds swap relative to Back_No = 2: the inner pair turns at 4
        ' degrees a call and the outer pair at 6.
        If Back_No = 3 Then
            Flyer_op(0).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(4 * StageTick * Math.PI / 180))
            Flyer_op(0).Y = myjiki1.Py - 60 + CInt(12 * Math.Sin(4 * StageTick * Math.PI / 180))
            Flyer_op(1).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(-4 * StageTick * Math.PI / 180))
            Flyer_op(1).Y = myjiki1.Py + 60 + CInt(12 * Math.Sin(-4 * StageTick * Math.PI / 180))

            Flyer_op(2).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(6 * StageTick * Math.PI / 180))
            Flyer_op(2).Y = myjiki1.Py - 120 + CInt(12 * Math.Sin(6 * StageTick * Math.PI / 180))
            Flyer_op(3).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(-6 * StageTick * Math.PI / 180))
            Flyer_op(3).Y = myjiki1.Py + 120 + CInt(12 * Math.Sin(-6 * StageTick * Math.PI / 180))
        End If
        ' With Back_No = 4 the inner pair turns fastest, at 10 degrees a call, and the outer pair
        ' turns at 6.
        If Back_No = 4 Then
            Flyer_op(0).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(10 * StageTick * Math.PI / 180))
            Flyer_op(0).Y = myjiki1.Py - 60 + CInt(12 * Math.Sin(10 * StageTick * Math.PI / 180))
            Flyer_op(1).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(-10 * StageTick * Math.PI / 180))
            Flyer_op(1).Y = myjiki1.Py + 60 + CInt(12 * Math.Sin(-10 * StageTick * Math.PI / 180))

            Flyer_op(2).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(6 * StageTick * Math.PI / 180))
            Flyer_op(2).Y = myjiki1.Py - 120 + CInt(12 * Math.Sin(6 * StageTick * Math.PI / 180))
            Flyer_op(3).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(-6 * StageTick * Math.PI / 180))
            Flyer_op(3).Y = myjiki1.Py + 120 + CInt(12 * Math.Sin(-6 * StageTick * Math.PI / 180))
        End If
        ' With Back_No = 5 the inner pair turns at 6 degrees a call and the outer pair at 10.
        If Back_No = 5 Then
            Flyer_op(0).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(6 * StageTick * Math.PI / 180))
            Flyer_op(0).Y = myjiki1.Py - 60 + CInt(12 * Math.Sin(6 * StageTick * Math.PI / 180))
            Flyer_op(1).X = myjiki1.Px - 30 + CInt(12 * Math.Cos(-6 * StageTick * Math.PI / 180))
            Flyer_op(1).Y = myjiki1.Py + 60 + CInt(12 * Math.Sin(-6 * StageTick * Math.PI / 180))

            Flyer_op(2).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(10 * StageTick * Math.PI / 180))
            Flyer_op(2).Y = myjiki1.Py - 120 + CInt(12 * Math.Sin(10 * StageTick * Math.PI / 180))
            Flyer_op(3).X = myjiki1.Px - 60 + CInt(12 * Math.Cos(-10 * StageTick * Math.PI / 180))
            Flyer_op(3).Y = myjiki1.Py + 120 + CInt(12 * Math.Sin(-10 * StageTick * Math.PI / 180))
        End If

    End Sub
End Class
