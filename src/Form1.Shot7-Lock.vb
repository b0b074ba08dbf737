' Runs one player shot pattern. A frame counter releases groups of eight shots from the player's
' position, and each frame moves the active shots. Overlap tests against enemies and enemy bullets
' then set kill flags (BonBon) and spark flags. The spark flags Stb(shot, enemy) link the two move
' routines: MoveJiki1_1Shot1_7 sets them, and MoveJiki1_1_Stb1_1_Shot1_7 turns each into a burst
' of sparks at the enemy and clears it once a spark leaves the screen. A separate lock-on pass
' follows each enemy inside a screen box and adds score once its counter fills. The Init routines
' park every slot at off-screen coordinates with zeroed speeds and flags, and must run before the
' matching move or put routine relies on the Active flags.
Partial Public Class Form1
    Inherits Form

#Region " Windows フォーム デザイナで生成されたコード "

#Region " Jiki1コード "

#Region " Jiki1-Shot1コード "

#End Region

#Region " Jiki1-Shot3コード "

    ''' <summary>
    ''' Arms slot m_Suu at the player's position, 10 pixels to the right, with zero speed and
    ''' counters, and marks it active. Direction is set only for pattern 6; other patterns keep
    ''' whatever Dr the slot already holds.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_7(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_7_Px(m_Suu) = ch_Jiki1_1_Px + 10 'クリッピングが必要
        ch_Jiki1_1_Shot1_7_Py(m_Suu) = ch_Jiki1_1_Py + 0 'クリッピングが必要
        ch_Jiki1_1_Shot1_7_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_7_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_7_Drt(m_Suu) = 0
        If ch_Jiki1_1_Shot1_7_No = 6 Then
            ' Slots form groups of eight, 45 degrees apart, and each later group is turned a
            ' further 10 degrees. Example: slot 10 is the third of group 8-15, so Dr = 45*2 + 10 =
            ' 100 degrees, about 1.745 radians. The last range runs up to ch_Jiki1_1_Shot1_7_MAX
            ' instead of stopping at 79.
            If m_Suu >= 0 And m_Suu <= 7 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 0)) * Math.PI / 180
            If m_Suu >= 8 And m_Suu <= 15 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 8)) * Math.PI / 180 + 10 * Math.PI / 180
            If m_Suu >= 16 And m_Suu <= 23 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 16)) * Math.PI / 180 + 20 * Math.PI / 180
            If m_Suu >= 24 And m_Suu <= 31 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 24)) * Math.PI / 180 + 30 * Math.PI / 180
            If m_Suu >= 32 And m_Suu <= 39 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 32)) * Math.PI / 180 + 40 * Math.PI / 180
            If m_Suu >= 40 And m_Suu <= 47 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 40)) * Math.PI / 180 + 50 * Math.PI / 180
            If m_Suu >= 48 And m_Suu <= 55 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 48)) * Math.PI / 180 + 60 * Math.PI / 180
            If m_Suu >= 56 And m_Suu <= 63 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 56)) * Math.PI / 180 + 70 * Math.PI / 180
            If m_Suu >= 64 And m_Suu <= 71 Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 64)) * Math.PI / 180 + 80 * Math.PI / 180
            If m_Suu >= 72 And m_Suu <= ch_Jiki1_1_Shot1_7_MAX Then ch_Jiki1_1_Shot1_7_Dr(m_Suu) = (45 * (m_Suu - 72)) * Math.PI / 180 + 90 * Math.PI / 180
        End If
        ch_Jiki1_1_Shot1_7_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_7_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_7_Active(m_Suu) = 1
    End Sub

    Private Sub MoveJiki1_1Shot1_7()
        ' While the fire flag is 1, the step counter advances once per call. A new group of eight
        ' is armed at counts 3, 6, ... 27, which is one group every three calls, and count 0 arms
        ' slots 0-7.
        If ch_Jiki1_1_Shot1_7_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_7_Py_St += 1
            If ch_Jiki1_1_Shot1_7_Py_St = 0 Then
                PutJiki1_1Shot1_7(0)
                PutJiki1_1Shot1_7(1)
                PutJiki1_1Shot1_7(2)
                PutJiki1_1Shot1_7(3)
                PutJiki1_1Shot1_7(4)
                PutJiki1_1Shot1_7(5)
                PutJiki1_1Shot1_7(6)
                PutJiki1_1Shot1_7(7)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 3 Then
                PutJiki1_1Shot1_7(8)
                PutJiki1_1Shot1_7(9)
                PutJiki1_1Shot1_7(10)
                PutJiki1_1Shot1_7(11)
                PutJiki1_1Shot1_7(12)
                PutJiki1_1Shot1_7(13)
                PutJiki1_1Shot1_7(14)
                PutJiki1_1Shot1_7(15)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 6 Then
                PutJiki1_1Shot1_7(16)
                PutJiki1_1Shot1_7(17)
                PutJiki1_1Shot1_7(18)
                PutJiki1_1Shot1_7(19)
                PutJiki1_1Shot1_7(20)
                PutJiki1_1Shot1_7(21)
                PutJiki1_1Shot1_7(22)
                PutJiki1_1Shot1_7(23)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 9 Then
                PutJiki1_1Shot1_7(24)
                PutJiki1_1Shot1_7(25)
                PutJiki1_1Shot1_7(26)
                PutJiki1_1Shot1_7(27)
                PutJiki1_1Shot1_7(28)
                PutJiki1_1Shot1_7(29)
                PutJiki1_1Shot1_7(30)
                PutJiki1_1Shot1_7(31)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 12 Then
                PutJiki1_1Shot1_7(32)
                PutJiki1_1Shot1_7(33)
                PutJiki1_1Shot1_7(34)
                PutJiki1_1Shot1_7(35)
                PutJiki1_1Shot1_7(36)
                PutJiki1_1Shot1_7(37)
                PutJiki1_1Shot1_7(38)
                PutJiki1_1Shot1_7(39)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 15 Then
                PutJiki1_1Shot1_7(40)
                PutJiki1_1Shot1_7(41)
                PutJiki1_1Shot1_7(42)
                PutJiki1_1Shot1_7(43)
                PutJiki1_1Shot1_7(44)
                PutJiki1_1Shot1_7(45)
                PutJiki1_1Shot1_7(46)
                PutJiki1_1Shot1_7(47)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 18 Then
                PutJiki1_1Shot1_7(48)
                PutJiki1_1Shot1_7(49)
                PutJiki1_1Shot1_7(50)
                PutJiki1_1Shot1_7(51)
                PutJiki1_1Shot1_7(52)
                PutJiki1_1Shot1_7(53)
                PutJiki1_1Shot1_7(54)
                PutJiki1_1Shot1_7(55)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 21 Then
                PutJiki1_1Shot1_7(56)
                PutJiki1_1Shot1_7(57)
                PutJiki1_1Shot1_7(58)
                PutJiki1_1Shot1_7(59)
                PutJiki1_1Shot1_7(60)
                PutJiki1_1Shot1_7(61)
                PutJiki1_1Shot1_7(62)
                PutJiki1_1Shot1_7(63)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 24 Then
                PutJiki1_1Shot1_7(64)
                PutJiki1_1Shot1_7(65)
                PutJiki1_1Shot1_7(66)
                PutJiki1_1Shot1_7(67)
                PutJiki1_1Shot1_7(68)
                PutJiki1_1Shot1_7(69)
                PutJiki1_1Shot1_7(70)
                PutJiki1_1Shot1_7(71)
            End If
            If ch_Jiki1_1_Shot1_7_Py_St = 27 Then
                PutJiki1_1Shot1_7(72)
                PutJiki1_1Shot1_7(73)
                PutJiki1_1Shot1_7(74)
                PutJiki1_1Shot1_7(75)
                PutJiki1_1Shot1_7(76)
                PutJiki1_1Shot1_7(77)
                PutJiki1_1Shot1_7(78)
                PutJiki1_1Shot1_7(79)
            End If
            ' Wrapping at 27 restarts the cycle. The next call raises the counter to 1, so the
            ' count-0 group fires only when the counter arrives from -1.
            If ch_Jiki1_1_Shot1_7_Py_St >= 27 Then ch_Jiki1_1_Shot1_7_Py_St = 0
        End If

        For a = 0 To ch_Jiki1_1_Shot1_7_MAX
            If ch_Jiki1_1_Shot1_7_Active(a) = 1 Then
                ' Patterns 7 and 13 accelerate by 2 per frame on each axis, so the speed after n
                ' frames is 2n. Every other pattern moves at a fixed 30.
                If ch_Jiki1_1_Shot1_7_No = 7 Or ch_Jiki1_1_Shot1_7_No = 13 Then
                    ch_Jiki1_1_Shot1_7_Dx(a) += 2
                    ch_Jiki1_1_Shot1_7_Dy(a) += 2
                Else
                    ch_Jiki1_1_Shot1_7_Dx(a) = 30
                    ch_Jiki1_1_Shot1_7_Dy(a) = 30
                End If

                ' For player type 3, a shot more than 150 pixels above the player (smaller Py) is
                ' turned to 3π/2. There cos is 0 and sin is -1, so from then on it travels
                ' straight up.
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_7_Py(a) < ch_Jiki1_1_Py - 150 Then
                        ch_Jiki1_1_Shot1_7_Dr(a) = 3 * Math.PI / 2
                    End If
                End If

                ' CInt rounds each step to whole pixels. Example at 100 degrees and speed 30:
                ' 30*cos is about -5.21, giving -5, and 30*sin is about 29.54, giving 30.
                ch_Jiki1_1_Shot1_7_Px(a) += CInt(ch_Jiki1_1_Shot1_7_Dx(a) * Math.Cos(ch_Jiki1_1_Shot1_7_Dr(a)))
                ch_Jiki1_1_Shot1_7_Py(a) += CInt(ch_Jiki1_1_Shot1_7_Dy(a) * Math.Sin(ch_Jiki1_1_Shot1_7_Dr(a)))

                ' A shot is dropped once it passes 100 pixels beyond the B360 by B480 field on any
                ' side, and it is parked at Er5550. The enemy and bullet tests below still run in
                ' this same pass.
                If ch_Jiki1_1_Shot1_7_Px(a) <= -100 Or ch_Jiki1_1_Shot1_7_Px(a) >= B360 + 100 Or ch_Jiki1_1_Shot1_7_Py(a) <= -100 Or ch_Jiki1_1_Shot1_7_Py(a) >= B480 + 100 Then
                    ch_Jiki1_1_Shot1_7_Px(a) = Er5550
                    ch_Jiki1_1_Shot1_7_Py(a) = Er5550
                    ch_Jiki1_1_Shot1_7_Active(a) = 0

                End If
                For b = 0 To ch_Teki1_1_MAX
                    ' Enemies 0-53 and 56 and up are hit only at Py 190 or more, 54 at Py 160 or
                    ' more (as for the other shot kinds) and 55 at Py 360 or more. Below 56, an
                    ' active laser prevents the kill, but the shot is still used up and sparks
                    ' still start.
                    If b >= 0 And b <= 53 Then
                        ' Overlap compares a 30 by 30 shot box against an enemy box 30 wide and 60
                        ' tall, both measured from their top-left positions.
                        If ch_Teki1_1_Py(b) >= 190 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_Py(b) + 60 Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(b) = 1
                            ch_Jiki1_1_Shot1_7_Active(a) = 0
                            ch_Jiki1_1_Shot1_7_Stb(a, b) = 1
                        End If
                    End If
                    If b = 54 Then
                        If ch_Teki1_1_Py(b) >= 160 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_Py(b) + 60 Then
                            ' Enemy 54 also needs m_GameTime of 3200 or more to be killed. Before
                            ' that, hits only use up the shot and flag sparks.
                            If m_Laser_On = 0 Then If m_GameTime >= 3200 Then ch_Teki1_1_BonBon(b) = 1
                            ch_Jiki1_1_Shot1_7_Active(a) = 0
                            ch_Jiki1_1_Shot1_7_Stb(a, b) = 1
                        End If
                    End If
                    If b = 55 Then
                        If ch_Teki1_1_Py(b) >= 360 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_Py(b) + 60 Then
                            If m_Laser_On = 0 Then ch_Teki1_1_BonBon(b) = 1
                            ch_Jiki1_1_Shot1_7_Active(a) = 0
                            ch_Jiki1_1_Shot1_7_Stb(a, b) = 1
                        End If
                    End If
                    ' Enemies from 56 up are killed with no laser or time check.
                    If b >= 56 And b <= ch_Teki1_1_MAX Then If ch_Teki1_1_Py(b) >= 190 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_Py(b) + 60 Then ch_Teki1_1_BonBon(b) = 1 : ch_Jiki1_1_Shot1_7_Active(a) = 0 : ch_Jiki1_1_Shot1_7_Stb(a, b) = 1
                    ' Enemies at Py 190 or less only flag sparks: the shot stays active and no
                    ' kill is set. At exactly 190, both this test and a kill test above can match.
                    If b >= 0 And b <= ch_Teki1_1_MAX Then If ch_Teki1_1_Py(b) <= 190 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_Px(b) And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_Px(b) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_Py(b) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_Py(b) + 60 Then ch_Jiki1_1_Shot1_7_Stb(a, b) = 1
                Next
                For b = 0 To ch_Teki1_1_MAX
                    For c = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        ' Enemy bullets of both kinds are destroyed by overlap once their y is at
                        ' least B480 - 500. The bullet box is widened 10 pixels to the left and is
                        ' 40 tall. The shot is not used up here, so one shot can clear several
                        ' bullets.
                        If ch_Teki1_1_M_Val1_1_0_y(b, c) >= B480 - 500 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_M_Val1_1_0_x(b, c) - 10 And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_M_Val1_1_0_x(b, c) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_M_Val1_1_0_y(b, c) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_M_Val1_1_0_y(b, c) + 40 Then ch_Teki1_1_M_Val1_1_0_bonbon(b, c) = 1
                    Next
                Next
                For b = 0 To ch_Teki1_1_MAX
                    For c = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        If ch_Teki1_1_M_Val1_1_1_y(b, c) >= B480 - 500 And ch_Jiki1_1_Shot1_7_Px(a) + 30 >= ch_Teki1_1_M_Val1_1_1_x(b, c) - 10 And ch_Jiki1_1_Shot1_7_Px(a) <= ch_Teki1_1_M_Val1_1_1_x(b, c) + 30 And ch_Jiki1_1_Shot1_7_Py(a) + 30 >= ch_Teki1_1_M_Val1_1_1_y(b, c) And ch_Jiki1_1_Shot1_7_Py(a) <= ch_Teki1_1_M_Val1_1_1_y(b, c) + 40 Then ch_Teki1_1_M_Val1_1_1_bonbon(b, c) = 1
                    Next
                Next

            End If
        Next
    End Sub

#End Region

#Region " Jiki1-Shot3-Stb用 "

    ''' <summary>
    ''' Parks the spark for every (enemy, shot, spark) triple at (-2550, -3550) and clears its
    ''' speeds, counter and Active flag, so the move pass starts with no live sparks.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_7()
        For a As Integer = 0 To ch_Teki1_1_MAX
            For b As Integer = 0 To ch_Jiki1_1_Shot1_7_MAX
                For c As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_7_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_7_Px(a, b, c) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_7_Py(a, b, c) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_7_Dx(a, b, c) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_7_Dy(a, b, c) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_7_Active(a, b, c) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_7_Sxyct(a, b, c) = 0
                Next
            Next
        Next
    End Sub

    Public Sub MoveJiki1_1_Stb1_1_Shot1_7()
        Dim rnd As New Random

        For b As Integer = 0 To ch_Teki1_1_MAX
            For c As Integer = 0 To ch_Jiki1_1_Shot1_7_MAX
                For d As Integer = 0 To ch_Jiki1_1_Stb1_1_Shot1_7_MAX
                    ' Spark arrays are indexed (enemy, shot, spark) while the Stb flag is indexed
                    ' (shot, enemy). Every inactive spark slot of a flagged pair is launched from
                    ' the enemy's position + 15 in the same pass. One hit therefore gives a burst
                    ' of up to ch_Jiki1_1_Stb1_1_Shot1_7_MAX + 1 sparks.
                    If ch_Jiki1_1_Stb1_1_Shot1_7_Active(b, c, d) = 0 And ch_Jiki1_1_Shot1_7_Stb(c, b) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_7_Px(b, c, d) = ch_Teki1_1_Px(b) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_7_Py(b, c, d) = ch_Teki1_1_Py(b) + 15
                        ' Each Next(20) yields 0 to 19, so each speed component lies from -23 to
                        ' 15, which leans toward up and left.
                        ch_Jiki1_1_Stb1_1_Shot1_7_Dx(b, c, d) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_7_Dy(b, c, d) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_7_Active(b, c, d) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_7_Sxyct(b, c, d) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_7_Active(b, c, d) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_7_Px(b, c, d) += ch_Jiki1_1_Stb1_1_Shot1_7_Dx(b, c, d)
                        ch_Jiki1_1_Stb1_1_Shot1_7_Py(b, c, d) += ch_Jiki1_1_Stb1_1_Shot1_7_Dy(b, c, d)
                        If ch_Jiki1_1_Stb1_1_Shot1_7_Dx(b, c, d) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_7_Dx(b, c, d) = 0
                        ' A spark whose vertical speed is 0 is given -20, so it keeps moving and
                        ' in time reaches the exit bounds.
                        If ch_Jiki1_1_Stb1_1_Shot1_7_Dy(b, c, d) = 0 Then ch_Jiki1_1_Stb1_1_Shot1_7_Dy(b, c, d) = -20
                        ' Sparks are bounded by WG1366 and HG768, not by the B360/B480 field that
                        ' the shots use.
                        If ch_Jiki1_1_Stb1_1_Shot1_7_Px(b, c, d) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_7_Px(b, c, d) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_7_Py(b, c, d) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_7_Py(b, c, d) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_7_Px(b, c, d) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_7_Py(b, c, d) = -3550
                            ' The first spark of a pair to leave clears that pair's Stb flag,
                            ' which stops further launches. Sparks of the pair still in flight
                            ' keep moving until they leave too.
                            ch_Jiki1_1_Shot1_7_Stb(c, b) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_7_Active(b, c, d) = 0
                        End If
                    End If
                Next
            Next
        Next
    End Sub

#End Region

#Region " Jiki1-Lock-Jiki1コード "


    ''' <summary>
    ''' Resets every lock slot: x is parked at Er5550, y at the positive 5550, both counters go to 0
    ''' and the slot becomes inactive.
    ''' </summary>
    Public Sub InitJiki1_1_Lock1_1()
        For a As Integer = 0 To ch_Teki1_1_MAX
            ch_Jiki1_1_Lock1_1_x(a) = Er5550
            ch_Jiki1_1_Lock1_1_y(a) = 5550
            ch_Jiki1_1_Lock1_1_cnt(a) = 0
            ch_Jiki1_1_Lock1_1_cn(a) = 0
            ch_Jiki1_1_Lock1_1_Active(a) = 0
        Next
    End Sub

    Public Sub PutJiki1_1_Lock1_1()
        For a As Integer = 0 To ch_Teki1_1_MAX

            ' The center is the position + 15. The box runs x from 0 to B360 - 30 and y from 30 to
            ' B480 + 72.
            If ch_Teki1_1_Px(a) + 15 >= 0 And ch_Teki1_1_Px(a) + 15 <= B360 - 30 And ch_Teki1_1_Py(a) + 15 >= 30 And ch_Teki1_1_Py(a) + 15 <= B480 + 72 Then

                ' A lock starts only on an enemy not flagged BonBon, but once active it keeps
                ' running even if that flag is set later. A new lock falls through to the active
                ' block below, so its counter reaches 1 in the same call.
                If ch_Jiki1_1_Lock1_1_Active(a) = 0 And ch_Teki1_1_BonBon(a) = 0 Then 'Shot3ロックコード
                    ch_Jiki1_1_Lock1_1_x(a) = ch_Teki1_1_Px(a) + 15
                    ch_Jiki1_1_Lock1_1_y(a) = ch_Teki1_1_Py(a) + 15
                    ch_Jiki1_1_Lock1_1_cnt(a) = 0
                    ch_Jiki1_1_Lock1_1_cn(a) = 0

                    ch_Jiki1_1_Lock1_1_Active(a) = 1
                End If
                If ch_Jiki1_1_Lock1_1_Active(a) = 1 Then 'Shot3ロックコード
                    ch_Jiki1_1_Lock1_1_x(a) = ch_Teki1_1_Px(a) + 15
                    ch_Jiki1_1_Lock1_1_y(a) = ch_Teki1_1_Py(a) + 15

                    ' cnt counts calls up to 20, and cn follows it to 20. Trace: on the 20th call
                    ' cnt goes from 19 to 20, cn to 20, and the score rises by 2 + a. cnt is then
                    ' pinned at 21, so each later call adds 2 + a again while the enemy stays in
                    ' the box. Example: enemy 3 adds 5 per call.
                    If ch_Jiki1_1_Lock1_1_cnt(a) >= 0 And ch_Jiki1_1_Lock1_1_cnt(a) <= 20 Then ch_Jiki1_1_Lock1_1_cnt(a) += 1

                    If ch_Jiki1_1_Lock1_1_cnt(a) >= 0 And ch_Jiki1_1_Lock1_1_cnt(a) <= 20 Then ch_Jiki1_1_Lock1_1_cn(a) += 1

                    If ch_Jiki1_1_Lock1_1_cnt(a) >= 20 Then m_Score += 2 + a : ch_Jiki1_1_Lock1_1_cnt(a) = 21
                End If

            Else
                ' Leaving the box parks and deactivates the lock but keeps its counters. They
                ' reset only when a new lock starts.
                ch_Jiki1_1_Lock1_1_x(a) = Er5550
                ch_Jiki1_1_Lock1_1_y(a) = 5550
                ch_Jiki1_1_Lock1_1_Active(a) = 0

            End If

        Next
    End Sub

#End Region

#Region " Jiki1-Ray1-Jiki1コード "

#Region " レーザー1・・・ なものコード "

#End Region

#Region " レーザーサイト1 "

#End Region

    ''' <summary>
    ''' Clears the ray data for each enemy. Segments 0 to 20 of every per-segment array are parked
    ''' at (-2550, -3550) with angles, speeds, rotation and flags zeroed. The segment bound is a
    ''' fixed 20, not a MAX constant. After the segments, the enemy's ray flags, position and both
    ''' counters are reset.
    ''' </summary>
    Public Sub InitJiki1_1_Ray1_1()
        For b As Integer = 0 To ch_Teki1_1_MAX

            For a As Integer = 0 To 20
                sp_bl_1y_Ray2_ww1_x(b, a) = -2550

                sp_bl_1y_Ray2_ww1_y(b, a) = -3550

                sp_bl_1y_Ray2_ww1_active(b, a) = 0

                bl_Ray2_ww1_Dr(b, a) = 0

                bl_Ray2_ww1_Dr2(b, a) = 0

                bl_Ray2_ww1_D_Mt(b, a) = 0

                bl_Ray2_ww1_dx(b, a) = 0

                bl_Ray2_ww1_dy(b, a) = 0

                sp_bl_1y_Ray2_ww1_rot(b, a) = 0

                bl_Ray2_ww1_D_Mv(b, a) = 0

            Next

            bl_Ray2_ww1_Set_Active(b) = 0

            bl_Ray2_ww1_St(b) = 0

            bl_Ray2_ww1_On(b) = 0

            ch_jiki1_Ray2_ww1_x(b) = -2550

            ch_jiki1_Ray2_ww1_y(b) = -3550

            bl_Ray2_ww1_Suugi100(b) = 0

            bl_Ray2_ww1_Suugi100_2(b) = 0

        Next
    End Sub

#End Region

#End Region

#Region " Teki1コード "

#End Region

#End Region

End Class
