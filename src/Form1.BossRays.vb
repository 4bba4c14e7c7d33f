' Drives six streams of boss rays, each pairing a ray array (slots 0 to 30) with a ray set whose X
' and Y are the stream's origin. Put_BossRaySetN claims a free set and, while Boss1 is active,
' moves its origin to Boss1.X + 185, Boss1.Y + 155. Each PutBossRayN call then raises
' Boss1.RaySetCountN, places the ray whose index equals the new count for counts up to 30, and
' frees the set at 100. Move_BossRayN steps every live ray along its angle DR2, turns it, retires
' it off screen and explodes any bee it touches, adding a point to Flyer.Score and txtScore. A ray
' copies the set's position only when placed, but the set's X also picks the turn rate on every
' move, so the set should be put before its rays.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the count is raised before the tests, calls 1 to 30 after a reset place rays 1 to
    ''' 30. Slot 0 is reached only if the count stood at -1 before the call.
    ''' </summary>
    Public Sub PutBossRay4()

        Boss1.RaySetCount4 += 1
        If Boss1.RaySetCount4 = 0 Then Put_BossRay4(0)
        If Boss1.RaySetCount4 = 1 Then Put_BossRay4(1)
        If Boss1.RaySetCount4 = 2 Then Put_BossRay4(2)
        If Boss1.RaySetCount4 = 3 Then Put_BossRay4(3)
        If Boss1.RaySetCount4 = 4 Then Put_BossRay4(4)
        If Boss1.RaySetCount4 = 5 Then Put_BossRay4(5)
        If Boss1.RaySetCount4 = 6 Then Put_BossRay4(6)
        If Boss1.RaySetCount4 = 7 Then Put_BossRay4(7)
        If Boss1.RaySetCount4 = 8 Then Put_BossRay4(8)
        If Boss1.RaySetCount4 = 9 Then Put_BossRay4(9)
        If Boss1.RaySetCount4 = 10 Then Put_BossRay4(10)
        If Boss1.RaySetCount4 = 11 Then Put_BossRay4(11)
        If Boss1.RaySetCount4 = 12 Then Put_BossRay4(12)
        If Boss1.RaySetCount4 = 13 Then Put_BossRay4(13)
        If Boss1.RaySetCount4 = 14 Then Put_BossRay4(14)
        If Boss1.RaySetCount4 = 15 Then Put_BossRay4(15)
        If Boss1.RaySetCount4 = 16 Then Put_BossRay4(16)
        If Boss1.RaySetCount4 = 17 Then Put_BossRay4(17)
        If Boss1.RaySetCount4 = 18 Then Put_BossRay4(18)
        If Boss1.RaySetCount4 = 19 Then Put_BossRay4(19)
        If Boss1.RaySetCount4 = 20 Then Put_BossRay4(20)
        If Boss1.RaySetCount4 = 21 Then Put_BossRay4(21)
        If Boss1.RaySetCount4 = 22 Then Put_BossRay4(22)
        If Boss1.RaySetCount4 = 23 Then Put_BossRay4(23)
        If Boss1.RaySetCount4 = 24 Then Put_BossRay4(24)
        If Boss1.RaySetCount4 = 25 Then Put_BossRay4(25)
        If Boss1.RaySetCount4 = 26 Then Put_BossRay4(26)
        If Boss1.RaySetCount4 = 27 Then Put_BossRay4(27)
        If Boss1.RaySetCount4 = 28 Then Put_BossRay4(28)
        If Boss1.RaySetCount4 = 29 Then Put_BossRay4(29)
        If Boss1.RaySetCount4 = 30 Then Put_BossRay4(30)
        ' Counts 31 to 99 match no test, so calls 31 to 100 place nothing: a 70-call gap between
        ' volleys of 30. Freeing BossRaySet4 lets Put_BossRaySet4 claim it again and take a fresh
        ' origin from the boss.
        If Boss1.RaySetCount4 >= 100 Then
            Boss1.RaySetCount4 = 0
            BossRaySet4.Active = 0
        End If

    End Sub
    ''' <summary>
    ''' A live ray moves AddCnt pixels along DR2, with X subtracting the cosine so DR2 = 3.14 heads
    ''' right. For example, the first step adds 11 to X and 0 to Y, since 11 × sin 3.14 ≈ 0.017 and
    ''' CInt rounds that to 0.
    ''' </summary>
    Public Sub Move_BossRay4(ByRef i)

        For i = 0 To 30
            If BossRay4(i).Active = -1 Then
                BossRay4(i).X -= CInt(BossRay4(i).AddCnt * Math.Cos(BossRay4(i).DR2))
                BossRay4(i).Y += CInt(BossRay4(i).AddCnt * Math.Sin(BossRay4(i).DR2))
            End If

            ' The turn depends only on X, not on Active, so an idle ray's DR2 keeps drifting until
            ' Put_BossRay4 resets it to 3.14. At or past the set's X + 30 the ray turns 0.10466667
            ' a frame, which adds 3.14 over 30 frames. Its sine goes negative so Y falls, and
            ' after that half turn it is heading left. Behind that line it turns 0.013652175,
            ' which adds 3.14 over 230 frames.
            If BossRay4(i).X >= BossRaySet4.X + 30 Then
                BossRay4(i).DR2 = BossRay4(i).DR2 + 0.10466667!
            Else
                BossRay4(i).DR2 = BossRay4(i).DR2 + 0.013652175!
            End If

            ' Set 4 has no top or bottom exit, so a ray stays live until its X is -16 or less.
            If BossRay4(i).X <= -16 Then BossRay4(i).Active = 0

            'Attack Bee1
            Dim u As Integer
            For u = 0 To 29
                ' Only a live ray hits, and bees whose BonBon is not 0 are skipped, so a bee
                ' already knocked out scores no more points.
                If BossRay4(i).Active And Bee1(u).Active And Bee1(u).BonBon = 0 Then
                    ' Hit box: the bee's X and Y must each lie from 56 below to 4 above the ray's.
                    ' For example, a ray at X 100 can strike bees with X from 44 through 104.
                    If -56 <= Bee1(u).X - BossRay4(i).X And Bee1(u).X - BossRay4(i).X <= 4 Then
                        If -56 <= Bee1(u).Y - BossRay4(i).Y And Bee1(u).Y - BossRay4(i).Y <= 4 Then
                            BonBonBee1(u)
                            Flyer.Score += 1
                            ' The box is refreshed from Flyer.Score after every hit, with the
                            ' number converted implicitly to text.
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next u


        Next i
    End Sub
    ''' <summary>
    ''' Sets 1 to 3 count like PutBossRay4: calls 1 to 30 after a reset each place the ray with
    ''' that index, calls 31 to 99 place nothing, and the hundredth call frees the set.
    ''' </summary>
    Public Sub PutBossRay1()
        Boss1.RaySetCount1 += 1
        ' One test covers counts 1 to 30, so the ray index always equals the count that chose it.
        If Boss1.RaySetCount1 <= 30 Then Put_BossRay1(Boss1.RaySetCount1)
        If Boss1.RaySetCount1 >= 100 Then
            Boss1.RaySetCount1 = 0
            BossRaySet1.Active = 0
        End If
    End Sub
    Public Sub PutBossRay2()
        Boss1.RaySetCount2 += 1
        If Boss1.RaySetCount2 <= 30 Then Put_BossRay2(Boss1.RaySetCount2)
        If Boss1.RaySetCount2 >= 100 Then
            Boss1.RaySetCount2 = 0
            BossRaySet2.Active = 0
        End If
    End Sub
    Public Sub PutBossRay3()
        Boss1.RaySetCount3 += 1
        If Boss1.RaySetCount3 <= 30 Then Put_BossRay3(Boss1.RaySetCount3)
        If Boss1.RaySetCount3 >= 100 Then
            Boss1.RaySetCount3 = 0
            BossRaySet3.Active = 0
        End If
    End Sub

    ' Each set's stream starts at its own height: set 1 is 20 above set 4's, set 2 20 below,
    ' set 3 30 above, while set 5 is 10 below and set 6 10 above.
    Public Sub Put_BossRay1(ByRef i)
        Put_BossRay(BossRay1(i), BossRaySet1, -20)
    End Sub
    Public Sub Put_BossRay2(ByRef i)
        Put_BossRay(BossRay2(i), BossRaySet2, 20)
    End Sub
    Public Sub Put_BossRay3(ByRef i)
        Put_BossRay(BossRay3(i), BossRaySet3, -30)
    End Sub
    Public Sub Put_BossRay4(ByRef i)
        Put_BossRay(BossRay4(i), BossRaySet4, 0)
    End Sub

    ' As Put_BossRay5 and 6: an idle ray starts 30 right of the set and 17 + dy below it.
    Private Sub Put_BossRay(ByRef r As RayStructure, ByRef s As RaySetStructure, ByVal dy As Integer)
        ' Only an idle slot is placed, so a ray still flying when its count comes round keeps its
        ' course and that slot is skipped for this volley. r and s are ByRef, so the writes land
        ' in the caller's array element.
        If r.Active = 0 Then
            r.Active = -1
            ' For example, a set at Y 200 starts set 4 rays at Y 217, set 1 rays at 197 and set 2
            ' rays at 237.
            r.Y = s.Y + 17 + dy
            r.X = s.X + 30
            r.AddCnt = 11
            ' With AddCnt 11, DR2 3.14 makes the first step 11 pixels straight right, because
            ' CInt(11 × cos 3.14) is -11.
            r.DR2 = 3.14!
        End If
    End Sub

    Public Sub Put_BossRaySet1()
        Put_BossRaySet(BossRaySet1)
    End Sub
    Public Sub Put_BossRaySet2()
        Put_BossRaySet(BossRaySet2)
    End Sub
    Public Sub Put_BossRaySet3()
        Put_BossRaySet(BossRaySet3)
    End Sub
    Public Sub Put_BossRaySet4()
        Put_BossRaySet(BossRaySet4)
    End Sub

    ' As Put_BossRaySet5 and 6: a free set is marked in use and, while the boss is active, takes
    ' its origin from the boss.
    Private Sub Put_BossRaySet(ByRef s As RaySetStructure)
        ' A set already in use keeps its origin, so a second call mid-volley doesn't move the
        ' stream. If Boss1 is not active, the set is still claimed but keeps its old X and Y.
        If s.Active = 0 Then
            s.Active = -1
            If Boss1.Active = -1 Then
                ' For example, a boss at X 100, Y 50 gives an origin of 285, 205, and rays then
                ' start at X 315.
                s.Y = Boss1.Y + 135 + 20
                s.X = Boss1.X + 135 + 20 + 30
            End If
        End If
    End Sub

    ' Set 1 turns the other way from set 4 at the same rates; sets 2 and 3 turn slowly at
    ' 0.020943951 (3.14 after 150 frames), 2 the way of set 6 and 3 the way of set 5, and leave
    ' through the top or bottom as those do.
    Public Sub Move_BossRay1(ByRef i)
        Move_BossRay(BossRay1, BossRaySet1, -0.10466667!, -0.013652175!, False)
    End Sub
    Public Sub Move_BossRay2(ByRef i)
        Move_BossRay(BossRay2, BossRaySet2, 0.10466667!, 0.020943951!, True)
    End Sub
    Public Sub Move_BossRay3(ByRef i)
        Move_BossRay(BossRay3, BossRaySet3, -0.10466667!, -0.020943951!, True)
    End Sub

    ' As Move_BossRay4 to 6: a ray turns by fast while it is level with or past the set's X + 30
    ' and by slow behind it, retires off the left edge and, with edges, off the top or bottom
    ' while X is 304 or less, and while live explodes a bee it touches for a point.
    Private Sub Move_BossRay(ByVal r() As RayStructure, ByRef s As RaySetStructure, ByVal fast As Single, ByVal slow As Single, ByVal edges As Boolean)
        ' r is passed ByVal, but an array is a reference, so updates to r(i) reach the shared ray
        ' array. s is only read here.
        Dim i, u As Integer
        For i = 0 To 30
            If r(i).Active = -1 Then
                r(i).X -= CInt(r(i).AddCnt * Math.Cos(r(i).DR2))
                r(i).Y += CInt(r(i).AddCnt * Math.Sin(r(i).DR2))
            End If

            ' Idle rays turn too; Put_BossRay puts DR2 back to 3.14 when their slot is reused.
            If r(i).X >= s.X + 30 Then
                r(i).DR2 = r(i).DR2 + fast
            Else
                r(i).DR2 = r(i).DR2 + slow
            End If

            ' With edges, the top and bottom exits apply only once X is 304 or less. For example,
            ' a ray at X 320, Y -20 stays live, while one at X 300, Y -20 retires. Set 1 passes
            ' False and leaves only by the left edge.
            If r(i).X <= -16 Or (edges And r(i).X <= 304 And (r(i).Y <= -16 Or r(i).Y >= 360)) Then
                r(i).Active = 0
            End If

            For u = 0 To 29
                ' Rays use -1 for live and 0 for idle, so an idle ray makes the bitwise And 0 and
                ' skips every bee.
                If r(i).Active And Bee1(u).Active And Bee1(u).BonBon = 0 Then
                    ' Same box as Move_BossRay4: the bee's X and Y must each lie from 56 below to
                    ' 4 above the ray's.
                    If -56 <= Bee1(u).X - r(i).X And Bee1(u).X - r(i).X <= 4 Then
                        If -56 <= Bee1(u).Y - r(i).Y And Bee1(u).Y - r(i).Y <= 4 Then
                            BonBonBee1(u)
                            Flyer.Score += 1
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next u
        Next i
    End Sub

    ''' <summary>
    ''' The set is claimed only while Active is 0, which PutBossRay5 restores on its hundredth call.
    ''' </summary>
    Public Sub Put_BossRaySet5()

        If BossRaySet5.Active = 0 Then
            BossRaySet5.Active = -1
            If Boss1.Active = -1 Then
                BossRaySet5.Y = Boss1.Y + 135 + 20
                BossRaySet5.X = Boss1.X + 135 + 20 + 30
            End If
            If Boss1.Active = -1 Then
                BossRaySet5.Y = Boss1.Y + 135 + 20
                BossRaySet5.X = Boss1.X + 135 + 20 + 30
            End If


        End If

    End Sub
    Public Sub Put_BossRay5(ByRef i)

        If BossRay5(i).Active = 0 Then
            BossRay5(i).Active = -1
            BossRay5(i).Y = BossRaySet5.Y + 17 + 10
            BossRay5(i).X = BossRaySet5.X + 30
            BossRay5(i).AddCnt = 11
            BossRay5(i).DR2 = 3.14!
        End If


    End Sub
    ''' <summary>
    ''' Same cadence as PutBossRay4, on RaySetCount5 and BossRay5: calls 1 to 30 place rays 1 to 30,
    ''' and the hundredth call frees BossRaySet5.
    ''' </summary>
    Public Sub PutBossRay5()

        Boss1.RaySetCount5 += 1
        If Boss1.RaySetCount5 = 0 Then Put_BossRay5(0)
        If Boss1.RaySetCount5 = 1 Then Put_BossRay5(1)
        If Boss1.RaySetCount5 = 2 Then Put_BossRay5(2)
        If Boss1.RaySetCount5 = 3 Then Put_BossRay5(3)
        If Boss1.RaySetCount5 = 4 Then Put_BossRay5(4)
        If Boss1.RaySetCount5 = 5 Then Put_BossRay5(5)
        If Boss1.RaySetCount5 = 6 Then Put_BossRay5(6)
        If Boss1.RaySetCount5 = 7 Then Put_BossRay5(7)
        If Boss1.RaySetCount5 = 8 Then Put_BossRay5(8)
        If Boss1.RaySetCount5 = 9 Then Put_BossRay5(9)
        If Boss1.RaySetCount5 = 10 Then Put_BossRay5(10)
        If Boss1.RaySetCount5 = 11 Then Put_BossRay5(11)
        If Boss1.RaySetCount5 = 12 Then Put_BossRay5(12)
        If Boss1.RaySetCount5 = 13 Then Put_BossRay5(13)
        If Boss1.RaySetCount5 = 14 Then Put_BossRay5(14)
        If Boss1.RaySetCount5 = 15 Then Put_BossRay5(15)
        If Boss1.RaySetCount5 = 16 Then Put_BossRay5(16)
        If Boss1.RaySetCount5 = 17 Then Put_BossRay5(17)
        If Boss1.RaySetCount5 = 18 Then Put_BossRay5(18)
        If Boss1.RaySetCount5 = 19 Then Put_BossRay5(19)
        If Boss1.RaySetCount5 = 20 Then Put_BossRay5(20)
        If Boss1.RaySetCount5 = 21 Then Put_BossRay5(21)
        If Boss1.RaySetCount5 = 22 Then Put_BossRay5(22)
        If Boss1.RaySetCount5 = 23 Then Put_BossRay5(23)
        If Boss1.RaySetCount5 = 24 Then Put_BossRay5(24)
        If Boss1.RaySetCount5 = 25 Then Put_BossRay5(25)
        If Boss1.RaySetCount5 = 26 Then Put_BossRay5(26)
        If Boss1.RaySetCount5 = 27 Then Put_BossRay5(27)
        If Boss1.RaySetCount5 = 28 Then Put_BossRay5(28)
        If Boss1.RaySetCount5 = 29 Then Put_BossRay5(29)
        If Boss1.RaySetCount5 = 30 Then Put_BossRay5(30)
        If Boss1.RaySetCount5 >= 100 Then
            Boss1.RaySetCount5 = 0
            BossRaySet5.Active = 0
        End If

    End Sub
    ''' <summary>
    ''' DR2 falls here, so the sine turns positive and Y grows, curving rays downward. The fast turn
    ''' still adds up to 3.14 in 30 frames, while the slow turn of 0.028545456 takes 110 frames.
    ''' </summary>
    Public Sub Move_BossRay5(ByRef i)

        For i = 0 To 30
            If BossRay5(i).Active = -1 Then
                BossRay5(i).X -= CInt(BossRay5(i).AddCnt * Math.Cos(BossRay5(i).DR2))
                BossRay5(i).Y += CInt(BossRay5(i).AddCnt * Math.Sin(BossRay5(i).DR2))
            End If

            If BossRay5(i).X >= BossRaySet5.X + 30 Then
                BossRay5(i).DR2 = BossRay5(i).DR2 - 0.10466667!
            Else
                BossRay5(i).DR2 = BossRay5(i).DR2 - 0.028545456!
            End If

            ' Besides the left edge, a ray leaves through the top or bottom once it has come back
            ' to X 304 or less.
            If BossRay5(i).X <= -16 Or (BossRay5(i).X <= 304 And (BossRay5(i).Y <= -16 Or BossRay5(i).Y >= 360)) Then
                BossRay5(i).Active = 0
            End If

            'Attack Bee1
            Dim u As Integer
            For u = 0 To 29
                ' An idle ray's Active of 0 makes the And 0, so only live rays test bees.
                If BossRay5(i).Active And Bee1(u).Active And Bee1(u).BonBon = 0 Then
                    If -56 <= Bee1(u).X - BossRay5(i).X And Bee1(u).X - BossRay5(i).X <= 4 Then
                        If -56 <= Bee1(u).Y - BossRay5(i).Y And Bee1(u).Y - BossRay5(i).Y <= 4 Then
                            BonBonBee1(u)
                            Flyer.Score += 1
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next u


        Next i
    End Sub
    ''' <summary>
    ''' The set is claimed only while Active is 0, and its origin follows Boss1 only while the boss
    ''' is active.
    ''' </summary>
    Public Sub Put_BossRaySet6()

        If BossRaySet6.Active = 0 Then
            BossRaySet6.Active = -1
            If Boss1.Active = -1 Then
                BossRaySet6.Y = Boss1.Y + 135 + 20
                BossRaySet6.X = Boss1.X + 135 + 20 + 30
            End If
            If Boss1.Active = -1 Then
                BossRaySet6.Y = Boss1.Y + 135 + 20
                BossRaySet6.X = Boss1.X + 135 + 20 + 30
            End If


        End If

    End Sub
    Public Sub Put_BossRay6(ByRef i)

        If BossRay6(i).Active = 0 Then
            BossRay6(i).Active = -1
            BossRay6(i).Y = BossRaySet6.Y + 17 - 10
            BossRay6(i).X = BossRaySet6.X + 30
            BossRay6(i).AddCnt = 11
            BossRay6(i).DR2 = 3.14!
        End If

    End Sub
    ''' <summary>
    ''' Same cadence as PutBossRay4, on RaySetCount6 and BossRay6, freeing BossRaySet6 on the
    ''' hundredth call.
    ''' </summary>
    Public Sub PutBossRay6()

        Boss1.RaySetCount6 += 1
        If Boss1.RaySetCount6 = 0 Then Put_BossRay6(0)
        If Boss1.RaySetCount6 = 1 Then Put_BossRay6(1)
        If Boss1.RaySetCount6 = 2 Then Put_BossRay6(2)
        If Boss1.RaySetCount6 = 3 Then Put_BossRay6(3)
        If Boss1.RaySetCount6 = 4 Then Put_BossRay6(4)
        If Boss1.RaySetCount6 = 5 Then Put_BossRay6(5)
        If Boss1.RaySetCount6 = 6 Then Put_BossRay6(6)
        If Boss1.RaySetCount6 = 7 Then Put_BossRay6(7)
        If Boss1.RaySetCount6 = 8 Then Put_BossRay6(8)
        If Boss1.RaySetCount6 = 9 Then Put_BossRay6(9)
        If Boss1.RaySetCount6 = 10 Then Put_BossRay6(10)
        If Boss1.RaySetCount6 = 11 Then Put_BossRay6(11)
        If Boss1.RaySetCount6 = 12 Then Put_BossRay6(12)
        If Boss1.RaySetCount6 = 13 Then Put_BossRay6(13)
        If Boss1.RaySetCount6 = 14 Then Put_BossRay6(14)
        If Boss1.RaySetCount6 = 15 Then Put_BossRay6(15)
        If Boss1.RaySetCount6 = 16 Then Put_BossRay6(16)
        If Boss1.RaySetCount6 = 17 Then Put_BossRay6(17)
        If Boss1.RaySetCount6 = 18 Then Put_BossRay6(18)
        If Boss1.RaySetCount6 = 19 Then Put_BossRay6(19)
        If Boss1.RaySetCount6 = 20 Then Put_BossRay6(20)
        If Boss1.RaySetCount6 = 21 Then Put_BossRay6(21)
        If Boss1.RaySetCount6 = 22 Then Put_BossRay6(22)
        If Boss1.RaySetCount6 = 23 Then Put_BossRay6(23)
        If Boss1.RaySetCount6 = 24 Then Put_BossRay6(24)
        If Boss1.RaySetCount6 = 25 Then Put_BossRay6(25)
        If Boss1.RaySetCount6 = 26 Then Put_BossRay6(26)
        If Boss1.RaySetCount6 = 27 Then Put_BossRay6(27)
        If Boss1.RaySetCount6 = 28 Then Put_BossRay6(28)
        If Boss1.RaySetCount6 = 29 Then Put_BossRay6(29)
        If Boss1.RaySetCount6 = 30 Then Put_BossRay6(30)
        If Boss1.RaySetCount6 >= 100 Then
            Boss1.RaySetCount6 = 0
            BossRaySet6.Active = 0
        End If

    End Sub
    Public Sub Move_BossRay6(ByRef i)

        For i = 0 To 30
            If BossRay6(i).Active = -1 Then
                BossRay6(i).X -= CInt(BossRay6(i).AddCnt * Math.Cos(BossRay6(i).DR2))
                BossRay6(i).Y += CInt(BossRay6(i).AddCnt * Math.Sin(BossRay6(i).DR2))
            End If

            ' DR2 rises as for set 4, curving rays upward, but the slow turn of 0.028545456 adds
            ' 3.14 in 110 frames rather than 230.
            If BossRay6(i).X >= BossRaySet6.X + 30 Then
                BossRay6(i).DR2 = BossRay6(i).DR2 + 0.10466667!
            Else
                BossRay6(i).DR2 = BossRay6(i).DR2 + 0.028545456!
            End If

            ' Unlike set 4, set 6 rays can also retire through the top or bottom, but only once X
            ' is 304 or less.
            If BossRay6(i).X <= -16 Or (BossRay6(i).X <= 304 And (BossRay6(i).Y <= -16 Or BossRay6(i).Y >= 360)) Then
                BossRay6(i).Active = 0
            End If

            'Attack Bee1
            Dim u As Integer
            For u = 0 To 29
                If BossRay6(i).Active And Bee1(u).Active And Bee1(u).BonBon = 0 Then
                    ' Same hit box as the other streams: from 56 below to 4 above the ray's X and
                    ' Y.
                    If -56 <= Bee1(u).X - BossRay6(i).X And Bee1(u).X - BossRay6(i).X <= 4 Then
                        If -56 <= Bee1(u).Y - BossRay6(i).Y And Bee1(u).Y - BossRay6(i).Y <= 4 Then
                            BonBonBee1(u)
                            Flyer.Score += 1
                            txtScore.Text = Flyer.Score
                        End If
                    End If
                End If
            Next u


        Next i
    End Sub

End Class
