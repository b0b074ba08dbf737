' Moves two families of player shots (5 and 6) that swing along curved paths in opposite
' directions, tests them against enemies and two sets of smaller enemy objects, and animates
' particle bursts released at enemies the shots touch. Each tick a shot mover places a new shot
' every third tick while its fire flag is 1, then turns and advances every active shot. On overlap
' it raises the target's BonBon flag and the Stb(shot, enemy) flag. The particle mover for the
' same family reads Stb to spawn a burst at that enemy and clears it when a particle leaves the
' screen. The matching Init routine parks every particle and marks it inactive. All state lives in
' Form1 fields shared with the rest of the class.
Imports System.Math


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-tick update for shot family 5: fires new shots while the fire flag is 1, then steers,
    ''' moves and hit-tests each active slot in turn.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_5()
        'Shot
        If ch_Jiki1_1_Shot1_5_Py_Ft = 1 Then
            ' The counter is incremented before it is compared, so the 0 case is reached only when
            ' the counter held -1; in a cycle that starts from 0, ticks 3, 6 … 27 place slots 1 to
            ' 9, one shot every third tick.
            ch_Jiki1_1_Shot1_5_Py_St += 1
            If ch_Jiki1_1_Shot1_5_Py_St = 0 Then PutJiki1_1Shot1_5(0)
            If ch_Jiki1_1_Shot1_5_Py_St = 3 Then PutJiki1_1Shot1_5(1)
            If ch_Jiki1_1_Shot1_5_Py_St = 6 Then PutJiki1_1Shot1_5(2)
            If ch_Jiki1_1_Shot1_5_Py_St = 9 Then PutJiki1_1Shot1_5(3)
            If ch_Jiki1_1_Shot1_5_Py_St = 12 Then PutJiki1_1Shot1_5(4)
            If ch_Jiki1_1_Shot1_5_Py_St = 15 Then PutJiki1_1Shot1_5(5)
            If ch_Jiki1_1_Shot1_5_Py_St = 18 Then PutJiki1_1Shot1_5(6)
            If ch_Jiki1_1_Shot1_5_Py_St = 21 Then PutJiki1_1Shot1_5(7)
            If ch_Jiki1_1_Shot1_5_Py_St = 24 Then PutJiki1_1Shot1_5(8)
            If ch_Jiki1_1_Shot1_5_Py_St = 27 Then PutJiki1_1Shot1_5(9)
            ' The wrap happens on the same tick that slot 9 was placed at 27, so the next tick
            ' counts 1 again.
            If ch_Jiki1_1_Shot1_5_Py_St >= 27 Then ch_Jiki1_1_Shot1_5_Py_St = 0
        End If

        ' Both bounds are inclusive, so the arrays need MAX + 1 elements.
        For m_Suu As Integer = 0 To ch_Jiki1_1_Shot1_5_MAX
            If ch_Jiki1_1_Shot1_5_Active(m_Suu) = 1 Then
                ' Shot numbers 7 and 13 accelerate by 2 per tick from whatever speed the placing
                ' call left. Every other number flies at a constant 30 on both axes.
                If ch_Jiki1_1_Shot1_5_No = 7 Or ch_Jiki1_1_Shot1_5_No = 13 Then
                    ch_Jiki1_1_Shot1_5_Dx(m_Suu) += 2
                    ch_Jiki1_1_Shot1_5_Dy(m_Suu) += 2
                Else
                    ch_Jiki1_1_Shot1_5_Dx(m_Suu) = 30
                    ch_Jiki1_1_Shot1_5_Dy(m_Suu) = 30
                End If
                ' With player number 3, a shot more than 150 pixels above the player is pointed
                ' straight up (Sin of 270° is -1). This happens before the turn below, so during
                ' the first six ticks of a turn cycle it still leaves the tick bent 23° away from
                ' vertical.
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_5_Py(m_Suu) < (ch_Jiki1_1_Py - 150) Then
                        ch_Jiki1_1_Shot1_5_Dr(m_Suu) = 270.0 * PI / 180.0
                    End If
                End If
                ' Turn schedule over a 31-tick cycle: ticks 1–6 add 23° each (138°), ticks 7–30
                ' add 1° each (24°), and tick 31 only resets the counter. That gives 162° of turn
                ' per cycle.
                ch_Jiki1_1_Shot1_5_Drt(m_Suu) += 1
                If ch_Jiki1_1_Shot1_5_Drt(m_Suu) >= 1 And ch_Jiki1_1_Shot1_5_Drt(m_Suu) <= 6 Then ch_Jiki1_1_Shot1_5_Dr(m_Suu) += 23.0 * PI / 180.0
                If ch_Jiki1_1_Shot1_5_Drt(m_Suu) >= 7 And ch_Jiki1_1_Shot1_5_Drt(m_Suu) <= 30 Then ch_Jiki1_1_Shot1_5_Dr(m_Suu) += 1.0 * PI / 180.0
                If ch_Jiki1_1_Shot1_5_Drt(m_Suu) >= 31 Then ch_Jiki1_1_Shot1_5_Drt(m_Suu) = 0
                ' CInt rounds the scaled cosine and sine to the nearest integer, so a component
                ' under 0.5 pixel contributes nothing that tick.
                ch_Jiki1_1_Shot1_5_Px(m_Suu) += CInt(ch_Jiki1_1_Shot1_5_Dx(m_Suu) * Cos(ch_Jiki1_1_Shot1_5_Dr(m_Suu)))
                ch_Jiki1_1_Shot1_5_Py(m_Suu) += CInt(ch_Jiki1_1_Shot1_5_Dy(m_Suu) * Sin(ch_Jiki1_1_Shot1_5_Dr(m_Suu)))
                'Fire Hantei
                If ch_Jiki1_1_Shot1_5_Py(m_Suu) <= -100 Or ch_Jiki1_1_Shot1_5_Py(m_Suu) >= (B480 + 100) Then
                    ' Only the vertical position retires a shot; a shot that leaves sideways stays
                    ' active until Py passes a limit. The retired shot is parked at Er5550, and
                    ' the hit tests below still run for it this tick with those parked
                    ' coordinates.
                    ch_Jiki1_1_Shot1_5_Px(m_Suu) = Er5550
                    ch_Jiki1_1_Shot1_5_Py(m_Suu) = Er5550
                    ch_Jiki1_1_Shot1_5_Active(m_Suu) = 0
                End If
                ' Active is not re-checked inside this loop, so one shot that overlaps several
                ' enemies in the same tick marks all of them.
                For m_Suu2 As Integer = 0 To ch_Teki1_1_MAX
                    'Teki 0
                    If m_Suu2 >= 0 And m_Suu2 <= 53 Then
                        ' Regular enemies 0–53 count only once their Py reaches 190. The shot is
                        ' treated as 30×30 and the enemy as 30 wide and 60 tall. Example: an enemy
                        ' at (400, 300) is hit when the shot's Px is 370–430 and its Py is
                        ' 270–360.
                        If ch_Teki1_1_Py(m_Suu2) >= 190 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            ' While the laser flag is set, the shot is still consumed and Stb
                            ' still set, but BonBon is not raised.
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_5_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_5_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Boss
                    If m_Suu2 = 54 Then
                        ' Enemy 54 uses a lower entry line of 160 and takes BonBon only when the
                        ' laser is off and m_GameTime is at least 3200. Before that time a hit
                        ' still consumes the shot and sets Stb.
                        If ch_Teki1_1_Py(m_Suu2) >= 160 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            If m_Laser_On = 0 Then
                                If m_GameTime >= 3200 Then
                                    ch_Teki1_1_BonBon(m_Suu2) = 1
                                End If
                            End If
                            ch_Jiki1_1_Shot1_5_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_5_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Boss
                    If m_Suu2 = 55 Then
                        ' Enemy 55 can be hit only after its Py reaches 360; otherwise it is
                        ' handled like enemies 0–53.
                        If ch_Teki1_1_Py(m_Suu2) >= 360 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_5_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_5_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Teki 1
                    If m_Suu2 >= 56 And m_Suu2 <= ch_Teki1_1_MAX Then
                        ' Enemies from 56 upward get BonBon even while the laser is on.
                        If ch_Teki1_1_Py(m_Suu2) >= 190 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_5_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_5_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'dummy stb set 1
                    If m_Suu2 >= 0 And m_Suu2 <= ch_Teki1_1_MAX Then
                        ' Above the entry line, an overlap sets only Stb, so a particle burst
                        ' appears while the shot flies on and no damage flag is raised. At exactly
                        ' Py = 190 both this test and the entry test above apply.
                        If ch_Teki1_1_Py(m_Suu2) <= 190 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            ch_Jiki1_1_Shot1_5_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                Next m_Suu2
                'RenmaKuro
                For m_Suu3 As Integer = 0 To ch_Teki1_1_MAX
                    ' Objects in the first secondary set are tested for every enemy slot. The test
                    ' gates on y ≥ B480 − 500 and uses a box 40 wide (x − 10 to x + 30) and 40
                    ' tall. The shot is not deactivated here, so it can pass through and mark many
                    ' of them.
                    For m_Suu4 As Integer = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        If ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) >= B480 - 500 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) - 10 And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) + 40 Then
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_Suu3, m_Suu4) = 1
                        End If
                    Next m_Suu4
                Next m_Suu3
                'RenmaSiro
                For m_Suu5 As Integer = 0 To ch_Teki1_1_MAX
                    For m_Suu6 As Integer = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        ' Same pass-through test for the second secondary set, with the same box
                        ' and gate.
                        If ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) >= B480 - 500 And ch_Jiki1_1_Shot1_5_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) - 10 And ch_Jiki1_1_Shot1_5_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) + 30 And ch_Jiki1_1_Shot1_5_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) And ch_Jiki1_1_Shot1_5_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) + 40 Then
                            ch_Teki1_1_M_Val1_1_1_bonbon(m_Suu5, m_Suu6) = 1
                        End If
                    Next m_Suu6
                Next m_Suu5
            End If
        Next m_Suu
    End Sub
    ''' <summary>
    ''' Resets every particle of every (enemy, shot, particle) triple for family 5 to the parked
    ''' coordinates with zero speed, inactive, and its Sxyct counter at 0.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_5()
        'Reset(ResetSTB)
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Jiki1_1_Shot1_5_MAX
                For k As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_5_MAX
                    ' The parked coordinates lie past the mover's −100 limits, so a particle is
                    ' only drawn back into play by a fresh spawn.
                    ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_5_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_5_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_5_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_5_Sxyct(i, j, k) = 0
                Next k
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Per-tick particle update for family 5. An inactive particle whose Stb(shot, enemy) is 1
    ''' spawns at that enemy and moves in a straight line until it crosses a screen edge.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_5()
        ' A new Random is created on every call; the values drawn below come only from this
        ' instance.
        Dim r As New Random
        'Fire On Teki Die
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Jiki1_1_Shot1_5_MAX
                For k As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_5_MAX
                    'Moving Hantei Ue Shita
                    If ch_Jiki1_1_Stb1_1_Shot1_5_Active(i, j, k) = 0 And _
                       ch_Jiki1_1_Shot1_5_Stb(j, i) = 1 Then
                        ' Note the index order: particles are (enemy i, shot j, particle k), while
                        ' Stb is (shot j, enemy i). Every particle of the triple spawns on the
                        ' same tick, 15 pixels right of and below the enemy's Px/Py.
                        ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Each Next(20) yields 0–19, so speed ranges from −23 to 15 per axis,
                        ' averaging −4. This drifts bursts up and to the left. Example: draws of 5
                        ' and 12 give 5 − 12 − 4 = −11.
                        ch_Jiki1_1_Stb1_1_Shot1_5_Dx(i, j, k) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_5_Dy(i, j, k) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_5_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_5_Sxyct(i, j, k) = 0
                    End If
                    'Moving Hantei Ue Shita
                    If ch_Jiki1_1_Stb1_1_Shot1_5_Active(i, j, k) = 1 Then
                        ' The move uses this tick's speed before the zero-speed correction below,
                        ' so a particle drawn with Dy 0 stays level for one tick.
                        ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_5_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_5_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_5_Dx(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_5_Dx(i, j, k) = 0
                        End If
                        ' A zero vertical speed becomes −20, so no particle hovers at one height;
                        ' it rises from the next tick on.
                        If ch_Jiki1_1_Stb1_1_Shot1_5_Dy(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_5_Dy(i, j, k) = -20
                        End If
                        'Move Out
                        If ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) >= (WG1366 + 100) Or ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) >= (HG768 + 100) Then
                            ' Particles are bounded by the full WG1366 × HG768 area on all four
                            ' sides, not by B480. The first particle to leave clears Stb(shot,
                            ' enemy), so freed slots do not respawn until a shot marks that enemy
                            ' again. The other particles of the burst keep flying until they leave
                            ' too.
                            ch_Jiki1_1_Stb1_1_Shot1_5_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_5_Py(i, j, k) = -3550
                            ch_Jiki1_1_Shot1_5_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_5_Active(i, j, k) = 0
                        End If
                    End If
                Next k
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Places shot slot m_Suu for family 6 at 20 pixels right of and 15 below the player, stopped,
    ''' with its turn counter restarted. The starting angle is set to 40° only for shot number 5;
    ''' for any other number the slot keeps the angle it had when it was last retired.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_6(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_6_Px(m_Suu) = ch_Jiki1_1_Px + 10 + 10
        ch_Jiki1_1_Shot1_6_Py(m_Suu) = ch_Jiki1_1_Py + 15

        ch_Jiki1_1_Shot1_6_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_6_Dy(m_Suu) = 0

        ch_Jiki1_1_Shot1_6_Drt(m_Suu) = 0
        If ch_Jiki1_1_Shot1_6_No = 5 Then
            ch_Jiki1_1_Shot1_6_Dr(m_Suu) = 40.0 * PI / 180.0
        End If
        ch_Jiki1_1_Shot1_6_Stf(m_Suu) = 1

        ch_Jiki1_1_Shot1_6_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_6_Active(m_Suu) = 1
    End Sub
    ''' <summary>
    ''' Mirror of the family 5 mover: same firing rhythm, speeds, limits and hit tests, but the turn
    ''' is subtracted so the path curls the other way.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_6()
        'Shot
        If ch_Jiki1_1_Shot1_6_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_6_Py_St += 1
            If ch_Jiki1_1_Shot1_6_Py_St = 0 Then PutJiki1_1Shot1_6(0)
            If ch_Jiki1_1_Shot1_6_Py_St = 3 Then PutJiki1_1Shot1_6(1)
            If ch_Jiki1_1_Shot1_6_Py_St = 6 Then PutJiki1_1Shot1_6(2)
            If ch_Jiki1_1_Shot1_6_Py_St = 9 Then PutJiki1_1Shot1_6(3)
            If ch_Jiki1_1_Shot1_6_Py_St = 12 Then PutJiki1_1Shot1_6(4)
            If ch_Jiki1_1_Shot1_6_Py_St = 15 Then PutJiki1_1Shot1_6(5)
            If ch_Jiki1_1_Shot1_6_Py_St = 18 Then PutJiki1_1Shot1_6(6)
            If ch_Jiki1_1_Shot1_6_Py_St = 21 Then PutJiki1_1Shot1_6(7)
            If ch_Jiki1_1_Shot1_6_Py_St = 24 Then PutJiki1_1Shot1_6(8)
            If ch_Jiki1_1_Shot1_6_Py_St = 27 Then PutJiki1_1Shot1_6(9)
            If ch_Jiki1_1_Shot1_6_Py_St >= 27 Then ch_Jiki1_1_Shot1_6_Py_St = 0
        End If

        For m_Suu As Integer = 0 To ch_Jiki1_1_Shot1_6_MAX
            If ch_Jiki1_1_Shot1_6_Active(m_Suu) = 1 Then
                If ch_Jiki1_1_Shot1_6_No = 7 Or ch_Jiki1_1_Shot1_6_No = 13 Then
                    ch_Jiki1_1_Shot1_6_Dx(m_Suu) += 2
                    ch_Jiki1_1_Shot1_6_Dy(m_Suu) += 2
                Else
                    ch_Jiki1_1_Shot1_6_Dx(m_Suu) = 30
                    ch_Jiki1_1_Shot1_6_Dy(m_Suu) = 30
                End If
                'auto ue
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_6_Py(m_Suu) < (ch_Jiki1_1_Py - 150) Then
                        ch_Jiki1_1_Shot1_6_Dr(m_Suu) = 270.0 * PI / 180.0
                    End If
                End If
                'hanten
                ch_Jiki1_1_Shot1_6_Drt(m_Suu) += 1
                ' Example with shot number 5: the angle starts at 40°. It is 17° after the first
                ' tick, −98° after six ticks, and −122° by tick 30. That is 162° per cycle, as in
                ' family 5 but in the opposite sense.
                If ch_Jiki1_1_Shot1_6_Drt(m_Suu) >= 1 And ch_Jiki1_1_Shot1_6_Drt(m_Suu) <= 6 Then ch_Jiki1_1_Shot1_6_Dr(m_Suu) -= 23.0 * PI / 180.0
                If ch_Jiki1_1_Shot1_6_Drt(m_Suu) >= 7 And ch_Jiki1_1_Shot1_6_Drt(m_Suu) <= 30 Then ch_Jiki1_1_Shot1_6_Dr(m_Suu) -= 1.0 * PI / 180.0
                If ch_Jiki1_1_Shot1_6_Drt(m_Suu) >= 31 Then ch_Jiki1_1_Shot1_6_Drt(m_Suu) = 0
                'DXY
                ch_Jiki1_1_Shot1_6_Px(m_Suu) += CInt(ch_Jiki1_1_Shot1_6_Dx(m_Suu) * Cos(ch_Jiki1_1_Shot1_6_Dr(m_Suu)))
                ch_Jiki1_1_Shot1_6_Py(m_Suu) += CInt(ch_Jiki1_1_Shot1_6_Dy(m_Suu) * Sin(ch_Jiki1_1_Shot1_6_Dr(m_Suu)))
                'Fire Hantei
                If ch_Jiki1_1_Shot1_6_Py(m_Suu) <= -100 Or ch_Jiki1_1_Shot1_6_Py(m_Suu) >= (B480 + 100) Then
                    ch_Jiki1_1_Shot1_6_Px(m_Suu) = Er5550
                    ch_Jiki1_1_Shot1_6_Py(m_Suu) = Er5550
                    ch_Jiki1_1_Shot1_6_Active(m_Suu) = 0
                End If
                For m_Suu2 As Integer = 0 To ch_Teki1_1_MAX
                    'Teki 0
                    If m_Suu2 >= 0 And m_Suu2 <= 53 Then
                        ' Same entry line of 190, box sizes and laser rule as family 5; the
                        ' results go to this family's Stb.
                        If ch_Teki1_1_Py(m_Suu2) >= 190 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_6_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_6_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Boss
                    If m_Suu2 = 54 Then
                        ' Enemy 54 again needs m_GameTime of at least 3200, with the laser off,
                        ' before it takes BonBon.
                        If ch_Teki1_1_Py(m_Suu2) >= 160 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            If m_Laser_On = 0 Then
                                If m_GameTime >= 3200 Then
                                    ch_Teki1_1_BonBon(m_Suu2) = 1
                                End If
                            End If
                            ch_Jiki1_1_Shot1_6_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_6_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Boss
                    If m_Suu2 = 55 Then
                        If ch_Teki1_1_Py(m_Suu2) >= 360 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_6_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_6_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'Teki 1
                    If m_Suu2 >= 56 And m_Suu2 <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(m_Suu2) >= 190 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            ch_Teki1_1_BonBon(m_Suu2) = 1
                            ch_Jiki1_1_Shot1_6_Active(m_Suu) = 0
                            ch_Jiki1_1_Shot1_6_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                    'dummy stb set 1
                    If m_Suu2 >= 0 And m_Suu2 <= ch_Teki1_1_MAX Then
                        ' The above-the-line overlap marks Stb only, letting the shot continue.
                        If ch_Teki1_1_Py(m_Suu2) <= 190 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                            ch_Jiki1_1_Shot1_6_Stb(m_Suu, m_Suu2) = 1
                        End If
                    End If
                Next m_Suu2
                'RenmaKuro
                For m_Suu3 As Integer = 0 To ch_Teki1_1_MAX
                    For m_Suu4 As Integer = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        ' Pass-through hits on the first secondary set; the shot is not consumed.
                        If ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) >= B480 - 500 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) - 10 And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu4) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu4) + 40 Then
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_Suu3, m_Suu4) = 1
                        End If
                    Next m_Suu4
                Next m_Suu3
                'RenmaSiro
                For m_Suu5 As Integer = 0 To ch_Teki1_1_MAX
                    For m_Suu6 As Integer = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        If ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) >= B480 - 500 And ch_Jiki1_1_Shot1_6_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) - 10 And ch_Jiki1_1_Shot1_6_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_1_x(m_Suu5, m_Suu6) + 30 And ch_Jiki1_1_Shot1_6_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) And ch_Jiki1_1_Shot1_6_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_1_y(m_Suu5, m_Suu6) + 40 Then
                            ch_Teki1_1_M_Val1_1_1_bonbon(m_Suu5, m_Suu6) = 1
                        End If
                    Next m_Suu6
                Next m_Suu5
            End If
        Next m_Suu
    End Sub
    ''' <summary>
    ''' Resets every family 6 particle to the parked coordinates, zero speed, inactive, with Sxyct
    ''' at 0.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_6()
        'Reset(ResetSTB)
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Jiki1_1_Shot1_6_MAX
                For k As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_6_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_6_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_6_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_6_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_6_Sxyct(i, j, k) = 0
                Next k
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Family 6 particle update, driven by Stb for family 6 in the same way as the family 5
    ''' routine.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_6()
        Dim r As New Random
        'Fire On Teki Die
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To ch_Jiki1_1_Shot1_6_MAX
                For k As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_6_MAX
                    'Moving Hantei Ue Shita
                    If ch_Jiki1_1_Stb1_1_Shot1_6_Active(i, j, k) = 0 And _
                       ch_Jiki1_1_Shot1_6_Stb(j, i) = 1 Then
                        ' Stb is read as (shot j, enemy i) while particles are indexed (enemy i,
                        ' shot j, particle k).
                        ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Speeds again run from −23 to 15 per axis.
                        ch_Jiki1_1_Stb1_1_Shot1_6_Dx(i, j, k) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_6_Dy(i, j, k) = r.Next(20) - r.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_6_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_6_Sxyct(i, j, k) = 0
                    End If
                    'Moving Hantei Ue Shita
                    If ch_Jiki1_1_Stb1_1_Shot1_6_Active(i, j, k) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_6_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_6_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_6_Dx(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_6_Dx(i, j, k) = 0
                        End If
                        ' A zero vertical speed becomes −20 after this tick's move.
                        If ch_Jiki1_1_Stb1_1_Shot1_6_Dy(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_6_Dy(i, j, k) = -20
                        End If
                        'Move Out
                        If ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) >= (WG1366 + 100) Or ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) >= (HG768 + 100) Then
                            ch_Jiki1_1_Stb1_1_Shot1_6_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_6_Py(i, j, k) = -3550
                            ' Clearing Stb on the first particle to leave stops further spawns for
                            ' this enemy and shot pair until it is marked again.
                            ch_Jiki1_1_Shot1_6_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_6_Active(i, j, k) = 0
                        End If
                    End If
                Next k
            Next j
        Next i
    End Sub

End Class
