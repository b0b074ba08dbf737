' Runs two of the player's forward shot streams and the burst of particles left on an enemy that a
' shot touches. MoveJiki1_1Shot1_2 and MoveJiki1_1Shot1_3 arm slots 0 to 9 on a timed cycle, move
' each active shot along a stored angle, and test it against every enemy and two grids of enemy
' objects. A touch raises the flag ch_Jiki1_1_Shot1_x_Stb(shot, enemy). The MoveJiki1_1_Stb1_1_*
' methods read that flag as (j, i) to spawn particles at the enemy, and they clear it once a
' particle leaves the screen. The Init methods put every particle in the parked, inactive state
' that the movers expect.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every cell of the (enemy i, shot j, particle k) grid used by
    ''' MoveJiki1_1_Stb1_1_Shot1_1, so each particle is inactive and parked. The mover spawns only
    ''' into cells whose Active is 0.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_1_MAX

                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    ' The parking point (-2550, -3550) lies far past the -100 margin that the
                    ' mover tests, and zero Dx/Dy keep a parked particle still.
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(i, j, k) = 0
                Next k

            Next j
        Next i
    End Sub

    Public Sub MoveJiki1_1_Stb1_1_Shot1_1()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' One generator serves every spawn in this call, and each new particle draws four values
        ' from it.
        Dim ran As System.Random = New System.Random

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_1_MAX

                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_1_MAX
                    ' A particle spawns only when its cell is idle and the flag for this shot and
                    ' enemy is set; that flag is indexed (shot j, enemy i), the reverse of this
                    ' grid's first two indexes. While the flag stays 1, each idle cell of the pair
                    ' respawns on every call.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_1_Stb(j, i) = 1 Then
                        ' Particles start 15 pixels right of and below the enemy's position,
                        ' inside its box.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Each velocity component is the difference of two draws from 0 to 19,
                        ' minus 4. So it ranges from -23 (0 - 19 - 4) to 15 (19 - 0 - 4) and
                        ' averages -4, which gives the burst a drift up and to the left on a
                        ' y-down screen.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = ran.Next(20) - ran.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = ran.Next(20) - ran.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(i, j, k) = 0
                    End If

                    ' A particle spawned above also moves in this same call. Movement comes before
                    ' the zero-speed check below, so a particle drawn with Dy = 0 keeps its row
                    ' for one frame.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = 0
                        ' A vertical speed of 0 becomes -20, so from its second frame such a
                        ' particle climbs 20 pixels per frame. Every active particle therefore
                        ' keeps moving vertically and eventually crosses a margin.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = -20
                        ' A particle is retired once it is 100 pixels beyond any edge, meaning x
                        ' outside -100..WG1366+100 or y outside -100..HG768+100.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) >= HG768 + 100 Then

                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = -3550

                            ' Clearing the pair's flag stops further respawns, so the first
                            ' particle to leave ends the burst. Particles of that pair still in
                            ' flight keep moving until they leave too.
                            ch_Jiki1_1_Shot1_1_Stb(j, i) = 0

                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0
                        End If
                    End If
                Next k

            Next j
        Next i

    End Sub


    ''' <summary>
    ''' Arms slot m_Suu of the left stream 30 pixels above the player with zero speed.
    ''' MoveJiki1_1Shot1_2 then sets or grows the speed.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_2(ByVal m_Suu As Integer)

        ' The +10 - 10 nets to zero, so this stream starts at the player's x, 20 pixels left of
        ' the Shot1_3 stream.
        ch_Jiki1_1_Shot1_2_Px(m_Suu) = ch_Jiki1_1_Px + 10 - 10
        ch_Jiki1_1_Shot1_2_Py(m_Suu) = ch_Jiki1_1_Py - 30
        ' Zero speeds matter only in the mover's accelerating mode, where Dx and Dy grow by 2 per
        ' frame from here. In the other mode the mover overwrites them with 30.
        ch_Jiki1_1_Shot1_2_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_2_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_2_Drt(m_Suu) = 0
        ' 260° and 250° are both a little left of straight up on a y-down screen. For any other
        ' Shot1_1_No value the slot keeps its previous angle.
        If ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 2 Then
            ch_Jiki1_1_Shot1_2_Dr(m_Suu) = 260 * Math.PI / 180
        End If
        If ch_Jiki1_1_Shot1_1_No = 3 Then
            ch_Jiki1_1_Shot1_2_Dr(m_Suu) = 250 * Math.PI / 180
        End If
        ch_Jiki1_1_Shot1_2_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_2_Acnt(m_Suu) = 0
        ' MoveJiki1_1Shot1_2 calls this before its movement loop, so a newly armed shot moves and
        ' is collision-tested in the same call.
        ch_Jiki1_1_Shot1_2_Active(m_Suu) = 1

    End Sub

    Private Sub MoveJiki1_1Shot1_2()

        ' While the firing flag is 1, ch_Jiki1_1_Shot1_2_Py_St counts frames and arms a slot every
        ' third count: slot 1 at 3, slot 2 at 6, and so on through slot 9 at 27.
        If ch_Jiki1_1_Shot1_2_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_2_Py_St += 1
            ' The count is raised before these tests, so slot 0 is armed only when the count
            ' arrives here as -1. After a reset to 0, the next test sees 1.
            If ch_Jiki1_1_Shot1_2_Py_St = 0 Then PutJiki1_1Shot1_2(0)
            If ch_Jiki1_1_Shot1_2_Py_St = 3 Then PutJiki1_1Shot1_2(1)
            If ch_Jiki1_1_Shot1_2_Py_St = 6 Then PutJiki1_1Shot1_2(2)
            If ch_Jiki1_1_Shot1_2_Py_St = 9 Then PutJiki1_1Shot1_2(3)
            If ch_Jiki1_1_Shot1_2_Py_St = 12 Then PutJiki1_1Shot1_2(4)
            If ch_Jiki1_1_Shot1_2_Py_St = 15 Then PutJiki1_1Shot1_2(5)
            If ch_Jiki1_1_Shot1_2_Py_St = 18 Then PutJiki1_1Shot1_2(6)
            If ch_Jiki1_1_Shot1_2_Py_St = 21 Then PutJiki1_1Shot1_2(7)
            If ch_Jiki1_1_Shot1_2_Py_St = 24 Then PutJiki1_1Shot1_2(8)
            If ch_Jiki1_1_Shot1_2_Py_St = 27 Then PutJiki1_1Shot1_2(9)
            ' Resetting at 27 repeats the cycle. A slot still in flight when its count comes round
            ' again is re-armed from the player, whatever its Active value.
            If ch_Jiki1_1_Shot1_2_Py_St >= 27 Then ch_Jiki1_1_Shot1_2_Py_St = 0
        End If

        Dim i As Integer
        Dim no As Integer
        For i = 0 To ch_Jiki1_1_Shot1_2_MAX
            If ch_Jiki1_1_Shot1_2_Active(i) = 1 Then
                ' With ch_Jiki1_1_Shot1_2_No equal to 7 or 13, the shot accelerates at 2, 4, 6 and
                ' so on per frame from the zero set in PutJiki1_1Shot1_2. Otherwise it flies at a
                ' constant 30.
                If ch_Jiki1_1_Shot1_2_No = 7 Or ch_Jiki1_1_Shot1_2_No = 13 Then
                    ch_Jiki1_1_Shot1_2_Dx(i) += 2
                    ch_Jiki1_1_Shot1_2_Dy(i) += 2
                Else
                    ch_Jiki1_1_Shot1_2_Dx(i) = 30
                    ch_Jiki1_1_Shot1_2_Dy(i) = 30
                End If
                ' With m_Jiki_No at 3, a shot more than 150 pixels above the player turns to 3π/2
                ' (270°). There sin is -1 and cos rounds to 0, so the shot goes straight up.
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_2_Py(i) < ch_Jiki1_1_Py - 150 Then
                        ch_Jiki1_1_Shot1_2_Dr(i) = 3 * Math.PI / 2
                    End If
                End If
                ' CInt rounds each step to a whole pixel. At speed 30 and 260° (cos -0.174, sin
                ' -0.985) the step is -5 in x and -30 in y; at 250° it is -10 and -28. In the
                ' accelerating mode, the first step at 260° is 0 in x and -2 in y.
                ch_Jiki1_1_Shot1_2_Px(i) += CInt(ch_Jiki1_1_Shot1_2_Dx(i) * Math.Cos(ch_Jiki1_1_Shot1_2_Dr(i)))
                ch_Jiki1_1_Shot1_2_Py(i) += CInt(ch_Jiki1_1_Shot1_2_Dy(i) * Math.Sin(ch_Jiki1_1_Shot1_2_Dr(i)))
                ' Only y is tested, so a shot that drifts sideways off screen stays active until
                ' it is 100 pixels beyond the top or bottom.
                If ch_Jiki1_1_Shot1_2_Py(i) <= -100 Or ch_Jiki1_1_Shot1_2_Py(i) >= HG768 + 100 Then
                    ch_Jiki1_1_Shot1_2_Px(i) = Er5550
                    ch_Jiki1_1_Shot1_2_Py(i) = Er5550
                    ch_Jiki1_1_Shot1_2_Active(i) = 0
                End If
                ' For this shot every enemy index is tested, and the bands below set the least Py
                ' at which an enemy can be struck. Boxes overlap when the shot's 30×30 square
                ' meets the enemy's box, 30 wide and 60 tall. For example, a shot at (80, 350)
                ' touches an enemy at (100, 300), since 110 ≥ 100, 80 ≤ 130, 380 ≥ 300 and 350 ≤
                ' 360.
                For no = 0 To ch_Teki1_1_MAX

                    ' Enemies 0 to 53 can be struck only once their Py is 190 or more. A hit
                    ' retires the shot and raises its Stb flag either way, but sets BonBon only
                    ' while m_Laser_On is 0.
                    If no >= 0 And no <= 53 Then

                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 190 And _
                        ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(no) = 1
                            End If
                            ' The enemy loop does not stop here, so the remaining enemy and object
                            ' tests in this pass still use the shot's position. One shot can
                            ' therefore hit several enemies on the same frame.
                            ch_Jiki1_1_Shot1_2_Active(i) = 0

                            ' MoveJiki1_1_Stb1_1_Shot1_2 reads this (shot, enemy) flag to spawn
                            ' the particle burst at this enemy.
                            ch_Jiki1_1_Shot1_2_Stb(i, no) = 1

                        End If

                    End If

                    ' Enemy 54 can be struck from Py 160. Its BonBon needs m_Laser_On at 0 and
                    ' m_GameTime at 3200 or more; before that, a hit still retires the shot and
                    ' starts particles.
                    If no = 54 Then
                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 160 And _
                        ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                If m_GameTime >= 3200 Then

                                    ch_Teki1_1_BonBon(no) = 1

                                End If

                            End If
                            ch_Jiki1_1_Shot1_2_Active(i) = 0

                            ch_Jiki1_1_Shot1_2_Stb(i, no) = 1

                        End If
                    End If
                    ' Enemy 55 can be struck only at Py 360 or more, under the same laser rule as
                    ' enemies 0 to 53.
                    If no = 55 Then
                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 360 And _
                        ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(no) = 1
                            End If
                            ch_Jiki1_1_Shot1_2_Active(i) = 0

                            ch_Jiki1_1_Shot1_2_Stb(i, no) = 1

                        End If
                    End If

                    ' From index 56 up to ch_Teki1_1_MAX, a hit sets BonBon whatever m_Laser_On
                    ' is.
                    If no >= 56 And no <= ch_Teki1_1_MAX Then

                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 190 And _
                        ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            ch_Teki1_1_BonBon(no) = 1

                            ch_Jiki1_1_Shot1_2_Active(i) = 0

                            ch_Jiki1_1_Shot1_2_Stb(i, no) = 1

                        End If
                    End If

                    ' Every enemy at Py 190 or less is tested again here. A touch only raises the
                    ' particle flag and leaves the shot active and BonBon alone, so a shot keeps
                    ' the flag raised on each frame it overlaps such an enemy. The bands meet at
                    ' their edges: an enemy at exactly 190, or enemy 54 anywhere from 160 to 190,
                    ' matches both here and in its band above.
                    If no >= 0 And no <= ch_Teki1_1_MAX Then

                        '敵に当たった

                        If ch_Teki1_1_Py(no) <= 190 And _
                        ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            ch_Jiki1_1_Shot1_2_Stb(i, no) = 1

                        End If
                    End If

                Next

                Dim j As Integer
                Dim k As Integer
                ' Objects in the ch_Teki1_1_M_Val1_1_0 grid, indexed (enemy j, item k), are tested
                ' next. A hit sets that object's bonbon but neither retires the shot nor raises a
                ' particle flag, so one shot can strike several objects.
                For j = 0 To ch_Teki1_1_MAX
                    For k = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        ' An object can be struck only once its y reaches B480 - 500.
                        If ch_Teki1_1_M_Val1_1_0_y(j, k) >= B480 - 500 Then
                            ' The object's box spans x - 10 to x + 30 and y to y + 40, tested
                            ' against the shot's 30×30 square.
                            If ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_0_x(j, k) - 10 And _
                                ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_M_Val1_1_0_x(j, k) + 30 And _
                                    ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_0_y(j, k) And _
                                        ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_M_Val1_1_0_y(j, k) + 40 Then
                                ch_Teki1_1_M_Val1_1_0_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                Next

                Dim l As Integer
                Dim m As Integer
                ' The second grid, ch_Teki1_1_M_Val1_1_1, uses the same threshold, box and effect.
                For l = 0 To ch_Teki1_1_MAX
                    For m = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        If ch_Teki1_1_M_Val1_1_1_y(l, m) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_2_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_1_x(l, m) - 10 And _
                                ch_Jiki1_1_Shot1_2_Px(i) <= ch_Teki1_1_M_Val1_1_1_x(l, m) + 30 And _
                                    ch_Jiki1_1_Shot1_2_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_1_y(l, m) And _
                                        ch_Jiki1_1_Shot1_2_Py(i) <= ch_Teki1_1_M_Val1_1_1_y(l, m) + 40 Then
                                ch_Teki1_1_M_Val1_1_1_bonbon(l, m) = 1
                            End If
                        End If
                    Next
                Next

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Gives the grid that MoveJiki1_1_Stb1_1_Shot1_2 uses the same reset as
    ''' InitJiki1_1_Stb1_1_Shot1_1. Here the middle index runs over the Shot1_2 slots.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_2()

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_2_MAX

                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_2_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_2_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_2_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_2_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_2_Sxyct(i, j, k) = 0
                Next k

            Next j
        Next i

    End Sub
    ''' <summary>
    ''' Uses the same spawn, move and retire rules as MoveJiki1_1_Stb1_1_Shot1_1, driven by
    ''' ch_Jiki1_1_Shot1_2_Stb, which MoveJiki1_1Shot1_2 raises on contact.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_2()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Dim ran As System.Random = New System.Random

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_2_MAX

                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_2_MAX
                    ' The flag is read as (shot j, enemy i), matching how MoveJiki1_1Shot1_2
                    ' writes it as (i, no).
                    If ch_Jiki1_1_Stb1_1_Shot1_2_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_2_Stb(j, i) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Same range as the other particle grid: -23 to 15 per component,
                        ' averaging -4.
                        ch_Jiki1_1_Stb1_1_Shot1_2_Dx(i, j, k) = ran.Next(20) - ran.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_2_Dy(i, j, k) = ran.Next(20) - ran.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_2_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_2_Sxyct(i, j, k) = 0
                    End If

                    If ch_Jiki1_1_Stb1_1_Shot1_2_Active(i, j, k) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_2_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_2_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_2_Dx(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_2_Dx(i, j, k) = 0
                        If ch_Jiki1_1_Stb1_1_Shot1_2_Dy(i, j, k) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_2_Dy(i, j, k) = -20
                        If ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) >= HG768 + 100 Then

                            ch_Jiki1_1_Stb1_1_Shot1_2_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_2_Py(i, j, k) = -3550

                            ' Clearing the flag ends the burst for this pair. A later touch by the
                            ' same slot on the same enemy raises it again and starts a new burst.
                            ch_Jiki1_1_Shot1_2_Stb(j, i) = 0

                            ch_Jiki1_1_Stb1_1_Shot1_2_Active(i, j, k) = 0
                        End If
                    End If
                Next k

            Next j
        Next i

    End Sub


    ''' <summary>
    ''' Mirror of PutJiki1_1Shot1_2: 280° and 290° are the same angles reflected to the right of
    ''' straight up. At speed 30 and 280°, a shot moves +5 in x and -30 in y each frame.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_3(ByVal m_Suu As Integer)

        ' The +10 + 10 places this stream 20 pixels right of the Shot1_2 stream, which starts at
        ' the player's x.
        ch_Jiki1_1_Shot1_3_Px(m_Suu) = ch_Jiki1_1_Px + 10 + 10
        ch_Jiki1_1_Shot1_3_Py(m_Suu) = ch_Jiki1_1_Py - 30
        ch_Jiki1_1_Shot1_3_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_3_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_3_Drt(m_Suu) = 0
        ' The angle is chosen by ch_Jiki1_1_Shot1_1_No, as in the left stream, and other values
        ' keep the slot's previous angle. At 290° and speed 30 the step is +10 in x and -28 in y.
        If ch_Jiki1_1_Shot1_1_No = 1 Or ch_Jiki1_1_Shot1_1_No = 2 Then
            ch_Jiki1_1_Shot1_3_Dr(m_Suu) = 280 * Math.PI / 180
        End If
        If ch_Jiki1_1_Shot1_1_No = 3 Then
            ch_Jiki1_1_Shot1_3_Dr(m_Suu) = 290 * Math.PI / 180
        End If
        ch_Jiki1_1_Shot1_3_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_3_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_3_Active(m_Suu) = 1

    End Sub

    ''' <summary>
    ''' Applies the same launch cycle, speed modes, straight-up turn and collision rules as
    ''' MoveJiki1_1Shot1_2 to the right stream and its ch_Jiki1_1_Shot1_3_Stb flags.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_3()

        If ch_Jiki1_1_Shot1_3_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_3_Py_St += 1
            ' As in the left stream, slot 0 is armed only when the count arrives here as -1.
            If ch_Jiki1_1_Shot1_3_Py_St = 0 Then PutJiki1_1Shot1_3(0)
            If ch_Jiki1_1_Shot1_3_Py_St = 3 Then PutJiki1_1Shot1_3(1)
            If ch_Jiki1_1_Shot1_3_Py_St = 6 Then PutJiki1_1Shot1_3(2)
            If ch_Jiki1_1_Shot1_3_Py_St = 9 Then PutJiki1_1Shot1_3(3)
            If ch_Jiki1_1_Shot1_3_Py_St = 12 Then PutJiki1_1Shot1_3(4)
            If ch_Jiki1_1_Shot1_3_Py_St = 15 Then PutJiki1_1Shot1_3(5)
            If ch_Jiki1_1_Shot1_3_Py_St = 18 Then PutJiki1_1Shot1_3(6)
            If ch_Jiki1_1_Shot1_3_Py_St = 21 Then PutJiki1_1Shot1_3(7)
            If ch_Jiki1_1_Shot1_3_Py_St = 24 Then PutJiki1_1Shot1_3(8)
            If ch_Jiki1_1_Shot1_3_Py_St = 27 Then PutJiki1_1Shot1_3(9)
            If ch_Jiki1_1_Shot1_3_Py_St >= 27 Then ch_Jiki1_1_Shot1_3_Py_St = 0
        End If

        Dim i As Integer
        Dim no As Integer
        For i = 0 To ch_Jiki1_1_Shot1_3_MAX
            If ch_Jiki1_1_Shot1_3_Active(i) = 1 Then
                If ch_Jiki1_1_Shot1_3_No = 7 Or ch_Jiki1_1_Shot1_3_No = 13 Then
                    ch_Jiki1_1_Shot1_3_Dx(i) += 2
                    ch_Jiki1_1_Shot1_3_Dy(i) += 2
                Else
                    ch_Jiki1_1_Shot1_3_Dx(i) = 30
                    ch_Jiki1_1_Shot1_3_Dy(i) = 30
                End If
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_3_Py(i) < ch_Jiki1_1_Py - 150 Then
                        ch_Jiki1_1_Shot1_3_Dr(i) = 3 * Math.PI / 2
                    End If
                End If
                ch_Jiki1_1_Shot1_3_Px(i) += CInt(ch_Jiki1_1_Shot1_3_Dx(i) * Math.Cos(ch_Jiki1_1_Shot1_3_Dr(i)))
                ch_Jiki1_1_Shot1_3_Py(i) += CInt(ch_Jiki1_1_Shot1_3_Dy(i) * Math.Sin(ch_Jiki1_1_Shot1_3_Dr(i)))
                ' As on the left, only y retires the shot, and the tests below still run this
                ' frame with the parked coordinates.
                If ch_Jiki1_1_Shot1_3_Py(i) <= -100 Or ch_Jiki1_1_Shot1_3_Py(i) >= HG768 + 100 Then
                    ch_Jiki1_1_Shot1_3_Px(i) = Er5550
                    ch_Jiki1_1_Shot1_3_Py(i) = Er5550
                    ch_Jiki1_1_Shot1_3_Active(i) = 0
                End If
                For no = 0 To ch_Teki1_1_MAX

                    ' The bands match the left stream: 0 to 53 from Py 190, 54 from 160 with the
                    ' 3200 time gate, 55 from 360, and 56 upward whatever m_Laser_On is.
                    If no >= 0 And no <= 53 Then

                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 190 And _
                        ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(no) = 1
                            End If
                            ch_Jiki1_1_Shot1_3_Active(i) = 0

                            ch_Jiki1_1_Shot1_3_Stb(i, no) = 1

                        End If

                    End If
                    If no = 54 Then
                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 160 And _
                        ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                If m_GameTime >= 3200 Then

                                    ch_Teki1_1_BonBon(no) = 1

                                End If

                            End If
                            ch_Jiki1_1_Shot1_3_Active(i) = 0

                            ch_Jiki1_1_Shot1_3_Stb(i, no) = 1

                        End If
                    End If
                    If no = 55 Then
                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 360 And _
                        ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(no) = 1
                            End If
                            ch_Jiki1_1_Shot1_3_Active(i) = 0

                            ch_Jiki1_1_Shot1_3_Stb(i, no) = 1

                        End If
                    End If

                    If no >= 56 And no <= ch_Teki1_1_MAX Then

                        '敵に当たった
                        If ch_Teki1_1_Py(no) >= 190 And _
                        ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            ch_Teki1_1_BonBon(no) = 1

                            ch_Jiki1_1_Shot1_3_Active(i) = 0

                            ch_Jiki1_1_Shot1_3_Stb(i, no) = 1

                        End If
                    End If

                    ' Enemies at Py 190 or less only receive the particle flag, and the shot keeps
                    ' flying.
                    If no >= 0 And no <= ch_Teki1_1_MAX Then

                        '敵に当たった

                        If ch_Teki1_1_Py(no) <= 190 And _
                        ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_Px(no) And _
                            ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_Px(no) + 30 And _
                                ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_Py(no) And _
                                    ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_Py(no) + 60 Then

                            ch_Jiki1_1_Shot1_3_Stb(i, no) = 1

                        End If
                    End If


                Next

                Dim j As Integer
                Dim k As Integer
                ' Object hits set bonbon without retiring the shot, exactly as in the left stream.
                For j = 0 To ch_Teki1_1_MAX
                    For k = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        If ch_Teki1_1_M_Val1_1_0_y(j, k) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_0_x(j, k) - 10 And _
                                ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_M_Val1_1_0_x(j, k) + 30 And _
                                    ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_0_y(j, k) And _
                                        ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_M_Val1_1_0_y(j, k) + 40 Then
                                ch_Teki1_1_M_Val1_1_0_bonbon(j, k) = 1

                            End If
                        End If

                    Next
                Next

                Dim l As Integer
                Dim m As Integer
                For l = 0 To ch_Teki1_1_MAX
                    For m = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        If ch_Teki1_1_M_Val1_1_1_y(l, m) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_3_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_1_x(l, m) - 10 And _
                                ch_Jiki1_1_Shot1_3_Px(i) <= ch_Teki1_1_M_Val1_1_1_x(l, m) + 30 And _
                                    ch_Jiki1_1_Shot1_3_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_1_y(l, m) And _
                                        ch_Jiki1_1_Shot1_3_Py(i) <= ch_Teki1_1_M_Val1_1_1_y(l, m) + 40 Then
                                ch_Teki1_1_M_Val1_1_1_bonbon(l, m) = 1
                            End If
                        End If
                    Next
                Next

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Parks and deactivates every particle in the grid sized by the Shot1_3 slots, in the same way
    ''' as the two other Init methods.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_3()

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Jiki1_1_Shot1_3_MAX

                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_3_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_3_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_3_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_3_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_3_Sxyct(i, j, k) = 0
                Next k

            Next j
        Next i

    End Sub

End Class
