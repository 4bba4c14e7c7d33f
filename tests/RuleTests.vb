''' <summary>
''' The rules the jobs rest on: hit boxes, wave windows and start places, the boss's thresholds,
''' the ranking window, the field's edges, the turned keys, the layer rays, the backgrounds and
''' the boss's bullets and rays.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub ShotsHitBeesAndTheBossOnlyInsideTheirBoxesAndReach()
        Dim f = Open()
        Try
            ' A shot steps 20 right, then hits a bee offset -56 to 36 from it on both axes.
            Shot(0, 100, 0) : Bee(0, 156, 36)
            Shot(1, 100, 100) : Bee(1, 157, 100)
            ' Bees 0 to 4 are reached only at X 520 or less, bees 9 to 29 at 160 or less.
            Shot(2, 501, 340) : Bee(2, 521, 340)
            Shot(3, 140, 240) : Bee(9, 160, 240) : Bee(10, 161, 240)
            ' The boss is hit 196 to 324 right of and 24 to 296 below its corner, and the shot ends.
            Boss1.X = 200
            Boss1.Y = 0
            Shot(4, 376, 124)
            f.MoveFlyerShot1()
            Assert.Equal({1, 0, 0, 1, 0}, {Bee1(0).BonBon, Bee1(1).BonBon, Bee1(2).BonBon, Bee1(9).BonBon, Bee1(10).BonBon})
            Assert.Equal(2399, Boss1.BossLife)
            Assert.Equal(0, FlyerShot1(4).Active)
            Assert.Equal("3", f.txtScore.Text)
        Finally
            f.Close()
        End Try
    End Sub

    Private Shared Sub Shot(ByVal i As Integer, ByVal x As Integer, ByVal y As Integer)
        FlyerShot1(i).Active = -1
        FlyerShot1(i).X = x
        FlyerShot1(i).Y = y
    End Sub

    Private Shared Sub Bee(ByVal i As Integer, ByVal x As Integer, ByVal y As Integer)
        Bee1(i).Active = -1
        Bee1(i).X = x
        Bee1(i).Y = y
    End Sub

    <Fact>
    Public Sub BossBulletsCostALifeOnlyFrom4To30RightOfAndBelowTheCraft()
        Dim f = Open()
        Try
            Flyer.X = 100
            Flyer.Y = 100
            For Each p In {New Point(104, 130), New Point(103, 130), New Point(104, 131)}
                Dim v = Array.FindIndex(Boss1_Val7, Function(b) b.Active = 0)
                Boss1_Val7(v).Active = -1
                Boss1_Val7(v).X = p.X
                Boss1_Val7(v).Y = p.Y
            Next
            f.ShotBoss1_Val7(0)
            Assert.Equal(99, Flyer.Life)
            Assert.Equal("99", f.txtLife.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PutBee1ArmsOnlyAnIdleBeeAtTheRightEdge()
        Dim f = Open()
        Try
            Bee(0, 300, 100)
            Bee1(0).BonBon = 1
            f.PutBee1(0)
            Assert.Equal({300, 100, 1}, {Bee1(0).X, Bee1(0).Y, Bee1(0).BonBon})
            Bee1(0).Active = 0
            Bee1(0).Mt = 5
            f.PutBee1(0)
            Assert.Equal({-1, 640, 0, 0}, {Bee1(0).Active, Bee1(0).X, Bee1(0).BonBon, Bee1(0).Mt})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WaveWindowsAreInclusiveAndSingleTickEntriesComeOnce()
        Dim f = Open()
        Try
            ' Tick 500 closes bee 0's first window and opens those of bees 1, 3 and 4.
            StageTick = 499
            Tick(f.tmrMain1)
            Assert.Equal({-1, -1, -1, -1}, {Bee1(0).Active, Bee1(1).Active, Bee1(3).Active, Bee1(4).Active})
            Bee1(0).Active = 0
            Bee1(1).Active = 0
            Tick(f.tmrMain1)
            Assert.Equal({0, -1}, {Bee1(0).Active, Bee1(1).Active})

            ' Bee 9 enters on tick 400 alone.
            StageTick = 399
            Tick(f.tmrMain1)
            Assert.Equal(-1, Bee1(9).Active)
            Bee1(9).Active = 0
            Tick(f.tmrMain1)
            Assert.Equal(0, Bee1(9).Active)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EveryBeeStartsWhereItsPatternCarriesItThroughTheField()
        Dim f = Open()
        Try
            ' Patterns 0, 1, 2, 7 and 8 cross the field and then retire, under every plan.
            For Each nm In {({0, 0}), ({1, 1}), ({2, 2}), ({9, 7}), ({23, 8})}
                For plan = 0 To 2
                    Bee1Hensuu.ChNo = plan
                    Bee1(nm(0)).Active = 0
                    f.PutBee1(nm(0))
                    Dim inField = 0
                    Dim ticks = 0
                    Do While Bee1(nm(0)).Active = -1 And ticks < 1000
                        f.MoveBee1(nm(0), nm(1))
                        If Bee1(nm(0)).X < 640 And Bee1(nm(0)).Y > 0 And Bee1(nm(0)).Y < 360 Then inField += 1
                        ticks += 1
                    Loop
                    Assert.True(ticks < 1000, "bee " & nm(0) & " never retires")
                    Assert.True(inField >= 50, "bee " & nm(0) & " is seen for " & inField & " ticks")
                Next
            Next

            ' Patterns 3 to 6 dive for 20 ticks and then circle inside the field.
            For Each nm In {({5, 3}), ({6, 4}), ({7, 5}), ({8, 6})}
                Bee1(nm(0)).Active = 0
                f.PutBee1(nm(0))
                For t = 1 To 300
                    f.MoveBee1(nm(0), nm(1))
                    If t > 20 Then Assert.InRange(Bee1(nm(0)).Y, 1, 300)
                Next
                Assert.Equal(-1, Bee1(nm(0)).Active)
            Next

            ' Pattern 2 is pattern 1 upside down: the two keep the same X.
            Bee(1, 640, 20)
            Bee(2, 640, 300)
            Bee1(1).Mt = 0
            Bee1(2).Mt = 0
            For t = 1 To 30
                f.MoveBee1(1, 1)
                f.MoveBee1(2, 2)
            Next
            Assert.Equal(Bee1(1).X, Bee1(2).X)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheBossAttacksFromLife2390AndBurstsFromLife20()
        Dim f = Open()
        Try
            StageTick = 1500
            Boss1.BossLife = 2391
            Tick(f.tmrMain1)
            Assert.Equal(0, Boss1.BossShot)
            Boss1.BossLife = 2390
            Tick(f.tmrMain1)
            Assert.Equal(1, Boss1.BossShot)

            Boss1.BossLife = 21
            Tick(f.tmrMain1)
            Assert.All(Boss1_Bon, Sub(b) Assert.Equal(0, b.Active))
            Boss1.BossLife = 20
            Tick(f.tmrMain1)
            Assert.All(Boss1_Bon, Sub(b) Assert.Equal(-1, b.Active))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheRankingShowsFromTick3101To3200InStepsOf10()
        Dim f = Open()
        Try
            StageTick = 3100
            Tick(f.tmrMain1)
            Assert.False(f.lblScoreRanking.Visible)
            Flyer.Score = 500
            Tick(f.tmrMain1)
            Assert.True(f.lblScoreRanking.Visible And f.txtNo8.Visible)
            Assert.Equal({"500", "430"}, {f.txtNo1.Text, f.txtNo8.Text})
            StageTick = 3200
            Tick(f.tmrMain1)
            Assert.True(f.lblScoreRanking.Visible)
            Tick(f.tmrMain1)
            Assert.False(f.lblScoreRanking.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheCraftStaysInsideThe640By360Field()
        Dim f = Open()
        Try
            Press(f, Keys.Left)
            Press(f, Keys.Up)
            Tick(f.tmrMain1, 25)
            Assert.Equal({0, 0}, {Flyer.X, Flyer.Y})
            Release(f, Keys.Left)
            Release(f, Keys.Up)
            Press(f, Keys.Right)
            Press(f, Keys.Down)
            Tick(f.tmrMain1, 80)
            Assert.Equal({590, 310}, {Flyer.X, Flyer.Y})
            Release(f, Keys.Right)
            Release(f, Keys.Down)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnderTateEachArrowHoldsAndReleasesTheTurnedAxis()
        Dim f = Open()
        Try
            f.TateToolStripMenuItem.PerformClick()
            ' M1 up, M2 down, M3 left, M4 right.
            Dim turned = {(Keys.Up, 3), (Keys.Down, 2), (Keys.Left, 0), (Keys.Right, 1)}
            For Each k In turned
                Press(f, k.Item1)
                Dim held = {M1, M2, M3, M4}
                Assert.Equal(Enumerable.Range(0, 4).Select(Function(i) If(i = k.Item2, 1, 0)), held)
                Release(f, k.Item1)
                Assert.Equal({0, 0, 0, 0}, {M1, M2, M3, M4})
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ALayerRayLoopsItsOwnWayThenRetiresAtItsLimit()
        Dim odd As New JikiRay
        Dim even As New JikiRay
        odd.Init(6)
        even.Init(6)
        ' Both start 30 right of the origin (300, 150), heading left; a quarter turn later the odd
        ' stream's segment is above where it started and the even one's below.
        odd.Put(0, 300, 150, -8)
        even.Put(0, 300, 150, -8)
        For t = 1 To 15
            odd.Move(300, 1080, 30, 1, 1)
            even.Move(300, 1080, 30, -1, 1)
        Next
        Dim a = Spot(odd, Color.Red, 0)
        Dim b = Spot(even, Color.Red, 0)
        Assert.InRange(a.Y, 159 - 70, 159 - 45)
        Assert.InRange(b.Y, 159 + 45, 159 + 70)
        Assert.Equal(a.X, b.X)
        Assert.InRange(a.X, 330 - 70, 330 - 45)

        ' A live segment is not armed again, and segments 28 to 30 are drawn with the fifth image.
        odd.Put(0, 0, 0, 0)
        Assert.Equal(a, Spot(odd, Color.Red, 0))
        odd.Put(28, 300, 150, -8)
        Assert.Equal(New Point(330, 159), Spot(odd, Color.Blue, 4))

        ' Back round past the origin, heading right, each segment retires at the limit.
        For t = 1 To 30
            odd.Move(300, 360, 30, 1, 1)
        Next
        Assert.Equal(Point.Empty, Spot(odd, Color.Red, 0))
    End Sub

    ' Draws the ray with one image of the colour c (the others black) and returns where that
    ' colour's 16x16 square begins, or Point.Empty when none is drawn.
    Private Shared Function Spot(ByVal r As JikiRay, ByVal c As Color, ByVal band As Integer) As Point
        Dim imgs(4) As Image
        For i = 0 To 4
            imgs(i) = Flat(16, 16, If(i = band, c, Color.Black))
        Next
        Dim bmp As New Bitmap(640, 360)
        r.Draw(bmp, imgs(0), imgs(1), imgs(2), imgs(3), imgs(4))
        For x = 0 To 639
            For y = 0 To 359
                If bmp.GetPixel(x, y).ToArgb() = c.ToArgb() Then Return New Point(x, y)
            Next
        Next
        Return Point.Empty
    End Function

    Private Shared Function Flat(ByVal w As Integer, ByVal h As Integer, ByVal c As Color) As Bitmap
        Dim bmp As New Bitmap(w, h)
        Using g = Graphics.FromImage(bmp)
            g.Clear(c)
        End Using
        Return bmp
    End Function

    <Fact>
    Public Sub ABackgroundScrollsLeftAndWrapsWithoutASeam()
        ' The left half red and the right half blue.
        Dim img = Flat(640, 360, Color.Blue)
        Using g = Graphics.FromImage(img)
            g.FillRectangle(Brushes.Red, 0, 0, 320, 360)
        End Using
        Dim b As New Back
        b.Init(0)
        For t = 1 To 330
            b.Move(2)
        Next
        ' 660 to the left is 20 once it has wrapped: the second copy fills the right edge.
        Dim frame As New Bitmap(640, 360)
        b.Draw(frame, img)
        Assert.Equal(Color.Red.ToArgb(), frame.GetPixel(290, 100).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), frame.GetPixel(310, 100).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), frame.GetPixel(610, 100).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), frame.GetPixel(630, 100).ToArgb())
    End Sub

    <Fact>
    Public Sub AVal36RingPutsOneSlotACallTurnsItsGroupsWayAndCostsALifeOnAHit()
        Dim f = Open()
        Try
            Boss1.X = 200
            Boss1.Y = 0
            ' Slot 9 heads 90 degrees: down in the first groups, up in the _1_2_ groups.
            f.Boss1_Val36_1_1_1_cnt = 8
            f.Boss1_Val36_1_2_1_cnt = 8
            f.SetBoss1Val36_1_1_1()
            f.SetBoss1Val36_1_2_1()
            f.MoveBoss1Val36_1_1_1()
            f.MoveBoss1Val36_1_2_1()
            Assert.Equal({392, 138}, {f.Boss1_Val36_1_1_1_x(9), f.Boss1_Val36_1_1_1_y(9)})
            Assert.Equal({392, 106}, {f.Boss1_Val36_1_2_1_x(9), f.Boss1_Val36_1_2_1_y(9)})

            ' Past 36 the count starts over at slot 0, which heads right until it leaves the field.
            f.Boss1_Val36_1_1_2_cnt = 36
            f.SetBoss1Val36_1_1_2()
            Assert.Equal({0, 392, 222, 1}, {f.Boss1_Val36_1_1_2_cnt, f.Boss1_Val36_1_1_2_x(0), f.Boss1_Val36_1_1_2_y(0), f.Boss1_Val36_1_1_2_active(0)})
            For t = 1 To 20
                f.MoveBoss1Val36_1_1_2()
            Next
            Assert.Equal(0, f.Boss1_Val36_1_1_2_active(0))

            ' Slot 18 heads left into the craft.
            Flyer.X = 100
            Flyer.Y = 100
            f.Boss1_Val36e_1_1_x(18) = 120
            f.Boss1_Val36e_1_1_y(18) = 110
            f.Boss1_Val36e_1_1_dx(18) = 16
            f.Boss1_Val36e_1_1_dy(18) = 16
            f.Boss1_Val36e_1_1_active(18) = 1
            f.MoveBoss1Val36e_1_1()
            Assert.Equal(99, Flyer.Life)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Val7FiresFansOfSevenAtCounts10To50AndWrapsAt100()
        Dim f = Open()
        Try
            Boss1.X = 200
            Boss1.Y = 0
            For t = 1 To 10
                f.SetBoss1_Val7()
            Next
            Assert.Equal({-3, -2, -1, 0, 1, 2, 3}, Boss1_Val7.Take(7).Select(Function(b) b.Yinc))
            Assert.Equal({427, 412, 403, 400, 403, 412, 427}, Boss1_Val7.Take(7).Select(Function(b) b.X))
            Assert.All(Boss1_Val7.Take(7), Sub(b) Assert.Equal({-1, -6, 172}, {b.Active, b.Xinc, b.Y}))
            Assert.Equal(0, Boss1_Val7(7).Active)
            For t = 11 To 100
                f.SetBoss1_Val7()
            Next
            Assert.All(Boss1_Val7, Sub(b) Assert.Equal(-1, b.Active))
            Assert.Equal(0, Boss1.Boss_Val7_St)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachBossRaySetExplodesBeesWithItsOwnLiveRaysOnly()
        Dim f = Open()
        Try
            Dim rays = {BossRay1, BossRay2, BossRay3, BossRay4, BossRay5, BossRay6}
            Dim moves As Action() = {Sub() f.Move_BossRay1(0), Sub() f.Move_BossRay2(0), Sub() f.Move_BossRay3(0),
                                     Sub() f.Move_BossRay4(0), Sub() f.Move_BossRay5(0), Sub() f.Move_BossRay6(0)}
            For n = 0 To 5
                For Each live In {-1, 0}
                    Bee(20, 200, 100)
                    Bee1(20).BonBon = 0
                    rays(n)(7).Active = live
                    rays(n)(7).AddCnt = 0
                    rays(n)(7).X = 220
                    rays(n)(7).Y = 120
                    moves(n)()
                    Assert.True(Bee1(20).BonBon = -live, "set " & (n + 1) & ", Active " & live)
                    rays(n)(7).Active = 0
                    rays(n)(7).X = -500
                Next
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BossRaySetsArmARayACallForThirtyCallsAndRestUntilTheHundredth()
        Dim f = Open()
        Try
            Boss1.X = 280
            Boss1.Y = 0
            f.Put_BossRaySet1()
            For t = 1 To 99
                f.PutBossRay1()
            Next
            Assert.Equal(0, BossRay1(0).Active)
            Assert.All(BossRay1.Skip(1), Sub(r) Assert.Equal(-1, r.Active))
            Assert.Equal({495, 152}, {BossRay1(1).X, BossRay1(1).Y})
            Assert.Equal(-1, BossRaySet1.Active)
            f.PutBossRay1()
            Assert.Equal({0, 0}, {Boss1.RaySetCount1, BossRaySet1.Active})

            ' Every set leaves by the left edge; sets 2 and 3 also by the top or bottom at X 304
            ' or less.
            BossRay1(5).X = -10
            BossRay1(5).DR2 = 0
            f.Move_BossRay1(0)
            Assert.Equal(0, BossRay1(5).Active)
            For Each rays In {BossRay1, BossRay2}
                rays(6).Active = -1
                rays(6).X = 300
                rays(6).Y = 350
                rays(6).AddCnt = 11
                rays(6).DR2 = CSng(Math.PI / 2)
            Next
            BossRaySet2.X = 1000
            f.Move_BossRay1(0)
            f.Move_BossRay2(0)
            Assert.Equal({-1, 0}, {BossRay1(6).Active, BossRay2(6).Active})
        Finally
            f.Close()
        End Try
    End Sub

End Class
