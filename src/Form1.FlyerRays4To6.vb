' Runs three curving ray volleys, numbered 4 to 6, and scores their hits on Bee1 entries.
' Put_FRaySet5 and Put_FRaySet6 copy a volley origin from Flyer_op into the FlyerRaySetN_X and
' FlyerRaySetN_Y fields and raise that volley's Active latch. Each PutFlyerRayN call then advances
' FlyerRaySetN_Count, passes the count and that origin to myjikirayN.Put for counts 0 to 29, and
' clears the count and the latch at 100. Separately, Put_FRayN arms one FlyerRayN slot from the X
' and Y of the FlyerRaySetN structure. Move_FRayN steps all 31 slots, bends their headings against
' that same structure, frees a slot at X 660 or more, and adds to Flyer.Score on each hit.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "フライヤーのレーザーその4"
    ''' <summary>
    ''' Drives one volley through a 100-call cycle using only FlyerRaySet4_Count. Starting from a
    ''' reset count of 0, calls 1 to 29 hand indices 1 to 29 to myjikiray4.Put, with the latched
    ''' origin and -8 each time. Calls 30 to 99 do nothing, and the call that reaches 100 clears
    ''' both the count and FlyerRaySet4_Active.
    ''' </summary>
    Public Sub PutFlyerRay4()
        FlyerRaySet4_Count += 1
        ' The count is tested after the increment, so this branch runs only when the counter held
        ' -1 before the call. A counter reset to 0 makes its next call land on 1.
        If FlyerRaySet4_Count = 0 Then
            myjikiray4.Put(0, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 1 Then
            myjikiray4.Put(1, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 2 Then
            myjikiray4.Put(2, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 3 Then
            myjikiray4.Put(3, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 4 Then
            myjikiray4.Put(4, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 5 Then
            myjikiray4.Put(5, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 6 Then
            myjikiray4.Put(6, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 7 Then
            myjikiray4.Put(7, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 8 Then
            myjikiray4.Put(8, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 9 Then
            myjikiray4.Put(9, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If

        If FlyerRaySet4_Count = 10 Then
            myjikiray4.Put(10, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 11 Then
            myjikiray4.Put(11, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 12 Then
            myjikiray4.Put(12, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 13 Then
            myjikiray4.Put(13, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 14 Then
            myjikiray4.Put(14, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 15 Then
            myjikiray4.Put(15, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 16 Then
            myjikiray4.Put(16, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 17 Then
            myjikiray4.Put(17, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 18 Then
            myjikiray4.Put(18, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 19 Then
            myjikiray4.Put(19, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If

        If FlyerRaySet4_Count = 20 Then
            myjikiray4.Put(20, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 21 Then
            myjikiray4.Put(21, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 22 Then
            myjikiray4.Put(22, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 23 Then
            myjikiray4.Put(23, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 24 Then
            myjikiray4.Put(24, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 25 Then
            myjikiray4.Put(25, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 26 Then
            myjikiray4.Put(26, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 27 Then
            myjikiray4.Put(27, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 28 Then
            myjikiray4.Put(28, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If
        If FlyerRaySet4_Count = 29 Then
            myjikiray4.Put(29, FlyerRaySet4_X, FlyerRaySet4_Y, -8)
        End If

        ' Counts 30 to 99 miss every branch, so the volley idles for 70 calls after its last put.
        ' Only then can the count and the latch clear, which lets a new origin be taken.
        If FlyerRaySet4_Count >= 100 Then
            FlyerRaySet4_Count = 0
            FlyerRaySet4_Active = 0
        End If
    End Sub
    ''' <summary>
    ''' Arms slot i only while it is free, so calling again on a live slot does not restart its ray.
    ''' The ray starts 30 to the right of FlyerRaySet4.X and 21 below FlyerRaySet4.Y, with step
    ''' length 5.
    ''' </summary>
    Public Sub Put_FRay4(ByRef i)
        If FlyerRay4(i).Active = 0 Then
            FlyerRay4(i).Active = -1
            FlyerRay4(i).Y = FlyerRaySet4.Y + 17.0 + 4.0
            FlyerRay4(i).X = FlyerRaySet4.X + 30
            FlyerRay4(i).AddCnt = 5
            ' A heading of 3.14 starts the ray toward smaller X. CInt(5 * Cos(3.14)) is -5 and
            ' CInt(5 * Sin(3.14)) is 0, so the first step moves X by -5 and leaves Y unchanged.
            FlyerRay4(i).DR2 = 3.14
        End If
    End Sub
    ''' <summary>
    ''' Advances all 31 slots, 0 to 30, in one call: step, turn, free at the edge, then test against
    ''' every Bee1 entry. Because i is ByRef and serves as the loop variable, the caller's variable
    ''' holds 31 once the loop ends.
    ''' </summary>
    Public Sub Move_FRay4(ByRef i)
        For i = 0 To 30
            If FlyerRay4(i).Active = -1 Then
                ' CInt rounds each step to whole units, so a small component vanishes. On the
                ' second tick the heading is 3.14 - 0.1047 = 3.0353. That gives Cos -0.9945, so X
                ' moves -5, and Sin 0.106, where 5 * 0.106 = 0.53 rounds to 1, so Y moves by 1.
                FlyerRay4(i).X = FlyerRay4(i).X + CInt(FlyerRay4(i).AddCnt * Math.Cos(FlyerRay4(i).DR2))
                FlyerRay4(i).Y = FlyerRay4(i).Y + CInt(FlyerRay4(i).AddCnt * Math.Sin(FlyerRay4(i).DR2))
            End If
            ' Left of FlyerRaySet4.X + 30 the heading turns by 0.104666669 per tick, which is 24
            ' times the outer rate of 0.004361111. Thirty fast ticks turn it by about 3.14, half a
            ' circle. Ray 4 subtracts, so Sin goes positive and the arc bends toward larger Y.
            If FlyerRay4(i).X > FlyerRaySet4.X + 30 Then
                ' The turn runs for every slot, live or not, because it sits outside the Active
                ' test. Put_FRay4 resets DR2 to 3.14, so drift built up in a free slot does not
                ' carry into a new ray.
                FlyerRay4(i).DR2 -= 0.004361111F
            Else
                FlyerRay4(i).DR2 = FlyerRay4(i).DR2 - 0.104666669F
            End If
            ' Only reaching X 660 frees a slot, so a ray that curves off any other edge stays live
            ' and keeps its slot. On a free slot this line only rewrites 0.
            If FlyerRay4(i).X >= 660 Then FlyerRay4(i).Active = 0
            For k As Integer = 0 To 29
                ' And does not short-circuit, so BonBon is read even for an inactive bee. Only a
                ' live ray hits, and only bees with BonBon = 0 can score.
                If (FlyerRay4(i).Active And Bee1(k).Active And Bee1(k).BonBon = 0) Then
                    ' The box takes a ray point from 4 left of the bee's X to 56 right of it. For
                    ' a bee at X 100, ray X 96 through 156 passes, and ray X 157 gives -57 and
                    ' misses. Y uses the same span.
                    If -56 <= (Bee1(k).X - FlyerRay4(i).X) And (Bee1(k).X - FlyerRay4(i).X) <= 4 Then
                        If -56 <= (Bee1(k).Y - FlyerRay4(i).Y) And (Bee1(k).Y - FlyerRay4(i).Y) <= 4 Then
                            ' The ray stays live after a hit, so one ray can score on several bees
                            ' in a single pass of this loop. Each hit adds exactly 1 before the
                            ' text box is refreshed.
                            BonBonBee1(k)
                            Flyer.Score += 1
                            txtScore.Text = CStr(Flyer.Score)
                        End If
                    End If
                End If
            Next k
        Next i
    End Sub
#End Region

#Region "フライヤーのレーザーその5"
    ''' <summary>
    ''' Same arming rule as Put_FRay4, but measured from FlyerRaySet5. The start is 17 - 4 = 13
    ''' below its Y, which is 8 less than the offset rays 4 and 6 use.
    ''' </summary>
    Public Sub Put_FRay5(ByRef i)
        If FlyerRay5(i).Active = 0 Then
            FlyerRay5(i).Active = -1
            FlyerRay5(i).Y = FlyerRaySet5.Y + 17.0 - 4.0
            FlyerRay5(i).X = FlyerRaySet5.X + 30
            FlyerRay5(i).AddCnt = 5
            FlyerRay5(i).DR2 = 3.14
        End If
    End Sub
    ''' <summary>
    ''' Same 100-call cycle as PutFlyerRay4, driven by FlyerRaySet5_Count and handing indices to
    ''' myjikiray5.
    ''' </summary>
    Public Sub PutFlyerRay5()
        FlyerRaySet5_Count += 1
        If FlyerRaySet5_Count = 0 Then
            myjikiray5.Put(0, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 1 Then
            myjikiray5.Put(1, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 2 Then
            myjikiray5.Put(2, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 3 Then
            myjikiray5.Put(3, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 4 Then
            myjikiray5.Put(4, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 5 Then
            myjikiray5.Put(5, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 6 Then
            myjikiray5.Put(6, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 7 Then
            myjikiray5.Put(7, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 8 Then
            myjikiray5.Put(8, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 9 Then
            myjikiray5.Put(9, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If

        If FlyerRaySet5_Count = 10 Then
            myjikiray5.Put(10, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 11 Then
            myjikiray5.Put(11, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 12 Then
            myjikiray5.Put(12, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 13 Then
            myjikiray5.Put(13, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 14 Then
            myjikiray5.Put(14, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 15 Then
            myjikiray5.Put(15, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 16 Then
            myjikiray5.Put(16, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 17 Then
            myjikiray5.Put(17, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 18 Then
            myjikiray5.Put(18, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 19 Then
            myjikiray5.Put(19, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If

        If FlyerRaySet5_Count = 20 Then
            myjikiray5.Put(20, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 21 Then
            myjikiray5.Put(21, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 22 Then
            myjikiray5.Put(22, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 23 Then
            myjikiray5.Put(23, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 24 Then
            myjikiray5.Put(24, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 25 Then
            myjikiray5.Put(25, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 26 Then
            myjikiray5.Put(26, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 27 Then
            myjikiray5.Put(27, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 28 Then
            myjikiray5.Put(28, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If
        If FlyerRaySet5_Count = 29 Then
            myjikiray5.Put(29, FlyerRaySet5_X, FlyerRaySet5_Y, -8)
        End If

        If FlyerRaySet5_Count >= 100 Then
            FlyerRaySet5_Count = 0
            ' Clearing the latch here is what lets Put_FRaySet5 take a new origin from
            ' Flyer_op(2).
            FlyerRaySet5_Active = 0
        End If
    End Sub
    ''' <summary>
    ''' Takes an origin only while no volley 5 is running. Any call made while the latch is -1
    ''' leaves the first origin in place, because only PutFlyerRay5 reaching 100 resets the latch.
    ''' </summary>
    Public Sub Put_FRaySet5()
        If FlyerRaySet5_Active = 0 Then
            FlyerRaySet5_Active = -1
            FlyerRaySet5_Y = Flyer_op(2).Y
            FlyerRaySet5_X = Flyer_op(2).X
        End If
    End Sub
    ''' <summary>
    ''' Same step, free and hit sequence as Move_FRay4, over FlyerRay5 slots 0 to 30. The caller's
    ''' ByRef i likewise ends at 31.
    ''' </summary>
    Public Sub Move_FRay5(ByRef i)
        For i = 0 To 30
            If FlyerRay5(i).Active = -1 Then
                FlyerRay5(i).X = FlyerRay5(i).X + CInt(FlyerRay5(i).AddCnt * Math.Cos(FlyerRay5(i).DR2))
                FlyerRay5(i).Y = FlyerRay5(i).Y + CInt(FlyerRay5(i).AddCnt * Math.Sin(FlyerRay5(i).DR2))
            End If
            ' This mirrors ray 4. DR2 grows here, so Sin goes negative and the arc bends toward
            ' smaller Y, measured against FlyerRaySet5.
            If FlyerRay5(i).X > FlyerRaySet5.X + 30 Then
                FlyerRay5(i).DR2 += 0.004361111F
            Else
                FlyerRay5(i).DR2 = FlyerRay5(i).DR2 + 0.104666669F
            End If
            If FlyerRay5(i).X >= 660 Then FlyerRay5(i).Active = 0
            For k As Integer = 0 To 29
                ' Same hit box as ray 4: -56 to 4 on both axes, tested against Bee1 entries 0 to
                ' 29.
                If (FlyerRay5(i).Active And Bee1(k).Active And Bee1(k).BonBon = 0) Then
                    If -56 <= (Bee1(k).X - FlyerRay5(i).X) And (Bee1(k).X - FlyerRay5(i).X) <= 4 Then
                        If -56 <= (Bee1(k).Y - FlyerRay5(i).Y) And (Bee1(k).Y - FlyerRay5(i).Y) <= 4 Then
                            BonBonBee1(k)
                            Flyer.Score += 1
                            txtScore.Text = CStr(Flyer.Score)
                        End If
                    End If
                End If
            Next k
        Next i
    End Sub
#End Region

#Region "フライヤーのレーザーその6"
    ''' <summary>
    ''' Same latch rule as Put_FRaySet5, but from Flyer_op(3). Y is shifted 12 larger and X is
    ''' copied unchanged.
    ''' </summary>
    Public Sub Put_FRaySet6()
        If FlyerRaySet6_Active = 0 Then
            FlyerRaySet6_Active = -1
            FlyerRaySet6_Y = Flyer_op(3).Y + 12
            FlyerRaySet6_X = Flyer_op(3).X
        End If
    End Sub
    ''' <summary>
    ''' Same 100-call cycle as PutFlyerRay4, driven by FlyerRaySet6_Count and handing indices to
    ''' myjikiray6.
    ''' </summary>
    Public Sub PutFlyerRay6()
        FlyerRaySet6_Count += 1
        If FlyerRaySet6_Count = 0 Then
            myjikiray6.Put(0, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 1 Then
            myjikiray6.Put(1, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 2 Then
            myjikiray6.Put(2, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 3 Then
            myjikiray6.Put(3, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 4 Then
            myjikiray6.Put(4, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 5 Then
            myjikiray6.Put(5, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 6 Then
            myjikiray6.Put(6, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 7 Then
            myjikiray6.Put(7, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 8 Then
            myjikiray6.Put(8, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 9 Then
            myjikiray6.Put(9, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If

        If FlyerRaySet6_Count = 10 Then
            myjikiray6.Put(10, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 11 Then
            myjikiray6.Put(11, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 12 Then
            myjikiray6.Put(12, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 13 Then
            myjikiray6.Put(13, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 14 Then
            myjikiray6.Put(14, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 15 Then
            myjikiray6.Put(15, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 16 Then
            myjikiray6.Put(16, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 17 Then
            myjikiray6.Put(17, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 18 Then
            myjikiray6.Put(18, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 19 Then
            myjikiray6.Put(19, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If

        If FlyerRaySet6_Count = 20 Then
            myjikiray6.Put(20, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 21 Then
            myjikiray6.Put(21, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 22 Then
            myjikiray6.Put(22, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 23 Then
            myjikiray6.Put(23, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 24 Then
            myjikiray6.Put(24, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 25 Then
            myjikiray6.Put(25, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 26 Then
            myjikiray6.Put(26, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 27 Then
            myjikiray6.Put(27, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 28 Then
            myjikiray6.Put(28, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If
        If FlyerRaySet6_Count = 29 Then
            myjikiray6.Put(29, FlyerRaySet6_X, FlyerRaySet6_Y, -8)
        End If

        If FlyerRaySet6_Count >= 100 Then
            FlyerRaySet6_Count = 0
            FlyerRaySet6_Active = 0
        End If
    End Sub
    ''' <summary>
    ''' Same offsets as Put_FRay4, 30 on X and 21 on Y, but taken from the FlyerRaySet6 structure.
    ''' </summary>
    Public Sub Put_FRay6(ByRef i)
        If FlyerRay6(i).Active = 0 Then
            FlyerRay6(i).Active = -1
            FlyerRay6(i).Y = FlyerRaySet6.Y + 17.0 + 4.0
            FlyerRay6(i).X = FlyerRaySet6.X + 30
            FlyerRay6(i).AddCnt = 5
            FlyerRay6(i).DR2 = 3.14
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as Move_FRay4 over FlyerRay6 slots 0 to 30, and the caller's ByRef i ends at
    ''' 31.
    ''' </summary>
    Public Sub Move_FRay6(ByRef i)
        For i = 0 To 30
            If FlyerRay6(i).Active = -1 Then
                FlyerRay6(i).X = FlyerRay6(i).X + CInt(FlyerRay6(i).AddCnt * Math.Cos(FlyerRay6(i).DR2))
                FlyerRay6(i).Y = FlyerRay6(i).Y + CInt(FlyerRay6(i).AddCnt * Math.Sin(FlyerRay6(i).DR2))
            End If
            ' Same turn rule and direction as ray 4, measured against FlyerRaySet6.
            If FlyerRay6(i).X > FlyerRaySet6.X + 30 Then
                FlyerRay6(i).DR2 -= 0.004361111F
            Else
                FlyerRay6(i).DR2 = FlyerRay6(i).DR2 - 0.104666669F
            End If
            If FlyerRay6(i).X >= 660 Then FlyerRay6(i).Active = 0
            For k As Integer = 0 To 29
                ' A hit needs a live ray, an active Bee1 entry and BonBon 0, the same three tests
                ' as rays 4 and 5.
                If (FlyerRay6(i).Active And Bee1(k).Active And Bee1(k).BonBon = 0) Then
                    If -56 <= (Bee1(k).X - FlyerRay6(i).X) And (Bee1(k).X - FlyerRay6(i).X) <= 4 Then
                        If -56 <= (Bee1(k).Y - FlyerRay6(i).Y) And (Bee1(k).Y - FlyerRay6(i).Y) <= 4 Then
                            BonBonBee1(k)
                            Flyer.Score += 1
                            txtScore.Text = CStr(Flyer.Score)
                        End If
                    End If
                End If
            Next k
        Next i
    End Sub
#End Region

    ''' <summary>
    ''' The current directory is shared by the whole process, so this also changes where every later
    ''' relative path in the program resolves, not only those used for sound.
    ''' </summary>
    Public Sub PlayWAV()
        ' Sets the current folder to the executable's folder so relative file paths resolve there.
        ChDir(My.Application.Info.DirectoryPath)
    End Sub
End Class
