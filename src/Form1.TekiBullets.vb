' Fires and moves enemy bullets, throws explosion fragments from destroyed enemies, and resets
' item state, all through parallel arrays on the form indexed by enemy and slot. Each bullet kind
' follows the same cycle. Init parks every slot off-screen and inactive. Set is called once per
' enemy per frame to advance that enemy's counter, and at fixed counts it calls Put for chosen
' slots. Put aims the slot at the player with a per-slot angular offset. Move advances every
' active slot, frees those that leave the play area, and raises the player's hit flag when a
' bullet lands inside the player's box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '・定数
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '・変数
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '背景

    '自機　1/1～

    '敵　V_Val3-3-3～

    'V_Val1-1(0)～

    'V4-1(0)～

    '爆発　1_1_0～

    'アイテム1_1

    'アイテム1_1

    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '・実行部
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '動作初期化　敵
    Public Sub InitTeki1_1_V_Val1_1_0()

        Dim i, j As Integer

        ' Every enemy row and every bullet slot goes back to the parked state: off-screen X, zero
        ' speed, inactive. Put only fills inactive slots, so this makes every slot free for the
        ' next pattern.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V_Val1_1_0_MAX
                ' B360 + 2550 lies past Move's right limit of B360 + 30, so a parked slot is well
                ' beyond the play area.
                ch_Teki1_1_V_Val1_1_0_x(i, j) = B360 + 2550       'Ｘ座標
                ch_Teki1_1_V_Val1_1_0_y(i, j) = (B480 - 10) / 2   'Ｙ座標
                ch_Teki1_1_V_Val1_1_0_dx(i, j) = 0                'Ｘ加速度
                ch_Teki1_1_V_Val1_1_0_dy(i, j) = 0                'Ｙ加速度
                ch_Teki1_1_V_Val1_1_0_dr(i, j) = 0                '角度
                ch_Teki1_1_V_Val1_1_0_drt(i, j) = 0               '移動方向0:逆U/1:U
                ch_Teki1_1_V_Val1_1_0_acnt(i, j) = 0              '表示用カウンタ
                ch_Teki1_1_V_Val1_1_0_bonbon(i, j) = 0            '爆発
                ch_Teki1_1_V_Val1_1_0_bonbon_cnt(i, j) = 0        '爆発カウンタ
                ch_Teki1_1_V_Val1_1_0_active(i, j) = 0            '0:消滅/1:存在
            Next
            ' Clearing the per-enemy counter restarts Set's schedule, so the first shots fire
            ' again at counts 2, 10 and 15.
            ch_Teki1_1_V_Val1_1_0_cnt(i) = 0                      '制御用カウンタ
        Next

    End Sub
    '動作配置　敵
    Public Sub PutTeki1_1_V_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A slot that is still in flight is left alone, so repeated calls for a live slot are
        ' ignored rather than restarting the bullet.
        If ch_Teki1_1_V_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ' Bullets start at the enemy's position offset by 15 on each axis.
            ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
            ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
            ' Speed is 10 per frame on each axis for slots 0 to 47. Move scales it by the cosine
            ' and sine of the angle.
            If Kazu1 >= 0 And Kazu1 <= 47 Then
                ch_Teki1_1_V_Val1_1_0_dx(Kazu0, Kazu1) = 10
                ch_Teki1_1_V_Val1_1_0_dy(Kazu0, Kazu1) = 10
            End If
            ' Atan2 of bullet minus player target (player position + 30) points from player to
            ' bullet, and adding π turns it back toward the player. The slot then adds an offset
            ' of 10·k − 20 degrees. Slots 0, 2 and 4 get −20°, 0° and +20°.
            If Kazu1 >= 0 And Kazu1 <= 4 Then ch_Teki1_1_V_Val1_1_0_dr(Kazu0, Kazu1) = 10 * Kazu1 * Math.PI / 180 - 20 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' Offset is 4·(9 − k) + 2 degrees. Slot 5 gives 18°, slot 6 gives 14°, and slot 9
            ' gives 2°.
            If Kazu1 >= 5 And Kazu1 <= 9 Then ch_Teki1_1_V_Val1_1_0_dr(Kazu0, Kazu1) = 4 * (9 - Kazu1) * Math.PI / 180 + 2 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' This mirrors the previous group with negative offsets: slot 10 gives −18°, slot 11
            ' gives −14°, and slot 14 gives −2°.
            If Kazu1 >= 10 And Kazu1 <= 14 Then ch_Teki1_1_V_Val1_1_0_dr(Kazu0, Kazu1) = -4 * (14 - Kazu1) * Math.PI / 180 - 2 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' Offset is 20·(32 − k) − 10 degrees, so the 18 slots from 15 to 32 are 20° apart and
            ' cover a full circle. Slot 32 gives −10°, slot 31 gives 10°, and slot 15 gives 330°.
            If Kazu1 >= 15 And Kazu1 <= 32 Then ch_Teki1_1_V_Val1_1_0_dr(Kazu0, Kazu1) = 20 * (32 - Kazu1) * Math.PI / 180 - 10 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' Offset is 6·(47 − k) − 45 degrees. Slot 47 gives −45° and slot 33 gives 39°.
            If Kazu1 >= 33 And Kazu1 <= 47 Then ch_Teki1_1_V_Val1_1_0_dr(Kazu0, Kazu1) = 6 * (47 - Kazu1) * Math.PI / 180 - 45 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V_Val1_1_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V_Val1_1_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ch_Teki1_1_V_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    '動作セット　敵
    Public Sub SetTeki1_1_V_Val1_1_0(ByVal Kazu0 As Integer)

        ' The counter advances on every call, so shot timing is measured in calls to Set for this
        ' enemy.
        ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) += 1
        ' At count 2, stage 1 fires only slot 2, a single aimed shot. Stage 3 fires slots 0 and 4
        ' (±20°). Stages 5 and 7 fire all three, a 3-way spread.
        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 2 Then
                If m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then PutTeki1_1_V_Val1_1_0(Kazu0, 0)
                If m_Back_No = 1 Or m_Back_No = 5 Or m_Back_No = 7 Then PutTeki1_1_V_Val1_1_0(Kazu0, 2)
                If m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then PutTeki1_1_V_Val1_1_0(Kazu0, 4)
            End If
        End If
        ' Stage 2 fires a pair at count 10 (slots 5 and 10, ±18°) and a tighter pair at count 15
        ' (slots 6 and 11, ±14°).
        If m_Back_No = 2 Then
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 10 Then
                PutTeki1_1_V_Val1_1_0(Kazu0, 5)
                PutTeki1_1_V_Val1_1_0(Kazu0, 10)
            End If
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 15 Then
                PutTeki1_1_V_Val1_1_0(Kazu0, 6)
                PutTeki1_1_V_Val1_1_0(Kazu0, 11)
            End If
        End If
        ' The odd slots 15 to 31 are 40° apart in the ring formula, so these nine shots form an
        ' evenly spaced full ring, starting 10° off the player's direction.
        If m_Back_No = 3 Then
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 15 Then
                PutTeki1_1_V_Val1_1_0(Kazu0, 15)
                PutTeki1_1_V_Val1_1_0(Kazu0, 17)
                PutTeki1_1_V_Val1_1_0(Kazu0, 19)
                PutTeki1_1_V_Val1_1_0(Kazu0, 21)
                PutTeki1_1_V_Val1_1_0(Kazu0, 23)
                PutTeki1_1_V_Val1_1_0(Kazu0, 25)
                PutTeki1_1_V_Val1_1_0(Kazu0, 27)
                PutTeki1_1_V_Val1_1_0(Kazu0, 29)
                PutTeki1_1_V_Val1_1_0(Kazu0, 31)
            End If
        End If
        ' From stage 4 on, all 18 ring slots fire at once, a ring 20° apart. Stages 5 and 7 also
        ' fire the 3-way spread at count 2.
        If m_Back_No >= 4 Then
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 15 Then
                PutTeki1_1_V_Val1_1_0(Kazu0, 15)
                PutTeki1_1_V_Val1_1_0(Kazu0, 16)
                PutTeki1_1_V_Val1_1_0(Kazu0, 17)
                PutTeki1_1_V_Val1_1_0(Kazu0, 18)
                PutTeki1_1_V_Val1_1_0(Kazu0, 19)
                PutTeki1_1_V_Val1_1_0(Kazu0, 20)
                PutTeki1_1_V_Val1_1_0(Kazu0, 21)
                PutTeki1_1_V_Val1_1_0(Kazu0, 22)
                PutTeki1_1_V_Val1_1_0(Kazu0, 23)
                PutTeki1_1_V_Val1_1_0(Kazu0, 24)
                PutTeki1_1_V_Val1_1_0(Kazu0, 25)
                PutTeki1_1_V_Val1_1_0(Kazu0, 26)
                PutTeki1_1_V_Val1_1_0(Kazu0, 27)
                PutTeki1_1_V_Val1_1_0(Kazu0, 28)
                PutTeki1_1_V_Val1_1_0(Kazu0, 29)
                PutTeki1_1_V_Val1_1_0(Kazu0, 30)
                PutTeki1_1_V_Val1_1_0(Kazu0, 31)
                PutTeki1_1_V_Val1_1_0(Kazu0, 32)
            End If
        End If
        ' For enemies 54 and 55 the counter wraps to 0 at 2080, so their schedule repeats every
        ' 2080 calls. For any other enemy the counter is held at 2090: each call raises it to 2091
        ' and resets it to 2090. That is past every trigger count, so the enemy fires no more.
        If Kazu0 = 54 Or Kazu0 = 55 Then
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) >= 2080 Then ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 0
        Else
            If ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) >= 2080 Then ch_Teki1_1_V_Val1_1_0_cnt(Kazu0) = 2090  '終了
        End If

    End Sub
    '動作設定　敵
    Public Sub MoveTeki1_1_V_Val1_1_0()

        Dim i, j As Integer

        ' Every enemy row is scanned, not only live enemies, so bullets keep flying after the
        ' enemy that fired them is gone.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V_Val1_1_0_MAX
                If ch_Teki1_1_V_Val1_1_0_active(i, j) = 1 Then
                    ' CInt rounds the step each frame. With speed 10 at 45°, 10 × 0.7071 = 7.07
                    ' rounds to 7 on each axis, so diagonal bullets move slightly slower than the
                    ' nominal speed.
                    ch_Teki1_1_V_Val1_1_0_x(i, j) += CInt(ch_Teki1_1_V_Val1_1_0_dx(i, j) * Math.Cos(ch_Teki1_1_V_Val1_1_0_dr(i, j)))
                    ch_Teki1_1_V_Val1_1_0_y(i, j) += CInt(ch_Teki1_1_V_Val1_1_0_dy(i, j) * Math.Sin(ch_Teki1_1_V_Val1_1_0_dr(i, j)))
                    ' A bullet is dropped once it passes 130 pixels left of 0, B360+30 on the
                    ' right, or 60 pixels beyond the top or bottom. The parked X of B360+2550 also
                    ' lies beyond the right limit.
                    If ch_Teki1_1_V_Val1_1_0_x(i, j) <= -130 Or ch_Teki1_1_V_Val1_1_0_x(i, j) >= B360 + 30 Or ch_Teki1_1_V_Val1_1_0_y(i, j) <= -60 Or ch_Teki1_1_V_Val1_1_0_y(i, j) >= B480 + 60 Then                      '画面外に出たら
                        ' Freeing the slot here lets the next Put for the same index reuse it.
                        ch_Teki1_1_V_Val1_1_0_x(i, j) = B360 + 2550
                        ch_Teki1_1_V_Val1_1_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_V_Val1_1_0_dx(i, j) = 0
                        ch_Teki1_1_V_Val1_1_0_dy(i, j) = 0
                        ch_Teki1_1_V_Val1_1_0_active(i, j) = 0                                                             '弾消去
                    End If

                    ' The hit test runs after the off-screen check, so a bullet freed this frame
                    ' sits at the parked X. That X is far outside the player's box, so it cannot
                    ' score a hit.
                    If ch_Teki1_1_V_Val1_1_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box runs from Px + 20 to Px + 40 and from Py + 20 to Py +
                            ' 40. That is a 20×20 square centred on the same point (Px + 30, Py +
                            ' 30) that Put aims at. The bullet is tested as a single point.
                            If ch_Teki1_1_V_Val1_1_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V_Val1_1_0_x(i, j) <= ch_Jiki1_1_Px + 40 Then
                                If ch_Teki1_1_V_Val1_1_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V_Val1_1_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ' Only the flag is set here. Nothing resets it in this code,
                                    ' so several hits in one frame have the same effect as one.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub

    '動作初期化　敵
    Public Sub InitTeki1_1_V4_1_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V4_1_Val0_0_0_MAX
                ch_Teki1_1_V4_1_Val0_0_0_x(i, j) = B360 + 2550       'Ｘ座標
                ch_Teki1_1_V4_1_Val0_0_0_y(i, j) = (B480 - 10) / 2   'Ｙ座標
                ch_Teki1_1_V4_1_Val0_0_0_dx(i, j) = 0                'Ｘ加速度
                ch_Teki1_1_V4_1_Val0_0_0_dy(i, j) = 0                'Ｙ加速度
                ch_Teki1_1_V4_1_Val0_0_0_dr(i, j) = 0                '角度
                ch_Teki1_1_V4_1_Val0_0_0_drt(i, j) = 0               '移動方向0:逆U/1:U
                ch_Teki1_1_V4_1_Val0_0_0_acnt(i, j) = 0              '表示用カウンタ
                ch_Teki1_1_V4_1_Val0_0_0_bonbon(i, j) = 0            '爆発
                ch_Teki1_1_V4_1_Val0_0_0_bonbon_cnt(i, j) = 0        '爆発カウンタ
                ch_Teki1_1_V4_1_Val0_0_0_active(i, j) = 0            '0:消滅/1:存在
            Next
            ch_Teki1_1_V4_1_Val0_0_0_cnt(i) = 0                      '制御用カウンタ
        Next

    End Sub
    '動作配置　敵
    Public Sub PutTeki1_1_V4_1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V4_1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_V4_1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
            ch_Teki1_1_V4_1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
            ' This kind is faster than the first, at 16 per frame on each axis for slots 0 to 9.
            If Kazu1 >= 0 And Kazu1 <= 9 Then
                ch_Teki1_1_V4_1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                ch_Teki1_1_V4_1_Val0_0_0_dy(Kazu0, Kazu1) = 16
            End If
            ' Using the same aiming method, slots 0 to 3 get offsets of −15°, −5°, 5° and 15°.
            If Kazu1 >= 0 And Kazu1 <= 3 Then ch_Teki1_1_V4_1_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 0) * Math.PI / 180 - 15 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V4_1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V4_1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' Slots 4 to 6 get −10°, 0° and 10°.
            If Kazu1 >= 4 And Kazu1 <= 6 Then ch_Teki1_1_V4_1_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 4) * Math.PI / 180 - 10 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V4_1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V4_1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ' Slots 7 and 8 get −5° and 5°. Slot 9 on the next line fires straight at the player.
            If Kazu1 >= 7 And Kazu1 <= 8 Then ch_Teki1_1_V4_1_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 7) * Math.PI / 180 - 5 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V4_1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V4_1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            If Kazu1 = 9 Then ch_Teki1_1_V4_1_Val0_0_0_dr(Kazu0, Kazu1) = 10 * (Kazu1 - 9) * Math.PI / 180 - 0 / 180 * Math.PI + Math.PI + Math.Atan2(ch_Teki1_1_V4_1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V4_1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
            ch_Teki1_1_V4_1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    '動作セット　敵
    Public Sub SetTeki1_1_V4_1_Val0_0_0(ByVal Kazu0 As Integer)

        ' This kind runs only on stage 5, and its counter advances only then. On other stages the
        ' counter stays where Init left it.
        If m_Back_No = 5 Then
            ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) += 1
            ' Every 4 counts the fan narrows, 4, 3, 2 and then 1 shot, with the offsets
            ' alternating between ±5° steps and 0°/±10°. This forms a tapering wedge aimed at the
            ' player.
            If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 4 Then
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 0)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 1)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 2)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 3)
            End If
            If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 8 Then
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 4)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 5)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 6)
            End If
            If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 12 Then
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 7)
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 8)
            End If
            If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 16 Then
                PutTeki1_1_V4_1_Val0_0_0(Kazu0, 9)
            End If
            ' This uses the same end rule as the first kind: enemies 54 and 55 repeat every 2080
            ' counts, and other enemies are held at 2090 with no further shots.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) >= 2080 Then ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 0
            Else
                If ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) >= 2080 Then ch_Teki1_1_V4_1_Val0_0_0_cnt(Kazu0) = 2090  '終了
            End If
        End If

    End Sub
    '動作設定　敵
    Public Sub MoveTeki1_1_V4_1_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V4_1_Val0_0_0_MAX
                If ch_Teki1_1_V4_1_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_V4_1_Val0_0_0_x(i, j) += CInt(ch_Teki1_1_V4_1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V4_1_Val0_0_0_dr(i, j)))
                    ch_Teki1_1_V4_1_Val0_0_0_y(i, j) += CInt(ch_Teki1_1_V4_1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V4_1_Val0_0_0_dr(i, j)))
                    ' The off-screen limits and the parking position match the first kind, so both
                    ' kinds can share the same screen bounds.
                    If ch_Teki1_1_V4_1_Val0_0_0_x(i, j) <= -130 Or ch_Teki1_1_V4_1_Val0_0_0_x(i, j) >= B360 + 30 Or ch_Teki1_1_V4_1_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_V4_1_Val0_0_0_y(i, j) >= B480 + 60 Then                      '画面外に出たら
                        ch_Teki1_1_V4_1_Val0_0_0_x(i, j) = B360 + 2550
                        ch_Teki1_1_V4_1_Val0_0_0_y(i, j) = (B480 - 10) / 2
                        ch_Teki1_1_V4_1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V4_1_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V4_1_Val0_0_0_active(i, j) = 0                                                             '弾消去
                    End If

                    If ch_Teki1_1_V4_1_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V4_1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V4_1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 40 Then
                                If ch_Teki1_1_V4_1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V4_1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub

    '動作初期化　爆発
    Public Sub InitTeki1_1_Bakuhatuen1_1_0()

        Dim i, j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ' Fragments are parked at a negative position, outside Move's ±100 margin.
                ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = -2550         'Ｘ座標
                ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = -3550         'Ｙ座標
                ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 0            'Ｘ速度
                ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = 0            'Ｙ速度
                ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0        '0=消滅　1=存在
            Next
            ch_Teki1_1_Bakuhatuen1_1_0_cnt(i) = 0                      '制御用カウンタ
        Next

    End Sub
    '動作設定　爆発
    Public Sub MoveTeki1_1_Bakuhatuen1_1_0()

        Dim i, j As Integer
        Dim rnd As New Random

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ' Fragments are spawned for an enemy only while its explosion counter is in the
                ' range 1 to 18 and the enemy is still active. Any fragment that has gone
                ' off-screen in that window is spawned again from the enemy's position.
                If ch_Teki1_1_BonBon_Cnt(i) >= 1 And ch_Teki1_1_BonBon_Cnt(i) <= 18 Then
                    If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0 And ch_Teki1_1_Active(i) = 1 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = ch_Teki1_1_Px(i) + 15
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = ch_Teki1_1_Py(i) + 15
                        ' Each Next(32) gives 0 to 31, so the velocity ranges from −39 to 23. The
                        ' −8 shifts the spread toward left and up.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = rnd.Next(32) - rnd.Next(32) - 8
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = rnd.Next(32) - rnd.Next(32) - 8
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1
                    End If
                End If
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 1 Then
                    ' Fragments move by their raw dx and dy with no angle, unlike bullets.
                    ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) += ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j)
                    ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) += ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j)
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dx(i, j) = 0
                    ' A fragment with no vertical speed would only leave horizontally, or never if
                    ' dx is also 0. Giving it −20 sends it out through the top, so the off-screen
                    ' check frees it.
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dy(i, j) = -20
                    ' Fragments are allowed a 100-pixel margin on every side, wider than the
                    ' bullets' margins.
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) >= B360 + 100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) >= B480 + 100 Then         '画面外に出たら
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i, j) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i, j) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i, j) = 0                                                             '弾消去
                    End If
                End If
            Next
        Next

    End Sub

    '動作初期化　アイテム1_1
    Public Sub InitItem1_1()

        Dim i, j As Integer

        ' Each item slot under every enemy row is parked at (Er5550, 5550) with its counters and
        ' both active flags cleared.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Item1_1_MAX
                ch_Item1_1_x(i, j) = Er5550       'Ｘ座標
                ch_Item1_1_y(i, j) = 5550        'Ｙ座標
                ch_Item1_1_dx(i, j) = 0          'Ｘ速度
                ch_Item1_1_dy(i, j) = 0          'Ｙ速度
                ch_Item1_1_cnt1_1(i, j) = 0      '制御用カウンタ
                ch_Item1_1_cn1_1(i, j) = 0       '制御用カウンタ
                ch_Item1_1_dr1_1(i, j) = 0       'Ｄのデグリー
                ch_Item1_1_acnt(i, j) = 0        '表示用カウンタ
                ch_Item1_1_Active(i, j) = 0      '0=消滅　1=存在
                ch_Item1_1_Active2(i, j) = 0     '0=消滅　1=存在
            Next
        Next

        ' This is reset once, after the loops, because it is a single value rather than one per
        ' slot.
        ch_Item1_1_Jiki1_1_Speed = 0 '自機速度

    End Sub

End Class
