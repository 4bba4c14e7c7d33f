Imports System.Windows.Forms

''' <summary>
''' One test for each job in shared/JOBS.md, run through Form1 as the program joins it.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_TheWindowOpensWithEverySpriteAndStageOneRunning()
        Dim f As New Form1
        f.Show()
        Try
            Assert.Equal("LAYER RAY SF SHOOTING GAME VB2017", f.Text)
            Assert.Equal({"FILE", "SCREEN", "2.1D", "LOCK", "SCORE", "BGM", "HELP"},
                         f.MainMenu1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            For Each p In f.Controls.OfType(Of PictureBox)()
                Assert.NotNull(p.Image)
            Next
            Assert.True(f.tmrMain1.Enabled)
            Assert.False(f.tmrMain2.Enabled Or f.tmrMain3.Enabled Or f.tmrMain4.Enabled Or f.tmrMain5.Enabled)
            Assert.Equal("0", f.txtScore.Text)
            Assert.Equal("10", f.txtHiscore.Text)
            Assert.Equal("100", f.txtLife.Text)

            ' Title frames for ticks 0 to 200, then play over the stage's background.
            f.tmrMain1.Enabled = False
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picTitle0), Pixel(f, 635, 355))
            Timer_Renamed = 200
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picTitle3), Pixel(f, 635, 355))
            Tick(f.tmrMain1)
            Assert.Equal(Colour(f.picBack0), Pixel(f, 635, 355))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job02_EachGameStartResetsAndRunsItsOwnStage()
        Dim f = Open()
        Try
            Dim items = {f.mnu1st, f.mnu2st, f.ToolStripMenuItem3, f.ToolStripMenuItem4, f.ToolStripMenuItem5}
            Dim timers = {f.tmrMain1, f.tmrMain2, f.tmrMain3, f.tmrMain4, f.tmrMain5}
            Dim backs = {f.picBack0, f.picBack1, f.picBack2, f.picBack3, f.picBack4}
            Dim bosses = {f.picBoss1, f.picBoss2, f.picBoss3, f.picBoss4, f.picBoss5}
            ' The escorts' orbit in degrees a tick for Back_No 2 to 5; stage 1 holds them still.
            Dim orbit = {0, 6, 4, 10, 6}
            For n = 0 To 4
                Flyer.X = 300
                Flyer.Score = 7
                Timer_Renamed = 900
                items(n).PerformClick()
                Assert.Equal(100, Flyer.X)
                Assert.Equal(0, Flyer.Score)
                Assert.Equal(0, Timer_Renamed)
                For m = 0 To 4
                    Assert.Equal(m = n, timers(m).Enabled)
                Next
                timers(n).Enabled = False

                Timer_Renamed = 300
                Boss1.X = 200
                Boss1.Y = 0
                Tick(timers(n), 2)
                Assert.Equal(n + 1, f.Back_No)
                Assert.Equal(Colour(backs(n)), Pixel(f, 635, 355))
                Assert.Equal(Colour(bosses(n)), Pixel(f, 500, 270))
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
            Tick(f.tmrMain1, 2)
            Assert.Equal(116, Flyer.X)
            Release(f, Keys.Right)
            Press(f, Keys.Down)
            Tick(f.tmrMain1)
            Release(f, Keys.Down)
            Tick(f.tmrMain1, 2)
            Assert.Equal(116, Flyer.X)
            Assert.Equal(163, Flyer.Y)
            Assert.Equal(116 - 30, Flyer_op(0).X)
            Assert.Equal(163 - 60, Flyer_op(0).Y)

            ' Under Tate the screen is turned, and Up moves the craft right.
            f.TateToolStripMenuItem.PerformClick()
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
                Bee1(b).Y = (b - 20) * 36
            Next
            Tick(f.tmrMain1, 100)
            Dim hit = Enumerable.Range(20, 10).Count(Function(b) Bee1(b).BonBon <> 0 Or Bee1(b).Active = 0)
            Assert.True(hit > 0)
            Assert.Equal(1 + hit, Flyer.Score)
            Assert.Equal(CStr(1 + hit), f.txtScore.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Job07_ScreenYokoAndTateSizeTheWindowAndTurnTheFrame()
        Dim f = Open()
        Try
            f.TateToolStripMenuItem.PerformClick()
            Tick(f.tmrMain1)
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
            Timer_Renamed = 300
            f.DToolStripMenuItem.PerformClick()
            f.myjiki1.Scy_ct_1_1 = 10
            Tick(f.tmrMain1)
            Assert.Equal(0, f.P_2_1_ds)
            Assert.Equal(Colour(f.picBack0), Pixel(f, 125, 150))
            f.ToolStripMenuItem13.PerformClick()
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
            Timer_Renamed = 300
            Bee1(20).Active = -1
            Bee1(20).X = 300
            Bee1(20).Y = 60
            f.LockOnONToolStripMenuItem.PerformClick()
            Tick(f.tmrMain1)
            Assert.Equal(0, f.Lock_On)
            Assert.Equal(0, YellowPixels(f))
            f.ToolStripMenuItem15.PerformClick()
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
            Timer_Renamed = 200
            Tick(f.tmrMain1, 2)
            Assert.False(f.txtScore.Visible)
            f.ToolStripMenuItem17.PerformClick()
            Timer_Renamed = 200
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
            f.ToolStripMenuItem3.PerformClick()
            f.ToolStripMenuItem19.PerformClick()
            Assert.Equal(1, f.Bgm_On)
            ' The stage's music is read from the program's folder, where Form1_Load went.
            f.ToolStripMenuItem3.PerformClick()
            Assert.True(IO.File.Exists("sound/bgm03.wav"))
            f.tmrMain3.Enabled = False
        Finally
            f.Close()
        End Try
    End Sub

End Class
