' Runs curving ray shots fired from the form and checks them against the Bee1 enemies. Each ray
' set follows one pattern. A Put_FRaySet routine latches an origin only while its set is idle. A
' PutFlyerRay routine counts calls and places one slot per call while the count is 0 to 29, then
' clears the set's flag on the hundredth call. A Move_FRay routine steps every slot of its
' FlyerRay array, bends its heading, and tests it against 30 bees. Sets 1 and 2 take their origin
' from myjiki1 and sets 3 and 4 from Flyer_op; flags use -1 for on and 0 for off.
Partial Class Form1
    Inherits System.Windows.Forms.Form

    '************* FlyerStructure **************

#Region "Flyer Ray 1"

    ''' <summary>
    ''' Advances set 1's counter, and while the new count is 0 to 29 passes it as the slot index to
    ''' myjikiray1.Put with the latched origin and -8. The increment comes first, so a counter
    ''' starting at 0 places slot 1 on the first call, and slot 0 is placed only if the counter held
    ''' -1.
    ''' </summary>
    Public Sub PutFlyerRay1()
        FlyerRaySet1_Count = FlyerRaySet1_Count + 1

        If FlyerRaySet1_Count = 0 Then myjikiray1.Put(0, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 1 Then myjikiray1.Put(1, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 2 Then myjikiray1.Put(2, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 3 Then myjikiray1.Put(3, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 4 Then myjikiray1.Put(4, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 5 Then myjikiray1.Put(5, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 6 Then myjikiray1.Put(6, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 7 Then myjikiray1.Put(7, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 8 Then myjikiray1.Put(8, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 9 Then myjikiray1.Put(9, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 10 Then myjikiray1.Put(10, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 11 Then myjikiray1.Put(11, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 12 Then myjikiray1.Put(12, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 13 Then myjikiray1.Put(13, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 14 Then myjikiray1.Put(14, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 15 Then myjikiray1.Put(15, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 16 Then myjikiray1.Put(16, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 17 Then myjikiray1.Put(17, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 18 Then myjikiray1.Put(18, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 19 Then myjikiray1.Put(19, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 20 Then myjikiray1.Put(20, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 21 Then myjikiray1.Put(21, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 22 Then myjikiray1.Put(22, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 23 Then myjikiray1.Put(23, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 24 Then myjikiray1.Put(24, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 25 Then myjikiray1.Put(25, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 26 Then myjikiray1.Put(26, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 27 Then myjikiray1.Put(27, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 28 Then myjikiray1.Put(28, FlyerRaySet1_X, FlyerRaySet1_Y, -8)
        If FlyerRaySet1_Count = 29 Then myjikiray1.Put(29, FlyerRaySet1_X, FlyerRaySet1_Y, -8)

        ' Counts 30 to 99 place nothing, which gives a pause of 70 calls after the burst. The
        ' hundredth call resets the counter and clears FlyerRaySet1_Active, so Put_FRaySet1 can
        ' latch a new origin.
        If FlyerRaySet1_Count >= 100 Then
            FlyerRaySet1_Count = 0
            FlyerRaySet1_Active = 0
        End If
    End Sub

    ''' <summary>
    ''' Latches the origin from myjiki1 only while set 1 is idle, so calls during a burst do not
    ''' move it. The flag stays -1 until PutFlyerRay1 reaches a count of 100.
    ''' </summary>
    Public Sub Put_FRaySet1()
        If FlyerRaySet1_Active = 0 Then
            FlyerRaySet1_Active = -1
            FlyerRaySet1_Y = myjiki1.Py
            FlyerRaySet1_X = myjiki1.Px
        End If
    End Sub

    ''' <summary>
    ''' Steps all 31 slots of FlyerRay1 and scores hits. The loop counter is the ByRef parameter
    ''' itself, so the caller's variable holds 31 when this returns.
    ''' </summary>
    Public Sub Move_FRay1(ByRef i)
        Dim j As Integer

        For i = 0 To 30
            If FlyerRay1(i).Active = -1 Then
                ' Moves the ray AddCnt pixels along heading DR2 in radians, and CInt rounds each
                ' axis. With AddCnt 5 and DR2 3.14, X changes by CInt(-4.99999) = -5 and Y by
                ' CInt(0.008) = 0, so a fresh ray heads left.
                FlyerRay1(i).X = FlyerRay1(i).X + _
                    CInt(FlyerRay1(i).AddCnt * Math.Cos(FlyerRay1(i).DR2))
                FlyerRay1(i).Y = FlyerRay1(i).Y + _
                    CInt(FlyerRay1(i).AddCnt * Math.Sin(FlyerRay1(i).DR2))
            End If

            ' The turn runs for every slot, live or not. Up to 30 pixels right of FlyerRaySet1.X
            ' the heading grows 0.10466667 per step, so 30 steps add about 3.14 and a ray starting
            ' at 3.14 ends pointing right. Past that line the rate drops 24-fold to 0.004361111,
            ' which leaves a nearly straight run. Raising DR2 above 3.14 makes Sin negative, so Y
            ' falls while the ray loops.
            If FlyerRay1(i).X > FlyerRaySet1.X + 30 Then
                FlyerRay1(i).DR2 += 0.004361111F
            Else
                FlyerRay1(i).DR2 = FlyerRay1(i).DR2 + 0.10466667F
            End If

            ' A ray is switched off once X reaches 660, the right edge. The turn update below
            ' still runs for it; the hit test runs only for a live ray.
            If FlyerRay1(i).X >= 660 Then
                FlyerRay1(i).Active = 0
            End If

            ' The 660 check runs after the move and before this loop, so a ray that crosses 660
            ' this step is cleared before it can score there.
            For j = 0 To 29
                ' With the -1/0 flags used here, the bitwise And is nonzero only when both the ray
                ' and the bee are active and the bee's BonBon is 0.
                If FlyerRay1(i).Active And Bee1(j).Active And (Bee1(j).BonBon = 0) Then
                    ' Hit box: the bee's X and Y may each lie from 56 below to 4 above the ray's.
                    ' For a ray at (300, 200), a bee at (250, 203) is hit because -50 and 3 are in
                    ' range. A bee at (310, 200) is missed because 10 is out of range.
                    If -56 <= Bee1(j).X - FlyerRay1(i).X And _
                        Bee1(j).X - FlyerRay1(i).X <= 4 Then
                        If -56 <= Bee1(j).Y - FlyerRay1(i).Y And _
                            Bee1(j).Y - FlyerRay1(i).Y <= 4 Then

                            ' The ray stays active after a hit, so one ray can score on more than
                            ' one bee in the same step.
                            BonBonBee1(j)
                            Flyer.Score = Flyer.Score + 1
                            ' Flyer.Score is converted to text implicitly for the box.
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Uses the same idle latch as set 1, but the origin Y is 12 more than myjiki1.Py.
    ''' </summary>
    Public Sub Put_FRaySet2()
        If FlyerRaySet2_Active = 0 Then
            FlyerRaySet2_Active = -1
            FlyerRaySet2_Y = myjiki1.Py + 12
            FlyerRaySet2_X = myjiki1.Px
        End If
    End Sub

    ''' <summary>
    ''' Uses the same counting scheme as PutFlyerRay1, driving myjikiray2 from set 2's latched
    ''' origin. The counter and FlyerRaySet2_Active are reset together on the hundredth call.
    ''' </summary>
    Public Sub PutFlyerRay2()
        FlyerRaySet2_Count = FlyerRaySet2_Count + 1

        If FlyerRaySet2_Count = 0 Then myjikiray2.Put(0, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 1 Then myjikiray2.Put(1, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 2 Then myjikiray2.Put(2, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 3 Then myjikiray2.Put(3, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 4 Then myjikiray2.Put(4, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 5 Then myjikiray2.Put(5, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 6 Then myjikiray2.Put(6, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 7 Then myjikiray2.Put(7, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 8 Then myjikiray2.Put(8, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 9 Then myjikiray2.Put(9, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 10 Then myjikiray2.Put(10, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 11 Then myjikiray2.Put(11, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 12 Then myjikiray2.Put(12, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 13 Then myjikiray2.Put(13, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 14 Then myjikiray2.Put(14, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 15 Then myjikiray2.Put(15, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 16 Then myjikiray2.Put(16, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 17 Then myjikiray2.Put(17, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 18 Then myjikiray2.Put(18, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 19 Then myjikiray2.Put(19, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 20 Then myjikiray2.Put(20, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 21 Then myjikiray2.Put(21, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 22 Then myjikiray2.Put(22, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 23 Then myjikiray2.Put(23, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 24 Then myjikiray2.Put(24, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 25 Then myjikiray2.Put(25, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 26 Then myjikiray2.Put(26, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 27 Then myjikiray2.Put(27, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 28 Then myjikiray2.Put(28, FlyerRaySet2_X, FlyerRaySet2_Y, -8)
        If FlyerRaySet2_Count = 29 Then myjikiray2.Put(29, FlyerRaySet2_X, FlyerRaySet2_Y, -8)

        If FlyerRaySet2_Count >= 100 Then
            FlyerRaySet2_Count = 0
            FlyerRaySet2_Active = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills slot i only if it is free, so calling this for a live slot does nothing. The ray
    ''' starts 30 right of FlyerRaySet2.X and 21 below its Y, at speed 5 with heading 3.14, which
    ''' points left.
    ''' </summary>
    Public Sub Put_FRay2(ByRef i)
        If FlyerRay2(i).Active = 0 Then
            FlyerRay2(i).Active = -1
            FlyerRay2(i).Y = FlyerRaySet2.Y + 17 + 4
            FlyerRay2(i).X = FlyerRaySet2.X + 30
            FlyerRay2(i).AddCnt = 5
            FlyerRay2(i).DR2 = 3.14F
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Move_FRay1 with the same move, cut-off, hit box and scoring, but DR2 is lowered
    ''' instead. A ray starting at 3.14 therefore curls the other way, with Sin positive and Y
    ''' rising, and points right with DR2 near 0 after about 30 steps.
    ''' </summary>
    Public Sub Move_FRay2(ByRef i)

        Dim j As Integer

        For i = 0 To 30

            If FlyerRay2(i).Active = -1 Then
                FlyerRay2(i).X = FlyerRay2(i).X + CInt(FlyerRay2(i).AddCnt * Math.Cos(FlyerRay2(i).DR2))
                FlyerRay2(i).Y = FlyerRay2(i).Y + CInt(FlyerRay2(i).AddCnt * Math.Sin(FlyerRay2(i).DR2))
            End If

            ' A new ray starts exactly 30 right of FlyerRaySet2.X and its first move takes it 5
            ' left, so the fast turn applies until it swings back past that line.
            If FlyerRay2(i).X > FlyerRaySet2.X + 30 Then
                FlyerRay2(i).DR2 -= 0.004361111F
            Else
                FlyerRay2(i).DR2 = FlyerRay2(i).DR2 - 0.10466667F
            End If

            If FlyerRay2(i).X >= 660 Then FlyerRay2(i).Active = 0

            For j = 0 To 29
                If FlyerRay2(i).Active And Bee1(j).Active And (Bee1(j).BonBon = 0) Then
                    If -56 <= Bee1(j).X - FlyerRay2(i).X And _
                        Bee1(j).X - FlyerRay2(i).X <= 4 Then
                        If -56 <= Bee1(j).Y - FlyerRay2(i).Y And _
                            Bee1(j).Y - FlyerRay2(i).Y <= 4 Then
                            BonBonBee1(j)
                            Flyer.Score = Flyer.Score + 1
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

#End Region

#Region "Flyer Ray 3"

    ''' <summary>
    ''' Same as Put_FRay2, except the ray starts 4 above the Y + 17 line rather than 4 below it.
    ''' Rays 2 and 3 therefore begin 8 pixels apart when their sets share a Y.
    ''' </summary>
    Public Sub Put_FRay3(ByRef i)
        If FlyerRay3(i).Active = 0 Then
            FlyerRay3(i).Active = -1
            FlyerRay3(i).Y = FlyerRaySet3.Y + 17 - 4
            FlyerRay3(i).X = FlyerRaySet3.X + 30
            FlyerRay3(i).AddCnt = 5
            FlyerRay3(i).DR2 = 3.14F
        End If
    End Sub
    ''' <summary>
    ''' Uses the same counting scheme as PutFlyerRay1, feeding myjikiray3 from set 3's latched
    ''' origin. It idles from count 30 to 99 and resets on the hundredth call.
    ''' </summary>
    Public Sub PutFlyerRay3()
        FlyerRaySet3_Count = FlyerRaySet3_Count + 1

        If FlyerRaySet3_Count = 0 Then myjikiray3.Put(0, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 1 Then myjikiray3.Put(1, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 2 Then myjikiray3.Put(2, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 3 Then myjikiray3.Put(3, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 4 Then myjikiray3.Put(4, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 5 Then myjikiray3.Put(5, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 6 Then myjikiray3.Put(6, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 7 Then myjikiray3.Put(7, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 8 Then myjikiray3.Put(8, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 9 Then myjikiray3.Put(9, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 10 Then myjikiray3.Put(10, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 11 Then myjikiray3.Put(11, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 12 Then myjikiray3.Put(12, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 13 Then myjikiray3.Put(13, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 14 Then myjikiray3.Put(14, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 15 Then myjikiray3.Put(15, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 16 Then myjikiray3.Put(16, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 17 Then myjikiray3.Put(17, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 18 Then myjikiray3.Put(18, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 19 Then myjikiray3.Put(19, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 20 Then myjikiray3.Put(20, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 21 Then myjikiray3.Put(21, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 22 Then myjikiray3.Put(22, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 23 Then myjikiray3.Put(23, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 24 Then myjikiray3.Put(24, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 25 Then myjikiray3.Put(25, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 26 Then myjikiray3.Put(26, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 27 Then myjikiray3.Put(27, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 28 Then myjikiray3.Put(28, FlyerRaySet3_X, FlyerRaySet3_Y, -8)
        If FlyerRaySet3_Count = 29 Then myjikiray3.Put(29, FlyerRaySet3_X, FlyerRaySet3_Y, -8)

        If FlyerRaySet3_Count >= 100 Then
            FlyerRaySet3_Count = 0
            FlyerRaySet3_Active = 0
        End If
    End Sub

    ''' <summary>
    ''' Latches set 3's origin from Flyer_op(0) instead of myjiki1, and only while the set is idle.
    ''' </summary>
    Public Sub Put_FRaySet3()
        If FlyerRaySet3_Active = 0 Then
            FlyerRaySet3_Active = -1
            FlyerRaySet3_Y = Flyer_op(0).Y
            FlyerRaySet3_X = Flyer_op(0).X
        End If
    End Sub

    ''' <summary>
    ''' Follows Move_FRay1 step for step, measured from FlyerRaySet3.X. DR2 rises here as in set 1,
    ''' so these rays bend the same way as set 1 and opposite to set 2.
    ''' </summary>
    Public Sub Move_FRay3(ByRef i)
        Dim j As Integer
        For i = 0 To 30

            If FlyerRay3(i).Active = -1 Then
                FlyerRay3(i).X = FlyerRay3(i).X + CInt(FlyerRay3(i).AddCnt * Math.Cos(FlyerRay3(i).DR2))
                FlyerRay3(i).Y = FlyerRay3(i).Y + CInt(FlyerRay3(i).AddCnt * Math.Sin(FlyerRay3(i).DR2))
            End If

            If FlyerRay3(i).X > FlyerRaySet3.X + 30 Then
                FlyerRay3(i).DR2 += 0.004361111F
            Else
                FlyerRay3(i).DR2 = FlyerRay3(i).DR2 + 0.10466667F
            End If

            If FlyerRay3(i).X >= 660 Then
                FlyerRay3(i).Active = 0
            End If
            For j = 0 To 29
                If FlyerRay3(i).Active And Bee1(j).Active And (Bee1(j).BonBon = 0) Then
                    If -56 <= Bee1(j).X - FlyerRay3(i).X And _
                        Bee1(j).X - FlyerRay3(i).X <= 4 Then
                        If -56 <= Bee1(j).Y - FlyerRay3(i).Y And _
                            Bee1(j).Y - FlyerRay3(i).Y <= 4 Then
                            BonBonBee1(j)
                            Flyer.Score = Flyer.Score + 1
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

#End Region

#Region "Raybullet 4"

    ''' <summary>
    ''' Latches set 4's origin from Flyer_op(1) with Y raised by 12, under the same idle check as
    ''' the other sets.
    ''' </summary>
    Public Sub Put_FRaySet4()
        If FlyerRaySet4_Active = 0 Then
            FlyerRaySet4_Active = -1
            FlyerRaySet4_Y = Flyer_op(1).Y + 12
            FlyerRaySet4_X = Flyer_op(1).X
        End If
    End Sub

#End Region

End Class
