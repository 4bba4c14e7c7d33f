' Loads the form's sprite images from disk at startup and resets the player, enemy, boss and
' projectile state held in form-level fields before the main timer starts. Form1_Load shows the
' form, switches to the program folder, fills each PictureBox from a PNG and writes the starting
' score text. It then calls InitFlyer and InitGame in that order and finally enables tmrMain1.
' InitFlyer resets the player craft, its options, its shots and its ray sets; InitGame resets the
' stage counters, the enemy pattern choice, the enemies, the boss and the boss projectile pools.
' Objects that are not in play stay in their arrays with Active = 0 and are parked at fixed
' far-off coordinates.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raises Flyer.BonBon from 0 to 1 and leaves any other value alone, so calling it again while
    ''' the flag is already set changes nothing; InitFlyer clears the flag back to 0.
    ''' </summary>
    Sub BonBonFly()

        If (Flyer.BonBon = 0) Then

            Flyer.BonBon = 1

        End If

    End Sub

    ''' <summary>
    ''' Empty handler for the form's Leave event, so nothing happens when focus leaves the form.
    ''' </summary>
    Private Sub Form1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    ''' <summary>
    ''' Startup sequence: images first, then score text, then the two Init routines, and the timer
    ''' only at the very end. Any exception before the last step leaves tmrMain1 disabled.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Showing the window before the long run of FromFile calls makes the form visible while
        ' the images are still loading.
        Me.Show()

        '***  AE   ドライブ、ディレクトリの設定

        ' The FromFile paths below are relative ("gbmp/..."), so they resolve against the current
        ' directory. This change to the program folder must come before them, or loading depends
        ' on where the process was started.
        ChDir(My.Application.Info.DirectoryPath)

        '*******************************************************************

        '***  全てのイメージを取得

        picTitle0.Image = System.Drawing.Image.FromFile("gbmp/Title0y.png")
        ' Each FromFile opens a file by relative path and throws if the file is missing or is not
        ' a valid image. Such an exception ends Form1_Load, so InitFlyer, InitGame and the timer
        ' start never run.
        picTitle1.Image = System.Drawing.Image.FromFile("gbmp/Title1y.png")
        picTitle2.Image = System.Drawing.Image.FromFile("gbmp/Title2y.png")
        picTitle3.Image = System.Drawing.Image.FromFile("gbmp/Title3y.png")

        picBack0.Image = System.Drawing.Image.FromFile("gbmp/Back1ywk1_1.png")
        picBack1.Image = System.Drawing.Image.FromFile("gbmp/Back2ywk1_1.png")
        picBack2.Image = System.Drawing.Image.FromFile("gbmp/Back3ywk1_1.png")
        picBack3.Image = System.Drawing.Image.FromFile("gbmp/Back4ywk1_1.png")
        picBack4.Image = System.Drawing.Image.FromFile("gbmp/Back5ywk1_1.png")

        ' picWork and picGame load the same PNG, but each FromFile call returns its own Image
        ' object, so the two boxes do not share one bitmap.
        picWork.Image = System.Drawing.Image.FromFile("gbmp/Back1yw1_1.png")

        picGame.Image = System.Drawing.Image.FromFile("gbmp/Back1yw1_1.png")

        picFlyer.Image = System.Drawing.Image.FromFile("gbmp/MyJet1y.png")
        picFlyer1_op1.Image = System.Drawing.Image.FromFile("gbmp/MyJet1y_op1.png")

        ' picMyRay1 and picMyRay1_0 both load MyRay1_0.png as separate Image objects; the numbered
        ' boxes _0 to _4 hold the ray frames.
        picMyRay1.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_0.png")
        picMyRay1_0.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_0.png")
        picMyRay1_1.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_1.png")
        picMyRay1_2.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_2.png")
        picMyRay1_3.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_3.png")
        picMyRay1_4.Image = System.Drawing.Image.FromFile("gbmp/MyRay1_4.png")

        picShot1.Image = System.Drawing.Image.FromFile("gbmp/MyShot1y.png")
        picSbf1.Image = System.Drawing.Image.FromFile("gbmp/Myshot1yg.png")

        picLock1_1.Image = System.Drawing.Image.FromFile("gbmp/Lock1_1.png")
        picLock1_2.Image = System.Drawing.Image.FromFile("gbmp/Lock1_2.png")
        picLock1_3.Image = System.Drawing.Image.FromFile("gbmp/Lock1_3.png")

        picCoin1_1.Image = System.Drawing.Image.FromFile("gbmp/Coin1_1.png")

        picZayBon3.Image = System.Drawing.Image.FromFile("gbmp/ZayBon3.png")

        picBon1.Image = System.Drawing.Image.FromFile("gbmp/ZBon1.png")
        picBon2.Image = System.Drawing.Image.FromFile("gbmp/ZBon2.png")
        picBon3.Image = System.Drawing.Image.FromFile("gbmp/ZBon3.png")
        picBon4.Image = System.Drawing.Image.FromFile("gbmp/ZBon4.png")
        picBon5.Image = System.Drawing.Image.FromFile("gbmp/ZBon5.png")
        picBon6.Image = System.Drawing.Image.FromFile("gbmp/ZBon6.png")
        picBon7.Image = System.Drawing.Image.FromFile("gbmp/ZBon7.png")
        picBon8.Image = System.Drawing.Image.FromFile("gbmp/ZBon8.png")
        picBon9.Image = System.Drawing.Image.FromFile("gbmp/ZBon9.png")
        picBon10.Image = System.Drawing.Image.FromFile("gbmp/ZBon10.png")

        picBee1.Image = System.Drawing.Image.FromFile("gbmp/Zak1y.png")

        picBee1t.Image = System.Drawing.Image.FromFile("gbmp/Tzak1y.png")
        picBee2t.Image = System.Drawing.Image.FromFile("gbmp/Tzak2y.png")

        picVall1.Image = System.Drawing.Image.FromFile("gbmp/Vall1.png")
        picVal1.Image = System.Drawing.Image.FromFile("gbmp/Val1.png")
        picVal2.Image = System.Drawing.Image.FromFile("gbmp/Val2.png")
        picVal3.Image = System.Drawing.Image.FromFile("gbmp/Val3.png")
        picVal4.Image = System.Drawing.Image.FromFile("gbmp/Val4.png")
        picVal5.Image = System.Drawing.Image.FromFile("gbmp/Val5.png")
        picVal6.Image = System.Drawing.Image.FromFile("gbmp/Val6.png")
        picVal7.Image = System.Drawing.Image.FromFile("gbmp/Val7.png")
        picVal8.Image = System.Drawing.Image.FromFile("gbmp/Val8.png")
        picVal9.Image = System.Drawing.Image.FromFile("gbmp/Val9.png")

        picVal10.Image = System.Drawing.Image.FromFile("gbmp/Val10.png")
        picVal11.Image = System.Drawing.Image.FromFile("gbmp/Val11.png")
        picVal12.Image = System.Drawing.Image.FromFile("gbmp/Val12.png")
        picVal13.Image = System.Drawing.Image.FromFile("gbmp/Val13.png")
        picVal14.Image = System.Drawing.Image.FromFile("gbmp/Val14.png")
        picVal15.Image = System.Drawing.Image.FromFile("gbmp/Val15.png")
        picVal16.Image = System.Drawing.Image.FromFile("gbmp/Val16.png")
        picVal17.Image = System.Drawing.Image.FromFile("gbmp/Val17.png")
        picVal18.Image = System.Drawing.Image.FromFile("gbmp/Val18.png")
        picVal19.Image = System.Drawing.Image.FromFile("gbmp/Val19.png")
        picVal20.Image = System.Drawing.Image.FromFile("gbmp/Val20.png")
        picVal21.Image = System.Drawing.Image.FromFile("gbmp/Val21.png")
        picVal22.Image = System.Drawing.Image.FromFile("gbmp/Val22.png")
        picVal23.Image = System.Drawing.Image.FromFile("gbmp/Val23.png")
        picVal24.Image = System.Drawing.Image.FromFile("gbmp/Val24.png")

        picTray1_0.Image = System.Drawing.Image.FromFile("gbmp/Tray1_0.png")
        picTray1_1.Image = System.Drawing.Image.FromFile("gbmp/Tray1_1.png")
        picTray1_2.Image = System.Drawing.Image.FromFile("gbmp/Tray1_2.png")
        picTray1_3.Image = System.Drawing.Image.FromFile("gbmp/Tray1_3.png")
        picTray1_4.Image = System.Drawing.Image.FromFile("gbmp/Tray1_4.png")

        picBoss1.Image = System.Drawing.Image.FromFile("gbmp/Bos1y.png")
        picBoss2.Image = System.Drawing.Image.FromFile("gbmp/Bos2y.png")
        picBoss3.Image = System.Drawing.Image.FromFile("gbmp/Bos3y.png")
        picBoss4.Image = System.Drawing.Image.FromFile("gbmp/Bos4y.png")
        picBoss5.Image = System.Drawing.Image.FromFile("gbmp/Bos5y.png")

        '*******************************************************************

        Me.BringToFront()

        ' Local Object variables, not Flyer.Score, so they exist only during this handler. Under
        ' Option Strict Off, assigning them to Text converts the numbers implicitly, giving "0"
        ' and "10".
        Dim Score As Object
        Dim Hiscore As Object
        Score = 0

        '***  スコア格納

        Hiscore = 10

        '***  ハイスコア格納

        txtScore.Text = Score

        ' txtHiscore keeps "10" because nothing later in this file writes it again, while txtScore
        ' is overwritten by InitFlyer with Flyer.Score.
        txtHiscore.Text = Hiscore

        '***  AE   ドライブ、ディレクトリの設定

        ChDir(My.Application.Info.DirectoryPath)

        txtHiscore.Text = Hiscore

        '****  すべて初期化 

        InitFlyer()    'シューターの初期化 主人公の初期化がある

        ' InitGame runs second and sets StageTick and Flyer.Score to 0 again, so its values
        ' are the ones that stand.
        InitGame()    'ゲーム関連の初期化

        ' Enabling the timer last means the first tick sees the state already prepared by
        ' InitFlyer and InitGame.
        tmrMain1.Enabled = True

    End Sub
    ''' <summary>
    ''' Resets all player-side state: background objects, the own-craft sprite objects, the ray set
    ''' counters, the Flyer record, the four option positions, and the shot and ray pools. It also
    ''' writes the score and life text boxes, so it must run after the form's controls exist.
    ''' </summary>
    Sub InitFlyer()

        ' ************************************************************  
        '***  プレーヤの初期化

        back0.Init(0)
        ' The four background objects back0 to back3 each get Init(0).
        back1.Init(0)

        back2.Init(0)

        back3.Init(0)

        ''' ''' 自機本体
        myjiki1.Init()


        ''' ''' 自機弾
        myjikishot1.Init()
        ' Clears the shot on-flag and its counter alongside myjikishot1.Init().
        myjikishot1_On = 0
        myjikishot1_Cnt = 0

        ''' ''' 自機光線
        myjikiray1.Init(6)
        ' All six ray objects are initialised with the same argument, 6.
        myjikiray2.Init(6)
        myjikiray3.Init(6)
        myjikiray4.Init(6)
        myjikiray5.Init(6)
        myjikiray6.Init(6)

        '*******************************************************************
        ' ''' ''' 自機のレーザーセット

        ' ''' ''' 自機のレーザーセットに含まれるレーザーを初期化

        FlyerRaySet1_Active = 0
        ' Each of the six scalar ray-set groups starts inactive with a zero count and sits at X =
        ' -2550, Y = -500, which is left of and above the form origin.
        FlyerRaySet1_Y = -500
        FlyerRaySet1_X = -2550
        FlyerRaySet1_Count = 0

        FlyerRaySet2_Active = 0
        FlyerRaySet2_Y = -500
        FlyerRaySet2_X = -2550
        FlyerRaySet2_Count = 0

        FlyerRaySet3_Active = 0
        FlyerRaySet3_Y = -500
        FlyerRaySet3_X = -2550
        FlyerRaySet3_Count = 0

        FlyerRaySet4_Active = 0
        FlyerRaySet4_Y = -500
        FlyerRaySet4_X = -2550
        FlyerRaySet4_Count = 0

        FlyerRaySet5_Active = 0
        FlyerRaySet5_Y = -500
        FlyerRaySet5_X = -2550
        FlyerRaySet5_Count = 0

        FlyerRaySet6_Active = 0
        FlyerRaySet6_Y = -500
        FlyerRaySet6_X = -2550
        FlyerRaySet6_Count = 0

        '*******************************************************************
        '***  飛行機を初期化 

        M1 = 0
        ' Zeroes the M counters and, below, Lun and Run; their use lies outside this file.
        M13 = 0
        M2 = 0

        M9 = 0
        M10 = 0
        M11 = 0
        M12 = 0

        Lun = 0
        Run = 0

        ' Starting position of the player craft at X = 100, Y = 155; the option positions below
        ' are computed from these two values.
        Flyer.Y = 155
        Flyer.X = 100
        ' -1 is the integer value of VB True, while inactive objects in this file use 0.
        Flyer.Active = -1
        Flyer.Xinc = 0
        Flyer.Yinc = 0
        Flyer.BonBon = 0
        ' Life is set to 777 here but overwritten with 100 further down, so the craft always
        ' starts with 100.
        Flyer.Life = 777
        Flyer.Bonfly = 0

        Flyer.FSTC1 = 0
        Flyer.RaySetCount1 = 0
        Flyer.RaySetCount2 = 0
        Flyer.RaySetCount3 = 0
        Flyer.RaySetCount4 = 0
        Flyer.RaySetCount5 = 0
        Flyer.RaySetCount6 = 0

        Flyer.Score = 0
        txtScore.Text = Flyer.Score

        ' This is the value that stands, so txtLife shows "100" when play begins.
        Flyer.Life = 100
        txtLife.Text = Flyer.Life

        '***  オプションの座標を設定

        Flyer_op(0).X = Flyer.X - 30
        ' Options sit behind the craft in two pairs. With the craft at (100,155), option 0 is at
        ' (70,95), option 1 at (70,215), option 2 at (40,35) and option 3 at (40,275). These lines
        ' must follow the Flyer.X and Flyer.Y assignments, or the offsets would use stale
        ' coordinates.
        Flyer_op(0).Y = Flyer.Y - 60

        Flyer_op(1).X = Flyer.X - 30
        Flyer_op(1).Y = Flyer.Y + 60

        Flyer_op(2).X = Flyer.X - 60
        Flyer_op(2).Y = Flyer.Y - 120

        Flyer_op(3).X = Flyer.X - 60
        Flyer_op(3).Y = Flyer.Y + 120

        ' InitGame zeroes StageTick as well, so the stage clock starts at 0 whichever routine runs
        ' last.
        StageTick = 0

        Dim i As Integer
        ' For To is inclusive, so 101 shots (indices 0 to 100) are reset; FlyerShot1 needs an
        ' upper bound of at least 100, or this loop throws IndexOutOfRangeException.
        For i = 0 To 100
            FlyerShot1(i).X = -2550
            FlyerShot1(i).Y = -2550
            FlyerShot1(i).Active = 0
            FlyerShot1(i).CNT = 0
        Next i

        ' The FlyerRaySet1 record is parked at X = -500, Y = 2550, which differs from the scalar
        ' FlyerRaySet1_X/_Y values set above.
        FlyerRaySet1.Active = 0
        FlyerRaySet1.X = -500
        FlyerRaySet1.Y = 2550

        ' Each ray pool holds 31 segments (0 to 30). Every segment starts inactive with AddCnt = 4
        ' and DR2 = 1.57, and all six player ray pools get identical values.
        For i = 0 To 30
            FlyerRay1(i).Active = 0
            FlyerRay1(i).X = -500
            FlyerRay1(i).Y = 2550
            FlyerRay1(i).AddCnt = 4
            FlyerRay1(i).DR2 = 1.57
        Next i

        FlyerRaySet2.Active = 0
        FlyerRaySet2.X = -500
        FlyerRaySet2.Y = 2550

        For i = 0 To 30
            FlyerRay2(i).Active = 0
            FlyerRay2(i).X = -500
            FlyerRay2(i).Y = 2550
            FlyerRay2(i).AddCnt = 4
            FlyerRay2(i).DR2 = 1.57
        Next i

        FlyerRaySet3.Active = 0
        FlyerRaySet3.X = -500
        FlyerRaySet3.Y = 2550

        For i = 0 To 30
            FlyerRay3(i).Active = 0
            FlyerRay3(i).X = -500
            FlyerRay3(i).Y = 2550
            FlyerRay3(i).AddCnt = 4
            FlyerRay3(i).DR2 = 1.57
        Next i

        FlyerRaySet4.Active = 0
        FlyerRaySet4.X = -500
        FlyerRaySet4.Y = 2550

        For i = 0 To 30
            FlyerRay4(i).Active = 0
            FlyerRay4(i).X = -500
            FlyerRay4(i).Y = 2550
            FlyerRay4(i).AddCnt = 4
            FlyerRay4(i).DR2 = 1.57
        Next i

        FlyerRaySet5.Active = 0
        FlyerRaySet5.X = -500
        FlyerRaySet5.Y = 2550

        For i = 0 To 30
            FlyerRay5(i).Active = 0
            FlyerRay5(i).X = -500
            FlyerRay5(i).Y = 2550
            FlyerRay5(i).AddCnt = 4
            FlyerRay5(i).DR2 = 1.57
        Next i

        FlyerRaySet6.Active = 0
        FlyerRaySet6.X = -500
        FlyerRaySet6.Y = 2550

        For i = 0 To 30
            FlyerRay6(i).Active = 0
            FlyerRay6(i).X = -500
            FlyerRay6(i).Y = 2550
            FlyerRay6(i).AddCnt = 4
            FlyerRay6(i).DR2 = 1.57
        Next i

        ' The blade and the lock-on marker both start inactive at (700,1000) with Ano cleared.
        FlyerBlade.X = 700
        FlyerBlade.Y = 1000
        FlyerBlade.Ano = 0
        FlyerBlade.Active = 0

        FlyerLock.X = 700
        FlyerLock.Y = 1000
        FlyerLock.Ano = 0
        FlyerLock.Active = 0

    End Sub

    ''' <summary>
    ''' Resets the stage and enemy-side state: stage counters, the random pattern choice, the enemy
    ''' pools, the boss record, the boss minions, the boss rays and the boss bullet pools.
    ''' Form1_Load calls it after InitFlyer, so its StageTick and Flyer.Score values are the final
    ''' ones.
    ''' </summary>
    Sub InitGame()

        ' ************************************************************  
        '***  ステージタイマ関係

        Back_No = 0

        ' Stage clock and score both restart at 0; Back_No above restarts the background index.
        StageTick = 0

        Flyer.Score = 0

        ' ************************************************************  
        '***  ステージタイトル表示

        picTitle0.Visible = False

        ' ************************************************************  
        '***  ゲームプランを決める

        Randomize()

        ' Randomize seeds Rnd from the system timer, and Int(3 * Rnd()) yields 0, 1 or 2 because
        ' Rnd is below 1. For example, Rnd = 0.7 gives 2.1 and then 2, so ChNo is never 3.
        Bee1Hensuu.ChNo = Int(3 * Rnd())

        '''************************************************   
        '*****  ビーの初期化

        Dim i As Integer

        ' 30 - 1 makes the loop cover exactly 30 enemies (0 to 29). Each one is parked inactive at
        ' (500,-2550) with its motion step and scroll counters cleared.
        For i = 0 To 30 - 1
            Bee1(i).Active = 0
            Bee1(i).BonBon = 0
            Bee1(i).X = 500
            Bee1(i).Y = -2550

            Bee1(i).Mt = 0

            Bee1(i).Scx_ct_1_1 = 0
            Bee1(i).Scy_ct_1_1 = 0
            Bee1(i).Scx_ct_1_2 = 0
            Bee1(i).Scy_ct_1_2 = 0

            Bee1(i).Scx_mt_1_1 = 0
            Bee1(i).Scy_mt_1_1 = 0
            Bee1(i).Scx_mt_1_2 = 0
            Bee1(i).Scy_mt_1_2 = 0

        Next i

        ' The companion BeeVal1 pool uses the same 30 indices and is parked at the same point.
        For i = 0 To 30 - 1

            BeeVal1(i).Active = 0
            BeeVal1(i).X = 500
            BeeVal1(i).Y = -2550

        Next i

        ''''**************************************************
        '*** Valに発射した光弾の初期化

        Dim No, sjcnt As Integer

        ' Clears a two-dimensional bullet pool with 30 rows (0 to 29) of 221 slots (0 to 220),
        ' which is 6630 entries in each of the six arrays. Every slot is parked at (-2550,-3550)
        ' with zero velocity, inactive, and with its count cleared.
        For No = 0 To 29

            For sjcnt = 0 To 220

                ch_fire_coin1_1_x(No, sjcnt) = -2550
                ch_fire_coin1_1_y(No, sjcnt) = -3550

                ch_fire_coin1_1_dx(No, sjcnt) = 0
                ch_fire_coin1_1_dy(No, sjcnt) = 0

                ch_fire_coin1_1_active(No, sjcnt) = 0

                ch_fire_coin1_1_ct(No, sjcnt) = 0

            Next sjcnt

        Next No

        ' The boss starts active (-1) at X = 640, Y = 0 with 2400 life, no motion, no shots and no
        ' explosion count.
        Boss1.Active = -1
        Boss1.BonBon = 0
        Boss1.Mt = 0

        Boss1.BosBonCount = 0
        Boss1.BossLife = 2400
        Boss1.BossShot = 0

        Boss1.Y = 0
        Boss1.X = 640

        Boss1.Xinc = 0
        Boss1.Yinc = 0

        '*******************************************************************

        Boss1.Boss_Val1_St = 0

        ' The Boss_Val*_St flags for minion groups 1, 3, 3_1, 3_2, 5, 5_1, 5_2 and 7 all start at
        ' 0.
        Boss1.Boss_Val3_St = 0

        Boss1.Boss_Val3_1_St = 0

        Boss1.Boss_Val3_2_St = 0

        Boss1.Boss_Val5_St = 0

        Boss1.Boss_Val5_1_St = 0

        Boss1.Boss_Val5_2_St = 0

        Boss1.Boss_Val7_St = 0
        '*******************************************************************

        Boss1.RaySetCount1 = 0
        ' The boss ray-set counters and its scroll counters are cleared, in the same layout as the
        ' player's RaySetCount fields.
        Boss1.RaySetCount2 = 0
        Boss1.RaySetCount3 = 0
        Boss1.RaySetCount4 = 0
        Boss1.RaySetCount5 = 0
        Boss1.RaySetCount6 = 0

        Boss1.Scx_ct_1_1 = 0
        Boss1.Scy_ct_1_1 = 0
        Boss1.Scx_ct_1_2 = 0
        Boss1.Scy_ct_1_2 = 0

        Boss1.Scx_mt_1_1 = 0
        Boss1.Scy_mt_1_1 = 0
        Boss1.Scx_mt_1_2 = 0
        Boss1.Scy_mt_1_2 = 0

        ' ************************************************************  
        '***  BOSS Bonを初期化

        For i = 0 To 9
            ' Ten boss explosion slots (0 to 9) are parked at (1000,1000), inactive, with their
            ' counts cleared.
            Boss1_Bon(i).X = 1000
            Boss1_Bon(i).Y = 1000
            Boss1_Bon(i).Active = 0
            Boss1_Bon(i).Boss_BonCount = 0
        Next i

        ' ************************************************************  
        ' ボス開始用小キャラを初期化

        Dim mjcnt As Integer

        ' Boss1_Val1 has 10 minions (0 to 9). Each one is parked at (1000,1000), stopped, and has
        ' St and Pt cleared; the other minion pools below follow the same pattern.
        For mjcnt = 0 To 9

            Boss1_Val1(mjcnt).Active = 0
            Boss1_Val1(mjcnt).X = 1000
            Boss1_Val1(mjcnt).Y = 1000
            Boss1_Val1(mjcnt).Xinc = 0
            Boss1_Val1(mjcnt).Yinc = 0
            Boss1_Val1(mjcnt).St = 0
            Boss1_Val1(mjcnt).Pt = 0

        Next mjcnt

        ' Boss1_Val3 and its _1 and _2 variants each reset 15 entries (0 to 14).
        For mjcnt = 0 To 14

            Boss1_Val3(mjcnt).Active = 0
            Boss1_Val3(mjcnt).X = 1000
            Boss1_Val3(mjcnt).Y = 1000
            Boss1_Val3(mjcnt).Xinc = 0
            Boss1_Val3(mjcnt).Yinc = 0
            Boss1_Val3(mjcnt).St = 0
            Boss1_Val3(mjcnt).Pt = 0

        Next mjcnt

        For mjcnt = 0 To 14

            Boss1_Val3_1(mjcnt).Active = 0
            Boss1_Val3_1(mjcnt).X = 1000
            Boss1_Val3_1(mjcnt).Y = 1000
            Boss1_Val3_1(mjcnt).Xinc = 0
            Boss1_Val3_1(mjcnt).Yinc = 0
            Boss1_Val3_1(mjcnt).St = 0
            Boss1_Val3_1(mjcnt).Pt = 0

        Next mjcnt

        For mjcnt = 0 To 14

            Boss1_Val3_2(mjcnt).Active = 0
            Boss1_Val3_2(mjcnt).X = 1000
            Boss1_Val3_2(mjcnt).Y = 1000
            Boss1_Val3_2(mjcnt).Xinc = 0
            Boss1_Val3_2(mjcnt).Yinc = 0
            Boss1_Val3_2(mjcnt).St = 0
            Boss1_Val3_2(mjcnt).Pt = 0

        Next mjcnt

        ' Boss1_Val5 and its _1 and _2 variants each reset 25 entries (0 to 24).
        For mjcnt = 0 To 24

            Boss1_Val5(mjcnt).Active = 0
            Boss1_Val5(mjcnt).X = 1000
            Boss1_Val5(mjcnt).Y = 1000
            Boss1_Val5(mjcnt).Xinc = 0
            Boss1_Val5(mjcnt).Yinc = 0
            Boss1_Val5(mjcnt).St = 0
            Boss1_Val5(mjcnt).Pt = 0

        Next mjcnt

        For mjcnt = 0 To 24

            Boss1_Val5_1(mjcnt).Active = 0
            Boss1_Val5_1(mjcnt).X = 1000
            Boss1_Val5_1(mjcnt).Y = 1000
            Boss1_Val5_1(mjcnt).Xinc = 0
            Boss1_Val5_1(mjcnt).Yinc = 0
            Boss1_Val5_1(mjcnt).St = 0
            Boss1_Val5_1(mjcnt).Pt = 0

        Next mjcnt

        For mjcnt = 0 To 24

            Boss1_Val5_2(mjcnt).Active = 0
            Boss1_Val5_2(mjcnt).X = 1000
            Boss1_Val5_2(mjcnt).Y = 1000
            Boss1_Val5_2(mjcnt).Xinc = 0
            Boss1_Val5_2(mjcnt).Yinc = 0
            Boss1_Val5_2(mjcnt).St = 0
            Boss1_Val5_2(mjcnt).Pt = 0

        Next mjcnt

        ' Boss1_Val7 is the largest minion pool, with 35 entries (0 to 34).
        For mjcnt = 0 To 34

            Boss1_Val7(mjcnt).Active = 0
            Boss1_Val7(mjcnt).X = 1000
            Boss1_Val7(mjcnt).Y = 1000
            Boss1_Val7(mjcnt).Xinc = 0
            Boss1_Val7(mjcnt).Yinc = 0
            Boss1_Val7(mjcnt).St = 0
            Boss1_Val7(mjcnt).Pt = 0

        Next mjcnt

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet1.Active = 0

        ' The boss ray sets mirror the player ray-set records: inactive, parked at X = -500, Y =
        ' 2550.
        BossRaySet1.X = -500
        BossRaySet1.Y = 2550

        ' Each of the six boss ray pools holds 31 segments set exactly like the player's, with
        ' AddCnt = 4 and DR2 = 1.57.
        For i = 0 To 30

            BossRay1(i).Active = 0
            BossRay1(i).X = -500
            BossRay1(i).Y = 2550

            BossRay1(i).AddCnt = 4
            BossRay1(i).DR2 = 1.57

        Next i

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet2.Active = 0

        BossRaySet2.X = -500
        BossRaySet2.Y = 2550

        For i = 0 To 30

            BossRay2(i).Active = 0
            BossRay2(i).X = -500
            BossRay2(i).Y = 2550

            BossRay2(i).AddCnt = 4
            BossRay2(i).DR2 = 1.57

        Next i

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet3.Active = 0

        BossRaySet3.X = -500
        BossRaySet3.Y = 2550

        For i = 0 To 30

            BossRay3(i).Active = 0
            BossRay3(i).X = -500
            BossRay3(i).Y = 2550

            BossRay3(i).AddCnt = 4
            BossRay3(i).DR2 = 1.57

        Next i

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet4.Active = 0

        BossRaySet4.X = -500
        BossRaySet4.Y = 2550

        For i = 0 To 30

            BossRay4(i).Active = 0
            BossRay4(i).X = -500
            BossRay4(i).Y = 2550

            BossRay4(i).AddCnt = 4
            BossRay4(i).DR2 = 1.57

        Next i

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet5.Active = 0

        BossRaySet5.X = -500
        BossRaySet5.Y = 2550

        For i = 0 To 30

            BossRay5(i).Active = 0
            BossRay5(i).X = -500
            BossRay5(i).Y = 2550

            BossRay5(i).AddCnt = 4
            BossRay5(i).DR2 = 1.57

        Next i

        '*******************************************************************
        '*** ボス用光線の初期化

        BossRaySet6.Active = 0

        BossRaySet6.X = -500
        BossRaySet6.Y = 2550

        For i = 0 To 30

            BossRay6(i).Active = 0
            BossRay6(i).X = -500
            BossRay6(i).Y = 2550

            BossRay6(i).AddCnt = 4
            BossRay6(i).DR2 = 1.57

        Next i

        '*******************************************************************

        '*** 小型ボスに発射した光弾の初期化

        For sjcnt = 0 To 220

            ' This one-dimensional boss bullet pool has 221 slots (0 to 220), cleared the same way
            ' as the enemy bullet rows above.
            ch_boss1_fire_coin1_1_x(sjcnt) = -2550
            ch_boss1_fire_coin1_1_y(sjcnt) = -3550

            ch_boss1_fire_coin1_1_dx(sjcnt) = 0
            ch_boss1_fire_coin1_1_dy(sjcnt) = 0

            ch_boss1_fire_coin1_1_active(sjcnt) = 0

            ch_boss1_fire_coin1_1_ct(sjcnt) = 0

        Next sjcnt

        Dim ik As Integer

        ' Nine Val36 bullet groups follow, each with 37 slots (0 to 36) parked at (-2550,-3550),
        ' stopped and inactive. Each group's _cnt counter is zeroed after its loop.
        For ik = 0 To 36

            Boss1_Val36_1_1_1_x(ik) = -2550
            Boss1_Val36_1_1_1_y(ik) = -3550

            Boss1_Val36_1_1_1_dx(ik) = 0
            Boss1_Val36_1_1_1_dy(ik) = 0

            Boss1_Val36_1_1_1_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_1_1_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_1_2_x(ik) = -2550
            Boss1_Val36_1_1_2_y(ik) = -3550

            Boss1_Val36_1_1_2_dx(ik) = 0
            Boss1_Val36_1_1_2_dy(ik) = 0

            Boss1_Val36_1_1_2_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_1_2_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_1_3_x(ik) = -2550
            Boss1_Val36_1_1_3_y(ik) = -3550

            Boss1_Val36_1_1_3_dx(ik) = 0
            Boss1_Val36_1_1_3_dy(ik) = 0

            Boss1_Val36_1_1_3_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_1_3_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_1_4_x(ik) = -2550
            Boss1_Val36_1_1_4_y(ik) = -3550

            Boss1_Val36_1_1_4_dx(ik) = 0
            Boss1_Val36_1_1_4_dy(ik) = 0

            Boss1_Val36_1_1_4_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_1_4_cnt = 0
        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_2_1_x(ik) = -2550
            Boss1_Val36_1_2_1_y(ik) = -3550

            Boss1_Val36_1_2_1_dx(ik) = 0
            Boss1_Val36_1_2_1_dy(ik) = 0

            Boss1_Val36_1_2_1_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_2_1_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_2_2_x(ik) = -2550
            Boss1_Val36_1_2_2_y(ik) = -3550

            Boss1_Val36_1_2_2_dx(ik) = 0
            Boss1_Val36_1_2_2_dy(ik) = 0

            Boss1_Val36_1_2_2_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_2_2_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_2_3_x(ik) = -2550
            Boss1_Val36_1_2_3_y(ik) = -3550

            Boss1_Val36_1_2_3_dx(ik) = 0
            Boss1_Val36_1_2_3_dy(ik) = 0

            Boss1_Val36_1_2_3_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_2_3_cnt = 0

        '*******************************************

        For ik = 0 To 36

            Boss1_Val36_1_2_4_x(ik) = -2550
            Boss1_Val36_1_2_4_y(ik) = -3550

            Boss1_Val36_1_2_4_dx(ik) = 0
            Boss1_Val36_1_2_4_dy(ik) = 0

            Boss1_Val36_1_2_4_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36_1_2_4_cnt = 0
        '*************************************************************


        For ik = 0 To 36

            ' The Val36e group is the ninth and last, with the same 37-slot layout and its own
            ' counter reset after the loop.
            Boss1_Val36e_1_1_x(ik) = -2550
            Boss1_Val36e_1_1_y(ik) = -3550

            Boss1_Val36e_1_1_dx(ik) = 0
            Boss1_Val36e_1_1_dy(ik) = 0

            Boss1_Val36e_1_1_active(ik) = 0

        Next ik
        '*******************************************
        Boss1_Val36e_1_1_cnt = 0
        '*************************************************************

    End Sub

End Class
