''' <summary>
''' The game's shared state: the craft, its escorts, shots and layer rays, the bees and their
''' shots, the boss with its bullets and rays, the key flags and the stage's tick count. Form1 and
''' the classes Back, Jiki and JikiRay reach these alike. Active holds -1 (True) or 0.
''' </summary>
Module Module1

    ''' <summary>
    ''' The craft's own record. X and Y are its place, which Jiki.Move copies into Px and Py. A game
    ''' start puts X at 100 and Score at 0, and the tests read Life as 100 after a start. Each bee,
    ''' bee shot or boss bullet that touches the craft takes 1 from Life. JikiRay adds 1 to Score
    ''' for every bee one of its segments explodes.
    ''' </summary>
    Public Structure FlyerStructure
        Dim Active As Integer
        Dim BonBon As Integer
        Dim Bonfly As Integer
        Dim FSTC1 As Integer
        Dim Life As Integer
        Dim RaySetCount1 As Integer
        Dim RaySetCount2 As Integer
        Dim RaySetCount3 As Integer
        Dim RaySetCount4 As Integer
        Dim RaySetCount5 As Integer
        Dim RaySetCount6 As Integer
        Dim Score As Integer
        Dim X As Integer
        Dim Xinc As Integer
        Dim Y As Integer
        Dim Yinc As Integer
    End Structure

    ' An escort's place.
    Public Structure OptionStructure
        ''' <summary>
        ''' The tests read escort 0 as 30 left of and 60 above the craft while stage one holds it
        ''' still, so Flyer.X 116 puts it at X 86.
        ''' </summary>
        Dim X As Integer
        Dim Y As Integer
    End Structure

    ''' <summary>
    ''' One shot slot. FlyerShot1 below holds 101 of these, indexes 0 to 100.
    ''' </summary>
    Public Structure ShotStructure
        Dim Active As Integer
        Dim CNT As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure

    ' One segment of a ray: it steps AddCnt pixels a tick along the heading DR2, in radians.
    Public Structure RayStructure
        ''' <summary>
        ''' -1 while the segment flies and 0 while it is idle. JikiRay.Put arms a segment only when
        ''' this is 0, so a segment in flight is never restarted.
        ''' </summary>
        Dim Active As Integer
        Dim AddCnt As Integer
        ''' <summary>
        ''' JikiRay.Put starts this at 3.14, close to pi. Cos of that is about -1, so the first step
        ''' goes left by AddCnt pixels. Each tick then adds a turn of 6 degrees or a quarter of a
        ''' degree, times turn and rate.
        ''' </summary>
        Dim DR2 As Single
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Structure RaySetStructure
        Dim Active As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Structure BladeStructure
        Dim Active As Integer
        Dim Ano As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Structure BeeStructure
        Dim Active As Integer
        Dim BeeBonCount As Integer
        ''' <summary>
        ''' 0 while the bee can still be hit. JikiRay sets it to 1 on contact and skips any bee
        ''' whose BonBon is not 0, so one explosion scores only once.
        ''' </summary>
        Dim BonBon As Integer
        Dim Mt As Integer
        Dim Scx_ct_1_1 As Integer
        Dim Scx_ct_1_2 As Integer
        Dim Scx_mt_1_1 As Integer
        Dim Scx_mt_1_2 As Integer
        Dim Scy_ct_1_1 As Integer
        Dim Scy_ct_1_2 As Integer
        Dim Scy_mt_1_1 As Integer
        Dim Scy_mt_1_2 As Integer
        Dim X As Integer
        Dim Xinc As Integer
        Dim Y As Integer
    End Structure

    Public Structure BeeValStructure
        Dim Active As Integer
        Dim St As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure

    ' ChNo is the stage's plan, 0 to 2, drawn by InitGame.
    Public Structure HensuuStructure
        Dim ChNo As Integer
    End Structure

    ''' <summary>
    ''' A stage start leaves the boss active at X 640 with BossLife 2400. At 20 or less it starts
    ''' bursting into Boss1_Bon. At 0 it is parked with Active 0 at (700, 1000), outside the 640 by
    ''' 360 frame.
    ''' </summary>
    Public Structure BossStructure
        Dim Active As Integer
        Dim BonBon As Integer
        Dim BosBonCount As Integer
        Dim BossLife As Integer
        Dim BossShot As Integer
        Dim Boss_Val1_St As Integer
        Dim Boss_Val3_St As Integer
        Dim Boss_Val3_1_St As Integer
        Dim Boss_Val3_2_St As Integer
        Dim Boss_Val5_St As Integer
        Dim Boss_Val5_1_St As Integer
        Dim Boss_Val5_2_St As Integer
        Dim Boss_Val7_St As Integer
        Dim Mt As Integer
        Dim RaySetCount1 As Integer
        Dim RaySetCount2 As Integer
        Dim RaySetCount3 As Integer
        Dim RaySetCount4 As Integer
        Dim RaySetCount5 As Integer
        Dim RaySetCount6 As Integer
        Dim Scx_ct_1_1 As Integer
        Dim Scx_ct_1_2 As Integer
        Dim Scx_mt_1_1 As Integer
        Dim Scx_mt_1_2 As Integer
        Dim Scy_ct_1_1 As Integer
        Dim Scy_ct_1_2 As Integer
        Dim Scy_mt_1_1 As Integer
        Dim Scy_mt_1_2 As Integer
        Dim X As Integer
        Dim Xinc As Integer
        Dim Y As Integer
        Dim Yinc As Integer
    End Structure

    Public Structure BossBonStructure
        Dim Active As Integer
        Dim Boss_BonCount As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Structure BossValStructure
        Dim Active As Integer
        Dim Pt As Integer
        Dim St As Integer
        Dim X As Integer
        Dim Xinc As Integer
        Dim Y As Integer
        Dim Yinc As Integer
    End Structure

    Public Flyer As FlyerStructure
    ''' <summary>
    ''' Four escorts, indexes 0 to 3.
    ''' </summary>
    Public Flyer_op(3) As OptionStructure
    Public FlyerShot1(100) As ShotStructure

    ''' <summary>
    ''' Each stream has 31 segments, 0 to 30, the same count as JikiRay's own Seg array and its
    ''' loops.
    ''' </summary>
    Public FlyerRay1(30) As RayStructure
    Public FlyerRay2(30) As RayStructure
    Public FlyerRay3(30) As RayStructure
    Public FlyerRay4(30) As RayStructure
    Public FlyerRay5(30) As RayStructure
    Public FlyerRay6(30) As RayStructure

    Public FlyerRaySet1 As RaySetStructure
    Public FlyerRaySet2 As RaySetStructure
    Public FlyerRaySet3 As RaySetStructure
    Public FlyerRaySet4 As RaySetStructure
    Public FlyerRaySet5 As RaySetStructure
    Public FlyerRaySet6 As RaySetStructure

    Public FlyerBlade As BladeStructure
    Public FlyerLock As BladeStructure

    ''' <summary>
    ''' Thirty bees, 0 to 29. JikiRay's hit loop runs j from 0 to 29, so it checks every one of
    ''' them. BeeVal1 uses the same range for the bees' shots.
    ''' </summary>
    Public Bee1(29) As BeeStructure
    Public BeeVal1(29) As BeeValStructure
    Public Bee1Hensuu As HensuuStructure

    Public Boss1 As BossStructure
    ''' <summary>
    ''' Ten burst pieces. The tests see piece 0 go active on the first tick with BossLife at 20.
    ''' </summary>
    Public Boss1_Bon(9) As BossBonStructure
    ''' <summary>
    ''' The boss's bullet pools hold 10, 15, 15, 15, 25, 25, 25 and 35 slots. A Boss1_Val1 bullet
    ''' touching the craft costs a life.
    ''' </summary>
    Public Boss1_Val1(9) As BossValStructure
    Public Boss1_Val3(14) As BossValStructure
    Public Boss1_Val3_1(14) As BossValStructure
    Public Boss1_Val3_2(14) As BossValStructure
    Public Boss1_Val5(24) As BossValStructure
    Public Boss1_Val5_1(24) As BossValStructure
    Public Boss1_Val5_2(24) As BossValStructure
    Public Boss1_Val7(34) As BossValStructure

    ''' <summary>
    ''' Six boss ray streams of 31 segments each, shaped like the craft's FlyerRay arrays.
    ''' </summary>
    Public BossRay1(30) As RayStructure
    Public BossRay2(30) As RayStructure
    Public BossRay3(30) As RayStructure
    Public BossRay4(30) As RayStructure
    Public BossRay5(30) As RayStructure
    Public BossRay6(30) As RayStructure

    Public BossRaySet1 As RaySetStructure
    Public BossRaySet2 As RaySetStructure
    Public BossRaySet3 As RaySetStructure
    Public BossRaySet4 As RaySetStructure
    Public BossRaySet5 As RaySetStructure
    Public BossRaySet6 As RaySetStructure

    ' Held keys: M1 up, M2 down, M3 left, M4 right (1 while held); M6 and M7 are the X and C keys.
    Public M1, M2, M3, M4, M6, M7 As Integer
    Public M9, M10, M11, M12, M13 As Integer
    ' 1 while the craft moves left (Lun) or right (Run).
    Public Lun, Run As Integer

    ' The stage's tick count.
    Public StageTick As Integer

End Module
