' Runs the game's per-frame update from Timer1.Tick, places enemies on a fixed frame schedule and
' handles the items that enemies drop. Each tick, Timer1_Tick moves the frame counter m_GameTime
' on by one, changes m_Back_No and the looping music at set frames, then calls the movement, shot,
' enemy-placement, enemy, attack and item routines in a fixed order. Put_Ptn_Teki_No_01 places
' enemies only on exact values of m_GameTime, so it relies on the counter moving by exactly one
' per tick. MoveItem1_1 runs near the end and reads the enemy position and ch_Teki1_1_BonBon_Cnt
' values left by the earlier calls of the same tick. All of these routines share form-level fields
' and arrays indexed by enemy slot i and item slot j.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' For every enemy slot i and item slot j, this spawns an item at the enemy, moves it, runs the
    ''' pickup animation and scoring, and frees the slot once it drops past B480+100. Each (i, j)
    ''' pair is handled on its own, with no limit on active items across enemies. The number of
    ''' spawnable slots per enemy depends on the stage. Stage 1 allows one, 20 allows three, 30
    ''' allows five, 2 allows seven and 3 or more allows nine. Because 20 and 30 also satisfy
    ''' m_Back_No &gt;= 3, both blocks run for them, and slots 0..8 can all spawn.
    ''' </summary>
    Sub MoveItem1_1()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Item1_1_MAX

                If m_Itemu_On = 1 Then

                    If m_Back_No = 1 Then
                        If j = 0 Then

                            ' An item spawns only while its slot is inactive and on a tick when
                            ' the enemy's ch_Teki1_1_BonBon_Cnt is exactly 8. While the count
                            ' stays at 8, the slot refills on a later tick if the item was freed
                            ' in between.
                            If ch_Item1_1_Active(i, j) = 0 And ch_Teki1_1_BonBon_Cnt(i) = 8 Then

                                ch_Item1_1_x(i, j) = ch_Teki1_1_Px(i) - 1
                                ch_Item1_1_y(i, j) = ch_Teki1_1_Py(i) - 1


                                ch_Item1_1_dx(i, j) = 0
                                ch_Item1_1_dy(i, j) = 0
                                ch_Item1_1_cnt1_1(i, j) = 0
                                ch_Item1_1_cn1_1(i, j) = 0
                                ch_Item1_1_dr1_1(i, j) = 0
                                ch_Item1_1_acnt(i, j) = 0
                                ' Active2 is cleared here, not when the item is freed further
                                ' down, so a new item never inherits the pickup state of the
                                ' previous one in this slot.
                                ch_Item1_1_Active2(i, j) = 0
                                ch_Item1_1_Active(i, j) = 1

                            End If

                        End If
                    End If

                    If m_Back_No = 20 Then
                        If j >= 0 And j <= 2 Then

                            If ch_Item1_1_Active(i, j) = 0 And ch_Teki1_1_BonBon_Cnt(i) = 8 Then

                                ch_Item1_1_x(i, j) = ch_Teki1_1_Px(i) - 1
                                ch_Item1_1_y(i, j) = ch_Teki1_1_Py(i) - 1


                                ch_Item1_1_dx(i, j) = 0
                                ch_Item1_1_dy(i, j) = 0
                                ch_Item1_1_cnt1_1(i, j) = 0
                                ch_Item1_1_cn1_1(i, j) = 0
                                ch_Item1_1_dr1_1(i, j) = 0
                                ch_Item1_1_acnt(i, j) = 0
                                ch_Item1_1_Active2(i, j) = 0
                                ch_Item1_1_Active(i, j) = 1

                            End If

                        End If
                    End If

                    If m_Back_No = 30 Then
                        If j >= 0 And j <= 4 Then

                            ' With m_Back_No = 30, this block fills slots 0..4 first. The
                            ' m_Back_No >= 3 block below then finds them active and fills only
                            ' slots 5..8.
                            If ch_Item1_1_Active(i, j) = 0 And ch_Teki1_1_BonBon_Cnt(i) = 8 Then

                                ch_Item1_1_x(i, j) = ch_Teki1_1_Px(i) - 1
                                ch_Item1_1_y(i, j) = ch_Teki1_1_Py(i) - 1


                                ch_Item1_1_dx(i, j) = 0
                                ch_Item1_1_dy(i, j) = 6
                                ch_Item1_1_cnt1_1(i, j) = 0
                                ch_Item1_1_cn1_1(i, j) = 0
                                ch_Item1_1_dr1_1(i, j) = 0
                                ch_Item1_1_acnt(i, j) = 0
                                ch_Item1_1_Active2(i, j) = 0
                                ch_Item1_1_Active(i, j) = 1

                            End If

                        End If
                    End If

                    If m_Back_No = 2 Then
                        If j >= 0 And j <= 6 Then

                            If ch_Item1_1_Active(i, j) = 0 And ch_Teki1_1_BonBon_Cnt(i) = 8 Then

                                ch_Item1_1_x(i, j) = ch_Teki1_1_Px(i) - 1
                                ch_Item1_1_y(i, j) = ch_Teki1_1_Py(i) - 1


                                ch_Item1_1_dx(i, j) = 0
                                ch_Item1_1_dy(i, j) = 0
                                ch_Item1_1_cnt1_1(i, j) = 0
                                ch_Item1_1_cn1_1(i, j) = 0
                                ch_Item1_1_dr1_1(i, j) = 0
                                ch_Item1_1_acnt(i, j) = 0
                                ch_Item1_1_Active2(i, j) = 0
                                ch_Item1_1_Active(i, j) = 1

                            End If

                        End If
                    End If


                    If m_Back_No >= 3 Then
                        If j >= 0 And j <= 8 Then

                            If ch_Item1_1_Active(i, j) = 0 And ch_Teki1_1_BonBon_Cnt(i) = 8 Then

                                ch_Item1_1_x(i, j) = ch_Teki1_1_Px(i) - 1
                                ch_Item1_1_y(i, j) = ch_Teki1_1_Py(i) - 1


                                ch_Item1_1_dx(i, j) = 0
                                ch_Item1_1_dy(i, j) = 0
                                ch_Item1_1_cnt1_1(i, j) = 0
                                ch_Item1_1_cn1_1(i, j) = 0
                                ch_Item1_1_dr1_1(i, j) = 0
                                ch_Item1_1_acnt(i, j) = 0
                                ch_Item1_1_Active2(i, j) = 0
                                ch_Item1_1_Active(i, j) = 1

                            End If

                        End If
                    End If
                End If


                ' Every active item is moved each tick, including during the pickup animation,
                ' because Active stays 1 until the item is freed below.
                If ch_Item1_1_Active(i, j) = 1 Then

                    ' Inside the band B480 ± 200, the item homes on the player at 8 pixels per
                    ' axis-scaled step. Atan2 gives the angle from the player's point (Px+25,
                    ' Py+30) to the item's point (x+16, y+8). Multiplying its cosine and sine by
                    ' -8 moves the item back along that line. Example: with the item 100 pixels
                    ' right of the player's point at the same height, the angle is 0, so x drops
                    ' by 8 and y does not change.
                    If ch_Item1_1_y(i, j) <= B480 + 200 And ch_Item1_1_y(i, j) >= B480 - 200 Then
                        ch_Item1_1_dx(i, j) = -8
                        ch_Item1_1_dy(i, j) = -8
                        ch_Item1_1_dr1_1(i, j) = Math.Atan2((ch_Item1_1_y(i, j) + 8) - (ch_Jiki1_1_Py + 30), (ch_Item1_1_x(i, j) + 16) - (ch_Jiki1_1_Px + 25))
                        ch_Item1_1_x(i, j) += ch_Item1_1_dx(i, j) * Math.Cos(ch_Item1_1_dr1_1(i, j))
                        ch_Item1_1_y(i, j) += ch_Item1_1_dy(i, j) * Math.Sin(ch_Item1_1_dr1_1(i, j))

                    Else

                        ' Outside the band, the item falls in a fan set by j. Slot 0 drops
                        ' straight at 10 per tick. Odd slots drift left and even slots drift
                        ' right, each pair spreading wider and falling slower. Slots 7 and 8 move
                        ' 8 across and 3 down. Slots above 8 keep whatever dx and dy they last
                        ' had.
                        If j = 0 Then
                            ch_Item1_1_dx(i, j) = 0
                            ch_Item1_1_dy(i, j) = 10
                        End If

                        If j = 1 Then
                            ch_Item1_1_dx(i, j) = -2
                            ch_Item1_1_dy(i, j) = 9
                        End If

                        If j = 2 Then
                            ch_Item1_1_dx(i, j) = 2
                            ch_Item1_1_dy(i, j) = 9
                        End If


                        If j = 3 Then
                            ch_Item1_1_dx(i, j) = -4
                            ch_Item1_1_dy(i, j) = 8
                        End If


                        If j = 4 Then
                            ch_Item1_1_dx(i, j) = 4
                            ch_Item1_1_dy(i, j) = 8
                        End If


                        If j = 5 Then
                            ch_Item1_1_dx(i, j) = -6
                            ch_Item1_1_dy(i, j) = 6
                        End If

                        If j = 6 Then
                            ch_Item1_1_dx(i, j) = 6
                            ch_Item1_1_dy(i, j) = 6
                        End If

                        If j = 7 Then
                            ch_Item1_1_dx(i, j) = -8
                            ch_Item1_1_dy(i, j) = 3
                        End If

                        If j = 8 Then
                            ch_Item1_1_dx(i, j) = 8
                            ch_Item1_1_dy(i, j) = 3
                        End If


                        ch_Item1_1_x(i, j) += ch_Item1_1_dx(i, j)
                        ch_Item1_1_y(i, j) += ch_Item1_1_dy(i, j)
                    End If
                End If

                'ロックオン
                If ch_Item1_1_Active2(i, j) = 1 Then

                    ch_Item1_1_dx(i, j) = 0
                    ch_Item1_1_dy(i, j) = 0


                    ' The counter rises by one per tick up to 21, and the scale-like value cn1_1
                    ' follows it. Ticks 1..10 add 2 each, reaching 20, and ticks 11..20 take off 4
                    ' each, ending at -20. On tick 20 the block below fires once.
                    If ch_Item1_1_cnt1_1(i, j) >= 0 And ch_Item1_1_cnt1_1(i, j) <= 20 Then ch_Item1_1_cnt1_1(i, j) += 1
                    If ch_Item1_1_cnt1_1(i, j) >= 1 And ch_Item1_1_cnt1_1(i, j) <= 10 Then ch_Item1_1_cn1_1(i, j) += 2
                    If ch_Item1_1_cnt1_1(i, j) >= 11 And ch_Item1_1_cnt1_1(i, j) <= 20 Then ch_Item1_1_cn1_1(i, j) -= 4


                    ' Completion happens once per pickup. The item is parked at (Er5550, 5550) and
                    ' Active2 becomes 2, which stops this block from running again and stops the
                    ' counter, which is now 21.
                    If ch_Item1_1_cnt1_1(i, j) >= 20 Then
                        ch_Item1_1_cnt1_1(i, j) = 21
                        ch_Item1_1_x(i, j) = Er5550
                        ch_Item1_1_y(i, j) = 5550
                        ch_Item1_1_Active2(i, j) = 2

                        m_Score += 24

                        ' With speed-up off, every pickup resets the shared
                        ' ch_Item1_1_Jiki1_1_Speed to 0. With it on, pickups from enemy slots
                        ' 0..55 between frames 1000 and 6000 raise it by one, capped at 6. Pickups
                        ' outside those ranges leave it unchanged.
                        If m_SpeedUp_On = 0 Then ch_Item1_1_Jiki1_1_Speed = 0
                        If m_SpeedUp_On = 1 Then
                            If m_GameTime >= 1000 And m_GameTime <= 6000 Then
                                If i >= 0 And i <= 55 Then
                                    ch_Item1_1_Jiki1_1_Speed += 1
                                    If ch_Item1_1_Jiki1_1_Speed >= 6 Then ch_Item1_1_Jiki1_1_Speed = 6
                                End If
                            End If
                        End If

                        m_Itemusuu += 1

                    End If

                End If


                '自機とアイテムの当たり判定
                If ch_Item1_1_x(i, j) + 16 >= ch_Jiki1_1_Px And ch_Item1_1_x(i, j) + 16 <= ch_Jiki1_1_Px + 50 Then
                    ' A hit needs the item's point (x+16, y+16) to fall inside the player's 50 by
                    ' 60 box starting at (Px, Py). The test runs for every slot, active or not,
                    ' and sets Active2 to 1 on every tick of contact.
                    If ch_Item1_1_y(i, j) + 16 >= ch_Jiki1_1_Py And ch_Item1_1_y(i, j) + 16 <= ch_Jiki1_1_Py + 60 Then

                        ch_Item1_1_Active2(i, j) = 1

                    End If
                End If


                ' Freeing a slot needs only the y test, so an item that leaves by the sides stays
                ' active until it also falls below B480+100. Active2 is left as it is here.
                If ch_Item1_1_y(i, j) >= B480 + 100 Then
                    ch_Item1_1_x(i, j) = Er5550
                    ch_Item1_1_y(i, j) = 5550
                    ch_Item1_1_dx(i, j) = 0
                    ch_Item1_1_dy(i, j) = 0
                    ch_Item1_1_cnt1_1(i, j) = 0
                    ch_Item1_1_cn1_1(i, j) = 0
                    ch_Item1_1_acnt(i, j) = 0
                    ch_Item1_1_Active(i, j) = 0

                End If

            Next
        Next

    End Sub

    '地上（地面）の敵の配置パターン
    Sub Put_Ptn_Teki_No_01()


        '●    稼ぎキャラ
        If m_GameTime = 340 Then

            ' Each wave fires only on the tick when m_GameTime equals its value exactly. The first
            ' argument is the enemy slot, and each slot used here must also be in the MoveTeki1_1
            ' list in Timer1_Tick. (B360 - 30) / 2 = 165 is the centre column.
            PutTeki1_1p(2, (B360 - 30) / 2, -350, 0, 4)
        End If

        ' Waves 340 to 500 drop enemy pairs into the field from above at column offsets of ±80,
        ' ±50 and ±100 around the centre. All use the trailing arguments 0, 4.
        If m_GameTime = 370 Then

            PutTeki1_1p(0, (B360 - 30) / 2 - 80, -350, 0, 4)
            PutTeki1_1p(1, (B360 - 30) / 2 + 80, -350, 0, 4)
        End If

        If m_GameTime = 470 Then

            PutTeki1_1p(3, (B360 - 30) / 2 - 50, -350, 0, 4)
            PutTeki1_1p(4, (B360 - 30) / 2 + 50, -350, 0, 4)
        End If


        If m_GameTime = 500 Then

            PutTeki1_1p(5, (B360 - 30) / 2 - 100, -350, 0, 4)
            PutTeki1_1p(6, (B360 - 30) / 2 + 100, -350, 0, 4)
        End If

        ' Slots 7 to 10 enter one every 30 frames from x = -90 at height 60 with trailing
        ' arguments 0, 0. The same run is mirrored from B360+60 at frames 900 to 990 using slots
        ' 11 to 14.
        If m_GameTime = 700 Then
            PutTeki1_1p(7, -90, 60, 0, 0)

        End If

        If m_GameTime = 730 Then
            PutTeki1_1p(8, -90, 60, 0, 0)

        End If

        If m_GameTime = 760 Then
            PutTeki1_1p(9, -90, 60, 0, 0)
        End If

        If m_GameTime = 790 Then
            PutTeki1_1p(10, -90, 60, 0, 0)
        End If


        If m_GameTime = 900 Then

            PutTeki1_1p(11, B360 + 60, 60, 0, 0)
        End If

        If m_GameTime = 930 Then

            PutTeki1_1p(12, B360 + 60, 60, 0, 0)
        End If

        If m_GameTime = 960 Then

            PutTeki1_1p(13, B360 + 60, 60, 0, 0)
        End If

        If m_GameTime = 990 Then

            PutTeki1_1p(14, B360 + 60, 60, 0, 0)

        End If

        ' Odd stages 1, 3 and 5 bring in the pair in slots 31 and 32 at frame 1100. Stages 2 and 4
        ' bring it in earlier, at 1040. Both groups place slot 33 at 1200, and other stages get
        ' none of the three.
        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Then
            If m_GameTime = 1100 Then
                PutTeki1_1p(31, (B360 - 30) / 2 - 150, -210, 4, 4)
                PutTeki1_1p(32, (B360 - 30) / 2 + 150, -210, 4, 4)
            End If

            If m_GameTime = 1200 Then
                PutTeki1_1p(33, (B360 - 30) / 2, -210, 4, 4)
            End If
        End If

        If m_Back_No = 2 Or m_Back_No = 4 Then
            If m_GameTime = 1040 Then
                PutTeki1_1p(31, (B360 - 30) / 2 - 150, -210, 4, 4)
                PutTeki1_1p(32, (B360 - 30) / 2 + 150, -210, 4, 4)
            End If

            If m_GameTime = 1200 Then
                PutTeki1_1p(33, (B360 - 30) / 2, -210, 4, 4)
            End If
        End If


        ' Slots 30, 28 and 29 start at y = -790, -550 and -310 and are placed 200 frames apart.
        ' They start closer in as time goes on.
        If m_GameTime = 1350 Then
            PutTeki1_1p(30, (B360 - 30) / 2, -790, 4, 4)
        End If


        If m_GameTime = 1550 Then
            PutTeki1_1p(28, (B360 - 30) / 2, -550, 4, 4)
        End If

        If m_GameTime = 1750 Then
            PutTeki1_1p(29, (B360 - 30) / 2, -310, 4, 4)
        End If


        ' Odd stages place slot 23, then pair 24/25, then pair 26/27 from 1850 to 1950. Even
        ' stages place the same slots in reverse order, from 1800 to 1900.
        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
            If m_GameTime = 1850 Then
                PutTeki1_1p(23, (B360 - 30) / 2 + 60, -360, 0, 4)
            End If

            If m_GameTime = 1900 Then
                PutTeki1_1p(24, (B360 - 30) / 2 - 80, -370, 0, 4)
                PutTeki1_1p(25, (B360 - 30) / 2 + 80, -370, 0, 4)
            End If

            If m_GameTime = 1950 Then
                PutTeki1_1p(26, (B360 - 30) / 2 - 100, -380, 0, 4)
                PutTeki1_1p(27, (B360 - 30) / 2 + 100, -380, 0, 4)
            End If
        End If

        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
            If m_GameTime = 1800 Then
                PutTeki1_1p(26, (B360 - 30) / 2 - 100, -380, 0, 4)
                PutTeki1_1p(27, (B360 - 30) / 2 + 100, -380, 0, 4)
            End If

            If m_GameTime = 1850 Then
                PutTeki1_1p(24, (B360 - 30) / 2 - 80, -370, 0, 4)
                PutTeki1_1p(25, (B360 - 30) / 2 + 80, -370, 0, 4)
            End If

            If m_GameTime = 1900 Then
                PutTeki1_1p(23, (B360 - 30) / 2 + 60, -360, 0, 4)
            End If
        End If


        ' This repeats the side runs from frames 700 to 990 at 20-frame spacing instead of 30.
        ' Slots 15 to 18 enter from the left and slots 19 to 22 from the right.
        If m_GameTime = 2400 Then
            PutTeki1_1p(15, -90, 60, 0, 0)
        End If

        If m_GameTime = 2420 Then
            PutTeki1_1p(16, -90, 60, 0, 0)

        End If

        If m_GameTime = 2440 Then
            PutTeki1_1p(17, -90, 60, 0, 0)

        End If

        If m_GameTime = 2460 Then
            PutTeki1_1p(18, -90, 60, 0, 0)

        End If

        If m_GameTime = 2480 Then
            PutTeki1_1p(19, B360 + 60, 60, 0, 0)

        End If

        If m_GameTime = 2500 Then
            PutTeki1_1p(20, B360 + 60, 60, 0, 0)

        End If

        If m_GameTime = 2520 Then
            PutTeki1_1p(21, B360 + 60, 60, 0, 0)

        End If

        If m_GameTime = 2540 Then
            PutTeki1_1p(22, B360 + 60, 60, 0, 0)

        End If


        If m_GameTime = 2650 Then
            PutTeki1_1p(52, (B360 - 30) / 2, -380, 4, 4)

        End If

        ' This fires on the same frame as the slot 52 placement above. Slots 50 and 51 mirror each
        ' other, at x = -191 and x = B360 + 161.
        If m_GameTime = 2650 Then

            PutTeki1_1p(50, -191, 40, 0, 0)
            PutTeki1_1p(51, B360 + 60 + 101, 40, 0, 0)
        End If

        '●    後半最強攻撃キャラ
        If m_Back_No = 2 Then
            ' Stages 2, 4 and 5 start slots 40 and 41 at y = -420. Stage 3 starts them at -350, so
            ' they arrive sooner. Stages 6 and above use slots 42 and 43 at 2950 instead.
            If m_GameTime = 2935 Then
                PutTeki1_1p(40, (B360 - 30) / 2 - 100, -420, 0, 4)
                PutTeki1_1p(41, (B360 - 30) / 2 + 100, -420, 0, 4)
            End If
        End If

        If m_Back_No = 3 Then
            If m_GameTime = 2935 Then
                PutTeki1_1p(40, (B360 - 30) / 2 - 100, -350, 0, 4)
                PutTeki1_1p(41, (B360 - 30) / 2 + 100, -350, 0, 4)
            End If
        End If

        If m_Back_No = 4 Or m_Back_No = 5 Then
            If m_GameTime = 2935 Then
                PutTeki1_1p(40, (B360 - 30) / 2 - 100, -420, 0, 4)
                PutTeki1_1p(41, (B360 - 30) / 2 + 100, -420, 0, 4)
            End If
        End If

        If m_Back_No >= 6 Then
            If m_GameTime = 2950 Then
                PutTeki1_1p(42, (B360 - 30) / 2 - 100, -350, 0, 4)
                PutTeki1_1p(43, (B360 - 30) / 2 + 100, -350, 0, 4)
            End If
        End If

        If m_GameTime = 2950 Then
            PutTeki1_1p(54, (B360 - 30) / 2, -510, 4, 4)
        End If


        ' At frame 3300 the flag is set for slots 0 to 53 whether they are in play or not. Slot
        ' 54, placed at 2950, falls outside this range.
        If m_GameTime = 3300 Then
            For i As Integer = 0 To 53
                ch_Teki1_1_BonBon(i) = 1
            Next
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The window size is reapplied every tick. An igs1_1 value of 0 gives 376 by 519 and 1 to
        ' 10 gives WG1366 by HG768. Any other value leaves the current size alone.
        If igs1_1 = 0 Then Me.Size = New System.Drawing.Size(376, 519)
        If igs1_1 >= 1 And igs1_1 <= 10 Then Me.Size = New System.Drawing.Size(WG1366, HG768)

        ' This test runs before the increment below, so it fires on the tick whose counter started
        ' at 201. After each counter reset, the first 200 frames still run under the old
        ' m_Back_No. The number moves on at 201, which is why the music chosen at frame 1 belongs
        ' to the stage that starts at 201.
        If m_GameTime = 201 Then m_Back_No += 1 : InitData1_1()


        ' This must come after the line above. It matches only on the tick that has just turned
        ' m_Back_No from 0 to 1, clearing all totals once per full loop.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If

        ' The frame is drawn before the counter moves on. So after a reset to 0, the music checks
        ' below see m_GameTime = 1 on the next tick.
        DisplayImage()
        m_GameTime += 1


        ' Each track starts on frame 1 of a cycle and loops until the next Stop. No track is
        ' started while m_Back_No is 5, so the last one keeps playing through that cycle.
        If m_Back_No = 0 And m_GameTime = 1 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 1 And m_GameTime = 1 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/bgm02.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 2 And m_GameTime = 1 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/bgm03.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 3 And m_GameTime = 1 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/bgm04.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 4 And m_GameTime = 1 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/bgm05.wav", AudioPlayMode.BackgroundLoop)
        End If

        MoveBack0_0_0()
        MoveJiki1_1()
        MoveTelop1_1()


        MoveJiki1_1Shot1_1()
        MoveJiki1_1_Stb1_1_Shot1_1()
        MoveJiki1_1Shot1_2()
        MoveJiki1_1_Stb1_1_Shot1_2()
        MoveJiki1_1Shot1_3()
        MoveJiki1_1_Stb1_1_Shot1_3()
        MoveJiki1_1Shot1_4()
        MoveJiki1_1_Stb1_1_Shot1_4()
        MoveJiki1_1Shot1_5()
        MoveJiki1_1_Stb1_1_Shot1_5()
        MoveJiki1_1Shot1_6()
        MoveJiki1_1_Stb1_1_Shot1_6()
        MoveJiki1_1Shot1_7()
        MoveJiki1_1_Stb1_1_Shot1_7()

        PutJiki1_1_Lock1_1()
        MoveJiki1_1_Ray1_1()
        MoveJiki1_1_Stb1_1_RayShot1_1()

        MoveJiki1_1_Bakuhatuen1_1_0()

        AutoPlay_Jiki1_1()
        RePlay_Jiki1_1()

        ' Enemy placement runs before the MoveTeki1_1 calls, so a newly placed enemy is moved on
        ' the same tick.
        Put_Ptn_Teki_No_01()

        ' Stages 1 to 4 each last 4100 frames before the counter goes back to 0. Stage 0 has no
        ' reset here and lasts only until frame 201 turns it into stage 1. The high score is
        ' updated only while m_Back_No is 1 or more.
        If m_Back_No = 1 Then
            If m_Score > m_HiScore Then m_HiScore = m_Score
            If m_GameTime >= 4100 Then m_GameTime = 0
        End If

        If m_Back_No >= 2 And m_Back_No <= 4 Then
            If m_Score > m_HiScore Then m_HiScore = m_Score
            If m_GameTime >= 4100 Then m_GameTime = 0
        End If


        If m_Back_No = 5 Then
            If m_Score > m_HiScore Then m_HiScore = m_Score
            ' Stage 5 runs to 5500 frames and then returns the game to stage 0. This closes the
            ' loop back to the first track and the score reset at frame 201.
            If m_GameTime >= 5500 Then
                m_GameTime = 0
                m_Back_No = 0
            End If
        End If

        ' Only the slots listed here are moved. Slots 34 to 39, 42 to 49 and 53 get no MoveTeki1_1
        ' call.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)

        MoveTeki1_1(52)
        MoveTeki1_1(50)
        MoveTeki1_1(51)

        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(54)


        If m_Game_Level >= 1 Then
            For i As Integer = 0 To ch_Teki1_1_MAX
                ' On level 1 and up, between frames 200 and 3200, every slot whose Py lies in
                ' 100..B480-100 is passed to SetTeki1_1_V_Val1_1_0 on every tick it qualifies. The
                ' update for those results runs once afterwards for all slots.
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    If ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B480 - 100 Then SetTeki1_1_V_Val1_1_0(i)
                End If
            Next
        End If

        MoveTeki1_1_V_Val1_1_0()


        If m_Game_Level >= 1 Then
            For i As Integer = 0 To ch_Teki1_1_MAX
                If m_GameTime >= 200 And m_GameTime <= 3200 Then
                    ' The second pattern uses a wider band that starts at Py = -40, so enemies
                    ' still entering from above can take part. It is likewise followed by a single
                    ' update call.
                    If ch_Teki1_1_Py(i) >= -40 And ch_Teki1_1_Py(i) <= B480 - 100 Then SetTeki1_1_V4_1_Val0_0_0(i)
                End If
            Next
        End If
        MoveTeki1_1_V4_1_Val0_0_0()


        BonBonJiki1_1()
        BonBonTeki1_1()

        ' MoveItem1_1 reads ch_Teki1_1_BonBon_Cnt and the enemy positions as the calls above leave
        ' them on this tick.
        MoveItem1_1()
        MoveTeki1_1_Bakuhatuen1_1_0()

    End Sub
End Class
