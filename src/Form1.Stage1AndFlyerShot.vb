' Runs stage one of the shooter from a timer tick: each tick redraws, scrolls the background,
' moves the player, places and moves six ray shots, spawns and advances the basic shot pool, steps
' enemy and boss shots, then uses StageTick to schedule enemy waves and the boss before restarting
' the stage. SetFlyerShot1 fills the 100-slot FlyerShot1 pool through the Put_FShot1 helpers,
' which claim a slot only while its Active is 0, and MoveFlyerShot1 moves slots whose Active is -1
' and tests them against enemies and the boss, adding score. The tick's call order matters because
' shots are spawned before they move and StageTick is raised before the schedule reads it.
Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'--------------------
	'   値定義
	'--------------------
	
	' 自機基本ショット
	
	Private Sub tmrMain1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrMain1.Tick
		Back_No =1
		DisplayImage()
		back0.Move(2)
		Call myjiki1.Move()
		Put_FRaySet1()
		PutFlyerRay1()
		' The six ray Move calls differ only in the set X passed and the fourth argument, which
		' alternates 1 for odd rays and -1 for even rays.
		Call myjikiray1.Move(FlyerRaySet1_X, 1080, 30, 1, 1)
		PutFlyerRay2()
		Put_FRaySet2()
		Call myjikiray2.Move(FlyerRaySet2_X, 1080, 30, -1, 1)
		PutFlyerRay3()
		Put_FRaySet3()
		Call myjikiray3.Move(FlyerRaySet3_X, 1080, 30, 1, 1)
		PutFlyerRay4()
		Put_FRaySet4()
		Call myjikiray4.Move(FlyerRaySet4_X, 1080, 30, -1, 1)
		PutFlyerRay5()
		Put_FRaySet5()
		Call myjikiray5.Move(FlyerRaySet5_X, 1080, 30, 1, 1)
		PutFlyerRay6()
		Put_FRaySet6()
		Call myjikiray6.Move(FlyerRaySet6_X, 1080, 30, -1, 1)
		
		' Spawning comes before moving, so a new shot advances on its first tick: a shot placed at
		' myjiki1.Px + 20 ends that tick at Px + 40.
		SetFlyerShot1()
		MoveFlyerShot1()
		' ii, jj and kk are never assigned in this method, so each call below receives 0.
		Dim ii, jj, kk As Integer
		
		ShotBee1((ii))
		ShotBoss1_Val1(kk)
		ShotBoss1_Val3(kk)
		ShotBoss1_Val3_1(kk)
		ShotBoss1_Val3_2(kk)
		ShotBoss1_Val5(kk)
		ShotBoss1_Val5_1(kk)
		ShotBoss1_Val5_2(kk)
		ShotBoss1_Val7(kk)
		Move_BossRay1(jj)
		Move_BossRay2(jj)
		PutBoss1_Bon(jj)
		
		' StageTick is raised before any window is tested, so the first tick after a reset sees 1,
		' not 0.
		StageTick = StageTick + 1
		
		' Windows overlap, so several waves can spawn on one tick; at StageTick 550 the 300–500
		' window is past, while slots 1, 3 and 4 all spawn.
		If (StageTick >= 300 And StageTick <= 500) Then
			PutBee1(0) : PutBeeBal1((ii))
		End If
		If (StageTick >= 500 And StageTick <= 600) Then
			PutBee1(1) : PutBeeBal1((ii))
		End If
		If (StageTick >= 500 And StageTick <= 800) Then
			PutBee1(3) : PutBeeBal1((ii))
		End If
		If (StageTick >= 500 And StageTick <= 800) Then
			PutBee1(4) : PutBeeBal1((ii))
		End If
		
		' Slots 9 to 15 spawn on single ticks ten apart, once from 400 to 460 and again from 600
		' to 660.
		If (StageTick = 400 Or StageTick = 600) Then
			PutBee1(9) : PutBeeBal1((ii))
		End If
		If (StageTick = 410 Or StageTick = 610) Then
			PutBee1(10) : PutBeeBal1((ii))
		End If
		If (StageTick = 420 Or StageTick = 620) Then
			PutBee1(11) : PutBeeBal1((ii))
		End If
		If (StageTick = 430 Or StageTick = 630) Then
			PutBee1(12) : PutBeeBal1((ii))
		End If
		If (StageTick = 440 Or StageTick = 640) Then
			PutBee1(13) : PutBeeBal1((ii))
		End If
		If (StageTick = 450 Or StageTick = 650) Then
			PutBee1(14) : PutBeeBal1((ii))
		End If
		If (StageTick = 460 Or StageTick = 660) Then
			PutBee1(15) : PutBeeBal1((ii))
		End If
		
		If (StageTick >= 600 And StageTick <= 700) Then
			PutBee1(2) : PutBeeBal1((ii))
		End If
		If (StageTick >= 700 And StageTick <= 900) Then
			PutBee1(0) : PutBeeBal1((ii))
		End If
		If (StageTick >= 900 And StageTick <= 1200) Then
			PutBee1(1) : PutBeeBal1((ii))
		End If
		If (StageTick >= 900 And StageTick <= 1200) Then
			PutBee1(2) : PutBeeBal1((ii))
		End If
		If (StageTick >= 900 And StageTick <= 1100) Then
			PutBee1(3) : PutBeeBal1((ii))
		End If
		If (StageTick >= 900 And StageTick <= 1100) Then
			PutBee1(4) : PutBeeBal1((ii))
		End If
		
		' The boss is moved only from tick 1220 to 3100; after that the exit code at 3101 takes
		' over.
		If (StageTick >= 1220 And StageTick <= 3100) Then
			
			MoveBoss1()
			' The boss fires nothing until its life has dropped to 2390 or below, so it must be
			' hit first.
			If Boss1.BossLife <= 2390  Then
			
			' This range is tested before BossShot is raised, so the rays use the count from the
			' previous tick.
			If (Boss1.BossShot >=  0 And Boss1.BossShot <= 1200) Then
				PutBossRay1()
				Put_BossRaySet1()
				PutBossRay2()
				Put_BossRaySet2()
			End If
			
			' Ranges share their end values, so at a count of 200 both the Val3 pattern and the
			' Val3_1/Val3_2 pair are set on the same tick.
			Boss1.BossShot =  Boss1.BossShot  + 1
			If (Boss1.BossShot >=  0 And Boss1.BossShot <= 200) Then
				SetBoss1_Val3()
			End If
			If (Boss1.BossShot >=  200 And Boss1.BossShot <= 400) Then
				SetBoss1_Val3_1()
				SetBoss1_Val3_2()
			End If
			If (Boss1.BossShot >=  400 And Boss1.BossShot <= 600) Then
				SetBoss1_Val5()
			End If
			If (Boss1.BossShot >=  600 And Boss1.BossShot <= 800) Then
				SetBoss1_Val5_1()
				SetBoss1_Val5_2()
			End If
			If (Boss1.BossShot >=  800 And Boss1.BossShot <= 1000) Then
				SetBoss1_Val1()
			End If
			If (Boss1.BossShot >=  1000 And Boss1.BossShot <= 1200) Then
				SetBoss1_Val7()
			End If
			
			' This pair runs alongside the other patterns from count 300 to 1200.
			If (Boss1.BossShot >= 300 And Boss1.BossShot <= 1200) Then
				SetBoss1Val36_1_1_1()
				SetBoss1Val36_1_2_1()
			End If
			
			' Counts 1201 to 1299 set no pattern, which leaves a pause; at 1300 the count returns
			' to 0 and the next tick raises it to 1.
			If Boss1.BossShot >=  1300 Then
				Boss1.BossShot = 0
			End If
			
			End If
			
			' Death is checked only inside the boss window; the boss is parked at (700, 1000) with
			' Active 0 and BonBon -1.
			If (Boss1.BossLife <= 0) Then
				Boss1.Active = 0
				Boss1.BonBon = -1
				Boss1.X = 700
				Boss1.Y = 1000
			End If
			
		End If
		
		' Over the 100 ticks from 3101 to 3200 the boss slides 10 left per tick, 1000 units in
		' all, and is parked once X reaches -520 or less.
		If StageTick >= 3101 Then
			Boss1.Y =  Boss1.Y 
			Boss1.X =  Boss1.X  - 10
			If Boss1.X <= -520 Then
				Boss1.Active = 0
				Boss1.BonBon = -1
				Boss1.X = 1000
				Boss1.Y = 1000
			End If
			
		End If
		
		' At tick 3201 the player and game state are reset and StageTick returns to 0, so the
		' whole schedule replays.
		If StageTick >= 3201 Then
			InitFlyer()
			InitGame()
			StageTick = 0
		End If
			
		' Each scheduled slot is moved every tick, also outside its spawn window; the second
		' argument is 0, 1 or 2 for slots 0 to 4 and 7 for every slot from 9 to 15.
		MoveBee1(0,0)
		MoveBee1(1,1)
		MoveBee1(2,2)
		MoveBee1(3,0)
		MoveBee1(4,0)
		
		MoveBee1(9,7)
		MoveBee1(10,7)
		MoveBee1(11,7)
		MoveBee1(12,7)
		MoveBee1(13,7)
		MoveBee1(14,7)
		MoveBee1(15,7)
		
		' The coin step runs over the same twelve slots that are moved above, followed by the
		' boss.
		Bee1_Coin1_1(0)
		Bee1_Coin1_1(1)
		Bee1_Coin1_1(2)
		Bee1_Coin1_1(3)
		Bee1_Coin1_1(4)
		Bee1_Coin1_1(9)
		Bee1_Coin1_1(10)
		Bee1_Coin1_1(11)
		Bee1_Coin1_1(12)
		Bee1_Coin1_1(13)
		Bee1_Coin1_1(14)
		Bee1_Coin1_1(15)
		
		Boss1_Coin1_1()
		
		MoveBoss1Val36_1_1_1()
		MoveBoss1Val36_1_2_1()
		
		If Flyer.Life <= 0 Then
		End If

	End Sub

    ''' <summary>
    ''' A live shot moves 20 right per tick; once past X 680 it is parked at (-2550, -2550) and
    ''' freed, yet it still runs the hit tests below on that tick at the parked position.
    ''' </summary>
    Public Sub MoveFlyerShot1()
        Dim i As Integer
        Dim ii As Object
        Dim jj
        Dim li As Object
        For i = 0 To 99
            If (FlyerShot1(i).Active = -1) Then
                FlyerShot1(i).X = FlyerShot1(i).X + 20
                If (FlyerShot1(i).X > 680) Then
                    FlyerShot1(i).X = -2550
                    FlyerShot1(i).Y = -2550
                    FlyerShot1(i).Active = 0
                End If

                ' Slots 0 to 4 are tested only while their X is at most 520 and BonBon is 0; a hit
                ' needs both X and Y differences (enemy minus shot) in -56 to 36, so an enemy at X
                ' 300 and a shot at X 320 give -20 and overlap on X.
                For ii = 0 To 4
                    If (Bee1(ii).Active And (Bee1(ii).BonBon = 0) And Bee1(ii).X <= 520) Then
                        If ((-56 <= (Bee1(ii).X - FlyerShot1(i).X)) And (Bee1(ii).X - FlyerShot1(i).X <= 36)) Then
                            If ((-56 <= (Bee1(ii).Y - FlyerShot1(i).Y)) And (Bee1(ii).Y - FlyerShot1(i).Y <= 36)) Then

                                jj = ii
                                ' The shot stays active after an enemy hit; only a boss hit below
                                ' frees it, so one shot can score on several enemies.
                                Call BonBonBee1(jj)
                                Flyer.Score = Flyer.Score + 1
                                Me.txtScore.Text = CStr(Flyer.Score)
                            End If
                        End If
                    End If
                Next
                ' Slots 9 to 29 use the same box but are tested only once their X is at most 160.
                For li = 9 To 29
                    If (Bee1(li).Active And (Bee1(li).BonBon = 0) And Bee1(li).X <= 160) Then
                        If ((-56 <= (Bee1(li).X - FlyerShot1(i).X)) And (Bee1(li).X - FlyerShot1(i).X <= 36)) Then
                            If ((-56 <= (Bee1(li).Y - FlyerShot1(i).Y)) And (Bee1(li).Y - FlyerShot1(i).Y <= 36)) Then
                                jj = li
                                Call BonBonBee1(jj)
                                Flyer.Score = Flyer.Score + 1
                                Me.txtScore.Text = CStr(Flyer.Score)
                            End If
                        End If
                    End If
                Next
                If (Boss1.X <= 280) Then
                    ' The shot must be 196 to 324 right of Boss1.X and 24 to 296 below Boss1.Y;
                    ' with the boss at X 200, a shot at X 450 gives -250 and lies inside.
                    If ((-196 >= (Boss1.X - FlyerShot1(i).X)) And (Boss1.X - FlyerShot1(i).X >= -324)) Then
                        If ((-296 <= (Boss1.Y - FlyerShot1(i).Y)) And (Boss1.Y - FlyerShot1(i).Y <= -24)) Then
                            ' Each boss hit frees the shot, costs the boss 1 life and adds 1 to
                            ' the score, so dropping from the firing limit to 0 takes 2390 hits.
                            FlyerShot1(i).Active = 0
                            Call BonBonBoss1()
                            Boss1.BossLife = Boss1.BossLife - 1
                            Flyer.Score = Flyer.Score + 1
                            Me.txtScore.Text = CStr(Flyer.Score)
                        End If
                    End If
                End If

            End If

        Next i
    End Sub

    Sub SetFlyerShot1()

        Dim i As Object

        ' The counter is raised before the checks; each even count from 2 to 38 fires base slot k
        ' = count / 2 plus option slots k + 20, k + 40, k + 60 and k + 80, so count 10 fires slots
        ' 5, 25, 45, 65 and 85.
        myjikishot1_Cnt = myjikishot1_Cnt + 1
        ' After the reset to 0 below, the next call raises the count to 1, so this branch runs
        ' only if the count enters this method at -1.
        If myjikishot1_Cnt = 0 Then
            i = 0 : Call Put_FShot1(i)
            i = 20 : Call Put_FShot1_Op0(i)
            i = 40 : Call Put_FShot1_Op1(i)
            i = 60 : Call Put_FShot1_Op2(i)
            i = 80 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 2 Then
            i = 1 : Call Put_FShot1(i)
            i = 21 : Call Put_FShot1_Op0(i)
            i = 41 : Call Put_FShot1_Op1(i)
            i = 61 : Call Put_FShot1_Op2(i)
            i = 81 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 4 Then
            i = 2 : Call Put_FShot1(i)
            i = 22 : Call Put_FShot1_Op0(i)
            i = 42 : Call Put_FShot1_Op1(i)
            i = 62 : Call Put_FShot1_Op2(i)
            i = 82 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 6 Then
            i = 3 : Call Put_FShot1(i)
            i = 23 : Call Put_FShot1_Op0(i)
            i = 43 : Call Put_FShot1_Op1(i)
            i = 63 : Call Put_FShot1_Op2(i)
            i = 83 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 8 Then
            i = 4 : Call Put_FShot1(i)
            i = 24 : Call Put_FShot1_Op0(i)
            i = 44 : Call Put_FShot1_Op1(i)
            i = 64 : Call Put_FShot1_Op2(i)
            i = 84 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 10 Then
            i = 5 : Call Put_FShot1(i)
            i = 25 : Call Put_FShot1_Op0(i)
            i = 45 : Call Put_FShot1_Op1(i)
            i = 65 : Call Put_FShot1_Op2(i)
            i = 85 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 12 Then
            i = 6 : Call Put_FShot1(i)
            i = 26 : Call Put_FShot1_Op0(i)
            i = 46 : Call Put_FShot1_Op1(i)
            i = 66 : Call Put_FShot1_Op2(i)
            i = 86 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 14 Then
            i = 7 : Call Put_FShot1(i)
            i = 27 : Call Put_FShot1_Op0(i)
            i = 47 : Call Put_FShot1_Op1(i)
            i = 67 : Call Put_FShot1_Op2(i)
            i = 87 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 16 Then
            i = 8 : Call Put_FShot1(i)
            i = 28 : Call Put_FShot1_Op0(i)
            i = 48 : Call Put_FShot1_Op1(i)
            i = 68 : Call Put_FShot1_Op2(i)
            i = 88 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 18 Then
            i = 9 : Call Put_FShot1(i)
            i = 29 : Call Put_FShot1_Op0(i)
            i = 49 : Call Put_FShot1_Op1(i)
            i = 69 : Call Put_FShot1_Op2(i)
            i = 89 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 20 Then
            i = 10 : Call Put_FShot1(i)
            i = 30 : Call Put_FShot1_Op0(i)
            i = 50 : Call Put_FShot1_Op1(i)
            i = 70 : Call Put_FShot1_Op2(i)
            i = 90 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 22 Then
            i = 11 : Call Put_FShot1(i)
            i = 31 : Call Put_FShot1_Op0(i)
            i = 51 : Call Put_FShot1_Op1(i)
            i = 71 : Call Put_FShot1_Op2(i)
            i = 91 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 24 Then
            i = 12 : Call Put_FShot1(i)
            i = 32 : Call Put_FShot1_Op0(i)
            i = 52 : Call Put_FShot1_Op1(i)
            i = 72 : Call Put_FShot1_Op2(i)
            i = 92 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 26 Then
            i = 13 : Call Put_FShot1(i)
            i = 33 : Call Put_FShot1_Op0(i)
            i = 53 : Call Put_FShot1_Op1(i)
            i = 73 : Call Put_FShot1_Op2(i)
            i = 93 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 28 Then
            i = 14 : Call Put_FShot1(i)
            i = 34 : Call Put_FShot1_Op0(i)
            i = 54 : Call Put_FShot1_Op1(i)
            i = 74 : Call Put_FShot1_Op2(i)
            i = 94 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 30 Then
            i = 15 : Call Put_FShot1(i)
            i = 35 : Call Put_FShot1_Op0(i)
            i = 55 : Call Put_FShot1_Op1(i)
            i = 75 : Call Put_FShot1_Op2(i)
            i = 95 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 32 Then
            i = 16 : Call Put_FShot1(i)
            i = 36 : Call Put_FShot1_Op0(i)
            i = 56 : Call Put_FShot1_Op1(i)
            i = 76 : Call Put_FShot1_Op2(i)
            i = 96 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 34 Then
            i = 17 : Call Put_FShot1(i)
            i = 37 : Call Put_FShot1_Op0(i)
            i = 57 : Call Put_FShot1_Op1(i)
            i = 77 : Call Put_FShot1_Op2(i)
            i = 97 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 36 Then
            i = 18 : Call Put_FShot1(i)
            i = 38 : Call Put_FShot1_Op0(i)
            i = 58 : Call Put_FShot1_Op1(i)
            i = 78 : Call Put_FShot1_Op2(i)
            i = 98 : Call Put_FShot1_Op3(i)
        End If

        If myjikishot1_Cnt = 38 Then
            i = 19 : Call Put_FShot1(i)
            i = 39 : Call Put_FShot1_Op0(i)
            i = 59 : Call Put_FShot1_Op1(i)
            i = 79 : Call Put_FShot1_Op2(i)
            i = 99 : Call Put_FShot1_Op3(i)
        End If

        ' Count 38 fires the last group, slot 19 and its option slots, then restarts the cycle, so
        ' the player owns slots 0 to 19 and each option owns one block of twenty.
        If myjikishot1_Cnt >= 38 Then
            myjikishot1_Cnt = 0
        End If

    End Sub

    ''' <summary>
    ''' A slot is claimed only while free; if the slot from the last cycle is still in flight, that
    ''' volley's shot is skipped rather than moved to another slot.
    ''' </summary>
    Public Sub Put_FShot1_Op0(ByRef i)

        If (FlyerShot1(i).Active = 0) Then
            FlyerShot1(i).Active = -1
            ' Shots start 20 right of and 5 below the option's position, the same offset used for
            ' the player.
            FlyerShot1(i).Y = (Flyer_op(0).Y + 5)
            FlyerShot1(i).X = (Flyer_op(0).X + 20)
        End If

    End Sub

    ''' <summary>
    ''' Same claim rule as option 0, placed from option 1.
    ''' </summary>
    Public Sub Put_FShot1_Op1(ByRef i)

        If (FlyerShot1(i).Active = 0) Then
            FlyerShot1(i).Active = -1
            FlyerShot1(i).Y = (Flyer_op(1).Y + 5)
            FlyerShot1(i).X = (Flyer_op(1).X + 20)
        End If

    End Sub

    ''' <summary>
    ''' Same claim rule as option 0, placed from option 2.
    ''' </summary>
    Public Sub Put_FShot1_Op2(ByRef i)

        If (FlyerShot1(i).Active = 0) Then
            FlyerShot1(i).Active = -1
            FlyerShot1(i).Y = (Flyer_op(2).Y + 5)
            FlyerShot1(i).X = (Flyer_op(2).X + 20)
        End If

    End Sub

    ''' <summary>
    ''' Same claim rule as option 0, placed from option 3.
    ''' </summary>
    Public Sub Put_FShot1_Op3(ByRef i)

        If (FlyerShot1(i).Active = 0) Then
            FlyerShot1(i).Active = -1
            FlyerShot1(i).Y = (Flyer_op(3).Y + 5)
            FlyerShot1(i).X = (Flyer_op(3).X + 20)
        End If

    End Sub

    ''' <summary>
    ''' Spawns the player's own shot from myjiki1.Px and Py with the same 20 and 5 offsets.
    ''' </summary>
    Public Sub Put_FShot1(ByRef i)

        If (FlyerShot1(i).Active = 0) Then
            FlyerShot1(i).Active = -1
            FlyerShot1(i).Y = (myjiki1.Py + 5)
            FlyerShot1(i).X = (myjiki1.Px + 20)
        End If

    End Sub

    ''' <summary>
    ''' Claims a free ray slot only, placing it 30 right of and 13 below the FlyerRaySet1 position,
    ''' since 17 - 4 = 13, and seeding AddCnt with 5 and DR2 with 3.14.
    ''' </summary>
    Public Sub Put_FRay1(ByRef i)

        If (FlyerRay1(i).Active = 0) Then
            FlyerRay1(i).Active = -1
            FlyerRay1(i).Y = (FlyerRaySet1.Y + 17 - 4)
            FlyerRay1(i).X = (FlyerRaySet1.X + 30)
            FlyerRay1(i).AddCnt = 5
            FlyerRay1(i).DR2 = 3.14
        End If

    End Sub
End Class
