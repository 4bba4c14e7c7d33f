' Runs the timed stages one timer tick at a time. Each tick scrolls a background, moves the
' player's craft, places and moves its six rays and its shot, and fires and moves bee and boss
' bullets. It then uses the shared StageTick counter to place bees, run the boss, and restart the
' stage. tmrMain4_Tick serves both tmrMain4 and tmrMain5, telling them apart by sender.
' tmrMain3_Tick follows the same sequence with its own background, a smaller set of Val36 patterns
' and the extra Val36e pattern. Both handlers share StageTick, Boss1 and Bee1, so any two of these
' timers running at once would each add one to StageTick per frame.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tick of the stages drawn with background 4 and back3 (tmrMain4) and with background 5 and
    ''' back4 (tmrMain5). It runs all eight Val36 fire moves and sets, and it uses bees 7 and 8 for
    ''' the boss entrance.
    ''' </summary>
    Private Sub tmrMain4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain4.Tick, tmrMain5.Tick
        Back_No = 4
        ' Back_No defaults to 4 and becomes 5 only when tmrMain5 raised the tick. It is set first
        ' on every tick, before any drawing or movement call.
        If sender Is tmrMain5 Then Back_No = 5
        DisplayImage()
        ' Only the background matching Back_No scrolls, back3 for 4 and back4 for 5, both with the
        ' same argument 2.
        If Back_No = 4 Then back3.Move(2)
        If Back_No = 5 Then back4.Move(2)
        myjiki1.Move()
        '**************************－JikiRay－***************************'
        Put_FRaySet1()
        PutFlyerRay1()
        ' Odd-numbered rays pass 1 and even-numbered rays pass -1 as the fourth argument, so the
        ' six rays alternate that sign while sharing 1080, 30 and 1.
        myjikiray1.Move(FlyerRaySet1_X, 1080, 30, 1, 1)
        PutFlyerRay2()
        Put_FRaySet2()
        myjikiray2.Move(FlyerRaySet2_X, 1080, 30, -1, 1)
        PutFlyerRay3()
        Put_FRaySet3()
        myjikiray3.Move(FlyerRaySet3_X, 1080, 30, 1, 1)
        PutFlyerRay4()
        Put_FRaySet4()
        myjikiray4.Move(FlyerRaySet4_X, 1080, 30, -1, 1)
        PutFlyerRay5()
        Put_FRaySet5()
        myjikiray5.Move(FlyerRaySet5_X, 1080, 30, 1, 1)

        PutFlyerRay6()
        Put_FRaySet6()
        myjikiray6.Move(FlyerRaySet6_X, 1080, 30, -1, 1)
        '************************◆JikiShot◆***************************'
        '------JikiShot移動--------JikiShotは、地表物のみと共に、Flyerに対しても、
        'ヒットが発生する。よって、Flyerの移動より先に、実行しておく。'
        SetFlyerShot1()
        MoveFlyerShot1()

        '**************************◆BeePut◆****************************'
        'Beeを、時刻でコントロールして出現させる。'
        'BeeShotを、Beeに生成させる。'
        'BeeShot移動は、Bee移動で、行われる。'
        Dim ii As Integer
        ' ii, jj and kk are never assigned, so every call below that takes one receives 0. The
        ' doubled parentheses around ii pass a copy, so ShotBee1 and PutBeeBal1 cannot change it.
        Dim jj As Integer
        Dim kk As Integer

        ' Bullet firing for bees and each boss pattern runs every tick regardless of StageTick or
        ' BossShot; only the Set calls further down are gated by BossShot windows.
        ShotBee1((ii))
        ShotBoss1_Val1(kk)
        ShotBoss1_Val3(kk)
        ShotBoss1_Val3_1(kk)
        ShotBoss1_Val3_2(kk)
        ShotBoss1_Val5(kk)
        ShotBoss1_Val5_1(kk)
        ShotBoss1_Val5_2(kk)
        ShotBoss1_Val7(kk)

        '************************Boss1Fire_Mov*************************'
        MoveBoss1Val36_1_1_1()
        MoveBoss1Val36_1_1_2()
        MoveBoss1Val36_1_1_3()
        MoveBoss1Val36_1_1_4()
        MoveBoss1Val36_1_2_1()
        MoveBoss1Val36_1_2_2()
        MoveBoss1Val36_1_2_3()
        MoveBoss1Val36_1_2_4()
        '************************◆BossRay◆*****************************'
        Move_BossRay1(jj)
        Move_BossRay2(jj)
        Move_BossRay3(jj)
        Move_BossRay4(jj)
        Move_BossRay5(jj)
        Move_BossRay6(jj)

        '*********************************************************'
        PutBoss1_Bon(jj)

        '************************◆Bee&Boss◆**************************'
        StageTick = StageTick + 1
        ' Ranges are inclusive at both ends, so boundary ticks fall in two windows: at StageTick
        ' 500 this line and the next three all fire, placing bees 0, 1, 3 and 4 in the same tick.
        If StageTick >= 300 And StageTick <= 500 Then PutBee1(0) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 600 Then PutBee1(1) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 800 Then PutBee1(3) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 800 Then PutBee1(4) : PutBeeBal1((ii))

        ' Bees 16 to 22 are placed one at a time, ten ticks apart, in two waves starting at 400
        ' and 600. Bees 23 to 29 below use the same ticks, so each tick of a wave places one bee
        ' from each group.
        If StageTick = 400 Or StageTick = 600 Then PutBee1(16) : PutBeeBal1((ii))
        If StageTick = 410 Or StageTick = 610 Then PutBee1(17) : PutBeeBal1((ii))
        If StageTick = 420 Or StageTick = 620 Then PutBee1(18) : PutBeeBal1((ii))
        If StageTick = 430 Or StageTick = 630 Then PutBee1(19) : PutBeeBal1((ii))
        If StageTick = 440 Or StageTick = 640 Then PutBee1(20) : PutBeeBal1((ii))
        If StageTick = 450 Or StageTick = 650 Then PutBee1(21) : PutBeeBal1((ii))
        If StageTick = 460 Or StageTick = 660 Then PutBee1(22) : PutBeeBal1((ii))

        If StageTick = 400 Or StageTick = 600 Then PutBee1(23) : PutBeeBal1((ii))
        If StageTick = 410 Or StageTick = 610 Then PutBee1(24) : PutBeeBal1((ii))
        If StageTick = 420 Or StageTick = 620 Then PutBee1(25) : PutBeeBal1((ii))
        If StageTick = 430 Or StageTick = 630 Then PutBee1(26) : PutBeeBal1((ii))
        If StageTick = 440 Or StageTick = 640 Then PutBee1(27) : PutBeeBal1((ii))
        If StageTick = 450 Or StageTick = 650 Then PutBee1(28) : PutBeeBal1((ii))
        If StageTick = 460 Or StageTick = 660 Then PutBee1(29) : PutBeeBal1((ii))

        If StageTick >= 600 And StageTick <= 700 Then PutBee1(2) : PutBeeBal1((ii))
        ' Bee 0 gets a second window from 700 to 900 after its first from 300 to 500, and bees 1
        ' to 4 likewise return from 900.
        If StageTick >= 700 And StageTick <= 900 Then PutBee1(0) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1200 Then PutBee1(1) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1200 Then PutBee1(2) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1100 Then PutBee1(3) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1100 Then PutBee1(4) : PutBeeBal1((ii))

        'Bee 8
        If StageTick >= 1220 And StageTick <= 1270 Then PutBee1(7) : PutBeeBal1((ii)) : PutBee1(8) : PutBeeBal1((ii))
        ' BonBon of both entrance bees is set to 0 on every tick from 1300 to 1350, thirty ticks
        ' after their last placement.
        If StageTick >= 1300 And StageTick <= 1350 Then Bee1(7).BonBon = 0 : Bee1(8).BonBon = 0

        ' The boss window spans 1881 ticks, 1220 to 3100 inclusive. MoveBoss1 runs on each of
        ' them, but the firing block only runs while BossLife is 2390 or below.
        If StageTick >= 1220 And StageTick <= 3100 Then

            MoveBoss1()
            If Boss1.BossLife <= 2390 Then
                ' This ray window is tested before BossShot is incremented, so it covers
                ' pre-increment values 100 to 1200. That is one tick earlier than the Set windows
                ' below, which test the incremented value.
                If Boss1.BossShot >= 100 And Boss1.BossShot <= 1200 Then
                    PutBossRay1()
                    Put_BossRaySet1()
                    PutBossRay2()
                    Put_BossRaySet2()
                    PutBossRay3()
                    Put_BossRaySet3()
                    PutBossRay4()
                    Put_BossRaySet4()
                    PutBossRay5()
                    Put_BossRaySet5()
                    PutBossRay6()
                    Put_BossRaySet6()
                End If
                ' BossShot only advances while BossLife is 2390 or less. It returns to 0 once it
                ' reaches 1300, so the fire cycle is 1300 ticks long and the first value tested
                ' after a reset is 1.
                Boss1.BossShot = CShort(Boss1.BossShot + 1)
                If Boss1.BossShot >= 0 And Boss1.BossShot <= 200 Then SetBoss1_Val3()
                ' Shared endpoints overlap phases by one tick: at BossShot 200 both SetBoss1_Val3
                ' and the Val3_1/Val3_2 pair run, and the same happens at 400, 600, 800 and 1000.
                If Boss1.BossShot >= 200 And Boss1.BossShot <= 400 Then SetBoss1_Val3_1() : SetBoss1_Val3_2()

                If Boss1.BossShot >= 400 And Boss1.BossShot <= 600 Then SetBoss1_Val5()
                If Boss1.BossShot >= 600 And Boss1.BossShot <= 800 Then SetBoss1_Val5_1() : SetBoss1_Val5_2()

                If Boss1.BossShot >= 800 And Boss1.BossShot <= 1000 Then SetBoss1_Val1()
                If Boss1.BossShot >= 1000 And Boss1.BossShot <= 1200 Then SetBoss1_Val7()

                ' The eight Val36 sets run together from BossShot 300 to 1200, overlapping the
                ' single-pattern phases above. From 1201 to 1299 no SetBoss1 call runs before the
                ' cycle resets.
                If Boss1.BossShot >= 300 And Boss1.BossShot <= 1200 Then
                    SetBoss1Val36_1_1_1()
                    SetBoss1Val36_1_1_2()
                    SetBoss1Val36_1_1_3()
                    SetBoss1Val36_1_1_4()

                    SetBoss1Val36_1_2_1()
                    SetBoss1Val36_1_2_2()
                    SetBoss1Val36_1_2_3()
                    SetBoss1Val36_1_2_4()
                End If

                If Boss1.BossShot >= 1300 Then Boss1.BossShot = 0
            End If

            ' Defeat is checked on every tick of the window, even while BossLife is above 2390. A
            ' boss at 0 or below gets Active 0 and BonBon -1 and is put back at (700, 1000) on
            ' each tick after MoveBoss1 until 3100.
            If Boss1.BossLife <= 0 Then
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 700
                Boss1.Y = 1000
            End If

        End If
        If StageTick >= 3101 Then
            Boss1.Y = Boss1.Y
            ' After the window the boss slides left 10 units per tick. Starting from X = 300 it
            ' reaches -520 after 82 ticks, at StageTick 3182, and is then parked at (1000, 1000).
            Boss1.X = CShort(Boss1.X - 10)
            If Boss1.X <= -520 Then
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 1000
                Boss1.Y = 1000

            End If
        End If
        If StageTick >= 3201 Then
            ' At 3201 the flyer and game are reinitialized and StageTick returns to 0, so the next
            ' tick tests the schedule again from 1.
            InitFlyer()
            InitGame()
            StageTick = 0
        End If


        ' Each listed bee is moved every tick whether or not it is currently being placed. The
        ' second argument groups them: 0 for bees 0, 3 and 4, 7 for bees 16 to 22, 8 for bees 23
        ' to 29, and 5 and 6 for the entrance bees 7 and 8.
        MoveBee1(0, 0)
        MoveBee1(1, 1)
        MoveBee1(2, 2)

        MoveBee1(3, 0)
        MoveBee1(4, 0)

        MoveBee1(7, 5)
        MoveBee1(8, 6)


        MoveBee1(16, 7)
        MoveBee1(17, 7)
        MoveBee1(18, 7)
        MoveBee1(19, 7)
        MoveBee1(20, 7)
        MoveBee1(21, 7)
        MoveBee1(22, 7)

        MoveBee1(23, 8)
        MoveBee1(24, 8)
        MoveBee1(25, 8)
        MoveBee1(26, 8)
        MoveBee1(27, 8)
        MoveBee1(28, 8)
        MoveBee1(29, 8)

        ' Bee1_Coin1_1 is called for exactly the bee indices moved above, and Boss1_Coin1_1
        ' follows once per tick.
        Bee1_Coin1_1(0)
        Bee1_Coin1_1(1)
        Bee1_Coin1_1(2)
        Bee1_Coin1_1(3)
        Bee1_Coin1_1(4)

        Bee1_Coin1_1(7)
        Bee1_Coin1_1(8)


        Bee1_Coin1_1(16)
        Bee1_Coin1_1(17)
        Bee1_Coin1_1(18)
        Bee1_Coin1_1(19)
        Bee1_Coin1_1(20)
        Bee1_Coin1_1(21)
        Bee1_Coin1_1(22)

        Bee1_Coin1_1(23)
        Bee1_Coin1_1(24)
        Bee1_Coin1_1(25)
        Bee1_Coin1_1(26)
        Bee1_Coin1_1(27)
        Bee1_Coin1_1(28)
        Bee1_Coin1_1(29)

        Boss1_Coin1_1()

        '------------------------◆FlyerLife◆---------------------------'
        If Flyer.Life <= 0 Then
        End If

    End Sub

    ''' <summary>
    ''' Handles only tmrMain3, fixing Back_No at 3 and scrolling back2. The sequence otherwise
    ''' matches tmrMain4_Tick, except that the entrance bees are 5 and 6, only two Val36 patterns
    ''' are set and moved, and Val36e is added.
    ''' </summary>
    Private Sub tmrMain3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain3.Tick
        Back_No = 3
        DisplayImage()
        back2.Move(2)
        myjiki1.Move()

        '--------------------------------------------------------'
        '                    JikiRayのコントロール               '
        '              このタイミングが一番いい？誤差が一番少ない             '
        '--------------------------------------------------------'
        Put_FRaySet1() '中心位置決定
        PutFlyerRay1() '位置設定（１回だけ実行）
        myjikiray1.Move(FlyerRaySet1_X, 1080, 30, 1, 1) '移動スピ_Long)
        PutFlyerRay2()
        Put_FRaySet2() '中心位置決定
        myjikiray2.Move(FlyerRaySet2_X, 1080, 30, -1, 1) '移動スピ_Long)
        PutFlyerRay3()
        Put_FRaySet3() '中心位置決定
        myjikiray3.Move(FlyerRaySet3_X, 1080, 30, 1, 1) '移動スピ_Long)
        PutFlyerRay4()
        Put_FRaySet4() '中心位置決定
        myjikiray4.Move(FlyerRaySet4_X, 1080, 30, -1, 1) '移動スピ_Long)
        PutFlyerRay5()
        Put_FRaySet5() '中心位置決定
        myjikiray5.Move(FlyerRaySet5_X, 1080, 30, 1, 1) '移動スピ_Long)

        PutFlyerRay6()
        Put_FRaySet6() '中心位置決定
        myjikiray6.Move(FlyerRaySet6_X, 1080, 30, -1, 1) '移動スピ_Long)
        '------JikiShotの位置設定As_Short--------JikiShotは、B地表物のみと
        '------JikiShot移動--------JikiShotは、地表物のみと共に、Flyerに対し
        'ヒットが発生する。よって、Flyerの移動より先に、実行しておく。'
        SetFlyerShot1()
        MoveFlyerShot1()

        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer

        ShotBee1((ii))
        ShotBoss1_Val1(kk)
        ShotBoss1_Val3(kk)
        ShotBoss1_Val3_1(kk)
        ShotBoss1_Val3_2(kk)
        ShotBoss1_Val5(kk)
        ShotBoss1_Val5_1(kk)
        ShotBoss1_Val5_2(kk)
        ShotBoss1_Val7(kk)

        '************************Boss1Fire_Mov*************************'
        MoveBoss1Val36_1_1_1()
        MoveBoss1Val36_1_2_1()
        '************************◆BossRay◆*****************************'
        Move_BossRay1(jj)
        Move_BossRay2(jj)
        Move_BossRay3(jj)
        Move_BossRay4(jj)
        Move_BossRay5(jj)
        Move_BossRay6(jj)

        '*********************************************************'
        PutBoss1_Bon(jj)

        '************************◆Bee&Boss◆**************************'
        'BeePut
        'BeeMove
        'BossMove
        StageTick = StageTick + 1


        '**************************◆BeePut◆****************************'
        'Beeを、時刻でコントロールして出現させる。'
        'BeeShotを、Beeに生成させる。'
        'BeeShot移動は、Bee移動で、行われる。'
        If StageTick >= 300 And StageTick <= 500 Then PutBee1(0) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 600 Then PutBee1(1) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 800 Then PutBee1(3) : PutBeeBal1((ii))
        If StageTick >= 500 And StageTick <= 800 Then PutBee1(4) : PutBeeBal1((ii))

        If StageTick = 400 Or StageTick = 600 Then PutBee1(16) : PutBeeBal1((ii))
        If StageTick = 410 Or StageTick = 610 Then PutBee1(17) : PutBeeBal1((ii))
        If StageTick = 420 Or StageTick = 620 Then PutBee1(18) : PutBeeBal1((ii))
        If StageTick = 430 Or StageTick = 630 Then PutBee1(19) : PutBeeBal1((ii))
        If StageTick = 440 Or StageTick = 640 Then PutBee1(20) : PutBeeBal1((ii))
        If StageTick = 450 Or StageTick = 650 Then PutBee1(21) : PutBeeBal1((ii))
        If StageTick = 460 Or StageTick = 660 Then PutBee1(22) : PutBeeBal1((ii))

        If StageTick = 400 Or StageTick = 600 Then PutBee1(23) : PutBeeBal1((ii))
        If StageTick = 410 Or StageTick = 610 Then PutBee1(24) : PutBeeBal1((ii))
        If StageTick = 420 Or StageTick = 620 Then PutBee1(25) : PutBeeBal1((ii))
        If StageTick = 430 Or StageTick = 630 Then PutBee1(26) : PutBeeBal1((ii))
        If StageTick = 440 Or StageTick = 640 Then PutBee1(27) : PutBeeBal1((ii))
        If StageTick = 450 Or StageTick = 650 Then PutBee1(28) : PutBeeBal1((ii))
        If StageTick = 460 Or StageTick = 660 Then PutBee1(29) : PutBeeBal1((ii))

        If StageTick >= 600 And StageTick <= 700 Then PutBee1(2) : PutBeeBal1((ii))
        If StageTick >= 700 And StageTick <= 900 Then PutBee1(0) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1200 Then PutBee1(1) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1200 Then PutBee1(2) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1100 Then PutBee1(3) : PutBeeBal1((ii))
        If StageTick >= 900 And StageTick <= 1100 Then PutBee1(4) : PutBeeBal1((ii))

        'Bee 8
        If StageTick >= 1220 And StageTick <= 1270 Then PutBee1(5) : PutBeeBal1((ii)) : PutBee1(6) : PutBeeBal1((ii))
        If StageTick >= 1300 And StageTick <= 1350 Then Bee1(5).BonBon = 0 : Bee1(6).BonBon = 0


        'if timer= then 以降、1周期のパターン
        '例えば　時間の１０秒後だったら　timer =500 の後100(10秒分)を追加する。

        If StageTick >= 1220 And StageTick <= 3100 Then

            MoveBoss1()
            If Boss1.BossLife <= 2390 Then
                If Boss1.BossShot >= 100 And Boss1.BossShot <= 1200 Then
                    PutBossRay1()
                    Put_BossRaySet1()
                    PutBossRay2()
                    Put_BossRaySet2()
                    PutBossRay3()
                    Put_BossRaySet3()
                    PutBossRay4()
                    Put_BossRaySet4()
                    PutBossRay5()
                    Put_BossRaySet5()
                    PutBossRay6()
                    Put_BossRaySet6()
                End If
                Boss1.BossShot = CShort(Boss1.BossShot + 1)
                If Boss1.BossShot >= 0 And Boss1.BossShot <= 200 Then SetBoss1_Val3()
                If Boss1.BossShot >= 200 And Boss1.BossShot <= 400 Then SetBoss1_Val3_1() : SetBoss1_Val3_2()

                If Boss1.BossShot >= 400 And Boss1.BossShot <= 600 Then SetBoss1_Val5()
                If Boss1.BossShot >= 600 And Boss1.BossShot <= 800 Then SetBoss1_Val5_1() : SetBoss1_Val5_2()

                If Boss1.BossShot >= 800 And Boss1.BossShot <= 1000 Then SetBoss1_Val1()
                If Boss1.BossShot >= 1000 And Boss1.BossShot <= 1200 Then SetBoss1_Val7()

                ' Val36e is set from BossShot 400 to 1200, starting 100 ticks after the Val36 pair
                ' below, which still begins at 300.
                If Boss1.BossShot >= 400 And Boss1.BossShot <= 1200 Then SetBoss1Val36e_1_1()

                If Boss1.BossShot >= 300 And Boss1.BossShot <= 1200 Then
                    SetBoss1Val36_1_1_1()

                    SetBoss1Val36_1_2_1()
                End If

                If Boss1.BossShot >= 1300 Then Boss1.BossShot = 0
            End If

            If Boss1.BossLife <= 0 Then
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 700
                Boss1.Y = 1000
            End If

        End If
        If StageTick >= 3101 Then
            Boss1.Y = Boss1.Y
            Boss1.X = CShort(Boss1.X - 10)
            If Boss1.X <= -520 Then
                Boss1.Active = 0
                Boss1.BonBon = -1
                Boss1.X = 1000
                Boss1.Y = 1000

            End If
        End If
        ' StageTick is the same counter tmrMain4_Tick uses, so this handler restarts the shared
        ' schedule at 3201 too.
        If StageTick >= 3201 Then
            InitFlyer()
            InitGame()
            StageTick = 0
        End If


        MoveBee1(0, 0)
        MoveBee1(1, 1)
        MoveBee1(2, 2)

        MoveBee1(3, 0)
        MoveBee1(4, 0)

        MoveBee1(5, 3)
        MoveBee1(6, 4)


        MoveBee1(16, 7)
        MoveBee1(17, 7)
        MoveBee1(18, 7)
        MoveBee1(19, 7)
        MoveBee1(20, 7)
        MoveBee1(21, 7)
        MoveBee1(22, 7)

        MoveBee1(23, 8)
        MoveBee1(24, 8)
        MoveBee1(25, 8)
        MoveBee1(26, 8)
        MoveBee1(27, 8)
        MoveBee1(28, 8)
        MoveBee1(29, 8)

        Bee1_Coin1_1(0)
        Bee1_Coin1_1(1)
        Bee1_Coin1_1(2)
        Bee1_Coin1_1(3)
        Bee1_Coin1_1(4)

        Bee1_Coin1_1(5)
        Bee1_Coin1_1(6)


        Bee1_Coin1_1(16)
        Bee1_Coin1_1(17)
        Bee1_Coin1_1(18)
        Bee1_Coin1_1(19)
        Bee1_Coin1_1(20)
        Bee1_Coin1_1(21)
        Bee1_Coin1_1(22)

        Bee1_Coin1_1(23)
        Bee1_Coin1_1(24)
        Bee1_Coin1_1(25)
        Bee1_Coin1_1(26)
        Bee1_Coin1_1(27)
        Bee1_Coin1_1(28)
        Bee1_Coin1_1(29)

        Boss1_Coin1_1()

        ' MoveBoss1Val36e_1_1 runs last, after the coin calls, on every tick whether or not Val36e
        ' was set in this cycle.
        MoveBoss1Val36e_1_1()

        '------------------------◆FlyerLife◆---------------------------'
        If Flyer.Life <= 0 Then
        End If

    End Sub
End Class
