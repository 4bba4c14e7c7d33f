' Drives the menus and the second stage of a timer-driven shooter on Form1. Each stage menu item
' resets the player and game through InitFlyer and InitGame, enables one of the five stage timers
' while disabling the other four, and restarts looping background music when Bgm_On is 1. The
' option items only set shared flags. Each tmrMain2 tick draws and scrolls the background, moves
' the player, its rays and every bullet, then uses the StageTick counter to spawn bee waves and
' run the boss. The boss picks attack patterns from its own BossShot counter; SetBoss1_Val1 places
' one pattern's bullets and ShotBoss1_Val1 moves them and tests them against the player.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Threading.Thread

#End Region

Partial Class Form1
    Inherits System.Windows.Forms.Form

    '［背景関連］





    Sub SetBoss1_Val1()


        ' Boss_Val1_St counts calls. Bullets are placed only when it reaches 10, 20, 30, 40 or 50,
        ' each time with a different even slot index for PutBoss1_Val1, and the count wraps to 0
        ' at 100. So every 100 calls yield five placements and then 50 quiet calls. tmrMain2_Tick
        ' calls this only while Boss1.BossShot is 800 to 1000, a window of about 201 calls, so
        ' roughly two bursts fit, depending on where the count stood when the window opened.
        Boss1.Boss_Val1_St = Boss1.Boss_Val1_St + 1

        If Boss1.Boss_Val1_St = 10 Then
            PutBoss1_Val1(0)

        End If
        If Boss1.Boss_Val1_St = 20 Then
            PutBoss1_Val1(2)

        End If
        If Boss1.Boss_Val1_St = 30 Then
            PutBoss1_Val1(4)

        End If
        If Boss1.Boss_Val1_St = 40 Then
            PutBoss1_Val1(6)
        End If
        If Boss1.Boss_Val1_St = 50 Then
            PutBoss1_Val1(8)

        End If




        If Boss1.Boss_Val1_St >= 100 Then
            Boss1.Boss_Val1_St = 0
        End If


    End Sub
    ''' <summary>
    ''' Advances the ten Boss1_Val1 bullets by their Xinc and Yinc, drops those that leave the 640
    ''' by 360 field, and takes one life for each bullet overlapping the player. Because v is ByRef
    ''' and serves as the loop variable, the caller's variable is left at 10; tmrMain2_Tick passes
    ''' g, so g holds 10 when the next Shot routine receives it.
    ''' </summary>
    Sub ShotBoss1_Val1(ByRef v)

        For v = 0 To 9

            If Boss1_Val1(v).Active Then
                Boss1_Val1(v).X = Boss1_Val1(v).X + Boss1_Val1(v).Xinc
                Boss1_Val1(v).Y = Boss1_Val1(v).Y + Boss1_Val1(v).Yinc
            End If

            ' The added 16 means a bullet is dropped only once its whole 16-pixel box has passed
            ' the left or top edge, but as soon as its corner passes 640 or 360.
            If Boss1_Val1(v).X + 16 < 0 Or Boss1_Val1(v).X > 640 Then
                Boss1_Val1(v).Active = 0

            ElseIf Boss1_Val1(v).Y + 16 < 0 Or Boss1_Val1(v).Y > 360 Then
                Boss1_Val1(v).Active = 0

            End If

            ' Bullets at or above the top edge, with Y of 0 or less, never hit.
            If Boss1_Val1(v).Y > 0 Then

                ' In VB, = binds tighter than Or, so this reads Flyer.Active Or (Flyer.BonBon =
                ' 0).
                If (Flyer.Active Or Flyer.BonBon = 0) Then

                    ' The hit box is an offset window: the bullet's X and Y must each be 4 to 30
                    ' pixels greater than the flyer's. With the flyer at (100, 200), a bullet at
                    ' (110, 225) gives offsets 10 and 25 and hits; one at (102, 225) has an X
                    ' offset of 2 and misses.
                    If (4 <= Boss1_Val1(v).X - Flyer.X And Boss1_Val1(v).X - Flyer.X <= 30) Then
                        If (4 <= Boss1_Val1(v).Y - Flyer.Y And Boss1_Val1(v).Y - Flyer.Y <= 30) Then


                            ' BonBonFly runs before the life is lowered, and the life box is
                            ' refreshed straight from Flyer.Life.
                            Call BonBonFly()
                            Flyer.Life = Flyer.Life - 1
                            txtLife.Text = CStr(Flyer.Life)
                        End If
                    End If

                End If

            End If

        Next v


    End Sub

    Private Sub picGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
   
    Private Sub picFlyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlay.Click

    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click

    End Sub

    ''' <summary>
    ''' Starts stage one. Player and game state are reset before the timer is enabled, so its first
    ''' tick sees fresh state.
    ''' </summary>
    Private Sub mnu1st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1st.Click

        Call InitFlyer()
        Call InitGame()

        ' Each stage handler enables only its own timer and disables the other four, so two stage
        ' loops never tick together.
        tmrMain1.Enabled = True
        tmrMain2.Enabled = False
        tmrMain3.Enabled = False
        tmrMain4.Enabled = False
        tmrMain5.Enabled = False
        ' Stopping first ends the previous stage's looping track even when Bgm_On is 0 and nothing
        ' new is played.
        My.Computer.Audio.Stop()

        If Bgm_On = 1 Then

            ' BackgroundLoop plays the file asynchronously and repeats it until Audio.Stop. The
            ' relative path is resolved against the process's current directory.
            My.Computer.Audio.Play("sound/bgm01.wav", Microsoft.VisualBasic.AudioPlayMode.BackgroundLoop)

        End If


    End Sub

    ''' <summary>
    ''' Every stage timer is turned off and the audio stopped before Close, so no stage tick keeps
    ''' running while the form closes.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        tmrMain1.Enabled = False
        tmrMain2.Enabled = False
        tmrMain3.Enabled = False
        tmrMain4.Enabled = False
        tmrMain5.Enabled = False
        My.Computer.Audio.Stop()

        Me.Close()

    End Sub

    ' The option menus set the flags that DisplayImage and the GAME START items read.
    Private Sub YokoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YokoToolStripMenuItem.Click
        Tate_On = 0
    End Sub

    Private Sub TateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TateToolStripMenuItem.Click
        Tate_On = 1
    End Sub

    Private Sub TwoPointOneDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TwoPointOneDToolStripMenuItem.Click
        P_2_1_ds = 1
    End Sub

    Private Sub TwoDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TwoDToolStripMenuItem.Click
        P_2_1_ds = 0
    End Sub

    Private Sub LockOnONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockOnONToolStripMenuItem.Click
        Lock_On = 1
    End Sub

    Private Sub LockOnOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockOnOFFToolStripMenuItem.Click
        Lock_On = 0
    End Sub

    Private Sub SCOREONToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCOREONToolStripMenuItem.Click
        Score_On = 1
    End Sub

    Private Sub SCOREOFFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCOREOFFToolStripMenuItem.Click
        Score_On = 0
    End Sub

    Private Sub BGMOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGMOnToolStripMenuItem.Click
        Bgm_On = 1
    End Sub

    Private Sub BGMOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGMOffToolStripMenuItem.Click
        Bgm_On = 0
    End Sub

    Private Sub AboutBox1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBox1ToolStripMenuItem.Click

        ' Show opens the dialog modelessly, so the running stage timer keeps ticking behind it;
        ' the graphic and dot items below do the same.
        Dialog1.Show()

    End Sub

    Private Sub picGame_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGame.Click

    End Sub

    Private Sub picTitle0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTitle0.Click

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picBee1t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBee1t.Click

    End Sub
    Private Sub picBee2t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBee2t.Click

    End Sub

    Private Sub ToolStripSeparator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSeparator1.Click

    End Sub

    Private Sub GRAPHICToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRAPHICToolStripMenuItem.Click

        Dialog2.Show()

    End Sub

    Private Sub DOTEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOTEToolStripMenuItem.Click

        Dialog3.Show()

    End Sub

    Private Sub MainMenu1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub

    Private Sub picBoss1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBoss1.Click

    End Sub

    ''' <summary>
    ''' Same reset, timer and music steps as mnu1st, but enables tmrMain2, whose Tick runs
    ''' tmrMain2_Tick, and plays the stage-two track.
    ''' </summary>
    Private Sub mnu2st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2st.Click

        Call InitFlyer()
        Call InitGame()

        tmrMain1.Enabled = False
        tmrMain2.Enabled = True
        tmrMain3.Enabled = False
        tmrMain4.Enabled = False
        tmrMain5.Enabled = False
        My.Computer.Audio.Stop()

        If Bgm_On = 1 Then
            My.Computer.Audio.Play("sound/bgm02.wav", Microsoft.VisualBasic.AudioPlayMode.BackgroundLoop)
        End If


    End Sub

    ''' <summary>
    ''' One frame of stage two. The background is drawn first, then the player, its rays and shots,
    ''' enemy bullets and boss rays are moved. Only then does StageTick advance and drive spawning,
    ''' so a bee placed this tick is first moved by MoveBee1 near the end of the same tick.
    ''' </summary>
    Private Sub tmrMain2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain2.Tick
        ' v, f and g are never assigned here. v is always passed wrapped in parentheses, which
        ' hands the callee a temporary copy, so v itself stays 0; g is passed bare and comes back
        ' from ShotBoss1_Val1 as 10.
        Dim v As Integer
        Dim f As Integer
        Dim g As Integer


        '背景パターン描画
        Back_No = 2
        Call DisplayImage()

        '背景スクロール
        back1.Move(2)

        '自機の移動
        myjiki1.Move()


        ' Each of the six player rays gets a placement pair and then a Move. Odd rays pass 1 and
        ' even rays pass -1 as Move's fourth argument, with the same 1080 and 30 for all six.
        Call Put_FRaySet1()

        Call PutFlyerRay1()

        myjikiray1.Move(FlyerRaySet1_X, 1080, 30, 1, 1)

        Call PutFlyerRay2()


        Call Put_FRaySet2()


        myjikiray2.Move(FlyerRaySet2_X, 1080, 30, -1, 1)

        Call PutFlyerRay3()

        Call Put_FRaySet3()


        myjikiray3.Move(FlyerRaySet3_X, 1080, 30, 1, 1)

        Call PutFlyerRay4()

        Call Put_FRaySet4()


        myjikiray4.Move(FlyerRaySet4_X, 1080, 30, -1, 1)

        Call PutFlyerRay5()

        Call Put_FRaySet5()


        myjikiray5.Move(FlyerRaySet5_X, 1080, 30, 1, 1)

        Call PutFlyerRay6()

        Call Put_FRaySet6()


        myjikiray6.Move(FlyerRaySet6_X, 1080, 30, -1, 1)

        Call SetFlyerShot1()

        Call MoveFlyerShot1()

        Call ShotBee1((v))

        Call ShotBoss1_Val1(g)

        Call ShotBoss1_Val3(g)
        Call ShotBoss1_Val3_1(g)
        Call ShotBoss1_Val3_2(g)

        Call ShotBoss1_Val5(g)
        Call ShotBoss1_Val5_1(g)
        Call ShotBoss1_Val5_2(g)


        Call ShotBoss1_Val7(g)

        Call MoveBoss1Val36_1_1_1()
        Call MoveBoss1Val36_1_2_1()


        Call Move_BossRay1(f)

        Call Move_BossRay2(f)
        Call Move_BossRay3(f)
        Call Move_BossRay4(f)
        Call Move_BossRay5(f)
        Call Move_BossRay6(f)

        Call PutBoss1_Bon(f)


        ' StageTick is the stage clock, advancing one per tick; every spawn window and boss phase
        ' below is keyed to it.
        StageTick += 1


        ' Spawn windows are inclusive at both ends and overlap: at tick 500, for example, bees 0,
        ' 1, 3 and 4 are all placed. Each PutBee1 is followed by PutBeeBal1 with a copy of v.
        If StageTick >= 300 And StageTick <= 500 Then

            Call PutBee1(0)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 500 And StageTick <= 600 Then

            Call PutBee1(1)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 500 And StageTick <= 800 Then

            Call PutBee1(3)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 500 And StageTick <= 800 Then

            Call PutBee1(4)
            Call PutBeeBal1((v))

        End If

        ' Bees 9 to 15 are each placed once, 10 ticks apart, in two passes. Tick 400 places bee 9,
        ' tick 410 bee 10, and so on to tick 460 for bee 15; the pass repeats from 600 to 660.
        If StageTick = 400 Or StageTick = 600 Then

            Call PutBee1(9)
            Call PutBeeBal1((v))

        End If

        If StageTick = 410 Or StageTick = 610 Then

            Call PutBee1(10)
            Call PutBeeBal1((v))

        End If

        If StageTick = 420 Or StageTick = 620 Then

            Call PutBee1(11)
            Call PutBeeBal1((v))

        End If

        If StageTick = 430 Or StageTick = 630 Then

            Call PutBee1(12)
            Call PutBeeBal1((v))

        End If

        If StageTick = 440 Or StageTick = 640 Then

            Call PutBee1(13)
            Call PutBeeBal1((v))

        End If

        If StageTick = 450 Or StageTick = 650 Then

            Call PutBee1(14)
            Call PutBeeBal1((v))

        End If

        If StageTick = 460 Or StageTick = 660 Then

            Call PutBee1(15)
            Call PutBeeBal1((v))

        End If


        If StageTick >= 600 And StageTick <= 700 Then

            Call PutBee1(2)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 700 And StageTick <= 900 Then
            Call PutBee1(0)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 900 And StageTick <= 1200 Then

            Call PutBee1(1)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 900 And StageTick <= 1200 Then

            Call PutBee1(2)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 900 And StageTick <= 1100 Then

            Call PutBee1(3)
            Call PutBeeBal1((v))

        End If

        If StageTick >= 900 And StageTick <= 1100 Then

            Call PutBee1(4)
            Call PutBeeBal1((v))

        End If



        '****ボスの動き
        If StageTick >= 1220 And StageTick <= 3100 Then
            ' From tick 1220 to 3100 the boss moves every tick, but it attacks only once
            ' Boss1.BossLife has dropped to 2390 or less.
            Call MoveBoss1()

            If Boss1.BossLife <= 2390 Then

                ' The ray group is tested before BossShot is incremented, so it sees last tick's
                ' count; rays are placed while that count is 100 to 1200.
                If Boss1.BossShot >= 100 And Boss1.BossShot <= 1200 Then
                    Call PutBossRay1()


                    Call Put_BossRaySet1()

                    Call PutBossRay2()


                    Call Put_BossRaySet2()


                    Call PutBossRay3()


                    Call Put_BossRaySet3()


                    Call PutBossRay4()


                    Call Put_BossRaySet4()


                    Call PutBossRay5()


                    Call Put_BossRaySet5()


                    Call PutBossRay6()

                    Call Put_BossRaySet6()


                End If

                ' BossShot is the attack clock. Adjacent windows share their end values, so at
                ' 200, 400, 600, 800 and 1000 two patterns are set on the same tick. Val36 runs
                ' from 300 to 1200 on top of them, and from 1201 to 1299 no pattern is set.
                Boss1.BossShot = Boss1.BossShot + 1

                If Boss1.BossShot >= 0 And Boss1.BossShot <= 200 Then
                    Call SetBoss1_Val3()
                End If

                If Boss1.BossShot >= 200 And Boss1.BossShot <= 400 Then
                    Call SetBoss1_Val3_1()
                    Call SetBoss1_Val3_2()
                End If

                If Boss1.BossShot >= 400 And Boss1.BossShot <= 600 Then
                    Call SetBoss1_Val5()
                End If


                If Boss1.BossShot >= 600 And Boss1.BossShot <= 800 Then
                    Call SetBoss1_Val5_1()
                    Call SetBoss1_Val5_2()
                End If

                If Boss1.BossShot >= 800 And Boss1.BossShot <= 1000 Then
                    Call SetBoss1_Val1()
                End If

                If Boss1.BossShot >= 1000 And Boss1.BossShot <= 1200 Then
                    Call SetBoss1_Val7()
                End If

                If Boss1.BossShot >= 300 And Boss1.BossShot <= 1200 Then
                    Call SetBoss1Val36_1_1_1()
                    Call SetBoss1Val36_1_2_1()
                End If

                ' At 1300 the count returns to 0, and the next tick raises it to 1, so each attack
                ' cycle is 1300 ticks long.
                If Boss1.BossShot >= 1300 Then
                    Boss1.BossShot = 0
                End If

            End If

            '****ボスの敵を消滅させる
            If Boss1.BossLife <= 0 Then

                ' A defeated boss is switched off and parked off-screen at (700, 1000) with BonBon
                ' -1. This check repeats every tick while StageTick is at most 3100.
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 700
                Boss1.Y = 1000

            End If

        End If


        '****ボスの敵が消えて消滅
        If StageTick >= 3101 Then

            Boss1.Y = Boss1.Y

            ' After tick 3100 the boss leaves by sliding 10 pixels left per tick, whether or not
            ' it was defeated.
            Boss1.X = Boss1.X - 10


            '****消える
            If Boss1.X <= -520 Then
                ' Once X reaches -520 or less, the boss is switched off and parked at (1000,
                ' 1000).
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 1000
                Boss1.Y = 1000
            End If


        End If

        ' At tick 3201 the player and game are reset and StageTick returns to 0, so the schedule
        ' above starts over from its first spawn.
        If StageTick >= 3201 Then
            Call InitFlyer()

            Call InitGame()

            StageTick = 0

        End If


        ' Every bee slot used by the schedule is moved each tick, whether or not it has been
        ' placed yet. The second argument is shared by groups of slots: 0, 3 and 4 use 0, and 9 to
        ' 15 use 8.
        Call MoveBee1(0, 0)


        Call MoveBee1(1, 1)

        Call MoveBee1(2, 2)

        Call MoveBee1(3, 0)


        Call MoveBee1(4, 0)

        Call MoveBee1(9, 8)

        Call MoveBee1(10, 8)

        Call MoveBee1(11, 8)

        Call MoveBee1(12, 8)

        Call MoveBee1(13, 8)

        Call MoveBee1(14, 8)

        Call MoveBee1(15, 8)


        ' Coins are handled for the same twelve bee slots that MoveBee1 covers, then for the boss.
        Call Bee1_Coin1_1(0)
        Call Bee1_Coin1_1(1)
        Call Bee1_Coin1_1(2)
        Call Bee1_Coin1_1(3)
        Call Bee1_Coin1_1(4)
        Call Bee1_Coin1_1(9)
        Call Bee1_Coin1_1(10)
        Call Bee1_Coin1_1(11)
        Call Bee1_Coin1_1(12)
        Call Bee1_Coin1_1(13)
        Call Bee1_Coin1_1(14)
        Call Bee1_Coin1_1(15)

        Call Boss1_Coin1_1()


        If Flyer.Life <= 0 Then

        End If


    End Sub

    Private Sub picTray1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTray1_4.Click

    End Sub

    Private Sub picTitle3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Stages three to five repeat the reset, single-timer and music steps, each with its own timer
    ''' and track.
    ''' </summary>
    Private Sub mnu3st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu3st.Click
        Call InitFlyer()


        Call InitGame()

        tmrMain1.Enabled = False
        tmrMain2.Enabled = False
        tmrMain3.Enabled = True
        tmrMain4.Enabled = False
        tmrMain5.Enabled = False
        My.Computer.Audio.Stop()

        If Bgm_On = 1 Then
            My.Computer.Audio.Play("sound/bgm03.wav", Microsoft.VisualBasic.AudioPlayMode.BackgroundLoop)
        End If

    End Sub

    Private Sub mnu4st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu4st.Click
        Call InitFlyer()

        Call InitGame()

        tmrMain1.Enabled = False
        tmrMain2.Enabled = False
        tmrMain3.Enabled = False
        tmrMain4.Enabled = True
        tmrMain5.Enabled = False
        My.Computer.Audio.Stop()

        If Bgm_On = 1 Then
            My.Computer.Audio.Play("sound/bgm04.wav", Microsoft.VisualBasic.AudioPlayMode.BackgroundLoop)
        End If
    End Sub

    Private Sub mnu5st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu5st.Click
        Call InitFlyer()

        Call InitGame()

        tmrMain1.Enabled = False
        tmrMain2.Enabled = False
        tmrMain3.Enabled = False
        tmrMain4.Enabled = False
        tmrMain5.Enabled = True
        My.Computer.Audio.Stop()

        If Bgm_On = 1 Then
            My.Computer.Audio.Play("sound/bgm05.wav", Microsoft.VisualBasic.AudioPlayMode.BackgroundLoop)
        End If
    End Sub

End Class
