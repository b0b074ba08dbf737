' Runs shot and Stb particle logic for the Jiki1_1 position against the Teki1_1 objects.
' PutJiki1_1Shot1_4 places one shot slot, and MoveJiki1_1Shot1_4 fires those slots in waves of
' five, moves them and tests them against Teki1_1 objects and their M_Val1_1_0/1 children. When a
' shot overlaps a Teki1_1 object, it records the pair in ch_Jiki1_1_Shot1_4_Stb(shot, teki).
' MoveJiki1_1_Stb1_1_Shot1_3/1_4 read that pair flag, spawn Stb particles with random velocities
' at the hit object, and clear the flag once one of them drifts off screen.
' InitJiki1_1_Stb1_1_Shot1_4 parks every Shot1_4 particle slot as inactive, and PutJiki1_1Shot1_5
' places a single Shot1_5 slot.
Partial Public Class Form1
    Inherits Form

    '//Enchant用メンバー変数

    '//自機,キャラNo_ch数_ch名_部品分割_部品名_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_部品分割_部品名_No_自己or他_各種ステータス　
    '//キャラNo_ch数_ch名_部品分割_部品名_No_子_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_部品分割_部品名_No_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_部品分割_部品名_No_子_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_部品分割_部品名_No_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_自己or他_各種ステータス　

    '//キャラNo_ch数_ch名_部品分割_部品名_No_子_自己or他_各種ステータス　

#Region "自機Stb"

    ''' <summary>
    ''' Advances the Stb particle slots indexed (teki i, shot j, particle k) for Shot1_3 by one
    ''' frame, spawning new particles while the pair flag ch_Jiki1_1_Shot1_3_Stb(j, i) is set.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_3()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim rnd As New Random()
        For i = 0 To ch_Teki1_1_MAX
            '//初期化イニシシェーション
            For j = 0 To ch_Jiki1_1_Shot1_3_MAX
                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_3_MAX
                    '//当たり判定して消去するから、再度初期化イニシシェーションしておく
                    If ch_Jiki1_1_Stb1_1_Shot1_3_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_3_Stb(j, i) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' Next(20) yields 0..19, so the difference of two draws minus 4 lies in
                        ' -23..15, biased toward negative; for example, draws 3 and 10 give 3 - 10
                        ' - 4 = -11.
                        ch_Jiki1_1_Stb1_1_Shot1_3_Dx(i, j, k) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_3_Dy(i, j, k) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_3_Active(i, j, k) = 1 'jActive
                        ch_Jiki1_1_Stb1_1_Shot1_3_Sxyct(i, j, k) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_3_Active(i, j, k) = 1 Then '//jActive
                        ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_3_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_3_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_3_Dx(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_3_Dx(i, j, k) = 0
                        End If
                        ' A zero vertical speed only takes effect here, after the move, so such a
                        ' particle stays still for one frame and then moves by -20 per frame.
                        If ch_Jiki1_1_Stb1_1_Shot1_3_Dy(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_3_Dy(i, j, k) = -20
                        End If
                        ' The screen rectangle WG1366 x HG768 is widened by 100 on every side
                        ' before a particle is retired; retired slots are parked at -2550, -3550,
                        ' far outside that range.
                        If ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_3_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_3_Py(i, j, k) = -3550
                            ' Clearing the pair flag stops further respawns for this (shot, teki)
                            ' pair, and later k slots in this same pass that are inactive are no
                            ' longer refilled.
                            ch_Jiki1_1_Shot1_3_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_3_Active(i, j, k) = 0 'jActive
                        End If
                    End If

                Next
            Next
        Next
    End Sub

#End Region


#Region "自機Shot1_4"

    ''' <summary>
    ''' Resets one Shot1_4 slot to a point 10 right of and 30 above the Jiki1_1 position, with zero
    ''' speed, and marks it active; MoveJiki1_1Shot1_4 supplies the speed on the next move.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_4(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_4_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_4_Py(m_Suu) = ch_Jiki1_1_Py - 30
        ch_Jiki1_1_Shot1_4_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_4_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_4_Drt(m_Suu) = 0

        ' The angle is set only when ch_Jiki1_1_Shot1_1_No is 4; otherwise Dr keeps whatever value
        ' the slot already held. Within each group of five, the offset 0..4 gives 6-degree steps
        ' from 90 - 12 = 78 degrees, so slots 5..9 get 78, 84, 90, 96 and 102 degrees (slot 7: 12
        ' - 12 + 90 = 90 degrees, PI/2).
        If ch_Jiki1_1_Shot1_1_No = 4 Then
            If m_Suu >= 0 And m_Suu <= 4 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 0)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 5 And m_Suu <= 9 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 5)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 10 And m_Suu <= 14 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 10)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 15 And m_Suu <= 19 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 15)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 20 And m_Suu <= 24 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 20)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 25 And m_Suu <= 29 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 25)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 30 And m_Suu <= 34 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 30)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 35 And m_Suu <= 39 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 35)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            If m_Suu >= 40 And m_Suu <= 44 Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 40)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
            ' The last group runs up to ch_Jiki1_1_Shot1_4_MAX instead of a fixed 49, so every
            ' slot from 45 onward continues the 6-degree stepping.
            If m_Suu >= 45 And m_Suu <= ch_Jiki1_1_Shot1_4_MAX Then
                ch_Jiki1_1_Shot1_4_Dr(m_Suu) = (6 * (m_Suu - 45)) * Math.PI / 180 - Math.PI / 15 + Math.PI / 2
            End If
        End If

        ch_Jiki1_1_Shot1_4_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_4_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_4_Active(m_Suu) = 1 'jActive
    End Sub

    ''' <summary>
    ''' Fires Shot1_4 waves on a frame counter, then moves each active slot and runs its hit tests
    ''' for this frame.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_4()
        Dim i As Integer

        ' The counter is incremented before the checks and reset to 0 after the 27 wave, so the
        ' waves at 3, 6, ..., 27 fire three calls apart; the slots 0..4 wave needs the counter to
        ' enter this method at -1.
        If ch_Jiki1_1_Shot1_4_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_4_Py_St += 1
            If ch_Jiki1_1_Shot1_4_Py_St = 0 Then
                PutJiki1_1Shot1_4(0)
                PutJiki1_1Shot1_4(1)
                PutJiki1_1Shot1_4(2)
                PutJiki1_1Shot1_4(3)
                PutJiki1_1Shot1_4(4)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 3 Then
                PutJiki1_1Shot1_4(5)
                PutJiki1_1Shot1_4(6)
                PutJiki1_1Shot1_4(7)
                PutJiki1_1Shot1_4(8)
                PutJiki1_1Shot1_4(9)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 6 Then
                PutJiki1_1Shot1_4(10)
                PutJiki1_1Shot1_4(11)
                PutJiki1_1Shot1_4(12)
                PutJiki1_1Shot1_4(13)
                PutJiki1_1Shot1_4(14)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 9 Then
                PutJiki1_1Shot1_4(15)
                PutJiki1_1Shot1_4(16)
                PutJiki1_1Shot1_4(17)
                PutJiki1_1Shot1_4(18)
                PutJiki1_1Shot1_4(19)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 12 Then
                PutJiki1_1Shot1_4(20)
                PutJiki1_1Shot1_4(21)
                PutJiki1_1Shot1_4(22)
                PutJiki1_1Shot1_4(23)
                PutJiki1_1Shot1_4(24)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 15 Then
                PutJiki1_1Shot1_4(25)
                PutJiki1_1Shot1_4(26)
                PutJiki1_1Shot1_4(27)
                PutJiki1_1Shot1_4(28)
                PutJiki1_1Shot1_4(29)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 18 Then
                PutJiki1_1Shot1_4(30)
                PutJiki1_1Shot1_4(31)
                PutJiki1_1Shot1_4(32)
                PutJiki1_1Shot1_4(33)
                PutJiki1_1Shot1_4(34)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 21 Then
                PutJiki1_1Shot1_4(35)
                PutJiki1_1Shot1_4(36)
                PutJiki1_1Shot1_4(37)
                PutJiki1_1Shot1_4(38)
                PutJiki1_1Shot1_4(39)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 24 Then
                PutJiki1_1Shot1_4(40)
                PutJiki1_1Shot1_4(41)
                PutJiki1_1Shot1_4(42)
                PutJiki1_1Shot1_4(43)
                PutJiki1_1Shot1_4(44)
            End If
            If ch_Jiki1_1_Shot1_4_Py_St = 27 Then
                PutJiki1_1Shot1_4(45)
                PutJiki1_1Shot1_4(46)
                PutJiki1_1Shot1_4(47)
                PutJiki1_1Shot1_4(48)
                PutJiki1_1Shot1_4(ch_Jiki1_1_Shot1_4_MAX)
            End If
            ' Reset to 0 happens in the same call that fires the 27 wave, so the next call sees 1
            ' and the cycle restarts.
            If ch_Jiki1_1_Shot1_4_Py_St >= 27 Then
                ch_Jiki1_1_Shot1_4_Py_St = 0
            End If
        End If

        For i = 0 To ch_Jiki1_1_Shot1_4_MAX
            If ch_Jiki1_1_Shot1_4_Active(i) = 1 Then 'jActive
                ' For shot numbers 7 and 13, the speed starts at 0 from PutJiki1_1Shot1_4 and
                ' grows by 2 each frame (6 after three frames); every other number moves at a
                ' fixed 30.
                If ch_Jiki1_1_Shot1_4_No = 7 Or ch_Jiki1_1_Shot1_4_No = 13 Then
                    ch_Jiki1_1_Shot1_4_Dx(i) += 2
                    ch_Jiki1_1_Shot1_4_Dy(i) += 2
                Else
                    ch_Jiki1_1_Shot1_4_Dx(i) = 30
                    ch_Jiki1_1_Shot1_4_Dy(i) = 30
                End If
                ' For m_Jiki_No 3, once a shot is more than 150 above the Jiki1_1 Y, it is turned
                ' to 3*PI/2, where Sin is -1, so Py then decreases each frame.
                If (m_Jiki_No = 3) Then
                    If ch_Jiki1_1_Shot1_4_Py(i) < (ch_Jiki1_1_Py - 150) Then
                        ch_Jiki1_1_Shot1_4_Dr(i) = 3 * Math.PI / 2 'jStd.uPUp
                    End If
                End If
                ' Per-frame displacement is speed times Cos/Sin of Dr, rounded by CInt; at Dr =
                ' PI/2 and speed 30, Px changes by 0 and Py grows by 30.
                ch_Jiki1_1_Shot1_4_Px(i) += CInt(ch_Jiki1_1_Shot1_4_Dx(i) * Math.Cos(ch_Jiki1_1_Shot1_4_Dr(i)))
                ch_Jiki1_1_Shot1_4_Py(i) += CInt(ch_Jiki1_1_Shot1_4_Dy(i) * Math.Sin(ch_Jiki1_1_Shot1_4_Dr(i)))
                ' Only the vertical range -100..B480+100 is checked; the shot is parked at Er5550
                ' but still goes through the hit tests below in this same pass.
                If ch_Jiki1_1_Shot1_4_Py(i) <= -100 Or ch_Jiki1_1_Shot1_4_Py(i) >= B480 + 100 Then
                    ch_Jiki1_1_Shot1_4_Px(i) = Er5550
                    ch_Jiki1_1_Shot1_4_Py(i) = Er5550
                    ch_Jiki1_1_Shot1_4_Active(i) = 0 'jActive
                End If


                '// 当たり判定
                Dim j As Integer
                Dim jx As Integer
                Dim jy As Integer

                ' The loop does not stop after a hit, so a shot overlapping several Teki1_1
                ' objects marks all of them in the same frame.
                For j = 0 To ch_Teki1_1_MAX
                    If j >= 0 And j <= 53 Then
                        If ch_Teki1_1_Py(j) >= 190 Then
                            ' The hit box treats the shot as 30 x 30 and the Teki1_1 object as 30
                            ' wide and 60 tall, with edges that touch counted as overlap; indices
                            ' 0..53 only count once the object's Py reaches 190, and BonBon is set
                            ' only while m_Laser_On is 0.
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    If (m_Laser_On = 0) Then
                                        ch_Teki1_1_BonBon(j) = 1
                                    End If
                                    ch_Jiki1_1_Shot1_4_Active(i) = 0 'jActive
                                    ch_Jiki1_1_Shot1_4_Stb(i, j) = 1 'jTrue
                                End If
                            End If
                        End If
                    End If

                    ' Index 54 uses a lower threshold of 160 and sets BonBon only when m_GameTime
                    ' is at least 3200 and m_Laser_On is 0, but the shot is consumed and the pair
                    ' flag set either way.
                    If j = 54 Then
                        If ch_Teki1_1_Py(j) >= 160 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    If (m_Laser_On = 0) Then
                                        If (m_GameTime >= 3200) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If
                                    End If
                                    ch_Jiki1_1_Shot1_4_Active(i) = 0
                                    ch_Jiki1_1_Shot1_4_Stb(i, j) = 1
                                End If
                            End If
                        End If
                    End If

                    ' Index 55 only counts from Py 360 down.
                    If j = 55 Then
                        If ch_Teki1_1_Py(j) >= 360 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    If (m_Laser_On = 0) Then
                                        ch_Teki1_1_BonBon(j) = 1
                                    End If
                                    ch_Jiki1_1_Shot1_4_Active(i) = 0
                                    ch_Jiki1_1_Shot1_4_Stb(i, j) = 1
                                End If
                            End If
                        End If
                    End If

                    ' From index 56 onward, BonBon is set regardless of m_Laser_On.
                    If j >= 56 And j <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(j) >= 190 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                    ch_Jiki1_1_Shot1_4_Active(i) = 0
                                    ch_Jiki1_1_Shot1_4_Stb(i, j) = 1
                                End If
                            End If
                        End If
                    End If

                    '//置きボム最後の一瞬に接触した弾,置きボム設置以降に生成された弾も消していく処理を入れる
                    If j >= 0 And j <= ch_Teki1_1_MAX Then
                        ' Objects at Py 190 or above the screen only get the pair flag, without
                        ' consuming the shot or setting BonBon; at exactly 190, both this block
                        ' and the block above apply.
                        If ch_Teki1_1_Py(j) <= 190 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_Px(j) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                    ch_Jiki1_1_Shot1_4_Stb(i, j) = 1 'jTrue
                                End If
                            End If
                        End If
                    End If

                Next

                Dim l As Integer
                Dim m As Integer
                For l = 0 To ch_Teki1_1_MAX
                    For m = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                        ' Child objects count only when their y is at least B480 - 500, and their
                        ' box extends 10 further left than the shot's; a hit sets their bonbon
                        ' flag but leaves the shot active.
                        If ch_Teki1_1_M_Val1_1_0_y(l, m) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_0_x(l, m) - 10 And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_M_Val1_1_0_x(l, m) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_0_y(l, m) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_M_Val1_1_0_y(l, m) + 40 Then
                                    ch_Teki1_1_M_Val1_1_0_bonbon(l, m) = 1
                                End If
                            End If
                        End If
                    Next
                Next

                For jx = 0 To ch_Teki1_1_MAX
                    For jy = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                        If ch_Teki1_1_M_Val1_1_1_y(jx, jy) >= B480 - 500 Then
                            If ch_Jiki1_1_Shot1_4_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_1_x(jx, jy) - 10 And ch_Jiki1_1_Shot1_4_Px(i) <= ch_Teki1_1_M_Val1_1_1_x(jx, jy) + 30 Then
                                If ch_Jiki1_1_Shot1_4_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_1_y(jx, jy) And ch_Jiki1_1_Shot1_4_Py(i) <= ch_Teki1_1_M_Val1_1_1_y(jx, jy) + 40 Then
                                    ch_Teki1_1_M_Val1_1_1_bonbon(jx, jy) = 1
                                End If
                            End If
                        End If
                    Next
                Next


            End If
        Next
    End Sub

#End Region

#Region "自機Stb Shot1_4"

    ''' <summary>
    ''' Parks every Shot1_4 particle slot at -2550, -3550 with zero velocity and inactive, the same
    ''' state MoveJiki1_1_Stb1_1_Shot1_4 gives a retired particle, so no slot is drawn or moved
    ''' until a pair flag respawns it.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_4()
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        For j = 0 To ch_Teki1_1_MAX
            '//初期化イニシシェーション
            For k = 0 To ch_Jiki1_1_Shot1_4_MAX
                For l = 0 To ch_Jiki1_1_Stb1_1_Shot1_4_MAX
                    ch_Jiki1_1_Stb1_1_Shot1_4_Px(j, k, l) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_4_Py(j, k, l) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_4_Dx(j, k, l) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_4_Dy(j, k, l) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_4_Active(j, k, l) = 0 'jActive
                    ch_Jiki1_1_Stb1_1_Shot1_4_Sxyct(j, k, l) = 0
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shot1_4 counterpart of the Shot1_3 particle mover; it reads the ch_Jiki1_1_Shot1_4_Stb(shot,
    ''' teki) flags that the hit tests in MoveJiki1_1Shot1_4 set, with the teki and shot indices
    ''' swapped relative to the particle arrays.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_4()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim rnd As New Random()
        For i = 0 To ch_Teki1_1_MAX
            '//初期化イニシシェーション
            For j = 0 To ch_Jiki1_1_Shot1_4_MAX
                For k = 0 To ch_Jiki1_1_Stb1_1_Shot1_4_MAX
                    '//当たり判定して消去するから、再度初期化イニシシェーションしておく
                    If ch_Jiki1_1_Stb1_1_Shot1_4_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_4_Stb(j, i) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_4_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_4_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_4_Dx(i, j, k) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_4_Dy(i, j, k) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_4_Active(i, j, k) = 1 'jActive
                        ch_Jiki1_1_Stb1_1_Shot1_4_Sxyct(i, j, k) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_4_Active(i, j, k) = 1 Then '//jActive
                        ch_Jiki1_1_Stb1_1_Shot1_4_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_4_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_4_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_4_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_4_Dx(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_4_Dx(i, j, k) = 0
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_4_Dy(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_4_Dy(i, j, k) = -20
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_4_Px(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_4_Px(i, j, k) >= WG1366 + 100 Or ch_Jiki1_1_Stb1_1_Shot1_4_Py(i, j, k) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_4_Py(i, j, k) >= HG768 + 100 Then
                            ch_Jiki1_1_Stb1_1_Shot1_4_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_4_Py(i, j, k) = -3550
                            ch_Jiki1_1_Shot1_4_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_4_Active(i, j, k) = 0 'jActive
                        End If
                    End If

                Next
            Next
        Next
    End Sub

#End Region


#Region "自機Shot1_5"

    ''' <summary>
    ''' Places one Shot1_5 slot at the Jiki1_1 X (the +10 and -10 cancel) and 15 below its Y, with
    ''' zero speed, and marks it active.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_5(ByVal m_Suu As Integer)
        ch_Jiki1_1_Shot1_5_Px(m_Suu) = ch_Jiki1_1_Px + 10 - 10
        ch_Jiki1_1_Shot1_5_Py(m_Suu) = ch_Jiki1_1_Py + 15
        ch_Jiki1_1_Shot1_5_Dx(m_Suu) = 0
        ch_Jiki1_1_Shot1_5_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_5_Drt(m_Suu) = 0
        ' Only shot number 5 sets the angle to 140 degrees, where Cos is negative and Sin
        ' positive, so X decreases and Y increases; any other number leaves the previous Dr in
        ' place.
        If ch_Jiki1_1_Shot1_5_No = 5 Then
            ch_Jiki1_1_Shot1_5_Dr(m_Suu) = 140 * Math.PI / 180
        End If
        ch_Jiki1_1_Shot1_5_Stf(m_Suu) = 1
        ch_Jiki1_1_Shot1_5_Acnt(m_Suu) = 0
        ch_Jiki1_1_Shot1_5_Active(m_Suu) = 1 'jActive
    End Sub

#End Region

End Class
