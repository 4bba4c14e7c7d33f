''' <summary>
''' One test for each job in shared/JOBS.md, run through Form1 as the program joins it.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_TheWindowOpensWithEverySpriteAndStageOneRunning()
        ' The form is built and shown here rather than through Open, so tmrMain1 is still running
        ' when its Enabled flag is checked below.
        Dim f As New Form1
        f.Show()
        Try
            Assert.Equal("LAYER RAY SF SHOOTING GAME VB2017", f.Text)
            Assert.Equal({"FILE", "SCREEN", "2.1D", "LOCK", "SCORE", "BGM", "HELP"},
                         f.MainMenu1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            For Each p In f.Controls.OfType(Of PictureBox)()
                Assert.NotNull(p.Image)
            Next
            ' Only stage one's timer runs after load. The other four stay off until their menu
            ' item is clicked.
            Assert.True(f.tmrMain1.Enabled)
            Assert.False(f.tmrMain2.Enabled Or f.tmrMain3.Enabled Or f.tmrMain4.Enabled Or f.tmrMain5.Enabled)
            Assert.Equal("0", f.txtScore.Text)
            Assert.Equal("10", f.txtHiscore.Text)
            Assert.Equal("100", f.txtLife.Text)

            ' Title frames for ticks 0 to 200, then play over the stage's background.
            f.tmrMain1.Enabled = False
            ' (635, 355) lies in the bottom-right corner of the 640 by 360 frame, where the
            ' full-frame title or background picture shows through.
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picTitle0), Pixel(f, 635, 355))
            ' Setting the count to 200 makes the next tick the last title frame. The tick after
            ' that draws the first play frame.
            StageTick = 200
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picTitle3), Pixel(f, 635, 355))
            ' Keeps the tick-201 frame so its disposal can be checked once the next tick replaces
            ' it. A disposed Bitmap throws ArgumentException when its Width is read.
            Dim shown = f.picGame.Image
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picBack0), Pixel(f, 635, 355))
            ' The frame replaced is released.
            Assert.Throws(Of ArgumentException)(Function() shown.Width)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job02_EachGameStartResetsAndRunsItsOwnStage()
        Dim f = Open()
        Try
            Dim items = {f.mnu1st, f.mnu2st, f.mnu3st, f.mnu4st, f.mnu5st}
            Dim timers = {f.tmrMain1, f.tmrMain2, f.tmrMain3, f.tmrMain4, f.tmrMain5}
            Dim backs = {f.picBack0, f.picBack1, f.picBack2, f.picBack3, f.picBack4}
            Dim bosses = {f.picBoss1, f.picBoss2, f.picBoss3, f.picBoss4, f.picBoss5}
            ' The escorts' orbit in degrees a tick for Back_No 2 to 5; stage 1 holds them still.
            Dim orbit = {0, 6, 4, 10, 6}
            ' Each pass dirties the craft, the score and the tick count first, so the reset done
            ' by the menu click is visible.
            For n = 0 To 4
                Flyer.X = 300
                Flyer.Score = 7
                StageTick = 900
                items(n).PerformClick()
                Assert.Equal(100, Flyer.X)
                Assert.Equal(0, Flyer.Score)
                Assert.Equal(0, StageTick)
                For m = 0 To 4
                    ' m = n is True only for the clicked stage, so exactly one stage timer may be
                    ' running.
                    Assert.Equal(m = n, timers(m).Enabled)
                Next
                ' Stopped so that only the two manual ticks below move the game.
                timers(n).Enabled = False

                ' Tick 300 is past the title frames. The boss is placed so that its picture covers
                ' (500, 270).
                StageTick = 300
                Boss1.X = 200
                Boss1.Y = 0
                Tick(timers(n), 2)
                Assert.Equal(n + 1, f.Back_No)
                Assert.Equal(Colour(backs(n)), Pixel(f, 635, 355))
                Assert.Equal(Colour(bosses(n)), Pixel(f, 500, 270))
                ' The escort sits 30 left of X 100 and orbits 12 wide at the stage's degrees a
                ' tick times 301. For n = 1, 6 times 301 is 1806 degrees, which is 6 degrees,
                ' giving 70 + CInt(11.93) = 82. For n = 2, 1204 degrees is 124 degrees, giving 70
                ' - 7 = 63.
                Assert.Equal(If(n = 0, 70, 70 + CInt(12 * Math.Cos(orbit(n) * 301 * Math.PI / 180))), Flyer_op(0).X)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job03_ArrowsMoveTheCraftWhileHeldAndTheEscortsFollow()
        Dim f = Open()
        Try
            Press(f, Keys.Right)
            ' Two ticks with Right held take X from 100 to 116, so the craft moves 8 pixels a
            ' tick.
            Tick(f.tmrMain1, 2)
            Assert.Equal(116, Flyer.X)
            Release(f, Keys.Right)
            Press(f, Keys.Down)
            Tick(f.tmrMain1)
            Release(f, Keys.Down)
            ' Two ticks with nothing held show that releasing a key stops the motion.
            Tick(f.tmrMain1, 2)
            Assert.Equal(116, Flyer.X)
            Assert.Equal(163, Flyer.Y)
            Assert.Equal(116 - 30, Flyer_op(0).X)
            Assert.Equal(163 - 60, Flyer_op(0).Y)

            ' Under Tate the screen is turned, and Up moves the craft right.
            f.TateToolStripMenuItem.PerformClick()
            ' One tick of Up under Tate moves X from 116 to 124, the same 8 pixels, while Y stays
            ' put.
            Press(f, Keys.Up)
            Tick(f.tmrMain1)
            Release(f, Keys.Up)
            Tick(f.tmrMain1)
            Assert.Equal(124, Flyer.X)
            Assert.Equal(163, Flyer.Y)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job04_FireKeysSetTheirFlagsAndShotsAndRaysExplodeBeesForAPoint()
        Dim f = Open()
        Try
            ' All three keys drive the same flag, which is 1 while any of them is held.
            For Each k In {Keys.B, Keys.Z, Keys.Space}
                Press(f, k)
                Assert.Equal(1, f.myjikishot1_On)
                Release(f, k)
                Assert.Equal(0, f.myjikishot1_On)
            Next
            Press(f, Keys.X)
            Press(f, Keys.C)
            Assert.Equal({1, 1}, {M6, M7})
            Release(f, Keys.X)
            Release(f, Keys.C)
            Assert.Equal({0, 0}, {M6, M7})

            ' A bee in front of the craft is shot.
            Bee1(0).Active = -1
            ' With Xinc at 0 the bee stays at (300, 160), in line with the craft, and 15 ticks
            ' give a shot time to reach it.
            Bee1(0).X = 300
            Bee1(0).Y = 160
            Bee1(0).Xinc = 0
            Tick(f.tmrMain1, 15)
            Assert.Equal(1, Bee1(0).BonBon)
            Assert.Equal("1", f.txtScore.Text)

            ' Shots leave bees 9 to 29 alone right of X 160, so only the rays reach this column.
            For b = 20 To 29
                Bee1(b).Active = -1
                Bee1(b).X = 400
                ' Rows at Y 0, 36 and so on up to 324 fill a column down the 360-high frame at X
                ' 400.
                Bee1(b).Y = (b - 20) * 36
            Next
            Tick(f.tmrMain1, 100)
            ' A bee counts as hit if it is exploding or already gone.
            Dim hit = Enumerable.Range(20, 10).Count(Function(b) Bee1(b).BonBon <> 0 Or Bee1(b).Active = 0)
            Assert.True(hit > 0)
            ' Each hit is worth one point, added to bee 0's point, and the score box shows the
            ' same sum.
            Assert.Equal(1 + hit, Flyer.Score)
            Assert.Equal(CStr(1 + hit), f.txtScore.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job05_BeesEnterMoveFireAndCostALifeOnTouch()
        Dim f = Open()
        Try
            ' Bee 0's wave opens at tick 300: it enters at the right edge, moves left and fires.
            StageTick = 299
            Tick(f.tmrMain1)
            Assert.Equal(-1, Bee1(0).Active)
            ' In the tick it enters, bee 0 starts at 640 and already moves Xinc to the left. The
            ' next tick moves it Xinc again.
            Assert.Equal(640 - Bee1(0).Xinc, Bee1(0).X)
            Assert.Equal(-1, BeeVal1(0).Active)
            Tick(f.tmrMain1)
            Assert.Equal(640 - 2 * Bee1(0).Xinc, Bee1(0).X)

            ' Bee 2 is drawn where it is.
            Bee1(2).Active = -1
            Bee1(2).X = 400
            Bee1(2).Y = 240
            Tick(f.tmrMain1)
            ' (430, 270) is 30 pixels inside bee 2's sprite on both axes.
            Assert.Equal(Colour(f.picBee1), Pixel(f, 430, 270))
            ' Bee 0 exploding shows its explosion, and its sprite is not drawn over it.
            Bee1(0).X = 300
            Bee1(0).Y = 40
            Bee1(0).Xinc = 0
            Bee1(0).BonBon = 1
            Tick(f.tmrMain1)
            ' The explosion covers (310, 50), 10 pixels inside bee 0's place.
            Assert.Equal(Colour(f.picBon1), Pixel(f, 310, 50))

            ' A bee, a bee's shot and a boss bullet touching the craft each cost a life.
            f.mnu1st.PerformClick()
            f.tmrMain1.Enabled = False
            Bee1(1).Active = -1
            Bee1(1).X = Flyer.X
            Bee1(1).Y = Flyer.Y
            Tick(f.tmrMain1)
            Assert.Equal(99, Flyer.Life)
            ' Bee 1 is removed so that it cannot touch the craft again on later ticks.
            Bee1(1).Active = 0
            Bee1(1).X = -500
            BeeVal1(5).Active = -1
            ' Offsets of (30, 10) for the bee shot and (10, 10) for the boss bullet put each one
            ' over the craft.
            BeeVal1(5).X = Flyer.X + 30
            BeeVal1(5).Y = Flyer.Y + 10
            Tick(f.tmrMain1)
            Assert.Equal(98, Flyer.Life)
            ' The hit spends the shot, so it costs no more lives on the next tick.
            Tick(f.tmrMain1)
            Assert.Equal(98, Flyer.Life)
            Boss1_Val1(0).Active = -1
            Boss1_Val1(0).X = Flyer.X + 10
            Boss1_Val1(0).Y = Flyer.Y + 10
            Tick(f.tmrMain1)
            Assert.Equal(97, Flyer.Life)
            Assert.Equal("97", f.txtLife.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job06_TheBossEntersAttacksBurstsIsParkedAndTheStageStartsOver()
        Dim f = Open()
        Try
            ' From 1219, two ticks leave the boss at X 634, 6 left of the 640 it holds after a
            ' stage start.
            StageTick = 1219
            Tick(f.tmrMain1, 2)
            Assert.Equal(634, Boss1.X)

            ' Ten hits take its life to 2390, and the attacks begin.
            Boss1.BossLife = 2390
            Tick(f.tmrMain1, 10)
            ' BossShot reaches 10 after the ten ticks, and by then segment 10 of both boss ray
            ' streams is flying.
            Assert.Equal(10, Boss1.BossShot)
            Assert.Equal(-1, BossRay1(10).Active)
            Assert.Equal(-1, BossRay2(10).Active)
            Assert.NotEqual(0, Boss1_Val3(0).Active)
            ' Held in its place at (280, 0), as it hovers once it has entered.
            Boss1.Mt = 60
            ' From 299, one tick reaches 300, and slot 1 of both Boss1_Val36 sets is marked
            ' active.
            Boss1.BossShot = 299
            Tick(f.tmrMain1)
            Assert.Equal(1, f.Boss1_Val36_1_1_1_active(1))
            Assert.Equal(1, f.Boss1_Val36_1_2_1_active(1))
            ' With BossShot at 999 and Boss_Val7_St at 9, the next tick arms Boss1_Val7(6).
            Boss1.BossShot = 999
            Boss1.Boss_Val7_St = 9
            Tick(f.tmrMain1)
            Assert.Equal(-1, Boss1_Val7(6).Active)

            ' It bursts while its life is 20 or less, and at 0 it is parked.
            Boss1.BossLife = 20
            Tick(f.tmrMain1)
            Assert.Equal(-1, Boss1_Bon(0).Active)
            Boss1.BossLife = 0
            Tick(f.tmrMain1)
            Assert.Equal({0, 700, 1000}, {Boss1.Active, Boss1.X, Boss1.Y})

            ' From tick 3101 it slides off while the ranking shows, and at 3201 the stage starts over.
            StageTick = 3100
            ' The tick to 3101 moves the parked boss from 700 to 690.
            Tick(f.tmrMain1)
            Assert.Equal(690, Boss1.X)
            Tick(f.tmrMain1)
            Assert.True(f.lblScoreRanking.Visible)
            StageTick = 3200
            ' The tick to 3201 restarts the stage: the count goes back to 0 and the boss is reset.
            Tick(f.tmrMain1)
            Assert.Equal(0, StageTick)
            Assert.Equal({-1, 640, 2400}, {Boss1.Active, Boss1.X, Boss1.BossLife})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job07_ScreenYokoAndTateSizeTheWindowAndTurnTheFrame()
        Dim f = Open()
        Try
            f.TateToolStripMenuItem.PerformClick()
            ' The frame is rebuilt on the next tick, so each screen change is checked after one.
            Tick(f.tmrMain1)
            ' Tate gives a 360 by 640 frame in a 366 by 694 window. Yoko gives 640 by 360 in 644
            ' by 412.
            Assert.Equal(New Size(366, 694), f.Size)
            Assert.Equal(New Size(360, 640), f.picGame.Image.Size)
            f.YokoToolStripMenuItem.PerformClick()
            Tick(f.tmrMain1)
            Assert.Equal(New Size(644, 412), f.Size)
            Assert.Equal(New Size(640, 360), f.picGame.Image.Size)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job08_TwoPointOneDDrawsStretchedHalvesAndTwoDPlainSprites()
        Dim f = Open()
        Try
            ' With the craft stretched 10 up, its top half reaches above its plain place.
            StageTick = 300
            f.TwoDToolStripMenuItem.PerformClick()
            ' DisplayImage keeps this counter from tick to tick, so it is set again before each
            ' checked tick.
            f.myjiki1.Scy_ct_1_1 = 10
            Tick(f.tmrMain1)
            Assert.Equal(0, f.P_2_1_ds)
            ' Under 2D the point (125, 150) shows the background. Under 2.1D the stretched top
            ' half covers it with the craft.
            Assert.Equal(Colour(f.picBack0), Pixel(f, 125, 150))
            f.TwoPointOneDToolStripMenuItem.PerformClick()
            f.myjiki1.Scy_ct_1_1 = 10
            Tick(f.tmrMain1)
            Assert.Equal(1, f.P_2_1_ds)
            Assert.Equal(Colour(f.picFlyer), Pixel(f, 125, 150))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job09_LockOnDrawsItsLinesOnlyWhileOn()
        Dim f = Open()
        Try
            StageTick = 300
            ' Bee 20 at (300, 60) gives the lock-on a target.
            Bee1(20).Active = -1
            Bee1(20).X = 300
            Bee1(20).Y = 60
            f.LockOnOFFToolStripMenuItem.PerformClick()
            Tick(f.tmrMain1)
            Assert.Equal(0, f.Lock_On)
            Assert.Equal(0, YellowPixels(f))
            f.LockOnONToolStripMenuItem.PerformClick()
            Tick(f.tmrMain1)
            Assert.Equal(1, f.Lock_On)
            Assert.True(YellowPixels(f) > 0)
        Finally
            f.Close()
        End Try
    End Sub

    ' The lock-on lines are the only pure yellow in a frame of the placeholder art.
    Private Shared Function YellowPixels(ByVal f As Form1) As Integer
        Dim n = 0
        ' Scans the whole 640 by 360 Yoko frame.
        For x = 0 To 639
            For y = 0 To 359
                If Pixel(f, x, y).ToArgb() = Color.Yellow.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub Job10_TheScoreBoxAppearsAtTick201OnlyWhileScoreIsOn()
        Dim f = Open()
        Try
            f.SCOREOFFToolStripMenuItem.PerformClick()
            StageTick = 200
            ' Two ticks from 200 with the score switched off leave the box hidden.
            Tick(f.tmrMain1, 2)
            Assert.False(f.txtScore.Visible)
            f.SCOREONToolStripMenuItem.PerformClick()
            StageTick = 200
            ' With the score on, one tick from 200 still leaves it hidden. The second tick shows
            ' it.
            Tick(f.tmrMain1)
            Assert.False(f.txtScore.Visible)
            Tick(f.tmrMain1)
            Assert.True(f.txtScore.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job11_BgmOnAndOffDecideWhetherAStageStartPlaysItsMusic()
        Dim f = Open()
        Try
            f.BGMOffToolStripMenuItem.PerformClick()
            Assert.Equal(0, f.Bgm_On)
            ' A stage starts with the music off before the music is turned back on.
            f.mnu3st.PerformClick()
            f.BGMOnToolStripMenuItem.PerformClick()
            Assert.Equal(1, f.Bgm_On)
            ' The stage's music is read from the program's folder, where Form1_Load went.
            f.mnu3st.PerformClick()
            ' The path is relative, so it is resolved against the current folder.
            Assert.True(IO.File.Exists("sound/bgm03.wav"))
            ' The click started stage three's timer, so it is stopped here.
            f.tmrMain3.Enabled = False
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job12_AboutGraphicAndDotEOpenBesideTheGameAndCloseAgain()
        Dim f = Open()
        Try
            f.AboutBox1ToolStripMenuItem.PerformClick()
            f.GRAPHICToolStripMenuItem.PerformClick()
            f.DOTEToolStripMenuItem.PerformClick()
            ' The three dialogs are opened modelessly, and each is found among the open forms.
            Dim d1 = Opened(Of Dialog1)()
            Dim d2 = Opened(Of Dialog2)()
            Dim d3 = Opened(Of Dialog3)()
            Assert.Equal({"About Box 1", "GRAPHIC", "DOT E"}, {d1.Text, d2.Text, d3.Text})
            Assert.Equal("Project1", d1.lblTitle.Text)
            Assert.Equal("Version " & GetType(Form1).Assembly.GetName().Version.ToString(), d1.lblVersion.Text)
            ' Modeless: the game stays usable beside them.
            Assert.True(f.Visible And f.Enabled And d1.Visible And d2.Visible And d3.Visible)
            ' OK closes each dialog and disposes it.
            d1.OK_Button.PerformClick()
            d2.OK_Button.PerformClick()
            d3.OK_Button.PerformClick()
            Assert.True(d1.IsDisposed And d2.IsDisposed And d3.IsDisposed)
            ' Once the first About box is disposed, another click opens a new Dialog1, which is
            ' then closed.
            f.AboutBox1ToolStripMenuItem.PerformClick()
            Opened(Of Dialog1)().Close()
        Finally
            f.Close()
        End Try
    End Sub

    ' The one open form of exactly the type T.
    Private Shared Function Opened(Of T As Form)() As T
        ' OfType also matches subclasses, so the exact-type filter is needed. Single throws unless
        ' exactly one form matches.
        Return Application.OpenForms.OfType(Of T)().Single(Function(d) d.GetType() Is GetType(T))
    End Function

    <Fact>
    Public Sub Job13_ExitStopsEveryTimerAndClosesTheWindow()
        Dim f = Open()
        ' Starting stage two gives a running timer for Exit to stop.
        f.mnu2st.PerformClick()
        Assert.True(f.tmrMain2.Enabled)
        f.mnuExit.PerformClick()
        Assert.False(f.tmrMain1.Enabled Or f.tmrMain2.Enabled Or f.tmrMain3.Enabled Or f.tmrMain4.Enabled Or f.tmrMain5.Enabled)
        ' Exit disposes the form, so this test needs no Finally to close it.
        Assert.True(f.IsDisposed)
    End Sub

End Class
