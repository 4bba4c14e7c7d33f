' Advances one Bee1 enemy by a single tick of its movement pattern, then checks it against the
' play-area bounds and against the player's Flyer. MoveBee1 is meant to be called once per tick
' for each enemy, with the same pattern number mn for that enemy. The counters Mt, Scy_mt_1_1 and
' Scy_mt_1_2, stored in the enemy's own Bee1 entry, carry its place in the pattern from one call
' to the next. An enemy that leaves the bounds is made inactive and moved to a fixed parking spot.
' An enemy that overlaps the Flyer calls BonBonFly, takes one from Flyer.Life and shows the new
' value in lblLife.
Option Explicit On

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cn indexes Bee1 and mn picks the pattern. cn is passed ByRef but is never assigned here.
    ''' Only cn from 0 to 8 gets the wobble counters and the mn = 0 move. Other indexes get only the
    ''' mn = 1 to 8 patterns, and an mn outside 0 to 8 moves nothing.
    ''' </summary>
    Sub MoveBee1(ByRef cn As Integer, ByVal mn As Integer)
        ' Active = -1 is the moving state (VB's numeric True). The bounds and collision checks
        ' further down run whatever the value of Active is.
        If Bee1(cn).Active = -1 Then
            ' This block and the cn 3 to 8 block below are identical. Each keeps two phase
            ' counters, Scy_mt_1_1 and Scy_mt_1_2, and two running offsets, Scy_ct_1_1 and
            ' Scy_ct_1_2. This method never applies those offsets to X or Y.
            If cn >= 0 And cn <= 2 Then
                Bee1(cn).Scy_mt_1_1 += 1
                ' Over ticks 1 to 80, Scy_ct_1_1 goes down 20, up 40, then down 20. It peaks at
                ' -20 below and +20 above its starting value and ends back where it began.
                ' Scy_ct_1_2 below does the exact opposite.
                If Bee1(cn).Scy_mt_1_1 >= 1 And Bee1(cn).Scy_mt_1_1 <= 20 Then Bee1(cn).Scy_ct_1_1 -= 1
                If Bee1(cn).Scy_mt_1_1 >= 21 And Bee1(cn).Scy_mt_1_1 <= 40 Then Bee1(cn).Scy_ct_1_1 += 1
                If Bee1(cn).Scy_mt_1_1 >= 41 And Bee1(cn).Scy_mt_1_1 <= 60 Then Bee1(cn).Scy_ct_1_1 += 1
                If Bee1(cn).Scy_mt_1_1 >= 61 And Bee1(cn).Scy_mt_1_1 <= 80 Then Bee1(cn).Scy_ct_1_1 -= 1
                ' On tick 81 no range matches, so no offset changes before the counter returns to
                ' 0. A full wobble cycle is therefore 81 calls, not 80.
                If Bee1(cn).Scy_mt_1_1 >= 81 Then Bee1(cn).Scy_mt_1_1 = 0
                Bee1(cn).Scy_mt_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 1 And Bee1(cn).Scy_mt_1_2 <= 20 Then Bee1(cn).Scy_ct_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 21 And Bee1(cn).Scy_mt_1_2 <= 40 Then Bee1(cn).Scy_ct_1_2 -= 1
                If Bee1(cn).Scy_mt_1_2 >= 41 And Bee1(cn).Scy_mt_1_2 <= 60 Then Bee1(cn).Scy_ct_1_2 -= 1
                If Bee1(cn).Scy_mt_1_2 >= 61 And Bee1(cn).Scy_mt_1_2 <= 80 Then Bee1(cn).Scy_ct_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 81 Then Bee1(cn).Scy_mt_1_2 = 0
                ' Pattern 0 is a straight move left by the enemy's own Xinc on each tick.
                If mn = 0 Then
                    Bee1(cn).X = Bee1(cn).X - Bee1(cn).Xinc
                End If
            End If
            If cn >= 3 And cn <= 8 Then
                Bee1(cn).Scy_mt_1_1 += 1
                If Bee1(cn).Scy_mt_1_1 >= 1 And Bee1(cn).Scy_mt_1_1 <= 20 Then Bee1(cn).Scy_ct_1_1 -= 1
                If Bee1(cn).Scy_mt_1_1 >= 21 And Bee1(cn).Scy_mt_1_1 <= 40 Then Bee1(cn).Scy_ct_1_1 += 1
                If Bee1(cn).Scy_mt_1_1 >= 41 And Bee1(cn).Scy_mt_1_1 <= 60 Then Bee1(cn).Scy_ct_1_1 += 1
                If Bee1(cn).Scy_mt_1_1 >= 61 And Bee1(cn).Scy_mt_1_1 <= 80 Then Bee1(cn).Scy_ct_1_1 -= 1
                If Bee1(cn).Scy_mt_1_1 >= 81 Then Bee1(cn).Scy_mt_1_1 = 0
                Bee1(cn).Scy_mt_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 1 And Bee1(cn).Scy_mt_1_2 <= 20 Then Bee1(cn).Scy_ct_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 21 And Bee1(cn).Scy_mt_1_2 <= 40 Then Bee1(cn).Scy_ct_1_2 -= 1
                If Bee1(cn).Scy_mt_1_2 >= 41 And Bee1(cn).Scy_mt_1_2 <= 60 Then Bee1(cn).Scy_ct_1_2 -= 1
                If Bee1(cn).Scy_mt_1_2 >= 61 And Bee1(cn).Scy_mt_1_2 <= 80 Then Bee1(cn).Scy_ct_1_2 += 1
                If Bee1(cn).Scy_mt_1_2 >= 81 Then Bee1(cn).Scy_mt_1_2 = 0
                If mn = 0 Then
                    Bee1(cn).X = Bee1(cn).X - Bee1(cn).Xinc
                End If
            End If
            ' Patterns 1 and 2 curve from a fast leftward move into a steep drift. Pattern 1 adds
            ' to Y and pattern 2 subtracts from Y by the same amounts. Mt is incremented before
            ' the range tests, so the first tick uses Mt = 1.
            If mn = 1 Then
                Bee1(cn).Mt += 1
                ' Mt >= 0 is only reached by an Mt that is negative on entry. In normal use the
                ' first band covers ticks 1 to 10.
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y += 0
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y += 1
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 4
                    Bee1(cn).Y += 2
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 2
                    Bee1(cn).Y += 4
                End If
                ' The band runs to 120, but the reset below fires at 100, so it is active only for
                ' ticks 51 to 100. Over one 100-tick cycle the enemy moves X by -290 in total
                ' (100+50+40+30+20+50) and Y by +350 (10+20+30+40+250).
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 120 Then
                    Bee1(cn).X -= 1
                    Bee1(cn).Y += 5
                End If
                ' The reset happens after tick 100's move has been applied, so the next call
                ' starts the curve again at Mt = 1.
                If Bee1(cn).Mt >= 100 Then Bee1(cn).Mt = 0
            End If


            ' Mirror of pattern 1 in Y. X moves the same way, and Y decreases where pattern 1
            ' increased it.
            If mn = 2 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y -= 0
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y -= 1
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 4
                    Bee1(cn).Y -= 2
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 2
                    Bee1(cn).Y -= 4
                End If
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 120 Then
                    Bee1(cn).X -= 1
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 100 Then Bee1(cn).Mt = 0
            End If

            ' Patterns 3 and 5 have identical code, as do patterns 4 and 6, which mirror 3 and 5
            ' in Y. Each makes a 20-tick entry run and then loops a zigzag.
            If mn = 3 Then
                Bee1(cn).Mt += 1
                ' The entry run lasts 20 ticks: 10 ticks of +18 and 10 ticks of +10 on Y. That
                ' moves Y by +280 and leaves X unchanged.
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X += 0
                    Bee1(cn).Y += 18
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 0
                    Bee1(cn).Y += 10
                End If
                ' Ticks 21 to 100 are the looping zigzag. Its eight 10-tick bands cancel in pairs
                ' (-50/+50 and -100/+100 on X, for example). After each pass the enemy is back at
                ' the position where the loop started.
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X += 5
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 60 Then
                    Bee1(cn).X += 10
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 61 And Bee1(cn).Mt <= 70 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y += 3
                End If

                If Bee1(cn).Mt >= 71 And Bee1(cn).Mt <= 80 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 81 And Bee1(cn).Mt <= 90 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 91 And Bee1(cn).Mt <= 100 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y -= 3
                End If
                ' Tick 101 matches no band, so the enemy holds still for that tick. Mt then goes
                ' back to 20, not 0, so the next call lands on 21 and repeats only the zigzag,
                ' never the entry run. A full loop is 81 ticks.
                If Bee1(cn).Mt >= 101 Then Bee1(cn).Mt = 20
            End If

            ' Same shape as pattern 3 with every Y step negated. The entry run moves Y by -280.
            If mn = 4 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X += 0
                    Bee1(cn).Y -= 18
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 0
                    Bee1(cn).Y -= 10
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X += 5
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 60 Then
                    Bee1(cn).X += 10
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 61 And Bee1(cn).Mt <= 70 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y -= 3
                End If

                If Bee1(cn).Mt >= 71 And Bee1(cn).Mt <= 80 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 81 And Bee1(cn).Mt <= 90 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 91 And Bee1(cn).Mt <= 100 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 101 Then Bee1(cn).Mt = 20
            End If

            ' Same code as pattern 3, step for step.
            If mn = 5 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X += 0
                    Bee1(cn).Y += 18
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 0
                    Bee1(cn).Y += 10
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X += 5
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 60 Then
                    Bee1(cn).X += 10
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 61 And Bee1(cn).Mt <= 70 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y += 3
                End If

                If Bee1(cn).Mt >= 71 And Bee1(cn).Mt <= 80 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 81 And Bee1(cn).Mt <= 90 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 91 And Bee1(cn).Mt <= 100 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 101 Then Bee1(cn).Mt = 20
            End If

            ' Same code as pattern 4, step for step.
            If mn = 6 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X += 0
                    Bee1(cn).Y -= 18
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 0
                    Bee1(cn).Y -= 10
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 5
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X += 5
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 41 And Bee1(cn).Mt <= 50 Then
                    Bee1(cn).X -= 10
                    Bee1(cn).Y -= 5
                End If
                If Bee1(cn).Mt >= 51 And Bee1(cn).Mt <= 60 Then
                    Bee1(cn).X += 10
                    Bee1(cn).Y += 5
                End If
                If Bee1(cn).Mt >= 61 And Bee1(cn).Mt <= 70 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y -= 3
                End If

                If Bee1(cn).Mt >= 71 And Bee1(cn).Mt <= 80 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y -= 3
                End If
                If Bee1(cn).Mt >= 81 And Bee1(cn).Mt <= 90 Then
                    Bee1(cn).X += 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 91 And Bee1(cn).Mt <= 100 Then
                    Bee1(cn).X -= 3
                    Bee1(cn).Y += 3
                End If
                If Bee1(cn).Mt >= 101 Then Bee1(cn).Mt = 20
            End If

            ' Pattern 7 moves 6 left on every tick while Y goes down, up, up, down in 10-tick
            ' bands. One cycle moves X by -240 and leaves Y where it started.
            If mn = 7 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y -= 6
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y += 6
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y += 6
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y -= 6
                End If
                ' Tick 41 matches no band, so the enemy pauses for that tick before Mt returns to
                ' 0 and the next call starts at 1.
                If Bee1(cn).Mt >= 41 Then Bee1(cn).Mt = 0
            End If

            ' Mirror of pattern 7 in Y. Y goes up, down, down, up, and X still moves by -240 per
            ' cycle.
            If mn = 8 Then
                Bee1(cn).Mt += 1
                If Bee1(cn).Mt >= 0 And Bee1(cn).Mt <= 10 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y += 6
                End If
                If Bee1(cn).Mt >= 11 And Bee1(cn).Mt <= 20 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y -= 6
                End If
                If Bee1(cn).Mt >= 21 And Bee1(cn).Mt <= 30 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y -= 6
                End If
                If Bee1(cn).Mt >= 31 And Bee1(cn).Mt <= 40 Then
                    Bee1(cn).X -= 6
                    Bee1(cn).Y += 6
                End If
                If Bee1(cn).Mt >= 41 Then Bee1(cn).Mt = 0
            End If
        End If

        ' The enemy is kept only while -400 <= X <= 1020. The X test is checked first, and the Y
        ' test only when X is in range.
        If Bee1(cn).X + 400 < 0 Or Bee1(cn).X > 1020 Then
            Bee1(cn).Active = 0
            ' The parking spot (X = -500) is itself outside the X range. A parked enemy therefore
            ' fails this test and is parked again on every later call. Mt is cleared so a newly
            ' activated enemy starts its pattern from the beginning.
            Bee1(cn).X = -500
            Bee1(cn).Y = 2550
            Bee1(cn).Mt = 0
        Else
            ' The enemy is kept only while -320 <= Y <= 680, since Y - 320 > 360 means Y > 680.
            If Bee1(cn).Y + 320 < 0 Or Bee1(cn).Y - 320 > 360 Then
                Bee1(cn).Active = 0
                Bee1(cn).X = -500
                Bee1(cn).Y = 2550
                Bee1(cn).Mt = 0
            End If
        End If

        ' The hit test is skipped for any enemy whose Y is 0 or less.
        If Bee1(cn).Y > 0 Then
            ' = binds tighter than Or, so this reads Flyer.Active Or (Flyer.BonBon = 0).
            If Flyer.Active Or Flyer.BonBon = 0 Then
                ' A hit needs the offset from the Flyer to the enemy to lie between -62 and 42 on
                ' both axes. For example, enemy X = 140 against Flyer X = 100 gives 40, which
                ' counts as a hit. Enemy X = 143 gives 43, which does not.
                If -62 <= Bee1(cn).X - Flyer.X And Bee1(cn).X - Flyer.X <= 42 Then
                    If -62 <= Bee1(cn).Y - Flyer.Y And Bee1(cn).Y - Flyer.Y <= 42 Then
                        BonBonFly()
                        ' This runs on every call where the boxes overlap. Life keeps dropping on
                        ' each such tick unless BonBonFly changes one of the conditions tested
                        ' above. lblLife.Text gets Flyer.Life through VB's implicit conversion to
                        ' a string.
                        Flyer.Life -= 1
                        lblLife.Text = Flyer.Life

                    End If
                End If
            End If
        End If

    End Sub
End Class
